<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTimeHistAbs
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTimeHistAbs))
        Me.dgvTimeHistAbs = New System.Windows.Forms.DataGridView()
        CType(Me.dgvTimeHistAbs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvTimeHistAbs
        '
        Me.dgvTimeHistAbs.AllowUserToAddRows = False
        Me.dgvTimeHistAbs.AllowUserToDeleteRows = False
        Me.dgvTimeHistAbs.AllowUserToOrderColumns = True
        Me.dgvTimeHistAbs.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvTimeHistAbs.Location = New System.Drawing.Point(12, 12)
        Me.dgvTimeHistAbs.Name = "dgvTimeHistAbs"
        Me.dgvTimeHistAbs.ReadOnly = True
        Me.dgvTimeHistAbs.Size = New System.Drawing.Size(931, 329)
        Me.dgvTimeHistAbs.TabIndex = 26
        '
        'frmTimeHistAbs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(955, 353)
        Me.Controls.Add(Me.dgvTimeHistAbs)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmTimeHistAbs"
        Me.ShowIcon = False
        Me.Text = "Time Hist Abs"
        CType(Me.dgvTimeHistAbs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvTimeHistAbs As System.Windows.Forms.DataGridView
End Class
