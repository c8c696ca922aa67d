<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFGapTable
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFGapTable))
        Me.WindowUpdate = New System.Windows.Forms.Button
        Me.dgvFGapTable = New System.Windows.Forms.DataGridView
        Me.lblNotEnoughLaps = New System.Windows.Forms.Label
        CType(Me.dgvFGapTable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WindowUpdate
        '
        Me.WindowUpdate.Location = New System.Drawing.Point(859, 12)
        Me.WindowUpdate.Name = "WindowUpdate"
        Me.WindowUpdate.Size = New System.Drawing.Size(90, 21)
        Me.WindowUpdate.TabIndex = 47
        Me.WindowUpdate.Text = "update"
        Me.WindowUpdate.UseVisualStyleBackColor = True
        '
        'dgvFGapTable
        '
        Me.dgvFGapTable.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvFGapTable.Location = New System.Drawing.Point(12, 12)
        Me.dgvFGapTable.Name = "dgvFGapTable"
        Me.dgvFGapTable.Size = New System.Drawing.Size(841, 329)
        Me.dgvFGapTable.TabIndex = 46
        '
        'lblNotEnoughLaps
        '
        Me.lblNotEnoughLaps.AutoSize = True
        Me.lblNotEnoughLaps.BackColor = System.Drawing.Color.White
        Me.lblNotEnoughLaps.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNotEnoughLaps.Location = New System.Drawing.Point(206, 164)
        Me.lblNotEnoughLaps.Name = "lblNotEnoughLaps"
        Me.lblNotEnoughLaps.Size = New System.Drawing.Size(542, 25)
        Me.lblNotEnoughLaps.TabIndex = 51
        Me.lblNotEnoughLaps.Text = "There are not enough laps to predict the race, yet."
        '
        'frmFGapTable
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(955, 353)
        Me.Controls.Add(Me.lblNotEnoughLaps)
        Me.Controls.Add(Me.WindowUpdate)
        Me.Controls.Add(Me.dgvFGapTable)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmFGapTable"
        Me.ShowIcon = False
        Me.Text = "Future Gap Table"
        CType(Me.dgvFGapTable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents WindowUpdate As System.Windows.Forms.Button
    Friend WithEvents dgvFGapTable As System.Windows.Forms.DataGridView
    Friend WithEvents lblNotEnoughLaps As System.Windows.Forms.Label
End Class
