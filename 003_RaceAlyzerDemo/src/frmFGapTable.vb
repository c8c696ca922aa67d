Public Class frmFGapTable
    Private FirstOpen As Boolean = True

    Public Sub New()
        InitializeComponent()
        AddHandler Load, AddressOf frmFGapTable_Load
        AddHandler WindowUpdate.Click, AddressOf WindowUpdate_Click
    End Sub


#Region " Control Events "

    Private Sub frmFGapTable_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Activated fires whenever the window comes to the front, so the update button's Click
        ' handler refreshes the table each time.
        WindowUpdate.PerformClick()
    End Sub

    Private Sub frmFGapTable_Move(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Move
        ' Nothing is recorded while FirstOpen is True.
        If Not FirstOpen Then
            lastSizeFGapTable(0) = Me.Top
            lastSizeFGapTable(1) = Me.Left
            lastSizeFGapTable(2) = Me.Width
            lastSizeFGapTable(3) = Me.Height
            ' Slot 4 counts every recorded move or resize.
            lastSizeFGapTable(4) = lastSizeFGapTable(4) + 1
        End If
    End Sub

    Private Sub frmFGapTable_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        dgvFGapTable.Width = Me.Width - 125
        dgvFGapTable.Height = Me.Height - 50

        WindowUpdate.Left = Me.Width - 105

        ' Centres the notice over the grid, e.g. grid top 12, height 329, label height 25 gives 12
        ' + 152 = 164.
        lblNotEnoughLaps.Top = CInt(dgvFGapTable.Top + (dgvFGapTable.Height - lblNotEnoughLaps.Height) / 2)
        lblNotEnoughLaps.Left = CInt(dgvFGapTable.Left + (dgvFGapTable.Width - lblNotEnoughLaps.Width) / 2)

        If Not FirstOpen Then
            lastSizeFGapTable(0) = Me.Top
            lastSizeFGapTable(1) = Me.Left
            lastSizeFGapTable(2) = Me.Width
            lastSizeFGapTable(3) = Me.Height
            lastSizeFGapTable(4) = lastSizeFGapTable(4) + 1
        End If
    End Sub

#End Region

End Class
