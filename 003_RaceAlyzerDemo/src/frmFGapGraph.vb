' Plots, for up to five drivers picked in combo boxes, each driver's gap to the leader over every
' lap of the race, and lets the user zoom the vertical axis by dragging on the chart or with two
' numeric boxes. getGapGraphData builds the series from the shared lap tables; activation,
' WindowUpdate, mouse release and the numeric boxes each rebuild it and replace the chart's
' collection. A drag runs MouseDown, then MouseMove, then MouseUp, sharing glob, globPoint and
' Clicked. FirstOpen holds off box-driven reloads and geometry saving until form Load ends, and
' lastSizeFGapGraph keeps the form's last position and size for the next opening.
Option Explicit On 

Public Class frmFGapGraph

    ''' <summary>
    ''' Y value under the mouse press; before any press its -10 is the axis Minimum set on chart
    ''' Load.
    ''' </summary>
    Dim glob As Single = -10
    ''' <summary>
    ''' Y value under the mouse release, paired with glob in MouseUp.
    ''' </summary>
    Dim glob2 As Single
    ''' <summary>
    ''' glob_min and glob_max bound both numeric boxes; reset zoom shows glob_min + 50 to glob_max,
    ''' that is -50 to 20.
    ''' </summary>
    Dim glob_min As Single = -100
    Dim glob_max As Single = 20
    Dim globPoint As Point
    Dim am1, am2 As dotnetCHARTING.WinForms.AxisMarker
    ''' <summary>
    ''' True from a press on the plot until the release; while set, both ValueChanged handlers
    ''' return at once.
    ''' </summary>
    Dim Clicked As Boolean
    ''' <summary>
    ''' Stays True until form Load ends, so box values set during Load do not reload data, and
    ''' Move/Resize during opening do not store geometry.
    ''' </summary>
    Dim FirstOpen As Boolean = True

    ''' <summary>
    ''' Builds a fresh collection with one series per combo box, each element a lap of that driver's
    ''' gap from Data2, after calling CalcRemainingLaps.
    ''' </summary>
    Public Function getGapGraphData() As dotnetCHARTING.WinForms.SeriesCollection
        Dim sc As New dotnetCHARTING.WinForms.SeriesCollection
        Dim counter, lap, driver As Integer
        Dim raceLaps As Integer
        Dim gapText As String

        Call CalcRemainingLaps()
        ' Every lap of the race is plotted, the driven ones and the predicted ones.
        raceLaps = Val(mdiRaceAlyzer.txtRaceLaps.Text)

        For counter = 1 To 5
            ' Box index i maps to driver i + 1; an unselected box has index -1, which gives driver
            ' 0.
            driver = CType(Controls("cmbFGapGraph" + counter.ToString), ComboBox).SelectedIndex + 1
            Dim series As dotnetCHARTING.WinForms.Series = DriverSeries(driver)
            ' Below five driven laps there is no prediction: no series, only the label.
            If LapNo >= 5 Then
                lblNotEnoughLaps.Visible = False
                For lap = 1 To raceLaps
                    Dim element As New dotnetCHARTING.WinForms.Element
                    ' Element names such as "L 7" for lap 7 become the category labels along the X
                    ' axis.
                    element.Name = "L " & lap.ToString
                    ' The gap behind the leader plots below 0; a value without a number plots as 0.
                    gapText = Data2(driver, lap, 4)
                    CommaToPoint(gapText)
                    If IsNumeric(gapText) Then
                        ' For example a gap of "3.5" plots at -3.5, so the leader sits at 0 at the
                        ' top.
                        element.YValue = -Val(gapText)
                    Else
                        element.YValue = 0
                    End If
                    series.Elements.Add(element)
                Next
                sc.Add(series)
            Else
                lblNotEnoughLaps.Visible = True
            End If
        Next

        Return sc
    End Function

   
    ''' <summary>
    ''' Reads the cursor in chart client coordinates and asks the Y axis for its value at that
    ''' pixel, passed as an "x,y" string.
    ''' </summary>
    Private Sub chtFGapGraph_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chtFGapGraph.MouseDown
        Dim chart As dotnetCHARTING.WinForms.Chart = DirectCast(sender, dotnetCHARTING.WinForms.Chart)
        Dim mousepoint As Point = chart.PointToClient(Cursor.Position)

        Dim pointStr As String = mousepoint.X.ToString & "," & mousepoint.Y.ToString
        Dim objyvalue As Object = chart.YAxis.GetValueAtY(pointStr)
        Dim objxvalue As Object = chart.XAxis.GetValueAtX(pointStr)
        Dim yvalue As Double = Convert.ToDouble(objyvalue)
        Dim xvalue As Double = Convert.ToDouble(objxvalue)
        glob = yvalue
        globPoint = mousepoint
        If Not objyvalue Is Nothing Then
            Dim gr As Graphics = chart.CreateGraphics()
            ' The line spans from a tenth of the width plus 15 to a tenth short of the right edge,
            ' e.g. width 800 gives 95 to 720.
            Dim x1 As Single = chtFGapGraph.Width / 10 + 15
            Dim y1 As Single = globPoint.Y
            Dim x2 As Single = chtFGapGraph.Width - (chtFGapGraph.Width / 10)
            Dim y2 As Single = globPoint.Y
            ' Drawn with CreateGraphics, the line is not part of the chart and disappears at the
            ' next repaint.
            gr.DrawLine(Pens.Black, x1, y1, x2, y2)
            gr.Dispose()
        End If
        ' Off the plot there is no start value, so no drag starts.
        Clicked = Not objyvalue Is Nothing
    End Sub

    ''' <summary>
    ''' Sets the chart's fixed look and its first Y range, glob to glob_max, i.e. -10 to 20.
    ''' </summary>
    Private Sub chtFGapGraph_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chtFGapGraph.Load
        Dim myChartTitle As String = ""

        chtFGapGraph.Application = "YOUR-DOTNETCHARTING-LICENSE-KEY"
        chtFGapGraph.Type = dotnetCHARTING.WinForms.ChartType.Combo
        ' Form Resize later resets the chart to Width - 85, so this size holds only until then.
        chtFGapGraph.Width = Width - 150
        chtFGapGraph.Height = Height - 80
        chtFGapGraph.TempDirectory = "temp"
        chtFGapGraph.Use3D = False

        chtFGapGraph.ChartAreaLayout.Mode = CType(6, dotnetCHARTING.WinForms.ChartAreaLayoutMode)

        chtFGapGraph.DefaultSeries.Type = CType(3, dotnetCHARTING.WinForms.SeriesType)

        chtFGapGraph.DefaultSeries.Line.Width = 3

        chtFGapGraph.DefaultElement.Marker.Visible = True
        chtFGapGraph.LegendBox.Template = "%icon %name"
        chtFGapGraph.LegendBox.Visible = True
        chtFGapGraph.LegendBox.Orientation = CType(3, dotnetCHARTING.WinForms.Orientation)
        chtFGapGraph.ChartAreaSpacing = 0

        chtFGapGraph.ChartArea.Label.Text = myChartTitle

        chtFGapGraph.XAxis.TimeScaleLabels.RangeMode = CType(1, dotnetCHARTING.WinForms.TimeScaleLabelRangeMode)

        chtFGapGraph.XAxis.TimeScaleLabels.Mode = CType(1, dotnetCHARTING.WinForms.TimeScaleLabelMode)
        chtFGapGraph.XAxis.TimeScaleLabels.DayTick.Label.Text = ""
        chtFGapGraph.XAxis.DefaultTick.Label.Font = New Font("Arial", 8, FontStyle.Bold)

        chtFGapGraph.XAxis.Orientation = CType(2, dotnetCHARTING.WinForms.Orientation)
       
        chtFGapGraph.YAxis.Minimum = glob
        chtFGapGraph.YAxis.Maximum = glob_max
    End Sub

    ''' <summary>
    ''' Shows a horizontal split cursor over the chart at all times; only during a drag does it
    ''' redraw the guide lines.
    ''' </summary>
    Private Sub chtFGapGraph_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chtFGapGraph.MouseMove
        Dim chart As dotnetCHARTING.WinForms.Chart = DirectCast(sender, dotnetCHARTING.WinForms.Chart)
        Dim mousepoint As Point = chart.PointToClient(Cursor.Position)

        Dim pointStr As String = mousepoint.X.ToString & "," & mousepoint.Y.ToString
        Dim objyvalue As Object = chart.YAxis.GetValueAtY(pointStr)
        Dim yvalue As Double = Convert.ToDouble(objyvalue)

        chtFGapGraph.Cursor = Cursors.HSplit

        If Clicked = True Then
            If objyvalue Is Nothing Then
                Return
            End If
            Dim c As Color = c.FromArgb(50, Color.LightBlue)
            Dim myBrush As New SolidBrush(c)

            ' Repaints first so the lines from the previous move are erased; otherwise every move
            ' would leave another line behind.
            chtFGapGraph.RefreshChart()
            Dim gr As Graphics = chart.CreateGraphics
            Dim x1 As Single = chtFGapGraph.Width / 10 + 15
            Dim y1 As Single = globPoint.Y
            Dim x2 As Single = chtFGapGraph.Width - (chtFGapGraph.Width / 10)
            Dim y2 As Single = globPoint.Y
            ' The start line stays at the pressed pixel and the second follows the mouse, so the
            ' two bracket the range MouseUp will apply.
            gr.DrawLine(Pens.Black, x1, y1, x2, y2)

            x1 = chtFGapGraph.Width / 10 + 15
            y1 = mousepoint.Y
            x2 = chtFGapGraph.Width - (chtFGapGraph.Width / 10)
            y2 = mousepoint.Y
            gr.DrawLine(Pens.Black, x1, y1, x2, y2)
            gr.Dispose()
            myBrush.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Ends a drag: reloads the series, sets the axis to the pressed and released values, and
    ''' copies the result into the numeric boxes.
    ''' </summary>
    Private Sub chtFGapGraph_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chtFGapGraph.MouseUp
        If Not Clicked Then Exit Sub
        Dim chart As dotnetCHARTING.WinForms.Chart = DirectCast(sender, dotnetCHARTING.WinForms.Chart)
        Dim mousepoint As Point
        ' Data is rebuilt before the axis changes and added to the chart only after the boxes are
        ' synced.
        Dim sc As dotnetCHARTING.WinForms.SeriesCollection = getGapGraphData()

        mousepoint = chart.PointToClient(Cursor.Position)

        Dim pointStr As String = mousepoint.X.ToString & "," & mousepoint.Y.ToString
        Dim objyvalue As Object = chart.YAxis.GetValueAtY(pointStr)
        Dim yvalue As Double = Convert.ToDouble(objyvalue)
        glob2 = yvalue

        ' Orders the two values so Minimum stays below Maximum whichever way the user dragged,
        ' e.g. press at 5 and release at -3 gives -3 to 5. A release off the plot, or a click
        ' without a drag, keeps the range.
        If objyvalue Is Nothing Then
        ElseIf glob < glob2 Then
            chtFGapGraph.YAxis.Minimum = glob
            chtFGapGraph.YAxis.Maximum = glob2
        ElseIf glob2 < glob Then
            chtFGapGraph.YAxis.Minimum = glob2
            chtFGapGraph.YAxis.Maximum = glob
        End If
        chtFGapGraph.Focus()
        ' Clicked is still True here, so the ValueChanged handlers return early and do not reload
        ' the data a second time. Each value must lie within that box's Minimum and Maximum, or
        ' NumericUpDown throws, so the bounds that those handlers narrow are opened first.
        nudMaxY.Minimum = nudMinY.Minimum
        nudMinY.Maximum = nudMaxY.Maximum
        nudMinY.Value = chtFGapGraph.YAxis.Minimum
        nudMaxY.Value = chtFGapGraph.YAxis.Maximum


        ' Markers and old series are dropped so the chart shows only the freshly built data in the
        ' new range.
        chtFGapGraph.YAxis.Markers.Clear()
        chtFGapGraph.SeriesCollection.Clear()
        chtFGapGraph.SeriesCollection.Add(sc)
        chtFGapGraph.RefreshChart()

        ' Cleared only after the box values are set, which is what keeps those assignments from
        ' triggering a reload.
        Clicked = False
        am2 = Nothing
    End Sub

    ''' <summary>
    ''' Each activation reloads the series through WindowUpdate's handler, so data changed elsewhere
    ''' shows on return.
    ''' </summary>
    Private Sub frmFGapGraph_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        WindowUpdate.PerformClick()
    End Sub

    Private Sub frmFGapGraph_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim counter As Long

        Clicked = False

        ' Slot 4 counts saved moves and resizes; 0 means nothing was saved, so the size follows
        ' the main window.
        If lastSizeFGapGraph(4) = 0 Then
            Width = mdiRaceAlyzer.Width - 100
            Height = mdiRaceAlyzer.Height - 130
        Else
            Top = lastSizeFGapGraph(0)
            Left = lastSizeFGapGraph(1)
            Width = lastSizeFGapGraph(2)
            Height = lastSizeFGapGraph(3)
        End If

        ' Both boxes start at the full glob_min to glob_max range, -100 to 20.
        nudMinY.Value = chtFGapGraph.YAxis.Minimum
        nudMaxY.Value = glob_max
        nudMinY.Minimum = glob_min
        nudMinY.Maximum = glob_max
        nudMaxY.Minimum = glob_min
        nudMaxY.Maximum = glob_max

        ' All five boxes get the same list in DriverNames order, so box index i stands for driver
        ' i + 1. cmdFGapNextTo relies on this mapping.
        For counter = 1 To 5 '--- goes through the gap graph combo boxes
            Dim counter2 As Integer
            ' Adds names until the first empty DriverNames entry or MaxNoDriver, whichever comes
            ' first.
            For counter2 = 1 To MaxNoDriver '--- adds all the record on the gap graph combo boxes
                If DriverNames(2, counter2) = Nothing Then
                    Exit For
                Else
                    CType(Controls("cmbFGapGraph" + counter.ToString), ComboBox).Items.Add(DriverNames(2, counter2))
                End If
            Next
        Next
        FirstOpen = False
    End Sub
    ''' <summary>
    ''' Shows -50 to 20 and reopens the box bounds that the ValueChanged handlers narrow; setting
    ''' the values fires those handlers, which also reload the series.
    ''' </summary>
    Private Sub cmdResetZoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdResetZoom.Click
        chtFGapGraph.YAxis.Minimum = glob_min + 50
        chtFGapGraph.YAxis.Maximum = glob_max
        nudMinY.Value = chtFGapGraph.YAxis.Minimum
        nudMaxY.Value = glob_max
        nudMinY.Minimum = glob_min
        nudMinY.Maximum = glob_max
        nudMaxY.Minimum = glob_min
        nudMaxY.Maximum = glob_max
        chtFGapGraph.RefreshChart()
    End Sub

    ''' <summary>
    ''' Reloads all series without touching the axis range, so the current zoom is kept.
    ''' </summary>
    Private Sub WindowUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WindowUpdate.Click
        Dim sc As dotnetCHARTING.WinForms.SeriesCollection

        sc = getGapGraphData()
        chtFGapGraph.SeriesCollection.Clear()
        chtFGapGraph.SeriesCollection.Add(sc)
        chtFGapGraph.RefreshChart()
    End Sub

    ''' <summary>
    ''' Skipped during a drag and during Load; otherwise reloads the data and applies both box
    ''' values to the axis.
    ''' </summary>
    Private Sub nudMaxY_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudMaxY.ValueChanged
        Dim sc As dotnetCHARTING.WinForms.SeriesCollection

        If Clicked = True Then
            Exit Sub
        End If

        If FirstOpen = True Then
            Exit Sub
        End If

        sc = getGapGraphData()
        chtFGapGraph.SeriesCollection.Clear()
        chtFGapGraph.SeriesCollection.Add(sc)
        ' The max box may not go below the min box, e.g. with min -30 the max box cannot be set
        ' under -30.
        nudMaxY.Minimum = nudMinY.Value
        chtFGapGraph.YAxis.Minimum = nudMinY.Value
        chtFGapGraph.YAxis.Maximum = nudMaxY.Value

        chtFGapGraph.RefreshChart()
    End Sub

    ''' <summary>
    ''' Mirror of nudMaxY_ValueChanged, capping the min box at the max box's value.
    ''' </summary>
    Private Sub nudMinY_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudMinY.ValueChanged
        Dim sc As dotnetCHARTING.WinForms.SeriesCollection
        If Clicked = True Then
            Exit Sub
        End If

        If FirstOpen = True Then
            Exit Sub
        End If

        sc = getGapGraphData()
        chtFGapGraph.SeriesCollection.Clear()
        chtFGapGraph.SeriesCollection.Add(sc)
        nudMinY.Maximum = nudMaxY.Value
        chtFGapGraph.YAxis.Minimum = nudMinY.Value
        chtFGapGraph.YAxis.Maximum = nudMaxY.Value
        chtFGapGraph.RefreshChart()
    End Sub

    ''' <summary>
    ''' Stores position and size only in the normal window state, so a maximised or minimised layout
    ''' is never restored.
    ''' </summary>
    Private Sub frmFGapGraph_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        If FirstOpen = True Or Me.WindowState <> FormWindowState.Normal Then
            'return is needed otherwise it adds + 1 on count on first opening
            Exit Sub
        End If
        lastSizeFGapGraph(0) = Me.Top
        lastSizeFGapGraph(1) = Me.Left
        lastSizeFGapGraph(2) = Me.Width
        lastSizeFGapGraph(3) = Me.Height
        ' Raising the count marks that a saved geometry exists for the next Load.
        lastSizeFGapGraph(4) = lastSizeFGapGraph(4) + 1
    End Sub

    ''' <summary>
    ''' Lays out the chart and the zoom controls relative to the form size, then stores geometry
    ''' like Move.
    ''' </summary>
    Private Sub frmFGapGraph_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        chtFGapGraph.Width = Me.Width - 85
        chtFGapGraph.Height = Me.Height - 80

        lblMaximum.Left = (Me.Width - 70)
        lblMinimum.Left = (Me.Width - 70)
        lblMinimum.Top = (Me.Height - 80)
        nudMaxY.Left = (Me.Width - 70)
        nudMinY.Left = (Me.Width - 70)
        nudMinY.Top = (Me.Height - 62)
        cmdResetZoom.Left = (Me.Width - 76)
        cmdResetZoom.Top = (Me.Height / 2 - 13)

        ' Centring would use (H - h) / 2; subtracting 4h instead of h lifts the label 1.5 label
        ' heights above the chart's centre.
        lblNotEnoughLaps.Top = Me.chtFGapGraph.Top + ((Me.chtFGapGraph.Height - 4 * Me.lblNotEnoughLaps.Height) / 2)
        lblNotEnoughLaps.Left = Me.chtFGapGraph.Left + ((Me.chtFGapGraph.Width - Me.lblNotEnoughLaps.Width) / 2)

        If FirstOpen = True Or Me.WindowState <> FormWindowState.Normal Then
            'return is needed otherwise it adds + 1 on count on first opening
            Exit Sub
        End If
        lastSizeFGapGraph(0) = Me.Top
        lastSizeFGapGraph(1) = Me.Left
        lastSizeFGapGraph(2) = Me.Width
        lastSizeFGapGraph(3) = Me.Height
        lastSizeFGapGraph(4) = lastSizeFGapGraph(4) + 1
    End Sub

    ''' <summary>
    ''' Fills boxes 2 to 5 with the drivers two places ahead and two behind the driver in box 1, by
    ''' position at lap LapNo.
    ''' </summary>
    Private Sub cmdFGapNextTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFGapNextTo.Click

        Dim counter As Long
        Dim counter2 As Long
        Dim driverPos As Integer
        Dim selIndex As Integer


        Dim posofnext(4) As Integer


        selIndex = cmbFGapGraph1.SelectedIndex

        If selIndex < 0 Then
            Return
        End If

        ' Column 2 of Data holds the position; box 1's index plus one is the driver number, as in
        ' Load.
        driverPos = CInt(Data(selIndex + 1, LapNo, 2))

        If driverPos = 0 Then
            MsgBox("driver is out of race!", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Leader gets positions 2 to 5, second place gets 1, 3, 4, 5; otherwise e.g. 6th gets 4,
        ' 5, 7, 8.
        If driverPos = 1 Then
            For counter = 1 To 4
                posofnext(counter) = counter + 1
            Next

        ElseIf driverPos = 2 Then
            posofnext(1) = 1
            posofnext(2) = 3
            posofnext(3) = 4
            posofnext(4) = 5

        Else
            posofnext(1) = driverPos - 2
            posofnext(2) = driverPos - 1
            posofnext(3) = driverPos + 1
            posofnext(4) = driverPos + 2
        End If

        For counter = 2 To 5
            ' Cleared first, so a box stays empty when no driver holds the wanted position, e.g.
            ' past last place.
            CType(Controls("cmbFGapGraph" + counter.ToString), ComboBox).SelectedIndex = -1

            For counter2 = 1 To MaxNoDriver
                If CInt(Data(counter2, LapNo, 2)) = posofnext(counter - 1) Then
                    CType(Controls("cmbFGapGraph" + counter.ToString), ComboBox).SelectedIndex = counter2 - 1
                End If
            Next
        Next
        ' Reloads the chart with the new selection.
        WindowUpdate.PerformClick()
    End Sub
End Class
