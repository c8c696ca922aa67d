<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPitstops
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPitstops))
        Me.dgvRealPitstops = New System.Windows.Forms.DataGridView
        Me.dgvCalcPitstops = New System.Windows.Forms.DataGridView
        Me.lblRealPitstops = New System.Windows.Forms.Label
        Me.lblCalcPitstops = New System.Windows.Forms.Label
        Me.WindowUpdate = New System.Windows.Forms.Button
        CType(Me.dgvRealPitstops, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvCalcPitstops, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvRealPitstops
        '
        Me.dgvRealPitstops.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRealPitstops.Location = New System.Drawing.Point(12, 27)
        Me.dgvRealPitstops.Name = "dgvRealPitstops"
        Me.dgvRealPitstops.Size = New System.Drawing.Size(405, 316)
        Me.dgvRealPitstops.TabIndex = 0
        '
        'dgvCalcPitstops
        '
        Me.dgvCalcPitstops.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCalcPitstops.Location = New System.Drawing.Point(494, 27)
        Me.dgvCalcPitstops.Name = "dgvCalcPitstops"
        Me.dgvCalcPitstops.Size = New System.Drawing.Size(433, 316)
        Me.dgvCalcPitstops.TabIndex = 1
        '
        'lblRealPitstops
        '
        Me.lblRealPitstops.AutoSize = True
        Me.lblRealPitstops.Location = New System.Drawing.Point(9, 9)
        Me.lblRealPitstops.Name = "lblRealPitstops"
        Me.lblRealPitstops.Size = New System.Drawing.Size(63, 13)
        Me.lblRealPitstops.TabIndex = 2
        Me.lblRealPitstops.Text = "real pitstops"
        '
        'lblCalcPitstops
        '
        Me.lblCalcPitstops.AutoSize = True
        Me.lblCalcPitstops.Location = New System.Drawing.Point(491, 9)
        Me.lblCalcPitstops.Name = "lblCalcPitstops"
        Me.lblCalcPitstops.Size = New System.Drawing.Size(95, 13)
        Me.lblCalcPitstops.TabIndex = 3
        Me.lblCalcPitstops.Text = "calculated pitstops"
        '
        'WindowUpdate
        '
        Me.WindowUpdate.Location = New System.Drawing.Point(423, 27)
        Me.WindowUpdate.Name = "WindowUpdate"
        Me.WindowUpdate.Size = New System.Drawing.Size(61, 20)
        Me.WindowUpdate.TabIndex = 4
        Me.WindowUpdate.Text = "update"
        Me.WindowUpdate.UseVisualStyleBackColor = True
        '
        'frmPitstops
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(955, 353)
        Me.Controls.Add(Me.WindowUpdate)
        Me.Controls.Add(Me.lblCalcPitstops)
        Me.Controls.Add(Me.lblRealPitstops)
        Me.Controls.Add(Me.dgvCalcPitstops)
        Me.Controls.Add(Me.dgvRealPitstops)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPitstops"
        Me.ShowIcon = False
        Me.Text = "Pitstops"
        CType(Me.dgvRealPitstops, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvCalcPitstops, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgvRealPitstops As System.Windows.Forms.DataGridView
    Friend WithEvents dgvCalcPitstops As System.Windows.Forms.DataGridView
    Friend WithEvents lblRealPitstops As System.Windows.Forms.Label
    Friend WithEvents lblCalcPitstops As System.Windows.Forms.Label
    Friend WithEvents WindowUpdate As System.Windows.Forms.Button
End Class
