Public Class frmAbout

    Private Sub pnlSplashScreen_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlSplashScreen.Paint

    End Sub

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Set the title of the form.
        If My.Application.Info.Title <> "" Then

            ApplicationTitle.Text = My.Application.Info.Title

        Else

            ' This runs only when Title is empty, and it drops any trailing dot-suffix from the
            ' assembly name, so "Demo.Tools" would display as "Demo".
            ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)

        End If

        ' Initialize all of the text displayed on the About Box.

        Version.Text = System.String.Format(Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor)
        Copyright.Text = My.Application.Info.Copyright

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub
End Class
