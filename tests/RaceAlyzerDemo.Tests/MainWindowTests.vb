Imports System.IO

' The main window's items, clicked on the program's own main window. Its Load (start-up messages,
' settings files) does not run; dialogs are modal and are answered by a timer that runs inside
' their message loop, as a user would.
Public Class MainWindowTests
    Implements IDisposable

    ''' <summary>
    ''' Main is the program's own default main-form instance, shared by every test in the class; it
    ''' is never shown here, so its Load does not run and whatever a test leaves open on it is
    ''' cleaned up in Dispose.
    ''' </summary>
    Private ReadOnly Main As mdiRaceAlyzer = RaceAlyzer_Demo.My.MyProject.Forms.mdiRaceAlyzer
    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets a fresh folder with its own
    ''' GUID suffix, and Dispose removes it.
    ''' </summary>
    Private ReadOnly Temp As String = Path.Combine(Path.GetTempPath(), "MainWindowTests" & Guid.NewGuid().ToString("N"))
    Private ReadOnly MainPathIni As String = Path.Combine(RaceAlyzer_Demo.My.MyProject.Application.Info.DirectoryPath, "mainpath.ini")
    ''' <summary>
    ''' The contents of mainpath.ini are taken before any test runs, or Nothing if it is absent, so
    ''' that Dispose can put the file back exactly or remove it.
    ''' </summary>
    Private ReadOnly OldMainPathIni As String() = If(File.Exists(MainPathIni), File.ReadAllLines(MainPathIni), Nothing)
    ''' <summary>
    ''' Field initializers run before the constructor body, so this keeps the MainDirectory that was
    ''' in force before the constructor points it at Temp.
    ''' </summary>
    Private ReadOnly OldMainDirectory As String = MainDirectory
    Private ReadOnly OldDataArrayDirectory As String = DataArrayDirectory

    ' Every test, and every dialog it opens, works in the class's own folder.
    Public Sub New()
        ' The folder is created before MainDirectory points at it, so any dialog or settings
        ' writer can use it at once.
        Directory.CreateDirectory(Temp)
        MainDirectory = Temp
    End Sub

    ''' <summary>
    ''' Dispose puts back what the test changed. It closes any child windows left on the shared main
    ''' form, restores both directories and mainpath.ini, and deletes the temporary folder.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' MdiChildren returns an array, so closing children inside the loop does not disturb the
        ' enumeration.
        For Each child As Form In Main.MdiChildren
            child.Close()
        Next
        MainDirectory = OldMainDirectory
        DataArrayDirectory = OldDataArrayDirectory
        ' If there was no mainpath.ini before, any file a test wrote is deleted. File.Delete does
        ' nothing when the file is missing.
        If OldMainPathIni Is Nothing Then File.Delete(MainPathIni) Else File.WriteAllLines(MainPathIni, OldMainPathIni)
        Directory.Delete(Temp, True)
    End Sub

    ' Button (or status label), the item that opens the same window, and the Name that OpenFile
    ' reads back and Save writes.
    Public Shared ReadOnly Windows As New TheoryData(Of String, String, String) From {
        {"InitialDriverToolStripButton", "InitialDriverTableToolStripMenuItem", "Initial Driver"},
        {"TimeHistAbsToolStripButton", "LaptimeTableToolStripMenuItem", "Time Hist Abs"},
        {"LapTimeGraphToolStripButton", "LapTimeGraphToolStripMenuItem", "Lap Time Graph"},
        {"GapHistToolStripButton", "GapTableToolStripMenuItem", "Gap Hist"},
        {"GapGraphToolStripButton", "GapGraphToolStripMenuItem", "Gap Graph"},
        {"IntervalToolStripButton", "IntervalToolStripMenuItem", "Interval"},
        {"IntervalGraphToolStripButton", "IntervalGraphToolStripMenuItem", "Interval Graph"},
        {"ReferencedGapGraphToolStripButton", "ReferencedGapGraphToolStripMenuItem", "Referenced Gap Graph"},
        {"PositionToolStripButton", "PositionTableToolStripMenuItem", "Position"},
        {"PitstopsToolStripButton", "PitstopTableToolStripMenuItem", "Pitstops"},
        {"FIntervalGraphToolStripButton", "FutureIntervalGraphToolStripMenuItem", "Future Interval Graph"},
        {"FReferencedGapGraphToolStripButton", "FutureReferencedGapGraphToolStripMenuItem", "Future Referenced Gap Graph"},
        {"TwoFIntervalGraphToolStripButton", "TwoFutureIntervalGraphToolStripMenuItem", "Two Future Referenced Gap Graph"},
        {"FLapTimeTableToolStripButton", "FLapTimeTableToolStripMenuItem", "Future Lap Time Table"},
        {"FLapTimeGraphToolStripButton", "FLapTimeGraphToolStripMenuItem", "Future Lap Time Graph"},
        {"FGapTableToolStripButton", "FGapTableToolStripMenuItem", "Future Gap Table"},
        {"FGapGraphToolStripButton", "FGapGraphToolStripMenuItem", "Future Gap Graph"},
        {"VirtualResultToolStripButton", "VirtualResultToolStripMenuItem", "Virtual Result"},
        {"CalibrateToolStripButton", "CalibrateToolStripButton", "Calibrate"},
        {"FLaptimeResultToolStripStatusLabel", "FLapTimeTableToolStripButton", "Future Lap Time Table"},
        {"LaptimeIntervalToolStripStatusLabel", "IntervalToolStripButton", "Interval"}}

    ''' <summary>
    ''' There is one run for each row of Windows. Some rows use a different second item, such as a
    ''' tool button or a status label, for a window that a menu item opens.
    ''' </summary>
    <Theory, MemberData(NameOf(Windows))>
    Public Sub WindowItemsOpenOneChildWindowAndBringItToFront(first As String, second As String, name As String)
        Item(first).PerformClick()
        ' Dispose closed every child after the previous test, so exactly one child shows that the
        ' click opened a single window.
        Assert.Equal(1, Main.MdiChildren.Length)
        Dim child As Form = Main.MdiChildren(0)
        Assert.Equal(name, child.Name)
        Assert.Equal(name, child.Text)

        ' A different window is opened to cover the first one. For the Position row this uses
        ' Initial Driver, because clicking Position again would only bring the same window
        ' forward. A child index of 0 in the MDI client means the front of the z-order.
        Item(If(name = "Position", "InitialDriverToolStripButton", "PositionToolStripButton")).PerformClick()
        Assert.NotEqual(0, child.Parent.Controls.GetChildIndex(child))
        ' The second item must not open a duplicate. The count stays at 2, and the first window
        ' comes back to index 0, which is the front.
        Item(second).PerformClick()
        Assert.Equal(2, Main.MdiChildren.Length)
        Assert.Equal(0, child.Parent.Controls.GetChildIndex(child))
    End Sub

    <Fact>
    Public Sub SaveAndOpenRestoreTheWindowsTheButtonsOpened()
        Dim viewSettings As String = Path.Combine(Temp, "ViewSettings.set")
        ' The same answer serves both the Save and the Open dialog, so both use ViewSettings.set
        ' in the test folder.
        Dim answer As Action(Of Form) = Sub(dialog)
                                            ' The file dialog's name box is the combo box that shows no filter.
                                            For Each box As Control In dialog.Controls
                                                ' The exact type test leaves out subclasses. The
                                                ' filter combo shows a pattern such as "(*.set)", so
                                                ' the other combo box is taken as the file-name box
                                                ' and is given the full path.
                                                If box.GetType() Is GetType(ComboBox) AndAlso Not box.Text.Contains("(*.") Then box.Text = viewSettings
                                            Next
                                            ' Pressing the dialog's accept button confirms the
                                            ' file, as a user's OK would.
                                            dialog.AcceptButton.PerformClick()
                                        End Sub
        ' This collects each distinct window Name in the order the windows were opened. The last
        ' two rows reopen windows that earlier rows already opened, so they are skipped.
        Dim opened As New List(Of String)
        For Each row As Object() In Windows
            If Not opened.Contains(row(2)) Then
                Item(row(0)).PerformClick()
                opened.Add(row(2))
            End If
        Next

        WhileModal(Main.SaveToolStripMenuItem, answer)
        ' Closing all windows first makes sure the windows checked after Open come from the file
        ' and not from the ones still open.
        Main.CloseAllToolStripMenuItem.PerformClick()
        Assert.Empty(Main.MdiChildren)
        WhileModal(Main.OpenToolStripMenuItem, answer)
        ' Open must bring back the same windows by Name and in the same order in which they were
        ' opened before Save.
        Assert.Equal(opened, Array.ConvertAll(Main.MdiChildren, Function(child) child.Name))
    End Sub

    <Fact>
    Public Sub CaptureStripItemHidesAndShowsTheStrip()
        ' Visible reads False while the main window is hidden, so the strip's changes are counted.
        Dim changes As Integer
        ' Counting VisibleChanged events stands in for reading Visible, which stays False while
        ' the main window is hidden.
        Dim count As EventHandler = Sub() changes += 1
        AddHandler Main.CaptureStrip.VisibleChanged, count
        Try
            ' The first click must leave the item unchecked and raise exactly one visibility
            ' change; the second click must check it again and raise a second change.
            Main.CaptureStripToolStripMenuItem.PerformClick()
            Assert.False(Main.CaptureStripToolStripMenuItem.Checked)
            Assert.Equal(1, changes)
            Main.CaptureStripToolStripMenuItem.PerformClick()
            Assert.True(Main.CaptureStripToolStripMenuItem.Checked)
            Assert.Equal(2, changes)
        Finally
            RemoveHandler Main.CaptureStrip.VisibleChanged, count
        End Try
    End Sub

    <Fact>
    Public Sub PathItemsChangeWhatSaveIniWrites()
        Dim chosen As String = Path.Combine(Temp, "chosen")
        Dim arrays As String = Path.Combine(Temp, "arrays")
        ' SetupDemo is created in both the old main folder and the chosen one, so the test can
        ' check which of the two Save_Ini writes to.
        Directory.CreateDirectory(Path.Combine(Temp, "SetupDemo"))
        Directory.CreateDirectory(Path.Combine(chosen, "SetupDemo"))
        ' Dir reads an empty SetupDemo folder as none.
        File.WriteAllText(Path.Combine(chosen, "SetupDemo", "Event.set"), "")
        ' Load_Ini reads the capture rectangle; Save_Ini stops at a value that was never read.
        For i As Integer = 1 To 4
            ' Only elements that are still Nothing are set to 0, so values already read by an
            ' earlier test are kept.
            If RectangleSize(i) Is Nothing Then RectangleSize(i) = 0
        Next

        ' The answer sets SelectedPath on the program's own FolderBrowserDialog component and then
        ' accepts the dialog.
        WhileModal(Main.DefineMainPathToolStripMenuItem, Sub(dialog)
                                                             Main.FolderBrowserDialogMain.SelectedPath = chosen
                                                             dialog.AcceptButton.PerformClick()
                                                         End Sub)
        ' mainpath.ini holds exactly two lines: the header and then the chosen folder.
        Assert.Equal({"[location of main path]", chosen}, File.ReadAllLines(MainPathIni))
        ' No Capture.ini in the old main folder shows that the settings follow the new main
        ' directory and do not stay behind in Temp.
        Assert.False(File.Exists(Path.Combine(Temp, "SetupDemo", "Capture.ini")))

        WhileModal(Main.SavingArrayPathToolStripMenuItem, Sub(dialog)
                                                              Main.FolderBrowserDialogDataArray.SelectedPath = arrays
                                                              dialog.AcceptButton.PerformClick()
                                                          End Sub)
        ' The data-array path reaches the Capture.ini under the chosen main path, as one line of
        ' the form "data array directory = <path>".
        Assert.Contains("data array directory = " & arrays, File.ReadAllLines(Path.Combine(chosen, "SetupDemo", "Capture.ini")))
    End Sub

    <Fact>
    Public Sub UnitsSwitchSetsFactorsAndConvertsOnlyOutsideTheEventLoad()
        ' mdiRaceAlyzer_Load fills the list; it does not run here.
        If Main.cmbUnits.Items.Count = 0 Then Main.cmbUnits.Items.AddRange(New Object() {"metric", "imperial"})
        ' The list starts at metric, so that reading an event in imperial units is a real switch.
        Main.cmbUnits.SelectedItem = "metric"
        Directory.CreateDirectory(Path.Combine(Temp, "SetupDemo"))
        File.WriteAllLines(Path.Combine(Temp, "SetupDemo", "Event.set"), {"[event setup demo parameters]", "pitlane time = 20",
            "fuel per lap = 2", "fuel flow rate = 1", "drive thru = 20", "race laps = 15", "weight effect = 0.0454", "unit = imperial"})

        ' Loading an imperial event sets the conversion factors and the unit labels but keeps the
        ' stored numbers as written, for example "2" stays "2".
        Load_Event()
        ' These are the litres in one imperial gallon and the kilograms in one pound.
        Assert.Equal(4.54609, multiplicateUnitLiter)
        Assert.Equal(0.45359237, multiplicateUnitKilogramm)
        Assert.Equal({"2", "1", "0.0454"}, {Main.txtFuelPerLap.Text, Main.txtFlowRate.Text, Main.txtWeightEffect.Text})
        Assert.Equal({"gal", "gal/s", "s/lb"}, {Main.FuelPerLapUnitToolStripLabel.Text, Main.FlowRateUnitToolStripLabel.Text, Main.WeightEffectToolStripLabel.Text})

        ' Switching to metric converts the shown values with four decimals. For example, 2 gal ×
        ' 4.54609 = 9.09218, shown as "9.0922"; 1 gal/s gives "4.5461"; and 0.0454 s/lb ÷
        ' 0.45359237 = 0.10009, shown as "0.1001".
        Main.cmbUnits.SelectedItem = "metric"
        Assert.Equal(1.0, multiplicateUnitLiter)
        Assert.Equal(1.0, multiplicateUnitKilogramm)
        Assert.Equal({"9.0922", "4.5461", "0.1001"}, {Main.txtFuelPerLap.Text, Main.txtFlowRate.Text, Main.txtWeightEffect.Text})
        Assert.Equal({"l", "l/s", "s/kg"}, {Main.FuelPerLapUnitToolStripLabel.Text, Main.FlowRateUnitToolStripLabel.Text, Main.WeightEffectToolStripLabel.Text})
    End Sub

    <Fact>
    Public Sub AboutShowsTheAboutBoxAsADialog()
        ' The only answer presses the about box's own Close button. The form that comes back is
        ' the first modal shown, and it must be hidden afterwards.
        Dim shown As Form = WhileModal(Main.AboutToolStripMenuItem, Sub(dialog) CType(dialog, frmAbout).btnClose.PerformClick())
        Assert.IsType(Of frmAbout)(shown)
        Assert.False(shown.Visible)
    End Sub

    ' Harmless steps: each leaves the program running with its windows and settings as they were.
    <Fact>
    Public Sub LoadWholeRaceBeforeTheFirstLapOnlyAsksForF2()
        ' These values are set up for a run before the first lap, with a known rate and interval,
        ' so the asserts can show that none of them changed.
        LapNo = 0
        CaptureRate = "1000"
        Main.tmrCaptureTask.Interval = 1000
        Running = False
        ' Closing the single modal that appears is the whole answer. No further dialog may follow.
        Dim shown As Form = WhileModal(Main.LoadWholeRaceToolStripMenuItem, Sub(dialog) dialog.Close())
        Assert.Contains("MessageBox", shown.GetType().Name)
        Assert.Equal({"1000", "1000"}, {CaptureRate, CStr(Main.tmrCaptureTask.Interval)})
        ' Neither capture nor the whole-race replay may have started: Running, the timer and the
        ' menu check all stay off.
        Assert.False(Running Or Main.tmrCaptureTask.Enabled Or Main.LoadWholeRaceToolStripMenuItem.Checked)
        ' Application.OpenForms returns Nothing for a name that is not open, so this shows the
        ' progress window was never created.
        Assert.Null(Application.OpenForms("frmLoadHoleRace"))
    End Sub

    ' A rate that is no number is refused and asked for again; Cancel then keeps the old rate.
    <Fact>
    Public Sub CaptureRateThatIsNoNumberIsAskedForAgain()
        CaptureRate = "1000"
        Main.tmrCaptureTask.Interval = 1000
        ' There are three answers in turn: the prompt gets "100abc" and is accepted, the refusal
        ' message is closed, and the prompt that is asked again is closed, which cancels it.
        Dim shown As Form = WhileModal(Main.DefineCaptureRateToolStripMenuItem,
                                       Sub(prompt)
                                           ' The prompt's text box is found by type, so no control
                                           ' name is needed.
                                           Dim box As TextBox = Nothing
                                           For Each c As Control In prompt.Controls
                                               If TypeOf c Is TextBox Then box = CType(c, TextBox)
                                           Next
                                           box.Text = "100abc"
                                           prompt.AcceptButton.PerformClick()
                                       End Sub,
                                       Sub(message) message.Close(),
                                       Sub(prompt) prompt.Close())
        ' shown is the first prompt. A Nothing here would mean no dialog appeared at all.
        Assert.NotNull(shown)
        Assert.Equal({"1000", "1000"}, {CaptureRate, CStr(Main.tmrCaptureTask.Interval)})
    End Sub

    ' Minimized or maximized, a window keeps the bounds it had in its normal state for the next
    ' open.
    <Fact>
    Public Sub MinimizedOrMaximizedWindowKeepsItsNormalBounds()
        ShowWithoutStartUp(Main)
        Try
            Main.VirtualResultToolStripButton.PerformClick()
            Dim window As Form = Main.MdiChildren(0)
            ' The normal bounds are left 30, top 40, width 400 and height 300.
            window.Bounds = New Rectangle(30, 40, 400, 300)
            For Each state As FormWindowState In {FormWindowState.Maximized, FormWindowState.Minimized}
                window.WindowState = state
                ' lastSizeVirtualResult keeps top at index 0, left at 1, width at 2 and height at
                ' 3. Both state changes must leave the normal bounds stored.
                Assert.Equal({30, 40, 400, 300}, {lastSizeVirtualResult(1), lastSizeVirtualResult(0), lastSizeVirtualResult(2), lastSizeVirtualResult(3)})
            Next
        Finally
            ' Main is closed because this test showed it.
            Main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub CancelledOpenKeepsTheWindows()
        Main.PositionToolStripButton.PerformClick()
        ' Closing the Open dialog cancels it, and the one Position window must survive.
        WhileModal(Main.OpenToolStripMenuItem, Sub(dialog) dialog.Close())
        Assert.Single(Main.MdiChildren)
    End Sub

    <Fact>
    Public Sub CancelledTeamLogoWithoutALogoKeepsRunning()
        ' This starts with no logo. Cancelling the logo dialog must neither fail nor set a file
        ' name.
        LogoFileName = ""
        WhileModal(Main.DefineTeamLogoToolStripMenuItem, Sub(dialog) dialog.Close())
        Assert.Equal("", LogoFileName)
    End Sub

    <Fact>
    Public Sub MainPathWithoutSetupDemoIsNotTaken()
        Dim chosen As String = Path.Combine(Temp, "chosen")
        Directory.CreateDirectory(chosen)
        ' Any mainpath.ini is removed first, so the later check that the file does not exist
        ' proves nothing wrote it.
        File.Delete(MainPathIni)
        WhileModal(Main.DefineMainPathToolStripMenuItem, Sub(dialog)
                                                             Main.FolderBrowserDialogMain.SelectedPath = chosen
                                                             dialog.AcceptButton.PerformClick()
                                                         End Sub)
        ' The chosen folder has no SetupDemo, so the main directory stays at the class's folder.
        Assert.Equal(Temp, MainDirectory)
        Assert.False(File.Exists(MainPathIni))
    End Sub

    ''' <summary>
    ''' Items are found by Name in the tool strip, the capture strip, the status strip and the View
    ''' menu, in that order, and the first match is used. An unknown name throws and names the item.
    ''' </summary>
    Private Function Item(name As String) As ToolStripItem
        For Each items As ToolStripItemCollection In {Main.ToolStrip.Items, Main.CaptureStrip.Items, Main.StatusStrip.Items, Main.ViewMenu.DropDownItems}
            If items.ContainsKey(name) Then Return items(name)
        Next
        Throw New ArgumentException(name)
    End Function

    ' Clicks the item and answers the modal forms it shows, one answer each in turn; a failing
    ' answer closes its form. Returns the first form shown.
    Private Function WhileModal(clicked As ToolStripItem, ParamArray answers() As Action(Of Form)) As Form
        ' shown stays Nothing if no modal form appears during the click.
        Dim shown As Form = Nothing
        Dim answered As Integer = 0
        ' A Windows Forms timer ticks on the UI thread, including inside the message loop of a
        ' modal dialog while PerformClick is still waiting.
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       If f.Modal AndAlso f.Visible Then
                                           ' The timer stops on the tick that uses the last
                                           ' answer. With three answers, it stops when answered is
                                           ' 2, before the third form is handled.
                                           If answered = answers.Length - 1 Then timer.Stop()
                                           If shown Is Nothing Then shown = f
                                           answered += 1
                                           Try
                                               ' The answers are used in order, one modal form for
                                               ' each tick.
                                               answers(answered - 1)(f)
                                           Catch
                                               ' If an answer throws, its form is closed so
                                               ' PerformClick can return instead of waiting on the
                                               ' dialog forever.
                                               f.Close()
                                           End Try
                                           ' Only one form is handled on each tick; a following
                                           ' dialog is found on a later tick.
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        clicked.PerformClick()
        ' The timer is disposed once the click returns, which also stops it if not every answer
        ' was used.
        timer.Dispose()
        Return shown
    End Function

End Class
