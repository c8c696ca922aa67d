''' <summary>
''' Shows a grid of each driver's value for every lap, with one row per driver and one column per
''' lap, the newest lap placed just right of a frozen driver-name column. Load builds the rows and
''' all lap columns up to LapNo from Data(driver, lap, 4), and Fill_GapHist adds or refreshes the
''' current lap's column. Move and Resize write the form's position and size into the shared
''' lastSizeGapHist array, and Load reads it back when the form next opens.
''' </summary>
Public Class frmGapHist
    ' Verhindern, dass Size Events aufgerufen werden obwohl die beim Form öffnen geworfen werden, sonst wird LastSizeRunning
    ' unnötig inkrementiert, events werden vor Form.show/load geworfen

    Private FirstOpen As Boolean = True

    Private Sub frmGapHist_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' All four saved values being zero means no geometry has been stored yet, so the size
        ' comes from the MDI parent. Otherwise the last normal-state position and size are
        ' restored.
        If (lastSizeGapHist(0) = 0) And (lastSizeGapHist(1) = 0) And (lastSizeGapHist(2) = 0) And (lastSizeGapHist(3) = 0) Then
            Me.Width = mdiRaceAlyzer.Width - 100
            Me.Height = mdiRaceAlyzer.Height - 130
        Else
            Me.Top = lastSizeGapHist(0)
            Me.Left = lastSizeGapHist(1)
            Me.Width = lastSizeGapHist(2)
            Me.Height = lastSizeGapHist(3)
        End If
        ' The grid stays 40 pixels narrower and 50 shorter than the form, and Resize repeats this.
        dgvGapHist.Width = Me.Width - 40
        dgvGapHist.Height = Me.Height - 50

        dgvGapHist.Columns.Add("driver", "driver")
        dgvGapHist.Columns("driver").Frozen = True
        dgvGapHist.Columns("driver").DefaultCellStyle.BackColor = Color.LightGray

        ' Driver x sits in row x-1, so the r-1 and i-1 lookups below match the driver index used
        ' in Data.
        For x As Integer = 1 To MaxNoDriver
            dgvGapHist.Rows.Add()
            dgvGapHist.Rows(x - 1).Cells("driver").Value = DriverNames(2, x)
        Next

        Dim Column As System.Windows.Forms.DataGridViewTextBoxColumn
        Column = New System.Windows.Forms.DataGridViewTextBoxColumn
        Column.HeaderText = 1
        Column.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Column.Width = 60

        ' Lap 1 is added outside the loop so that column 1 always exists with a numeric header,
        ' which Fill_GapHist parses with CInt.
        dgvGapHist.Columns.Insert(1, Column)
        For r As Integer = 1 To MaxNoDriver
            dgvGapHist.Rows(r - 1).Cells(1).Value = Data(r, 1, 4)
        Next

        ' 2012-10-26
        For c As Integer = 2 To LapNo
            Column = New System.Windows.Forms.DataGridViewTextBoxColumn
            Column.HeaderText = c
            Column.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Column.Width = 60

            ' Each column is inserted at index 1, so laps run newest first. With LapNo = 3, the
            ' order is driver, 3, 2, 1.
            dgvGapHist.Columns.Insert(1, Column)
            For r As Integer = 1 To MaxNoDriver

                dgvGapHist.Rows(r - 1).Cells(1).Value = Data(r, c, 4)

            Next

        Next
        FirstOpen = False

    End Sub

    ''' <summary>
    ''' Must run after Load, because it parses column 1's header. When the lap already has a column,
    ''' the column built here goes unused.
    ''' </summary>
    Public Sub Fill_GapHist()

        Dim Column As System.Windows.Forms.DataGridViewTextBoxColumn
        Column = New System.Windows.Forms.DataGridViewTextBoxColumn
        Column.HeaderText = LapNo
        Column.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Column.Width = 60

        ' A column is added only when the newest column's header differs from LapNo and LapNo is
        ' above 1, so repeated calls for the same lap add no column. The newest column, lap 1's from
        ' Load included, then gets the lap's values.
        If CInt(dgvGapHist.Columns(1).HeaderText.ToString) <> LapNo And LapNo > 1 Then

            dgvGapHist.Columns.Insert(1, Column)
        End If
        If LapNo > 0 Then
            For i As Integer = 1 To MaxNoDriver

                dgvGapHist.Rows(i - 1).Cells(1).Value = Data(i, LapNo, 4)

            Next
        End If
    End Sub

    Private Sub frmGapHist_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        ' Minimized or maximized bounds are not stored, so Load restores a normal window. Index 4
        ' counts the saves.
        If FirstOpen = False And Me.WindowState = FormWindowState.Normal Then
            lastSizeGapHist(0) = Me.Top
            lastSizeGapHist(1) = Me.Left
            lastSizeGapHist(2) = Me.Width
            lastSizeGapHist(3) = Me.Height
            lastSizeGapHist(4) += 1
        End If
    End Sub

    Private Sub frmGapHist_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        dgvGapHist.Width = Me.Width - 40
        dgvGapHist.Height = Me.Height - 50

        If FirstOpen = False And Me.WindowState = FormWindowState.Normal Then
            lastSizeGapHist(0) = Me.Top
            lastSizeGapHist(1) = Me.Left
            lastSizeGapHist(2) = Me.Width
            lastSizeGapHist(3) = Me.Height
            lastSizeGapHist(4) += 1
        End If

    End Sub
End Class
