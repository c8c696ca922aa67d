''' <summary>
''' Shows a table in a grid that FillFutureTable refills whenever the form is activated or its
''' update button is clicked, with the label passed along with it. Handlers for Load and the button
''' are attached in New rather than through Handles. Position and size are kept in the shared
''' lastSizeFGapTable array: slots 0 to 3 hold top, left, width and height, and slot 4 counts
''' recorded changes, so Load can restore the last layout when the form is opened again.
''' </summary>
Public Class frmFGapTable
    ''' <summary>
    ''' Stays True until Load finishes, so the move and resize events raised while Load sets the
    ''' first bounds are not recorded.
    ''' </summary>
    Private FirstOpen As Boolean = True

    Public Sub New()
        InitializeComponent()
        AddHandler Load, AddressOf frmFGapTable_Load
        AddHandler WindowUpdate.Click, AddressOf WindowUpdate_Click
    End Sub


#Region " Control Events "

    Private Sub frmFGapTable_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Activation simulates a button click, so coming back to the form refreshes the table.
        WindowUpdate.PerformClick()
    End Sub

    Private Sub frmFGapTable_Move(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Move
        ' Only the normal window state is stored, which keeps minimized or maximized bounds out of
        ' the saved layout.
        If Not FirstOpen And Me.WindowState = FormWindowState.Normal Then
            lastSizeFGapTable(0) = Me.Top
            lastSizeFGapTable(1) = Me.Left
            lastSizeFGapTable(2) = Me.Width
            lastSizeFGapTable(3) = Me.Height
            lastSizeFGapTable(4) = lastSizeFGapTable(4) + 1
        End If
    End Sub

    Private Sub frmFGapTable_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        dgvFGapTable.Width = Me.Width - 125
        dgvFGapTable.Height = Me.Height - 50

        WindowUpdate.Left = Me.Width - 105

        ' Centres the label over the grid; a grid at top 10 with height 400 and a label 20 high
        ' puts the label at 10 + 190 = 200.
        lblNotEnoughLaps.Top = CInt(dgvFGapTable.Top + (dgvFGapTable.Height - lblNotEnoughLaps.Height) / 2)
        lblNotEnoughLaps.Left = CInt(dgvFGapTable.Left + (dgvFGapTable.Width - lblNotEnoughLaps.Width) / 2)

        If Not FirstOpen And Me.WindowState = FormWindowState.Normal Then
            lastSizeFGapTable(0) = Me.Top
            lastSizeFGapTable(1) = Me.Left
            lastSizeFGapTable(2) = Me.Width
            lastSizeFGapTable(3) = Me.Height
            lastSizeFGapTable(4) = lastSizeFGapTable(4) + 1
        End If
    End Sub

    Private Sub frmFGapTable_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' A count of 0 in slot 4 means no move or resize was recorded, so the size comes from the
        ' main window.
        If lastSizeFGapTable(4) = 0 Then
            Me.Width = mdiRaceAlyzer.Width - 100
            Me.Height = mdiRaceAlyzer.Height - 130
        Else
            Me.Top = lastSizeFGapTable(0)
            Me.Left = lastSizeFGapTable(1)
            Me.Width = lastSizeFGapTable(2)
            Me.Height = lastSizeFGapTable(3)
        End If
        FirstOpen = False
    End Sub

    Private Sub WindowUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        FillFutureTable(dgvFGapTable, lblNotEnoughLaps, 4)
    End Sub

#End Region

End Class
