' Shows a table in a grid, refilled by calling FillFutureTable with 3 each time the form is
' activated or the WindowUpdate button is clicked. The shared array lastSizeFLapTimeTable keeps
' the form's bounds: slots 0 to 3 hold top, left, width and height, and slot 4 counts recorded
' changes. Load restores those bounds, or sizes the form from mdiRaceAlyzer when nothing was
' recorded. Move and Resize record the bounds only after Load has finished and only in the Normal
' window state.
Partial Public Class frmFLapTimeTable
    Dim FirstOpen As Boolean = True

    Public Sub New()
        InitializeComponent()
        AddHandler Load, AddressOf frmFLapTimeTable_Load
        AddHandler WindowUpdate.Click, AddressOf WindowUpdate_Click
    End Sub

    Private Sub frmFLapTimeTable_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Activation reuses the button's click handler, so the table is refilled whenever the form
        ' gains focus.
        WindowUpdate.PerformClick()
    End Sub
    Private Sub frmFLapTimeTable_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        If FirstOpen = False And Me.WindowState = FormWindowState.Normal Then
            lastSizeFLapTimeTable(0) = Me.Top
            lastSizeFLapTimeTable(1) = Me.Left
            lastSizeFLapTimeTable(2) = Me.Width
            lastSizeFLapTimeTable(3) = Me.Height
            ' Any nonzero count makes the next Load restore these saved bounds.
            lastSizeFLapTimeTable(4) = lastSizeFLapTimeTable(4) + 1
        End If
    End Sub
    Private Sub frmFLapTimeTable_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The grid leaves a 125-pixel strip on the right, where the button sits 105 pixels in from
        ' the edge.
        dgvFLapTimeTable.Width = Me.Width - 125
        dgvFLapTimeTable.Height = Me.Height - 50

        WindowUpdate.Left = Me.Width - 105
        ' This centres the label over the grid: with grid Top 10 and Height 200 and label Height
        ' 20, the label's Top is 10 + 90 = 100.
        lblNotEnoughLaps.Top = CInt(dgvFLapTimeTable.Top + (dgvFLapTimeTable.Height - lblNotEnoughLaps.Height) / 2)
        lblNotEnoughLaps.Left = CInt(dgvFLapTimeTable.Left + (dgvFLapTimeTable.Width - lblNotEnoughLaps.Width) / 2)

        If FirstOpen = False And Me.WindowState = FormWindowState.Normal Then
            lastSizeFLapTimeTable(0) = Me.Top
            lastSizeFLapTimeTable(1) = Me.Left
            lastSizeFLapTimeTable(2) = Me.Width
            lastSizeFLapTimeTable(3) = Me.Height
            lastSizeFLapTimeTable(4) = lastSizeFLapTimeTable(4) + 1
        End If
    End Sub

    Private Sub frmFLapTimeTable_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' A count of 0 in slot 4 means no move or resize was recorded, so the size comes from the
        ' main window.
        If lastSizeFLapTimeTable(4) = 0 Then
            Me.Width = mdiRaceAlyzer.Width - 100
            Me.Height = mdiRaceAlyzer.Height - 130
        Else
            Me.Top = lastSizeFLapTimeTable(0)
            Me.Left = lastSizeFLapTimeTable(1)
            Me.Width = lastSizeFLapTimeTable(2)
            Me.Height = lastSizeFLapTimeTable(3)
        End If
        ' This is cleared last because setting Width and Height above raises Resize, and those
        ' changes must not be recorded.
        FirstOpen = False
    End Sub

    Private Sub WindowUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        FillFutureTable(dgvFLapTimeTable, lblNotEnoughLaps, 3)
    End Sub

End Class
