''' <summary>
''' Shows two side-by-side line charts, each plotting one chosen driver's predicted gap to the
''' driver chosen for the other chart, lap by lap. get2FIntervalGraphData builds both series from
''' the shared race tables. Form activation, the update button, the Y spin boxes and the end of a
''' zoom drag all clear and refill the charts from it. A vertical drag on either chart sets one Y
''' range on both: MouseDown records the start value and pixel row, MouseMove redraws guide lines,
''' and MouseUp applies the range and clears the Clicked flag that the spin-box handlers check. The
''' scroll bar moves the border between the charts, and the window's position and size persist in
''' lastSize2FIntervalGraph between openings.
''' </summary>
Public Class frm2FIntervalgraph
    ''' <summary>
    ''' Y value under the cursor when a drag starts; MouseUp compares it with glob2 to decide which
    ''' end becomes the minimum.
    ''' </summary>
    Dim glob As Single
    Dim glob2 As Single
    ''' <summary>
    ''' Default Y range, applied at load and by Reset Zoom, and also the outer bounds given to both
    ''' spin boxes.
    ''' </summary>
    Dim glob_min As Single = -20
    Dim glob_max As Single = 20
    ''' <summary>
    ''' Client pixel where the drag started; MouseMove redraws the start line at its Y after each
    ''' refresh wipes the surface.
    ''' </summary>
    Dim globPoint As System.Drawing.Point
    Dim am1 As dotnetCHARTING.WinForms.AxisMarker
    Dim am2 As dotnetCHARTING.WinForms.AxisMarker
    ''' <summary>
    ''' True from a MouseDown that hit the plot until the matching MouseUp finishes; while set, the
    ''' spin boxes' ValueChanged handlers do nothing.
    ''' </summary>
    Dim Clicked As Boolean
    ''' <summary>
    ''' True until Load finishes, so spin-box changes made during setup do not redraw, and Move and
    ''' Resize events raised while sizing do not overwrite the saved geometry.
    ''' </summary>
    Dim FirstOpen As Boolean = True

    ''' <summary>
    ''' Returns the series of both charts: index 1 for the left chart, index 2 for the right one.
    ''' Each holds its combo's driver with the predicted gap to the other chart's driver on every
    ''' lap of the race, behind plotting above 0, as the Future Interval Graph computes it. Below
    ''' five driven laps there is no prediction and both hold no series.
    ''' </summary>
    Public Function get2FIntervalGraphData() As dotnetCHARTING.WinForms.SeriesCollection()
        ' Only indexes 1 and 2 are filled, matching the chart numbers; index 0 stays Nothing.
        Dim chartdata(2) As dotnetCHARTING.WinForms.SeriesCollection
        Dim intChart, intLap, intRaceLaps As Integer
        Dim intDriver(2) As Integer
        Dim strGap, strRef As String

        ' Called on every rebuild, ahead of reading LapNo and the race tables.
        Call CalcRemainingLaps()
        ' Val turns empty or non-numeric text into 0, which leaves the lap loop empty, so each
        ' series gets no elements.
        intRaceLaps = Val(mdiRaceAlyzer.txtRaceLaps.Text)
        ' Combo positions are zero-based and the driver tables one-based; with no selection
        ' SelectedIndex is -1 and the driver index becomes 0.
        intDriver(1) = cmb2FIntervalGraph1.SelectedIndex + 1
        intDriver(2) = cmb2FIntervalGraph2.SelectedIndex + 1

        For intChart = 1 To 2
            chartdata(intChart) = New dotnetCHARTING.WinForms.SeriesCollection
            If LapNo >= 5 Then
                ' The series comes from DriverSeries for the chosen driver and receives one
                ' element per race lap.
                Dim mySeries As dotnetCHARTING.WinForms.Series = DriverSeries(intDriver(intChart))
                For intLap = 1 To intRaceLaps
                    Dim myElement As New dotnetCHARTING.WinForms.Element
                    ' Element names such as "L 1" become the X-axis labels.
                    myElement.Name = "L " & intLap.ToString
                    ' The other chart's driver is the reference: 3 - 1 = 2 and 3 - 2 = 1.
                    strGap = Data2(intDriver(intChart), intLap, 4)
                    strRef = Data2(intDriver(3 - intChart), intLap, 4)
                    ' Both strings pass through CommaToPoint before the numeric test because Val
                    ' reads only a period as decimal separator; e.g. gap "12.5" and reference
                    ' "10.0" give a Y value of 2.5.
                    CommaToPoint(strGap)
                    CommaToPoint(strRef)
                    If IsNumeric(strGap) And IsNumeric(strRef) Then
                        myElement.YValue = Val(strGap) - Val(strRef)
                    Else
                        ' A lap lacking a numeric value in either table plots at 0 rather than
                        ' breaking the line.
                        myElement.YValue = 0
                    End If
                    mySeries.Elements.Add(myElement)
                Next
                ' With fewer than five laps this is skipped, so callers clear the chart and add an
                ' empty collection.
                chartdata(intChart).Add(mySeries)
            End If
        Next

        Return chartdata
    End Function

    Private Sub frm2FIntervalgraph_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        ' Every reactivation rebuilds both charts through the update button's handler, so they
        ' follow data changed while another window was in front.
        WindowUpdate.PerformClick()
    End Sub

    Private Sub frm2FIntervalgraph_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Dim lngIndex As Long
        Dim intDriver As Integer

        Clicked = False
        'RC 1.1 - New window size and position
        If lastSize2FIntervalGraph(4) = 0 Then
            ' Slot 4 counts stored geometry updates; 0 means nothing was saved yet, so the form is
            ' sized relative to the MDI parent instead of restored.
            Me.Width = mdiRaceAlyzer.Width - 100
            Me.Height = mdiRaceAlyzer.Height - 130
        Else
            Me.Top = lastSize2FIntervalGraph(0)
            Me.Left = lastSize2FIntervalGraph(1)
            Me.Width = lastSize2FIntervalGraph(2)
            Me.Height = lastSize2FIntervalGraph(3)
        End If

        ' At 50 the ratio Value / 50 used below is 1, putting the border between the charts at the
        ' scroll bar's middle; e.g. Left 10 and Width 600 give a split at 310 and the update
        ' button centred at 10 + (600 - its width) / 2.
        hsb2FIntervalGraph.Value = 50
        'RC 1.1 - New window dimension is proportional to the control value
        WindowUpdate.Left = CInt(hsb2FIntervalGraph.Left + ((hsb2FIntervalGraph.Width * hsb2FIntervalGraph.Value / 50 - WindowUpdate.Width) / 2))
        ' Each combo is centred in the gap between the scroll bar's edge and the update button on
        ' its side.
        cmb2FIntervalGraph1.Left = CInt(hsb2FIntervalGraph.Left + (WindowUpdate.Left - hsb2FIntervalGraph.Left - cmb2FIntervalGraph1.Width) / 2)
        cmb2FIntervalGraph2.Left = CInt(WindowUpdate.Left + (hsb2FIntervalGraph.Left + hsb2FIntervalGraph.Width - (WindowUpdate.Left + WindowUpdate.Width)) / 2)

        With Me.cht2FIntervalGraph1
            'RC 1.1 - New window dimension is proportional to the control value
            .Width = CInt(hsb2FIntervalGraph.Left + hsb2FIntervalGraph.Width * hsb2FIntervalGraph.Value / 50 / 2)
            Me.cht2FIntervalGraph2.Left = CInt(hsb2FIntervalGraph.Left + hsb2FIntervalGraph.Width * hsb2FIntervalGraph.Value / 50 / 2)
            Me.cht2FIntervalGraph2.Width = CInt(hsb2FIntervalGraph.Width - hsb2FIntervalGraph.Left - hsb2FIntervalGraph.Width * hsb2FIntervalGraph.Value / 50 / 2)

            .Application = "YOUR-DOTNETCHARTING-LICENSE-KEY"
            'Type of Chart
            .Type = dotnetCHARTING.WinForms.ChartType.Combo

            'Dir for temp
            .TempDirectory = "temp"

            'Use 3D effects
            .Use3D = False

            'Layout of ChartArea, adjusts the elements
            .ChartAreaLayout.Mode = dotnetCHARTING.WinForms.ChartAreaLayoutMode.TooltipAndLegend

            'Series Look
            .DefaultSeries.Type = dotnetCHARTING.WinForms.SeriesType.FastLine
            .DefaultSeries.Line.Width = 3
            .DefaultElement.Marker.Visible = True

            'Legend Box
            .LegendBox.Template = "%icon %name"
            .LegendBox.Visible = True
            .LegendBox.Orientation = dotnetCHARTING.WinForms.Orientation.BottomTop

            'The width between multiple chart areas
            .ChartAreaSpacing = 0

            .ChartArea.Label.Text = ""

            .XAxis.TimeScaleLabels.RangeMode = dotnetCHARTING.WinForms.TimeScaleLabelRangeMode.SingleLabel
            .XAxis.TimeScaleLabels.Mode = dotnetCHARTING.WinForms.TimeScaleLabelMode.NoMinorTimeLabels
            .XAxis.TimeScaleLabels.DayTick.Label.Text = ""
            .XAxis.DefaultTick.Label.Font = New System.Drawing.Font("Arial", 8, FontStyle.Bold)

            'X-Axis labels - This is needed for the rotated bottom title 
            .XAxis.Orientation = dotnetCHARTING.WinForms.Orientation.LeftBottom

            'Y-Axis Scaling
            .YAxis.Minimum = glob_min
            .YAxis.Maximum = glob_max
        End With
        'Exactly the same for chart 2
        With Me.cht2FIntervalGraph2
            'Type of Chart
            .Type = dotnetCHARTING.WinForms.ChartType.Combo

            'Dir for temp
            .TempDirectory = "temp"

            'Use 3D effects
            .Use3D = False

            'Layout of ChartArea, adjusts the elements
            .ChartAreaLayout.Mode = dotnetCHARTING.WinForms.ChartAreaLayoutMode.TooltipAndLegend

            'Series Look
            .DefaultSeries.Type = dotnetCHARTING.WinForms.SeriesType.FastLine
            .DefaultSeries.Line.Width = 3
            .DefaultElement.Marker.Visible = True

            'Legend Box
            .LegendBox.Template = "%icon %name"
            .LegendBox.Visible = True
            .LegendBox.Orientation = dotnetCHARTING.WinForms.Orientation.BottomTop

            'The width between multiple chart areas
            .ChartAreaSpacing = 0

            .ChartArea.Label.Text = ""

            .XAxis.TimeScaleLabels.RangeMode = dotnetCHARTING.WinForms.TimeScaleLabelRangeMode.SingleLabel
            .XAxis.TimeScaleLabels.Mode = dotnetCHARTING.WinForms.TimeScaleLabelMode.NoMinorTimeLabels
            .XAxis.TimeScaleLabels.DayTick.Label.Text = ""
            .XAxis.DefaultTick.Label.Font = New System.Drawing.Font("Arial", 8, FontStyle.Bold)

            'X-Axis labels - This is needed for the rotated bottom title 
            .XAxis.Orientation = dotnetCHARTING.WinForms.Orientation.LeftBottom

            'Y-Axis Scaling
            .YAxis.Minimum = glob_min
            .YAxis.Maximum = glob_max
        End With

        ' Written while FirstOpen is still True, so the ValueChanged handlers leave the charts
        ' alone.
        nudMinY.Value = CDec(cht2FIntervalGraph2.YAxis.Minimum)
        nudMaxY.Value = CDec(glob_max)

        ' Both spin boxes are bounded by the default range, so no typed range can leave glob_min
        ' to glob_max.
        nudMinY.Minimum = CDec(glob_min)
        nudMinY.Maximum = CDec(glob_max)
        nudMaxY.Minimum = CDec(glob_min)
        nudMaxY.Maximum = CDec(glob_max)

        'ComboBoxen füllen
        For lngIndex = 1 To 2
            ' Each combo gets the names from DriverNames row 2 in order, stopping at the first
            ' empty entry, so list position plus one is the driver index get2FIntervalGraphData
            ' uses.
            For intDriver = 1 To MaxNoDriver
                If DriverNames(2, intDriver) = Nothing Then Exit For
                CType(Me.Controls("cmb2FIntervalGraph" & lngIndex.ToString), ComboBox).Items.Add(DriverNames(2, intDriver))
            Next
        Next lngIndex
        ' From here on, moves, resizes and spin-box changes take effect.
        FirstOpen = False
    End Sub

    Private Sub frm2FIntervalgraph_Move(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Move
        'RC 1.1 - New window size and position
        If Not FirstOpen And Me.WindowState = FormWindowState.Normal Then
            ' Only a window in normal state is recorded, so minimised or maximised bounds are
            ' never restored as its size; each recorded move bumps the counter in slot 4 so Load
            ' knows a value exists.
            lastSize2FIntervalGraph(0) = Me.Top
            lastSize2FIntervalGraph(1) = Me.Left
            lastSize2FIntervalGraph(2) = Me.Width
            lastSize2FIntervalGraph(3) = Me.Height
            lastSize2FIntervalGraph(4) = lastSize2FIntervalGraph(4) + 1
        End If
    End Sub

    Private Sub frm2FIntervalgraph_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Controls sit at fixed offsets from the form's right and bottom edges; e.g. a 900-wide
        ' form gives an 815-wide scroll bar and spin boxes at x = 830.
        hsb2FIntervalGraph.Width = Me.Width - 85
        hsb2FIntervalGraph.Top = Me.Height - 50
        lblMaximum.Left = Me.Width - 70
        lblMinimum.Left = Me.Width - 70
        lblMinimum.Top = Me.Height - 90
        nudMaxY.Left = Me.Width - 70
        nudMinY.Left = Me.Width - 70
        nudMinY.Top = Me.Height - 72
        cmdResetZoom.Left = Me.Width - 76
        cmdResetZoom.Top = CInt(Me.Height / 2 - 13)

        ' The split is recomputed with the current scroll value, so resizing keeps the same
        ' proportion between the charts.
        WindowUpdate.Left = CInt(hsb2FIntervalGraph.Left + ((hsb2FIntervalGraph.Width * hsb2FIntervalGraph.Value / 50 - WindowUpdate.Width) / 2))
        cmb2FIntervalGraph1.Left = CInt(hsb2FIntervalGraph.Left + (WindowUpdate.Left - hsb2FIntervalGraph.Left - cmb2FIntervalGraph1.Width) / 2)
        cmb2FIntervalGraph2.Left = CInt(WindowUpdate.Left + (hsb2FIntervalGraph.Left + hsb2FIntervalGraph.Width - (WindowUpdate.Left + WindowUpdate.Width)) / 2)

        With Me.cht2FIntervalGraph1
            .Width = CInt(hsb2FIntervalGraph.Left + hsb2FIntervalGraph.Width * hsb2FIntervalGraph.Value / 50 / 2)
        End With
        With Me.cht2FIntervalGraph2
            'RC 1.1 - New window dimension is proportional to the control value
            .Left = CInt(hsb2FIntervalGraph.Left + hsb2FIntervalGraph.Width * hsb2FIntervalGraph.Value / 50 / 2)
            .Width = CInt(hsb2FIntervalGraph.Width - hsb2FIntervalGraph.Left - hsb2FIntervalGraph.Width * hsb2FIntervalGraph.Value / 50 / 2)
        End With

        Me.cht2FIntervalGraph1.Height = Me.Height - 88
        Me.cht2FIntervalGraph2.Height = Me.Height - 88
        'RC 1.1 - New window size and position
        If Not FirstOpen And Me.WindowState = FormWindowState.Normal Then
            ' Same geometry saving as in Move, since a resize can change the size without moving
            ' the form.
            lastSize2FIntervalGraph(0) = Me.Top
            lastSize2FIntervalGraph(1) = Me.Left
            lastSize2FIntervalGraph(2) = Me.Width
            lastSize2FIntervalGraph(3) = Me.Height
            lastSize2FIntervalGraph(4) = lastSize2FIntervalGraph(4) + 1
        End If
    End Sub

    ''' <summary>
    ''' Moves the border between the charts; the split point is the scroll bar's left plus its width
    ''' times Value / 100.
    ''' </summary>
    Private Sub hsb2FIntervalGraph_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsb2FIntervalGraph.Scroll
        ' E.g. at Value 25 the split sits a quarter of the way along the scroll bar, at 75 three
        ' quarters.
        WindowUpdate.Left = CInt(hsb2FIntervalGraph.Left + ((hsb2FIntervalGraph.Width * hsb2FIntervalGraph.Value / 50 - WindowUpdate.Width) / 2))
        cmb2FIntervalGraph1.Left = CInt(hsb2FIntervalGraph.Left + (WindowUpdate.Left - hsb2FIntervalGraph.Left - cmb2FIntervalGraph1.Width) / 2)
        cmb2FIntervalGraph2.Left = CInt(WindowUpdate.Left + (hsb2FIntervalGraph.Left + hsb2FIntervalGraph.Width - (WindowUpdate.Left + WindowUpdate.Width)) / 2)

        'Make Controls smaller if needed
        Me.cht2FIntervalGraph1.Width = CInt(hsb2FIntervalGraph.Left + hsb2FIntervalGraph.Width * hsb2FIntervalGraph.Value / 50 / 2)
        Me.cht2FIntervalGraph2.Left = CInt(hsb2FIntervalGraph.Left + hsb2FIntervalGraph.Width * hsb2FIntervalGraph.Value / 50 / 2)
        Me.cht2FIntervalGraph2.Width = CInt(hsb2FIntervalGraph.Width - hsb2FIntervalGraph.Left - hsb2FIntervalGraph.Width * hsb2FIntervalGraph.Value / 50 / 2)

        'If Window is too small hide Chart
        If hsb2FIntervalGraph.Value < 12 Then
            ' Below 12 the left chart and its combo are hidden, and the update button's left edge
            ' moves onto the split point instead of centring on it.
            Me.cht2FIntervalGraph1.Visible = False
            cmb2FIntervalGraph1.Visible = False

            WindowUpdate.Left = CInt(hsb2FIntervalGraph.Left + hsb2FIntervalGraph.Width * hsb2FIntervalGraph.Value / 50 / 2)
        Else
            Me.cht2FIntervalGraph1.Visible = True
            cmb2FIntervalGraph1.Visible = True
        End If
        'If Window is too small hide Chart
        If hsb2FIntervalGraph.Value > 88 Then
            ' Above 88 the right chart and combo are hidden, and the button shifts left by its own
            ' width so its right edge sits on the split point.
            Me.cht2FIntervalGraph2.Visible = False
            cmb2FIntervalGraph2.Visible = False

            WindowUpdate.Left = CInt(hsb2FIntervalGraph.Left + (hsb2FIntervalGraph.Width * hsb2FIntervalGraph.Value / 50 - WindowUpdate.Width * 2) / 2)
        Else
            Me.cht2FIntervalGraph2.Visible = True
            cmb2FIntervalGraph2.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Starts a zoom drag: records the Y value and pixel under the cursor and draws a start line.
    ''' </summary>
    Private Sub cht2FIntervalGraph1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cht2FIntervalGraph1.MouseDown
        Dim chart As dotnetCHARTING.WinForms.Chart = CType(sender, dotnetCHARTING.WinForms.Chart)
        ' The cursor position, not e.Location, is converted to chart coordinates and handed to the
        ' axis as an "x,y" string.
        Dim myPoint As System.Drawing.Point = chart.PointToClient(System.Windows.Forms.Cursor.Position)
        Dim str As String
        Dim y As Object
        Dim x As Object
        Dim valueY As Double
        Dim valueX As Double
        Dim Gr As System.Drawing.Graphics

        str = myPoint.X.ToString + "," + myPoint.Y.ToString
        y = chart.YAxis.GetValueAtY(str)
        x = chart.XAxis.GetValueAtX(str)
        valueY = Convert.ToDouble(y)
        valueX = Convert.ToDouble(x)

        glob = CSng(valueY)
        globPoint = myPoint

        If y Is Nothing = False Then
            ' The line is drawn straight onto the control surface and lasts only until the next
            ' repaint or RefreshChart.
            Gr = chart.CreateGraphics
            ' It runs at the press's row from one tenth of the scroll bar's width plus 15 pixels
            ' to nine tenths of that width.
            Gr.DrawLine(System.Drawing.Pens.Black, CSng(hsb2FIntervalGraph.Width / 10 + 15), CSng(globPoint.Y), CSng(hsb2FIntervalGraph.Width - hsb2FIntervalGraph.Width / 10), CSng(globPoint.Y))
            Gr.Dispose()
        End If

        ' A press off the plot has no value and starts no drag.
        Clicked = y IsNot Nothing

    End Sub

    Private Sub cht2FIntervalGraph2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cht2FIntervalGraph2.MouseDown

        Dim chart As dotnetCHARTING.WinForms.Chart = CType(sender, dotnetCHARTING.WinForms.Chart)
        Dim myPoint As System.Drawing.Point = chart.PointToClient(System.Windows.Forms.Cursor.Position)
        Dim str As String
        Dim y As Object
        Dim x As Object
        Dim valueY As Double
        Dim valueX As Double
        Dim Gr As System.Drawing.Graphics

        str = myPoint.X.ToString + "," + myPoint.Y.ToString
        y = chart.YAxis.GetValueAtY(str)
        x = chart.XAxis.GetValueAtX(str)
        valueY = Convert.ToDouble(y)
        valueX = Convert.ToDouble(x)

        glob = CSng(valueY)
        globPoint = myPoint

        If y Is Nothing = False Then
            Gr = chart.CreateGraphics
            ' Same as chart 1, except the start line begins at x = 0 of this chart.
            Gr.DrawLine(System.Drawing.Pens.Black, 0, CSng(globPoint.Y), CSng(hsb2FIntervalGraph.Width - hsb2FIntervalGraph.Width / 10), CSng(globPoint.Y))
            Gr.Dispose()
        End If

        Clicked = y IsNot Nothing

    End Sub

    Private Sub cht2FIntervalGraph1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cht2FIntervalGraph1.MouseMove
        Dim chart As dotnetCHARTING.WinForms.Chart = CType(sender, dotnetCHARTING.WinForms.Chart)
        Dim myPoint As System.Drawing.Point = chart.PointToClient(System.Windows.Forms.Cursor.Position)
        Dim str As String
        Dim y As Object
        Dim value As Double
        Dim pColor As System.Drawing.Color
        Dim Gr As System.Drawing.Graphics

        Dim freeBrush1 As System.Drawing.SolidBrush

        str = myPoint.X.ToString + "," + myPoint.Y.ToString
        y = chart.YAxis.GetValueAtY(str)
        value = Convert.ToDouble(y)
        ' The split cursor shows over the chart whether or not a drag is under way.
        cht2FIntervalGraph1.Cursor = System.Windows.Forms.Cursors.HSplit

        ' During a drag over the plot, both charts are refreshed to erase earlier guide lines,
        ' then the start line and a line at the current row are drawn again on this chart.
        If Clicked Then
            If y Is Nothing = False Then
                pColor = System.Drawing.Color.FromArgb(50, System.Drawing.Color.LightBlue)
                freeBrush1 = New System.Drawing.SolidBrush(pColor)
                cht2FIntervalGraph1.RefreshChart()
                cht2FIntervalGraph2.RefreshChart()
                Gr = chart.CreateGraphics
                Gr.DrawLine(System.Drawing.Pens.Black, CSng(hsb2FIntervalGraph.Width / 10 + 15), CSng(globPoint.Y), CSng(hsb2FIntervalGraph.Width - hsb2FIntervalGraph.Width / 10), CSng(globPoint.Y))
                Gr.DrawLine(System.Drawing.Pens.Black, CSng(hsb2FIntervalGraph.Width / 10 + 15), CSng(myPoint.Y), CSng(hsb2FIntervalGraph.Width - hsb2FIntervalGraph.Width / 10), CSng(myPoint.Y))
                Gr.Dispose()
                freeBrush1.Dispose()
            End If
        End If
    End Sub
    Private Sub cht2FIntervalGraph2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cht2FIntervalGraph2.MouseMove
        Dim chart As dotnetCHARTING.WinForms.Chart = CType(sender, dotnetCHARTING.WinForms.Chart)
        Dim myPoint As System.Drawing.Point = chart.PointToClient(System.Windows.Forms.Cursor.Position)
        Dim str As String
        Dim y As Object
        Dim value As Double
        Dim pColor As System.Drawing.Color
        Dim Gr As System.Drawing.Graphics

        Dim freeBrush1 As System.Drawing.SolidBrush

        str = myPoint.X.ToString + "," + myPoint.Y.ToString
        y = chart.YAxis.GetValueAtY(str)
        value = Convert.ToDouble(y)
        cht2FIntervalGraph2.Cursor = System.Windows.Forms.Cursors.HSplit

        If Clicked Then
            If y Is Nothing = False Then
                pColor = System.Drawing.Color.FromArgb(50, System.Drawing.Color.LightBlue)
                freeBrush1 = New System.Drawing.SolidBrush(pColor)
                cht2FIntervalGraph1.RefreshChart()
                cht2FIntervalGraph2.RefreshChart()
                Gr = chart.CreateGraphics
                ' Same redraw as chart 1, with lines starting at x = 0.
                Gr.DrawLine(System.Drawing.Pens.Black, 0, CSng(globPoint.Y), CSng(hsb2FIntervalGraph.Width - hsb2FIntervalGraph.Width / 10), CSng(globPoint.Y))
                Gr.DrawLine(System.Drawing.Pens.Black, 0, CSng(myPoint.Y), CSng(hsb2FIntervalGraph.Width - hsb2FIntervalGraph.Width / 10), CSng(myPoint.Y))
                Gr.Dispose()
                freeBrush1.Dispose()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Ends a zoom drag: applies the dragged range to both charts and mirrors it in the spin boxes.
    ''' </summary>
    Private Sub cht2FIntervalGraph1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cht2FIntervalGraph1.MouseUp
        ' A press outside the plot never set Clicked, so its release does nothing.
        If Not Clicked Then Exit Sub
        Dim chart As dotnetCHARTING.WinForms.Chart = CType(sender, dotnetCHARTING.WinForms.Chart)
        Dim myPoint As System.Drawing.Point
        Dim str As String
        Dim y As Object
        Dim value As Double
        Dim chartdata

        ' Fresh series are built first and swapped in after the axis change, so the zoomed charts
        ' also show current data.
        chartdata = get2FIntervalGraphData()
        myPoint = chart.PointToClient(System.Windows.Forms.Cursor.Position)
        str = myPoint.X.ToString + "," + myPoint.Y.ToString
        ' Mouse capture sends the release to the chart where the drag began, so a release beyond
        ' that chart finds no plot value and glob2 becomes 0.
        y = chart.YAxis.GetValueAtY(str)
        value = Convert.ToDouble(y)
        glob2 = CSng(value)

        ' Comparing the two values keeps Minimum below Maximum whichever way the drag went. A
        ' release off the plot, or a click without movement, keeps the range.
        If y Is Nothing Then
        ElseIf glob < glob2 Then
            cht2FIntervalGraph1.YAxis.Minimum = glob
            cht2FIntervalGraph1.YAxis.Maximum = glob2
            cht2FIntervalGraph2.YAxis.Minimum = glob
            cht2FIntervalGraph2.YAxis.Maximum = glob2
        ElseIf glob2 < glob Then
            cht2FIntervalGraph1.YAxis.Minimum = glob2
            cht2FIntervalGraph1.YAxis.Maximum = glob
            cht2FIntervalGraph2.YAxis.Minimum = glob2
            cht2FIntervalGraph2.YAxis.Maximum = glob
        End If

        Me.cht2FIntervalGraph1.Focus()
        Me.cht2FIntervalGraph2.Focus()
        ' Clicked is still True here, so the ValueChanged handlers skip these writes. The values
        ' must lie within the controls' bounds, so the bounds those handlers narrow are opened
        ' first.
        nudMaxY.Minimum = nudMinY.Minimum
        nudMinY.Maximum = nudMaxY.Maximum
        nudMinY.Value = CDec(cht2FIntervalGraph1.YAxis.Minimum)
        nudMaxY.Value = CDec(cht2FIntervalGraph1.YAxis.Maximum)

        cht2FIntervalGraph1.YAxis.Markers.Clear()
        cht2FIntervalGraph2.YAxis.Markers.Clear()

        ' chartdata(1) always goes to chart 1 and chartdata(2) to chart 2, whichever chart carried
        ' the drag.
        cht2FIntervalGraph1.SeriesCollection.Clear()
        cht2FIntervalGraph2.SeriesCollection.Clear()
        cht2FIntervalGraph1.SeriesCollection.Add(chartdata(1))
        cht2FIntervalGraph2.SeriesCollection.Add(chartdata(2))

        cht2FIntervalGraph1.RefreshChart()
        cht2FIntervalGraph2.RefreshChart()

        ' Dropping the flag ends the drag; MouseMove stops drawing and the spin boxes react to
        ' changes again.
        Clicked = False
        am2 = Nothing
    End Sub

    Private Sub cht2FIntervalGraph2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cht2FIntervalGraph2.MouseUp
        ' Same release handling as chart 1.
        If Not Clicked Then Exit Sub
        Dim chart As dotnetCHARTING.WinForms.Chart = CType(sender, dotnetCHARTING.WinForms.Chart)
        Dim myPoint As System.Drawing.Point
        Dim str As String
        Dim y As Object
        Dim value As Double

        Dim chartdata
        chartdata = get2FIntervalGraphData()
        myPoint = chart.PointToClient(System.Windows.Forms.Cursor.Position)
        str = myPoint.X.ToString + "," + myPoint.Y.ToString
        y = chart.YAxis.GetValueAtY(str)
        value = Convert.ToDouble(y)
        glob2 = CSng(value)

        ' Off the plot the range stays; otherwise the smaller of the two values becomes the
        ' minimum on both charts.
        If y Is Nothing Then
        ElseIf glob < glob2 Then
            cht2FIntervalGraph1.YAxis.Minimum = glob
            cht2FIntervalGraph1.YAxis.Maximum = glob2
            cht2FIntervalGraph2.YAxis.Minimum = glob
            cht2FIntervalGraph2.YAxis.Maximum = glob2
        ElseIf glob2 < glob Then
            cht2FIntervalGraph1.YAxis.Minimum = glob2
            cht2FIntervalGraph1.YAxis.Maximum = glob
            cht2FIntervalGraph2.YAxis.Minimum = glob2
            cht2FIntervalGraph2.YAxis.Maximum = glob
        End If

        Me.cht2FIntervalGraph1.Focus()
        Me.cht2FIntervalGraph2.Focus()
        ' Bounds are widened before the values are written, as in chart 1's release.
        nudMaxY.Minimum = nudMinY.Minimum
        nudMinY.Maximum = nudMaxY.Maximum
        nudMinY.Value = CDec(cht2FIntervalGraph1.YAxis.Minimum)
        nudMaxY.Value = CDec(cht2FIntervalGraph1.YAxis.Maximum)

        cht2FIntervalGraph1.YAxis.Markers.Clear()
        cht2FIntervalGraph2.YAxis.Markers.Clear()

        cht2FIntervalGraph1.SeriesCollection.Clear()
        cht2FIntervalGraph2.SeriesCollection.Clear()
        cht2FIntervalGraph1.SeriesCollection.Add(chartdata(1))
        cht2FIntervalGraph2.SeriesCollection.Add(chartdata(2))

        cht2FIntervalGraph1.RefreshChart()
        cht2FIntervalGraph2.RefreshChart()

        Clicked = False
        am2 = Nothing
    End Sub

    Private Sub cmdResetZoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdResetZoom.Click
        'minY
        cht2FIntervalGraph1.YAxis.Minimum = glob_min
        'maxY
        cht2FIntervalGraph1.YAxis.Maximum = glob_max
        'minY
        cht2FIntervalGraph2.YAxis.Minimum = glob_min
        'maxY
        cht2FIntervalGraph2.YAxis.Maximum = glob_max

        ' Clicked is False here, so each change raises its handler: setting the minimum to -20
        ' narrows nudMinY.Maximum to the current maximum and reapplies the old top to both axes,
        ' then setting the maximum to 20 restores the top. A spin box already at its target raises
        ' no event.
        nudMinY.Value = CDec(cht2FIntervalGraph1.YAxis.Minimum)
        nudMinY.Value = CDec(cht2FIntervalGraph2.YAxis.Minimum)

        nudMaxY.Value = CDec(glob_max)

        ' The bounds narrowed by those handlers are reopened to the full default range last.
        nudMinY.Minimum = CDec(glob_min)
        nudMinY.Maximum = CDec(glob_max)
        nudMaxY.Minimum = CDec(glob_min)
        nudMaxY.Maximum = CDec(glob_max)

        cht2FIntervalGraph1.RefreshChart()
        cht2FIntervalGraph2.RefreshChart()
    End Sub

    ''' <summary>
    ''' Replaces each chart's series with a newly built set and redraws it; the axis range is left
    ''' unchanged.
    ''' </summary>
    Private Sub WindowUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WindowUpdate.Click
        Dim chartdata
        chartdata = get2FIntervalGraphData()

        cht2FIntervalGraph1.SeriesCollection.Clear()
        cht2FIntervalGraph1.SeriesCollection.Add(chartdata(1))
        cht2FIntervalGraph1.RefreshChart()

        cht2FIntervalGraph2.SeriesCollection.Clear()
        cht2FIntervalGraph2.SeriesCollection.Add(chartdata(2))
        cht2FIntervalGraph2.RefreshChart()
    End Sub

    Private Sub nudMaxY_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudMaxY.ValueChanged
        Dim chartdata
        ' Skipped during a drag, whose MouseUp writes the spin boxes itself, and during Load.
        If Not Clicked And Not FirstOpen Then
            chartdata = get2FIntervalGraphData()

            cht2FIntervalGraph1.SeriesCollection.Clear()
            cht2FIntervalGraph1.SeriesCollection.Add(chartdata(1))
            cht2FIntervalGraph2.SeriesCollection.Clear()
            cht2FIntervalGraph2.SeriesCollection.Add(chartdata(2))

            ' The maximum's lower bound follows the minimum's value so the two cannot cross; e.g.
            ' with the minimum at -5, nudMaxY cannot go below -5.
            nudMaxY.Minimum = nudMinY.Value

            ' Both axes take the spin-box pair, keeping the two charts on one range.
            cht2FIntervalGraph1.YAxis.Minimum = nudMinY.Value
            cht2FIntervalGraph1.YAxis.Maximum = nudMaxY.Value
            cht2FIntervalGraph1.RefreshChart()
            cht2FIntervalGraph2.YAxis.Minimum = nudMinY.Value
            cht2FIntervalGraph2.YAxis.Maximum = nudMaxY.Value
            cht2FIntervalGraph2.RefreshChart()
        End If

    End Sub

    Private Sub nudMinY_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudMinY.ValueChanged
        Dim chartdata

        If Not Clicked And Not FirstOpen Then
            chartdata = get2FIntervalGraphData()
            cht2FIntervalGraph1.SeriesCollection.Clear()
            cht2FIntervalGraph1.SeriesCollection.Add(chartdata(1))
            cht2FIntervalGraph2.SeriesCollection.Clear()
            cht2FIntervalGraph2.SeriesCollection.Add(chartdata(2))

            ' Mirror of the maximum's handler: the minimum cannot rise above the current maximum,
            ' e.g. 8 when the maximum shows 8.
            nudMinY.Maximum = nudMaxY.Value

            cht2FIntervalGraph1.YAxis.Minimum = nudMinY.Value
            cht2FIntervalGraph1.YAxis.Maximum = nudMaxY.Value
            cht2FIntervalGraph1.RefreshChart()
            cht2FIntervalGraph2.YAxis.Minimum = nudMinY.Value
            cht2FIntervalGraph2.YAxis.Maximum = nudMaxY.Value
            cht2FIntervalGraph2.RefreshChart()
        End If

    End Sub

End Class
