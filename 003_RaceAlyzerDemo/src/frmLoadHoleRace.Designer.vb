<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLoadHoleRace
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLoadHoleRace))
        Me.lblLapBack = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.pgbLoadHoleRace = New System.Windows.Forms.ProgressBar
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblLapBack
        '
        Me.lblLapBack.AutoSize = True
        Me.lblLapBack.BackColor = System.Drawing.SystemColors.Control
        Me.lblLapBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblLapBack.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLapBack.Location = New System.Drawing.Point(12, 41)
        Me.lblLapBack.Name = "lblLapBack"
        Me.lblLapBack.Size = New System.Drawing.Size(27, 15)
        Me.lblLapBack.TabIndex = 115
        Me.lblLapBack.Text = " /63"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(119, 39)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(61, 21)
        Me.btnOK.TabIndex = 116
        Me.btnOK.Text = "Ok"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'pgbLoadHoleRace
        '
        Me.pgbLoadHoleRace.Location = New System.Drawing.Point(12, 12)
        Me.pgbLoadHoleRace.Name = "pgbLoadHoleRace"
        Me.pgbLoadHoleRace.Size = New System.Drawing.Size(235, 21)
        Me.pgbLoadHoleRace.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pgbLoadHoleRace.TabIndex = 118
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(186, 39)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(61, 21)
        Me.btnCancel.TabIndex = 119
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmLoadHoleRace
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(259, 65)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblLapBack)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.pgbLoadHoleRace)
        Me.Controls.Add(Me.btnOK)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLoadHoleRace"
        Me.ShowIcon = False
        Me.Text = "The program loads the hole race. Please wait."
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblLapBack As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents pgbLoadHoleRace As System.Windows.Forms.ProgressBar
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
