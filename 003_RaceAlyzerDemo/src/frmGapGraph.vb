Public Class frmGapGraph

    ''' <summary>
    ''' Before any click, the chart load uses this as the initial y-axis minimum, so the first view
    ''' is -10 to 20.
    ''' </summary>
    Private glob As Single = -10     'global var: first clicked y-value
    Private glob2 As Single		'global var: second clicked y-value
    ''' <summary>
    ''' Gives -100 and 20, the outer limits for both up-down controls. Reset zoom uses -100 + 50 =
    ''' -50 as the lower bound.
    ''' </summary>
    Private glob_min As Single = -1 * 10 ^ 2 	'global var: minimum scale axis
    Private glob_max As Single = 2 * 10 ^ 1 	'global var: maximum scale axis
    Private globPoint As Point		'global var: first clicked point
    Private am1, am2 As dotnetCHARTING.WinForms.AxisMarker 		'Axis creation
    Private Clicked As Boolean 		'If the user selectes one point instead of a zoom, save graph settings
    Private FirstOpen As Boolean = True 		'During the first open when some properties are set to standard the GraphSettingsLoad function should be ignored

    'This function builds one series per combobox with the gap to the leader of every driven lap
    Public Function getGapGraphData() As dotnetCHARTING.WinForms.SeriesCollection
        Dim SeriesCol As New dotnetCHARTING.WinForms.SeriesCollection
        Dim i, lap, driver As Integer
        Dim gapText As String

        For i = 1 To 5
            ' Combo index + 1 is the driver; an empty combo gives driver 0.
            driver = CType(Me.Controls("cmbGapGraph" + i.ToString()), ComboBox).SelectedIndex + 1
            Dim mySeries As dotnetCHARTING.WinForms.Series = DriverSeries(driver)
            For lap = 1 To LapNo
                Dim myElement As New dotnetCHARTING.WinForms.Element
                myElement.Name = "L " & lap.ToString
                ' A gap behind the leader plots below 0. A rebuilt gap may hold a decimal comma.
                ' Text without a number, such as a lapped "1L" or an empty lap, plots as 0.
                gapText = Data(driver, lap, 4)
                CommaToPoint(gapText)
                If IsNumeric(gapText) Then
                    myElement.YValue = -Val(gapText)
                Else
                    myElement.YValue = 0
                End If
                mySeries.Elements.Add(myElement)
            Next lap
            SeriesCol.Add(mySeries)
        Next i

        Return SeriesCol
    End Function

    'This function zooms the graph
    Private Sub chtGapGraph_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chtGapGraph.MouseDown

        Dim _chtP As dotnetCHARTING.WinForms.Chart
        _chtP = CType(sender, dotnetCHARTING.WinForms.Chart)	'Create temporary graph object based on the graph object of the image

        Dim _point As Point = _chtP.PointToClient(Cursor.Position)
        Dim _pointS As String = _point.X.ToString & "," & _point.Y.ToString	'convert the point to a string
        Dim _value, _value2 As Object
        Dim _double, _double2 As Double

        _value = _chtP.YAxis.GetValueAtY(_pointS)	'get the value of the y-coordinate
        _value2 = _chtP.XAxis.GetValueAtX(_pointS)	'get the value of the x-coordinate
        _double = Convert.ToDouble(_value)				'convert to double
        _double2 = Convert.ToDouble(_value2)
        glob = CSng(_double)				'convert to single for global variable
        globPoint = _point					'store point

        If _value Is Nothing Then				'if there is no y value do nothing
            Exit Sub					'no drag starts off the plot
        Else							'if there is a value draw a line to mark the point in the graph
            Dim G As System.Drawing.Graphics = _chtP.CreateGraphics()
            ' Spans the plot width without the margins. For example, a width of 800 gives x from
            ' 95 to 720.
            G.DrawLine(Pens.Black, CSng(chtGapGraph.Width / 10 + 15), globPoint.Y, CSng(chtGapGraph.Width - chtGapGraph.Width / 10), _
            globPoint.Y)
            G.Dispose()
        End If
        Clicked = True					'set variable to click
    End Sub

    'This function loads the graph and its properties
    Private Sub chtGapGraph_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chtGapGraph.Load
        Dim lblText As String = ""
        Dim SeriesCol As dotnetCHARTING.WinForms.SeriesCollection

        chtGapGraph.Application = "YOUR-DOTNETCHARTING-LICENSE-KEY"
        chtGapGraph.Type = dotnetCHARTING.WinForms.ChartType.Combo
        chtGapGraph.Width = Me.Width - 150
        chtGapGraph.Height = Me.Height - 80

        chtGapGraph.TempDirectory = "temp"
        chtGapGraph.Use3D = False
        chtGapGraph.ChartAreaLayout.Mode = dotnetCHARTING.WinForms.ChartAreaLayoutMode.PercentMaximized
        chtGapGraph.DefaultSeries.Type = dotnetCHARTING.WinForms.SeriesType.Line
        chtGapGraph.DefaultSeries.Line.Width = 3
        chtGapGraph.DefaultElement.Marker.Visible = True

        chtGapGraph.LegendBox.Template = "%icon %name"
        chtGapGraph.LegendBox.Visible = True
        chtGapGraph.LegendBox.Orientation = dotnetCHARTING.WinForms.Orientation.BottomRight

        chtGapGraph.ChartAreaSpacing = 0
        chtGapGraph.ChartArea.Label.Text = lblText

        SeriesCol = getGapGraphData()
        chtGapGraph.SeriesCollection.Add(SeriesCol)

        chtGapGraph.XAxis.TimeScaleLabels.RangeMode = dotnetCHARTING.WinForms.TimeScaleLabelRangeMode.MaxOneUnit
        chtGapGraph.XAxis.TimeScaleLabels.Mode = dotnetCHARTING.WinForms.TimeScaleLabelMode.Time
        chtGapGraph.XAxis.TimeScaleLabels.DayTick.Label.Text = ""

        chtGapGraph.XAxis.DefaultTick.Label.Font = New Font("Arial", 8, FontStyle.Bold)
        chtGapGraph.XAxis.Orientation = dotnetCHARTING.WinForms.Orientation.Bottom

        chtGapGraph.YAxis.Minimum = glob
        chtGapGraph.YAxis.Maximum = glob_max
    End Sub

    'This function draws the direction for zooming
    Private Sub chtGapGraph_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chtGapGraph.MouseMove

        Dim chtC As dotnetCHARTING.WinForms.Chart
        chtC = CType(sender, dotnetCHARTING.WinForms.Chart)	'create temporary graph based on the graph object of the image

        Dim _point As Point = chtC.PointToClient(Cursor.Position)
        Dim _pointS As String = _point.X.ToString & "," & _point.Y.ToString	'convert the point to a string
        Dim _value As Object
        Dim _double As Double

        _value = chtC.YAxis.GetValueAtY(_pointS)	'get the value of the y-coordinate
        _double = Convert.ToDouble(_value)				'convert to double

        chtGapGraph.Cursor = Cursors.HSplit	'change the cursor style

        If Clicked = True Then		'when the mouse button is pressed
            If _value Is Nothing Then			'if there is no y value do nothing
                'do nothing
            Else
                Dim M As System.Drawing.Color = System.Drawing.Color.FromArgb(50, System.Drawing.Color.LightBlue)
                Dim myBrush As New SolidBrush(M)	'Set color for marking the zoom area

                ' Lines drawn with CreateGraphics are not kept, so the chart is repainted first to
                ' erase the previous pair of lines before both are drawn again.
                chtGapGraph.RefreshChart()		'Refresh the chart so that no markings get drawn several times
                Dim G As System.Drawing.Graphics = chtC.CreateGraphics()
                G.DrawLine(Pens.Black, CSng(chtGapGraph.Width / 10 + 15), globPoint.Y, CSng(chtGapGraph.Width - chtGapGraph.Width / 10), _
                globPoint.Y)	'draw the first marking line
                G.DrawLine(Pens.Black, CSng(chtGapGraph.Width / 10 + 15), _point.Y, CSng(chtGapGraph.Width - chtGapGraph.Width / 10), _
                _point.Y)	'draw the second, moving marking line
                G.Dispose()
                myBrush.Dispose()
            End If
        End If
    End Sub

    'This function zooms the graph
    Private Sub chtGapGraph_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chtGapGraph.MouseUp
        If Clicked = False Then Exit Sub		'the press was off the plot
        Dim chtC As dotnetCHARTING.WinForms.Chart
        chtC = CType(sender, dotnetCHARTING.WinForms.Chart)
        Dim newSeriesCol As dotnetCHARTING.WinForms.SeriesCollection
        newSeriesCol = getGapGraphData()
        Dim _point As Point
        _point = chtC.PointToClient(Cursor.Position)
        Dim _pointS As String = _point.X.ToString & "," & _point.Y.ToString
        Dim _value As Object
        Dim _double As Double

        _value = chtC.YAxis.GetValueAtY(_pointS)
        _double = Convert.ToDouble(_value)
        glob2 = CSng(_double)

        ' Orders the two clicked values so Minimum is never above Maximum, whichever way the user
        ' dragged. A release off the plot, or a click without a drag, keeps the range.
        If _value Is Nothing Then			'released off the plot: no zoom
        ElseIf glob < glob2 Then			'Check which is the higher value and set it as the maximum
            chtGapGraph.YAxis.Minimum = glob	'lower value
            chtGapGraph.YAxis.Maximum = glob2	'higher value
        ElseIf glob2 < glob Then
            chtGapGraph.YAxis.Minimum = glob2	'lower value
            chtGapGraph.YAxis.Maximum = glob	'higher value
        End If

        chtGapGraph.Focus()				'set the focus on the graph

        'adjust the number up-down elements
        'and tell the number up-down elements that there were changes
        ' The ValueChanged handlers narrow each box's bound to the other box's value. The bounds are
        ' opened to the full range first, since the new range may lie outside them.
        nudMaxY.Minimum = nudMinY.Minimum
        nudMinY.Maximum = nudMaxY.Maximum
        nudMinY.Value = chtGapGraph.YAxis.Minimum
        ' Setting Value raises ValueChanged, but Clicked is still True here, so those handlers
        ' skip their own redraw.
        nudMaxY.Value = chtGapGraph.YAxis.Maximum

        'delete the marker and the graph
        chtGapGraph.YAxis.Markers.Clear()
        ' The series are removed and re-added with fresh data so that the new axis range applies
        ' to current values.
        chtGapGraph.SeriesCollection.Clear()

        'add new data
        chtGapGraph.SeriesCollection.Add(newSeriesCol)

      chtGapGraph.RefreshChart()		'refresh the screen
        ' Cleared only after the up-down values are set, so the ValueChanged events above stay
        ' suppressed.
        Clicked = False				'disable click event
        am2 = Nothing				'delete marker
    End Sub

  Private Sub frmGapGraph_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
    ' Reloads the data each time the window gains focus, so it reflects changes made elsewhere.
    WindowUpdate.PerformClick()
  End Sub

    'Some properties are set and data is loaded into the comboboxes when the form is loaded
    Private Sub frmGapGraph_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Long
        Dim jj As Integer

        Clicked = False

        'Get last window status
        If lastSizeGapGraph(4) = 0 Then
            Me.Width = mdiRaceAlyzer.Width - 100
            Me.Height = mdiRaceAlyzer.Height - 130
        Else
            Me.Top = lastSizeGapGraph(0)
            Me.Left = lastSizeGapGraph(1)
            Me.Width = lastSizeGapGraph(2)
            Me.Height = lastSizeGapGraph(3)
        End If

        'Set properties of the numericupdowns
        nudMinY.Value = chtGapGraph.YAxis.Minimum
        nudMaxY.Value = glob_max
        nudMinY.Minimum = glob_min
        nudMinY.Maximum = glob_max
        nudMaxY.Minimum = glob_min
        nudMaxY.Maximum = glob_max

        'Get the drivers names and write it to the combobox
        For i = 1 To 5
            For jj = 1 To MaxNoDriver
                ' Stops at the first empty name, so driver names must be contiguous from index 1.
                ' Combo index jj-1 therefore maps to driver jj, which cmdGapNextTo relies on in
                ' both directions.
                If DriverNames(2, jj) = Nothing Then Exit For
                CType(Me.Controls("cmbGapGraph" + i.ToString()), ComboBox).Items.Add(DriverNames(2, jj))
            Next
        Next i

        ' Cleared last, so the Move and Resize events raised by setting size and position above do
        ' not overwrite lastSizeGapGraph. The up-down ValueChanged handlers also do not redraw
        ' during setup.
        FirstOpen = False
    End Sub

    'This function sets the graph back to the standard zoom
    Private Sub cmdResetZoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdResetZoom.Click
        chtGapGraph.YAxis.Minimum = glob_min + 50
        chtGapGraph.YAxis.Maximum = glob_max

        'adjust the number up-down elements // avoiding problems when changing the maximum and minimum of them
        nudMinY.Value = chtGapGraph.YAxis.Minimum
        nudMaxY.Value = glob_max
        nudMinY.Minimum = glob_min
        nudMinY.Maximum = glob_max
        nudMaxY.Minimum = glob_min
        nudMaxY.Maximum = glob_max

      chtGapGraph.RefreshChart()		'refresh the screen
    End Sub

    'This function updates the graph
    Private Sub WindowUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WindowUpdate.Click
        Dim newSeriesCol As dotnetCHARTING.WinForms.SeriesCollection
        newSeriesCol = getGapGraphData()

        'remove the current graph
        chtGapGraph.SeriesCollection.Clear()
        'add new data
        chtGapGraph.SeriesCollection.Add(newSeriesCol)
        'refresh the screen
      chtGapGraph.RefreshChart()
    End Sub

    'This function sets whether the minimum value can be decreased after the maximum one was upped
    Private Sub nudMaxY_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudMaxY.ValueChanged
        ' Skipped while a mouse zoom is in progress, because the MouseUp handler sets both values
        ' itself.
        If Clicked = False And FirstOpen = False Then		'only when no zoom is running and not during the first open
            Dim newSeriesCol As dotnetCHARTING.WinForms.SeriesCollection
            newSeriesCol = getGapGraphData()

            'remove the current graph
            chtGapGraph.SeriesCollection.Clear()
            'add new data
            chtGapGraph.SeriesCollection.Add(newSeriesCol)

            ' Keeps the maximum from being set below the current minimum.
            nudMaxY.Minimum = nudMinY.Value 'when the maximum value is up, the minimum value must be up as well

            'change the y-axis and refresh it
            chtGapGraph.YAxis.Minimum = nudMinY.Value
            chtGapGraph.YAxis.Maximum = nudMaxY.Value
          chtGapGraph.RefreshChart()
        End If
    End Sub

    'This function sets whether the maximum value can be decreased after the minimum one was downed
    Private Sub nudMinY_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudMinY.ValueChanged
        If Clicked = False And FirstOpen = False Then				'only when no zoom is running and not during the first open
            Dim newSeriesCol As dotnetCHARTING.WinForms.SeriesCollection
            newSeriesCol = getGapGraphData()

            'remove the current graph
            chtGapGraph.SeriesCollection.Clear()
            'add new data
            chtGapGraph.SeriesCollection.Add(newSeriesCol)

            ' Keeps the minimum from being set above the current maximum.
            nudMinY.Maximum = nudMaxY.Value	'when the minimum value is down, the maximum value must be down as well

            'change the y-axis
            chtGapGraph.YAxis.Minimum = nudMinY.Value
            chtGapGraph.YAxis.Maximum = nudMaxY.Value
            chtGapGraph.RefreshChart()
        End If
    End Sub

    'saves the size and location once the form was moved
    Private Sub frmGapGraph_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        If FirstOpen = False And Me.WindowState = FormWindowState.Normal Then
            lastSizeGapGraph(0) = Me.Top
            lastSizeGapGraph(1) = Me.Left
            lastSizeGapGraph(2) = Me.Width
            lastSizeGapGraph(3) = Me.Height
            ' Any value above 0 marks the stored size and position as valid for the next open.
            lastSizeGapGraph(4) += 1
        End If
    End Sub

    'resize the panel
    Private Sub frmGapGraph_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        chtGapGraph.Width = Me.Width - 85
        chtGapGraph.Height = Me.Height - 80

        ' The right-hand column sits 70 pixels from the right edge and follows the window width.
        lblMaximum.Left = Me.Width - 70
        lblMinimum.Left = Me.Width - 70
        lblMinimum.Top = Me.Height - 80

        nudMaxY.Left = Me.Width - 70
        nudMinY.Left = Me.Width - 70
        nudMinY.Top = Me.Height - 62

        cmdResetZoom.Left = Me.Width - 76
        ' Vertically centred. For example, a height of 400 gives a top of 187.
        cmdResetZoom.Top = Me.Height / 2 - 13

        If FirstOpen = False And Me.WindowState = FormWindowState.Normal Then
            lastSizeGapGraph(0) = Me.Top
            lastSizeGapGraph(1) = Me.Left
            lastSizeGapGraph(2) = Me.Width
            lastSizeGapGraph(3) = Me.Height
            lastSizeGapGraph(4) += 1
        End If
    End Sub

    'This functions searches for cars that are directly before or after by a selected driver
    Private Sub cmdGapNextTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGapNextTo.Click
        Dim i, jj As Long, driverPosi As Integer
        Dim positions(4), driverIndex As Integer

        'get the index of the first cmbBox
        driverIndex = cmbGapGraph1.SelectedIndex
        ' Nothing is changed when no driver is selected in the first box.
        If driverIndex < 0 Then				'when no other cmbBoxes were filled out
            Exit Sub
        End If

        'get the driver position
        driverPosi = Data(driverIndex + 1, LapNo, 2)

        'Check the driver position
        If driverPosi = 0 Then
            MsgBox("driver is out of race!", MsgBoxStyle.Information)
            Exit Sub				'driver position 0 means that the driver is out of the race
        ElseIf driverPosi = 1 Then
            ' positions(0) is never used. Slots 1 to 4 fill combo boxes 2 to 5.
            For i = 1 To 4			'driver is leader so the four after drivers follow
                positions(i) = i + 1
            Next i
        ElseIf driverPosi = 2 Then
            positions(1) = 1			'leader is always ahead of second
            positions(2) = 3			'driver behind and after the driver
            positions(3) = 4
            positions(4) = 5
        Else
            ' For example, position 7 gives 5, 6, 8 and 9. A position near the end of the field
            ' can name places no driver holds, and that combo box stays empty.
            positions(1) = driverPosi - 2	'four drivers are connected to the selected driver
            positions(2) = driverPosi - 1
            positions(3) = driverPosi + 1
            positions(4) = driverPosi + 2
        End If

        For i = 2 To 5
            ' Cleared first so that a position with no matching driver leaves the box empty rather
            ' than keeping the old choice.
            CType(Me.Controls("cmbGapGraph" + i.ToString()), ComboBox).SelectedIndex = -1

            'search for the index numbers
            For jj = 1 To MaxNoDriver
                ' Drivers with position 0 never match, because every wanted position is at least
                ' 1. If two drivers share a position, the later one wins.
                If CInt(Data(jj, LapNo, 2)) = positions(i - 1) Then
                    CType(Me.Controls("cmbGapGraph" + i.ToString()), ComboBox).SelectedIndex = jj - 1
                End If
            Next jj
        Next i

        ' Replots with the new selection.
        WindowUpdate.PerformClick()
    End Sub
End Class
