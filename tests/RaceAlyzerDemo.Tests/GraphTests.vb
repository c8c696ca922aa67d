Imports System.Globalization
Imports System.Reflection
Imports dotnetCHARTING.WinForms

' The graph windows' data functions on a race state set up here: three drivers, driver 1 leads;
' driver 2's gap on lap 2 was rebuilt with a decimal comma and on lap 3 he is lapped ("1L");
' driver 3 has no gap and no interval on lap 2. The windows are shown, as their Load fills the
' combo boxes; box 1 holds driver 2, box 2 driver 3, box 3 driver 1, boxes 4 and 5 stay empty.
Public Class GraphTests
    Implements IDisposable

    Private ReadOnly Main As mdiRaceAlyzer = RaceAlyzer_Demo.My.MyProject.Forms.mdiRaceAlyzer
    Private ReadOnly Opened As New List(Of Form)

    Public Sub New()
        MaxNoDriver = 3
        LapNo = 3
        ReDim modGeneral.Data(22, MaxNoLaps, 16)
        ReDim Data2(22, MaxNoLaps, 16)
        Array.Clear(PitStopNo, 0, PitStopNo.Length)
        Array.Clear(CalcFirstPitStop, 0, CalcFirstPitStop.Length)
        MinLapTime_F = 0 : MaxLapTime_F = 1000 : MinSlope_F = -100 : MaxSlope_F = 100
        Main.txtRaceLaps.Text = "7"
        Dim gaps(,) As String = {{"0", "0", "0", "0", "0"}, {"2.5", "13,8", "1L", "3.0", "3.5"}, {"4.25", Nothing, "6.5", "7.0", "7.5"}}
        Dim intervals(,) As String = {{"0", "0", "0", "0", "0"}, {"2.5", "11.3", "1L", "3.0", "3.5"}, {"1.75", Nothing, "0.5", "4.0", "4.0"}}
        For d = 1 To 3
            DriverNames(1, d) = "D" & d
            DriverNames(2, d) = "Driver " & d
            DriverColors(2, d) = Color.Red.ToArgb()
            For lap = 1 To 5
                modGeneral.Data(d, lap, 2) = d
                modGeneral.Data(d, lap, 3) = "1:3" & d & ".000"
                modGeneral.Data(d, lap, 4) = gaps(d - 1, lap - 1)
                modGeneral.Data(d, lap, 5) = intervals(d - 1, lap - 1)
            Next
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Opened
            f.Close()
        Next
    End Sub

    ''' <summary>Shows a graph window with drivers 2, 3 and 1 in its first three combo boxes.</summary>
    Private Function Open(Of T As {Form, New})(ByVal combo As String) As T
        Dim f As New T
        Opened.Add(f)
        f.Show()
        Dim drivers() As Integer = {2, 3, 1}
        For box = 1 To 3
            CType(f.Controls(combo & box), ComboBox).SelectedIndex = drivers(box - 1) - 1
        Next
        Return f
    End Function

    Private Shared Function Items(ByVal owner As Object) As IList
        Return CType(owner.GetType().GetField("Items", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(owner), IList)
    End Function

    ''' <summary>Series number k as "name: L 1=y L 2=y ...".</summary>
    Private Shared Function Plot(ByVal data As SeriesCollection, ByVal k As Integer) As String
        Dim s As Series = CType(Items(data)(k - 1), Series)
        Dim text As String = s.Name & ":"
        For Each el As Element In Items(s.Elements)
            text &= " " & el.Name & "=" & el.YValue.ToString("0.###", CultureInfo.InvariantCulture)
        Next
        Return text
    End Function

    ''' <summary>What Plot gives for a predicted curve: y(lap) over laps 1 to the race laps (7).</summary>
    Private Shared Function Curve(ByVal name As String, ByVal y As Func(Of Integer, Double)) As String
        Dim text As String = name & ":"
        For lap = 1 To 7
            text &= " L " & lap & "=" & y(lap).ToString("0.###", CultureInfo.InvariantCulture)
        Next
        Return text
    End Function

    ''' <summary>The predicted gap to the leader that CalcRemainingLaps left, 0 where there is none.</summary>
    Private Shared Function Gap2(ByVal driver As Integer, ByVal lap As Integer) As Double
        Return If(Data2(driver, lap, 4) Is Nothing, 0, CDbl(Data2(driver, lap, 4)))
    End Function

    <Fact>
    Public Sub GapGraphPlotsTheGapBelowTheLeader()
        Dim data As SeriesCollection = Open(Of frmGapGraph)("cmbGapGraph").getGapGraphData()
        Assert.Equal(5, Items(data).Count)
        Assert.Equal("Driver 2: L 1=-2.5 L 2=-13.8 L 3=0", Plot(data, 1))
        Assert.Equal("Driver 3: L 1=-4.25 L 2=0 L 3=-6.5", Plot(data, 2))
        Assert.Equal("Driver 1: L 1=0 L 2=0 L 3=0", Plot(data, 3))
    End Sub

    <Fact>
    Public Sub IntervalGraphPlotsTheIntervalToTheCarAhead()
        Dim data As SeriesCollection = Open(Of frmIntervalGraph)("cmbIntervalGraph").getIntervalGraphData()
        Assert.Equal(5, Items(data).Count)
        Assert.Equal("Driver 2: L 1=2.5 L 2=11.3 L 3=0", Plot(data, 1))
        Assert.Equal("Driver 3: L 1=1.75 L 2=0 L 3=0.5", Plot(data, 2))
    End Sub

    <Fact>
    Public Sub ReferencedGapGraphPlotsTheGapToTheDriverInBox1()
        Dim data As SeriesCollection = Open(Of frmReferencedGapGraph)("cmbReferencedGapGraph").getReferencedGapGraphData()
        Assert.Equal(5, Items(data).Count)
        Assert.Equal("Driver 2: L 1=0 L 2=0 L 3=0", Plot(data, 1))
        Assert.Equal("Driver 3: L 1=-1.75 L 2=0 L 3=0", Plot(data, 2))
        Assert.Equal("Driver 1: L 1=2.5 L 2=13.8 L 3=0", Plot(data, 3))
    End Sub

    <Fact>
    Public Sub FutureGapGraphsPlotTheWholeRace()
        LapNo = 5
        Dim gap As SeriesCollection = Open(Of frmFGapGraph)("cmbFGapGraph").getGapGraphData()
        Assert.Equal(5, Items(gap).Count)
        Assert.StartsWith("Driver 2: L 1=-2.5 ", Plot(gap, 1))
        Assert.Equal(Curve("Driver 2", Function(lap) -Gap2(2, lap)), Plot(gap, 1))

        Dim referenced As SeriesCollection = Open(Of frmFReferencedGapGraph)("cmbFReferencedGapGraph").getFReferencedGapGraphData()
        Assert.Equal(5, Items(referenced).Count)
        Assert.Equal(Curve("Driver 3", Function(lap) Gap2(2, lap) - Gap2(3, lap)), Plot(referenced, 2))

        Dim interval As SeriesCollection = Open(Of frmFIntervalGraph)("cmbFIntervalGraph").getFIntervalGraphData()
        Assert.Equal(5, Items(interval).Count)
        Assert.Equal(Curve("Driver 3", Function(lap) Gap2(3, lap) - Gap2(2, lap)), Plot(interval, 2))
        Assert.Equal(Curve("Driver 1", Function(lap) Gap2(1, lap) - Gap2(2, lap)), Plot(interval, 3))
    End Sub

    <Fact>
    Public Sub TwoFutureGraphHoldsEachDriverAgainstTheOther()
        LapNo = 5
        Dim two As New frm2FIntervalgraph
        Opened.Add(two)
        two.Show()
        two.cmb2FIntervalGraph1.SelectedIndex = 1
        two.cmb2FIntervalGraph2.SelectedIndex = 2
        Dim chartdata = two.get2FIntervalGraphData()
        Assert.Equal(1, Items(chartdata(1)).Count)
        Assert.Equal(Curve("Driver 2", Function(lap) Gap2(2, lap) - Gap2(3, lap)), Plot(chartdata(1), 1))
        Assert.Equal(Curve("Driver 3", Function(lap) Gap2(3, lap) - Gap2(2, lap)), Plot(chartdata(2), 1))
    End Sub

    <Fact>
    Public Sub FutureGraphsWaitForFiveDrivenLaps()
        LapNo = 4
        Dim gap As frmFGapGraph = Open(Of frmFGapGraph)("cmbFGapGraph")
        Dim referenced As frmFReferencedGapGraph = Open(Of frmFReferencedGapGraph)("cmbFReferencedGapGraph")
        Dim interval As frmFIntervalGraph = Open(Of frmFIntervalGraph)("cmbFIntervalGraph")
        Dim two As New frm2FIntervalgraph
        Opened.Add(two)
        two.Show()
        Assert.Empty(Items(gap.getGapGraphData()))
        Assert.Empty(Items(referenced.getFReferencedGapGraphData()))
        Assert.Empty(Items(interval.getFIntervalGraphData()))
        Assert.Empty(Items(two.get2FIntervalGraphData()(2)))
        Assert.True(gap.lblNotEnoughLaps.Visible And referenced.lblNotEnoughLaps.Visible And interval.lblNotEnoughLaps.Visible)

        LapNo = 5
        Assert.Equal(5, Items(referenced.getFReferencedGapGraphData()).Count)
        Assert.False(referenced.lblNotEnoughLaps.Visible)
    End Sub

    ''' <summary>Presses the mouse at one point of the chart and releases it at another.</summary>
    Private Shared Sub Drag(ByVal chart As Chart, ByVal from As Point, ByVal [to] As Point)
        Dim raise As Action(Of String) = Sub(handler) GetType(Control).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(chart, {New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
        Cursor.Position = chart.PointToScreen(from)
        raise("OnMouseDown")
        Cursor.Position = chart.PointToScreen([to])
        raise("OnMouseUp")
    End Sub

    ''' <summary>The point in the middle of the chart's plot whose value lies nearest to y.</summary>
    Private Shared Function PointAt(ByVal chart As Chart, ByVal y As Double) As Point
        chart.RefreshChart()
        Dim best As New Point(chart.Width \ 2, 0)
        Dim distance As Double = Double.MaxValue
        For row = 0 To chart.Height - 1
            Dim value As Object = chart.YAxis.GetValueAtY(best.X & "," & row)
            If value IsNot Nothing AndAlso Math.Abs(CDbl(value) - y) < distance Then
                distance = Math.Abs(CDbl(value) - y)
                best.Y = row
            End If
        Next
        Return best
    End Function

    <Fact>
    Public Sub DraggingOverTheChartZoomsTheYAxis()
        Dim f As frmGapGraph = Open(Of frmGapGraph)("cmbGapGraph")
        Dim chart As Chart = f.chtGapGraph
        f.Size = New Size(900, 500)
        chart.RefreshChart()
        Dim upper As New Point(chart.Width \ 2, chart.Height \ 3)
        Dim lower As New Point(chart.Width \ 2, chart.Height \ 2)
        Dim high As Double = CDbl(chart.YAxis.GetValueAtY(upper.X & "," & upper.Y))
        Dim low As Double = CDbl(chart.YAxis.GetValueAtY(lower.X & "," & lower.Y))

        ' Pressed on the lower line, released on the upper one: the drag's two values become the range.
        Drag(chart, lower, upper)

        Assert.True(high > low + 5)
        Assert.Equal(low, chart.YAxis.Minimum, 3)
        Assert.Equal(high, chart.YAxis.Maximum, 3)
        Assert.Equal(chart.YAxis.Minimum, CDbl(f.nudMinY.Value), 3)
        Assert.Equal(chart.YAxis.Maximum, CDbl(f.nudMaxY.Value), 3)
    End Sub

    ' Editing the boxes narrows each one's bounds to the other's value: here the minimum box may
    ' not pass 10 while the chart shows -5 to 15. A drag from 14 to 12 is still taken, on both
    ' charts of the Two Future graph and on the gap graphs. After Reset zoom the Future Interval
    ' Graph shows -10 to 20 and takes a drag from -8 to -3.
    <Fact>
    Public Sub DragZoomOutsideTheBoundsTheBoxesWereNarrowedToIsTaken()
        Dim twoLeft As New frm2FIntervalgraph, twoRight As New frm2FIntervalgraph
        Dim charts As New List(Of Tuple(Of Form, Chart))
        For Each f As Form In {twoLeft, twoRight}
            Opened.Add(f)
            f.Show()
        Next
        charts.Add(Tuple.Create(Of Form, Chart)(twoLeft, twoLeft.cht2FIntervalGraph1))
        charts.Add(Tuple.Create(Of Form, Chart)(twoRight, twoRight.cht2FIntervalGraph2))
        Dim referenced As frmReferencedGapGraph = Open(Of frmReferencedGapGraph)("cmbReferencedGapGraph")
        charts.Add(Tuple.Create(Of Form, Chart)(referenced, referenced.chtReferencedGapGraph))
        Dim gap As frmFGapGraph = Open(Of frmFGapGraph)("cmbFGapGraph")
        charts.Add(Tuple.Create(Of Form, Chart)(gap, gap.chtFGapGraph))

        For Each pair In charts
            pair.Item1.Size = New Size(900, 500)
            Dim nudMinY As NumericUpDown = CType(pair.Item1.Controls("nudMinY"), NumericUpDown)
            Dim nudMaxY As NumericUpDown = CType(pair.Item1.Controls("nudMaxY"), NumericUpDown)
            nudMaxY.Value = 10
            nudMinY.Value = -5
            nudMaxY.Value = 15
            Assert.Equal(10D, nudMinY.Maximum)

            Drag(pair.Item2, PointAt(pair.Item2, 14), PointAt(pair.Item2, 12))

            Assert.Equal(12, pair.Item2.YAxis.Minimum, 0)
            Assert.Equal(14, pair.Item2.YAxis.Maximum, 0)
            Assert.Equal(pair.Item2.YAxis.Minimum, CDbl(nudMinY.Value), 3)
            Assert.Equal(pair.Item2.YAxis.Maximum, CDbl(nudMaxY.Value), 3)
        Next

        Dim interval As frmFIntervalGraph = Open(Of frmFIntervalGraph)("cmbFIntervalGraph")
        interval.cmdResetZoom.PerformClick()
        Drag(interval.chtFIntervalGraph, PointAt(interval.chtFIntervalGraph, -8), PointAt(interval.chtFIntervalGraph, -3))
        Assert.Equal(-3, CDbl(interval.nudMaxY.Value), 0)
        Assert.Equal(-8, interval.chtFIntervalGraph.YAxis.Minimum, 0)
    End Sub

    ' A click without a drag, and a drag released off the plot, keep the range that was shown.
    <Fact>
    Public Sub ClickWithoutDragOrReleaseOffThePlotKeepsTheRange()
        Dim interval As frmIntervalGraph = Open(Of frmIntervalGraph)("cmbIntervalGraph")
        Dim lapTime As frmLapTimeGraph = Open(Of frmLapTimeGraph)("cmbLapTime")
        Dim two As New frm2FIntervalgraph
        Opened.Add(two)
        two.Show()
        For Each chart As Chart In {interval.chtIntervalGraph, lapTime.chtLapTime, two.cht2FIntervalGraph1}
            Dim range As Double() = {chart.YAxis.Minimum, chart.YAxis.Maximum}
            Dim middle As Point = PointAt(chart, (range(0) + range(1)) / 2)

            Drag(chart, middle, middle)
            Assert.Equal(range, {chart.YAxis.Minimum, chart.YAxis.Maximum})

            Drag(chart, middle, New Point(middle.X, 1))
            Assert.Equal(range, {chart.YAxis.Minimum, chart.YAxis.Maximum})
        Next
    End Sub

    ' With the maximum at 100, the minimum lowered from 0 to -10 widens the window to 110; the
    ' scroll bar at its bottom then shows -20 to 90, the lowest window the minimum box allows.
    <Fact>
    Public Sub ScrollingAfterTheMinimumIsLoweredStopsAtItsFloor()
        Dim f As frmFLapTimeGraph = Open(Of frmFLapTimeGraph)("cmbLapTime")
        f.nudMaxY.Value = 100
        f.nudMinY.Value = -10
        f.vsbFLapTimeGraph.Value = f.vsbFLapTimeGraph.Maximum
        GetType(ScrollBar).GetMethod("OnScroll", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.vsbFLapTimeGraph, {New ScrollEventArgs(ScrollEventType.EndScroll, f.vsbFLapTimeGraph.Value)})

        Assert.Equal({-20D, 90D}, {f.nudMinY.Value, f.nudMaxY.Value})
    End Sub
End Class
