''' <summary>
''' Shows two tables side by side with one row per driver. The left table lists the pit stops each
''' driver has made, read from PitStops and PitStopTimes. The right table lists up to six coming
''' stops, read from CalcPitStops and CalcPitStopTimes after CalcRemainingLaps is called. Load sizes
''' the window and fills both grids. WindowUpdate_Click rebuilds them from scratch with the same
''' steps, and Activated triggers it each time the form gains focus, so the grids are rebuilt from
''' the shared arrays on each activation. Move and Resize save the window geometry into
''' lastSizePitstops once Load has finished, and the next Load restores it.
''' </summary>
Public Class frmPitstops
    ''' <summary>
    ''' Stays True until the end of Load, so the Move and Resize events raised while Load sets the
    ''' size do not overwrite the saved geometry.
    ''' </summary>
    Dim FirstOpen As Boolean = True
    Private Sub frmPitstops_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Rebuilds both grids on every activation, including the first one right after Load, so
        ' they are filled again from the current values of the shared race arrays.
        WindowUpdate.PerformClick()
    End Sub

    Private Sub frmPitstops_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Element 4 counts the saves made by Move and Resize. Zero means none yet, so the window
        ' takes the parent's size less a margin; otherwise elements 0 to 3 give top, left, width
        ' and height.
        If lastSizePitstops(4) = 0 Then
            Me.Width = mdiRaceAlyzer.Width - 100
            Me.Height = mdiRaceAlyzer.Height - 130
        Else
            Me.Top = lastSizePitstops(0)
            Me.Left = lastSizePitstops(1)
            Me.Width = lastSizePitstops(2)
            Me.Height = lastSizePitstops(3)

        End If
        ' The two grids share the width left after 140 pixels of margin and gap. With a 1000 pixel
        ' window each grid is 430 wide, the calculated grid starts at 550 and the button sits
        ' between them at 465.
        dgvRealPitstops.Width = (Me.Width - 140) / 2
        dgvRealPitstops.Height = Me.Height - 60
        dgvCalcPitstops.Width = (Me.Width - 140) / 2
        dgvCalcPitstops.Height = Me.Height - 60

        dgvCalcPitstops.Left = (Me.Width - 140) / 2 + 120
        lblCalcPitstops.Left = (Me.Width - 140) / 2 + 120

        WindowUpdate.Left = (Me.Width - 140) / 2 + 35


        ' Column 0 holds the driver name, stays frozen while the stop columns scroll, and is
        ' shaded grey.
        dgvRealPitstops.Columns.Add("driver", "driver")
        dgvRealPitstops.Columns("driver").Frozen = True
        dgvRealPitstops.Columns("driver").DefaultCellStyle.BackColor = Color.LightGray

        dgvCalcPitstops.Columns.Add("driver", "driver")
        dgvCalcPitstops.Columns("driver").Frozen = True
        dgvCalcPitstops.Columns("driver").DefaultCellStyle.BackColor = Color.LightGray

        ' The number of real stop columns is the highest PitStopNo over all drivers, so a driver
        ' with fewer stops gets empty cells in the later columns.
        Dim maxPitstops As Integer = PitStopNo(1)
        ' Driver d fills grid row d - 1, since the shared arrays count drivers from 1 while grid
        ' rows count from 0.
        For d As Integer = 1 To MaxNoDriver
            dgvRealPitstops.Rows.Add()
            dgvRealPitstops.Rows(d - 1).Cells("driver").Value = DriverNames(2, d)
            dgvCalcPitstops.Rows.Add()
            dgvCalcPitstops.Rows(d - 1).Cells("driver").Value = DriverNames(2, d)

            If PitStopNo(d) > maxPitstops Then maxPitstops = PitStopNo(d)

        Next d

        'Alle real. Pitstops einfügen 
        For p As Integer = 1 To maxPitstops
            Dim colRange As New DataGridViewTextBoxColumn
            colRange.HeaderText = "Real Pitstop No. " & p
            colRange.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            colRange.Width = 120
            ' Inserting at index p keeps the columns in stop order after the driver column, so
            ' Cells(p) below holds stop p.
            dgvRealPitstops.Columns.Insert(p, colRange)

            For pitdriver As Integer = 1 To MaxNoDriver
                Dim value As String
                ' A lap of 0 marks no stop at this index, which leaves the cell empty.
                If PitStops(pitdriver, p) <> 0 Then
                    PointToComma(PitStopTimes(pitdriver, p))
                    ' The 0.0 format shows one decimal, so a stop of 23.46 seconds reads as Time:
                    ' 23.5 s.
                    value = "Lap " & PitStops(pitdriver, p) & " Time: " & Format(PitStopTimes(pitdriver, p), "0.0") & " s"

                Else
                    value = ""
                End If
                CommaToPoint(value)
                dgvRealPitstops.Rows(pitdriver - 1).Cells(p).Value = value

            Next pitdriver

        Next p

        ' Called before CalcPitStops and CalcPitStopTimes are read below.
        CalcRemainingLaps()

        'Die nächsten zu erwartenden Pitstops einfügen

        For p As Integer = 1 To 6

            ' Six forecast columns are always added, all headed Next Pitstop, however many real
            ' stops there are.
            Dim colRange As New DataGridViewTextBoxColumn
            colRange.HeaderText = "Next Pitstop"
            colRange.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            colRange.Width = 120
            dgvCalcPitstops.Columns.Insert(p, colRange)

            For pitdriver As Integer = 1 To MaxNoDriver
                Dim value As String

                ' Stops within the last eight laps are left empty. For a 60 lap race only laps
                ' below 52 appear. Val reads a race laps box without a number as 0.
                If CalcPitStops(pitdriver, p) <> 0 And CalcPitStops(pitdriver, p) < Val(mdiRaceAlyzer.txtRaceLaps.Text) - 8 Then
                    value = "Lap " & CalcPitStops(pitdriver, p) & " Time: " & Format(Math.Round(CalcPitStopTimes(pitdriver, p), 1), "0.0") & " s"
                Else
                    value = ""
                End If

                ' Only the first forecast column gets a status. It reads done when the first
                ' predicted stop falls in the last eight laps, e.g. lap 53 of 60, and retired when
                ' that stop is 0; retired is set second, so it wins when both hold.
                If CalcPitStops(pitdriver, 1) >= Val(mdiRaceAlyzer.txtRaceLaps.Text) - 8 And p < 2 Then value = "done"
                If CalcPitStops(pitdriver, 1) = 0 And p < 2 Then value = "retired"

                CommaToPoint(value)
                dgvCalcPitstops.Rows(pitdriver - 1).Cells(p).Value = value

            Next pitdriver

        Next p

        ' From here on Move and Resize may save the geometry.
        FirstOpen = False
    End Sub

    Private Sub frmPitstops_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        ' Only a normal window is saved, so a maximised or minimised size never becomes the
        ' restored one; each save raises the counter that Load tests.
        If Not FirstOpen And Me.WindowState = FormWindowState.Normal Then
            lastSizePitstops(0) = Me.Top
            lastSizePitstops(1) = Me.Left
            lastSizePitstops(2) = Me.Width
            lastSizePitstops(3) = Me.Height
            lastSizePitstops(4) += 1
        End If

    End Sub

    Private Sub frmPitstops_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Repeats the layout from Load, but with grid heights 5 pixels smaller.
        dgvRealPitstops.Width = (Me.Width - 140) / 2
        dgvRealPitstops.Height = Me.Height - 65
        dgvCalcPitstops.Width = (Me.Width - 140) / 2
        dgvCalcPitstops.Height = Me.Height - 65

        dgvCalcPitstops.Left = (Me.Width - 140) / 2 + 120
        lblCalcPitstops.Left = (Me.Width - 140) / 2 + 120
        WindowUpdate.Left = (Me.Width - 140) / 2 + 35

        If Not FirstOpen And Me.WindowState = FormWindowState.Normal Then
            lastSizePitstops(0) = Me.Top
            lastSizePitstops(1) = Me.Left
            lastSizePitstops(2) = Me.Width
            lastSizePitstops(3) = Me.Height
            lastSizePitstops(4) += 1
        End If
    End Sub

    Private Sub WindowUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WindowUpdate.Click
        ' Clearing the columns of a DataGridView also removes its rows, so the rows added below
        ' start again at index 0 and do not pile up.
        dgvRealPitstops.Columns.Clear()
        dgvCalcPitstops.Columns.Clear()

        dgvRealPitstops.Columns.Add("driver", "driver")
        dgvRealPitstops.Columns("driver").Frozen = True
        dgvRealPitstops.Columns("driver").DefaultCellStyle.BackColor = Color.LightGray

        dgvCalcPitstops.Columns.Add("driver", "driver")
        dgvCalcPitstops.Columns("driver").Frozen = True
        dgvCalcPitstops.Columns("driver").DefaultCellStyle.BackColor = Color.LightGray

        ' From here the build repeats Load step by step, so the two must be changed together to
        ' keep the grids alike.
        Dim maxPitstops As Integer = PitStopNo(1)
        For d As Integer = 1 To MaxNoDriver
            dgvRealPitstops.Rows.Add()
            dgvRealPitstops.Rows(d - 1).Cells("driver").Value = DriverNames(2, d)
            dgvCalcPitstops.Rows.Add()
            dgvCalcPitstops.Rows(d - 1).Cells("driver").Value = DriverNames(2, d)

            If PitStopNo(d) > maxPitstops Then maxPitstops = PitStopNo(d)

        Next d

        'Alle real. Pitstops einfügen 
        For p As Integer = 1 To maxPitstops
            Dim colRange As New DataGridViewTextBoxColumn
            colRange.HeaderText = "Real Pitstop No. " & p
            colRange.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            colRange.Width = 120
            dgvRealPitstops.Columns.Insert(p, colRange)

            For pitdriver As Integer = 1 To MaxNoDriver
                Dim value As String
                If PitStops(pitdriver, p) <> 0 Then
                    PointToComma(PitStopTimes(pitdriver, p))
                    value = "Lap " & PitStops(pitdriver, p) & " Time: " & Format(PitStopTimes(pitdriver, p), "0.0") & " s"

                Else
                    value = ""
                End If
                CommaToPoint(value)
                dgvRealPitstops.Rows(pitdriver - 1).Cells(p).Value = value

            Next pitdriver

        Next p

        CalcRemainingLaps()

        'Die nächsten zu erwartenden Pitstops einfügen

        For p As Integer = 1 To 6

            Dim colRange As New DataGridViewTextBoxColumn
            colRange.HeaderText = "Next Pitstop"
            colRange.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            colRange.Width = 120
            dgvCalcPitstops.Columns.Insert(p, colRange)

            For pitdriver As Integer = 1 To MaxNoDriver
                Dim value As String = ""

                ' As in Load, stops within the last eight laps are left empty.
                If CalcPitStops(pitdriver, p) <> 0 And CalcPitStops(pitdriver, p) < Val(mdiRaceAlyzer.txtRaceLaps.Text) - 8 Then
                    value = "Lap " & CalcPitStops(pitdriver, p) & " Time: " & Format(Math.Round(CalcPitStopTimes(pitdriver, p), 1), "0.0") & " s"
                Else
                    value = ""
                End If

                ' The same done and retired rules as in Load apply to the first forecast column.
                If CalcPitStops(pitdriver, 1) >= Val(mdiRaceAlyzer.txtRaceLaps.Text) - 8 And p < 2 Then value = "done"
                If CalcPitStops(pitdriver, 1) = 0 And p < 2 Then value = "retired"

                CommaToPoint(value)

                dgvCalcPitstops.Rows(pitdriver - 1).Cells(p).Value = value

            Next pitdriver

        Next p
    End Sub
End Class
