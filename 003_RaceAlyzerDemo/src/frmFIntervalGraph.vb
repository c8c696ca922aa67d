''' <summary>
''' Plots, for the drivers picked in five combo boxes, each driver's gap on every lap to the driver
''' in the first box, and lets the user zoom the Y axis. A mouse press on the chart stores the Y
''' value and pixel row. Moving the mouse redraws a line at the press row and another at the cursor
''' row. Releasing sets the axis range from the press and release values, copies that range into
''' nudMinY and nudMaxY, and rebuilds the series. Clicked and FirstOpen gate the ValueChanged
''' handlers and the saving of window bounds, so the boxes can be set in code without a second
''' redraw. Activation and cmdFIntervalNextTo both redraw by clicking WindowUpdate, while
''' cmdResetZoom restores the range from glob_min to glob_max.
''' </summary>
Public Class frmFIntervalGraph
    ''' <summary>
    ''' Y value under the press of the current drag. Its starting -10 is also the first axis minimum
    ''' in chtFIntervalGraph_Load.
    ''' </summary>
    Private glob As Single = -10 'minimum
    Private glob2 As Single     'maximum
    Private glob_min As Single = -10.0       'absolute minimum
    Private glob_max As Single = 20.0        'absolute maximum
    ''' <summary>
    ''' Pixel position of the press. MouseMove redraws the fixed line from it after each chart
    ''' refresh.
    ''' </summary>
    Private globPoint As Point
    Private am1, am2 As dotnetCHARTING.WinForms.AxisMarker
    ''' <summary>
    ''' True from a press on the plot until the release. While it is true, setting the box values in
    ''' MouseUp does not start the ValueChanged redraw.
    ''' </summary>
    Private Clicked As Boolean
    ''' <summary>
    ''' Cleared at the end of the form's Load, so the box handlers and the saving of bounds stay
    ''' inactive while the form sets itself up.
    ''' </summary>
    Private FirstOpen As Boolean = True

    ''' <summary>
    ''' Builds one series per box with the predicted gap to the reference driver in box 1 on every
    ''' lap of the race: behind the reference plots above 0. Below five driven laps there is no
    ''' prediction, so no series is added and lblNotEnoughLaps shows.
    ''' </summary>
    Public Function getFIntervalGraphData() As dotnetCHARTING.WinForms.SeriesCollection
        Dim series As New dotnetCHARTING.WinForms.SeriesCollection
        Dim z, lap, driver, reference, raceLaps As Integer
        Dim gapText, refText As String

        Call CalcRemainingLaps()
        ' Val gives 0 for text that is not a number, and then no lap elements are built.
        raceLaps = Val(My.Forms.mdiRaceAlyzer.txtRaceLaps.Text)
        ' With no driver chosen in the first box, SelectedIndex is -1 and reference becomes 0.
        reference = cmbFIntervalGraph1.SelectedIndex + 1

        For z = 1 To 5
            ' The first box is part of the loop too. Its series is the reference minus itself, so
            ' it lies on 0 wherever the data is numeric.
            driver = CType(Me.Controls("cmbFIntervalGraph" & z.ToString), ComboBox).SelectedIndex + 1
            Dim serie As dotnetCHARTING.WinForms.Series = DriverSeries(driver)
            ' The check sits inside the loop, so the label is set once per box, always to the same
            ' state.
            If LapNo >= 5 Then
                Me.lblNotEnoughLaps.Visible = False
                For lap = 1 To raceLaps
                    Dim element As New dotnetCHARTING.WinForms.Element
                    element.Name = "L " & lap.ToString
                    ' A lap where either gap has no number plots as 0.
                    gapText = Data2(driver, lap, 4)
                    refText = Data2(reference, lap, 4)
                    ' Val reads only a period as the decimal separator and stops at a comma, so
                    ' both texts are converted before they are tested and read.
                    CommaToPoint(gapText)
                    CommaToPoint(refText)
                    If IsNumeric(gapText) And IsNumeric(refText) Then
                        ' Example: a driver at 12.5 and the reference at 10.2 give 2.3, which
                        ' plots above the zero line.
                        element.YValue = Val(gapText) - Val(refText)
                    Else
                        element.YValue = 0
                    End If
                    serie.Elements.Add(element)
                Next
                series.Add(serie)
            Else
                Me.lblNotEnoughLaps.Visible = True
            End If
        Next

        ' Below five laps the collection is empty, and callers that clear the chart leave it
        ' blank.
        Return series
    End Function

    Private Sub chtFIntervalGraph_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chtFIntervalGraph.MouseDown
        Dim c As dotnetCHARTING.WinForms.Chart = CType(sender, dotnetCHARTING.WinForms.Chart)

        'punkt wird erst in die form umgewandelt und ein string draus zusammengebaut, weil
        'Die funktion YAxisClicked einen string erwartet. ist auch sinnvoll, aber mit dieser
        'Nachkomma-geschichte hats bei mir net funktioniert.
        'Diese volle füllung des b sorgt dafür, dass actionpoint dann was hat, ansonsten stürzt das
        'Prog oder so ab.
        Dim a As Point = c.PointToClient(Cursor.Position)
        ' Pixel coordinates of the cursor relative to the chart, written as one "x,y" string for
        ' the axis lookups.
        Dim b As String = a.X.ToString & "," & a.Y.ToString
        Dim ValueAtY_object As Object = c.YAxis.GetValueAtY(b)
        Dim ValueAtX_object As Object = c.XAxis.GetValueAtX(b)
        Dim valueAtY_double As Double = Convert.ToDouble(ValueAtY_object)
        Dim valueAtX_double As Double = Convert.ToDouble(ValueAtX_object)

        'Punkt & Wert wird hier in eine globale Variable gehängt, damit man es später auch wieder
        'im "MouseUp"-Event abrufen kann.

        glob = CSng(valueAtY_double)
        globPoint = a

        ''Durch diese abfrage wird festgestellt, ob geklickt wurde oder nicht. wen nicht, wird kein
        ''querstrich gezogen.
        If Not ValueAtY_object Is Nothing Then
            With Me.chtFIntervalGraph
                Dim gr As Graphics = c.CreateGraphics
                ' The line runs from a tenth of the chart width plus 15 to nine tenths of it. For
                ' a width of 800 that is pixels 95 to 720. It is drawn straight onto the control,
                ' so the next repaint erases it.
                gr.DrawLine(Pens.Black, CSng((Me.chtFIntervalGraph.Width / 10) + 15), globPoint.Y, CSng(Me.chtFIntervalGraph.Width - (Me.chtFIntervalGraph.Width / 10)), globPoint.Y)
                gr.Dispose()
            End With
        End If

        ' A press that misses the plot has no value and starts no drag.
        Clicked = Not ValueAtY_object Is Nothing
    End Sub

    Private Sub chtFIntervalGraph_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chtFIntervalGraph.Load
        Dim ChartTitle As String = ""

        With Me.chtFIntervalGraph
            .Application = "YOUR_DOTNETCHARTING_LICENSE_KEY"
            .Type = dotnetCHARTING.WinForms.ChartType.Combo
            ' The chart gets the form size minus margins. The Resize handler later uses a margin
            ' of 85 for the width.
            .Width = Me.Width - 150
            .Height = Me.Height - 80
            .TempDirectory = "temp"
            .Use3D = False
            .ChartAreaLayout.Mode = CType(6, dotnetCHARTING.WinForms.ChartAreaLayoutMode)
            .DefaultSeries.Type = CType(3, dotnetCHARTING.WinForms.SeriesType)
            .DefaultSeries.Line.Width = 3
            .DefaultElement.Marker.Visible = True
            .LegendBox.Template = "%icon %name"
            .LegendBox.Visible = True
            .LegendBox.Orientation = CType(3, dotnetCHARTING.WinForms.Orientation)
            .ChartAreaSpacing = 0
            .ChartArea.Label.Text = ChartTitle
            .XAxis.TimeScaleLabels.RangeMode = CType(1, dotnetCHARTING.WinForms.TimeScaleLabelRangeMode)
            .XAxis.TimeScaleLabels.Mode = CType(1, dotnetCHARTING.WinForms.TimeScaleLabelMode)
            .XAxis.TimeScaleLabels.DayTick.Label.Text = ""
            .XAxis.DefaultTick.Label.Font = New Font("Arial", 8, FontStyle.Bold)
            .XAxis.Orientation = CType(2, dotnetCHARTING.WinForms.Orientation)
            ' The axis starts at glob and glob_max, the same range that cmdResetZoom restores.
            .YAxis.Minimum = glob
            .YAxis.Maximum = glob_max
        End With

    End Sub

    Private Sub chtFIntervalGraph_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chtFIntervalGraph.MouseMove
        Dim c As dotnetCHARTING.WinForms.Chart = CType(sender, dotnetCHARTING.WinForms.Chart)
        Dim a As Point = c.PointToClient(Cursor.Position)
        Dim b As String = a.X.ToString & "," & a.Y.ToString
        Dim ValueAtY_object As Object = c.YAxis.GetValueAtY(b)
        Dim valueAtY_double As Double = Convert.ToDouble(ValueAtY_object)

        ' The split cursor shows on every move, whether or not a drag is running.
        chtFIntervalGraph.Cursor = Cursors.HSplit
        If Clicked = True Then
            If Not ValueAtY_object Is Nothing Then
                Dim SomeColor As System.Drawing.Color = Color.FromArgb(50, System.Drawing.Color.LightBlue)
                Dim SomeBrush As New SolidBrush(SomeColor)
                ' The refresh erases the lines from the previous move, so only the press line and
                ' the current cursor line remain.
                Me.chtFIntervalGraph.RefreshChart()

                With Me.chtFIntervalGraph
                    Dim gr As Graphics = c.CreateGraphics
                    gr.DrawLine(Pens.Black, CSng((Me.chtFIntervalGraph.Width / 10) + 15), globPoint.Y, CSng(Me.chtFIntervalGraph.Width - (Me.chtFIntervalGraph.Width / 10)), globPoint.Y)
                    gr.DrawLine(Pens.Black, CSng((Me.chtFIntervalGraph.Width / 10) + 15), a.Y, CSng(Me.chtFIntervalGraph.Width - (Me.chtFIntervalGraph.Width / 10)), a.Y)
                    gr.Dispose()
                End With
                SomeBrush.Dispose()
            End If
        End If
    End Sub

    Private Sub chtFIntervalGraph_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chtFIntervalGraph.MouseUp
        If Clicked = False Then Exit Sub
        Dim c As dotnetCHARTING.WinForms.Chart = CType(sender, dotnetCHARTING.WinForms.Chart)
        ' The series is built before the chart is cleared below, so it can be added back straight
        ' away.
        Dim series As dotnetCHARTING.WinForms.SeriesCollection = getFIntervalGraphData() 'essential to recover the series after deleting
        Dim a As Point = c.PointToClient(Cursor.Position)
        Dim b As String = a.X.ToString & "," & a.Y.ToString
        Dim ValueAtY_object As Object = c.YAxis.GetValueAtY(b)
        Dim valueAtY_double As Double = Convert.ToDouble(ValueAtY_object)

        ' A release off the plot gives 0 here, but that value is not used because the branch below
        ' keeps the range.
        glob2 = CType(valueAtY_double, Single)

        ' Dragging up or down gives the same zoom, because the smaller of the press and release
        ' values always becomes the minimum. A release off the plot, or a click without a drag,
        ' keeps the range.
        If ValueAtY_object Is Nothing Then
        ElseIf glob < glob2 Then
            ' Example: a press at 3.2 and a release at 8.7 set the axis to 3.2 to 8.7. Dragging
            ' the other way sets the same range.
            chtFIntervalGraph.YAxis.Minimum = glob
            chtFIntervalGraph.YAxis.Maximum = glob2
        ElseIf glob2 < glob Then
            chtFIntervalGraph.YAxis.Minimum = glob2
            chtFIntervalGraph.YAxis.Maximum = glob
        End If

        Me.chtFIntervalGraph.Focus()


        'for screen-information; the bounds that the ValueChanged handlers narrow are opened first,
        'since the new range may lie outside them
        Me.nudMaxY.Minimum = Me.nudMinY.Minimum
        Me.nudMinY.Maximum = Me.nudMaxY.Maximum
        Me.nudMinY.Value = CType(chtFIntervalGraph.YAxis.Minimum, Decimal)
        ' Clicked is still true here, so the two ValueChanged handlers return without redrawing.
        ' Clicked is cleared only at the end of this handler.
        Me.nudMaxY.Value = CType(chtFIntervalGraph.YAxis.Maximum, Decimal)

        Me.chtFIntervalGraph.YAxis.Markers.Clear()

        ''Delete the serie
        Me.chtFIntervalGraph.SeriesCollection.Clear() 'this has deleted the serie
        ''recover the serie
        Me.chtFIntervalGraph.SeriesCollection.Add(series) 'this brings the serie back, again
        Me.chtFIntervalGraph.RefreshChart()

        Clicked = False
        am2 = Nothing
    End Sub

    Private Sub frmFIntervalGraph_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' The data may have changed while another window was active, so every activation rebuilds
        ' the series.
        WindowUpdate.PerformClick()
    End Sub

    Private Sub frmFintervalGraph_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Clicked = False
        ' Slot 4 counts saved moves and resizes. Zero means no bounds were saved yet, so the size
        ' comes from the MDI parent.
        If modGeneral.lastSizeFIntervalGraph(4) = 0 Then
            Me.Width = My.Forms.mdiRaceAlyzer.Width - 100
            Me.Height = My.Forms.mdiRaceAlyzer.Height - 130
        Else
            Me.Top = modGeneral.lastSizeFIntervalGraph(0)
            Me.Left = modGeneral.lastSizeFIntervalGraph(1)
            Me.Width = modGeneral.lastSizeFIntervalGraph(2)
            Me.Height = modGeneral.lastSizeFIntervalGraph(3)
        End If
        ' FirstOpen is still true, so these assignments do not start the ValueChanged redraw.
        Me.nudMinY.Value = CType(chtFIntervalGraph.YAxis.Minimum, Decimal)
        Me.nudMaxY.Value = CType(glob_max, Decimal)
        Me.nudMinY.Minimum = CType(glob_min, Decimal)
        Me.nudMinY.Maximum = CType(glob_max, Decimal)
        Me.nudMaxY.Minimum = CType(glob_min, Decimal)
        Me.nudMaxY.Maximum = CType(glob_max, Decimal)

        Dim z As Long
        ' All five boxes get the same driver list in the same order.
        For z = 1 To 5
            Dim i As Integer
            For i = 1 To MaxNoDriver
                ' Names are read up to the first empty one, so list index k is driver k + 1.
                ' cmdFIntervalNextTo_Click relies on this.
                If DriverNames(2, i) = Nothing Then Exit For
                CType(Me.Controls("cmbFIntervalGraph" & z.ToString), ComboBox).Items.Add(DriverNames(2, i))
            Next
        Next

        ' From now on, box changes redraw the chart, and moves and resizes save the bounds.
        FirstOpen = False

    End Sub

    Private Sub cmdResetZoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdResetZoom.Click
        ' Setting the box values below raises their ValueChanged handlers, which rebuild the
        ' series and apply the axis again from the boxes.
        chtFIntervalGraph.YAxis.Minimum = glob_min
        chtFIntervalGraph.YAxis.Maximum = glob_max
        Me.nudMinY.Value = CType(chtFIntervalGraph.YAxis.Minimum, Decimal)
        Me.nudMaxY.Value = CType(glob_max, Decimal)
        Me.nudMinY.Minimum = CType(glob_min, Decimal)
        Me.nudMinY.Maximum = CType(glob_max, Decimal)
        Me.nudMaxY.Minimum = CType(glob_min, Decimal)
        Me.nudMaxY.Maximum = CType(glob_max, Decimal)
        Me.chtFIntervalGraph.RefreshChart()
    End Sub

    Private Sub WindowUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WindowUpdate.Click
        ' Full rebuild, used by Activated and cmdFIntervalNextTo through PerformClick.
        Dim series As dotnetCHARTING.WinForms.SeriesCollection = getFIntervalGraphData()
        Me.chtFIntervalGraph.SeriesCollection.Clear()
        Me.chtFIntervalGraph.SeriesCollection.Add(series)
        Me.chtFIntervalGraph.RefreshChart()
    End Sub

    Private Sub nudMaxY_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudMaxY.ValueChanged

        If Clicked = False And FirstOpen = False Then
            Dim series As dotnetCHARTING.WinForms.SeriesCollection = getFIntervalGraphData()
            Me.chtFIntervalGraph.SeriesCollection.Clear()
            Me.chtFIntervalGraph.SeriesCollection.Add(series)
            ' The maximum box may go no lower than the current minimum. Example: with a minimum of
            ' 2, nudMaxY cannot drop below 2.
            Me.nudMaxY.Minimum = Me.nudMinY.Value

            Me.chtFIntervalGraph.YAxis.Minimum = Me.nudMinY.Value
            Me.chtFIntervalGraph.YAxis.Maximum = Me.nudMaxY.Value

            Me.chtFIntervalGraph.RefreshChart()
        End If

    End Sub

    Private Sub nudMinY_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudMinY.ValueChanged

        If Clicked = False And FirstOpen = False Then
            Dim series As dotnetCHARTING.WinForms.SeriesCollection = getFIntervalGraphData()
            Me.chtFIntervalGraph.SeriesCollection.Clear()
            Me.chtFIntervalGraph.SeriesCollection.Add(series)
            ' The minimum box may go no higher than the current maximum. Example: with a maximum
            ' of 8, nudMinY cannot rise above 8.
            Me.nudMinY.Maximum = Me.nudMaxY.Value

            Me.chtFIntervalGraph.YAxis.Minimum = Me.nudMinY.Value
            Me.chtFIntervalGraph.YAxis.Maximum = Me.nudMaxY.Value

            Me.chtFIntervalGraph.RefreshChart()
        End If

    End Sub

    ''' <summary>
    ''' The bounds are saved on every move of the window in its normal state, and Resize does the
    ''' same.
    ''' </summary>
    Private Sub frmFIntervalGraph_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        ' Bounds of a maximized or minimized window are not saved, so a reopened form gets its
        ' last normal size.
        If FirstOpen = False And Me.WindowState = FormWindowState.Normal Then
            modGeneral.lastSizeFIntervalGraph(0) = Me.Top
            modGeneral.lastSizeFIntervalGraph(1) = Me.Left
            modGeneral.lastSizeFIntervalGraph(2) = Me.Width
            modGeneral.lastSizeFIntervalGraph(3) = Me.Height
            ' Any value above zero makes the form's Load use the saved bounds.
            modGeneral.lastSizeFIntervalGraph(4) += 1
        End If
    End Sub

    Private Sub frmFIntervalGraph_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The margins leave a strip on the right for the labels, boxes and reset button placed
        ' below.
        chtFIntervalGraph.Width = Me.Width - 85
        chtFIntervalGraph.Height = Me.Height - 80

        lblMaximum.Left = Me.Width - 70
        lblMinimum.Left = Me.Width - 70
        lblMinimum.Top = Me.Height - 80
        nudMaxY.Left = Me.Width - 70
        nudMinY.Left = Me.Width - 70
        nudMinY.Top = Me.Height - 62
        cmdResetZoom.Left = Me.Width - 76
        ' The reset button is centred vertically, 13 pixels above the middle of the form.
        cmdResetZoom.Top = CInt(Me.Height / 2 - 13)

        ' The label is centred over the chart. Example: a chart at left 0 and width 700 with a
        ' label width of 200 puts the label at left 250.
        lblNotEnoughLaps.Top = CInt(chtFIntervalGraph.Top + ((chtFIntervalGraph.Height - lblNotEnoughLaps.Height) / 2))
        lblNotEnoughLaps.Left = CInt(chtFIntervalGraph.Left + ((chtFIntervalGraph.Width - lblNotEnoughLaps.Width) / 2))
        If FirstOpen = False And Me.WindowState = FormWindowState.Normal Then
            modGeneral.lastSizeFIntervalGraph(0) = Me.Top
            modGeneral.lastSizeFIntervalGraph(1) = Me.Left
            modGeneral.lastSizeFIntervalGraph(2) = Me.Width
            modGeneral.lastSizeFIntervalGraph(3) = Me.Height
            modGeneral.lastSizeFIntervalGraph(4) += 1
        End If
    End Sub

    Private Sub cmdFIntervalNextTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFIntervalNextTo.Click
        Dim h, i As Long
        Dim x As Integer
        Dim positions(4) As Integer
        x = cmbFIntervalGraph1.SelectedIndex
        If x < 0 Then Exit Sub
        ' Column 2 of Data on the current lap is read as the reference driver's place, and 0 means
        ' out of the race.
        positions(0) = CInt(Data(x + 1, CInt(LapNo), 2))
        If positions(0) = 0 Then
            MsgBox("driver is out of race!", MsgBoxStyle.Information)
            Exit Sub
        ElseIf positions(0) = 1 Then
            ' A leader is compared with places 2 to 5.
            For h = 1 To 4
                positions(h) = CInt(h + 1)
            Next
        ElseIf positions(0) = 2 Then
            ' Second place takes the leader and places 3 to 5.
            positions(1) = 1
            positions(2) = 3
            positions(3) = 4
            positions(4) = 5
        Else
            ' From third place on, two places ahead and two behind are taken. Example: place 7
            ' gives 5, 6, 8 and 9.
            positions(1) = positions(0) - 2
            positions(2) = positions(0) - 1
            positions(3) = positions(0) + 1
            positions(4) = positions(0) + 2
        End If

        For h = 2 To 5
            ' A box is cleared first. If no driver holds the wanted place, for example past the
            ' last place, it stays empty and plots driver 0.
            CType(Me.Controls("cmbFIntervalGraph" & h.ToString), ComboBox).SelectedIndex = -1
            For i = 1 To MaxNoDriver
                If CInt(Data(CInt(i), CInt(LapNo), 2)) = positions(CInt(h - 1)) Then
                    ' If several drivers match, the last one in the loop is selected. Index i - 1
                    ' follows the list order set up in the form's Load.
                    CType(Me.Controls("cmbFIntervalGraph" & h.ToString), ComboBox).SelectedIndex = CInt(i - 1)
                End If
            Next
        Next

        ' Redraws with the new selection.
        WindowUpdate.PerformClick()
    End Sub

End Class
