''' <summary>
''' Shows a grid of every driver's lap times with their fastest lap, its rank and its gap to the
''' overall fastest, and remembers the window's geometry between openings. Load builds the whole
''' table from the shared Data array up to the current LapNo. Fill_TimeHistAbs runs as each lap is
''' recorded or loaded: it adds or refreshes only the newest lap column, then the fastest, rank and
''' delta cells. Both place lap columns at index 4, right after the four frozen summary columns, so
''' the newest lap always sits leftmost. Move and Resize write the position and size into
''' lastSizeTimeHistAbs only after Load has cleared FirstOpen.
''' </summary>
Public Class frmTimeHistAbs
    Private FirstOpen As Boolean = True

    Private Sub frmTimeHistAbs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A stored height of zero means no geometry was saved yet, so the window takes the MDI
        ' parent's size less a margin; otherwise the saved top, left, width and height are
        ' restored.
        If lastSizeTimeHistAbs(3) = 0 Then
            Me.Width = mdiRaceAlyzer.Width - 100
            Me.Height = mdiRaceAlyzer.Height - 130
        Else
            Me.Top = lastSizeTimeHistAbs(0)
            Me.Left = lastSizeTimeHistAbs(1)
            Me.Width = lastSizeTimeHistAbs(2)
            Me.Height = lastSizeTimeHistAbs(3)
        End If
        dgvTimeHistAbs.Width = Me.Width - 40
        dgvTimeHistAbs.Height = Me.Height - 50

        Dim i As Integer, j As Integer, k As Integer
        Dim Fastest As Double
        'columns are added to dgv during form load
        dgvTimeHistAbs.Columns.Add("driver", "driver")
        dgvTimeHistAbs.Columns("driver").Frozen = True
        dgvTimeHistAbs.Columns.Add("fastest", "fastest")
        dgvTimeHistAbs.Columns("fastest").Frozen = True
        dgvTimeHistAbs.Columns("driver").DefaultCellStyle.BackColor = Drawing.Color.LightGray
        dgvTimeHistAbs.Columns("fastest").DefaultCellStyle.BackColor = Drawing.Color.LightGray
        dgvTimeHistAbs.Columns("fastest").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvTimeHistAbs.Columns("fastest").Width = 89
        dgvTimeHistAbs.Columns.Add("rank fastest", "rank fastest")
        dgvTimeHistAbs.Columns("rank fastest").Frozen = True
        dgvTimeHistAbs.Columns("rank fastest").DefaultCellStyle.BackColor = Drawing.Color.LightGray
        dgvTimeHistAbs.Columns("rank fastest").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvTimeHistAbs.Columns("rank fastest").Width = 89
        'the drivers and their lap times are added during form load
        For i = 1 To MaxNoDriver
            dgvTimeHistAbs.Rows.Add()
            dgvTimeHistAbs.Rows(i - 1).Cells("driver").Value = DriverNames(2, i)
            ' The time in seconds is shown as minutes:seconds. For example, 61.5 gives
            ' Int(61.5/60)=1, shown as "01", and 61.5 Mod 60=1.5, shown as "01.500", so the cell
            ' reads "01:01.500". The comma replace keeps a dot separator under locales that use a
            ' decimal comma.
            dgvTimeHistAbs.Rows(i - 1).Cells("fastest").Value = Format(Int(CSng(Data(i, LapNo, 16)) / 60), "00") & ":" & Format((Data(i, LapNo, 16) Mod 60), "00.000").Replace(",", ".")
            ' The rank is one plus the number of drivers with a positive, strictly smaller fastest
            ' lap, so a time of zero gets no rank and equal times share a rank. For example, 61.5,
            ' 62.0 and 0 give ranks 1, 2 and blank. Fastest keeps the rank-1 time for the delta
            ' column.
            If Data(i, LapNo, 16) > 0 Then
                k = 1
                For j = 1 To MaxNoDriver
                    If Data(j, LapNo, 16) > 0 And Data(i, LapNo, 16) > Data(j, LapNo, 16) Then k += 1
                Next
                dgvTimeHistAbs.Rows(i - 1).Cells("rank fastest").Value = k
                If k = 1 Then Fastest = Data(i, LapNo, 16)
            End If
        Next
        'the fastest lap times' deltas are added during form load
        dgvTimeHistAbs.Columns.Add("delta fastest", "delta fastest")
        dgvTimeHistAbs.Columns("delta fastest").Frozen = True
        dgvTimeHistAbs.Columns("delta fastest").DefaultCellStyle.BackColor = Drawing.Color.LightGray
        dgvTimeHistAbs.Columns("delta fastest").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvTimeHistAbs.Columns("delta fastest").Width = 89
        For i = 1 To MaxNoDriver
            If Data(i, LapNo, 16) > 0 Then
                ' This is the gap to the overall fastest in seconds; for example, 62.0 minus 61.5
                ' gives "0.500".
                dgvTimeHistAbs.Rows(i - 1).Cells("delta fastest").Value = Format((CSng(Data(i, LapNo, 16)) - Fastest), "0.000").Replace(",", ".")
            End If
        Next
        ' add lap 1 as "placeholder" column
        Dim column As New DataGridViewTextBoxColumn
        column.HeaderText = 1
        column.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        column.Width = 60
        ' Lap 1 is inserted unconditionally, which gives Fill_TimeHistAbs a column 4 whose header
        ' it can compare against LapNo.
        dgvTimeHistAbs.Columns.Insert(4, column)
        For j = 1 To modGeneral.MaxNoDriver
            dgvTimeHistAbs.Rows(j - 1).Cells(4).Value = modGeneral.Data(j, 1, 3)
        Next
        ' the current lap times are added during form load
        For i = 2 To LapNo
            column = New DataGridViewTextBoxColumn
            column.HeaderText = i
            column.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            column.Width = 60
            ' Each later lap is inserted at the same index, pushing older laps to the right; with
            ' LapNo 3 the lap columns read 3, 2, 1.
            dgvTimeHistAbs.Columns.Insert(4, column)
            For j = 1 To modGeneral.MaxNoDriver
                dgvTimeHistAbs.Rows(j - 1).Cells(4).Value = modGeneral.Data(j, i, 3)
            Next
        Next
        ' FirstOpen is cleared last so that the Move and Resize events fired while Load sets Top,
        ' Left, Width and Height do not overwrite the saved values with half-restored geometry.
        FirstOpen = False
    End Sub

    Public Sub Fill_TimeHistAbs()
        Dim i As Integer, j As Integer, k As Integer
        Dim Fastest As Double
        Dim column As New DataGridViewTextBoxColumn
        ' the current lap is added during record/load of data
        column.HeaderText = modGeneral.LapNo
        column.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        column.Width = 60
        ' Skips the insert if column 4 already holds this lap, so repeated calls for the same lap
        ' add no duplicate. Lap 1 uses the placeholder. Column 4 then gets the lap's times.
        If CInt(dgvTimeHistAbs.Columns(4).HeaderText.ToString) <> modGeneral.LapNo And modGeneral.LapNo > 1 Then
            dgvTimeHistAbs.Columns.Insert(4, column)
        End If
        ' With LapNo 0, column 4 is left empty.
        If modGeneral.LapNo > 0 Then
            For i = 1 To modGeneral.MaxNoDriver
                dgvTimeHistAbs.Rows(i - 1).Cells(4).Value = modGeneral.Data(i, modGeneral.LapNo, 3)
            Next
        End If
        ' the fastest lap of each driver is determined that the rank can be assigned
        For i = 1 To modGeneral.MaxNoDriver
            If modGeneral.Data(i, LapNo, 16) > 0 Then
                k = 1
                For j = 1 To modGeneral.MaxNoDriver
                    If modGeneral.Data(j, LapNo, 16) > 0 And modGeneral.Data(i, LapNo, 16) > modGeneral.Data(j, LapNo, 16) Then k += 1
                Next
                dgvTimeHistAbs.Rows(i - 1).Cells("rank fastest").Value = k
                If k = 1 Then Fastest = modGeneral.Data(i, LapNo, 16)
            End If
        Next
        ' the fastest lap of every driver and it's deltas are determined and recorded
        For i = 1 To MaxNoDriver
            If Data(i, LapNo, 16) > 0 Then
                ' the fastest lap of every driver is recorded
                dgvTimeHistAbs.Rows(i - 1).Cells("fastest").Value = Format(Int(CSng(Data(i, LapNo, 16)) / 60), "00") & ":" & Format((Data(i, LapNo, 16) Mod 60), "00.000").Replace(",", ".")
                ' the deltas are determined and recorded into the table
                dgvTimeHistAbs.Rows(i - 1).Cells("delta fastest").Value = Format((Data(i, LapNo, 16) - Fastest), "0.000").Replace(",", ".")
            End If
        Next
    End Sub

    Private Sub frmTimeHistAbs_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        ' Geometry is saved only in the normal state, so a minimized or maximized window does not
        ' replace the restorable size; element 4 counts the saves.
        If Not FirstOpen And Me.WindowState = FormWindowState.Normal Then
            lastSizeTimeHistAbs(0) = Me.Top
            lastSizeTimeHistAbs(1) = Me.Left
            lastSizeTimeHistAbs(2) = Me.Width
            lastSizeTimeHistAbs(3) = Me.Height
            lastSizeTimeHistAbs(4) += 1
        End If
    End Sub

    Private Sub frmTimeHistAbs_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The grid follows the form with fixed margins of 40 and 50 pixels.
        dgvTimeHistAbs.Width = Me.Width - 40
        dgvTimeHistAbs.Height = Me.Height - 50
        If Not FirstOpen And Me.WindowState = FormWindowState.Normal Then
            lastSizeTimeHistAbs(0) = Me.Top
            lastSizeTimeHistAbs(1) = Me.Left
            lastSizeTimeHistAbs(2) = Me.Width
            lastSizeTimeHistAbs(3) = Me.Height
            lastSizeTimeHistAbs(4) += 1
        End If

    End Sub

End Class
