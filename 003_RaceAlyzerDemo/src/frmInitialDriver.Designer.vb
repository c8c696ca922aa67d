<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInitialDriver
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
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInitialDriver))
        Me.dgvInitialDriver = New System.Windows.Forms.DataGridView
        Me.txtCarNumber = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.txtDriverName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.txtShortName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnInnerColor = New System.Windows.Forms.DataGridViewButtonColumn
        Me.btnOuterColor = New System.Windows.Forms.DataGridViewButtonColumn
        Me.cmbDriverSize = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.txtfirstPitstop = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dlgDriverColor = New System.Windows.Forms.ColorDialog
        Me.cmbNumberOfDrivers = New System.Windows.Forms.ComboBox
        Me.lblNumberOfDrivers = New System.Windows.Forms.Label
        Me.btnSave = New System.Windows.Forms.Button
        CType(Me.dgvInitialDriver, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvInitialDriver
        '
        Me.dgvInitialDriver.AllowUserToAddRows = False
        Me.dgvInitialDriver.AllowUserToDeleteRows = False
        Me.dgvInitialDriver.AllowUserToResizeRows = False
        Me.dgvInitialDriver.CausesValidation = False
        Me.dgvInitialDriver.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvInitialDriver.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.txtCarNumber, Me.txtDriverName, Me.txtShortName, Me.btnInnerColor, Me.btnOuterColor, Me.cmbDriverSize, Me.txtfirstPitstop})
        Me.dgvInitialDriver.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvInitialDriver.Location = New System.Drawing.Point(15, 36)
        Me.dgvInitialDriver.Name = "dgvInitialDriver"
        Me.dgvInitialDriver.Size = New System.Drawing.Size(868, 367)
        Me.dgvInitialDriver.TabIndex = 29
        '
        'txtCarNumber
        '
        Me.txtCarNumber.HeaderText = "car number"
        Me.txtCarNumber.Name = "txtCarNumber"
        Me.txtCarNumber.Width = 85
        '
        'txtDriverName
        '
        Me.txtDriverName.HeaderText = "driver name"
        Me.txtDriverName.Name = "txtDriverName"
        '
        'txtShortName
        '
        Me.txtShortName.HeaderText = "short name"
        Me.txtShortName.Name = "txtShortName"
        Me.txtShortName.Width = 85
        '
        'btnInnerColor
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.Color.White
        Me.btnInnerColor.DefaultCellStyle = DataGridViewCellStyle29
        Me.btnInnerColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInnerColor.HeaderText = "inner color"
        Me.btnInnerColor.Name = "btnInnerColor"
        Me.btnInnerColor.Width = 70
        '
        'btnOuterColor
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.Color.White
        Me.btnOuterColor.DefaultCellStyle = DataGridViewCellStyle30
        Me.btnOuterColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOuterColor.HeaderText = "outer color"
        Me.btnOuterColor.Name = "btnOuterColor"
        Me.btnOuterColor.Width = 70
        '
        'cmbDriverSize
        '
        Me.cmbDriverSize.HeaderText = "driver size"
        Me.cmbDriverSize.Name = "cmbDriverSize"
        Me.cmbDriverSize.Width = 65
        '
        'txtfirstPitstop
        '
        Me.txtfirstPitstop.HeaderText = "first pitstop"
        Me.txtfirstPitstop.Name = "txtfirstPitstop"
        Me.txtfirstPitstop.Width = 85
        '
        'dlgDriverColor
        '
        Me.dlgDriverColor.Color = System.Drawing.Color.White
        '
        'cmbNumberOfDrivers
        '
        Me.cmbNumberOfDrivers.FormattingEnabled = True
        Me.cmbNumberOfDrivers.Location = New System.Drawing.Point(109, 6)
        Me.cmbNumberOfDrivers.Name = "cmbNumberOfDrivers"
        Me.cmbNumberOfDrivers.Size = New System.Drawing.Size(52, 22)
        Me.cmbNumberOfDrivers.TabIndex = 30
        '
        'lblNumberOfDrivers
        '
        Me.lblNumberOfDrivers.AutoSize = True
        Me.lblNumberOfDrivers.Location = New System.Drawing.Point(12, 10)
        Me.lblNumberOfDrivers.Name = "lblNumberOfDrivers"
        Me.lblNumberOfDrivers.Size = New System.Drawing.Size(96, 14)
        Me.lblNumberOfDrivers.TabIndex = 31
        Me.lblNumberOfDrivers.Text = "number of drivers:"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(167, 6)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(42, 23)
        Me.btnSave.TabIndex = 32
        Me.btnSave.Text = "save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'frmInitialDriver
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(895, 424)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.lblNumberOfDrivers)
        Me.Controls.Add(Me.cmbNumberOfDrivers)
        Me.Controls.Add(Me.dgvInitialDriver)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmInitialDriver"
        Me.RightToLeftLayout = True
        Me.ShowIcon = False
        Me.Text = "Initial Driver"
        Me.TransparencyKey = System.Drawing.Color.White
        CType(Me.dgvInitialDriver, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgvInitialDriver As System.Windows.Forms.DataGridView
    Friend WithEvents dlgDriverColor As System.Windows.Forms.ColorDialog
    Friend WithEvents txtCarNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtDriverName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtShortName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnInnerColor As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents btnOuterColor As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cmbDriverSize As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents txtfirstPitstop As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmbNumberOfDrivers As System.Windows.Forms.ComboBox
    Friend WithEvents lblNumberOfDrivers As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
End Class
