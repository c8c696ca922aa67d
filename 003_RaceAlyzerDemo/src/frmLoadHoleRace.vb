''' <summary>
''' Shows progress while a whole race loads. On opening, it disables the main window and circuit map
''' and sets the bar to the current lap. OK and Cancel both restore the saved capture rate, restart
''' the car timer and re-enable those windows, but only Cancel resumes capturing.
''' </summary>
Public Class frmLoadHoleRace

    Private Sub frmLoadHoleRace_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' For example, a 1920-pixel-wide primary screen gives Left = 960 − 133 = 827.
        Me.Left = (Screen.PrimaryScreen.Bounds.Width / 2) - 133
        Me.Top = 500
        lblLapBack.Text = Trim(Str(LapNo)) & " / " & mdiRaceAlyzer.txtRaceLaps.Text
        pgbLoadHoleRace.Minimum = 1
        pgbLoadHoleRace.Maximum = CInt(mdiRaceAlyzer.txtRaceLaps.Text)
        ' LapNo must lie between 1 and the race lap count, because a ProgressBar throws when Value
        ' falls outside Minimum to Maximum.
        pgbLoadHoleRace.Value = Val(LapNo)
        btnOK.Enabled = False
        mdiRaceAlyzer.Enabled = False
        frmCircuitMap.Enabled = False
    End Sub

    Private Sub pgbLoadHoleRace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pgbLoadHoleRace.Click

    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Stores the seconds since midnight at which drawing starts after the load.
        StartDrawingAfterLoadHoleRace = DateAndTime.Timer
        mdiRaceAlyzer.LoadWholeRaceToolStripMenuItem.Checked = False
        CaptureRate = oldCaptureRate
        mdiRaceAlyzer.tmrCaptureTask.Interval = CInt(CaptureRate)
        frmCircuitMap.tmr_Cars.Enabled = True
        mdiRaceAlyzer.Enabled = True
        frmCircuitMap.Enabled = True
        ' Unlike Cancel, OK leaves capturing stopped.
        Running = False
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        mdiRaceAlyzer.LoadWholeRaceToolStripMenuItem.Checked = False
        CaptureRate = oldCaptureRate
        mdiRaceAlyzer.tmrCaptureTask.Interval = CInt(CaptureRate)
        ' Cancel resumes capturing, updates the menu check and status bar, and resets the drawing
        ' start time to 0.
        Running = True
        frmCircuitMap.tmr_Cars.Enabled = True
        mdiRaceAlyzer.tmrCaptureTask.Enabled = True
        mdiRaceAlyzer.CapturingToolStripMenuItem.Checked = Running
        mdiRaceAlyzer.sbrStatusBar1.Text = "Running"
        mdiRaceAlyzer.Enabled = True
        frmCircuitMap.Enabled = True
        StartDrawingAfterLoadHoleRace = 0
        Me.Close()
    End Sub
End Class
