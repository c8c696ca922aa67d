Imports System.IO
Imports System.Linq

' Start-up: the settings readers on the shipped SetupDemo files, and the views built from their
' .resx files.
Public Class StartTests

    ' The test run may shadow-copy the program; the shipped SetupDemo stays in the output folder.
    Private Shared ReadOnly ProgramDirectory As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c, "\"c)

    ''' <summary>
    ''' The default instance is looked up on every use, so after a test closes Main, the next access
    ''' gets the new instance that My.Forms creates.
    ''' </summary>
    Private Shared ReadOnly Property Main As mdiRaceAlyzer
        Get
            Return RaceAlyzer_Demo.My.MyProject.Forms.mdiRaceAlyzer
        End Get
    End Property

    ' Load_Ini reads mainpath.ini beside the program first; a run that saved one must not steer it.
    Private Shared Sub LoadShippedIni()
        ' File.Delete does nothing when the file is missing, so this also works on a clean run.
        File.Delete(Path.Combine(RaceAlyzer_Demo.My.MyProject.Application.Info.DirectoryPath, "mainpath.ini"))
        ' ProgramDirectory has no trailing separator, so paths built as MainDirectory &
        ' "\SetupDemo..." get exactly one backslash, as in the CaptureDirectory check below.
        MainDirectory = ProgramDirectory
        ' CloseMessageBoxes runs the reader and dismisses any message box it shows, so a failed
        ' read cannot block the test.
        CloseMessageBoxes(AddressOf Load_Ini)
    End Sub

#Region "Shipped settings"

    <Fact>
    Public Sub Load_Ini_ReadsCaptureIni()
        LoadShippedIni()

        Assert.Equal(16, MaxNoDriver)
        Assert.Equal(150L, FileID)
        Assert.False(Running)
        Assert.Equal(0L, LapNo)
        Assert.Equal(0L, HelpFirstCapturing)
        Assert.Equal(400, LiveTimingWindowHeight)
        Assert.Equal(20, PosS1_Circuit)
        Assert.Equal(40, PosS2_Circuit)
        Assert.Equal(1000, Main.tmrCaptureTask.Interval)
        ' The capture folder is built from the main directory and the shipped subfolder.
        Assert.Equal(ProgramDirectory & "\SetupDemo\RaceDemo", CaptureDirectory)
    End Sub

    <Fact>
    Public Sub Load_Event_FillsCaptureStrip()
        LoadShippedIni()
        ' mdiRaceAlyzer_Load offers the units before it reads the event.
        If Main.cmbUnits.Items.Count = 0 Then Main.cmbUnits.Items.AddRange({"metric", "imperial"})

        ' Load_Event needs cmbUnits to hold the unit names before it can select "metric".
        CloseMessageBoxes(AddressOf Load_Event)

        Assert.Equal("24", Main.txtRaceLaps.Text)
        Assert.Equal("20", Main.txtPitTime.Text)
        Assert.Equal("5", Main.txtDriveThru.Text)
        Assert.Equal("2", Main.txtFuelPerLap.Text)
        Assert.Equal("3", Main.txtFlowRate.Text)
        Assert.Equal("0.03", Main.txtWeightEffect.Text)
        Assert.Equal("metric", Main.cmbUnits.SelectedItem)
    End Sub

    <Fact>
    Public Sub Load_Driver_ReadsDriversInCarNumberOrder()
        LoadShippedIni()

        CloseMessageBoxes(AddressOf Load_Driver)

        ' Index 0 holds 0, and slots 1 to 16 hold the shipped car numbers in ascending order.
        Assert.Equal({0, 3, 5, 7, 9, 11, 14, 16, 17, 19, 22, 24, 25, 27, 29, 31, 33}, DriverNumbers.Take(17).ToArray())
        Assert.Equal("MOR", DriverNames(1, 1))
        Assert.Equal("D.LINDQVIST", DriverNames(2, 9))
        ' Slot 15 belongs to car 31, the fifteenth number in the sorted list. Data(15, 0, 0) holds
        ' the number and Data(15, 0, 1) its short name.
        Assert.Equal("SAN", modGeneral.Data(15, 0, 1))
        Assert.Equal(31, modGeneral.Data(15, 0, 0))
        ' The colours are compared as ARGB integers with a full alpha byte.
        Assert.Equal(&HFFE10600, DriverColors(1, 1))
        Assert.Equal(&HFF808000, DriverColors(2, 6))
        Assert.Equal("small", DriverDrawSize(16))
        Assert.Equal(5, CalcFirstPitStop(5))
        Assert.Equal("", LogoFileName)
        ' All 16 drivers get distinct first colours.
        Assert.Equal(16, Enumerable.Range(1, 16).Select(Function(N) DriverColors(1, N)).Distinct().Count())
    End Sub

    <Fact>
    Public Sub InitialDriverButton_ListsTheShippedDrivers()
        LoadShippedIni()
        CloseMessageBoxes(AddressOf Load_Driver)

        ShowWithoutStartUp(Main)
        Try
            Main.InitialDriverToolStripButton.PerformClick()
            ' Single also shows that only one Initial Driver window was opened.
            Dim Window As frmInitialDriver = Main.MdiChildren.OfType(Of frmInitialDriver)().Single()

            Assert.Equal(16, CInt(Window.cmbNumberOfDrivers.SelectedItem))
            Dim Cars = Window.dgvInitialDriver.Rows.Cast(Of DataGridViewRow)().Select(Function(Row) CInt(Row.Cells("txtCarNumber").Value))
            ' The rows follow the slots from 1 to 16.
            Assert.Equal(DriverNumbers.Skip(1).Take(16), Cars)
            ' Row 8 is slot 9, so it shows the name held in DriverNames(2, 9).
            Assert.Equal("D.LINDQVIST", Window.dgvInitialDriver.Rows(8).Cells("txtDriverName").Value)
            ' A changed first stop stays through save, and save refills the table with the chosen count
            ' as often as it is pressed. Load_Event fills the race laps that unset first stops take.
            Main.txtRaceLaps.Text = "24"
            ' Row 1 is slot 2, which is why CalcFirstPitStop(2) is checked after the saves.
            Window.dgvInitialDriver.Rows(1).Cells("txtFirstPitstop").Value = 8
            ' The table is saved first with 18 drivers and then with 16, so it must both grow and
            ' shrink.
            For Each Count As Integer In {18, 16}
                Window.cmbNumberOfDrivers.SelectedItem = Count
                Window.btnSave.PerformClick()
                Assert.Equal(Count, Window.dgvInitialDriver.Rows.Count)
            Next
            Assert.Equal(8, CalcFirstPitStop(2))
            Assert.Equal(8, CInt(Window.dgvInitialDriver.Rows(1).Cells("txtFirstPitstop").Value))

            ' Sorted by name, the first row is no longer slot 1: the size picked there is its own
            ' driver's. A first stop that is no number is read as 0, an unset stop.
            Window.dgvInitialDriver.Sort(New RowsByName())
            Dim First As DataGridViewRow = Window.dgvInitialDriver.Rows(0)
            ' The row's Tag holds its slot number, which is what the size and first-stop settings
            ' are stored against.
            Assert.NotEqual(1, CInt(First.Tag))
            First.Cells("cmbDriverSize").Value = "big"
            Assert.Equal("big", DriverDrawSize(CInt(First.Tag)))
            First.Cells("txtFirstPitstop").Value = "abc"
            Assert.Equal(0, CalcFirstPitStop(CInt(First.Tag)))
        Finally
            Main.Close()
            ' The changed first stop must not reach later tests.
            CloseMessageBoxes(AddressOf Load_Driver)
        End Try
    End Sub

    <Fact>
    Public Sub Load_CircuitVector_ReadsTheOval()
        LoadShippedIni()
        ' MainDirectory has no trailing separator, so this builds a single-separator path.
        CircuitFileName = MainDirectory & "\SetupDemo\TrackData.txt"

        Load_CircuitVector()

        ' The counter holds the last point's index.
        Assert.Equal(59, CircuitPointsCounter)
        Assert.Equal({0.0F, 1.0F, 1.0F, 0.0F}, {CircuitVector(0, 0), CircuitVector(0, 1), CircuitVector(0, 2), CircuitVector(0, 3)})
        Assert.Equal(521.0F, CircuitVector(PosS1_Circuit, 1))
        ' The neighbouring points after PosS2_Circuit differ.
        Assert.NotEqual(CircuitVector(PosS2_Circuit, 1), CircuitVector(PosS2_Circuit + 1, 1))
        Assert.Equal({-599.0F, 601.0F, 1.0F, 601.0F}, {XMinimumCircuit, XMaximumCircuit, YMinimumCircuit, YMaximumCircuit})

        ' Codes of one character: every line is read whole.
        CircuitFileName = Path.Combine(Path.GetTempPath(), "StartTests" & Guid.NewGuid().ToString("N") & ".txt")
        ' There are two header lines and then points 0 to 2, each with a one-character code, so
        ' the counter ends at 2.
        File.WriteAllText(CircuitFileName, "short codes" & vbLf & "index;x;y;code" & vbLf & "0;1;1;0" & vbLf & "1;64;3;0" & vbLf & "2;126;8;1" & vbLf)
        Try
            CloseMessageBoxes(AddressOf Load_CircuitVector)
        Finally
            File.Delete(CircuitFileName)
        End Try
        ' Point 2 is the last line and still keeps its final code.
        Assert.Equal(2, CircuitPointsCounter)
        Assert.Equal({64.0F, 3.0F, 0.0F, 126.0F, 8.0F, 1.0F}, {CircuitVector(1, 1), CircuitVector(1, 2), CircuitVector(1, 3), CircuitVector(2, 1), CircuitVector(2, 2), CircuitVector(2, 3)})
    End Sub

    <Theory>
    <InlineData("Capture.ini")>
    <InlineData("Event.set")>
    <InlineData("Driver.set")>
    Public Sub WrongHeader_LeavesSettingsAsTheyAre(ByVal FileName As String)
        ' The shipped settings are loaded first, so the asserts can show they survive a bad file.
        LoadShippedIni()
        CloseMessageBoxes(AddressOf Load_Driver)
        Dim Folder As String = Path.Combine(Path.GetTempPath(), "StartTests" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(Folder, "SetupDemo"))
        ' "number of drivers = 3" would change MaxNoDriver if it were read, so the header alone
        ' must stop the reading.
        File.WriteAllText(Path.Combine(Folder, "SetupDemo", FileName), "[wrong header]" & vbCrLf & "number of drivers = 3" & vbCrLf)
        ' This value is a marker: Load_Event would overwrite it if it read the bad file.
        Main.txtRaceLaps.Text = "15"
        MainDirectory = Folder
        Try
            CloseMessageBoxes(Sub()
                                  Select Case FileName
                                      Case "Capture.ini" : Load_Ini()
                                      Case "Event.set" : Load_Event()
                                      Case Else : Load_Driver()
                                  End Select
                              End Sub)
        Finally
            ' Only the folder is deleted. MainDirectory still points at it after this test.
            Directory.Delete(Folder, True)
        End Try

        Assert.Equal(16, MaxNoDriver)
        Assert.Equal(150L, FileID)
        Assert.Equal("15", Main.txtRaceLaps.Text)
        Assert.Equal("MOR", DriverNames(1, 1))
    End Sub

    ' Descending driver names, as a click on that column's header sorts them.
    Private Class RowsByName
        Implements IComparer
        ''' <summary>
        ''' Comparing y to x gives the reverse order of String.Compare, which sorts the names in
        ''' descending order.
        ''' </summary>
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            Return String.Compare(CStr(CType(y, DataGridViewRow).Cells("txtDriverName").Value), CStr(CType(x, DataGridViewRow).Cells("txtDriverName").Value))
        End Function
    End Class

#End Region

#Region "Views"

    <Fact>
    Public Sub MainWindow_BuildsMenusFromItsResx()
        ' A new instance is created and disposed here, instead of the shared default form.
        Using Window As New mdiRaceAlyzer
            Dim Texts = Window.MenuStrip.Items.Cast(Of ToolStripItem)().Select(Function(Item) Item.Text)
            Assert.Equal({"&File", "&View", "&Tools", "&Windows", "&Setup", "&Help"}, Texts)
            Assert.Equal("Capturing", Window.CapturingToolStripMenuItem.Text)
            Assert.Equal(Keys.F2, Window.CapturingToolStripMenuItem.ShortcutKeys)
            Assert.Equal(Keys.F12, Window.CircuitMapInsteadOfCircleToolStripMenuItem.ShortcutKeys)
            Assert.Equal("Future Lap Time Graph", Window.FLapTimeGraphToolStripButton.ToolTipText)
            ' Every menu item, tool strip item and status label carries a text, separators aside.
            Dim Untitled As New List(Of String)
            Dim Walk As Action(Of ToolStripItemCollection) =
                Sub(Items)
                    For Each Item As ToolStripItem In Items
                        ' Separators and hosted controls such as combo boxes carry no text of
                        ' their own, so they are skipped.
                        If TypeOf Item Is ToolStripSeparator OrElse TypeOf Item Is ToolStripControlHost Then Continue For
                        ' These two status labels are allowed to have empty text.
                        If Item.Text = "" AndAlso Item.Name <> "sbrStatusbar3" AndAlso Item.Name <> "BlankToolStripStatusLabel" Then Untitled.Add(Item.Name)
                        ' Drop-down items are walked recursively, so submenus at every depth are
                        ' checked.
                        If TypeOf Item Is ToolStripMenuItem Then Walk(CType(Item, ToolStripMenuItem).DropDownItems)
                    Next
                End Sub
            For Each Strip As ToolStrip In {Window.MenuStrip, Window.ToolStrip, Window.CaptureStrip, Window.StatusStrip}
                Walk(Strip.Items)
            Next
            Assert.Empty(Untitled)
        End Using
    End Sub

    <Fact>
    Public Sub EveryForm_BuildsFromItsResx()
        ' Each Form type in the program is built through its parameterless constructor, which
        ' loads its resx. Any exception fails the test.
        For Each FormType In GetType(mdiRaceAlyzer).Assembly.GetTypes().Where(Function(T) T.IsSubclassOf(GetType(Form)))
            Using Window As Form = CType(Activator.CreateInstance(FormType), Form)
                ' Only the circuit map also has its demo text checked.
                If FormType Is GetType(frmCircuitMap) Then Assert.Contains("DEMO", CType(Window, frmCircuitMap).txtDemo.Text)
            End Using
        Next
    End Sub

#End Region

End Class
