Partial Class mdiRaceAlyzer
    Inherits System.Windows.Forms.Form

End Class
