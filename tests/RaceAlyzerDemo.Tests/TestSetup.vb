' The program keeps its race state in module variables: its tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module TestWindows
    ' MDI children load only inside a shown main window. It is shown without its start-up Load
    ' (settings files, the DEMO message box), which StartTests cover.
    Friend Sub ShowWithoutStartUp(ByVal Main As mdiRaceAlyzer)
        RemoveHandler Main.Load, CType([Delegate].CreateDelegate(GetType(EventHandler), Main, "mdiRaceAlyzer_Load"), EventHandler)
        Main.Show()
    End Sub
End Module
