''' <summary>
''' Shows a grid of per-lap values for each driver: one row per driver and one column per lap, with
''' the newest lap placed at column 1, right after the frozen driver column. Load builds the rows
''' from DriverNames and the columns for laps 1 to LapNo from field 5 of Data. Fill_Interval then
''' adds or refreshes the current lap's column. Position and size are kept in the shared
''' lastSizeInterval array. FirstOpen stops Move and Resize from saving these bounds while Load is
''' still setting them.
''' </summary>
Public Class frmInterval
    Dim FirstOpen As Boolean = True

    Private Sub frmInterval_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Entry 4 counts saved layouts, so zero means none has been stored yet; for example, a
        ' 1000 by 700 main window then gives this form 900 by 570.
        If lastSizeInterval(4) = 0 Then
            Me.Width = mdiRaceAlyzer.Width - 100
            Me.Height = mdiRaceAlyzer.Height - 130
        Else
            Me.Top = lastSizeInterval(0)
            Me.Left = lastSizeInterval(1)
            Me.Width = lastSizeInterval(2)
            Me.Height = lastSizeInterval(3)
        End If

        dgvInterval.Width = Me.Width - 40
        dgvInterval.Height = Me.Height - 50

        dgvInterval.Columns.Add("driver", "driver")
        dgvInterval.Columns("driver").Frozen = True
        dgvInterval.Columns("driver").DefaultCellStyle.BackColor = Color.LightGray
        For Zeile As Integer = 1 To MaxNoDriver
            dgvInterval.Rows.Add()
            dgvInterval.Rows(Zeile - 1).Cells("driver").Value = DriverNames(2, Zeile)
        Next

        Dim col As DataGridViewTextBoxColumn
        col = New DataGridViewTextBoxColumn
        col.HeaderText = 1
        col.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        col.Width = 60
        ' Inserting at index 1 instead of appending pushes earlier laps to the right, so the grid
        ' reads newest first, and each loop below only fills Cells(1).
        dgvInterval.Columns.Insert(1, col)
        For Driver As Integer = 1 To MaxNoDriver
            dgvInterval.Rows(Driver - 1).Cells(1).Value = Data(Driver, 1, 5)
        Next
        For Lap As Integer = 2 To LapNo
            col = New DataGridViewTextBoxColumn
            col.HeaderText = Lap
            col.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            col.Width = 60
            dgvInterval.Columns.Insert(1, col)

            For Driver As Integer = 1 To MaxNoDriver
                dgvInterval.Rows(Driver - 1).Cells(1).Value = Data(Driver, Lap, 5)
            Next
        Next

        FirstOpen = False
    End Sub

    Public Sub Fill_Interval()
        Dim col As DataGridViewTextBoxColumn
        col = New DataGridViewTextBoxColumn
        col.HeaderText = LapNo
        col.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        col.Width = 60
        ' Skips the insert when the newest column already shows LapNo, which avoids a duplicate
        ' column; Load already adds lap 1. That column then gets the lap's final values.
        If CInt(dgvInterval.Columns(1).HeaderText.ToString) <> LapNo And LapNo > 1 Then
            dgvInterval.Columns.Insert(1, col)
        End If
        ' When LapNo is zero, nothing is written.
        If LapNo > 0 Then
            For Driver As Integer = 1 To MaxNoDriver
                dgvInterval.Rows(Driver - 1).Cells(1).Value = Data(Driver, LapNo, 5)
            Next
        End If
    End Sub

    Private Sub frmInterval_Move(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Move
        ' Only a normal-state layout is saved, so a minimized or maximized window never becomes
        ' the size restored next time.
        If Not FirstOpen And Me.WindowState = FormWindowState.Normal Then
            lastSizeInterval(0) = Me.Top
            lastSizeInterval(1) = Me.Left
            lastSizeInterval(2) = Me.Width
            lastSizeInterval(3) = Me.Height
            lastSizeInterval(4) = lastSizeInterval(4) + 1
        End If
    End Sub

    Private Sub frmInterval_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Keeps the same 40 and 50 pixel margins that Load sets.
        dgvInterval.Width = Me.Width - 40
        dgvInterval.Height = Me.Height - 50
        If Not FirstOpen And Me.WindowState = FormWindowState.Normal Then
            lastSizeInterval(0) = Me.Top
            lastSizeInterval(1) = Me.Left
            lastSizeInterval(2) = Me.Width
            lastSizeInterval(3) = Me.Height
            lastSizeInterval(4) = lastSizeInterval(4) + 1
        End If
    End Sub
End Class
