' Plots the lap times of the drivers chosen in the five combo boxes cmbLapTime1 to cmbLapTime5 as
' a line chart, with one series per box and one point per lap, measured in seconds. The visible Y
' range can be set by the two numeric boxes, by dragging vertically on the chart, or by the
' vertical scrollbar, which slides a window of fixed height. A drag runs through MouseDown,
' MouseMove and MouseUp, and the Clicked, Scrolled and FirstOpen flags stop the numeric-box
' handlers from rebuilding or re-ranging while another handler is setting their values. The Y
' range and the window geometry are stored on Deactivate, Move and Resize, and restored on
' Activated and Load.
Imports dotnetCHARTING.WinForms

Public Class frmLapTimeGraph
    ''' <summary>
    ''' Y value under the cursor when a drag starts. It is also the axis minimum set at load, where
    ''' it is still 0.
    ''' </summary>
    Dim glob As Single = 0
    ''' <summary>
    ''' Y value under the cursor when a drag ends.
    ''' </summary>
    Dim glob2 As Single
    ''' <summary>
    ''' Upper bound for the Y axis and for both numeric boxes. getLapTimeData raises it when a lap
    ''' time exceeds it.
    ''' </summary>
    Dim glob_max As Single = 300
    Dim globPoint As Point
    Dim am1, am2 As AxisMarker
    ''' <summary>
    ''' True from a press on the plot until the release, so the ValueChanged handlers ignore the box
    ''' values that MouseUp assigns.
    ''' </summary>
    Dim Clicked As Boolean
    ''' <summary>
    ''' True only while the scroll handler runs, so the ValueChanged handlers keep the scroll range
    ''' and WindowHeight fixed.
    ''' </summary>
    Dim Scrolled As Boolean = False
    ''' <summary>
    ''' True until Load finishes, so ValueChanged, Move and Resize events raised during setup do
    ''' nothing.
    ''' </summary>
    Dim FirstOpen As Boolean = True
    ''' <summary>
    ''' Height in seconds of the visible Y window. It is kept constant while scrolling.
    ''' </summary>
    Dim WindowHeight As Single

    ''' <summary>
    ''' Builds a fresh collection on each call from the current combo selections. Driver index is
    ''' SelectedIndex + 1, so a combo with no selection gives index 0.
    ''' </summary>
    Public Function getLapTimeData() As SeriesCollection
        Const maxSubValues As Integer = 100
        Dim d As SeriesCollection = New SeriesCollection
        Dim lngCount, lngCount2, lngDriver As Integer
        Dim vallaptime, val1, val2 As Double
        Dim dblLapTime(maxSubValues) As Double


        For lngCount = 1 To 5
            lngDriver = CType(Me.Controls("cmbLapTime" & lngCount.ToString), ComboBox).SelectedIndex + 1
            Dim mySeries As Series = New Series

            mySeries.Name = DriverNames(2, lngDriver)
            mySeries.DefaultElement.Color = Color.FromArgb(DriverColors(2, lngDriver))
            mySeries.DefaultElement.Marker.Color = Color.FromArgb(DriverColors(1, lngDriver))
            ' Drivers whose draw size is "small" get a smaller marker of a different type; all
            ' others get the larger one.
            If DriverDrawSize(lngDriver) = "small" Then
                mySeries.DefaultElement.Marker.Type = CType(4, ElementMarkerType)
                mySeries.DefaultElement.Marker.Size = 6
            Else
                mySeries.DefaultElement.Marker.Type = CType(6, ElementMarkerType)
                mySeries.DefaultElement.Marker.Size = 10
            End If
            mySeries.DefaultElement.LabelTemplate = DriverNames(2, lngDriver)
            ' One element per lap from 1 to LapNo, labelled "L n" on the X axis.
            For lngCount2 = 1 To LapNo
                Dim myElement As Element = New Element
                Dim i As Double
                myElement.Name = "L " & lngCount2.ToString

                ' Lap time text is split at the first colon into minutes and seconds. For example,
                ' "1:23.4" gives 1 * 60 + 23.4 = 83.4; text without a colon plots as 0.
                i = InStr(1, Data(lngDriver, lngCount2, 3), ":")
                If i > 0 Then
                    val1 = Val(Microsoft.VisualBasic.Left(Data(lngDriver, lngCount2, 3), i - 1))
                    val2 = Val(Mid(Data(lngDriver, lngCount2, 3), i + 1))
                    vallaptime = val1 * 60 + val2
                Else
                    i = 0
                    vallaptime = 0
                End If

                myElement.YValue = vallaptime
                ' The bound jumps to the lap time plus 20, e.g. 310 gives 330. Later laps raise it
                ' again only if they exceed 330, and both numeric boxes follow the new bound.
                If myElement.YValue > glob_max Then
                    glob_max = myElement.YValue + 20
                    nudMinY.Maximum = glob_max
                    nudMaxY.Maximum = glob_max
                End If

                mySeries.Elements.Add(myElement)
            Next

            d.Add(mySeries)
        Next

        Return d
    End Function

    Private Sub chtLapTime_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chtLapTime.MouseDown
        Dim chart As Chart = DirectCast(sender, Chart)
        Dim location As Point = chart.PointToClient(Cursor.Position)
        Dim locationString As String = location.X.ToString() & "," & location.Y.ToString()

        Dim value As Object = chart.YAxis.GetValueAtY(locationString)
        Dim xValue As Object = chart.XAxis.GetValueAtX(locationString)

        Dim valueDouble As Double = Convert.ToDouble(value)
        Dim xvalueDouble As Double = Convert.ToDouble(xValue)

        glob = valueDouble
        globPoint = location

        If Not value Is Nothing Then
            Dim g2 As Graphics = chart.CreateGraphics()
            ' The start line runs from a tenth of the chart width plus 15 pixels to nine tenths of
            ' the width. It is drawn straight onto the chart surface, so the next refresh erases
            ' it.
            g2.DrawLine(Pens.Black, CSng(chtLapTime.Width / 10 + 15), CSng(globPoint.Y), CSng(chtLapTime.Width - chtLapTime.Width / 10), CSng(globPoint.Y))
            g2.Dispose()
        End If
        ' A press off the plot has no value and starts no drag.
        Clicked = Not value Is Nothing
    End Sub

    ''' <summary>
    ''' Shows the split cursor over the chart. During a drag, RefreshChart first wipes the
    ''' previously drawn lines, then the start line and a line at the current height are redrawn to
    ''' mark the band being selected.
    ''' </summary>
    Private Sub chtLapTime_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chtLapTime.MouseMove
        Dim chart As Chart = DirectCast(sender, Chart)
        Dim location As Point = chart.PointToClient(Cursor.Position)
        Dim locationString As String = location.X.ToString() & "," & location.Y.ToString()

        Dim value As Object = chart.YAxis.GetValueAtY(locationString)
        Dim valueDouble As Double = Convert.ToDouble(value)
        Dim Color As Color
        Dim g As Graphics
        Dim br As SolidBrush

        chtLapTime.Cursor = Cursors.HSplit

        If Clicked Then

            If Not value Is Nothing Then
                Color = Color.FromArgb(50, Color.LightBlue)
                br = New SolidBrush(Color)
                chtLapTime.RefreshChart()


                g = chart.CreateGraphics()
                g.DrawLine(Pens.Black, CSng(chtLapTime.Width / 10 + 15), CSng(globPoint.Y), CSng(chtLapTime.Width - chtLapTime.Width / 10), CSng(globPoint.Y))

                g.DrawLine(Pens.Black, CSng(chtLapTime.Width / 10 + 15), CSng(location.Y), CSng(chtLapTime.Width - chtLapTime.Width / 10), CSng(location.Y))
                g.Dispose()
                br.Dispose()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ends a drag-zoom: the smaller of the two values becomes the axis minimum. A release off the
    ''' plot, or a click without a drag, keeps the range.
    ''' </summary>
    Private Sub chtLapTime_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chtLapTime.MouseUp
        ' Reloads the data, applies the band as the Y range, and re-derives the scrollbar. The
        ' numeric boxes are set while Clicked is still true, so their ValueChanged handlers return
        ' at once; that is why Clicked is cleared only at the end. Equal start and end values
        ' leave the range as it was.
        If Not Clicked Then Exit Sub
        Dim chart As Chart = DirectCast(sender, Chart)
        Dim SeriesCollection As SeriesCollection
        SeriesCollection = Me.getLapTimeData
        Dim location As Point = chart.PointToClient(Cursor.Position)
        Dim locationString As String = location.X.ToString() & "," & location.Y.ToString()
        Dim value As Object = chart.YAxis.GetValueAtY(locationString)
        Dim valueDouble As Double = Convert.ToDouble(value)
        glob2 = valueDouble
        If value Is Nothing Then
        ElseIf glob < glob2 Then
            chtLapTime.YAxis.Minimum = glob
            chtLapTime.YAxis.Maximum = glob2
        ElseIf glob2 < glob Then
            chtLapTime.YAxis.Minimum = glob2
            chtLapTime.YAxis.Maximum = glob
        End If
        chtLapTime.Focus()
        nudMinY.Value = chtLapTime.YAxis.Minimum
        nudMaxY.Value = chtLapTime.YAxis.Maximum
        chtLapTime.YAxis.Markers.Clear()
        chtLapTime.SeriesCollection.Clear()
        chtLapTime.SeriesCollection.Add(SeriesCollection)
        chtLapTime.RefreshChart()

        vsbLapTimeGraph.Enabled = True

        ' Scroll units are tenths of a second, inverted so the top of the bar shows high values.
        ' Example: minimum box floor -20, window 60 to 120 (height 60), box ceiling 300. Then
        ' Minimum = 400, Maximum = 3000 and Value = 3000 - (1200 - 400) = 2200, which the scroll
        ' handler maps back to a top of 120.
        WindowHeight = chtLapTime.YAxis.Maximum - chtLapTime.YAxis.Minimum
        vsbLapTimeGraph.Minimum = (CSng(nudMinY.Minimum) + WindowHeight) * 10
        vsbLapTimeGraph.Maximum = nudMaxY.Maximum * 10
        vsbLapTimeGraph.Value = vsbLapTimeGraph.Maximum - (chtLapTime.YAxis.Maximum * 10 - vsbLapTimeGraph.Minimum)


        Clicked = False
        am2 = Nothing
    End Sub

    ''' <summary>
    ''' Restores the saved range into the boxes, which lets their handlers apply it, then reloads
    ''' the series through WindowUpdate.
    ''' </summary>
    Private Sub frmLapTimeGraph_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        nudMinY.Value = minLapTimeGraph
        nudMaxY.Value = maxLapTimeGraph
        WindowUpdate.PerformClick()
    End Sub

    ''' <summary>
    ''' Stores the current range so Activated can restore it.
    ''' </summary>
    Private Sub frmLapTimeGraph_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        minLapTimeGraph = nudMinY.Value
        maxLapTimeGraph = nudMaxY.Value
    End Sub

    ''' <summary>
    ''' A zero save counter means no Move or Resize has stored geometry yet, so the size is taken
    ''' from mdiRaceAlyzer instead.
    ''' </summary>
    Private Sub frmTimeGraph_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strMainTitle As String = ""
        Dim lngA, lngB As Integer
        Dim DataCollection As SeriesCollection
        Clicked = False

        If lastSizeLapTimeGraph(4) = 0 Then
            Me.Width = mdiRaceAlyzer.Width - 100
            Me.Height = mdiRaceAlyzer.Height - 130
        Else
            Me.Top = lastSizeLapTimeGraph(0)
            Me.Left = lastSizeLapTimeGraph(1)
            Me.Width = lastSizeLapTimeGraph(2)
            Me.Height = lastSizeLapTimeGraph(3)
        End If

        chtLapTime.Visible = True
        chtLapTime.Application = "YOUR-DOTNETCHARTING-LICENSE-KEY"
        chtLapTime.Type = ChartType.Combo
        chtLapTime.TempDirectory = "temp"
        chtLapTime.Use3D = False
        chtLapTime.ChartAreaLayout.Mode = CType(6, dotnetCHARTING.WinForms.ChartAreaLayoutMode)
        chtLapTime.DefaultSeries.Type = CType(3, SeriesType)
        chtLapTime.DefaultSeries.Line.Width = 3
        chtLapTime.DefaultElement.Marker.Visible = True
        ' The combo boxes are filled only further down, so here every box has no selection.
        DataCollection = getLapTimeData()
        chtLapTime.SeriesCollection.Clear()
        chtLapTime.SeriesCollection.Add(DataCollection)
        chtLapTime.LegendBox.Template = "%icon %name"
        chtLapTime.LegendBox.Visible = True
        chtLapTime.LegendBox.Orientation = CType(3, dotnetCHARTING.WinForms.Orientation)
        chtLapTime.ChartAreaSpacing = 0
        chtLapTime.ChartArea.Label.Text = strMainTitle
        chtLapTime.XAxis.TimeScaleLabels.RangeMode = CType(1, dotnetCHARTING.WinForms.TimeScaleLabelRangeMode)
        chtLapTime.XAxis.TimeScaleLabels.Mode = CType(1, dotnetCHARTING.WinForms.TimeScaleLabelMode)
        chtLapTime.XAxis.TimeScaleLabels.DayTick.Label.Text = ""
        chtLapTime.XAxis.DefaultTick.Label.Font = New Font("Arial", 8, FontStyle.Bold)
        chtLapTime.XAxis.Orientation = CType(2, dotnetCHARTING.WinForms.Orientation)
        ' Initial range runs from 0 (glob is unchanged at load) to glob_max, which getLapTimeData
        ' may already have raised.
        chtLapTime.YAxis.Minimum = glob
        chtLapTime.YAxis.Maximum = glob_max
        vsbLapTimeGraph.Minimum = (nudMinY.Minimum + chtLapTime.YAxis.Maximum - chtLapTime.YAxis.Minimum) * 10
        vsbLapTimeGraph.Maximum = glob_max * 10
        vsbLapTimeGraph.Enabled = False
        nudMinY.Minimum = -20
        nudMinY.Maximum = glob_max
        nudMaxY.Minimum = -20
        nudMaxY.Maximum = glob_max
        ' FirstOpen is still true, so these assignments do not trigger a reload.
        nudMinY.Value = chtLapTime.YAxis.Minimum
        nudMaxY.Value = chtLapTime.YAxis.Maximum
        ' Every box gets the same list in driver order, stopping at the first empty name, so
        ' SelectedIndex + 1 maps back to the driver index.
        For lngA = 1 To 5
            For lngB = 1 To MaxNoDriver
                If DriverNames(2, lngB) = Nothing Then Exit For
                CType(Me.Controls("cmbLapTime" & lngA.ToString), ComboBox).Items.Add(DriverNames(2, lngB))
            Next
        Next
        FirstOpen = False
    End Sub

    ''' <summary>
    ''' Restores the range 0 to glob_max. Setting the boxes runs their handlers, which enable the
    ''' scrollbar, so it is disabled again afterwards.
    ''' </summary>
    Private Sub cmdResetZoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdResetZoom.Click
        chtLapTime.YAxis.Minimum = 0
        chtLapTime.YAxis.Maximum = glob_max
        nudMinY.Value = chtLapTime.YAxis.Minimum
        nudMaxY.Value = glob_max
        nudMinY.Minimum = -20
        nudMinY.Maximum = glob_max
        nudMaxY.Minimum = -20
        nudMaxY.Maximum = glob_max
        vsbLapTimeGraph.Minimum = (nudMinY.Minimum + chtLapTime.YAxis.Maximum - chtLapTime.YAxis.Minimum) * 10
        vsbLapTimeGraph.Maximum = nudMaxY.Maximum * 10
        vsbLapTimeGraph.Enabled = False
        chtLapTime.RefreshChart()
    End Sub

    ''' <summary>
    ''' Rebuilds the series from the current selections and keeps the Y range.
    ''' </summary>
    Private Sub WindowUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WindowUpdate.Click
        Dim DataCollection As SeriesCollection
        DataCollection = getLapTimeData()
        chtLapTime.SeriesCollection.Clear()
        chtLapTime.SeriesCollection.Add(DataCollection)
        chtLapTime.RefreshChart()
    End Sub

    ''' <summary>
    ''' Reloads the data and applies both box values to the axis. While scrolling, the scroll range
    ''' stays fixed and only its Value moves.
    ''' </summary>
    Private Sub nudMaxY_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudMaxY.ValueChanged
        Dim DataCollection As SeriesCollection
        If Clicked = False And FirstOpen = False Then
            DataCollection = getLapTimeData()
            chtLapTime.SeriesCollection.Clear()
            chtLapTime.SeriesCollection.Add(DataCollection)
            nudMaxY.Minimum = -20
            chtLapTime.YAxis.Minimum = nudMinY.Value
            chtLapTime.YAxis.Maximum = nudMaxY.Value
            chtLapTime.RefreshChart()

            vsbLapTimeGraph.Enabled = True
            If Scrolled = False Then
                WindowHeight = chtLapTime.YAxis.Maximum - chtLapTime.YAxis.Minimum
                vsbLapTimeGraph.Minimum = (CSng(nudMinY.Minimum) + WindowHeight) * 10
                vsbLapTimeGraph.Maximum = nudMaxY.Maximum * 10
            End If
            vsbLapTimeGraph.Value = vsbLapTimeGraph.Maximum - (chtLapTime.YAxis.Maximum * 10 - vsbLapTimeGraph.Minimum)
        End If
    End Sub

    ''' <summary>
    ''' Outside a scroll, reloads the data, re-derives the scroll range and caps the minimum box at
    ''' the ceiling of the maximum box. In every case the axis then takes both box values.
    ''' </summary>
    Private Sub nudMinY_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudMinY.ValueChanged
        Dim DataCollection As SeriesCollection

        If Clicked = False And FirstOpen = False Then
            If Scrolled = False Then
                DataCollection = getLapTimeData()
                chtLapTime.SeriesCollection.Clear()
                chtLapTime.SeriesCollection.Add(DataCollection)

                vsbLapTimeGraph.Enabled = True

                ' The new window, which the axis takes below, sets the scroll range.
                WindowHeight = nudMaxY.Value - nudMinY.Value
                vsbLapTimeGraph.Minimum = (CSng(nudMinY.Minimum) + WindowHeight) * 10
                vsbLapTimeGraph.Maximum = nudMaxY.Maximum * 10
                ' Uses the axis maximum from before the new box values are applied below.
                vsbLapTimeGraph.Value = vsbLapTimeGraph.Maximum - (chtLapTime.YAxis.Maximum * 10 - vsbLapTimeGraph.Minimum)
                nudMinY.Maximum = nudMaxY.Maximum
            End If
            chtLapTime.YAxis.Minimum = nudMinY.Value
            chtLapTime.YAxis.Maximum = nudMaxY.Value
            chtLapTime.RefreshChart()
            If Scrolled = False Then
                WindowHeight = chtLapTime.YAxis.Maximum - chtLapTime.YAxis.Minimum
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves position and size only in the normal window state and after load. Incrementing slot 4
    ''' marks the geometry as saved for Load.
    ''' </summary>
    Private Sub frmLapTimeGraph_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        If FirstOpen = False And Me.WindowState = FormWindowState.Normal Then
            lastSizeLapTimeGraph(0) = Me.Top
            lastSizeLapTimeGraph(1) = Me.Left
            lastSizeLapTimeGraph(2) = Me.Width
            lastSizeLapTimeGraph(3) = Me.Height
            lastSizeLapTimeGraph(4) = lastSizeLapTimeGraph(4) + 1
        End If
    End Sub

    ''' <summary>
    ''' The chart leaves 100 pixels on the right for the scrollbar, labels, boxes and reset button,
    ''' which are placed from the form's width and height.
    ''' </summary>
    Private Sub frmLapTimeGraph_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        chtLapTime.Width = Me.Width - 100
        chtLapTime.Height = Me.Height - 80
        vsbLapTimeGraph.Left = chtLapTime.Width
        vsbLapTimeGraph.Height = Me.Height - 80
        lblMaximum.Left = Me.Width - 70
        lblMinimum.Left = Me.Width - 70
        lblMinimum.Top = Me.Height - 80
        nudMaxY.Left = Me.Width - 70
        nudMinY.Left = Me.Width - 70
        nudMinY.Top = Me.Height - 62
        cmdResetZoom.Left = Me.Width - 76
        cmdResetZoom.Top = Me.Height / 2 - 13

        If FirstOpen = False And Me.WindowState = FormWindowState.Normal Then
            lastSizeLapTimeGraph(0) = Me.Top
            lastSizeLapTimeGraph(1) = Me.Left
            lastSizeLapTimeGraph(2) = Me.Width
            lastSizeLapTimeGraph(3) = Me.Height
            lastSizeLapTimeGraph(4) = lastSizeLapTimeGraph(4) + 1
        End If


    End Sub

    ''' <summary>
    ''' Loads combo boxes 2 to 5 with the four drivers whose last-lap column-2 value lies around
    ''' that of the driver in box 1. A value of 0 stops with a message.
    ''' </summary>
    Private Sub cmdLapTNextTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLapTNextTo.Click
        Dim lngSel As Integer
        Dim intNextTo As Integer
        Dim NextTo(4) As Integer
        Dim lngDrv As Long
        Dim lngThis As Long

        lngSel = cmbLapTime1.SelectedIndex

        If lngSel < 0 Then Exit Sub

        intNextTo = Data(lngSel + 1, LapNo, 2)
        If intNextTo = 0 Then
            MsgBox("driver is out of race!", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)
            Exit Sub
        End If
        ' Value 1 gives targets 2 to 5, value 2 gives 1, 3, 4 and 5, and any other value v gives
        ' v-2, v-1, v+1 and v+2; e.g. 7 gives 5, 6, 8 and 9.
        If intNextTo = 1 Then
            For lngThis = 1 To 4
                NextTo(lngThis) = lngThis + 1
            Next
        ElseIf intNextTo = 2 Then
            NextTo(1) = 1
            NextTo(2) = 3
            NextTo(3) = 4
            NextTo(4) = 5
        Else
            NextTo(1) = intNextTo - 2
            NextTo(2) = intNextTo - 1
            NextTo(3) = intNextTo + 1
            NextTo(4) = intNextTo + 2
        End If

        ' Each box is cleared and then set to the driver matching its target. If none matches it
        ' stays empty, and if several match the last one wins.
        For lngThis = 2 To 5
            CType(Me.Controls("cmbLapTime" & lngThis.ToString), ComboBox).SelectedIndex = -1

            For lngDrv = 1 To MaxNoDriver
                If CInt(Data(lngDrv, LapNo, 2)) = NextTo(lngThis - 1) Then
                    CType(Me.Controls("cmbLapTime" & lngThis.ToString), ComboBox).SelectedIndex = lngDrv - 1
                End If
            Next
        Next

        Me.WindowUpdate.PerformClick()
    End Sub

    ''' <summary>
    ''' Maps the bar position back to an axis top, (Maximum - (Value - Minimum)) / 10, clamped to
    ''' one below the box ceiling. The minimum follows at top minus WindowHeight. Example: Minimum
    ''' 400, Maximum 3000, Value 1000 gives a top of 240, and with a window of 60 a bottom of 180.
    ''' </summary>
    Private Sub vsbLapTimeGraph_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles vsbLapTimeGraph.Scroll
        Scrolled = True
        If (vsbLapTimeGraph.Maximum - (vsbLapTimeGraph.Value - vsbLapTimeGraph.Minimum)) / 10 >= nudMaxY.Maximum Then
            nudMaxY.Value = nudMaxY.Maximum - 1
        Else
            nudMaxY.Value = CDec((vsbLapTimeGraph.Maximum - (vsbLapTimeGraph.Value - vsbLapTimeGraph.Minimum)) / 10)
        End If

        ' Each box assignment runs its ValueChanged handler, which applies the axis while Scrolled
        ' keeps the range and window height unchanged.
        nudMinY.Value = CSng(nudMaxY.Value) - WindowHeight


        Scrolled = False
    End Sub


End Class
