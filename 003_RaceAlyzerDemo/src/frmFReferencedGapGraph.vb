' Plots the gap of up to five drivers to a reference driver, lap by lap, as lines on one chart,
' and lets the user zoom the Y axis. Every redraw rebuilds the series through
' getFReferencedGapGraphData, which reads the shared race arrays; it is called from the chart's
' Load, the Activated event, the WindowUpdate button, the two spin boxes and the end of a drag.
' The Y range can be set in three ways: by a drag across the chart (MouseDown, MouseMove and
' MouseUp, linked by glob, globPoint and Clicked), by the spin boxes, or by the reset button.
' Clicked and FirstOpen stop the spin box handlers from redrawing while the code itself changes
' their values. The form's position and size are kept in lastSizeFReferencedGapGraph so that the
' next opening restores them.
Option Strict Off
Option Explicit On
Imports Microsoft
Public Class frmFReferencedGapGraph
    ''' <summary>
    ''' Y value where the current drag started; its starting -10 is also the Y minimum the chart
    ''' gets when it loads.
    ''' </summary>
    Dim glob As Single = -10
    ''' <summary>
    ''' Y value where the drag was released.
    ''' </summary>
    Dim glob2 As Single
    ''' <summary>
    ''' Lowest value either spin box accepts; the reset button shows glob_min + 50, which is -50.
    ''' </summary>
    Dim glob_min As Single = -100
    ''' <summary>
    ''' Highest value of both spin boxes, and the Y maximum after load and after a reset.
    ''' </summary>
    Dim glob_max As Single = 20
    ''' <summary>
    ''' Client pixel of the press, so MouseMove can redraw the start line at the same height.
    ''' </summary>
    Dim globPoint As Point
    Dim am1, am2 As dotnetCHARTING.WinForms.AxisMarker

    ''' <summary>
    ''' True from a press on the plot until its release; while it is set, the spin box handlers do
    ''' nothing.
    ''' </summary>
    Dim Clicked As Boolean
    ''' <summary>
    ''' True until the form's Load finishes; until then, spin box changes do not redraw, and moves
    ''' and resizes do not save the window geometry.
    ''' </summary>
    Dim FirstOpen As Boolean = True

    ''' <summary>
    ''' Builds one series per combo box with each lap's predicted gap relative to the reference
    ''' driver in box 1, over the whole race: behind the reference plots below 0. Below five
    ''' driven laps there is no prediction, so no series is added and lblNotEnoughLaps shows.
    ''' </summary>
    Public Function getFReferencedGapGraphData() As dotnetCHARTING.WinForms.SeriesCollection
        Dim sets As New dotnetCHARTING.WinForms.SeriesCollection
        Dim i, lap, d, refDriver, raceLaps As Integer
        Dim gapText, refText As String

        Call CalcRemainingLaps()
        ' Val reads the leading number of the text; text without one gives 0 laps, and then each
        ' series is added with no elements.
        raceLaps = Val(My.Forms.mdiRaceAlyzer.txtRaceLaps.Text)
        ' Combo index + 1 is the driver number, because form Load fills every box with drivers 1,
        ' 2, ... in order; with nothing selected, index -1 gives driver 0.
        refDriver = cmbFReferencedGapGraph1.SelectedIndex + 1
        ' All five boxes are read whether or not a driver is selected in them.
        For i = 1 To 5
            d = CType(Controls("cmbFReferencedGapGraph" & i.ToString), ComboBox).SelectedIndex + 1
            Dim s As dotnetCHARTING.WinForms.Series = DriverSeries(d)
            If LapNo >= 5 Then
                lblNotEnoughLaps.Visible = False
                For lap = 1 To raceLaps
                    Dim el As New dotnetCHARTING.WinForms.Element
                    el.Name = "L " & lap.ToString
                    ' A lap where either gap has no number plots as 0.
                    gapText = Data2(d, lap, 4)
                    refText = Data2(refDriver, lap, 4)
                    CommaToPoint(gapText)
                    CommaToPoint(refText)
                    If IsNumeric(gapText) And IsNumeric(refText) Then
                        ' Example: a reference gap of 3.0 and a driver gap of 5.5 give 3.0 - 5.5 =
                        ' -2.5; the reference driver's own line is 0 on every lap that has
                        ' numbers.
                        el.YValue = Val(refText) - Val(gapText)
                    Else
                        el.YValue = 0
                    End If
                    ' Each lap adds one element whatever its data, so every series has exactly
                    ' raceLaps elements and lap n sits in slot n of the X axis.
                    s.Elements.Add(el)
                Next lap
                sets.Add(s)
            Else
                lblNotEnoughLaps.Visible = True
            End If
        Next i

        Return sets
    End Function

    Private Sub chtFReferencedGapGraph_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chtFReferencedGapGraph.MouseDown

        Dim pChart As dotnetCHARTING.WinForms.Chart = CType(sender, dotnetCHARTING.WinForms.Chart)
        ' The pixel comes from the cursor position rather than e.Location, and the axis takes it
        ' as the text "x,y".
        Dim pt As Point = pChart.PointToClient(Cursor.Position)
        Dim strPoint As String = pt.X.ToString() + "," + pt.Y.ToString()
        Dim yValue, xValue As Object
        Dim yval, xval As Double
        yValue = pChart.YAxis.GetValueAtY(strPoint)
        xValue = pChart.XAxis.GetValueAtX(strPoint)
        ' CDbl turns Nothing (a press off the plot) into 0, so glob becomes 0 there; no drag
        ' starts, so MouseUp ignores that value.
        yval = CDbl(yValue)
        xval = CDbl(xValue)
        glob = CSng(yval)
        globPoint = pt

        If Not yValue Is Nothing Then
            Dim g As Graphics = pChart.CreateGraphics
            ' The line runs from a tenth of the chart's width plus 15 pixels to a tenth short of
            ' its right edge; it is drawn straight onto the control, so the next repaint erases
            ' it.
            g.DrawLine(Pens.Black, CSng(chtFReferencedGapGraph.Width / 10 + 15), globPoint.Y, CSng(chtFReferencedGapGraph.Width - chtFReferencedGapGraph.Width / 10), globPoint.Y)
            g.Dispose()
        End If

        ' A press off the plot has no value and starts no drag.
        Clicked = Not yValue Is Nothing



    End Sub

    Private Sub chtFReferencedGapGraph_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles chtFReferencedGapGraph.Load
        Dim sets As dotnetCHARTING.WinForms.SeriesCollection
        Dim strTitle As String = ""

        chtFReferencedGapGraph.Application = "YOUR_DOTNETCHARTING_LICENSE_KEY"
        chtFReferencedGapGraph.Type = dotnetCHARTING.WinForms.ChartType.Combo
        'Width and Height for the Chart entire Area
        chtFReferencedGapGraph.Width = Me.Width - 150
        chtFReferencedGapGraph.Height = Me.Height - 80
        chtFReferencedGapGraph.TempDirectory = "temp"

        'This Sample Uses the TempDirectory Temporary Image Storage location
        'This must have permissions allowing the component to write image files
        'If not set via code please include this directory in your active application directory
        chtFReferencedGapGraph.Use3D = False
        chtFReferencedGapGraph.ChartAreaLayout.Mode = dotnetCHARTING.WinForms.ChartAreaLayoutMode.Legend
        chtFReferencedGapGraph.DefaultSeries.Type = dotnetCHARTING.WinForms.SeriesType.ComboLine
        chtFReferencedGapGraph.DefaultSeries.Line.Width = 3
        chtFReferencedGapGraph.DefaultElement.Marker.Visible = True
        chtFReferencedGapGraph.LegendBox.Template = "%icon %name"
        chtFReferencedGapGraph.LegendBox.Visible = True
        chtFReferencedGapGraph.LegendBox.Orientation = dotnetCHARTING.WinForms.Orientation.TopBottom
        chtFReferencedGapGraph.ChartAreaSpacing = 0
        chtFReferencedGapGraph.ChartArea.Label.Text = strTitle
        sets = getFReferencedGapGraphData()
        chtFReferencedGapGraph.SeriesCollection.Add(sets)
        chtFReferencedGapGraph.XAxis.TimeScaleLabels.RangeMode = dotnetCHARTING.WinForms.TimeScaleLabelRangeMode.CoverScaleBreaks
        chtFReferencedGapGraph.XAxis.TimeScaleLabels.Mode = dotnetCHARTING.WinForms.TimeScaleLabelMode.NoGrouping
        chtFReferencedGapGraph.XAxis.TimeScaleLabels.DayTick.Label.Text = ""
        chtFReferencedGapGraph.XAxis.DefaultTick.Label.Font = New Font("Arial", 8, FontStyle.Bold)
        chtFReferencedGapGraph.XAxis.Orientation = dotnetCHARTING.WinForms.Orientation.Bottom
        ' The range starts at glob (-10 unless a press has already changed it) and ends at
        ' glob_max (20), whatever the data's own range is.
        chtFReferencedGapGraph.YAxis.Minimum = glob
        chtFReferencedGapGraph.YAxis.Maximum = glob_max
    End Sub

    Private Sub chtFReferencedGapGraph_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chtFReferencedGapGraph.MouseMove


        Dim pChart As dotnetCHARTING.WinForms.Chart = CType(sender, dotnetCHARTING.WinForms.Chart)
        Dim pt As Point = pChart.PointToClient(Cursor.Position)
        Dim strPoint As String = pt.X.ToString() + "," + pt.Y.ToString()
        Dim yValue As Object
        Dim yval As Double
        yValue = pChart.YAxis.GetValueAtY(strPoint)
        yval = CDbl(yValue)
        ' The split cursor shows over the whole chart, whether or not a button is pressed.
        chtFReferencedGapGraph.Cursor = Cursors.HSplit

        If Clicked Then
            If Not yValue Is Nothing Then
                Dim opColor As Color = Color.FromArgb(50, Color.LightBlue)
                Dim opBrush As New SolidBrush(opColor)
                ' The repaint erases the lines from the previous move before both are drawn again;
                ' without it, each move would leave a line behind.
                chtFReferencedGapGraph.RefreshChart()
                Dim g As Graphics = pChart.CreateGraphics
                ' The start line stays at the press height and the second line follows the cursor,
                ' so the band between them is the range the release will set.
                g.DrawLine(Pens.Black, CSng(chtFReferencedGapGraph.Width / 10 + 15), globPoint.Y, CSng(chtFReferencedGapGraph.Width - chtFReferencedGapGraph.Width / 10), globPoint.Y)
                g.DrawLine(Pens.Black, CSng(chtFReferencedGapGraph.Width / 10 + 15), pt.Y, CSng(chtFReferencedGapGraph.Width - chtFReferencedGapGraph.Width / 10), pt.Y)
                g.Dispose()
                opBrush.Dispose()
            End If
        End If

    End Sub

    Private Sub chtFReferencedGapGraph_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chtFReferencedGapGraph.MouseUp
        ' Only a press that landed on the plot, where MouseDown set Clicked, is finished here.
        If Not Clicked Then Exit Sub
        Dim pChart As dotnetCHARTING.WinForms.Chart = CType(sender, dotnetCHARTING.WinForms.Chart)

        Dim pt As Point
        ' The series are rebuilt now but are put into the chart only after the new range is set.
        Dim sets As dotnetCHARTING.WinForms.SeriesCollection = getFReferencedGapGraphData()
        pt = pChart.PointToClient(Cursor.Position)
        Dim strPoint As String = pt.X.ToString() + "," + pt.Y.ToString()
        Dim yValue As Object
        Dim yval As Double
        yValue = pChart.YAxis.GetValueAtY(strPoint)
        yval = CDbl(yValue)
        glob2 = CSng(yval)

        ' The drag can run up or down, so the two ends are ordered before they become minimum and
        ' maximum. A release off the plot, or a click without a drag, keeps the range.
        If yValue Is Nothing Then
        ElseIf glob < glob2 Then
            chtFReferencedGapGraph.YAxis.Minimum = glob
            chtFReferencedGapGraph.YAxis.Maximum = glob2
        ElseIf glob2 < glob Then
            chtFReferencedGapGraph.YAxis.Minimum = glob2
            chtFReferencedGapGraph.YAxis.Maximum = glob
        End If

        chtFReferencedGapGraph.Focus()

        ' Clicked is still True here, so these value changes do not trigger the spin box handlers;
        ' this handler refreshes the chart itself. The bounds those handlers narrow are opened
        ' first, since the new range may lie outside them.
        nudMaxY.Minimum = nudMinY.Minimum
        nudMinY.Maximum = nudMaxY.Maximum
        nudMinY.Value = chtFReferencedGapGraph.YAxis.Minimum
        nudMaxY.Value = chtFReferencedGapGraph.YAxis.Maximum


        ' Markers and series are replaced so that a single repaint shows the new range.
        chtFReferencedGapGraph.YAxis.Markers.Clear()
        chtFReferencedGapGraph.SeriesCollection.Clear()
        chtFReferencedGapGraph.SeriesCollection.Add(sets)
        chtFReferencedGapGraph.RefreshChart()

        ' Clicked is cleared last so that the spin box changes above stayed silent; clearing it
        ' also stops MouseMove from drawing lines.
        Clicked = False
        am2 = Nothing

    End Sub

    Private Sub frmFReferencedGapGraph_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        ' Rebuilds the chart each time the form gets focus, so the chart shows data that changed
        ' while another window was active.
        WindowUpdate.PerformClick()

    End Sub


    Private Sub frmFReferencedGapGraph_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim i As Long

        Clicked = False

        ' Slot 4 counts the geometry saves made by Move and Resize; 0 means there were none yet,
        ' so the form takes the MDI parent's size less 100 by 130 pixels.
        If lastSizeFReferencedGapGraph(4) = 0 Then
            Me.Width = My.Forms.mdiRaceAlyzer.Width - 100
            Me.Height = My.Forms.mdiRaceAlyzer.Height - 130
        Else
            Me.Top = lastSizeFReferencedGapGraph(0)
            Me.Left = lastSizeFReferencedGapGraph(1)
            Me.Width = lastSizeFReferencedGapGraph(2)
            Me.Height = lastSizeFReferencedGapGraph(3)
        End If
        ' FirstOpen is still True, so these changes do not go through the spin box handlers.
        nudMinY.Value = chtFReferencedGapGraph.YAxis.Minimum
        nudMaxY.Value = glob_max
        nudMinY.Minimum = glob_min
        nudMinY.Maximum = glob_max
        nudMaxY.Minimum = glob_min
        nudMaxY.Maximum = glob_max

        For i = 1 To 5

            Dim d As Integer
            ' Names are added in driver-number order up to the first empty name, so item ii - 1 of
            ' every box is driver ii; getFReferencedGapGraphData and cmdFReferencedGapNextTo_Click
            ' rely on this.
            For d = 1 To MaxNoDriver
                If DriverNames(2, d) = vbNullString Then Exit For
                CType(Controls("cmbFReferencedGapGraph" & i.ToString), ComboBox).Items.Add(DriverNames(2, d))
            Next d
        Next i

        ' From here on, moves and resizes save the geometry and spin box changes redraw the chart.
        FirstOpen = False
    End Sub

    Private Sub cmdResetZoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdResetZoom.Click

        ' glob_min + 50 gives -100 + 50 = -50 as the new minimum, with 20 as the maximum.
        chtFReferencedGapGraph.YAxis.Minimum = glob_min + 50
        chtFReferencedGapGraph.YAxis.Maximum = glob_max
        ' Clicked and FirstOpen are both False here, so each Value change that differs fires its
        ' handler, which rebuilds the series and narrows a bound of its own box; the bounds are
        ' widened back to -100..20 afterwards.
        nudMinY.Value = chtFReferencedGapGraph.YAxis.Minimum
        nudMaxY.Value = glob_max
        nudMinY.Minimum = glob_min
        nudMinY.Maximum = glob_max
        nudMaxY.Minimum = glob_min
        nudMaxY.Maximum = glob_max
        chtFReferencedGapGraph.RefreshChart()

    End Sub

    Private Sub WindowUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WindowUpdate.Click

        Dim sets As dotnetCHARTING.WinForms.SeriesCollection
        ' The series are rebuilt from scratch and replace the chart's; the Y range stays as it is.
        sets = getFReferencedGapGraphData()
        chtFReferencedGapGraph.SeriesCollection.Clear()
        chtFReferencedGapGraph.SeriesCollection.Add(sets)
        chtFReferencedGapGraph.RefreshChart()

    End Sub

    Private Sub nudMaxY_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudMaxY.ValueChanged

        ' Runs only for changes made by the user, not during a drag release (Clicked) and not
        ' before load finishes (FirstOpen).
        If Not Clicked And Not FirstOpen Then
            Dim sets As dotnetCHARTING.WinForms.SeriesCollection = getFReferencedGapGraphData()
            chtFReferencedGapGraph.SeriesCollection.Clear()
            chtFReferencedGapGraph.SeriesCollection.Add(sets)
            ' Example: with the minimum at -10, the maximum box can no longer go below -10; the
            ' axis then takes both box values.
            nudMaxY.Minimum = nudMinY.Value
            chtFReferencedGapGraph.YAxis.Minimum = nudMinY.Value
            chtFReferencedGapGraph.YAxis.Maximum = nudMaxY.Value
            chtFReferencedGapGraph.RefreshChart()
        End If

    End Sub

    Private Sub nudMinY_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudMinY.ValueChanged

        If Not Clicked And Not FirstOpen Then
            Dim sets As dotnetCHARTING.WinForms.SeriesCollection = getFReferencedGapGraphData()
            chtFReferencedGapGraph.SeriesCollection.Clear()
            chtFReferencedGapGraph.SeriesCollection.Add(sets)
            ' Mirrors nudMaxY_ValueChanged: with the maximum at 20, the minimum box can no longer
            ' go above 20.
            nudMinY.Maximum = nudMaxY.Value
            chtFReferencedGapGraph.YAxis.Minimum = nudMinY.Value
            chtFReferencedGapGraph.YAxis.Maximum = nudMaxY.Value
            chtFReferencedGapGraph.RefreshChart()
        End If

    End Sub

    Private Sub frmFReferencedGapGraph_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Move

        ' Geometry is saved only in the Normal state, so a minimized or maximized window never
        ' overwrites the size to restore; each save raises slot 4 above 0.
        If Not FirstOpen And Me.WindowState = FormWindowState.Normal Then
            lastSizeFReferencedGapGraph(0) = Me.Top
            lastSizeFReferencedGapGraph(1) = Me.Left
            lastSizeFReferencedGapGraph(2) = Me.Width
            lastSizeFReferencedGapGraph(3) = Me.Height
            lastSizeFReferencedGapGraph(4) += 1
        End If

    End Sub

    Private Sub frmFReferencedGapGraph_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        ' The chart keeps fixed margins of 85 by 80 pixels, and the spin boxes, labels and reset
        ' button follow the form's right and bottom edges.
        chtFReferencedGapGraph.Width = Me.Width - 85
        chtFReferencedGapGraph.Height = Me.Height - 80
        lblMaximum.Left = Me.Width - 70
        lblMinimum.Left = Me.Width - 70
        lblMinimum.Top = Me.Height - 80
        nudMaxY.Left = Me.Width - 70
        nudMinY.Left = Me.Width - 70
        nudMinY.Top = Me.Height - 62
        cmdResetZoom.Left = Me.Width - 76
        ' Example: a form 600 pixels high puts the top of the button at 600 / 2 - 13 = 287.
        cmdResetZoom.Top = Me.Height / 2 - 13
        lblNotEnoughLaps.Top = chtFReferencedGapGraph.Top + (chtFReferencedGapGraph.Height - lblNotEnoughLaps.Height) / 2
        lblNotEnoughLaps.Left = chtFReferencedGapGraph.Left + (chtFReferencedGapGraph.Width - lblNotEnoughLaps.Width) / 2

        ' This is the same geometry save as in the Move handler.
        If Not FirstOpen And Me.WindowState = FormWindowState.Normal Then
            lastSizeFReferencedGapGraph(0) = Me.Top
            lastSizeFReferencedGapGraph(1) = Me.Left
            lastSizeFReferencedGapGraph(2) = Me.Width
            lastSizeFReferencedGapGraph(3) = Me.Height
            lastSizeFReferencedGapGraph(4) += 1
        End If

    End Sub

    Private Sub cmdFReferencedGapNextTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFReferencedGapNextTo.Click
        Dim x As Long
        Dim positions(4) As Integer
        Dim ii As Long
        Dim currPos As Integer

        ' Box 1 holds the reference driver; if none is selected, there is nothing to do.
        currPos = cmbFReferencedGapGraph1.SelectedIndex
        If currPos < 0 Then Exit Sub
        ' Column 2 of Data at the current lap holds the driver's position, and 0 marks a driver
        ' who is out.
        currPos = CInt(Data(currPos + 1, LapNo, 2))
        If currPos = 0 Then
            MsgBox("driver is out of race!", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' Boxes 2 to 5 get the two positions ahead and the two behind, shifted at the front of the
        ' field: P1 gives 2, 3, 4, 5; P2 gives 1, 3, 4, 5; P7 gives 5, 6, 8, 9. positions(0) is
        ' not used.
        If currPos = 1 Then
            For x = 1 To 4
                positions(x) = x + 1
            Next x
        ElseIf currPos = 2 Then
            positions(1) = 1
            positions(2) = 3
            positions(3) = 4
            positions(4) = 5
        Else
            positions(1) = currPos - 2
            positions(2) = currPos - 1
            positions(3) = currPos + 1
            positions(4) = currPos + 2
        End If
        For x = 2 To 5
            ' Each box is emptied first, so a position that no driver holds leaves the box empty;
            ' if several drivers match a position, the last one wins.
            CType(Controls("cmbFReferencedGapGraph" & x.ToString), ComboBox).SelectedIndex = -1
            For ii = 1 To MaxNoDriver
                ' Box x shows the driver at position positions(x - 1).
                If CInt(Data(ii, LapNo, 2)) = positions(x - 1) Then CType(Controls("cmbFReferencedGapGraph" & x.ToString), ComboBox).SelectedIndex = ii - 1
            Next ii
        Next x
        WindowUpdate.PerformClick()
    End Sub
End Class
