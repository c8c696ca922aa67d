<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVirtualResult
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVirtualResult))
        Me.txtVirtualResult = New System.Windows.Forms.TextBox
        Me.WindowUpdate = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'txtVirtualResult
        '
        Me.txtVirtualResult.Location = New System.Drawing.Point(12, 39)
        Me.txtVirtualResult.Multiline = True
        Me.txtVirtualResult.Name = "txtVirtualResult"
        Me.txtVirtualResult.Size = New System.Drawing.Size(225, 302)
        Me.txtVirtualResult.TabIndex = 0
        '
        'WindowUpdate
        '
        Me.WindowUpdate.Location = New System.Drawing.Point(74, 12)
        Me.WindowUpdate.Name = "WindowUpdate"
        Me.WindowUpdate.Size = New System.Drawing.Size(90, 21)
        Me.WindowUpdate.TabIndex = 44
        Me.WindowUpdate.Text = "update"
        Me.WindowUpdate.UseVisualStyleBackColor = True
        '
        'frmVirtualResult
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(249, 353)
        Me.Controls.Add(Me.WindowUpdate)
        Me.Controls.Add(Me.txtVirtualResult)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmVirtualResult"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.Text = "Virtual Result"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtVirtualResult As System.Windows.Forms.TextBox
    Friend WithEvents WindowUpdate As System.Windows.Forms.Button
End Class
