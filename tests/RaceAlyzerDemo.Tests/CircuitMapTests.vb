' The circuit map window follows the race, around the circle or along the track.
Public Class CircuitMapTests

    ' The window keeps the cars' state in private fields; the tests read and set them there.
    Private Shared Function Field(ByVal f As frmCircuitMap, ByVal name As String) As Object
        Return GetType(frmCircuitMap).GetField(name, System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance).GetValue(f)
    End Function

    ' Eight drivers in lap 2 and no data yet. The window is created afterwards, as the
    ' program creates it after Load_Ini.
    Private Shared Function NewRace() As frmCircuitMap
        MaxNoDriver = 8
        ReDim modGeneral.Data(22, MaxNoLaps, 16)
        LapNo = 2
        Return New frmCircuitMap
    End Function

    ' Angle of a point clockwise from the top of the circle, as DrawCar_Circle places it.
    Private Shared Function AngleOf(ByVal px As Single, ByVal py As Single) As Double
        Dim Rad As Single = (CircleDiam - 4) * 0.5
        Dim a As Double = Math.Atan2(py - (CircleMidY + Rad - 3), px - (CircleMidX + Rad - 3)) * 180 / Math.PI + 90
        Return (a + 360) Mod 360
    End Function

    <Fact>
    Public Sub Circle_StartTickWithoutData_FillsRowOneAndSetsTheMarks()
        Dim f = NewRace()
        LapNo = 0
        ' The tick's minima while no sector time is known: 99 s each, LapTime 297.
        Dim MinSector = CType(Field(f, "MinSector"), Double())
        MinSector(1) = 99 : MinSector(2) = 99 : MinSector(3) = 99
        Dim x(MaxNoDriver, 10) As Object

        x = f.CalibrateAndCalculate_Circle(x, 297)

        Assert.Equal(1, x(1, 1))
        Assert.DoesNotContain(True, CType(Field(f, "VisibleDriver"), Boolean()))
        Assert.DoesNotContain(True, CType(Field(f, "LeadDriver"), Boolean()))
        Dim PosS1 = CType(Field(f, "PosS1_Circle"), Single())
        Dim PosS2 = CType(Field(f, "PosS2_Circle"), Single())
        Assert.Equal(120, AngleOf(PosS1(1), PosS1(2)), 0)
        Assert.Equal(120, AngleOf(PosS1(3), PosS1(4)), 0)
        Assert.Equal(240, AngleOf(PosS2(1), PosS2(2)), 0)
    End Sub

    <Fact>
    Public Sub Circle_CarsRunWithTheClock_WaitAtTheNextMarkUntilTheirSectorTime_LeaderFlagged()
        Dim f = NewRace()
        Dim MinSector = CType(Field(f, "MinSector"), Double())
        MinSector(1) = 20 : MinSector(2) = 30 : MinSector(3) = 40
        Dim LastRuntime = CType(Field(f, "LastRuntime"), Single())
        modGeneral.Data(1, 2, 2) = 1
        modGeneral.Data(2, 2, 2) = 2
        Dim x(MaxNoDriver, 10) As Object

        x = f.CalibrateAndCalculate_Circle(x, 90)
        Assert.Equal(0, CDbl(x(1, 2)), 1)
        Assert.True(CType(Field(f, "LeadDriver"), Boolean())(1))
        Assert.False(CType(Field(f, "LeadDriver"), Boolean())(2))
        Assert.Equal(80, AngleOf(CType(Field(f, "PosS1_Circle"), Single())(1), CType(Field(f, "PosS1_Circle"), Single())(2)), 0)

        ' 10 s at a 90 s pace are 40 degrees.
        LastRuntime(1) -= 10
        x = f.CalibrateAndCalculate_Circle(x, 90)
        Assert.Equal(40, CDbl(x(1, 2)), 0)
        For p As Integer = 1 To MaxNoDriver
            Assert.InRange(CDbl(x(p, 2)), 0, 360)
        Next

        ' Without the S1 time the car stops at the S1 mark (80 degrees) ...
        LastRuntime(1) -= 30
        x = f.CalibrateAndCalculate_Circle(x, 90)
        Assert.Equal(80, CDbl(x(1, 2)), 1)

        ' ... and runs on once it comes in.
        modGeneral.Data(1, 2, 11) = "20,104"
        LastRuntime(1) -= 10
        x = f.CalibrateAndCalculate_Circle(x, 90)
        Assert.Equal(120, CDbl(x(1, 2)), 0)
    End Sub

    ' The demo's 60-point oval, S1 at point 20 and S2 at point 40.
    Private Shared Sub Oval()
        For k As Integer = 0 To 59
            CircuitVector(k, 1) = 1 + Math.Round(600 * Math.Sin(2 * Math.PI * k / 60))
            CircuitVector(k, 2) = 1 + Math.Round(300 * (1 - Math.Cos(2 * Math.PI * k / 60)))
        Next
        CircuitPointsCounter = 59
        PosS1_Circuit = 20
        PosS2_Circuit = 40
    End Sub

    <Fact>
    Public Sub Circuit_SectionFollowsColumns11To15()
        Dim f = NewRace()
        Oval()
        Dim PointNo = CType(Field(f, "PointNo"), Integer())

        f.CalibrateAndCalculate_Circuit(1)
        Assert.Equal(1, PointNo(1))

        ' The S1 time puts the car on S1, the S2 time on S2.
        modGeneral.Data(1, 2, 11) = "20,104"
        f.CalibrateAndCalculate_Circuit(1)
        Assert.Equal(20, PointNo(1))
        modGeneral.Data(1, 2, 12) = "30,211"
        f.CalibrateAndCalculate_Circuit(1)
        Assert.Equal(40, PointNo(1))

        ' Column 15, or the S3 time that completes the lap, starts the car again from the line.
        modGeneral.Data(1, 2, 15) = "1,000"
        f.CalibrateAndCalculate_Circuit(1)
        Assert.Equal(1, PointNo(1))
        modGeneral.Data(1, 2, 15) = ""
        modGeneral.Data(1, 2, 13) = "40,020"
        f.CalibrateAndCalculate_Circuit(1)
        Assert.Equal(2, PointNo(1))
    End Sub

    ' Two cars on point 1, as at the start: the second is drawn 3 points back, over the line on
    ' point 58.
    <Fact>
    Public Sub Circuit_CarsOnOnePointStackBackOverTheLine()
        Dim f = NewRace()
        Oval()
        f.CalibrateAndCalculate_Circuit(1)
        Dim y = f.CalibrateAndCalculate_Circuit(2)

        Assert.Equal(1, CType(Field(f, "PointNo"), Integer())(2))
        Assert.Equal(CInt(CircuitVector(58, 1) / CSng(Field(f, "ZoomFactor"))) + CInt(Field(f, "ShiftFactorX")), CSng(y(1)))
        Assert.Equal(-CInt(CircuitVector(58, 2) / CSng(Field(f, "ZoomFactor"))) + CInt(Field(f, "ShiftFactorY")), CSng(y(2)))
    End Sub

    ' Draws the track with driver 1 off the picture.
    Private Shared Sub DrawTrack(ByVal f As frmCircuitMap)
        CircuitBackImage = New Bitmap(800, 600)
        GetType(frmCircuitMap).GetMethod("DrawCar_Circuit", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance).Invoke(f, {1, -50.0F, -50.0F, 0.0F, 0.0F})
    End Sub

    ' A vertical track segment at S1 gets its mark across it, as any other.
    <Fact>
    Public Sub Circuit_VerticalSegmentAtASectorMarkIsDrawn()
        Dim f = NewRace()
        Oval()
        CircuitVector(PosS1_Circuit + 1, 1) = CircuitVector(PosS1_Circuit, 1)
        XMinimumCircuit = -599 : XMaximumCircuit = 601 : YMinimumCircuit = 1 : YMaximumCircuit = 601

        DrawTrack(f)

        Assert.Same(CircuitBackBuffer, f.pnlCircuit.BackgroundImage)
    End Sub

    ' The oval 300 units up: the outline closes on its own first points, and no line runs down to
    ' the place of (0, 0).
    <Fact>
    Public Sub Circuit_OutlineClosesOnItsOwnPoints()
        Dim f = NewRace()
        Oval()
        For k As Integer = 0 To 59
            CircuitVector(k, 2) += 300
        Next
        XMinimumCircuit = -599 : XMaximumCircuit = 601 : YMinimumCircuit = 301 : YMaximumCircuit = 901

        DrawTrack(f)

        Assert.Equal(0, CircuitBackBuffer.GetPixel(CInt(Field(f, "ShiftFactorX")), CInt(Field(f, "ShiftFactorY"))).A)
    End Sub

End Class
