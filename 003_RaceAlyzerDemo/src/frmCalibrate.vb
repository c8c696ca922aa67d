''' <summary>
''' Shows, in a resizable child window, each driver's real pit stops beside predicted next stops,
''' and remembers the window's position and size in the shared lastSizeCalibrate array. Load builds
''' a frozen driver column, then one real column per stop up to the highest stop count of any
''' driver, then up to six predicted stops that CalcRemainingLaps prepares. Each activation clicks
''' WindowUpdate, which rebuilds both grids and replaces the predictions with a single calibrated
''' next stop per driver. That stop is worked out from the driver's last real stop and the fuel
''' fields on mdiRaceAlyzer. Move and Resize save geometry only after Load has finished, as tracked
''' by FirstOpen.
''' </summary>
Public Class frmCalibrate

#Region " Declarations "

    ''' <summary>
    ''' Stays True during Load, so the Move and Resize events raised by Load's own size and position
    ''' settings don't overwrite the saved geometry; Load sets it False at its end.
    ''' </summary>
    Private FirstOpen As Boolean = True

#End Region '\Declarations

#Region " Form Event Handler "

    ''' <summary>
    ''' Runs each time the window gains focus, so the grids are rebuilt from the current race data
    ''' and mdiRaceAlyzer fields.
    ''' </summary>
    Private Sub frmCalibrate_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        'fetch update
        WindowUpdate.PerformClick()

    End Sub

    Private Sub frmCalibrate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'size and location
        If lastSizeCalibrate(4) = 0 Then
            ' Slot 4 counts saved moves and resizes; zero means no geometry was saved yet, so the
            ' window gets a default width of 700 and a height 130 below the main window's.
            Me.Width = 700
            Me.Height = mdiRaceAlyzer.Height - 130
        Else
            Me.Top = lastSizeCalibrate(0)
            Me.Left = lastSizeCalibrate(1)
            Me.Width = lastSizeCalibrate(2)
            Me.Height = lastSizeCalibrate(3)
        End If

        'adjust datagrid size
        dgvRealPitstops.Width = (Me.Width - 140) / 2
        dgvRealPitstops.Height = Me.Height - 60
        dgvCalcPitstops.Width = (Me.Width - 140) / 2
        dgvCalcPitstops.Height = Me.Height - 60

        'locate datagrid
        dgvCalcPitstops.Left = (Me.Width - 140) / 2 + 120
        ' The right grid and its label start 120 past the left grid's width. For example, a width
        ' of 700 gives two grids 280 wide, the right grid and label at 400, and the button at 315
        ' between them.
        lblCalcPitstops.Left = (Me.Width - 140) / 2 + 120
        WindowUpdate.Left = (Me.Width - 140) / 2 + 35

        'create column/row headers within datagrid
        dgvRealPitstops.Columns.Add("driver", "driver")
        ' A frozen driver column stays visible while scrolling sideways through the pit columns.
        dgvRealPitstops.Columns("driver").Frozen = True
        dgvRealPitstops.Columns("driver").DefaultCellStyle.BackColor = Color.LightGray
        dgvCalcPitstops.Columns.Add("driver", "driver")
        dgvCalcPitstops.Columns("driver").Frozen = True
        dgvCalcPitstops.Columns("driver").DefaultCellStyle.BackColor = Color.LightGray
        ' latestPit ends as the highest PitStopNo among drivers 1 to MaxNoDriver and sets how many
        ' real columns are built; driver i goes into row i - 1 because rows count from 0.
        Dim latestPit As Integer = PitStopNo(1)
        For i As Integer = 1 To MaxNoDriver
            dgvRealPitstops.Rows.Add()
            dgvRealPitstops.Rows(i - 1).Cells("driver").Value = DriverNames(2, i)
            dgvCalcPitstops.Rows.Add()
            dgvCalcPitstops.Rows(i - 1).Cells("driver").Value = DriverNames(2, i)
            If PitStopNo(i) > latestPit Then
                latestPit = PitStopNo(i)
            End If
        Next

        'fill datagrids
        Dim PitstopColumn As DataGridViewTextBoxColumn
        Dim PitstopEntry As String
        'real
        For c As Integer = 1 To latestPit
            'add columns
            PitstopColumn = New DataGridViewTextBoxColumn
            PitstopColumn.HeaderText = "Real Pitstop No. " & c
            PitstopColumn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            PitstopColumn.Width = 120
            ' Inserting at index c keeps the pit columns in stop order after the driver column at
            ' index 0.
            dgvRealPitstops.Columns.Insert(c, PitstopColumn)
            For r As Integer = 1 To MaxNoDriver
                ' A driver with fewer stops than latestPit gets blank cells for the stops he has
                ' not made.
                If PitStops(r, c) <> Nothing Then
                    PointToComma(PitStopTimes(r, c))
                    PitstopEntry = "Lap " & PitStops(r, c) & " Time: " & Format(PitStopTimes(r, c), "0.0") & " s"
                Else
                    PitstopEntry = ""
                End If
                CommaToPoint(PitstopEntry)
                dgvRealPitstops.Rows(r - 1).Cells(c).Value = PitstopEntry
            Next
        Next
        'calculated
        CalcRemainingLaps()
        For c As Integer = 1 To 6
            'add columns
            PitstopColumn = New DataGridViewTextBoxColumn
            PitstopColumn.HeaderText = "Next Pitstop"
            PitstopColumn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            PitstopColumn.Width = 120
            dgvCalcPitstops.Columns.Insert(c, PitstopColumn)
            For r As Integer = 1 To MaxNoDriver
                ' Predictions within the last 8 laps are hidden. With 60 race laps, only laps
                ' below 52 are shown. Val reads an empty or non-numeric race-laps box as 0.
                If CalcPitStops(r, c) <> 0 And CalcPitStops(r, c) < Val(mdiRaceAlyzer.txtRaceLaps.Text) - 8 Then
                    PitstopEntry = "Lap " & CalcPitStops(r, c) & " Time: " & Format(Math.Round(CalcPitStopTimes(r, c), 1), "0.0") & " s"
                Else
                    PitstopEntry = ""
                End If
                ' Only the first column shows "done", once the first prediction is at or past the
                ' cutoff.
                If CalcPitStops(r, 1) >= Val(mdiRaceAlyzer.txtRaceLaps.Text) - 8 And c < 2 Then
                    PitstopEntry = "done"
                End If
                CommaToPoint(PitstopEntry)
                dgvCalcPitstops.Rows(r - 1).Cells(c).Value = PitstopEntry
            Next
        Next

        'first open completed
        FirstOpen = False

    End Sub

#End Region '\Form Event Handler

#Region " Form Property Handler "

    'save location on move
    Private Sub frmCalibrate_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        ' Skipped while Load is still placing the window and while it is minimized or maximized,
        ' so only a normal window's bounds are kept; raising slot 4 marks them as saved for the
        ' next Load.
        If Not FirstOpen And Me.WindowState = FormWindowState.Normal Then
            lastSizeCalibrate(0) = Me.Top
            lastSizeCalibrate(1) = Me.Left
            lastSizeCalibrate(2) = Me.Width
            lastSizeCalibrate(3) = Me.Height
            lastSizeCalibrate(4) = lastSizeCalibrate(4) + 1
        End If
    End Sub
    ''' <summary>
    ''' Keeps the same split layout as Load on every resize, but with a 65 height margin where Load
    ''' uses 60.
    ''' </summary>
    Private Sub frmCalibrate_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        dgvRealPitstops.Width = (Me.Width - 140) / 2
        dgvRealPitstops.Height = Me.Height - 65
        dgvCalcPitstops.Width = (Me.Width - 140) / 2
        dgvCalcPitstops.Height = Me.Height - 65
        dgvCalcPitstops.Left = (Me.Width - 140) / 2 + 120
        lblCalcPitstops.Left = (Me.Width - 140) / 2 + 120
        WindowUpdate.Left = (Me.Width - 140) / 2 + 35
        'save location
        If Not FirstOpen And Me.WindowState = FormWindowState.Normal Then
            lastSizeCalibrate(0) = Me.Top
            lastSizeCalibrate(1) = Me.Left
            lastSizeCalibrate(2) = Me.Width
            lastSizeCalibrate(3) = Me.Height
            lastSizeCalibrate(4) = lastSizeCalibrate(4) + 1
        End If
    End Sub

#End Region '\Form Property Handler

#Region " Button Event Handler "

    ''' <summary>
    ''' Rebuilds both grids from scratch and computes one calibrated next stop per driver; Val turns
    ''' empty or non-numeric input fields into 0.
    ''' </summary>
    Private Sub WindowUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WindowUpdate.Click

        'get info
        Dim DriveThrough As Single = Val(mdiRaceAlyzer.txtDriveThru.Text)
        ' Flow rate and fuel per lap get the same multiplicateUnitLiter factor, so it cancels out
        ' in FuelAdded / FuelLap.
        Dim FuelFlowRate As Single = Val(mdiRaceAlyzer.txtFlowRate.Text) * multiplicateUnitLiter
        Dim FuelLap As Single = Val(mdiRaceAlyzer.txtFuelPerLap.Text) * multiplicateUnitLiter

        'datagrid clear
        dgvRealPitstops.Columns.Clear()
        dgvCalcPitstops.Columns.Clear()

        'create column/row headers within datagrid
        dgvRealPitstops.Columns.Add("driver", "driver")
        dgvRealPitstops.Columns("driver").Frozen = True
        dgvRealPitstops.Columns("driver").DefaultCellStyle.BackColor = Color.LightGray
        dgvCalcPitstops.Columns.Add("driver", "driver")
        dgvCalcPitstops.Columns("driver").Frozen = True
        dgvCalcPitstops.Columns("driver").DefaultCellStyle.BackColor = Color.LightGray
        ' Same driver rows and real-stop columns as Load, so both grids reflect any stops recorded
        ' since the last update.
        Dim latestPit As Integer = PitStopNo(1)
        For i As Integer = 1 To MaxNoDriver
            dgvRealPitstops.Rows.Add()
            dgvRealPitstops.Rows(i - 1).Cells("driver").Value = DriverNames(2, i)
            dgvCalcPitstops.Rows.Add()
            dgvCalcPitstops.Rows(i - 1).Cells("driver").Value = DriverNames(2, i)
            If PitStopNo(i) > latestPit Then
                latestPit = PitStopNo(i)
            End If
        Next

        'fill datagrids
        Dim PitstopColumn As DataGridViewTextBoxColumn
        Dim PitstopEntry As String
        'real
        For c As Integer = 1 To latestPit
            'add columns
            PitstopColumn = New DataGridViewTextBoxColumn
            PitstopColumn.HeaderText = "Real Pitstop No. " & c
            PitstopColumn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            PitstopColumn.Width = 120
            dgvRealPitstops.Columns.Insert(c, PitstopColumn)
            For r As Integer = 1 To MaxNoDriver
                If PitStops(r, c) <> Nothing Then
                    PointToComma(PitStopTimes(r, c))
                    PitstopEntry = "Lap " & PitStops(r, c) & " Time: " & Format(PitStopTimes(r, c), "0.0") & " s"
                Else
                    PitstopEntry = ""
                End If
                CommaToPoint(PitstopEntry)
                dgvRealPitstops.Rows(r - 1).Cells(c).Value = PitstopEntry
            Next
        Next
        'calculated
        Dim FuelAdded As Single
        ' Only one calculated column is built, so Load's up to six predictions are replaced by the
        ' single calibrated next stop.
        For c As Integer = 1 To 1
            'add columns
            PitstopColumn = New DataGridViewTextBoxColumn
            PitstopColumn.HeaderText = "Next Pitstop"
            PitstopColumn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            PitstopColumn.Width = 120
            dgvCalcPitstops.Columns.Insert(c, PitstopColumn)
            For r As Integer = 1 To MaxNoDriver
                'calculate the calibration
                If PitStops(r, 1) <> Nothing Then
                    ' Fuel added equals stop time minus drive-through time, times flow rate.
                    ' Divided by fuel per lap, this gives laps of range. Example: a 30.0 s stop,
                    ' 20 s drive-through, 2 per s flow and 3 per lap give 20 fuel, about 6.7 laps,
                    ' so a last stop on lap 15 predicts lap 22 (21.7 rounded).
                    FuelAdded = (PitStopTimes(r, PitStopNo(r)) - DriveThrough) * FuelFlowRate
                    ' Both lap and time come from the driver's last stop, index PitStopNo(r),
                    ' while the check above only tests the first stop; the result is stored in
                    ' CalibratePitStops column 1.
                    CalibratePitStops(r, c) = PitStops(r, PitStopNo(r)) + (FuelAdded / FuelLap)
                    PitstopEntry = "Lap " & CalibratePitStops(r, c)
                    CommaToPoint(PitstopEntry)
                    ' Drivers without a first stop get no write at all, so their cell in the
                    ' freshly rebuilt grid stays empty.
                    dgvCalcPitstops.Rows(r - 1).Cells(c).Value = PitstopEntry
                End If
            Next
        Next

    End Sub

#End Region '\Button Event Handler

End Class
