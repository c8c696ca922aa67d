' Plots, for up to five drivers chosen in the combo boxes, each driver's interval to the car ahead
' over every driven lap, and lets the user zoom the Y axis. Zooming works either by dragging
' between two heights on the chart or through the min and max number boxes. getIntervalGraphData
' rebuilds the series from the shared Data array for every redraw; WindowUpdate's click is the
' common refresh path, used on activation and after the next-to button fills the combos. A drag
' runs MouseDown (stores the start value in glob and sets Clicked), then MouseMove (preview
' lines), then MouseUp (sets the axis range and syncs the number boxes). Clicked and FirstOpen
' keep the number box handlers quiet while code sets their values, and Move and Resize store the
' window geometry in lastSizeIntervalGraph for the next open.
Partial Public Class frmIntervalGraph
    ''' <summary>
    ''' Y value where the current drag began; it is also the axis minimum the chart Load applies,
    ''' and its start value equals glob_min.
    ''' </summary>
    Private glob As Single = -10
    Private glob2 As Single
    ''' <summary>
    ''' glob_min and glob_max give the range that reset restores and the widest limits of both
    ''' number boxes.
    ''' </summary>
    Private glob_min As Single = -10
    Private glob_max As Single = 20
    ''' <summary>
    ''' Client pixel of the press; its Y is redrawn as the fixed line of the drag preview.
    ''' </summary>
    Private globPoint As Point
    Private am1 As dotnetCHARTING.WinForms.AxisMarker
    Private am2 As dotnetCHARTING.WinForms.AxisMarker
    Private Clicked As Boolean
    ''' <summary>
    ''' Stays True until form Load finishes, so the ValueChanged, Move and Resize handlers ignore
    ''' the setup changes made during Load.
    ''' </summary>
    Private FirstOpen As Boolean = True

    ''' <summary>
    ''' Builds one series per combo box with the interval to the car ahead on every driven lap.
    ''' Combo index i stands for driver i + 1.
    ''' </summary>
    Public Function getIntervalGraphData() As dotnetCHARTING.WinForms.SeriesCollection
        Dim lSeriesCollection As New dotnetCHARTING.WinForms.SeriesCollection
        Dim lComboNo, lLap, lDriver As Integer
        Dim lInterval As String

        For lComboNo = 1 To 5
            ' The combos are found by name, cmbIntervalGraph1 to cmbIntervalGraph5; with no
            ' selection SelectedIndex is -1, so lDriver is 0.
            lDriver = CType(Me.Controls("cmbIntervalGraph" & lComboNo.ToString), ComboBox).SelectedIndex + 1
            Dim lSeries As dotnetCHARTING.WinForms.Series = DriverSeries(lDriver)
            For lLap = 1 To LapNo
                Dim lElement As New dotnetCHARTING.WinForms.Element
                ' Element names "L 1", "L 2", and so on label the X axis by lap.
                lElement.Name = "L " & lLap.ToString
                ' Text without a number, such as a lapped "1L" or an empty lap, plots as 0.
                lInterval = Data(lDriver, lLap, 5)
                CommaToPoint(lInterval)
                If IsNumeric(lInterval) Then
                    ' Val reads only a period as the decimal separator, so "2.75" gives 2.75.
                    lElement.YValue = Val(lInterval)
                Else
                    lElement.YValue = 0
                End If
                lSeries.Elements.Add(lElement)
            Next
            lSeriesCollection.Add(lSeries)
        Next

        Return lSeriesCollection
    End Function

#Region "Selected Point and Draw Line Code Methods"
    Private Sub chtIntervalGraph_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chtIntervalGraph.MouseDown

        Dim lGraph As dotnetCHARTING.WinForms.Chart
        Dim lPoint As System.Drawing.Point
        Dim lGraphics As System.Drawing.Graphics
        Dim lNewYValue As Object
        Dim lXValue As Object

        lGraph = DirectCast(sender, dotnetCHARTING.WinForms.Chart)

        ' The chart's value lookups take the client point as an "x,y" string, such as "240,118".
        lPoint = lGraph.PointToClient(Cursor.Position)
        Dim lXY As String = lPoint.X.ToString & "," & lPoint.Y.ToString
        lNewYValue = lGraph.YAxis.GetValueAtY(lXY)
        lXValue = lGraph.XAxis.GetValueAtX(lXY)

        ' CDbl turns Nothing into 0, so the null test below must use the raw object, not these
        ' doubles.
        Dim lNewYValuedbl As Double = CDbl(lNewYValue)
        Dim lXValuedbl As Double = CDbl(lXValue)

        glob = lNewYValuedbl

        globPoint = lPoint

        If lNewYValue IsNot Nothing Then
            lGraphics = lGraph.CreateGraphics
            ' The line spans from a tenth of the width plus 15 px to a tenth in from the right; a
            ' width of 1000 gives x from 115 to 900. It is drawn straight onto the control, so the
            ' next repaint erases it.
            lGraphics.DrawLine(System.Drawing.Pens.Black, CSng(chtIntervalGraph.Width / 10 + 15), globPoint.Y, CSng(chtIntervalGraph.Width - chtIntervalGraph.Width / 10), globPoint.Y)
            lGraphics.Dispose()
        End If

        ' While Clicked is True, the number box handlers skip their redraw and MouseMove draws the
        ' drag preview. A press off the plot has no value and starts no drag.
        Clicked = lNewYValue IsNot Nothing

    End Sub

    Private Sub chtIntervalGraph_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles chtIntervalGraph.Load
        Dim seriesNeu As dotnetCHARTING.WinForms.SeriesCollection

        Dim title As String = ""

        chtIntervalGraph.Application = "YOUR_DOTNETCHARTING_LICENSE_KEY"
        chtIntervalGraph.Type = dotnetCHARTING.WinForms.ChartType.Combo

        ' Initial size only; the form's Resize handler later sets the chart size again from the
        ' form size.
        chtIntervalGraph.Width = Me.Width - 150
        chtIntervalGraph.Height = Me.Height - 80

        chtIntervalGraph.TempDirectory = "temp"
        chtIntervalGraph.Use3D = False

        chtIntervalGraph.ChartAreaLayout.Mode = dotnetCHARTING.WinForms.ChartAreaLayoutMode.OptimizeLabelPlacement

        chtIntervalGraph.DefaultSeries.Type = dotnetCHARTING.WinForms.SeriesType.Spline
        chtIntervalGraph.DefaultSeries.Line.Width = 3
        chtIntervalGraph.DefaultElement.Marker.Visible = True

        chtIntervalGraph.LegendBox.Template = "%icon %name"
        chtIntervalGraph.LegendBox.Visible = True
        chtIntervalGraph.LegendBox.Orientation = dotnetCHARTING.WinForms.Orientation.Top

        chtIntervalGraph.ChartAreaSpacing = 0

        chtIntervalGraph.ChartArea.Label.Text = title
        seriesNeu = getIntervalGraphData()
        chtIntervalGraph.SeriesCollection.Add(seriesNeu)

        chtIntervalGraph.XAxis.TimeScaleLabels.RangeMode = dotnetCHARTING.WinForms.TimeScaleLabelRangeMode.Auto
        chtIntervalGraph.XAxis.TimeScaleLabels.Mode = dotnetCHARTING.WinForms.TimeScaleLabelMode.FullWithIncrementals
        chtIntervalGraph.XAxis.TimeScaleLabels.DayTick.Label.Text = ""
        chtIntervalGraph.XAxis.DefaultTick.Label.Font = New System.Drawing.Font("Arial", 8, Drawing.FontStyle.Bold)
        chtIntervalGraph.XAxis.Orientation = dotnetCHARTING.WinForms.Orientation.Left

        ' glob still holds its start value at this point, so the first range is -10 to 20, the
        ' same as the reset range.
        chtIntervalGraph.YAxis.Minimum = glob
        chtIntervalGraph.YAxis.Maximum = glob_max

    End Sub

    Private Sub chtIntervalGraph_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chtIntervalGraph.MouseMove
        Dim lGraph As dotnetCHARTING.WinForms.Chart
        Dim lPoint As System.Drawing.Point
        Dim lNewYValue As Object
        Dim lGraphics As System.Drawing.Graphics
        Dim lMouseMoveColour As Color
        Dim lMouseMoveBrush As SolidBrush

        lGraph = DirectCast(sender, dotnetCHARTING.WinForms.Chart)

        lPoint = lGraph.PointToClient(Cursor.Position)
        Dim lXY As String = lPoint.X.ToString & "," & lPoint.Y.ToString
        lNewYValue = lGraph.YAxis.GetValueAtY(lXY)
        Dim lNewYValuedbl As Double = CDbl(lNewYValue)

        ' The split cursor shows over the whole chart, whether or not a drag is active.
        chtIntervalGraph.Cursor = Cursors.HSplit

        If Clicked = True Then
            If lNewYValue IsNot Nothing Then
                lMouseMoveColour = Color.FromArgb(50, Color.LightBlue)
                lMouseMoveBrush = New SolidBrush(lMouseMoveColour)
                ' The refresh wipes the previous preview pair before the start line and the
                ' current line are drawn again.
                chtIntervalGraph.RefreshChart()
                lGraphics = lGraph.CreateGraphics
                lGraphics.DrawLine(System.Drawing.Pens.Black, CSng(chtIntervalGraph.Width / 10 + 15), globPoint.Y, CSng(chtIntervalGraph.Width - chtIntervalGraph.Width / 10), globPoint.Y)
                lGraphics.DrawLine(System.Drawing.Pens.Black, CSng(chtIntervalGraph.Width / 10 + 15), lPoint.Y, CSng(chtIntervalGraph.Width - chtIntervalGraph.Width / 10), lPoint.Y)
                lGraphics.Dispose()
                lMouseMoveBrush.Dispose()
            End If
        End If
    End Sub

    Private Sub chtIntervalGraph_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chtIntervalGraph.MouseUp
        ' Only a drag that started on the plot area is finished here.
        If Clicked = False Then Exit Sub
        Dim lGraph As dotnetCHARTING.WinForms.Chart
        Dim lPoint As System.Drawing.Point

        lGraph = DirectCast(sender, dotnetCHARTING.WinForms.Chart)

        ' The series are rebuilt before the axis changes and swapped in below, so the redraw uses
        ' current lap data.
        Dim seriesNeu As dotnetCHARTING.WinForms.SeriesCollection = getIntervalGraphData()

        lPoint = lGraph.PointToClient(Cursor.Position)
        Dim lXY As String = lPoint.X.ToString & "," & lPoint.Y.ToString
        Dim lNewYValue As Object = lGraph.YAxis.GetValueAtY(lXY)

        Dim lNewYValuedbl As Double = CDbl(lNewYValue)
        glob2 = lNewYValuedbl

        ' Whichever way the user dragged, the smaller value becomes the minimum. A release off the
        ' plot, or equal values from a click without a drag, keep the range.
        If lNewYValue Is Nothing Then
        ElseIf glob < glob2 Then
            chtIntervalGraph.YAxis.Minimum = glob
            chtIntervalGraph.YAxis.Maximum = glob2
        ElseIf glob2 < glob Then
            chtIntervalGraph.YAxis.Minimum = glob2
            chtIntervalGraph.YAxis.Maximum = glob
        End If
        ' The chart takes focus away from any number box the user may have been editing.
        chtIntervalGraph.Focus()

        ' Clicked is still True here, so these assignments do not fire the ValueChanged redraw.
        ' Each value must lie inside that box's Minimum..Maximum, so the bounds that the handlers
        ' narrow are opened first.
        nudMaxY.Minimum = nudMinY.Minimum
        nudMinY.Maximum = nudMaxY.Maximum
        nudMinY.Value = chtIntervalGraph.YAxis.Minimum
        nudMaxY.Value = chtIntervalGraph.YAxis.Maximum

        ' Clears any Y axis markers before the chart is redrawn.
        chtIntervalGraph.YAxis.Markers.Clear()

        chtIntervalGraph.SeriesCollection.Clear()
        chtIntervalGraph.SeriesCollection.Add(seriesNeu)

        chtIntervalGraph.RefreshChart()

        ' Reset only after the number boxes are updated, which keeps their handlers from redrawing
        ' twice.
        Clicked = False
        am2 = Nothing


    End Sub

#End Region

    Private Sub frmIntervalGraph_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Each activation rebuilds the series, so laps added while the form was in the background
        ' appear.
        Me.WindowUpdate.PerformClick()
    End Sub

    Private Sub frmIntervalGraph_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Clicked = False

        ' Slot 4 counts saved geometry updates; 0 means nothing has been saved since startup, so
        ' the size comes from the MDI parent.
        If lastSizeIntervalGraph(4) = 0 Then
            Me.Width = mdiRaceAlyzer.Width - 100
            Me.Height = mdiRaceAlyzer.Height - 130
        Else
            Me.Top = lastSizeIntervalGraph(0)
            Me.Left = lastSizeIntervalGraph(1)
            Me.Width = lastSizeIntervalGraph(2)
            Me.Height = lastSizeIntervalGraph(3)
        End If

        ' FirstOpen is still True here, so these assignments do not run the ValueChanged handlers.
        nudMinY.Value = chtIntervalGraph.YAxis.Minimum
        nudMaxY.Value = glob_max

        nudMinY.Minimum = glob_min
        nudMinY.Maximum = glob_max

        nudMaxY.Minimum = glob_min
        nudMaxY.Maximum = glob_max

        ' Every combo gets the same list in the order of k, so combo index k - 1 matches driver k
        ' as getIntervalGraphData expects; the list stops at the first empty name.
        For i As Long = 1 To 5
            For k As Integer = 1 To MaxNoDriver
                If DriverNames(2, k) = Nothing Then
                    Exit For
                Else
                    CType(Me.Controls("cmbIntervalGraph" & i.ToString), ComboBox).Items.Add(DriverNames(2, k))
                End If
            Next
        Next
        FirstOpen = False


    End Sub

    Private Sub cmdResetZoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdResetZoom.Click

        ' Restores -10 to 20 and reopens both boxes' limits. Setting the box values can run their
        ' handlers, which narrow the opposite limits, so the lines after them widen those limits
        ' again.
        chtIntervalGraph.YAxis.Minimum = glob_min
        chtIntervalGraph.YAxis.Maximum = glob_max

        nudMinY.Value = chtIntervalGraph.YAxis.Minimum
        nudMaxY.Value = glob_max

        nudMinY.Minimum = glob_min
        nudMinY.Maximum = glob_max

        nudMaxY.Minimum = glob_min
        nudMaxY.Maximum = glob_max

        chtIntervalGraph.RefreshChart()

    End Sub

    Private Sub WindowUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WindowUpdate.Click

        ' Shared refresh path for Activated and the next-to button: the axis range is kept and
        ' only the data is replaced.
        Dim seriesNeu As dotnetCHARTING.WinForms.SeriesCollection = getIntervalGraphData()

        chtIntervalGraph.SeriesCollection.Clear()
        chtIntervalGraph.SeriesCollection.Add(seriesNeu)

        chtIntervalGraph.RefreshChart()

    End Sub

    Private Sub nudMaxY_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudMaxY.ValueChanged
        If Clicked = False And FirstOpen = False Then
            Dim seriesNeu As dotnetCHARTING.WinForms.SeriesCollection = getIntervalGraphData()

            chtIntervalGraph.SeriesCollection.Clear()
            chtIntervalGraph.SeriesCollection.Add(seriesNeu)

            ' Keeps the max box from going below the min box; with min at 2, the max box cannot be
            ' set under 2.
            nudMaxY.Minimum = nudMinY.Value

            chtIntervalGraph.YAxis.Minimum = nudMinY.Value
            chtIntervalGraph.YAxis.Maximum = nudMaxY.Value
            chtIntervalGraph.RefreshChart()
        End If
    End Sub

    Private Sub nudMinY_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudMinY.ValueChanged
        If Clicked = False And FirstOpen = False Then
            Dim seriesNeu As dotnetCHARTING.WinForms.SeriesCollection = getIntervalGraphData()

            chtIntervalGraph.SeriesCollection.Clear()
            chtIntervalGraph.SeriesCollection.Add(seriesNeu)
            ' Mirror of the max handler: the min box cannot go above the current max.
            nudMinY.Maximum = nudMaxY.Value


            chtIntervalGraph.YAxis.Minimum = nudMinY.Value
            chtIntervalGraph.YAxis.Maximum = nudMaxY.Value

            chtIntervalGraph.RefreshChart()
        End If
    End Sub

    Private Sub frmIntervalGraph_Move(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Move
        ' Only the normal window state is saved, so a maximized or minimized size is never
        ' restored; the count in slot 4 becomes non-zero, which makes the next Load restore this
        ' geometry.
        If FirstOpen = False And Me.WindowState = FormWindowState.Normal Then
            lastSizeIntervalGraph(0) = Me.Top
            lastSizeIntervalGraph(1) = Me.Left
            lastSizeIntervalGraph(2) = Me.Width
            lastSizeIntervalGraph(3) = Me.Height
            lastSizeIntervalGraph(4) = lastSizeIntervalGraph(4) + 1
        End If
    End Sub

    Private Sub frmIntervalGraph_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The chart leaves about 85 px on the right for the column of labels, number boxes and the
        ' reset button at Width - 70.
        chtIntervalGraph.Width = Me.Width - 85
        chtIntervalGraph.Height = Me.Height - 80
        lblMaximum.Left = Me.Width - 70
        lblMinimum.Left = Me.Width - 70
        lblMinimum.Top = Me.Height - 80
        nudMaxY.Left = Me.Width - 70
        nudMinY.Left = Me.Width - 70
        nudMinY.Top = Me.Height - 62
        cmdResetZoom.Left = Me.Width - 76
        ' Keeps the reset button vertically centred, 13 px above the middle of the form.
        cmdResetZoom.Top = Me.Height / 2 - 13
        If FirstOpen = False And Me.WindowState = FormWindowState.Normal Then
            lastSizeIntervalGraph(0) = Me.Top
            lastSizeIntervalGraph(1) = Me.Left
            lastSizeIntervalGraph(2) = Me.Width
            lastSizeIntervalGraph(3) = Me.Height
            lastSizeIntervalGraph(4) = lastSizeIntervalGraph(4) + 1
        End If
    End Sub

    Private Sub cmdIntervalNextTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIntervalNextTo.Click

        Dim lPositions(4) As Integer

        ' Combo 1 holds the reference driver; its index i stands for driver i + 1.
        Dim i As Integer = cmbIntervalGraph1.SelectedIndex
        If i < 0 Then Exit Sub
        ' Field 2 of the current lap is the race position; 0 means the driver is out.
        Dim lPosition As Integer = Data(i + 1, LapNo, 2)

        If lPosition = 0 Then
            MsgBox("driver is out of race!", MsgBoxStyle.Information)
            Exit Sub
        ElseIf lPosition = 1 Then
            For k As Long = 1 To 4
                lPositions(k) = k + 1
            Next
        ElseIf lPosition = 2 Then
            lPositions(1) = 1
            lPositions(2) = 3
            lPositions(3) = 4
            lPositions(4) = 5
        Else
            lPositions(1) = lPosition - 2
            lPositions(2) = lPosition - 1
            lPositions(3) = lPosition + 1
            lPositions(4) = lPosition + 2
        End If
        Dim j As Long
        For lComboNo As Long = 2 To 5
            ' The combo is cleared first, so a position no driver holds, such as the places behind
            ' the last car, leaves it empty.
            CType(Me.Controls("cmbIntervalGraph" & lComboNo.ToString), ComboBox).SelectedIndex = -1

            ' Every driver is checked against the wanted position; if more than one matches, the
            ' last match stays selected.
            For j = 1 To MaxNoDriver
                If CInt(Data(j, LapNo, 2)) = lPositions(lComboNo - 1) Then
                    CType(Me.Controls("cmbIntervalGraph" & lComboNo.ToString), ComboBox).SelectedIndex = j - 1
                End If
            Next
        Next

        ' Selection changes alone do not redraw, so the shared refresh is triggered here.
        Me.WindowUpdate.PerformClick()

    End Sub

End Class
