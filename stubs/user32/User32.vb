' Stand-in for WindowFromPoint of the Windows library user32, which this platform does not have.
' It answers from the program's own open forms instead of asking the window system.
Module User32

    ''' <summary>
    ''' The Long packs the screen point: X in the low 32 bits, Y in the high 32 bits.
    ''' Returns the handle of the visible open form whose bounds hold the point, else 0.
    ''' </summary>
    Public Function WindowFromPoint(ByVal Point As Long) As Int32
        Dim Location As New Point(CInt(Point And &HFFFFFFFFL), CInt(Point >> 32))

        For Each OpenForm As Form In Application.OpenForms
            If OpenForm.Visible AndAlso OpenForm.Bounds.Contains(Location) Then Return OpenForm.Handle.ToInt32()
        Next
        Return 0
    End Function

End Module
