''' <summary>
''' Shows a text result held in TextVirtualResult, refreshing it whenever the window is activated or
''' the update button is clicked, and remembers the window's position and size in
''' lastSizeVirtualResult. Load restores the saved geometry, then clears FirstOpen so that Move and
''' Resize begin saving it.
''' </summary>
Public Class frmVirtualResult
    Private FirstOpen As Boolean = True

    Private Sub WindowUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WindowUpdate.Click
        ' CalcRemainingLaps runs before TextVirtualResult is copied into the box.
        CalcRemainingLaps()
        txtVirtualResult.Text = TextVirtualResult
    End Sub

    Private Sub frmVirtualResult_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Activation reuses the click handler, so the result refreshes each time the window gains
        ' focus.
        Me.WindowUpdate.PerformClick()
    End Sub

    Private Sub frmVirtualResult_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A save count of zero means the window was never moved or resized in the normal state, so
        ' only the height is fitted to the MDI parent.
        If lastSizeVirtualResult(4) = 0 Then
            Me.Height = mdiRaceAlyzer.Height - 130
        Else
            Me.Top = lastSizeVirtualResult(0)
            Me.Left = lastSizeVirtualResult(1)
            Me.Width = lastSizeVirtualResult(2)
            Me.Height = lastSizeVirtualResult(3)
        End If
        ' From here on Move and Resize store the position of the window in its normal state, since
        ' earlier events came from restoring it.
        FirstOpen = False
    End Sub

    Private Sub frmVirtualResult_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        If Not FirstOpen And Me.WindowState = FormWindowState.Normal Then
            lastSizeVirtualResult(0) = Me.Top
            lastSizeVirtualResult(1) = Me.Left
            lastSizeVirtualResult(2) = Me.Width
            lastSizeVirtualResult(3) = Me.Height
            lastSizeVirtualResult(4) += 1
        End If
    End Sub

    Private Sub frmVirtualResult_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        txtVirtualResult.Width = Me.Width - 35
        txtVirtualResult.Height = Me.Height - 80
        ' This keeps the update button near the horizontal centre as the form resizes.
        WindowUpdate.Left = Me.Width / 2 - 50
        If Not FirstOpen And Me.WindowState = FormWindowState.Normal Then
            lastSizeVirtualResult(0) = Me.Top
            lastSizeVirtualResult(1) = Me.Left
            lastSizeVirtualResult(2) = Me.Width
            lastSizeVirtualResult(3) = Me.Height
            lastSizeVirtualResult(4) += 1
        End If
    End Sub
End Class
