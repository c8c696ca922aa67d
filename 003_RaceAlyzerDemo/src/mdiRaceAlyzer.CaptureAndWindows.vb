Imports System.IO
Partial Public Class mdiRaceAlyzer
    Inherits System.Windows.Forms.Form

#Region "Timer"

    ''' <summary>
    ''' Each tick looks for the next capture file in sequence. When the file exists, it is read
    ''' through TexReader and the method ends. When it is missing, the same number is tried again on
    ''' later ticks, up to 40 retries, but only while frmCircuitMap is enabled and LapNo differs
    ''' from txtRaceLaps. Otherwise capturing stops; if the race lap count has been reached, the
    ''' open table windows are refilled and the race is announced over. Every path through the Do
    ''' body leaves it, so one tick checks one file name.
    ''' </summary>
    Private Sub tmrCaptureTask_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrCaptureTask.Tick
        Test_Time = DateAndTime.Timer - Test_Time  ' calculate overall time
        Test_Time = 0                  ' reset 

        ' FileID moves on before the lookup, so after a successful read it names the file just
        ' read. With FileID 41, the tick looks for Capture00042.txt and leaves FileID at 42.
        FileID = FileID + 1
        ' The "00000" format pads the number to five digits, so 42 becomes 00042, the same form
        ' the file name uses below.
        sbrStatusbar2.Text = "Capture " & Trim(Format(FileID, "00000"))

        Do
            ' TextFile is set on every attempt, found or not, and it is the path TexReader gets
            ' when the file exists.
            TextFile = CaptureDirectory & "\Capture" & Trim(Format(FileID, "00000")) & ".txt"

            ' Dir returns an empty string when no file matches the path, so this is the existence
            ' test for the expected capture file.
            If Dir(CaptureDirectory & "\Capture" & Trim(Format(FileID, "00000")) & ".txt") <> "" Then

                ' Set lap count and display
                FourtyTimesTryingIfNewCaptureFile = 0

                ' oldFileID keeps the number of the last capture file that was actually found.
                oldFileID = FileID

                ' Save_Ini runs before TexReader, so it already sees FileID pointing at this file.
                Save_Ini()

                ' Read in input file
                TexReader(TextFile)   ' Read in text file

                ' Running is not changed on this path, so the status text only mirrors what the
                ' start and stop code last set.
                If Running = True Then
                    sbrStatusBar1.Text = "Running"
                Else
                    sbrStatusBar1.Text = "Stopped"
                End If

                ' Test_Time is stamped only after a file was read; a miss leaves it at the 0 set
                ' at the top of the tick.
                Test_Time = DateAndTime.Timer
                Exit Sub
            End If

            ' This runs on every miss, including one that will be retried. With the whole-race
            ' load on, the first missing file switches frmLoadHoleRace to its finished state: OK
            ' enabled, Cancel disabled, label Done.
            If LoadWholeRaceToolStripMenuItem.Checked = True Then
                frmLoadHoleRace.btnOK.Enabled = True
                frmLoadHoleRace.btnCancel.Enabled = False
                frmLoadHoleRace.lblLapBack.Text = "Done"
            End If

            ' Retries happen only while frmCircuitMap is enabled and LapNo differs from the race
            ' laps in txtRaceLaps. Otherwise a miss ends capturing at once through the Else
            ' branch.
            If frmCircuitMap.Enabled = True And LapNo <> Val(txtRaceLaps.Text) Then   'IF you want to capture more than the charted laps, set the value in the text bix higher
                FourtyTimesTryingIfNewCaptureFile += 1
                ' The counter rises once per missed tick and is cleared whenever a file is found,
                ' so capturing stops on the 41st miss in a row. At a capture rate of 1000 ms, that
                ' is about 41 seconds of waiting.
                If FourtyTimesTryingIfNewCaptureFile > 40 Then
                    frmCircuitMap.tmr_Cars.Enabled = False
                    tmrCaptureTask.Enabled = False
                    frmCircuitMap.tmr_Cars.Enabled = False
                    CapturingToolStripMenuItem.Checked = False
                    Running = False
                    sbrStatusBar1.Text = "Stopped"
                    MsgBox("Can't find right capture file!" & vbCrLf & "Check capture rate and path!", MsgBoxStyle.Exclamation)
                    ' Exit Do lands on the stop block below, which repeats these stop steps and
                    ' then checks for the end of the race.
                    Exit Do
                End If
                ' The next tick, one capture rate later, looks for the same file again; the
                ' program meanwhile goes on answering.
                FileID = FileID - 1
                ' Leaving here skips the stop block, so the capture timer stays on for the retry.
                Exit Sub
            Else
                ' A miss outside the retry condition, for example once LapNo equals the race laps,
                ' ends capturing with no retries.
                Exit Do
            End If
        Loop

        tmrCaptureTask.Enabled = False
        frmCircuitMap.tmr_Cars.Enabled = False
        CapturingToolStripMenuItem.Checked = False
        Running = False
        sbrStatusBar1.Text = "Stopped"

        ' The table windows are refilled and the message shown only when LapNo has reached
        ' txtRaceLaps and the circuit map is enabled. A stop with LapNo below the race laps, or
        ' with the circuit map disabled, gives neither.
        If LapNo >= Val(txtRaceLaps.Text) And frmCircuitMap.Enabled = True Then   'IF you want to capture more than the charted laps, set the value in the text bix higher
            'Retrieve generated forms
            For i As Integer = 1 To MdiChildren.Length
                ' Children are recognised by Name, which the window handlers below set to the same
                ' text as the title. Each Name goes with one form type, as the cast requires, and
                ' a child under a different Name is not refilled.
                If MdiChildren(i - 1).Name = "Time Hist Abs" Then
                    CType(MdiChildren(i - 1), frmTimeHistAbs).Fill_TimeHistAbs()
                End If

                If MdiChildren(i - 1).Name = "Gap Hist" Then
                    CType(MdiChildren(i - 1), frmGapHist).Fill_GapHist()
                End If

                If MdiChildren(i - 1).Name = "Interval" Then
                    CType(MdiChildren(i - 1), frmInterval).Fill_Interval()
                End If

                If MdiChildren(i - 1).Name = "Position" Then
                    CType(MdiChildren(i - 1), frmPosition).Fill_Position()
                End If
            Next i

            MsgBox("The Race is over!", MsgBoxStyle.Information)
        End If
        ' The counter is cleared on every path that reaches the end, so a later restart gets a
        ' fresh 40 retries.
        FourtyTimesTryingIfNewCaptureFile = 0
    End Sub

#End Region

#Region "Load Whole Race"

    ''' <summary>
    ''' This reuses the live capture path: the same timer and tick handler read the stored files,
    ''' only faster, while the car timer of frmCircuitMap is held off.
    ''' </summary>
    Private Sub LoadWholeRaceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadWholeRaceToolStripMenuItem.Click
        ' frmLoadHoleRace's progress bar starts at lap 1.
        If LapNo < 1 Then
            MsgBox("Please press 'F2' to begin the capturing of the livetiming data first.", MsgBoxStyle.Information, "DEMO version")
            Exit Sub
        End If
        ' The capture runs at the smallest rate until no next file is found. OK or Cancel of
        ' frmLoadHoleRace gives back oldCaptureRate.
        oldCaptureRate = CaptureRate
        ' CaptureRate is kept as text and converted for the timer, whose Interval counts
        ' milliseconds, so this asks for a tick every 10 ms.
        CaptureRate = CStr(10)
        tmrCaptureTask.Interval = CInt(CaptureRate)
        ' The tick handler reads this check on each miss to switch frmLoadHoleRace to its finished
        ' state.
        LoadWholeRaceToolStripMenuItem.Checked = True
        Running = True
        CapturingToolStripMenuItem.Checked = Running
        tmrCaptureTask.Enabled = True
        ' The car timer stays off during the fast load; the tick handler's stop block also turns
        ' it off when capturing ends.
        frmCircuitMap.tmr_Cars.Enabled = False
        sbrStatusBar1.Text = "Running"
        frmLoadHoleRace.Show()
    End Sub

#End Region

#Region "Settings"

    Private Sub SettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Help.ShowHelpIndex opens the help file's index with txtHelp as the parent control. Nothing
    ''' happens when RACEALYZER.HLP is not found under MainDirectory\SetupDemo\help.
    ''' </summary>
    Private Sub HelpToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripButton.Click
        If Dir(MainDirectory & "\SetupDemo\help\RACEALYZER.HLP") <> "" Then Help.ShowHelpIndex(txtHelp, "file://" & MainDirectory & "\SetupDemo\help\RACEALYZER.HLP")
    End Sub

    Private Sub sbrStatusbar2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbrStatusbar2.Click
    End Sub
#End Region

    Private Sub ToolStrip_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip.ItemClicked
    End Sub

#Region "Toolstrip"
    'Line1
#Region "LapTime"
    ''' <summary>
    ''' This open-or-focus pattern is shared by the window handlers in this file. The MDI children
    ''' are scanned for the Name, and the last match wins. With no match, a new form is created and
    ''' given Me as MdiParent, and it is then taken as the last entry of MdiChildren. Either way,
    ''' the chosen child is shown and brought to the front, so a second click brings back the
    ''' existing window instead of making another.
    ''' </summary>
    Private Sub LapTimeGraphToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LapTimeGraphToolStripButton.Click, LapTimeGraphToolStripMenuItem.Click
        Dim l_count As Int32
        Dim SearchDone As Boolean
        Dim SearchIndex As Int32

        SearchDone = False
        SearchIndex = 0

        For l_count = 1 To MdiChildren.Length
            If MdiChildren(l_count - 1).Name = "Lap Time Graph" Then
                SearchDone = True
                SearchIndex = l_count - 1
            End If
        Next l_count

        ' A MdiChildren.Length of 0 already leaves SearchDone False, so the search result alone
        ' decides here.
        If MdiChildren.Length = 0 Or SearchDone = False Then

            Dim NewMDIchildWindow As New frmLapTimeGraph
            NewMDIchildWindow.MdiParent = Me
            NewMDIchildWindow.Text = "Lap Time Graph"
            NewMDIchildWindow.Name = "Lap Time Graph"

            ' The new form is expected at the end of MdiChildren once its MdiParent is set, hence
            ' Length - 1.
            SearchIndex = MdiChildren.Length - 1

        End If

        ' For a new form, Show runs its Load handler, which sizes and fills it. For an existing
        ' one, it only makes it visible again.
        MdiChildren(SearchIndex).Show()
        MdiChildren(SearchIndex).BringToFront()

        If MdiChildren.Length = 0 Or SearchDone = False Then
        End If

    End Sub

#End Region

#Region "Update"

    ''' <summary>
    ''' Clicks the WindowUpdate button of each open child whose Name is in this list. Each child is
    ''' cast to the form type that the opening handler gives that Name, so a Name and its type must
    ''' stay paired or the cast fails. Time Hist Abs, Gap Hist, Interval, Position and Initial
    ''' Driver are not in this list; the first four are refilled by the tick handler at race end.
    ''' </summary>
    Private Sub UpdateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateToolStripMenuItem.Click
        Dim l_count As Int32

        For l_count = 1 To MdiChildren.Length

            If MdiChildren(l_count - 1).Name = "Lap Time Graph" Then
                CType(MdiChildren(l_count - 1), frmLapTimeGraph).WindowUpdate.PerformClick()
            End If

            If MdiChildren(l_count - 1).Name = "Gap Graph" Then
                CType(MdiChildren(l_count - 1), frmGapGraph).WindowUpdate.PerformClick()
            End If

            If MdiChildren(l_count - 1).Name = "Future Lap Time Graph" Then
                CType(MdiChildren(l_count - 1), frmFLapTimeGraph).WindowUpdate.PerformClick()
            End If

            If MdiChildren(l_count - 1).Name = "Pitstops" Then
                CType(MdiChildren(l_count - 1), frmPitstops).WindowUpdate.PerformClick()
            End If

            If MdiChildren(l_count - 1).Name = "Calibrate" Then
                CType(MdiChildren(l_count - 1), frmCalibrate).WindowUpdate.PerformClick()
            End If

            If MdiChildren(l_count - 1).Name = "Future Gap Graph" Then
                CType(MdiChildren(l_count - 1), frmFGapGraph).WindowUpdate.PerformClick()
            End If

            If MdiChildren(l_count - 1).Name = "Virtual Result" Then
                CType(MdiChildren(l_count - 1), frmVirtualResult).WindowUpdate.PerformClick()
            End If

            If MdiChildren(l_count - 1).Name = "Future Lap Time Table" Then
                CType(MdiChildren(l_count - 1), frmFLapTimeTable).WindowUpdate.PerformClick()
            End If

            If MdiChildren(l_count - 1).Name = "Future Gap Table" Then
                CType(MdiChildren(l_count - 1), frmFGapTable).WindowUpdate.PerformClick()
            End If

            If MdiChildren(l_count - 1).Name = "Interval Graph" Then
                CType(MdiChildren(l_count - 1), frmIntervalGraph).WindowUpdate.PerformClick()
            End If

            If MdiChildren(l_count - 1).Name = "Referenced Gap Graph" Then
                CType(MdiChildren(l_count - 1), frmReferencedGapGraph).WindowUpdate.PerformClick()
            End If

            If MdiChildren(l_count - 1).Name = "Future Interval Graph" Then
                CType(MdiChildren(l_count - 1), frmFIntervalGraph).WindowUpdate.PerformClick()
            End If

            If MdiChildren(l_count - 1).Name = "Future Referenced Gap Graph" Then
                ' This is the Name FReferencedGapGraphToolStripButton_Click gives to
                ' frmFReferencedGapGraph, whose WindowUpdate rebuilds all its series from the
                ' current data.
                CType(MdiChildren(l_count - 1), frmFReferencedGapGraph).WindowUpdate.PerformClick()
            End If

            If MdiChildren(l_count - 1).Name = "Two Future Referenced Gap Graph" Then
                ' The Two Future name is paired with frm2FIntervalgraph, as set in
                ' TwoFIntervalGraphToolStripButton_Click.
                CType(MdiChildren(l_count - 1), frm2FIntervalgraph).WindowUpdate.PerformClick()
            End If
        Next l_count
    End Sub
#End Region

    'Line2
#Region "TimeHistAbs"

    ''' <summary>
    ''' Same open-or-focus steps as LapTimeGraphToolStripButton_Click, for the Time Hist Abs table
    ''' that the tick handler refills at race end.
    ''' </summary>
    Private Sub TimeHistAbsToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeHistAbsToolStripButton.Click, LaptimeTableToolStripMenuItem.Click
        Dim l_count As Int32
        Dim SearchDone As Boolean
        Dim SearchIndex As Int32
        SearchDone = False
        SearchIndex = 0

        For l_count = 1 To MdiChildren.Length
            If MdiChildren(l_count - 1).Name = "Time Hist Abs" Then
                SearchDone = True
                SearchIndex = l_count - 1
            End If
        Next l_count

        If MdiChildren.Length = 0 Or SearchDone = False Then

            Dim NewMDIchildWindow As New frmTimeHistAbs
            NewMDIchildWindow.MdiParent = Me
            NewMDIchildWindow.Text = "Time Hist Abs"
            NewMDIchildWindow.Name = "Time Hist Abs"

            SearchIndex = MdiChildren.Length - 1

        End If

        MdiChildren(SearchIndex).Show()
        MdiChildren(SearchIndex).BringToFront()
    End Sub
#End Region

#Region "Analysis"
    ''' <summary>
    ''' Toggles the check, stores 1 or 0 in DoAnalysis to match it, and calls Save_Ini after each
    ''' click.
    ''' </summary>
    Private Sub AnalysisToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnalysisToolStripMenuItem.Click
        If AnalysisToolStripMenuItem.Checked = True Then
            AnalysisToolStripMenuItem.Checked = False
            DoAnalysis = 0
            Save_Ini()

        Else
            AnalysisToolStripMenuItem.Checked = True
            DoAnalysis = 1
            Save_Ini()

        End If
    End Sub
#End Region

    'Line3
#Region "InitialDriver"
    ''' <summary>
    ''' Same open-or-focus steps, for Initial Driver. This window is neither in the Update list nor
    ''' refilled at race end.
    ''' </summary>
    Private Sub InitialDriverToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InitialDriverToolStripButton.Click, InitialDriverTableToolStripMenuItem.Click
        Dim l_count As Int32
        Dim SearchDone As Boolean
        Dim SearchIndex As Int32
        SearchDone = False
        SearchIndex = 0

        For l_count = 1 To MdiChildren.Length
            If MdiChildren(l_count - 1).Name = "Initial Driver" Then
                SearchDone = True
                SearchIndex = l_count - 1
            End If
        Next l_count

        If MdiChildren.Length = 0 Or SearchDone = False Then

            Dim NewMDIchildWindow As New frmInitialDriver
            NewMDIchildWindow.MdiParent = Me
            NewMDIchildWindow.Text = "Initial Driver"
            NewMDIchildWindow.Name = "Initial Driver"

            SearchIndex = MdiChildren.Length - 1

        End If

        MdiChildren(SearchIndex).Show()
        MdiChildren(SearchIndex).BringToFront()
    End Sub

#End Region

    ''' <summary>
    ''' Loads a chosen image as the logo. It fits the image into a box at most 135 pixels high and
    ''' 135 wide, keeps its proportions, and centres it on frmCircuitMap's circuit panel. A
    ''' cancelled dialog leaves LogoFileName as it was, so the previous logo file is loaded again
    ''' when it still exists.
    ''' </summary>
    Private Sub DefineTeamLogoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefineTeamLogoToolStripMenuItem.Click
        Dim of1Dlg As New OpenFileDialog
        of1Dlg.InitialDirectory = MainDirectory
        of1Dlg.Filter = "Pictures (*.jpg, *.bmp, *.png, *.tif)|*.jpg; *.bmp; *.png; *.tif|All files (*.*)|*.*"
        If of1Dlg.ShowDialog(Me) = DialogResult.OK Then LogoFileName = of1Dlg.FileName

        ' Dir returns an empty string for a missing file, so a stored name whose file is gone
        ' loads nothing and the current logo stays.
        If LogoFileName <> vbNullString And Dir(LogoFileName) <> "" Then
            'Get the file; the logo it replaces is released once the new one is in place
            Dim OldImage As Bitmap = CircuitMiddleImage
            CircuitMiddleImage = Bitmap.FromFile(LogoFileName)

            'Resize the file
            If CircuitMiddleImage.Height > 135 Then
                ' Height is capped first, and the width is scaled by the same factor. A 400 x 200
                ' image becomes 270 x 135 here; the width check below then makes it 135 x 68,
                ' where 67.5 is rounded when stored as an integer.
                frmCircuitMap.pbxTeamLogo.Height = 135
                frmCircuitMap.pbxTeamLogo.Width = CircuitMiddleImage.Width / CircuitMiddleImage.Height * 135
            Else
                ' Images up to 135 high keep their own size, unless the width check below shrinks
                ' them.
                frmCircuitMap.pbxTeamLogo.Height = CircuitMiddleImage.Height
                frmCircuitMap.pbxTeamLogo.Width = CircuitMiddleImage.Width
            End If

            ' Width is capped second, so both sides end at 135 or less.
            If frmCircuitMap.pbxTeamLogo.Width > 135 Then
                frmCircuitMap.pbxTeamLogo.Width = 135
                frmCircuitMap.pbxTeamLogo.Height = CircuitMiddleImage.Height / CircuitMiddleImage.Width * 135
            End If

            'Fit the file
            frmCircuitMap.pbxTeamLogo.Top = frmCircuitMap.pnlCircuit.Top + frmCircuitMap.pnlCircuit.Height / 2 - frmCircuitMap.pbxTeamLogo.Height / 2
            ' Top and Left centre the box on pnlCircuit. A panel at Left 10 and 500 wide, with a
            ' 135-wide logo, gives Left 10 + 250 - 67.5 = 192.5, stored as 192.
            frmCircuitMap.pbxTeamLogo.Left = frmCircuitMap.pnlCircuit.Left + frmCircuitMap.pnlCircuit.Width / 2 - frmCircuitMap.pbxTeamLogo.Width / 2

            'Put the file in place
            frmCircuitMap.pbxTeamLogo.Image = CircuitMiddleImage
            ' Zoom draws the image scaled to the box with its proportions kept, so the box size
            ' computed above decides the drawn size.
            frmCircuitMap.pbxTeamLogo.SizeMode = PictureBoxSizeMode.Zoom
            If OldImage IsNot Nothing Then OldImage.Dispose()
        End If
    End Sub

#Region "Save"
    ''' <summary>
    ''' Writes the placement of every open MDI child to a chosen file, one line each. File number 1
    ''' is closed first in case it is still open, and Output mode replaces any existing file of that
    ''' name.
    ''' </summary>
    Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
        Dim SaveFile1 As New SaveFileDialog
        Dim PrntScreenFilePath As String
        Dim l_count As Int32
        SaveFile1.InitialDirectory = MainDirectory
        SaveFile1.Filter = "View Setting files (*.set)|*.set|all files (*.*)|*.*"
        SaveFile1.FileName = "ViewSettings"

        'DISPLAY DIALOG
        If SaveFile1.ShowDialog(Me) = DialogResult.OK Then

            PrntScreenFilePath = SaveFile1.FileName

            'VIEW SETTINGS
            FileClose(1)
            FileOpen(1, PrntScreenFilePath, OpenMode.Output)

            PrintLine(1, "[mdiChildren settings]")

            For l_count = 1 To MdiChildren.Length
                ' The line format is Name: Top !Left §Height $Width; — a Gap Graph at Top 10 and
                ' Left 20, 300 high and 400 wide, gives "Gap Graph: 10 !20 §300 $400;".
                PrintLine(1, MdiChildren(l_count - 1).Name & ": " & MdiChildren(l_count - 1).Top & " !" & MdiChildren(l_count - 1).Left & " §" & MdiChildren(l_count - 1).Height & " $" & MdiChildren(l_count - 1).Width & ";")
            Next l_count

            FileClose(1)
        End If


    End Sub
    ''' <summary>
    ''' Writes the same file as SaveToolStripButton_Click, but with On Error. Any failure from the
    ''' dialog to the last write jumps to ViewSetHandler, which closes file number 1 and shows the
    ''' error text.
    ''' </summary>
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        On Error GoTo ViewSetHandler
        Dim SaveFile1 As New SaveFileDialog
        Dim PrntScreenFilePath As String
        Dim l_count As Int32
        SaveFile1.InitialDirectory = MainDirectory
        SaveFile1.Filter = "View Setting files (*.set)|*.set|all files (*.*)|*.*"
        SaveFile1.FileName = "ViewSettings"

        'DISPLAY DIALOG
        If SaveFile1.ShowDialog(Me) = DialogResult.OK Then

            PrntScreenFilePath = SaveFile1.FileName

            'VIEW SETTINGS
            FileClose(1)
            FileOpen(1, PrntScreenFilePath, OpenMode.Output)

            PrintLine(1, "[mdiChildren settings]")

            For l_count = 1 To MdiChildren.Length
                PrintLine(1, MdiChildren(l_count - 1).Name & ": " & MdiChildren(l_count - 1).Top & " !" & MdiChildren(l_count - 1).Left & " §" & MdiChildren(l_count - 1).Height & " $" & MdiChildren(l_count - 1).Width & ";")
            Next l_count

            FileClose(1)
        End If

        ' Exit Sub keeps the success path from falling into the handler.
        Exit Sub
ViewSetHandler:
        FileClose(1)
        MsgBox("The view settings could not be saved!" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation)
    End Sub
    ''' <summary>
    ''' Whenever the main window is activated, frmCircuitMap is activated too, unless it is the
    ''' window found at both tested screen points. WindowFromPoint returns the handle of the window
    ''' at a screen point.
    ''' </summary>
    Private Sub mdiRaceAlyzer_Activate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        Dim hndl1, hndl2 As Integer

        hndl1 = WindowFromPoint(&H12C000001B9L)                              'TopLeft
        hndl2 = WindowFromPoint((&H12C00000000L + Screen.PrimaryScreen.Bounds.Width) - 1)  'TopRight

        If hndl1 <> frmCircuitMap.Handle Or hndl2 <> frmCircuitMap.Handle Then frmCircuitMap.Activate()
    End Sub
#End Region

#Region "fileID"
    ''' <summary>
    ''' Sets the capture number to continue from. InputBox returns an empty string on Cancel or an
    ''' empty entry, which keeps FileID. Other text goes through Val and Format "0", so "12.7"
    ''' becomes 13 and text that is not a number becomes 0. The tick handler adds one before
    ''' looking, so entering 99 makes the next tick look for Capture00100.txt.
    ''' </summary>
    Private Sub DefineFileIDToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefineFileIDToolStripMenuItem.Click
        Dim customString As String
        Dim FileStartID As Long

        FileStartID = FileID

        customString = InputBox("Define Start File ID", "Start ID", Trim(Str(FileStartID)))
        If customString = "" Then
            FileID = FileStartID
        Else
            FileID = Format(Val(customString), "0")
        End If
        Save_Ini()
    End Sub
#End Region

#Region "GapHist"

    ''' <summary>
    ''' Same open-or-focus steps, for the Gap Hist table that the tick handler refills at race end.
    ''' </summary>
    Private Sub GapHistToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GapHistToolStripButton.Click, GapTableToolStripMenuItem.Click
        Dim l_count As Int32
        Dim SearchDone As Boolean
        Dim SearchIndex As Int32

        SearchDone = False
        SearchIndex = 0

        For l_count = 1 To MdiChildren.Length
            If MdiChildren(l_count - 1).Name = "Gap Hist" Then
                SearchDone = True
                SearchIndex = l_count - 1
            End If
        Next l_count

        If MdiChildren.Length = 0 Or SearchDone = False Then

            Dim NewMDIchildWindow As New frmGapHist
            NewMDIchildWindow.MdiParent = Me
            NewMDIchildWindow.Text = "Gap Hist"
            NewMDIchildWindow.Name = "Gap Hist"

            SearchIndex = MdiChildren.Length - 1

        End If

        MdiChildren(SearchIndex).Show()
        MdiChildren(SearchIndex).BringToFront()
    End Sub
#End Region

#Region "Interval"

    ''' <summary>
    ''' Same open-or-focus steps. Clicking LaptimeIntervalToolStripStatusLabel in the status bar
    ''' also opens the Interval window.
    ''' </summary>
    Private Sub IntervalToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IntervalToolStripButton.Click, IntervalToolStripMenuItem.Click, LaptimeIntervalToolStripStatusLabel.Click
        Dim l_count As Int32
        Dim SearchDone As Boolean
        Dim SearchIndex As Int32

        SearchDone = False
        SearchIndex = 0

        For l_count = 1 To MdiChildren.Length
            If MdiChildren(l_count - 1).Name = "Interval" Then
                SearchDone = True
                SearchIndex = l_count - 1
            End If
        Next l_count

        If MdiChildren.Length = 0 Or SearchDone = False Then

            Dim NewMDIchildWindow As New frmInterval
            NewMDIchildWindow.MdiParent = Me
            NewMDIchildWindow.Text = "Interval"
            NewMDIchildWindow.Name = "Interval"

            SearchIndex = MdiChildren.Length - 1

        End If

        MdiChildren(SearchIndex).Show()
        MdiChildren(SearchIndex).BringToFront()
    End Sub
#End Region

#Region "Position"

    ''' <summary>
    ''' Same open-or-focus steps, for the Position table that the tick handler refills at race end.
    ''' </summary>
    Private Sub PositionToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PositionToolStripButton.Click, PositionTableToolStripMenuItem.Click
        Dim l_count As Int32
        Dim SearchDone As Boolean
        Dim SearchIndex As Int32

        SearchDone = False
        SearchIndex = 0

        For l_count = 1 To MdiChildren.Length
            If MdiChildren(l_count - 1).Name = "Position" Then
                SearchDone = True
                SearchIndex = l_count - 1
            End If
        Next l_count

        If MdiChildren.Length = 0 Or SearchDone = False Then

            Dim NewMDIchildWindow As New frmPosition
            NewMDIchildWindow.MdiParent = Me
            NewMDIchildWindow.Text = "Position"
            NewMDIchildWindow.Name = "Position"

            SearchIndex = MdiChildren.Length - 1

        End If

        MdiChildren(SearchIndex).Show()
        MdiChildren(SearchIndex).BringToFront()
    End Sub
#End Region

#Region "GapGraph"
    ''' <summary>
    ''' Same open-or-focus steps, for Gap Graph, which UpdateToolStripMenuItem_Click refreshes by
    ''' this Name.
    ''' </summary>
    Private Sub GapGraphToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GapGraphToolStripButton.Click, GapGraphToolStripMenuItem.Click
        Dim l_count As Int32
        Dim SearchDone As Boolean
        Dim SearchIndex As Int32

        SearchDone = False
        SearchIndex = 0

        For l_count = 1 To MdiChildren.Length
            If MdiChildren(l_count - 1).Name = "Gap Graph" Then
                SearchDone = True
                SearchIndex = l_count - 1
            End If
        Next l_count

        If MdiChildren.Length = 0 Or SearchDone = False Then

            Dim NewMDIchildWindow As New frmGapGraph
            NewMDIchildWindow.MdiParent = Me
            NewMDIchildWindow.Text = "Gap Graph"
            NewMDIchildWindow.Name = "Gap Graph"

            SearchIndex = MdiChildren.Length - 1

        End If

        MdiChildren(SearchIndex).Show()
        MdiChildren(SearchIndex).BringToFront()

        If MdiChildren.Length = 0 Or SearchDone = False Then
        End If


    End Sub
#End Region

#Region "F Lap Time"

    ''' <summary>
    ''' Same open-or-focus steps, for Future Lap Time Graph, which UpdateToolStripMenuItem_Click
    ''' refreshes by this Name.
    ''' </summary>
    Private Sub FLapTimeGraphToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FLapTimeGraphToolStripButton.Click, FLapTimeGraphToolStripMenuItem.Click
        Dim l_count As Int32
        Dim SearchDone As Boolean
        Dim SearchIndex As Int32

        SearchDone = False
        SearchIndex = 0

        For l_count = 1 To MdiChildren.Length
            If MdiChildren(l_count - 1).Name = "Future Lap Time Graph" Then
                SearchDone = True
                SearchIndex = l_count - 1
            End If
        Next l_count

        If MdiChildren.Length = 0 Or SearchDone = False Then

            Dim NewMDIchildWindow As New frmFLapTimeGraph
            NewMDIchildWindow.MdiParent = Me
            NewMDIchildWindow.Text = "Future Lap Time Graph"
            NewMDIchildWindow.Name = "Future Lap Time Graph"

            SearchIndex = MdiChildren.Length - 1

        End If

        MdiChildren(SearchIndex).Show()
        MdiChildren(SearchIndex).BringToFront()
    End Sub
#End Region

#Region "Nostradamus"
    ''' <summary>
    ''' Turning the option on recomputes the remaining laps through CalcRemainingLaps before
    ''' Save_Ini. Turning it off only clears DoNostradamus and saves.
    ''' </summary>
    Private Sub NostradamusToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NostradamusToolStripMenuItem.Click
        If NostradamusToolStripMenuItem.Checked = True Then
            NostradamusToolStripMenuItem.Checked = False
            DoNostradamus = 0
            Save_Ini()

        Else
            NostradamusToolStripMenuItem.Checked = True

            DoNostradamus = 1
            CalcRemainingLaps()
            Save_Ini()
        End If
    End Sub
#End Region

#Region "Pitstop"
    ''' <summary>
    ''' Same open-or-focus steps, for the Pitstops window.
    ''' </summary>
    Private Sub PitstopsToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PitstopsToolStripButton.Click, PitstopTableToolStripMenuItem.Click
        Dim l_count As Int32
        Dim SearchDone As Boolean
        Dim SearchIndex As Int32

        SearchDone = False
        SearchIndex = 0

        For l_count = 1 To MdiChildren.Length
            If MdiChildren(l_count - 1).Name = "Pitstops" Then
                SearchDone = True
                SearchIndex = l_count - 1
            End If
        Next l_count

        If MdiChildren.Length = 0 Or SearchDone = False Then


            Dim NewMDIchildWindow As New frmPitstops
            NewMDIchildWindow.MdiParent = Me
            NewMDIchildWindow.Text = "Pitstops"
            NewMDIchildWindow.Name = "Pitstops"

            SearchIndex = MdiChildren.Length - 1

        End If

        MdiChildren(SearchIndex).Show()
        MdiChildren(SearchIndex).BringToFront()

        If MdiChildren.Length = 0 Or SearchDone = False Then
        End If


    End Sub
#End Region

#Region "VirtualResult"
    ''' <summary>
    ''' Same open-or-focus steps, for the Virtual Result window.
    ''' </summary>
    Private Sub VirtualResultToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VirtualResultToolStripButton.Click, VirtualResultToolStripMenuItem.Click
        Dim l_count As Int32
        Dim SearchDone As Boolean
        Dim SearchIndex As Int32

        SearchDone = False
        SearchIndex = 0

        For l_count = 1 To MdiChildren.Length
            If MdiChildren(l_count - 1).Name = "Virtual Result" Then
                SearchDone = True
                SearchIndex = l_count - 1
            End If
        Next l_count

        If MdiChildren.Length = 0 Or SearchDone = False Then


            Dim NewMDIchildWindow As New frmVirtualResult
            NewMDIchildWindow.MdiParent = Me
            NewMDIchildWindow.Text = "Virtual Result"
            NewMDIchildWindow.Name = "Virtual Result"

            SearchIndex = MdiChildren.Length - 1

        End If

        MdiChildren(SearchIndex).Show()
        MdiChildren(SearchIndex).BringToFront()
    End Sub
#End Region

#End Region

#Region "Toolstrip 2"
#Region "IntervalGraph"
    ''' <summary>
    ''' Same open-or-focus steps, for Interval Graph.
    ''' </summary>
    Private Sub IntervalGraphToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IntervalGraphToolStripButton.Click, IntervalGraphToolStripMenuItem.Click
        Dim l_count As Int32
        Dim SearchDone As Boolean
        Dim SearchIndex As Int32

        SearchDone = False
        SearchIndex = 0

        For l_count = 1 To MdiChildren.Length
            If MdiChildren(l_count - 1).Name = "Interval Graph" Then
                SearchDone = True
                SearchIndex = l_count - 1
            End If
        Next l_count

        If MdiChildren.Length = 0 Or SearchDone = False Then

            Dim NewMDIchildWindow As New frmIntervalGraph
            NewMDIchildWindow.MdiParent = Me
            NewMDIchildWindow.Text = "Interval Graph"
            NewMDIchildWindow.Name = "Interval Graph"

            SearchIndex = MdiChildren.Length - 1

        End If

        MdiChildren(SearchIndex).Show()
        MdiChildren(SearchIndex).BringToFront()
    End Sub
#End Region

#Region "ReferencedGapGraph"
    ''' <summary>
    ''' Same open-or-focus steps, for Referenced Gap Graph, which UpdateToolStripMenuItem_Click
    ''' casts to frmReferencedGapGraph.
    ''' </summary>
    Private Sub ReferencedGapGraphToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferencedGapGraphToolStripButton.Click, ReferencedGapGraphToolStripMenuItem.Click
        Dim l_count As Int32
        Dim SearchDone As Boolean
        Dim SearchIndex As Int32

        SearchDone = False
        SearchIndex = 0

        For l_count = 1 To MdiChildren.Length
            If MdiChildren(l_count - 1).Name = "Referenced Gap Graph" Then
                SearchDone = True
                SearchIndex = l_count - 1
            End If
        Next l_count

        If MdiChildren.Length = 0 Or SearchDone = False Then

            Dim NewMDIchildWindow As New frmReferencedGapGraph
            NewMDIchildWindow.MdiParent = Me
            NewMDIchildWindow.Text = "Referenced Gap Graph"
            NewMDIchildWindow.Name = "Referenced Gap Graph"

            SearchIndex = MdiChildren.Length - 1

        End If

        MdiChildren(SearchIndex).Show()
        MdiChildren(SearchIndex).BringToFront()
    End Sub
#End Region

#Region "F Interval Graph"
    ''' <summary>
    ''' Same open-or-focus steps, for Future Interval Graph.
    ''' </summary>
    Private Sub FIntervalGraphToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FIntervalGraphToolStripButton.Click, FutureIntervalGraphToolStripMenuItem.Click
        Dim l_count As Int32
        Dim SearchDone As Boolean
        Dim SearchIndex As Int32

        SearchDone = False
        SearchIndex = 0

        For l_count = 1 To MdiChildren.Length
            If MdiChildren(l_count - 1).Name = "Future Interval Graph" Then
                SearchDone = True
                SearchIndex = l_count - 1
            End If
        Next l_count

        If MdiChildren.Length = 0 Or SearchDone = False Then

            Dim NewMDIchildWindow As New frmFIntervalGraph
            NewMDIchildWindow.MdiParent = Me
            NewMDIchildWindow.Text = "Future Interval Graph"
            NewMDIchildWindow.Name = "Future Interval Graph"

            SearchIndex = MdiChildren.Length - 1

        End If

        MdiChildren(SearchIndex).Show()
        MdiChildren(SearchIndex).BringToFront()
    End Sub
#End Region

#Region "F Referenced Gap Graph"
    ''' <summary>
    ''' The Name set here is what UpdateToolStripMenuItem_Click looks for when it refreshes
    ''' frmFReferencedGapGraph.
    ''' </summary>
    Private Sub FReferencedGapGraphToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FReferencedGapGraphToolStripButton.Click, FutureReferencedGapGraphToolStripMenuItem.Click
        Dim l_count As Int32
        Dim SearchDone As Boolean
        Dim SearchIndex As Int32

        SearchDone = False
        SearchIndex = 0

        For l_count = 1 To MdiChildren.Length
            If MdiChildren(l_count - 1).Name = "Future Referenced Gap Graph" Then
                SearchDone = True
                SearchIndex = l_count - 1
            End If
        Next l_count

        If MdiChildren.Length = 0 Or SearchDone = False Then

            Dim NewMDIchildWindow As New frmFReferencedGapGraph
            NewMDIchildWindow.MdiParent = Me
            NewMDIchildWindow.Text = "Future Referenced Gap Graph"
            NewMDIchildWindow.Name = "Future Referenced Gap Graph"

            SearchIndex = MdiChildren.Length - 1

        End If

        MdiChildren(SearchIndex).Show()
        MdiChildren(SearchIndex).BringToFront()
    End Sub
#End Region

#Region "Two F Interval Graph"
    ''' <summary>
    ''' The handler name speaks of an interval graph, but the window it opens is named Two Future
    ''' Referenced Gap Graph, and that Name is what the Update list matches.
    ''' </summary>
    Private Sub TwoFIntervalGraphToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TwoFIntervalGraphToolStripButton.Click, TwoFutureIntervalGraphToolStripMenuItem.Click
        Dim l_count As Int32
        Dim SearchDone As Boolean
        Dim SearchIndex As Int32

        SearchDone = False
        SearchIndex = 0

        For l_count = 1 To MdiChildren.Length
            If MdiChildren(l_count - 1).Name = "Two Future Referenced Gap Graph" Then
                SearchDone = True
                SearchIndex = l_count - 1
            End If
        Next l_count

        If MdiChildren.Length = 0 Or SearchDone = False Then

            Dim NewMDIchildWindow As New frm2FIntervalgraph
            NewMDIchildWindow.MdiParent = Me
            NewMDIchildWindow.Text = "Two Future Referenced Gap Graph"
            NewMDIchildWindow.Name = "Two Future Referenced Gap Graph"

            SearchIndex = MdiChildren.Length - 1

        End If

        MdiChildren(SearchIndex).Show()
        MdiChildren(SearchIndex).BringToFront()
    End Sub
#End Region

#Region "F Lap Time Table"
    ''' <summary>
    ''' Same open-or-focus steps. FLaptimeResultToolStripStatusLabel in the status bar also opens
    ''' this table.
    ''' </summary>
    Private Sub FLapTimeTableToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FLapTimeTableToolStripButton.Click, FLapTimeTableToolStripMenuItem.Click, FLaptimeResultToolStripStatusLabel.Click
        Dim l_count As Int32
        Dim SearchDone As Boolean
        Dim SearchIndex As Int32

        SearchDone = False
        SearchIndex = 0

        For l_count = 1 To MdiChildren.Length
            If MdiChildren(l_count - 1).Name = "Future Lap Time Table" Then
                SearchDone = True
                SearchIndex = l_count - 1
            End If
        Next l_count

        If MdiChildren.Length = 0 Or SearchDone = False Then

            Dim NewMDIchildWindow As New frmFLapTimeTable
            NewMDIchildWindow.MdiParent = Me
            NewMDIchildWindow.Text = "Future Lap Time Table"
            NewMDIchildWindow.Name = "Future Lap Time Table"

            SearchIndex = MdiChildren.Length - 1

        End If

        MdiChildren(SearchIndex).Show()
        MdiChildren(SearchIndex).BringToFront()
    End Sub
#End Region

#Region "F Gap Table"
    ''' <summary>
    ''' Same open-or-focus steps, for Future Gap Table.
    ''' </summary>
    Private Sub FGapTableToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FGapTableToolStripButton.Click, FGapTableToolStripMenuItem.Click
        Dim l_count As Int32
        Dim SearchDone As Boolean
        Dim SearchIndex As Int32

        SearchDone = False
        SearchIndex = 0

        For l_count = 1 To MdiChildren.Length
            If MdiChildren(l_count - 1).Name = "Future Gap Table" Then
                SearchDone = True
                SearchIndex = l_count - 1
            End If
        Next l_count

        If MdiChildren.Length = 0 Or SearchDone = False Then

            Dim NewMDIchildWindow As New frmFGapTable
            NewMDIchildWindow.MdiParent = Me
            NewMDIchildWindow.Text = "Future Gap Table"
            NewMDIchildWindow.Name = "Future Gap Table"

            SearchIndex = MdiChildren.Length - 1

        End If

        MdiChildren(SearchIndex).Show()
        MdiChildren(SearchIndex).BringToFront()
    End Sub
#End Region

#Region "F Gap Graph"
    ''' <summary>
    ''' Same open-or-focus steps, for Future Gap Graph.
    ''' </summary>
    Private Sub FGapGraphToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FGapGraphToolStripButton.Click, FGapGraphToolStripMenuItem.Click
        Dim l_count As Int32
        Dim SearchDone As Boolean
        Dim SearchIndex As Int32

        SearchDone = False
        SearchIndex = 0

        For l_count = 1 To MdiChildren.Length
            If MdiChildren(l_count - 1).Name = "Future Gap Graph" Then
                SearchDone = True
                SearchIndex = l_count - 1
            End If
        Next l_count

        If MdiChildren.Length = 0 Or SearchDone = False Then

            Dim NewMDIchildWindow As New frmFGapGraph
            NewMDIchildWindow.MdiParent = Me
            NewMDIchildWindow.Text = "Future Gap Graph"
            NewMDIchildWindow.Name = "Future Gap Graph"

            SearchIndex = MdiChildren.Length - 1

        End If

        MdiChildren(SearchIndex).Show()
        MdiChildren(SearchIndex).BringToFront()
    End Sub
#End Region

#Region "Calibrate"
    ''' <summary>
    ''' Same open-or-focus steps. Only the toolbar button is wired to this handler; no menu item is
    ''' in its Handles list.
    ''' </summary>
    Private Sub CalibrateToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalibrateToolStripButton.Click
        Dim l_count As Int32
        Dim SearchDone As Boolean
        Dim SearchIndex As Int32

        SearchDone = False
        SearchIndex = 0

        For l_count = 1 To MdiChildren.Length
            If MdiChildren(l_count - 1).Name = "Calibrate" Then
                SearchDone = True
                SearchIndex = l_count - 1
            End If
        Next l_count

        If MdiChildren.Length = 0 Or SearchDone = False Then

            Dim NewMDIchildWindow As New frmCalibrate
            NewMDIchildWindow.MdiParent = Me
            NewMDIchildWindow.Text = "Calibrate"
            NewMDIchildWindow.Name = "Calibrate"

            SearchIndex = MdiChildren.Length - 1

        End If

        MdiChildren(SearchIndex).Show()
        MdiChildren(SearchIndex).BringToFront()
    End Sub
#End Region
#End Region

#Region "View"
    Private Sub CaptureStripToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CaptureStripToolStripMenuItem.Click
        ' The item has no CheckOnClick, so the click switches its check itself.
        CaptureStripToolStripMenuItem.Checked = Not CaptureStripToolStripMenuItem.Checked
        ' CaptureStrip follows the check, so after a click the strip and the menu item agree.
        CaptureStrip.Visible = CaptureStripToolStripMenuItem.Checked
    End Sub
#End Region

#Region "Paths"
    Private Sub DefineMainPathToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefineMainPathToolStripMenuItem.Click
        FolderBrowserDialogMain.Description = "Select main folder containing a 'SetupDemo' folder."
        FolderBrowserDialogMain.SelectedPath = MainDirectory
        ' As in Load_Ini, a main folder is taken only when it holds a SetupDemo folder.
        If FolderBrowserDialogMain.ShowDialog() = DialogResult.OK And Dir(FolderBrowserDialogMain.SelectedPath + "\SetupDemo\") <> vbNullString Then
            ' Dir on a path ending in a backslash returns the name of a file inside that folder,
            ' so the test also fails when SetupDemo exists but holds no files. And evaluates both
            ' sides, so Dir runs even when the dialog is cancelled.
            MainDirectory = FolderBrowserDialogMain.SelectedPath
            Save_Ini()
        End If
    End Sub

    ''' <summary>
    ''' Unlike the main path, the chosen folder's contents are not checked; any folder confirmed in
    ''' the dialog is taken and saved.
    ''' </summary>
    Private Sub SavingArrayPathToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SavingArrayPathToolStripMenuItem.Click
        FolderBrowserDialogDataArray.Description = "Select folder for saving the data arrays."
        FolderBrowserDialogDataArray.SelectedPath = DataArrayDirectory
        If FolderBrowserDialogDataArray.ShowDialog() = DialogResult.OK Then
            DataArrayDirectory = FolderBrowserDialogDataArray.SelectedPath
            Save_Ini()
        End If
    End Sub
#End Region

#Region "Units"
    ''' <summary>
    ''' Converts the three fuel and weight values in place when the unit changes. The old factor
    ''' turns each shown value back into litres or kilograms, and the new factor turns that into the
    ''' new unit.
    ''' </summary>
    Private Sub cmbUnits_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUnits.SelectedIndexChanged
        ' The old factors are captured before the branch below overwrites them, since the
        ' conversion needs both.
        Dim OldUnitLiter As Double = multiplicateUnitLiter
        Dim OldUnitKilogramm As Double = multiplicateUnitKilogramm
        Dim Temp As String

        ' Factors from the shown unit to litres and kilograms: imperial gallon and pound.
        If cmbUnits.SelectedItem = "imperial" Then
            multiplicateUnitLiter = 4.54609
            multiplicateUnitKilogramm = 0.45359237
            FuelPerLapUnitToolStripLabel.Text = "gal"
            FlowRateUnitToolStripLabel.Text = "gal/s"
            WeightEffectToolStripLabel.Text = "s/lb"
        Else
            ' Metric uses a factor of 1, so the shown values are litres and kilograms directly.
            multiplicateUnitLiter = 1
            multiplicateUnitKilogramm = 1
            FuelPerLapUnitToolStripLabel.Text = "l"
            FlowRateUnitToolStripLabel.Text = "l/s"
            WeightEffectToolStripLabel.Text = "s/kg"
        End If

        ' While Load_Event sets the unit, the values read with it are already in that unit.
        If IsThisFirstEventLoad Then Exit Sub

        ' Going from metric to imperial with 3.0 litres per lap gives 3.0 × 1 / 4.54609 = 0.65991,
        ' shown as 0.6599 by the 0.0### format.
        Temp = Format(Val(txtFuelPerLap.Text) * OldUnitLiter / multiplicateUnitLiter, "0.0###")
        ' Format writes the system's decimal sign, while Val, which reads these boxes, takes only
        ' a point as the decimal sign. CommaToPoint is applied to each result before it goes back
        ' into its box.
        CommaToPoint(Temp)
        txtFuelPerLap.Text = Temp
        Temp = Format(Val(txtFlowRate.Text) * OldUnitLiter / multiplicateUnitLiter, "0.0###")
        CommaToPoint(Temp)
        txtFlowRate.Text = Temp
        ' Seconds per weight unit: a heavier unit costs more time.
        Temp = Format(Val(txtWeightEffect.Text) * multiplicateUnitKilogramm / OldUnitKilogramm, "0.0###")
        ' Going to imperial, 0.03 s/kg becomes 0.03 × 0.45359237 / 1 = 0.013608, shown as 0.0136
        ' s/lb.
        CommaToPoint(Temp)
        txtWeightEffect.Text = Temp
    End Sub
#End Region

#Region "About"
    ''' <summary>
    ''' ShowDialog with Me as owner keeps the about box modal over the main window until it is
    ''' closed.
    ''' </summary>
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        frmAbout.ShowDialog(Me)
    End Sub
#End Region

End Class
