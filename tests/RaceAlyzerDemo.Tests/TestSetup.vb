' The program keeps its race state in module variables: its tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module TestWindows
    ' MDI children load only inside a shown main window. It is shown without its start-up Load
    ' (settings files, the DEMO message box), which StartTests cover.
    Friend Sub ShowWithoutStartUp(ByVal Main As mdiRaceAlyzer)
        RemoveHandler Main.Load, CType([Delegate].CreateDelegate(GetType(EventHandler), Main, "mdiRaceAlyzer_Load"), EventHandler)
        Main.Show()
    End Sub

    ' A wrong or missing file ends in a MsgBox; this closes it as a user would.
    Friend Sub CloseMessageBoxes(ByVal Action As Action)
        Dim Closer As New Timer With {.Interval = 200}
        AddHandler Closer.Tick, Sub()
                                    For Each Open As Form In Application.OpenForms
                                        If Open.GetType().Name.Contains("MessageBox") Then Open.Close() : Exit For
                                    Next
                                End Sub
        Closer.Start()
        Try
            Action()
        Finally
            Closer.Dispose()
        End Try
    End Sub
End Module
