<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFLapTimeTable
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFLapTimeTable))
        Me.dgvFLapTimeTable = New System.Windows.Forms.DataGridView()
        Me.WindowUpdate = New System.Windows.Forms.Button()
        Me.lblNotEnoughLaps = New System.Windows.Forms.Label()
        CType(Me.dgvFLapTimeTable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvFLapTimeTable
        '
        Me.dgvFLapTimeTable.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvFLapTimeTable.Location = New System.Drawing.Point(12, 12)
        Me.dgvFLapTimeTable.Name = "dgvFLapTimeTable"
        Me.dgvFLapTimeTable.Size = New System.Drawing.Size(841, 329)
        Me.dgvFLapTimeTable.TabIndex = 0
        '
        'WindowUpdate
        '
        Me.WindowUpdate.Location = New System.Drawing.Point(859, 12)
        Me.WindowUpdate.Name = "WindowUpdate"
        Me.WindowUpdate.Size = New System.Drawing.Size(90, 21)
        Me.WindowUpdate.TabIndex = 45
        Me.WindowUpdate.Text = "update"
        Me.WindowUpdate.UseVisualStyleBackColor = True
        '
        'lblNotEnoughLaps
        '
        Me.lblNotEnoughLaps.AutoSize = True
        Me.lblNotEnoughLaps.BackColor = System.Drawing.Color.White
        Me.lblNotEnoughLaps.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNotEnoughLaps.Location = New System.Drawing.Point(206, 164)
        Me.lblNotEnoughLaps.Name = "lblNotEnoughLaps"
        Me.lblNotEnoughLaps.Size = New System.Drawing.Size(542, 25)
        Me.lblNotEnoughLaps.TabIndex = 52
        Me.lblNotEnoughLaps.Text = "There are not enough laps to predict the race, yet."
        '
        'frmFLapTimeTable
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(955, 353)
        Me.Controls.Add(Me.lblNotEnoughLaps)
        Me.Controls.Add(Me.WindowUpdate)
        Me.Controls.Add(Me.dgvFLapTimeTable)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmFLapTimeTable"
        Me.ShowIcon = False
        Me.Text = "Future Lap Time Table"
        CType(Me.dgvFLapTimeTable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgvFLapTimeTable As System.Windows.Forms.DataGridView
    Friend WithEvents WindowUpdate As System.Windows.Forms.Button
    Friend WithEvents lblNotEnoughLaps As System.Windows.Forms.Label
End Class
