''' <summary>
''' Shows each driver's value Data(d, lap, 2) for every lap, one column per lap, with the newest lap
''' leftmost beside a frozen driver column. Load builds all columns up to LapNo, and Fill_Position
''' then keeps the leftmost column on the current lap as the race goes on. Move and Resize save the
''' window geometry into lastSizePosition once Load has finished. Load restores it when the save
''' counter in element 4 is above zero, and otherwise sizes the window from the parent.
''' </summary>
Public Class frmPosition

    ''' <summary>
    ''' Keeps Move and Resize from saving while Load is still sizing the window.
    ''' </summary>
    Dim FirstOpen As Boolean = True
    Private Sub frmPosition_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If lastSizePosition(4) = 0 Then
            Me.Width = mdiRaceAlyzer.Width - 100
            Me.Height = mdiRaceAlyzer.Height - 130
        Else
            Me.Top = lastSizePosition(0)
            Me.Left = lastSizePosition(1)
            Me.Width = lastSizePosition(2)
            Me.Height = lastSizePosition(3)
        End If

        dgvPosition.Width = Me.Width - 40
        dgvPosition.Height = Me.Height - 50

        dgvPosition.Columns.Add("driver", "driver")
        dgvPosition.Columns("driver").Frozen = True
        dgvPosition.Columns("driver").DefaultCellStyle.BackColor = Color.LightGray

        For d As Integer = 1 To MaxNoDriver
            dgvPosition.Rows.Add()
            dgvPosition.Rows(d - 1).Cells("driver").Value = DriverNames(2, d)
        Next

        'erste Rundenwerte

        Dim colRange As New DataGridViewTextBoxColumn
        ' Lap 1's column is added even when LapNo is 0, so Fill_Position can always read a column
        ' 1 with a numeric header.
        colRange.HeaderText = 1
        colRange.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        colRange.Width = 60
        dgvPosition.Columns.Insert(1, colRange)
        For d As Integer = 1 To MaxNoDriver
            dgvPosition.Rows(d - 1).Cells(1).Value = Data(d, 1, 2)
        Next d

        ' Each later lap is inserted at index 1, pushing older laps right; with LapNo 3 the order
        ' becomes driver, 3, 2, 1.
        For p As Integer = 2 To LapNo

            Dim colRange2 As New DataGridViewTextBoxColumn
            colRange2.HeaderText = p
            colRange2.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            colRange2.Width = 60
            dgvPosition.Columns.Insert(1, colRange2)

            'einfügen der Zeilen für die Kopfdaten
            For d As Integer = 1 To MaxNoDriver

                dgvPosition.Rows(d - 1).Cells(1).Value = Data(d, p, 2)

            Next d

        Next p

        FirstOpen = False

    End Sub

    ''' <summary>
    ''' Adds a column for the current lap only when the leftmost lap header differs from LapNo, so
    ''' repeated calls in the same lap add no column; that column, lap 1's from Load included, then
    ''' gets the lap's values. This requires Load to have run first, because it reads column 1.
    ''' </summary>
    Sub Fill_Position()

        Dim colRange3 As New DataGridViewTextBoxColumn
        colRange3.HeaderText = LapNo
        colRange3.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        colRange3.Width = 60

        ' CInt can parse the header because every header is set from a lap number.
        If CInt(dgvPosition.Columns(1).HeaderText.ToString) <> LapNo And LapNo > 1 Then
            dgvPosition.Columns.Insert(1, colRange3)
        End If
        ' With LapNo 0 no cells are filled.
        If LapNo > 0 Then
            'einfügen der Zeilen für die Kopfdaten
            For d As Integer = 1 To MaxNoDriver

                dgvPosition.Rows(d - 1).Cells(1).Value = Data(d, LapNo, 2)


            Next
        End If
    End Sub

    Private Sub frmPosition_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        If Not FirstOpen And Me.WindowState = FormWindowState.Normal Then
            lastSizePosition(0) = Me.Top
            lastSizePosition(1) = Me.Left
            lastSizePosition(2) = Me.Width
            lastSizePosition(3) = Me.Height
            lastSizePosition(4) += 1
        End If

    End Sub

    Private Sub frmPosition_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        dgvPosition.Width = Me.Width - 40
        dgvPosition.Height = Me.Height - 50

        ' Only normal-state moves and sizes are saved, and each save raises the counter that Load
        ' tests.
        If Not FirstOpen And Me.WindowState = FormWindowState.Normal Then
            lastSizePosition(0) = Me.Top
            lastSizePosition(1) = Me.Left
            lastSizePosition(2) = Me.Width
            lastSizePosition(3) = Me.Height
            lastSizePosition(4) += 1
        End If

    End Sub
End Class
