<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCalibrate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCalibrate))
        Me.WindowUpdate = New System.Windows.Forms.Button
        Me.lblCalcPitstops = New System.Windows.Forms.Label
        Me.lblRealPitstops = New System.Windows.Forms.Label
        Me.dgvCalcPitstops = New System.Windows.Forms.DataGridView
        Me.dgvRealPitstops = New System.Windows.Forms.DataGridView
        CType(Me.dgvCalcPitstops, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvRealPitstops, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WindowUpdate
        '
        Me.WindowUpdate.Location = New System.Drawing.Point(225, 27)
        Me.WindowUpdate.Name = "WindowUpdate"
        Me.WindowUpdate.Size = New System.Drawing.Size(61, 20)
        Me.WindowUpdate.TabIndex = 9
        Me.WindowUpdate.Text = "update"
        Me.WindowUpdate.UseVisualStyleBackColor = True
        '
        'lblCalcPitstops
        '
        Me.lblCalcPitstops.AutoSize = True
        Me.lblCalcPitstops.Location = New System.Drawing.Point(297, 9)
        Me.lblCalcPitstops.Name = "lblCalcPitstops"
        Me.lblCalcPitstops.Size = New System.Drawing.Size(95, 13)
        Me.lblCalcPitstops.TabIndex = 8
        Me.lblCalcPitstops.Text = "calculated pitstops"
        '
        'lblRealPitstops
        '
        Me.lblRealPitstops.AutoSize = True
        Me.lblRealPitstops.Location = New System.Drawing.Point(9, 9)
        Me.lblRealPitstops.Name = "lblRealPitstops"
        Me.lblRealPitstops.Size = New System.Drawing.Size(63, 13)
        Me.lblRealPitstops.TabIndex = 7
        Me.lblRealPitstops.Text = "real pitstops"
        '
        'dgvCalcPitstops
        '
        Me.dgvCalcPitstops.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCalcPitstops.Location = New System.Drawing.Point(295, 27)
        Me.dgvCalcPitstops.Name = "dgvCalcPitstops"
        Me.dgvCalcPitstops.Size = New System.Drawing.Size(205, 316)
        Me.dgvCalcPitstops.TabIndex = 6
        '
        'dgvRealPitstops
        '
        Me.dgvRealPitstops.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRealPitstops.Location = New System.Drawing.Point(12, 27)
        Me.dgvRealPitstops.Name = "dgvRealPitstops"
        Me.dgvRealPitstops.Size = New System.Drawing.Size(205, 316)
        Me.dgvRealPitstops.TabIndex = 5
        '
        'frmCalibrate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(512, 353)
        Me.Controls.Add(Me.WindowUpdate)
        Me.Controls.Add(Me.lblCalcPitstops)
        Me.Controls.Add(Me.lblRealPitstops)
        Me.Controls.Add(Me.dgvCalcPitstops)
        Me.Controls.Add(Me.dgvRealPitstops)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCalibrate"
        Me.ShowIcon = False
        Me.Text = "Calibrate"
        CType(Me.dgvCalcPitstops, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvRealPitstops, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents WindowUpdate As System.Windows.Forms.Button
    Friend WithEvents lblCalcPitstops As System.Windows.Forms.Label
    Friend WithEvents lblRealPitstops As System.Windows.Forms.Label
    Friend WithEvents dgvCalcPitstops As System.Windows.Forms.DataGridView
    Friend WithEvents dgvRealPitstops As System.Windows.Forms.DataGridView
End Class
