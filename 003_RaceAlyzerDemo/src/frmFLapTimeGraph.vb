''' <summary>
''' Plots the lap times of the drivers picked in five combo boxes as line series over every race
''' lap, and lets the user zoom the Y axis in three linked ways. A mouse drag on the chart
''' (MouseDown records the start, MouseMove draws the band, MouseUp applies it), the two numeric
''' up-downs, and the vertical scroll bar all drive the same axis range. The scroll bar slides a
''' window of fixed height. The Clicked, Scrolled and FirstOpen flags decide which handlers react
''' when another handler sets the up-downs programmatically. Form bounds go into
''' lastSizeFLapTimeGraph on move and resize, and the zoom range is kept in minLapTimeGraph and
''' maxLapTimeGraph between activations.
''' </summary>
Public Class frmFLapTimeGraph

    ''' <summary>
    ''' Y value in seconds where the drag started; it is also the axis minimum used at load, which
    ''' is 0.
    ''' </summary>
    Dim glob As Single = 0
    ''' <summary>
    ''' Y value in seconds where the drag was released; it is compared with glob to order the new
    ''' range.
    ''' </summary>
    Dim glob2 As Single
    ''' <summary>
    ''' Ceiling for the Y axis and both up-downs. It grows whenever a plotted lap time exceeds it,
    ''' so a lap time of 305 raises it to 325.
    ''' </summary>
    Dim glob_max As Single = 300
    ''' <summary>
    ''' Client point of the press; its Y is redrawn as the fixed first line on every mouse move.
    ''' </summary>
    Dim globPoint As Point
    Dim am1 As dotnetCHARTING.WinForms.AxisMarker
    Dim am2 As dotnetCHARTING.WinForms.AxisMarker
    ''' <summary>
    ''' True from a press on the plot until the release. While it is set, the up-down ValueChanged
    ''' handlers skip their work.
    ''' </summary>
    Dim Clicked As Boolean
    ''' <summary>
    ''' Set only while the scroll handler runs, so the up-down handlers keep the scroll range and
    ''' WindowHeight instead of recomputing them.
    ''' </summary>
    Dim Scrolled As Boolean = False
    ''' <summary>
    ''' True until Load ends, so the up-down assignments, moves and resizes during load neither
    ''' redraw nor save the bounds.
    ''' </summary>
    Dim FirstOpen As Boolean = True
    ''' <summary>
    ''' Height of the visible Y window in seconds; scrolling keeps it constant.
    ''' </summary>
    Dim WindowHeight As Single

    ''' <summary>
    ''' Builds one series per combo box, so each call returns up to five series. If fewer than five
    ''' laps are done, no series is added and the notice label is shown instead.
    ''' </summary>
    Public Function getLapTimeData() As dotnetCHARTING.WinForms.SeriesCollection
        Dim driverNo As Integer 'number of current driver  
        Dim i As Integer        'loop variable  
        Dim lapTime As Double 'lap time of current driver
        Dim lapTimeMin As Double
        Dim lapTimePart As Double
        Dim a As Integer      'a holds the position of the ":"
        Dim dataSC As New dotnetCHARTING.WinForms.SeriesCollection
        Call CalcRemainingLaps()
        Dim raceLaps As Integer
        ' Every lap of the race is plotted; text that is no number gives no laps.
        raceLaps = Val(mdiRaceAlyzer.txtRaceLaps.Text)

        For n = 1 To 5
            ' Boxes are found by the names cmbLapTime1 to cmbLapTime5. Because index n holds
            ' driver n+1, an unselected box (index -1) gives driver number 0.
            driverNo = CType(Me.Controls("cmbLapTime" & n.ToString), ComboBox).SelectedIndex + 1

            Dim series As New dotnetCHARTING.WinForms.Series
            series.Name = DriverNames(2, driverNo)
            ' Row 2 of DriverColors colours the line and row 1 colours the markers.
            series.DefaultElement.Color = Color.FromArgb(DriverColors(2, driverNo))
            series.DefaultElement.Marker.Color = Color.FromArgb(DriverColors(1, driverNo))

            ' Drivers flagged "small" get point markers of size 6 instead of automatic markers of
            ' size 10.
            If DriverDrawSize(driverNo) = "small" Then
                series.DefaultElement.Marker.Type = dotnetCHARTING.WinForms.ElementMarkerType.Point
                series.DefaultElement.Marker.Size = 10 - 4
            Else
                series.DefaultElement.Marker.Type = dotnetCHARTING.WinForms.ElementMarkerType.Auto
                series.DefaultElement.Marker.Size = 10
            End If
            series.DefaultElement.LabelTemplate = DriverNames(2, driverNo)
            If LapNo >= 5 Then
                lblNotEnoughLaps.Visible = False
                Dim Element As dotnetCHARTING.WinForms.Element
                ' Loops over every race lap, not only completed ones, so laps not yet run still
                ' get elements.
                For i = 1 To raceLaps
                    Element = New dotnetCHARTING.WinForms.Element()
                    Element.Name = "L " & i.ToString

                    If IsNumeric(Data2(driverNo, i, 3)) Then
                        ' Text before the colon is minutes and text after it is seconds, so
                        ' "1:23.5" gives 1*60 + 23.5 = 83.5.
                        a = InStr(1, Data2(driverNo, i, 3), ":")
                        If a > 0 Then
                            lapTimeMin = CSng(Strings.Left(Data2(driverNo, i, 3), a - 1))
                            lapTimePart = CSng(Mid(Data2(driverNo, i, 3), a + 1))
                            lapTime = lapTimeMin * 60 + lapTimePart
                        Else
                            ' A value without a colon is read as plain seconds.
                            lapTime = Val(Data2(driverNo, i, 3))
                            a = 0
                        End If
                    Else
                        ' A lap with no numeric time is plotted at 0, so every series keeps one
                        ' element per lap.
                        lapTime = 0
                        a = 0
                    End If

                    Element.YValue = lapTime
                    ' Only values above the current ceiling raise it, so glob_max never shrinks
                    ' while the form lives.
                    If Element.YValue > glob_max Then
                        glob_max = Element.YValue + 20  'set the max_value to the best lap + 20
                        nudMinY.Maximum = CType(glob_max, Decimal)
                        nudMaxY.Maximum = CType(glob_max, Decimal)
                    End If
                    series.Elements.Add(Element)
                Next

                dataSC.Add(series)  'add series1 into the SeriiesCollection
            Else
                lblNotEnoughLaps.Visible = True
            End If
        Next

        Return dataSC   'return the value
    End Function

    ''' <summary>
    ''' Starts a drag zoom: stores the Y value and point of the press and draws the first horizontal
    ''' guide line.
    ''' </summary>
    Private Sub chtFLapTime_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chtFLapTime.MouseDown
        Dim c As dotnetCHARTING.WinForms.Chart = CType(sender, dotnetCHARTING.WinForms.Chart)
        Dim MyPointerValY As Object
        Dim MyPointerValX As Object
        Dim dblValueY As Double
        Dim dblValueX As Double
        Dim point As Point = c.PointToClient(Cursor.Position)
        MyPointerValY = c.YAxis.GetValueAtY(point.X.ToString & "," & point.Y.ToString)
        MyPointerValX = c.XAxis.GetValueAtX(point.X.ToString & "," & point.Y.ToString)
        dblValueY = Convert.ToDouble(MyPointerValY) 'get the y value in double
        dblValueX = Convert.ToDouble(MyPointerValX) 'get the x value in double
        glob = dblValueY    'get the first clicked locals to global ones
        globPoint = point
        If Not MyPointerValY Is Nothing Then
            Dim g As Graphics
            g = c.CreateGraphics    'create graphic
            ' The line spans from Width/10+15 to Width-Width/10 pixels, e.g. 95 to 720 for an
            ' 800-pixel chart. It is drawn straight onto the control, so the next chart refresh
            ' erases it.
            g.DrawLine(Pens.Black, CSng(chtFLapTime.Width / 10 + 15), globPoint.Y, CSng(chtFLapTime.Width - chtFLapTime.Width / 10), globPoint.Y) 'draw first line
            g.Dispose()
        End If
        Clicked = Not MyPointerValY Is Nothing    'a press off the plot starts no drag

    End Sub
    ''' <summary>
    ''' Shows the split cursor over the chart. During a drag it redraws the chart and then both
    ''' guide lines, so the previous pair of lines disappears on each move.
    ''' </summary>
    Private Sub chtFLapTime_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chtFLapTime.MouseMove
        Dim c As dotnetCHARTING.WinForms.Chart = CType(sender, dotnetCHARTING.WinForms.Chart)
        Dim dblValueY As Double
        Dim point As Point = c.PointToClient(Cursor.Position)
        Dim MyPointerValY As Object = c.YAxis.GetValueAtY(point.X.ToString() + "," + point.Y.ToString())
        dblValueY = Convert.ToDouble(MyPointerValY) 'get the y value in double  

        'show a "slice" cursor
        chtFLapTime.Cursor = System.Windows.Forms.Cursors.HSplit

        If Clicked Then   'if they had already clicked and they are just moving the area
            If Not MyPointerValY Is Nothing Then
                'get Color out of next line
                Dim shadowcolor As Color = Color.FromArgb(50, Color.LightBlue)
                Dim solidbrush As New SolidBrush(shadowcolor)
                ' The refresh must come before the drawing, or the new lines would be painted
                ' over.
                chtFLapTime.RefreshChart()  'refresh the chart
                Dim g As Graphics = c.CreateGraphics()  'create graphic
                g.DrawLine(Pens.Black, CSng(chtFLapTime.Width / 10 + 15), globPoint.Y, CSng(chtFLapTime.Width - chtFLapTime.Width / 10), globPoint.Y)
                g.DrawLine(Pens.Black, CSng(chtFLapTime.Width / 10 + 15), point.Y, CSng(chtFLapTime.Width - chtFLapTime.Width / 10), point.Y)
                g.Dispose()
                solidbrush.Dispose()
            End If

        End If  'if clicked
    End Sub
    ''' <summary>
    ''' Ends a drag zoom: orders the two values into the axis range, copies it into the up-downs,
    ''' reloads the series and sets up the scroll bar.
    ''' </summary>
    Private Sub chtFLapTime_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chtFLapTime.MouseUp
        If Not Clicked Then Exit Sub
        Dim c As dotnetCHARTING.WinForms.Chart = CType(sender, dotnetCHARTING.WinForms.Chart)
        ' Series are rebuilt first, which can raise glob_max and the up-down maxima before the
        ' values are copied into them.
        Dim dsc As dotnetCHARTING.WinForms.SeriesCollection = getLapTimeData()
        Dim MyPointerValY As Object
        Dim dblValueY As Double
        Dim point As Point = c.PointToClient(Cursor.Position)
        MyPointerValY = c.YAxis.GetValueAtY(point.X.ToString + "," + point.Y.ToString)
        dblValueY = Convert.ToDouble(MyPointerValY) 'get the y value in double
        glob2 = dblValueY

        ' Orders the two drag values, so dragging upward or downward gives the same axis range. A
        ' release off the plot, or a click without a drag, keeps the range.
        If MyPointerValY Is Nothing Then
        ElseIf glob < glob2 Then
            chtFLapTime.YAxis.Minimum = glob
            chtFLapTime.YAxis.Maximum = glob2
        ElseIf glob2 < glob Then
            chtFLapTime.YAxis.Minimum = glob2
            chtFLapTime.YAxis.Maximum = glob
        End If
        chtFLapTime.Focus()
        ' Clicked is still True here, so the ValueChanged handlers fired by these assignments skip
        ' their work. It is cleared only after the scroll range is set. The maximum's floor of 0 is
        ' opened to the minimum's, since the new range may lie below it.
        nudMaxY.Minimum = nudMinY.Minimum
        nudMinY.Value = chtFLapTime.YAxis.Minimum
        nudMaxY.Value = chtFLapTime.YAxis.Maximum

        ' Markers are cleared and the series replaced with the freshly built ones, so no stale
        ' drawing survives the zoom.
        chtFLapTime.YAxis.Markers.Clear()
        chtFLapTime.SeriesCollection.Clear()

        chtFLapTime.SeriesCollection.Add(dsc)
        chtFLapTime.RefreshChart()  'refresh the chart

        vsbFLapTimeGraph.Enabled = True
        ' Scroll values are tenths of a second and inverted, so the top of the bar shows the
        ' highest window. With a floor of -20, a range of 80 to 100 and a ceiling of 300, the
        ' window height is 20. Minimum becomes 0, Maximum 3000 and Value 3000-(1000-0) = 2000.
        WindowHeight = chtFLapTime.YAxis.Maximum - chtFLapTime.YAxis.Minimum
        vsbFLapTimeGraph.Minimum = CType((CType(nudMinY.Minimum, Single) + WindowHeight) * 10, Integer)
        vsbFLapTimeGraph.Maximum = Convert.ToInt32(nudMaxY.Maximum * 10)
        vsbFLapTimeGraph.Value = vsbFLapTimeGraph.Maximum - (chtFLapTime.YAxis.Maximum * 10 - vsbFLapTimeGraph.Minimum)

        ' Cleared only now so the up-down handlers fired above stayed inactive.
        Clicked = False
        am2 = Nothing   'no selection marker set

    End Sub 'set the new min and max to the mino and maxo values on the chart
    ''' <summary>
    ''' Restores the range stored on deactivation and redraws through the update button. Value
    ''' assignments that change a value run the ValueChanged handlers first.
    ''' </summary>
    Private Sub frmFLapTimeGraph_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        nudMinY.Value = minLapTimeGraph
        nudMaxY.Value = maxLapTimeGraph
        WindowUpdate.PerformClick()
    End Sub
    Private Sub frmFLapTimeGraph_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        minLapTimeGraph = nudMinY.Value
        maxLapTimeGraph = nudMaxY.Value
    End Sub

    ''' <summary>
    ''' FirstOpen stays True throughout, so none of the up-down assignments here reach the redraw
    ''' handlers.
    ''' </summary>
    Private Sub frmTimeGraph_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim Namestr As String = ""
        Dim comboNo As Long
        Dim drivernr As Integer

        Clicked = False

        chtFLapTime.Type = dotnetCHARTING.WinForms.ChartType.Combo
        chtFLapTime.Size = New Size(800, 450)

        ' Index 4 counts saved bounds. Zero means none were saved, so the size is taken from the
        ' parent window.
        If lastSizeFLapTimeGraph(4) = 0 Then    'if it is oppened for the first time
            Width = mdiRaceAlyzer.Width - 100
            Height = mdiRaceAlyzer.Height - 130
        Else    'if the form is recalled
            Top = lastSizeFLapTimeGraph(0)
            Left = lastSizeFLapTimeGraph(1)
            Width = lastSizeFLapTimeGraph(2)
            Height = lastSizeFLapTimeGraph(3)
        End If
        'this is where you set your application ID. You can optain your own free application id from the following url
        'http://www.dotnetcharting.com/7/getInstaKey.aspx
        chtFLapTime.Application = "YOUR_DOTNETCHARTING_APPLICATION_ID"

        chtFLapTime.Type = dotnetCHARTING.WinForms.ChartType.Combo
        chtFLapTime.TempDirectory = "temp"
        chtFLapTime.Use3D = False
        chtFLapTime.ChartAreaLayout.Mode = dotnetCHARTING.WinForms.ChartAreaLayoutMode.OneColumnOffset
        chtFLapTime.DefaultSeries.Type = dotnetCHARTING.WinForms.SeriesType.Line
        chtFLapTime.DefaultSeries.Line.Width = 3
        chtFLapTime.DefaultElement.Marker.Visible = True

        chtFLapTime.LegendBox.Template = "%icon %name"
        chtFLapTime.LegendBox.Visible = True
        chtFLapTime.LegendBox.Orientation = dotnetCHARTING.WinForms.Orientation.Bottom
        chtFLapTime.ChartAreaSpacing = 0

        'this is just so the control does not draw a string.  This is technical and not needed for the example
        chtFLapTime.ChartArea.Label.Text = Namestr
        chtFLapTime.XAxis.TimeScaleLabels.RangeMode = dotnetCHARTING.WinForms.TimeScaleLabelRangeMode.Calculated
        chtFLapTime.XAxis.TimeScaleLabels.Mode = dotnetCHARTING.WinForms.TimeScaleLabelMode.DayYear
        chtFLapTime.XAxis.TimeScaleLabels.DayTick.Label.Text = ""
        chtFLapTime.XAxis.DefaultTick.Label.Font = New Font("Arial", 8, FontStyle.Bold)
        chtFLapTime.XAxis.Orientation = dotnetCHARTING.WinForms.Orientation.Top

        ' The axis starts at 0 to glob_max; the scroll bar stays disabled until a zoom narrows the
        ' range.
        chtFLapTime.YAxis.Minimum = glob
        chtFLapTime.YAxis.Maximum = glob_max

        vsbFLapTimeGraph.Minimum = CType((nudMinY.Minimum + chtFLapTime.YAxis.Maximum - chtFLapTime.YAxis.Minimum) * 10, Integer)
        vsbFLapTimeGraph.Maximum = CType(glob_max * 10, Integer)

        vsbFLapTimeGraph.Enabled = False

        ' The minimum may go down to -20 while the maximum starts at 0.
        nudMinY.Minimum = -20
        nudMinY.Maximum = glob_max
        nudMaxY.Minimum = 0
        nudMaxY.Maximum = glob_max
        nudMinY.Value = chtFLapTime.YAxis.Minimum
        nudMaxY.Value = chtFLapTime.YAxis.Maximum

        ' comboNo selects which of the five combo boxes to fill.
        For comboNo = 1 To 5
            For drivernr = 1 To MaxNoDriver
                ' Filling stops at the first empty name. The same list goes into all five boxes,
                ' so a box index plus one is always a driver number.
                If DriverNames(2, drivernr) = Nothing Then Exit For
                CType(Me.Controls("cmbLapTime" & comboNo.ToString), ComboBox).Items.Add(DriverNames(2, drivernr))
            Next
        Next
        FirstOpen = False
    End Sub
    ''' <summary>
    ''' Returns to the full range of 0 to glob_max. The scroll bar is disabled because the whole
    ''' range is visible.
    ''' </summary>
    Private Sub cmdResetZoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdResetZoom.Click

        chtFLapTime.YAxis.Minimum = 0
        chtFLapTime.YAxis.Maximum = glob_max

        nudMinY.Value = chtFLapTime.YAxis.Minimum
        nudMaxY.Value = glob_max

        nudMinY.Minimum = -20
        nudMinY.Maximum = glob_max
        nudMaxY.Minimum = 0
        nudMaxY.Maximum = glob_max

        vsbFLapTimeGraph.Minimum = CType((nudMinY.Minimum + chtFLapTime.YAxis.Maximum - chtFLapTime.YAxis.Minimum) * 10, Integer)
        vsbFLapTimeGraph.Maximum = Convert.ToInt32(nudMaxY.Maximum * 10)
        vsbFLapTimeGraph.Enabled = False

        chtFLapTime.RefreshChart()
    End Sub
    ''' <summary>
    ''' Reloads the series without touching the axis range; Activated and the neighbour button reach
    ''' it through PerformClick.
    ''' </summary>
    Private Sub WindowUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WindowUpdate.Click

        Dim dsc As dotnetCHARTING.WinForms.SeriesCollection = getLapTimeData()

        chtFLapTime.SeriesCollection.Clear()
        chtFLapTime.SeriesCollection.Add(dsc)
        chtFLapTime.RefreshChart()
    End Sub
    ''' <summary>
    ''' Applies both up-down values to the axis after a manual change or a scroll step, and reloads
    ''' the series.
    ''' </summary>
    Private Sub nudMaxY_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudMaxY.ValueChanged
        If Clicked = False And FirstOpen = False Then
            Dim dsc As dotnetCHARTING.WinForms.SeriesCollection = getLapTimeData()
            chtFLapTime.SeriesCollection.Clear()
            chtFLapTime.SeriesCollection.Add(dsc)
            ' Opens the maximum's floor to -20, the same as the minimum's, so both up-downs can
            ' cover the same range.
            nudMaxY.Minimum = -20

            chtFLapTime.YAxis.Minimum = nudMinY.Value
            chtFLapTime.YAxis.Maximum = nudMaxY.Value
            chtFLapTime.RefreshChart()

            vsbFLapTimeGraph.Enabled = True
            ' While scrolling, the scroll range is left alone so the bar does not jump under its
            ' thumb.
            If Scrolled = False Then
                WindowHeight = chtFLapTime.YAxis.Maximum - chtFLapTime.YAxis.Minimum
                vsbFLapTimeGraph.Minimum = CType((CType(nudMinY.Minimum, Single) + WindowHeight) * 10, Integer)
                vsbFLapTimeGraph.Maximum = Convert.ToInt32(nudMaxY.Maximum * 10)
            End If
            ' Converts the axis maximum back to a bar position using the same inverted tenths
            ' mapping as MouseUp.
            vsbFLapTimeGraph.Value = vsbFLapTimeGraph.Maximum - (chtFLapTime.YAxis.Maximum * 10 - vsbFLapTimeGraph.Minimum)
        End If
    End Sub
    ''' <summary>
    ''' Outside a scroll step, rebuilds the series and the scroll range from the new window. Within
    ''' one, it only moves the axis.
    ''' </summary>
    Private Sub nudMinY_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudMinY.ValueChanged

        If Clicked = False And FirstOpen = False Then   'if it the graph is clicked and you want to scroll this is executed
            If Scrolled = False Then
                Dim dsc As dotnetCHARTING.WinForms.SeriesCollection = getLapTimeData()
                chtFLapTime.SeriesCollection.Clear()
                chtFLapTime.SeriesCollection.Add(dsc)

                vsbFLapTimeGraph.Enabled = True
                ' The new window, which the axis takes below, sets the scroll range.
                WindowHeight = nudMaxY.Value - nudMinY.Value
                vsbFLapTimeGraph.Minimum = CType((CType(nudMinY.Minimum, Single) + WindowHeight) * 10, Integer)
                vsbFLapTimeGraph.Maximum = Convert.ToInt32(nudMaxY.Maximum * 10)
                vsbFLapTimeGraph.Value = vsbFLapTimeGraph.Maximum - (chtFLapTime.YAxis.Maximum * 10 - vsbFLapTimeGraph.Minimum)
                ' Lets the minimum climb as high as the maximum's ceiling after glob_max has
                ' grown.
                nudMinY.Maximum = nudMaxY.Maximum
            End If

            chtFLapTime.YAxis.Minimum = nudMinY.Value
            chtFLapTime.YAxis.Maximum = nudMaxY.Value
            chtFLapTime.RefreshChart()
            If Scrolled = False Then WindowHeight = chtFLapTime.YAxis.Maximum - chtFLapTime.YAxis.Minimum
        End If

    End Sub

    ''' <summary>
    ''' Bounds are saved only in the normal window state, so a maximized or minimized size is never
    ''' restored. Each save increments the counter Load checks.
    ''' </summary>
    Private Sub frmFLapTimeGraph_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move

        If FirstOpen = False And Me.WindowState = FormWindowState.Normal Then
            lastSizeFLapTimeGraph(0) = Me.Top
            lastSizeFLapTimeGraph(1) = Me.Left
            lastSizeFLapTimeGraph(2) = Me.Width
            lastSizeFLapTimeGraph(3) = Me.Height
            lastSizeFLapTimeGraph(4) += 1
        End If

    End Sub

    ''' <summary>
    ''' Keeps the controls in a right-hand column about 70 pixels from the edge and centres the
    ''' notice over the chart.
    ''' </summary>
    Private Sub frmFLapTimeGraph_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        chtFLapTime.Width = Me.Width - 100
        chtFLapTime.Height = Me.Height - 80

        vsbFLapTimeGraph.Left = chtFLapTime.Width
        vsbFLapTimeGraph.Height = Me.Height - 80

        lblMaximum.Left = Me.Width - 70
        lblMinimum.Left = Me.Width - 70

        lblMinimum.Top = Me.Height - 80
        nudMaxY.Left = Me.Width - 70
        nudMinY.Left = Me.Width - 70
        nudMinY.Top = Me.Height - 62

        cmdResetZoom.Left = Me.Width - 76
        cmdResetZoom.Top = CInt(Me.Height / 2 - 13)
        lblNotEnoughLaps.Top = chtFLapTime.Top + (chtFLapTime.Height - lblNotEnoughLaps.Height) / 2
        lblNotEnoughLaps.Left = chtFLapTime.Left + (chtFLapTime.Width - lblNotEnoughLaps.Width) / 2

        If FirstOpen = False And Me.WindowState = FormWindowState.Normal Then
            lastSizeFLapTimeGraph(0) = Me.Top
            lastSizeFLapTimeGraph(1) = Me.Left
            lastSizeFLapTimeGraph(2) = Me.Width
            lastSizeFLapTimeGraph(3) = Me.Height
            lastSizeFLapTimeGraph(4) += 1
        End If

    End Sub

    ''' <summary>
    ''' Fills boxes 2 to 5 with the drivers racing around the one in box 1 at the current lap. A
    ''' leader gets positions 2 to 5, second place gets 1, 3, 4 and 5, and position 7 gets 5, 6, 8
    ''' and 9.
    ''' </summary>
    Private Sub cmdLapTNextTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLapTNextTo.Click

        Dim boxNo As Long
        Dim driverNo As Long
        Dim selIndex As Integer
        Dim pos As Integer
        Dim tempArr(4) As Integer

        selIndex = cmbLapTime1.SelectedIndex
        If selIndex < 0 Then Exit Sub
        ' Position 0 at the current lap marks a driver who is out of the race.
        pos = Data(selIndex + 1, LapNo, 2)

        If pos = 0 Then
            MsgBox("driver is out of race!", MsgBoxStyle.Information)
            Exit Sub
        ElseIf pos = 1 Then
            For boxNo = 1 To 4
                tempArr(boxNo) = boxNo + 1
            Next
        ElseIf pos = 2 Then
            tempArr(1) = 1
            tempArr(2) = 3
            tempArr(3) = 4
            tempArr(4) = 5
        Else
            tempArr(1) = pos - 2
            tempArr(2) = pos - 1
            tempArr(3) = pos + 1
            tempArr(4) = pos + 2
        End If

        For boxNo = 2 To 5
            ' The box is cleared first, so it stays empty when no driver holds that position, e.g.
            ' beyond the last place.
            CType(Me.Controls("cmbLapTime" & boxNo.ToString), ComboBox).SelectedIndex = -1
            For driverNo = 1 To MaxNoDriver
                If CInt(Data(driverNo, LapNo, 2)) = tempArr(boxNo - 1) Then
                    ' Index driverNo-1 relies on the box lists being in driver order, as filled at
                    ' load.
                    CType(Me.Controls("cmbLapTime" & boxNo.ToString), ComboBox).SelectedIndex = driverNo - 1
                End If
            Next
        Next
        WindowUpdate.PerformClick()

    End Sub

    ''' <summary>
    ''' Turns the bar position back into an axis top in seconds and moves the window while keeping
    ''' its height. With Maximum 3000, Minimum 0 and Value 2500, the top is 50, and a height of 20
    ''' gives the range 30 to 50.
    ''' </summary>
    Private Sub vsbFLapTimeGraph_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles vsbFLapTimeGraph.Scroll
        Scrolled = True

        If (((vsbFLapTimeGraph.Maximum - (vsbFLapTimeGraph.Value - vsbFLapTimeGraph.Minimum)) / 10) >= CType(nudMaxY.Maximum, Double)) Then
            ' At or above the ceiling, the top is set one second below it so the up-down value
            ' stays inside its range.
            nudMaxY.Value = nudMaxY.Maximum - 1
        Else
            nudMaxY.Value = CType((vsbFLapTimeGraph.Maximum - (vsbFLapTimeGraph.Value - vsbFLapTimeGraph.Minimum)) / 10, Decimal)
        End If
        ' The maximum is set before the minimum, so the minimum's handler applies the finished
        ' window to the axis.
        nudMinY.Value = CType(nudMaxY.Value, Single) - WindowHeight

        Scrolled = False
    End Sub
End Class
