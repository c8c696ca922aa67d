Imports System.IO

''' <summary>
''' Replay of captured races: TexReader's reads, the lap change, the data array files, and the
''' capture timer running the shipped demo race behind Tools > Load whole race.
''' </summary>
Public Class ReplayTests
    Implements IDisposable

    ' The program's own default form instances, which its code uses.
    Private Shared ReadOnly Forms As RaceAlyzer_Demo.My.MyProject.MyForms = RaceAlyzer_Demo.My.MyProject.Forms
    Private Shared ReadOnly Property Main As mdiRaceAlyzer
        Get
            Return Forms.mdiRaceAlyzer
        End Get
    End Property
    Private Shared ReadOnly Here As String = AppDomain.CurrentDomain.BaseDirectory
    Private ReadOnly Work As String = Path.Combine(Path.GetTempPath(), "ReplayTests" & Guid.NewGuid().ToString("N"))
    ' Each capture tick's Save_Ini writes mainpath.ini beside the program.
    Private ReadOnly MainPathIni As String = Path.Combine(Here, "mainpath.ini")
    Private ReadOnly OldMainPathIni As String() = If(File.Exists(MainPathIni), File.ReadAllLines(MainPathIni), Nothing)

    ' A fresh start: no lap read yet, the first file still to collect the car numbers.
    Public Sub New()
        Directory.CreateDirectory(Path.Combine(Work, "SetupDemo"))
        MainDirectory = Work
        DataArrayDirectory = Work
        CaptureDirectory = Path.Combine(Here, "SetupDemo", "RaceDemo")
        Array.Clear(modGeneral.Data, 0, modGeneral.Data.Length)
        Array.Clear(PitStops, 0, PitStops.Length)
        Array.Clear(PitStopTimes, 0, PitStopTimes.Length)
        Array.Clear(PitStopNo, 0, PitStopNo.Length)
        Array.Clear(VectorInitialDriverNo, 0, VectorInitialDriverNo.Length)
        HelpHelpPitstopCapturing = Nothing
        MaxNoDriver = 4
        LapNo = 0
        FileID = 150
        HelpFirstCapturing = 0
        CaptureRate = "1000"
        Main.tmrCaptureTask.Interval = 1000
        Main.txtRaceLaps.Text = "24"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Main.tmrCaptureTask.Enabled = False
        Running = False
        Forms.frmLoadHoleRace.Close()
        Forms.frmCircuitMap.tmr_Cars.Enabled = False
        Forms.frmCircuitMap.Enabled = True
        If Main.Visible Then Main.Close()
        If OldMainPathIni Is Nothing Then File.Delete(MainPathIni) Else File.WriteAllLines(MainPathIni, OldMainPathIni)
        Directory.Delete(Work, True)
    End Sub

    Private Shared Sub Read(ByVal Name As String)
        TexReader(Path.Combine(Here, "Data", "Replay", Name))
    End Sub

    Private Shared Function Child(ByVal Name As String) As Form
        For Each Open As Form In Main.MdiChildren
            If Open.Name = Name Then Return Open
        Next
        Return Nothing
    End Function

    Private Shared Function PositionTable() As DataGridView
        ShowWithoutStartUp(Main)
        Main.PositionToolStripButton.PerformClick()
        Return CType(Child("Position"), frmPosition).dgvPosition
    End Function

    <Fact>
    Public Sub FirstReadOnlyCollectsAndSortsTheCarNumbers()
        Read("First.txt")

        Assert.Equal(New Integer() {3, 8, 11, 27}, New Integer() {VectorInitialDriverNo(1), VectorInitialDriverNo(2), VectorInitialDriverNo(3), VectorInitialDriverNo(4)})
        Assert.Equal(1L, LapNo)
        For K As Integer = 0 To 4
            Assert.Null(modGeneral.Data(K, 1, 2))
            Assert.Null(modGeneral.Data(K, 1, 3))
        Next
    End Sub

    <Fact>
    Public Sub LaterReadStoresEachRowInTheSlotOfItsCarNumber()
        Read("First.txt")
        Read("Second.txt")

        ' Slots follow the sorted numbers: 3, 8, 11, 27.
        Assert.Equal(2L, LapNo)
        Assert.Equal(1L, modGeneral.Data(1, 2, 2))
        Assert.Equal("1:30.950", modGeneral.Data(1, 2, 3))
        Assert.Equal(New Object() {"29.701", "31.420", "29.829"}, New Object() {modGeneral.Data(1, 2, 11), modGeneral.Data(1, 2, 12), modGeneral.Data(1, 2, 13)})
        ' Out of the pits: seconds gap and interval, status, no sectors, and the pit stop.
        Assert.Equal(2L, modGeneral.Data(2, 2, 2))
        Assert.Equal(New Object() {"1:52.310", "24.112", "24.112", "OUT", ""}, New Object() {modGeneral.Data(2, 2, 3), modGeneral.Data(2, 2, 4), modGeneral.Data(2, 2, 5), modGeneral.Data(2, 2, 10), modGeneral.Data(2, 2, 11)})
        Assert.Equal(1, PitStops(2, 1))
        Assert.Equal(22.81, PitStopTimes(2, 1), 3)
        Assert.Equal(1, PitStopNo(2))
        ' Lapped behind a car in seconds: the gap is that car's gap plus the interval.
        Assert.Equal(3L, modGeneral.Data(4, 2, 2))
        Assert.Equal(37.062, Val(modGeneral.Data(4, 2, 4)), 3)
        Assert.Equal("12.950", modGeneral.Data(4, 2, 5))
        ' Lapped behind a lapped car: the gap stays in laps.
        Assert.Equal(New Object() {4L, "2L", "RETIRED"}, New Object() {modGeneral.Data(3, 2, 2), modGeneral.Data(3, 2, 4), modGeneral.Data(3, 2, 10)})
    End Sub

    <Fact>
    Public Sub LeadersLapRisingRefreshesAnOpenTableAndMovesTheLap()
        Read("First.txt")
        Dim Table As DataGridView = PositionTable()
        Read("Second.txt")
        Read("Third.txt")

        Assert.Equal(3L, LapNo)
        Assert.Equal("2", Table.Columns(1).HeaderText)
        Assert.Equal(New Object() {1L, 2L, 4L, 3L}, New Object() {Table.Rows(0).Cells(1).Value, Table.Rows(1).Cells(1).Value, Table.Rows(2).Cells(1).Value, Table.Rows(3).Cells(1).Value})
        Assert.True(File.Exists(Path.Combine(Work, "DataArrayL2.txt")))
    End Sub

    ' Lap 1 shows in a table opened before it once it ends, and in tables opened later from their
    ' Load. A fastest lap of 119.6 s shows as 01:59.600, 179.7 s as 02:59.700.
    <Fact>
    Public Sub LapOneShowsInTablesOpenedBeforeOrAfterIt()
        Read("First.txt")
        Dim Position As DataGridView = PositionTable()
        Read("First.txt")
        Read("Second.txt")
        modGeneral.Data(1, 2, 16) = 119.6
        Main.IntervalToolStripButton.PerformClick()
        Main.TimeHistAbsToolStripButton.PerformClick()
        Dim Interval As DataGridView = CType(Child("Interval"), frmInterval).dgvInterval
        Dim TimeHistAbs As frmTimeHistAbs = CType(Child("Time Hist Abs"), frmTimeHistAbs)
        Dim Times As DataGridView = TimeHistAbs.dgvTimeHistAbs

        Assert.Equal("1", Position.Columns(1).HeaderText)
        Assert.Equal(New Object() {1L, 2L}, New Object() {Position.Rows(0).Cells(1).Value, Position.Rows(1).Cells(1).Value})
        Assert.Equal("1", Interval.Columns(2).HeaderText)
        Assert.Equal("2.345", Interval.Rows(1).Cells(2).Value)
        Assert.Equal("1", Times.Columns(5).HeaderText)
        Assert.Equal("1:31.877", Times.Rows(1).Cells(5).Value)
        Assert.Equal("01:59.600", Times.Rows(0).Cells("fastest").Value)

        modGeneral.Data(1, 2, 16) = 179.7
        TimeHistAbs.Fill_TimeHistAbs()
        Assert.Equal("02:59.700", Times.Rows(0).Cells("fastest").Value)
    End Sub

    ' A next capture file not written yet is looked for again on the next tick: the tick returns
    ' at once and capture goes on, and the file is read once it is there.
    <Fact>
    Public Sub MissingNextFileIsLookedForAgainOnTheNextTick()
        CaptureDirectory = Work
        CaptureRate = "20"
        FourtyTimesTryingIfNewCaptureFile = 0
        Running = True
        Main.tmrCaptureTask.Enabled = True
        Dim Tick As Action = Sub() CloseMessageBoxes(Sub() GetType(mdiRaceAlyzer).GetMethod("tmrCaptureTask_Tick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Main, {Main.tmrCaptureTask, EventArgs.Empty}))

        Tick()
        Tick()
        Assert.True(Running And Main.tmrCaptureTask.Enabled)
        Assert.Equal(150L, FileID)
        Assert.Equal(2, FourtyTimesTryingIfNewCaptureFile)

        File.Copy(Path.Combine(Here, "Data", "Replay", "First.txt"), Path.Combine(Work, "Capture00151.txt"))
        Tick()
        Assert.Equal(151L, FileID)
        Assert.Equal(0, FourtyTimesTryingIfNewCaptureFile)
        Assert.Equal(New Integer() {3, 8, 11, 27}, New Integer() {VectorInitialDriverNo(1), VectorInitialDriverNo(2), VectorInitialDriverNo(3), VectorInitialDriverNo(4)})
    End Sub

    <Fact>
    Public Sub DataArraySavedAtALapChangeLoadsBackTheSameData()
        Read("First.txt")
        Read("Second.txt")
        Save_DataArray(2)
        Dim Saved As Object(,,) = CType(modGeneral.Data.Clone(), Object(,,))
        Dim Cars As Integer() = CType(VectorInitialDriverNo.Clone(), Integer())
        Array.Clear(modGeneral.Data, 0, modGeneral.Data.Length)
        Array.Clear(VectorInitialDriverNo, 0, VectorInitialDriverNo.Length)
        ' The lap count has moved on past the saved lap, as after a lap change.
        LapNo = 3

        Load_DataArray()

        Assert.Equal(Cars, VectorInitialDriverNo)
        For K As Integer = 0 To 4
            For J As Integer = 0 To 2
                For Each I As Integer In New Integer() {0, 2, 3, 4, 5, 6, 10}
                    Assert.True(Saved(K, J, I) = modGeneral.Data(K, J, I), String.Format("modGeneral.Data({0}, {1}, {2}): {3} <> {4}", K, J, I, Saved(K, J, I), modGeneral.Data(K, J, I)))
                Next
                Assert.Equal(CDbl(Saved(K, J, 16)), CDbl(modGeneral.Data(K, J, 16)), 3)
            Next
        Next
    End Sub

    <Fact>
    Public Sub LoadWholeRaceReplaysTheDemoRaceToItsEnd()
        MaxNoDriver = 16
        Dim Table As DataGridView = PositionTable()
        ' Capture running as after F2 reads the first file; the progress dialog needs lap 1 or more.
        Main.tmrCaptureTask.Enabled = True
        Pump(Function() FileID = 151)
        Main.LoadWholeRaceToolStripMenuItem.PerformClick()
        ' The dialog disables the circuit map, so the missing next file ends the replay at once
        ' without a message box.
        Pump(Function() Not Main.tmrCaptureTask.Enabled)

        Assert.Equal(24L, LapNo)
        Assert.Equal(223L, FileID)
        Assert.Equal("Done", Forms.frmLoadHoleRace.lblLapBack.Text)
        ' Lap 23, slots in car-number order 3, 5, 7, 9, 11, 14, 16, 17, 19, 22, 24, 25, 27, 29, 31, 33:
        ' 22 retired, 31 lapped.
        Assert.Equal("23", Table.Columns(1).HeaderText)
        Dim Lap23(15) As Object
        For D As Integer = 0 To 15
            Lap23(D) = Table.Rows(D).Cells(1).Value
        Next
        Assert.Equal(New Object() {2L, 5L, 1L, 10L, 7L, 4L, 9L, 6L, 3L, 16L, 11L, 12L, 8L, 13L, 15L, 14L}, Lap23)

        Forms.frmLoadHoleRace.btnOK.PerformClick()
        Assert.False(Main.LoadWholeRaceToolStripMenuItem.Checked)
        Assert.Equal(1000, Main.tmrCaptureTask.Interval)
    End Sub

    Private Shared Sub Pump(ByVal Done As Func(Of Boolean))
        Dim Limit As Date = Date.Now.AddSeconds(30)
        While Not Done() AndAlso Date.Now < Limit
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        End While
    End Sub

End Class
