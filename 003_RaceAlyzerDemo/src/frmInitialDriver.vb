''' <summary>
''' Shows one editable grid row per driver, 1 to MaxNoDriver, seeded from the shared arrays Data,
''' DriverNames, DriverColors, DriverDrawSize and CalcFirstPitStop. CellValueChanged writes each
''' edit back into those arrays, using the row's Tag as the driver index. Move and Resize store the
''' form's bounds in lastSizeInitialDriver once Load has finished, and Load reapplies them on the
''' next open. An edited car number is put back with a warning. Save applies the driver count chosen
''' in the combo box and rebuilds the grid.
''' </summary>
Public Class frmInitialDriver
    ''' <summary>
    ''' When the handler puts back a car number, that write raises CellValueChanged again. With this
    ''' flag False, the second pass only resets it to True instead of warning twice.
    ''' </summary>
    Private CarNumberChange As Boolean = True
    ''' <summary>
    ''' Stays False while the grid is being filled, so the car numbers written during the fill are
    ''' not taken as user edits. Load and btnSave set it to True after the fill.
    ''' </summary>
    Private CarNumberFirstChange As Boolean = False
    ''' <summary>
    ''' Stays True through Load so that the Move and Resize events raised by setting the bounds do
    ''' not overwrite the stored layout before it has been applied.
    ''' </summary>
    Private Firstopen As Boolean = True

    Private Sub frmInitialDriver_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        fill_Combobox()

        ' Element 4 counts the stored moves and resizes. Zero means no layout has been stored yet,
        ' so the form opens 660 wide and 130 shorter than the main window.
        If lastSizeInitialDriver(4) = 0 Then
            Me.Width = 660
            Me.Height = mdiRaceAlyzer.Height - 130
        Else
            Me.Top = lastSizeInitialDriver(0)
            Me.Left = lastSizeInitialDriver(1)
            Me.Width = lastSizeInitialDriver(2)
            Me.Height = lastSizeInitialDriver(3)
        End If

        dgvInitialDriver.Width = Me.Width - 40
        dgvInitialDriver.Height = Me.Height - 60

        fill_Driver_DataGridView()
        CarNumberFirstChange = True
        Firstopen = False
    End Sub

    Private Sub fill_Driver_DataGridView()
        Dim box As DataGridViewComboBoxCell
        For runner As Integer = 1 To MaxNoDriver
            '### add one row (initial)
            dgvInitialDriver.Rows.Add()
            ' Rows are 0-based but drivers are 1-based. The Tag keeps the driver index, so row 0
            ' maps to driver 1.
            dgvInitialDriver.Rows.Item(runner - 1).Tag = runner

            'fill the cells
            If LapNo < 1 Then
                ' Before the first lap (LapNo below 1), the car number comes from the lap 0 slot.
                dgvInitialDriver.Rows.Item(runner - 1).Cells("txtCarNumber").Value = CInt(Data(runner, 0, 0))
            Else
                dgvInitialDriver.Rows.Item(runner - 1).Cells("txtCarNumber").Value = CInt(Data(runner, LapNo, 0))
            End If
            ' Only unset entries (zero or empty) get defaults, so values set earlier survive
            ' reopening the form and Save rebuilds.
            If DriverColors(1, runner) = 0 Then DriverColors(1, runner) = -6316129
            If DriverColors(2, runner) = 0 Then DriverColors(2, runner) = -1
            If DriverNames(1, runner) = "" Then DriverNames(1, runner) = "D" & runner.ToString
            If DriverNames(2, runner) = "" Then
                ' The long name falls back to column 1 of Data for the current lap, then to a
                ' numbered name. For example, runner 3 gets "Driver3" and short name "D3".
                If Data(runner, LapNo, 1) = "" Then
                    DriverNames(2, runner) = "Driver" & runner.ToString
                Else
                    DriverNames(2, runner) = Data(runner, LapNo, 1)
                End If
            End If
            If DriverDrawSize(runner) = "" Then DriverDrawSize(runner) = "small"
            ' Nothing compared with a number means 0, so an unset stop defaults to the race laps
            ' typed in the main window. Val gives 0 if that text is not a number.
            If CalcFirstPitStop(runner) = Nothing Then CalcFirstPitStop(runner) = Val(mdiRaceAlyzer.txtRaceLaps.Text)
            dgvInitialDriver.Rows.Item(runner - 1).Cells("txtDriverName").Value = DriverNames(2, runner)
            dgvInitialDriver.Rows.Item(runner - 1).Cells("txtShortName").Value = DriverNames(1, runner)
            dgvInitialDriver.Rows.Item(runner - 1).Cells("btnInnerColor").Style.BackColor = Color.FromArgb(DriverColors(1, runner))
            dgvInitialDriver.Rows.Item(runner - 1).Cells("btnInnerColor").Style.SelectionBackColor = Color.FromArgb(DriverColors(1, runner))
            dgvInitialDriver.Rows.Item(runner - 1).Cells("btnOuterColor").Style.BackColor = Color.FromArgb(DriverColors(2, runner))
            dgvInitialDriver.Rows.Item(runner - 1).Cells("btnOuterColor").Style.SelectionBackColor = Color.FromArgb(DriverColors(2, runner))
            ' The list items are added to each new cell. Value must match one of them.
            box = dgvInitialDriver.Rows.Item(runner - 1).Cells("cmbDriverSize")
            box.Items.Add("small")
            box.Items.Add("big")
            box.Value = DriverDrawSize(runner)

            dgvInitialDriver.Rows.Item(runner - 1).Cells("txtFirstPitstop").Value = CalcFirstPitStop(runner)
        Next
    End Sub

    Private Sub fill_Combobox()
        cmbNumberOfDrivers.Items.Clear()
        For runner As Integer = 15 To 26
            cmbNumberOfDrivers.Items.Add(runner)
        Next
        ' The list holds 15 to 26, so the index is the count minus 15. For example, MaxNoDriver 20
        ' selects index 5.
        cmbNumberOfDrivers.SelectedIndex = MaxNoDriver - 15
    End Sub

    Private Sub frmInitialDriver_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        ' Bounds are stored only in the Normal state, so maximized or minimized bounds are never
        ' remembered.
        If Firstopen = False And Me.WindowState = FormWindowState.Normal Then
            lastSizeInitialDriver(0) = Me.Top
            lastSizeInitialDriver(1) = Me.Left
            lastSizeInitialDriver(2) = Me.Width
            lastSizeInitialDriver(3) = Me.Height
            lastSizeInitialDriver(4) += 1
        End If
    End Sub

    Private Sub frmInitialDriver_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        dgvInitialDriver.Width = Me.Width - 40
        dgvInitialDriver.Height = Me.Height - 50
        If Firstopen = False And Me.WindowState = FormWindowState.Normal Then
            lastSizeInitialDriver(0) = Me.Top
            lastSizeInitialDriver(1) = Me.Left
            lastSizeInitialDriver(2) = Me.Width
            lastSizeInitialDriver(3) = Me.Height
            lastSizeInitialDriver(4) += 1
        End If
    End Sub

    Private Sub dgvInitialDriver_CurrentCellDirtyStateChanged( _
     ByVal sender As Object, _
     ByVal e As System.EventArgs) Handles dgvInitialDriver.CurrentCellDirtyStateChanged
        ' Committing at once raises CellValueChanged as soon as a combo choice or text edit is
        ' made, not only when the cell is left.
        If dgvInitialDriver.IsCurrentCellDirty Then
            ' This fires the cell value changed handler below
            dgvInitialDriver.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    Private Sub dgvInitialDriver_CellValueChanged( _
     ByVal sender As Object, _
     ByVal e As System.Windows.Forms.DataGridViewCellEventArgs _
     ) Handles dgvInitialDriver.CellValueChanged
        If dgvInitialDriver.Rows.Count > 0 Then
            Dim dataWasIndex As Integer = dgvInitialDriver.Rows.Item(e.RowIndex).Tag
            ' Column indexes follow the grid order: car number, long name, short name, inner
            ' colour, outer colour, draw size, first pit stop.
            Select Case e.ColumnIndex
                Case 0
                    ' Example: the user types a new number. The first pass warns, clears
                    ' CarNumberChange and writes back the stored number. That write re-enters this
                    ' handler with the flag False, which only sets it back to True.
                    If CarNumberFirstChange = True And CarNumberChange = True Then
                        CarNumberChange = False
                        MsgBox("You are not allowed to change the car number!", MsgBoxStyle.Exclamation)
                        If LapNo < 1 Then
                            dgvInitialDriver.Rows.Item(e.RowIndex).Cells("txtCarNumber").Value = Data(dataWasIndex, 0, 0)
                        Else
                            dgvInitialDriver.Rows.Item(e.RowIndex).Cells("txtCarNumber").Value = Data(dataWasIndex, LapNo, 0)
                        End If
                    Else
                        CarNumberChange = True
                    End If
                Case 1
                    DriverNames(2, dataWasIndex) = CStr(dgvInitialDriver.Rows.Item(e.RowIndex).Cells("txtDriverName").Value)
                Case 2
                    DriverNames(1, dataWasIndex) = CStr(dgvInitialDriver.Rows.Item(e.RowIndex).Cells("txtShortName").Value)
                Case 3
                    ' Colour columns keep their value in the cell's BackColor, not in Value.
                    DriverColors(1, dataWasIndex) = dgvInitialDriver.Rows.Item(e.RowIndex).Cells(3).Style.BackColor.ToArgb
                Case 4
                    DriverColors(2, dataWasIndex) = dgvInitialDriver.Rows.Item(e.RowIndex).Cells(4).Style.BackColor.ToArgb
                Case 5
                    DriverDrawSize(dataWasIndex) = CStr(dgvInitialDriver.Rows.Item(e.RowIndex).Cells("cmbDriverSize").Value)
                Case 6
                    ' Val reads an emptied cell or text that is no number as 0, an unset stop.
                    CalcFirstPitStop(dataWasIndex) = Val(dgvInitialDriver.Rows.Item(e.RowIndex).Cells("txtFirstPitstop").FormattedValue)
            End Select

            ' Every edit also copies the combo box choice into MaxNoDriver, but the grid keeps its
            ' rows until Save rebuilds it.
            MaxNoDriver = cmbNumberOfDrivers.SelectedIndex + 15
        End If
    End Sub

    Private Sub dgvInitialDriver_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvInitialDriver.CellContentClick
        If e.ColumnIndex = 3 Or e.ColumnIndex = 4 Then
            If dlgDriverColor.ShowDialog = Windows.Forms.DialogResult.OK Then
                dgvInitialDriver.Rows.Item(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor = dlgDriverColor.Color
                dgvInitialDriver.Rows.Item(e.RowIndex).Cells(e.ColumnIndex).Style.SelectionBackColor = dlgDriverColor.Color
                ' Changing the cell style raises no value event, so the handler is called directly
                ' to store the chosen colour.
                dgvInitialDriver_CellValueChanged(sender, e)
            End If
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        MaxNoDriver = cmbNumberOfDrivers.SelectedIndex + 15
        ' Under Mono, Rows.Clear keeps the current cell while it is in edit mode, and the next Clear
        ' then fails on the removed cell.
        dgvInitialDriver.CancelEdit()
        ' Clearing and refilling shows the new driver count. CarNumberFirstChange is False during
        ' the fill so that the car numbers written back do not trigger the warning.
        dgvInitialDriver.Rows.Clear()
        CarNumberFirstChange = False
        fill_Driver_DataGridView()
        CarNumberFirstChange = True
    End Sub
End Class
