<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCircuitMap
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCircuitMap))
        Me.txtStatus = New System.Windows.Forms.TextBox
        Me.lblLapBack = New System.Windows.Forms.Label
        Me.tmr_Cars = New System.Windows.Forms.Timer(Me.components)
        Me.pnlCircuit = New System.Windows.Forms.Panel
        Me.lblDriverNameLength = New System.Windows.Forms.Label
        Me.pbxTeamLogo = New System.Windows.Forms.PictureBox
        Me.txtLiveTiming = New System.Windows.Forms.TextBox
        Me.txtDemo = New System.Windows.Forms.TextBox
        Me.lblQuitFullScreenView = New System.Windows.Forms.Label
        Me.lblCarSpeedAdjust = New System.Windows.Forms.Label
        CType(Me.pbxTeamLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtStatus
        '
        Me.txtStatus.ForeColor = System.Drawing.Color.Red
        Me.txtStatus.Location = New System.Drawing.Point(12, 45)
        Me.txtStatus.Multiline = True
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtStatus.Size = New System.Drawing.Size(175, 357)
        Me.txtStatus.TabIndex = 115
        '
        'lblLapBack
        '
        Me.lblLapBack.AutoSize = True
        Me.lblLapBack.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblLapBack.Location = New System.Drawing.Point(6, 6)
        Me.lblLapBack.Name = "lblLapBack"
        Me.lblLapBack.Size = New System.Drawing.Size(79, 34)
        Me.lblLapBack.TabIndex = 114
        Me.lblLapBack.Text = "L /63"
        '
        'tmr_Cars
        '
        '
        'pnlCircuit
        '
        Me.pnlCircuit.BackColor = System.Drawing.Color.LightGray
        Me.pnlCircuit.Location = New System.Drawing.Point(223, -22)
        Me.pnlCircuit.Name = "pnlCircuit"
        Me.pnlCircuit.Size = New System.Drawing.Size(349, 381)
        Me.pnlCircuit.TabIndex = 116
        Me.pnlCircuit.Visible = False
        '
        'lblDriverNameLength
        '
        Me.lblDriverNameLength.AutoSize = True
        Me.lblDriverNameLength.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDriverNameLength.Location = New System.Drawing.Point(267, 193)
        Me.lblDriverNameLength.Name = "lblDriverNameLength"
        Me.lblDriverNameLength.Size = New System.Drawing.Size(10, 15)
        Me.lblDriverNameLength.TabIndex = 117
        Me.lblDriverNameLength.Text = "i"
        Me.lblDriverNameLength.Visible = False
        '
        'pbxTeamLogo
        '
        Me.pbxTeamLogo.Location = New System.Drawing.Point(658, 228)
        Me.pbxTeamLogo.Name = "pbxTeamLogo"
        Me.pbxTeamLogo.Size = New System.Drawing.Size(100, 173)
        Me.pbxTeamLogo.TabIndex = 119
        Me.pbxTeamLogo.TabStop = False
        '
        'txtLiveTiming
        '
        Me.txtLiveTiming.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLiveTiming.Location = New System.Drawing.Point(658, 13)
        Me.txtLiveTiming.Multiline = True
        Me.txtLiveTiming.Name = "txtLiveTiming"
        Me.txtLiveTiming.Size = New System.Drawing.Size(184, 209)
        Me.txtLiveTiming.TabIndex = 120
        Me.txtLiveTiming.Visible = False
        '
        'txtDemo
        '
        Me.txtDemo.Location = New System.Drawing.Point(702, 229)
        Me.txtDemo.Multiline = True
        Me.txtDemo.Name = "txtDemo"
        Me.txtDemo.ReadOnly = True
        Me.txtDemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDemo.Size = New System.Drawing.Size(145, 184)
        Me.txtDemo.TabIndex = 123
        Me.txtDemo.Text = resources.GetString("txtDemo.Text")
        '
        'lblQuitFullScreenView
        '
        Me.lblQuitFullScreenView.AutoSize = True
        Me.lblQuitFullScreenView.Location = New System.Drawing.Point(9, 103)
        Me.lblQuitFullScreenView.Name = "lblQuitFullScreenView"
        Me.lblQuitFullScreenView.Size = New System.Drawing.Size(170, 14)
        Me.lblQuitFullScreenView.TabIndex = 124
        Me.lblQuitFullScreenView.Text = "Press 'F4' to quit full screen view."
        Me.lblQuitFullScreenView.Visible = False
        '
        'lblCarSpeedAdjust
        '
        Me.lblCarSpeedAdjust.AutoSize = True
        Me.lblCarSpeedAdjust.Location = New System.Drawing.Point(228, 391)
        Me.lblCarSpeedAdjust.Name = "lblCarSpeedAdjust"
        Me.lblCarSpeedAdjust.Size = New System.Drawing.Size(480, 14)
        Me.lblCarSpeedAdjust.TabIndex = 125
        Me.lblCarSpeedAdjust.Text = "It takes some laps to adjust the speed of the car circles automatically. Press 'F1" & _
            "2' to see the circle."
        '
        'frmCircuitMap
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(859, 425)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblCarSpeedAdjust)
        Me.Controls.Add(Me.lblQuitFullScreenView)
        Me.Controls.Add(Me.txtDemo)
        Me.Controls.Add(Me.txtLiveTiming)
        Me.Controls.Add(Me.pbxTeamLogo)
        Me.Controls.Add(Me.lblDriverNameLength)
        Me.Controls.Add(Me.pnlCircuit)
        Me.Controls.Add(Me.txtStatus)
        Me.Controls.Add(Me.lblLapBack)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCircuitMap"
        Me.Text = "RaceAlyzer_Demo"
        CType(Me.pbxTeamLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtStatus As System.Windows.Forms.TextBox
    Friend WithEvents lblLapBack As System.Windows.Forms.Label
    Friend WithEvents tmr_Cars As System.Windows.Forms.Timer
    Friend WithEvents pnlCircuit As System.Windows.Forms.Panel
    Friend WithEvents lblDriverNameLength As System.Windows.Forms.Label
    Friend WithEvents pbxTeamLogo As System.Windows.Forms.PictureBox
    Friend WithEvents txtLiveTiming As System.Windows.Forms.TextBox
    Friend WithEvents txtDemo As System.Windows.Forms.TextBox
    Friend WithEvents lblQuitFullScreenView As System.Windows.Forms.Label
    Friend WithEvents lblCarSpeedAdjust As System.Windows.Forms.Label
End Class
