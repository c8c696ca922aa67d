' Runs the main MDI window: its menu actions and its startup. Window layouts are saved to and
' restored from .set text files, with one line per child form giving its name, position and size.
' OpenFile and the Save As handler share VB file handle 1, and each closes it before opening and
' again on any error. The Load handler reads the ini, event, driver and circuit data, places the
' window under the live timing window and sets the capture state that later menu clicks switch.
' Capture runs on tmrCaptureTask and frmCircuitMap.tmr_Cars, which the handlers turn on and off
' together.
Partial Public Class mdiRaceAlyzer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the child windows from a .set file written by the Save As handler. After the header
    ''' line, each line names a window type and gives its Top, Left, Height and Width. The loop
    ''' creates the matching form and then applies those numbers. Each line "Gap Graph: 10 !20 §300
    ''' $400;" is cut at the marks ':', '!', '§', '$' and ';'.
    ''' </summary>
    Private Sub OpenFile(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click, OpenToolStripButton.Click
        Dim I, K As Integer
        Dim ErrorLd, dummy As Object
        Dim FName As String = ""
        Dim J, DDummy, R As Integer
        Dim T As String
        Dim OpenFileDialog As New OpenFileDialog()
        ' Any runtime error jumps to the Jump label, which closes handle 1. The read loop also
        ' ends this way when the file has fewer than 20 lines: EOF leaves ErrorLd empty, J is 0,
        ' and Mid with length -1 raises the error.
        On Error GoTo Jump
        OpenFileDialog.InitialDirectory = MainDirectory
        OpenFileDialog.Filter = ("View Setting files (*.set)|*.set|All files (*.*)|*.*")
        If OpenFileDialog.ShowDialog(Me) = DialogResult.OK Then
            FName = OpenFileDialog.FileName
        End If
        Dim frmTimeHistAbs As frmTimeHistAbs
        Dim frmLapTimeGraph As frmLapTimeGraph
        Dim frmInitialDriver As frmInitialDriver
        Dim frmGapGraph As frmGapGraph
        Dim frmGapHist As frmGapHist
        Dim frmPosition As frmPosition
        Dim frmInterval As frmInterval
        Dim frmFLapTimeGraph As frmFLapTimeGraph
        Dim frmPitstops As frmPitstops
        Dim frmVirtualResult As frmVirtualResult
        Dim frmFGapGraph As frmFGapGraph
        Dim frmFLapTimeTable As frmFLapTimeTable
        Dim frmFGapTable As frmFGapTable
        Dim frmIntervalGraph As frmIntervalGraph
        Dim frmReferencedGapGraph As frmReferencedGapGraph
        Dim frmFIntervalGraph As frmFIntervalGraph
        Dim frmFReferencedGapGraph As frmFReferencedGapGraph
        Dim frm2FIntervalGraph As frm2FIntervalgraph
        Dim frmCalibrate As frmCalibrate
        ' A cancelled dialog leaves FName empty, so the method returns here before any open window
        ' is closed.
        If FName = "" Or Dir(FName) = "" Then Exit Sub
        'closing all
        For I = 1 To Me.MdiChildren.Length
            Me.MdiChildren(0).Close()
        Next
        ' Closing #1 first means FileOpen(1, ...) does not fail on a handle left open by an earlier
        ' load or save.
        FileClose(1)
        FileOpen(1, FName, OpenMode.Input)
        'readfile
        ErrorLd = ""
        ' A file without the "[mdiChildren settings]" header is rejected after the existing
        ' windows have already closed. The MDI area is then left empty.
        If Not EOF(1) Then ErrorLd = LineInput(1)
        If Trim(ErrorLd) <> "[mdiChildren settings]" Then
            FileClose(1)
            Exit Sub
        End If
        I = 1
        Do
            ErrorLd = ""
            If Not EOF(1) Then ErrorLd = LineInput(1)
            ' These are the positions of the separators. In "Gap Graph: 10 !20 §300 $400;" J is
            ' 10, R is 15, K is 19, DDummy is 24 and dummy is 28.
            J = InStr(1, ErrorLd, ":")
            R = InStr(1, ErrorLd, "!")
            K = InStr(1, ErrorLd, "§")
            DDummy = InStr(1, ErrorLd, "$")
            dummy = InStr(1, ErrorLd, ";")
            ' The window name is the text before the colon. It must match one of the names below
            ' exactly, after trimming.
            T = Trim(Mid(ErrorLd, 1, J - 1))
            If T = "Time Hist Abs" Then
                frmTimeHistAbs = New frmTimeHistAbs
                frmTimeHistAbs.MdiParent = Me
                frmTimeHistAbs.Text = "Time Hist Abs"
                frmTimeHistAbs.Name = "Time Hist Abs"
            ElseIf T = "Lap Time Graph" Then
                frmLapTimeGraph = New frmLapTimeGraph
                frmLapTimeGraph.MdiParent = Me
                frmLapTimeGraph.Text = "Lap Time Graph"
                frmLapTimeGraph.Name = "Lap Time Graph"
            ElseIf T = "Initial Driver" Then
                frmInitialDriver = New frmInitialDriver
                frmInitialDriver.MdiParent = Me
                frmInitialDriver.Text = "Initial Driver"
                frmInitialDriver.Name = "Initial Driver"
            ElseIf T = "Gap Graph" Then
                frmGapGraph = New frmGapGraph
                frmGapGraph.MdiParent = Me
                frmGapGraph.Text = "Gap Graph"
                frmGapGraph.Name = "Gap Graph"
            ElseIf T = "Gap Hist" Then
                frmGapHist = New frmGapHist
                frmGapHist.MdiParent = Me
                frmGapHist.Text = "Gap Hist"
                frmGapHist.Name = "Gap Hist"
            ElseIf T = "Position" Then
                frmPosition = New frmPosition
                frmPosition.MdiParent = Me
                frmPosition.Text = "Position"
                frmPosition.Name = "Position"
            ElseIf T = "Interval" Then
                frmInterval = New frmInterval
                frmInterval.MdiParent = Me
                frmInterval.Text = "Interval"
                frmInterval.Name = "Interval"
            ElseIf T = "Future Lap Time Graph" Then
                frmFLapTimeGraph = New frmFLapTimeGraph
                frmFLapTimeGraph.MdiParent = Me
                frmFLapTimeGraph.Text = "Future Lap Time Graph"
                frmFLapTimeGraph.Name = "Future Lap Time Graph"
            ElseIf T = "Pitstops" Then
                frmPitstops = New frmPitstops
                frmPitstops.MdiParent = Me
                frmPitstops.Text = "Pitstops"
                frmPitstops.Name = "Pitstops"
            ElseIf T = "Virtual Result" Then
                frmVirtualResult = New frmVirtualResult
                frmVirtualResult.MdiParent = Me
                frmVirtualResult.Text = "Virtual Result"
                frmVirtualResult.Name = "Virtual Result"
            ElseIf T = "Future Gap Graph" Then
                frmFGapGraph = New frmFGapGraph
                frmFGapGraph.MdiParent = Me
                frmFGapGraph.Text = "Future Gap Graph"
                frmFGapGraph.Name = "Future Gap Graph"
            ElseIf T = "Future Lap Time Table" Then
                frmFLapTimeTable = New frmFLapTimeTable
                frmFLapTimeTable.MdiParent = Me
                frmFLapTimeTable.Text = "Future Lap Time Table"
                frmFLapTimeTable.Name = "Future Lap Time Table"
            ElseIf T = "Future Gap Table" Then
                frmFGapTable = New frmFGapTable
                frmFGapTable.MdiParent = Me
                frmFGapTable.Text = "Future Gap Table"
                frmFGapTable.Name = "Future Gap Table"
            ElseIf T = "Interval Graph" Then
                frmIntervalGraph = New frmIntervalGraph
                frmIntervalGraph.MdiParent = Me
                frmIntervalGraph.Text = "Interval Graph"
                frmIntervalGraph.Name = "Interval Graph"
            ElseIf T = "Referenced Gap Graph" Then
                frmReferencedGapGraph = New frmReferencedGapGraph
                frmReferencedGapGraph.MdiParent = Me
                frmReferencedGapGraph.Text = "Referenced Gap Graph"
                frmReferencedGapGraph.Name = "Referenced Gap Graph"
            ElseIf T = "Future Interval Graph" Then
                frmFIntervalGraph = New frmFIntervalGraph
                frmFIntervalGraph.MdiParent = Me
                frmFIntervalGraph.Text = "Future Interval Graph"
                frmFIntervalGraph.Name = "Future Interval Graph"
            ElseIf T = "Future Referenced Gap Graph" Then
                frmFReferencedGapGraph = New frmFReferencedGapGraph
                frmFReferencedGapGraph.MdiParent = Me
                frmFReferencedGapGraph.Text = "Future Referenced Gap Graph"
                frmFReferencedGapGraph.Name = "Future Referenced Gap Graph"
            ElseIf T = "Two Future Referenced Gap Graph" Then
                frm2FIntervalGraph = New frm2FIntervalgraph
                frm2FIntervalGraph.MdiParent = Me
                frm2FIntervalGraph.Text = "Two Future Referenced Gap Graph"
                frm2FIntervalGraph.Name = "Two Future Referenced Gap Graph"
            ElseIf T = "Calibrate" Then
                frmCalibrate = New frmCalibrate
                frmCalibrate.MdiParent = Me
                frmCalibrate.Text = "Calibrate"
                frmCalibrate.Name = "Calibrate"
            End If
            ' The form is shown before it is placed. The saved Top, Left, Height and Width then
            ' override the position and size that Show gives it.
            MdiChildren(I - 1).Show()
            ' Each field is the text between two marks, trimmed and converted. With the example
            ' line, Mid(ErrorLd, 11, 4) is " 10 ", so Top is 10, Left 20, Height 300 and Width
            ' 400. Text that is not a number raises an error, which ends the load at Jump.
            MdiChildren(I - 1).Top = CInt(Trim(Mid(ErrorLd, J + 1, R - J - 1)))
            MdiChildren(I - 1).Left = CInt(Trim(Mid(ErrorLd, R + 1, K - R - 1)))
            MdiChildren(I - 1).Height = CInt(Trim(Mid(ErrorLd, K + 1, DDummy - K - 1)))
            MdiChildren(I - 1).Width = CInt(Trim(Mid(ErrorLd, DDummy + 1, dummy - DDummy - 1)))
            I += 1
        Loop Until I > 20
        FileClose(1)
        Exit Sub
Jump:
        FileClose(1)
    End Sub

    ''' <summary>
    ''' Writes one line per open child window in the format OpenFile parses. The form's Name is
    ''' written as its type label, because OpenFile sets Name to that label. Windows created
    ''' elsewhere with other names are written too, but OpenFile can only recreate the labels it
    ''' knows.
    ''' </summary>
    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        Dim I As Integer
        Dim FolderDlg As New SaveFileDialog()
        On Error GoTo Jump
        FolderDlg.InitialDirectory = MainDirectory
        FolderDlg.Filter = ("View Setting files (*.set)|*.set|all files (*.*)|*.*")
        FolderDlg.FileName = "ViewSettings"
        Dim path As String
        If FolderDlg.ShowDialog(Me) = DialogResult.OK Then
            path = FolderDlg.FileName
            ' Handle 1 is closed first so that opening it for output does not fail if an earlier
            ' load or save left it open.
            FileClose(1)
            FileOpen(1, path, OpenMode.Output)
            PrintLine(1, "[mdiChildren settings]")
            For I = 1 To Me.MdiChildren.Length
                ' The numbers are concatenated with the separator marks that OpenFile searches
                ' for. A window at Top 10 and Left 20, 300 high and 400 wide gives "Gap Graph: 10
                ' !20 §300 $400;".
                PrintLine(1, MdiChildren(I - 1).Name & ": " & MdiChildren(I - 1).Top & " !" & MdiChildren(I - 1).Left & " §" & MdiChildren(I - 1).Height & " $" & MdiChildren(I - 1).Width & ";")
            Next
            FileClose(1)
        End If
        Exit Sub
Jump:
        FileClose(1)
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Settings, event data and driver data are saved, in that order, before the application
        ' ends. The Load handler also reaches this path through PerformClick when MainDirectory is
        ' empty.
        Save_Ini()
        Save_Event()
        Save_Driver()
        Application.Exit()
    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolBarToolStripMenuItem.Click
        ' The bar's visibility follows the menu check, which has already changed by the time Click
        ' fires.
        ToolStrip.Visible = ToolBarToolStripMenuItem.Checked
    End Sub

    Private Sub StatusBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusBarToolStripMenuItem.Click
        StatusStrip.Visible = StatusBarToolStripMenuItem.Checked
    End Sub

    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CascadeToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileVerticleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileVerticalToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileHorizontalToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseAllToolStripMenuItem.Click
        Dim frmChild As Form
        ' For Each walks the array copy returned by MdiChildren, so closing forms during the loop
        ' does not disturb it.
        For Each frmChild In Me.MdiChildren
            frmChild.Close()
        Next
    End Sub

    ''' <summary>
    ''' Startup order matters here. Load_Ini supplies MainDirectory and LiveTimingWindowHeight,
    ''' which the later steps use. The Data array is sized before any loader fills it.
    ''' </summary>
    Private Sub mdiRaceAlyzer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cmbUnits.Items.Add("metric")
        cmbUnits.Items.Add("imperial")
        '_______________________________________
        'constants
        Develop = False 'do not show develop data if false
        Customer = "anyone"
        'Redim the data array
        ReDim Data(MaxNoDriver + 10, MaxNoLaps, 16)
        Load_Ini()
        If MainDirectory = "" Then
            ' With no main directory there is nothing to load, so the Exit handler saves and
            ' quits.
            ExitToolStripMenuItem.PerformClick()
        End If
        Load_Event()
        ' Mono sizes a tool strip text box by its text at the first layout, which comes before
        ' Load_Event: a minimum width lets the event values show.
        For Each Box As ToolStripItem In CaptureStrip.Items
            If TypeOf Box Is ToolStripTextBox Then CType(Box, ToolStripTextBox).TextBox.MinimumSize = New Size(40, 0)
        Next
        Load_Driver()
        ' The circuit vector is always read from SetupDemo\TrackData.txt under the main directory.
        CircuitFileName = MainDirectory + "\SetupDemo\TrackData.txt"
        Load_CircuitVector()
        If MainDirectory = "" Then
            ExitToolStripMenuItem.PerformClick()
        End If
        ' determin screen width
        Me.Width = Screen.PrimaryScreen.Bounds.Width + 3
        Me.Left = 0
        Me.Height = Screen.PrimaryScreen.Bounds.Height
        Me.Top = LiveTimingWindowHeight
        Me.Height = Me.Height - LiveTimingWindowHeight - 25
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        If DoAnalysis = 1 Then AnalysisToolStripMenuItem.Checked = True
        If DoNostradamus = 1 Then NostradamusToolStripMenuItem.Checked = True

        ' The circuit map opens with the lap counter at 0 of the race laps typed in txtRaceLaps.
        frmCircuitMap.Show()
        frmCircuitMap.lblLapBack.Text = "L " & 0 & " / " & txtRaceLaps.Text

        MsgBox("This is a DEMO version of RaceAlyzer. Please press 'F2' to begin the capturing of the livetiming data.", MsgBoxStyle.Information, "DEMO version")

        ' Running comes from the saved settings. When capture was on at the last exit, the user
        ' can resume it, either reloading the saved data array or restarting the file numbering at
        ' 150.
        If Running Then
            Dim Response As Object
            Response = MsgBox("Do you want to continue capturing?", MsgBoxStyle.YesNo, "Continue capture")
            ' When Dir finds nothing under DataArrayDirectory, the saving path dialog is opened
            ' first.
            If Dir(DataArrayDirectory + "\") = "" Then SavingArrayPathToolStripMenuItem.PerformClick()
            If Response = MsgBoxResult.Yes Then
                Response = MsgBox("Do you want to continue numbering?", MsgBoxStyle.YesNo, "Continue numbers")
                If Response = MsgBoxResult.Yes Then
                    Load_DataArray()
                Else
                    FileID = 150
                    HelpFirstCapturing = 0
                End If
                CapturingToolStripMenuItem.Checked = Running
                tmrCaptureTask.Enabled = True
                CapturingToolStripMenuItem.Checked = True
                sbrStatusBar1.Text = "Running"
                frmCircuitMap.tmr_Cars.Enabled = True
            Else
                ' CaptureHelper set to True makes the next capture start through the Capturing
                ' menu reload the saved data array if the user continues numbering.
                CaptureHelper = True
                Running = False
                tmrCaptureTask.Enabled = False
                sbrStatusBar1.Text = "Stopped"
                CapturingToolStripMenuItem.Checked = False
                frmCircuitMap.tmr_Cars.Enabled = False
                ' The tick is run once by hand, so the circuit map is drawn even though its timer
                ' stays off.
                frmCircuitMap.tmr_Cars_Tick(sender, e)
            End If
        Else
            CaptureHelper = True
            Running = False
            tmrCaptureTask.Enabled = False
            sbrStatusBar1.Text = "Stopped"
            CapturingToolStripMenuItem.Checked = False
            frmCircuitMap.tmr_Cars.Enabled = False
            frmCircuitMap.tmr_Cars_Tick(sender, e)
        End If
        ' This toggles the check and sets the artificial live timing text box to match it. The box
        ' is shown when the item starts unchecked.
        ArtificialLiveTimingWindowToolStripMenuItem.PerformClick()
    End Sub

    Private Sub FileMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileMenu.Click
    End Sub

    Private Sub ToolsMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolsMenu.Click
    End Sub

    ''' <summary>
    ''' Stops capture if it is running. Otherwise it asks whether to resume. Continuing the
    ''' numbering reloads the data array only on the first start after Load, since CaptureHelper is
    ''' then cleared. Restarting the numbering sets FileID to 150 and clears the pit stop tables and
    ''' the captured lap fields for each driver. Declining leaves capture stopped.
    ''' </summary>
    Private Sub CapturingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CapturingToolStripMenuItem.Click
        Dim i, j As Integer
        Dim Response As Object
        If Running Then
            Running = False
            CapturingToolStripMenuItem.Checked = Running
            tmrCaptureTask.Enabled = False
            frmCircuitMap.tmr_Cars.Enabled = False
            sbrStatusBar1.Text = "Stopped"
        Else
            Response = MsgBox("Do you want to continue capturing?", MsgBoxStyle.YesNo, "Continue capture")
            If Response = MsgBoxResult.Yes Then
                If Dir(DataArrayDirectory + "\") = "" Then SavingArrayPathToolStripMenuItem.PerformClick()
                Response = MsgBox("Do you want to continue numbering?", MsgBoxStyle.YesNo, "Continue numbers")
                If Response = MsgBoxResult.Yes Then
                    If CaptureHelper Then Load_DataArray()
                    CaptureHelper = False
                Else
                    FileID = 150
                    HelpFirstCapturing = 0
                    ' Indices start at 1, so row and column 0 of these arrays are never cleared.
                    ' Data fields 1 and 7–9 also keep their values.
                    For i = 1 To MaxNoDriver
                        For j = 1 To MaxNoPitstops
                            PitStops(i, j) = 0
                            PitStopTimes(i, j) = 0
                            CalcPitStops(i, j) = 0
                            CalcPitStopTimes(i, j) = 0
                        Next
                        For j = 1 To MaxNoLaps
                            Data(i, j, 2) = Nothing
                            Data(i, j, 3) = Nothing
                            Data(i, j, 4) = Nothing
                            Data(i, j, 5) = Nothing
                            Data(i, j, 6) = Nothing
                            Data(i, j, 10) = Nothing
                            Data(i, j, 11) = Nothing
                            Data(i, j, 12) = Nothing
                            Data(i, j, 13) = Nothing
                            Data(i, j, 14) = Nothing
                            Data(i, j, 15) = Nothing
                            Data(i, j, 16) = Nothing
                        Next
                        PitStopNo(i) = 0
                    Next
                End If
                Running = True
                sbrStatusBar1.Text = "Running"
                CapturingToolStripMenuItem.Checked = Running
                tmrCaptureTask.Enabled = True
                'remove the next line when different capturing
                frmCircuitMap.tmr_Cars.Enabled = True
                ' The settings are saved so that the running state is stored for the next start.
                Save_Ini()
            Else
                Running = False
                CapturingToolStripMenuItem.Checked = Running
                tmrCaptureTask.Enabled = False
                frmCircuitMap.tmr_Cars.Enabled = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' A new capture folder starts over. The PerformClick switches capture (it stops a running
    ''' capture, or asks to start a stopped one), and then FileID is set to 2 and the per-driver pit
    ''' stop and lap fields are cleared as in the capture handler. Picking the same folder, or
    ''' cancelling the dialog, changes nothing.
    ''' </summary>
    Private Sub DefinePathToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefinePathToolStripMenuItem.Click
        Dim i, j As Integer
        Dim PrevDir As String
        FolderBrowserDialogCapture.Description = "Select folder with capture files."
        FolderBrowserDialogCapture.SelectedPath = CaptureDirectory
        PrevDir = CaptureDirectory
        FolderBrowserDialogCapture.ShowDialog()
        ' Cancelling the dialog keeps the preset SelectedPath, which is the old folder, so the
        ' comparison below finds no change.
        CaptureDirectory = FolderBrowserDialogCapture.SelectedPath
        If CaptureDirectory <> PrevDir Then
            CapturingToolStripMenuItem.PerformClick()
            FileID = 2
            HelpFirstCapturing = 0
            For i = 1 To MaxNoDriver
                For j = 1 To MaxNoPitstops
                    PitStops(i, j) = 0
                    PitStopTimes(i, j) = 0
                    CalcPitStops(i, j) = 0
                    CalcPitStopTimes(i, j) = 0
                Next
                For j = 1 To MaxNoLaps
                    Data(i, j, 2) = Nothing
                    Data(i, j, 3) = Nothing
                    Data(i, j, 4) = Nothing
                    Data(i, j, 5) = Nothing
                    Data(i, j, 6) = Nothing
                    Data(i, j, 10) = Nothing
                    Data(i, j, 11) = Nothing
                    Data(i, j, 12) = Nothing
                    Data(i, j, 13) = Nothing
                    Data(i, j, 14) = Nothing
                    Data(i, j, 15) = Nothing
                    Data(i, j, 16) = Nothing
                Next
                PitStopNo(i) = 0
            Next
        End If
    End Sub

    Private Sub DefineCaptureRateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefineCaptureRateToolStripMenuItem.Click
        Dim String1
        ' The current rate is offered as the default answer. Cancel or an empty answer returns
        ' without any change.
        String1 = InputBox("Define Capture Rate [ms] Note: Values have to be integers bigger than 10", "Capture Rate", Trim(Str(CaptureRate)))
        If String1 = "" Then Exit Sub
        ' Text that is not a number is rejected here. Accepted values run from 1 to 6500 ms.
        If Not IsNumeric(String1) Then GoTo jump
        If Val(String1) < 1 Then GoTo jump
        If Val(String1) > 6500 Then GoTo jump
        ' The text is converted implicitly when assigned. The timer interval takes effect at once.
        CaptureRate = String1
        tmrCaptureTask.Interval = CaptureRate
        Exit Sub
jump:
        MsgBox("Wrong capture rate!! Please Input a value > 10 and < 6500!", MsgBoxStyle.Exclamation)
        ' After the warning the handler calls itself to ask again. The loop ends when a valid
        ' value is given or the box is cancelled.
        DefineCaptureRateToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub CircuitMapInsteadOfCircleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CircuitMapInsteadOfCircleToolStripMenuItem.Click
        ' The next tick of frmCircuitMap draws the view that the check picks.
        CircuitMapInsteadOfCircleToolStripMenuItem.Checked = Not CircuitMapInsteadOfCircleToolStripMenuItem.Checked
    End Sub

    Private Sub TVfeedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TVfeedToolStripMenuItem.Click
        ' DrawCar_Circle reads the check to place the rings.
        TVfeedToolStripMenuItem.Checked = Not TVfeedToolStripMenuItem.Checked
    End Sub

    Private Sub ArtificialLiveTimingWindowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArtificialLiveTimingWindowToolStripMenuItem.Click
        ArtificialLiveTimingWindowToolStripMenuItem.Checked = Not ArtificialLiveTimingWindowToolStripMenuItem.Checked
        frmCircuitMap.txtLiveTiming.Visible = ArtificialLiveTimingWindowToolStripMenuItem.Checked
    End Sub

    Private Sub HeightOfLiveTimingWindowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HeightOfLiveTimingWindowToolStripMenuItem.Click
        Dim String1
        String1 = InputBox("Define the height of the live timing window [pixel]", "Live Timing Window Height", Trim(Str(LiveTimingWindowHeight)))
        ' An empty answer, including Cancel, keeps the current height.
        If String1 = "" Then Exit Sub
        ' The main window below it keeps at least 25 px of the screen.
        If Val(String1) < 1 Then GoTo jump
        ' With a 1080 px screen the limit is 1030, and at that height the main window gets 1080 -
        ' 1030 - 25 = 25 px.
        If Val(String1) > Screen.PrimaryScreen.Bounds.Height - 50 Then GoTo jump
        ' The value is saved before the windows are resized, so the new height is used on the next
        ' start as well.
        LiveTimingWindowHeight = Val(String1)
        Save_Ini()
        ' Both windows are laid out again as their Load handlers do.
        frmCircuitMap.Height = LiveTimingWindowHeight
        ' The status box keeps a 55 px margin at the bottom of the circuit map. The demo box stays
        ' 12 px above its lower edge, and the speed label stays 15 px above it.
        frmCircuitMap.txtStatus.Height = frmCircuitMap.Height - 55
        frmCircuitMap.txtDemo.Top = frmCircuitMap.Height - frmCircuitMap.txtDemo.Height - 12
        frmCircuitMap.lblCarSpeedAdjust.Top = LiveTimingWindowHeight - 15
        Me.Top = LiveTimingWindowHeight
        Me.Height = Screen.PrimaryScreen.Bounds.Height - LiveTimingWindowHeight - 25
        Exit Sub
jump:
        MsgBox("Wrong height!! Please input a value from 1 to " & Trim(Str(Screen.PrimaryScreen.Bounds.Height - 50)) & "!", MsgBoxStyle.Exclamation)
        ' As in the capture rate dialog, the handler calls itself until the user enters a valid
        ' height or cancels.
        HeightOfLiveTimingWindowToolStripMenuItem_Click(sender, e)
    End Sub

End Class
