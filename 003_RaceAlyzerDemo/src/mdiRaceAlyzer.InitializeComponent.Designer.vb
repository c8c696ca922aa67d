Partial Class mdiRaceAlyzer
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mdiRaceAlyzer))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CaptureStripToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TVfeedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ArtificialLiveTimingWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HeightOfLiveTimingWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator
        Me.InitialDriverTableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LaptimeTableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LapTimeGraphToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GapTableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GapGraphToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IntervalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IntervalGraphToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReferencedGapGraphToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PositionTableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PitstopTableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FutureIntervalGraphToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FutureReferencedGapGraphToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TwoFutureIntervalGraphToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FLapTimeTableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FLapTimeGraphToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FGapTableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FGapGraphToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VirtualResultToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.CapturingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LoadWholeRaceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.AnalysisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NostradamusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.WindowsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.CascadeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TileVerticalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TileHorizontalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DefineFileIDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.DefineCaptureRateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DefineTeamLogoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.DefinePathToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DefineMainPathToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SavingArrayPathToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IndexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip = New System.Windows.Forms.ToolStrip
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.HelpToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.InitialDriverToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.TimeHistAbsToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.LapTimeGraphToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.GapHistToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.GapGraphToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.IntervalToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.IntervalGraphToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ReferencedGapGraphToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.PositionToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.PitstopsToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.FIntervalGraphToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.FReferencedGapGraphToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.TwoFIntervalGraphToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.FLapTimeTableToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.FLapTimeGraphToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.FGapTableToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.FGapGraphToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.VirtualResultToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.StatusStrip = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.sbrStatusBar1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.sbrStatusbar2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.sbrStatusbar3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.BlankToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.FLaptimeResultToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.LaptimeIntervalToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.CaptureStrip = New System.Windows.Forms.ToolStrip
        Me.lblRaceLaps = New System.Windows.Forms.ToolStripLabel
        Me.txtRaceLaps = New System.Windows.Forms.ToolStripTextBox
        Me.RaceLapsUnitToolStripLabel = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.lblPitTime = New System.Windows.Forms.ToolStripLabel
        Me.txtPitTime = New System.Windows.Forms.ToolStripTextBox
        Me.PittimeUnitToolStripLabel = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.lblDriveThru = New System.Windows.Forms.ToolStripLabel
        Me.txtDriveThru = New System.Windows.Forms.ToolStripTextBox
        Me.DriveThruUnitToolStripLabel = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.lblFuelPerLap = New System.Windows.Forms.ToolStripLabel
        Me.txtFuelPerLap = New System.Windows.Forms.ToolStripTextBox
        Me.FuelPerLapUnitToolStripLabel = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.lblFlowRate = New System.Windows.Forms.ToolStripLabel
        Me.txtFlowRate = New System.Windows.Forms.ToolStripTextBox
        Me.FlowRateUnitToolStripLabel = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.lblWeightEffect = New System.Windows.Forms.ToolStripLabel
        Me.txtWeightEffect = New System.Windows.Forms.ToolStripTextBox
        Me.WeightEffectToolStripLabel = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.CalibrateToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.cmbUnits = New System.Windows.Forms.ToolStripComboBox
        Me.tmrCaptureTask = New System.Windows.Forms.Timer(Me.components)
        Me.FolderBrowserDialogMain = New System.Windows.Forms.FolderBrowserDialog
        Me.FolderBrowserDialogCapture = New System.Windows.Forms.FolderBrowserDialog
        Me.FolderBrowserDialogDataArray = New System.Windows.Forms.FolderBrowserDialog
        Me.txtHelp = New System.Windows.Forms.TextBox
        Me.CircuitMapInsteadOfCircleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.CaptureStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.ViewMenu, Me.ToolsMenu, Me.WindowsMenu, Me.SetupToolStripMenuItem, Me.HelpMenu})
        resources.ApplyResources(Me.MenuStrip, "MenuStrip")
        Me.MenuStrip.MdiWindowListItem = Me.WindowsMenu
        Me.MenuStrip.Name = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.ToolStripSeparator3, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ToolStripSeparator4, Me.ExitToolStripMenuItem})
        resources.ApplyResources(Me.FileMenu, "FileMenu")
        Me.FileMenu.Name = "FileMenu"
        '
        'OpenToolStripMenuItem
        '
        resources.ApplyResources(Me.OpenToolStripMenuItem, "OpenToolStripMenuItem")
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        '
        'SaveToolStripMenuItem
        '
        resources.ApplyResources(Me.SaveToolStripMenuItem, "SaveToolStripMenuItem")
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        resources.ApplyResources(Me.SaveAsToolStripMenuItem, "SaveAsToolStripMenuItem")
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        resources.ApplyResources(Me.ToolStripSeparator4, "ToolStripSeparator4")
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        resources.ApplyResources(Me.ExitToolStripMenuItem, "ExitToolStripMenuItem")
        '
        'ViewMenu
        '
        Me.ViewMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolBarToolStripMenuItem, Me.CaptureStripToolStripMenuItem, Me.StatusBarToolStripMenuItem, Me.CircuitMapInsteadOfCircleToolStripMenuItem, Me.TVfeedToolStripMenuItem, Me.ArtificialLiveTimingWindowToolStripMenuItem, Me.HeightOfLiveTimingWindowToolStripMenuItem, Me.ToolStripSeparator19, Me.InitialDriverTableToolStripMenuItem, Me.LaptimeTableToolStripMenuItem, Me.LapTimeGraphToolStripMenuItem, Me.GapTableToolStripMenuItem, Me.GapGraphToolStripMenuItem, Me.IntervalToolStripMenuItem, Me.IntervalGraphToolStripMenuItem, Me.ReferencedGapGraphToolStripMenuItem, Me.PositionTableToolStripMenuItem, Me.PitstopTableToolStripMenuItem, Me.FutureIntervalGraphToolStripMenuItem, Me.FutureReferencedGapGraphToolStripMenuItem, Me.TwoFutureIntervalGraphToolStripMenuItem, Me.FLapTimeTableToolStripMenuItem, Me.FLapTimeGraphToolStripMenuItem, Me.FGapTableToolStripMenuItem, Me.FGapGraphToolStripMenuItem, Me.VirtualResultToolStripMenuItem})
        Me.ViewMenu.Name = "ViewMenu"
        resources.ApplyResources(Me.ViewMenu, "ViewMenu")
        '
        'ToolBarToolStripMenuItem
        '
        Me.ToolBarToolStripMenuItem.Checked = True
        Me.ToolBarToolStripMenuItem.CheckOnClick = True
        Me.ToolBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolBarToolStripMenuItem.Name = "ToolBarToolStripMenuItem"
        resources.ApplyResources(Me.ToolBarToolStripMenuItem, "ToolBarToolStripMenuItem")
        '
        'CaptureStripToolStripMenuItem
        '
        Me.CaptureStripToolStripMenuItem.Checked = True
        Me.CaptureStripToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CaptureStripToolStripMenuItem.Name = "CaptureStripToolStripMenuItem"
        resources.ApplyResources(Me.CaptureStripToolStripMenuItem, "CaptureStripToolStripMenuItem")
        '
        'StatusBarToolStripMenuItem
        '
        Me.StatusBarToolStripMenuItem.Checked = True
        Me.StatusBarToolStripMenuItem.CheckOnClick = True
        Me.StatusBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.StatusBarToolStripMenuItem.Name = "StatusBarToolStripMenuItem"
        resources.ApplyResources(Me.StatusBarToolStripMenuItem, "StatusBarToolStripMenuItem")
        '
        'TVfeedToolStripMenuItem
        '
        resources.ApplyResources(Me.TVfeedToolStripMenuItem, "TVfeedToolStripMenuItem")
        Me.TVfeedToolStripMenuItem.Name = "TVfeedToolStripMenuItem"
        '
        'ArtificialLiveTimingWindowToolStripMenuItem
        '
        Me.ArtificialLiveTimingWindowToolStripMenuItem.Name = "ArtificialLiveTimingWindowToolStripMenuItem"
        resources.ApplyResources(Me.ArtificialLiveTimingWindowToolStripMenuItem, "ArtificialLiveTimingWindowToolStripMenuItem")
        '
        'HeightOfLiveTimingWindowToolStripMenuItem
        '
        Me.HeightOfLiveTimingWindowToolStripMenuItem.Name = "HeightOfLiveTimingWindowToolStripMenuItem"
        resources.ApplyResources(Me.HeightOfLiveTimingWindowToolStripMenuItem, "HeightOfLiveTimingWindowToolStripMenuItem")
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        resources.ApplyResources(Me.ToolStripSeparator19, "ToolStripSeparator19")
        '
        'InitialDriverTableToolStripMenuItem
        '
        resources.ApplyResources(Me.InitialDriverTableToolStripMenuItem, "InitialDriverTableToolStripMenuItem")
        Me.InitialDriverTableToolStripMenuItem.Name = "InitialDriverTableToolStripMenuItem"
        '
        'LaptimeTableToolStripMenuItem
        '
        resources.ApplyResources(Me.LaptimeTableToolStripMenuItem, "LaptimeTableToolStripMenuItem")
        Me.LaptimeTableToolStripMenuItem.Name = "LaptimeTableToolStripMenuItem"
        '
        'LapTimeGraphToolStripMenuItem
        '
        resources.ApplyResources(Me.LapTimeGraphToolStripMenuItem, "LapTimeGraphToolStripMenuItem")
        Me.LapTimeGraphToolStripMenuItem.Name = "LapTimeGraphToolStripMenuItem"
        '
        'GapTableToolStripMenuItem
        '
        resources.ApplyResources(Me.GapTableToolStripMenuItem, "GapTableToolStripMenuItem")
        Me.GapTableToolStripMenuItem.Name = "GapTableToolStripMenuItem"
        '
        'GapGraphToolStripMenuItem
        '
        resources.ApplyResources(Me.GapGraphToolStripMenuItem, "GapGraphToolStripMenuItem")
        Me.GapGraphToolStripMenuItem.Name = "GapGraphToolStripMenuItem"
        '
        'IntervalToolStripMenuItem
        '
        resources.ApplyResources(Me.IntervalToolStripMenuItem, "IntervalToolStripMenuItem")
        Me.IntervalToolStripMenuItem.Name = "IntervalToolStripMenuItem"
        '
        'IntervalGraphToolStripMenuItem
        '
        resources.ApplyResources(Me.IntervalGraphToolStripMenuItem, "IntervalGraphToolStripMenuItem")
        Me.IntervalGraphToolStripMenuItem.Name = "IntervalGraphToolStripMenuItem"
        '
        'ReferencedGapGraphToolStripMenuItem
        '
        resources.ApplyResources(Me.ReferencedGapGraphToolStripMenuItem, "ReferencedGapGraphToolStripMenuItem")
        Me.ReferencedGapGraphToolStripMenuItem.Name = "ReferencedGapGraphToolStripMenuItem"
        '
        'PositionTableToolStripMenuItem
        '
        resources.ApplyResources(Me.PositionTableToolStripMenuItem, "PositionTableToolStripMenuItem")
        Me.PositionTableToolStripMenuItem.Name = "PositionTableToolStripMenuItem"
        '
        'PitstopTableToolStripMenuItem
        '
        resources.ApplyResources(Me.PitstopTableToolStripMenuItem, "PitstopTableToolStripMenuItem")
        Me.PitstopTableToolStripMenuItem.Name = "PitstopTableToolStripMenuItem"
        '
        'FutureIntervalGraphToolStripMenuItem
        '
        resources.ApplyResources(Me.FutureIntervalGraphToolStripMenuItem, "FutureIntervalGraphToolStripMenuItem")
        Me.FutureIntervalGraphToolStripMenuItem.Name = "FutureIntervalGraphToolStripMenuItem"
        '
        'FutureReferencedGapGraphToolStripMenuItem
        '
        resources.ApplyResources(Me.FutureReferencedGapGraphToolStripMenuItem, "FutureReferencedGapGraphToolStripMenuItem")
        Me.FutureReferencedGapGraphToolStripMenuItem.Name = "FutureReferencedGapGraphToolStripMenuItem"
        '
        'TwoFutureIntervalGraphToolStripMenuItem
        '
        resources.ApplyResources(Me.TwoFutureIntervalGraphToolStripMenuItem, "TwoFutureIntervalGraphToolStripMenuItem")
        Me.TwoFutureIntervalGraphToolStripMenuItem.Name = "TwoFutureIntervalGraphToolStripMenuItem"
        '
        'FLapTimeTableToolStripMenuItem
        '
        resources.ApplyResources(Me.FLapTimeTableToolStripMenuItem, "FLapTimeTableToolStripMenuItem")
        Me.FLapTimeTableToolStripMenuItem.Name = "FLapTimeTableToolStripMenuItem"
        '
        'FLapTimeGraphToolStripMenuItem
        '
        resources.ApplyResources(Me.FLapTimeGraphToolStripMenuItem, "FLapTimeGraphToolStripMenuItem")
        Me.FLapTimeGraphToolStripMenuItem.Name = "FLapTimeGraphToolStripMenuItem"
        '
        'FGapTableToolStripMenuItem
        '
        resources.ApplyResources(Me.FGapTableToolStripMenuItem, "FGapTableToolStripMenuItem")
        Me.FGapTableToolStripMenuItem.Name = "FGapTableToolStripMenuItem"
        '
        'FGapGraphToolStripMenuItem
        '
        resources.ApplyResources(Me.FGapGraphToolStripMenuItem, "FGapGraphToolStripMenuItem")
        Me.FGapGraphToolStripMenuItem.Name = "FGapGraphToolStripMenuItem"
        '
        'VirtualResultToolStripMenuItem
        '
        resources.ApplyResources(Me.VirtualResultToolStripMenuItem, "VirtualResultToolStripMenuItem")
        Me.VirtualResultToolStripMenuItem.Name = "VirtualResultToolStripMenuItem"
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CapturingToolStripMenuItem, Me.LoadWholeRaceToolStripMenuItem, Me.UpdateToolStripMenuItem, Me.ToolStripSeparator10, Me.AnalysisToolStripMenuItem, Me.NostradamusToolStripMenuItem, Me.ToolStripSeparator11})
        Me.ToolsMenu.Name = "ToolsMenu"
        resources.ApplyResources(Me.ToolsMenu, "ToolsMenu")
        '
        'CapturingToolStripMenuItem
        '
        Me.CapturingToolStripMenuItem.Name = "CapturingToolStripMenuItem"
        resources.ApplyResources(Me.CapturingToolStripMenuItem, "CapturingToolStripMenuItem")
        '
        'LoadWholeRaceToolStripMenuItem
        '
        Me.LoadWholeRaceToolStripMenuItem.Name = "LoadWholeRaceToolStripMenuItem"
        resources.ApplyResources(Me.LoadWholeRaceToolStripMenuItem, "LoadWholeRaceToolStripMenuItem")
        '
        'UpdateToolStripMenuItem
        '
        Me.UpdateToolStripMenuItem.Name = "UpdateToolStripMenuItem"
        resources.ApplyResources(Me.UpdateToolStripMenuItem, "UpdateToolStripMenuItem")
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        resources.ApplyResources(Me.ToolStripSeparator10, "ToolStripSeparator10")
        '
        'AnalysisToolStripMenuItem
        '
        resources.ApplyResources(Me.AnalysisToolStripMenuItem, "AnalysisToolStripMenuItem")
        Me.AnalysisToolStripMenuItem.Name = "AnalysisToolStripMenuItem"
        '
        'NostradamusToolStripMenuItem
        '
        resources.ApplyResources(Me.NostradamusToolStripMenuItem, "NostradamusToolStripMenuItem")
        Me.NostradamusToolStripMenuItem.Name = "NostradamusToolStripMenuItem"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        resources.ApplyResources(Me.ToolStripSeparator11, "ToolStripSeparator11")
        '
        'WindowsMenu
        '
        Me.WindowsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CascadeToolStripMenuItem, Me.TileVerticalToolStripMenuItem, Me.TileHorizontalToolStripMenuItem, Me.CloseAllToolStripMenuItem})
        Me.WindowsMenu.Name = "WindowsMenu"
        resources.ApplyResources(Me.WindowsMenu, "WindowsMenu")
        '
        'CascadeToolStripMenuItem
        '
        Me.CascadeToolStripMenuItem.Name = "CascadeToolStripMenuItem"
        resources.ApplyResources(Me.CascadeToolStripMenuItem, "CascadeToolStripMenuItem")
        '
        'TileVerticalToolStripMenuItem
        '
        Me.TileVerticalToolStripMenuItem.Name = "TileVerticalToolStripMenuItem"
        resources.ApplyResources(Me.TileVerticalToolStripMenuItem, "TileVerticalToolStripMenuItem")
        '
        'TileHorizontalToolStripMenuItem
        '
        Me.TileHorizontalToolStripMenuItem.Name = "TileHorizontalToolStripMenuItem"
        resources.ApplyResources(Me.TileHorizontalToolStripMenuItem, "TileHorizontalToolStripMenuItem")
        '
        'CloseAllToolStripMenuItem
        '
        Me.CloseAllToolStripMenuItem.Name = "CloseAllToolStripMenuItem"
        resources.ApplyResources(Me.CloseAllToolStripMenuItem, "CloseAllToolStripMenuItem")
        '
        'SetupToolStripMenuItem
        '
        Me.SetupToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DefineFileIDToolStripMenuItem, Me.ToolStripSeparator7, Me.DefineCaptureRateToolStripMenuItem, Me.DefineTeamLogoToolStripMenuItem, Me.ToolStripSeparator6, Me.DefinePathToolStripMenuItem, Me.DefineMainPathToolStripMenuItem, Me.SavingArrayPathToolStripMenuItem})
        Me.SetupToolStripMenuItem.Name = "SetupToolStripMenuItem"
        resources.ApplyResources(Me.SetupToolStripMenuItem, "SetupToolStripMenuItem")
        '
        'DefineFileIDToolStripMenuItem
        '
        Me.DefineFileIDToolStripMenuItem.Name = "DefineFileIDToolStripMenuItem"
        resources.ApplyResources(Me.DefineFileIDToolStripMenuItem, "DefineFileIDToolStripMenuItem")
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        resources.ApplyResources(Me.ToolStripSeparator7, "ToolStripSeparator7")
        '
        'DefineCaptureRateToolStripMenuItem
        '
        Me.DefineCaptureRateToolStripMenuItem.Name = "DefineCaptureRateToolStripMenuItem"
        resources.ApplyResources(Me.DefineCaptureRateToolStripMenuItem, "DefineCaptureRateToolStripMenuItem")
        '
        'DefineTeamLogoToolStripMenuItem
        '
        Me.DefineTeamLogoToolStripMenuItem.Name = "DefineTeamLogoToolStripMenuItem"
        resources.ApplyResources(Me.DefineTeamLogoToolStripMenuItem, "DefineTeamLogoToolStripMenuItem")
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        resources.ApplyResources(Me.ToolStripSeparator6, "ToolStripSeparator6")
        '
        'DefinePathToolStripMenuItem
        '
        resources.ApplyResources(Me.DefinePathToolStripMenuItem, "DefinePathToolStripMenuItem")
        Me.DefinePathToolStripMenuItem.Name = "DefinePathToolStripMenuItem"
        '
        'DefineMainPathToolStripMenuItem
        '
        resources.ApplyResources(Me.DefineMainPathToolStripMenuItem, "DefineMainPathToolStripMenuItem")
        Me.DefineMainPathToolStripMenuItem.Name = "DefineMainPathToolStripMenuItem"
        '
        'SavingArrayPathToolStripMenuItem
        '
        resources.ApplyResources(Me.SavingArrayPathToolStripMenuItem, "SavingArrayPathToolStripMenuItem")
        Me.SavingArrayPathToolStripMenuItem.Name = "SavingArrayPathToolStripMenuItem"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsToolStripMenuItem, Me.IndexToolStripMenuItem, Me.ToolStripSeparator8, Me.AboutToolStripMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        resources.ApplyResources(Me.HelpMenu, "HelpMenu")
        '
        'ContentsToolStripMenuItem
        '
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        resources.ApplyResources(Me.ContentsToolStripMenuItem, "ContentsToolStripMenuItem")
        '
        'IndexToolStripMenuItem
        '
        resources.ApplyResources(Me.IndexToolStripMenuItem, "IndexToolStripMenuItem")
        Me.IndexToolStripMenuItem.Name = "IndexToolStripMenuItem"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        resources.ApplyResources(Me.ToolStripSeparator8, "ToolStripSeparator8")
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        resources.ApplyResources(Me.AboutToolStripMenuItem, "AboutToolStripMenuItem")
        '
        'ToolStrip
        '
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripButton, Me.SaveToolStripButton, Me.ToolStripSeparator1, Me.HelpToolStripButton, Me.ToolStripSeparator12, Me.InitialDriverToolStripButton, Me.TimeHistAbsToolStripButton, Me.LapTimeGraphToolStripButton, Me.GapHistToolStripButton, Me.GapGraphToolStripButton, Me.IntervalToolStripButton, Me.IntervalGraphToolStripButton, Me.ReferencedGapGraphToolStripButton, Me.PositionToolStripButton, Me.PitstopsToolStripButton, Me.FIntervalGraphToolStripButton, Me.FReferencedGapGraphToolStripButton, Me.TwoFIntervalGraphToolStripButton, Me.FLapTimeTableToolStripButton, Me.FLapTimeGraphToolStripButton, Me.FGapTableToolStripButton, Me.FGapGraphToolStripButton, Me.VirtualResultToolStripButton})
        resources.ApplyResources(Me.ToolStrip, "ToolStrip")
        Me.ToolStrip.Name = "ToolStrip"
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.OpenToolStripButton, "OpenToolStripButton")
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.SaveToolStripButton, "SaveToolStripButton")
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'HelpToolStripButton
        '
        Me.HelpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.HelpToolStripButton, "HelpToolStripButton")
        Me.HelpToolStripButton.Name = "HelpToolStripButton"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        resources.ApplyResources(Me.ToolStripSeparator12, "ToolStripSeparator12")
        '
        'InitialDriverToolStripButton
        '
        Me.InitialDriverToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.InitialDriverToolStripButton, "InitialDriverToolStripButton")
        Me.InitialDriverToolStripButton.Name = "InitialDriverToolStripButton"
        '
        'TimeHistAbsToolStripButton
        '
        Me.TimeHistAbsToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.TimeHistAbsToolStripButton, "TimeHistAbsToolStripButton")
        Me.TimeHistAbsToolStripButton.Name = "TimeHistAbsToolStripButton"
        '
        'LapTimeGraphToolStripButton
        '
        Me.LapTimeGraphToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.LapTimeGraphToolStripButton, "LapTimeGraphToolStripButton")
        Me.LapTimeGraphToolStripButton.Name = "LapTimeGraphToolStripButton"
        '
        'GapHistToolStripButton
        '
        Me.GapHistToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.GapHistToolStripButton, "GapHistToolStripButton")
        Me.GapHistToolStripButton.Name = "GapHistToolStripButton"
        '
        'GapGraphToolStripButton
        '
        Me.GapGraphToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.GapGraphToolStripButton, "GapGraphToolStripButton")
        Me.GapGraphToolStripButton.Name = "GapGraphToolStripButton"
        '
        'IntervalToolStripButton
        '
        Me.IntervalToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.IntervalToolStripButton, "IntervalToolStripButton")
        Me.IntervalToolStripButton.Name = "IntervalToolStripButton"
        '
        'IntervalGraphToolStripButton
        '
        Me.IntervalGraphToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.IntervalGraphToolStripButton, "IntervalGraphToolStripButton")
        Me.IntervalGraphToolStripButton.Name = "IntervalGraphToolStripButton"
        '
        'ReferencedGapGraphToolStripButton
        '
        Me.ReferencedGapGraphToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ReferencedGapGraphToolStripButton, "ReferencedGapGraphToolStripButton")
        Me.ReferencedGapGraphToolStripButton.Name = "ReferencedGapGraphToolStripButton"
        '
        'PositionToolStripButton
        '
        Me.PositionToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.PositionToolStripButton, "PositionToolStripButton")
        Me.PositionToolStripButton.Name = "PositionToolStripButton"
        '
        'PitstopsToolStripButton
        '
        Me.PitstopsToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.PitstopsToolStripButton, "PitstopsToolStripButton")
        Me.PitstopsToolStripButton.Name = "PitstopsToolStripButton"
        '
        'FIntervalGraphToolStripButton
        '
        Me.FIntervalGraphToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.FIntervalGraphToolStripButton, "FIntervalGraphToolStripButton")
        Me.FIntervalGraphToolStripButton.Name = "FIntervalGraphToolStripButton"
        '
        'FReferencedGapGraphToolStripButton
        '
        Me.FReferencedGapGraphToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.FReferencedGapGraphToolStripButton, "FReferencedGapGraphToolStripButton")
        Me.FReferencedGapGraphToolStripButton.Name = "FReferencedGapGraphToolStripButton"
        '
        'TwoFIntervalGraphToolStripButton
        '
        Me.TwoFIntervalGraphToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.TwoFIntervalGraphToolStripButton, "TwoFIntervalGraphToolStripButton")
        Me.TwoFIntervalGraphToolStripButton.Name = "TwoFIntervalGraphToolStripButton"
        '
        'FLapTimeTableToolStripButton
        '
        Me.FLapTimeTableToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.FLapTimeTableToolStripButton, "FLapTimeTableToolStripButton")
        Me.FLapTimeTableToolStripButton.Name = "FLapTimeTableToolStripButton"
        '
        'FLapTimeGraphToolStripButton
        '
        Me.FLapTimeGraphToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.FLapTimeGraphToolStripButton, "FLapTimeGraphToolStripButton")
        Me.FLapTimeGraphToolStripButton.Name = "FLapTimeGraphToolStripButton"
        '
        'FGapTableToolStripButton
        '
        Me.FGapTableToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.FGapTableToolStripButton, "FGapTableToolStripButton")
        Me.FGapTableToolStripButton.Name = "FGapTableToolStripButton"
        '
        'FGapGraphToolStripButton
        '
        Me.FGapGraphToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.FGapGraphToolStripButton, "FGapGraphToolStripButton")
        Me.FGapGraphToolStripButton.Name = "FGapGraphToolStripButton"
        '
        'VirtualResultToolStripButton
        '
        Me.VirtualResultToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.VirtualResultToolStripButton, "VirtualResultToolStripButton")
        Me.VirtualResultToolStripButton.Name = "VirtualResultToolStripButton"
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel, Me.sbrStatusBar1, Me.sbrStatusbar2, Me.sbrStatusbar3, Me.BlankToolStripStatusLabel, Me.FLaptimeResultToolStripStatusLabel, Me.ToolStripStatusLabel1, Me.LaptimeIntervalToolStripStatusLabel})
        resources.ApplyResources(Me.StatusStrip, "StatusStrip")
        Me.StatusStrip.Name = "StatusStrip"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        resources.ApplyResources(Me.ToolStripStatusLabel, "ToolStripStatusLabel")
        '
        'sbrStatusBar1
        '
        Me.sbrStatusBar1.Name = "sbrStatusBar1"
        resources.ApplyResources(Me.sbrStatusBar1, "sbrStatusBar1")
        '
        'sbrStatusbar2
        '
        Me.sbrStatusbar2.Name = "sbrStatusbar2"
        resources.ApplyResources(Me.sbrStatusbar2, "sbrStatusbar2")
        '
        'sbrStatusbar3
        '
        Me.sbrStatusbar3.Name = "sbrStatusbar3"
        resources.ApplyResources(Me.sbrStatusbar3, "sbrStatusbar3")
        '
        'BlankToolStripStatusLabel
        '
        Me.BlankToolStripStatusLabel.Name = "BlankToolStripStatusLabel"
        resources.ApplyResources(Me.BlankToolStripStatusLabel, "BlankToolStripStatusLabel")
        '
        'FLaptimeResultToolStripStatusLabel
        '
        Me.FLaptimeResultToolStripStatusLabel.ForeColor = System.Drawing.Color.Red
        Me.FLaptimeResultToolStripStatusLabel.Name = "FLaptimeResultToolStripStatusLabel"
        resources.ApplyResources(Me.FLaptimeResultToolStripStatusLabel, "FLaptimeResultToolStripStatusLabel")
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        resources.ApplyResources(Me.ToolStripStatusLabel1, "ToolStripStatusLabel1")
        '
        'LaptimeIntervalToolStripStatusLabel
        '
        Me.LaptimeIntervalToolStripStatusLabel.ForeColor = System.Drawing.Color.Red
        Me.LaptimeIntervalToolStripStatusLabel.Name = "LaptimeIntervalToolStripStatusLabel"
        resources.ApplyResources(Me.LaptimeIntervalToolStripStatusLabel, "LaptimeIntervalToolStripStatusLabel")
        '
        'CaptureStrip
        '
        Me.CaptureStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblRaceLaps, Me.txtRaceLaps, Me.RaceLapsUnitToolStripLabel, Me.ToolStripSeparator13, Me.lblPitTime, Me.txtPitTime, Me.PittimeUnitToolStripLabel, Me.ToolStripSeparator18, Me.lblDriveThru, Me.txtDriveThru, Me.DriveThruUnitToolStripLabel, Me.ToolStripSeparator14, Me.lblFuelPerLap, Me.txtFuelPerLap, Me.FuelPerLapUnitToolStripLabel, Me.ToolStripSeparator15, Me.lblFlowRate, Me.txtFlowRate, Me.FlowRateUnitToolStripLabel, Me.ToolStripSeparator16, Me.lblWeightEffect, Me.txtWeightEffect, Me.WeightEffectToolStripLabel, Me.ToolStripSeparator2, Me.CalibrateToolStripButton, Me.ToolStripSeparator5, Me.cmbUnits})
        resources.ApplyResources(Me.CaptureStrip, "CaptureStrip")
        Me.CaptureStrip.Name = "CaptureStrip"
        '
        'lblRaceLaps
        '
        Me.lblRaceLaps.Name = "lblRaceLaps"
        resources.ApplyResources(Me.lblRaceLaps, "lblRaceLaps")
        '
        'txtRaceLaps
        '
        Me.txtRaceLaps.Name = "txtRaceLaps"
        resources.ApplyResources(Me.txtRaceLaps, "txtRaceLaps")
        '
        'RaceLapsUnitToolStripLabel
        '
        Me.RaceLapsUnitToolStripLabel.Name = "RaceLapsUnitToolStripLabel"
        resources.ApplyResources(Me.RaceLapsUnitToolStripLabel, "RaceLapsUnitToolStripLabel")
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        resources.ApplyResources(Me.ToolStripSeparator13, "ToolStripSeparator13")
        '
        'lblPitTime
        '
        Me.lblPitTime.Name = "lblPitTime"
        resources.ApplyResources(Me.lblPitTime, "lblPitTime")
        '
        'txtPitTime
        '
        Me.txtPitTime.Name = "txtPitTime"
        resources.ApplyResources(Me.txtPitTime, "txtPitTime")
        '
        'PittimeUnitToolStripLabel
        '
        Me.PittimeUnitToolStripLabel.Name = "PittimeUnitToolStripLabel"
        resources.ApplyResources(Me.PittimeUnitToolStripLabel, "PittimeUnitToolStripLabel")
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        resources.ApplyResources(Me.ToolStripSeparator18, "ToolStripSeparator18")
        '
        'lblDriveThru
        '
        Me.lblDriveThru.Name = "lblDriveThru"
        resources.ApplyResources(Me.lblDriveThru, "lblDriveThru")
        '
        'txtDriveThru
        '
        Me.txtDriveThru.Name = "txtDriveThru"
        resources.ApplyResources(Me.txtDriveThru, "txtDriveThru")
        '
        'DriveThruUnitToolStripLabel
        '
        Me.DriveThruUnitToolStripLabel.Name = "DriveThruUnitToolStripLabel"
        resources.ApplyResources(Me.DriveThruUnitToolStripLabel, "DriveThruUnitToolStripLabel")
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        resources.ApplyResources(Me.ToolStripSeparator14, "ToolStripSeparator14")
        '
        'lblFuelPerLap
        '
        Me.lblFuelPerLap.Name = "lblFuelPerLap"
        resources.ApplyResources(Me.lblFuelPerLap, "lblFuelPerLap")
        '
        'txtFuelPerLap
        '
        Me.txtFuelPerLap.Name = "txtFuelPerLap"
        resources.ApplyResources(Me.txtFuelPerLap, "txtFuelPerLap")
        '
        'FuelPerLapUnitToolStripLabel
        '
        Me.FuelPerLapUnitToolStripLabel.Name = "FuelPerLapUnitToolStripLabel"
        resources.ApplyResources(Me.FuelPerLapUnitToolStripLabel, "FuelPerLapUnitToolStripLabel")
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        resources.ApplyResources(Me.ToolStripSeparator15, "ToolStripSeparator15")
        '
        'lblFlowRate
        '
        Me.lblFlowRate.Name = "lblFlowRate"
        resources.ApplyResources(Me.lblFlowRate, "lblFlowRate")
        '
        'txtFlowRate
        '
        Me.txtFlowRate.Name = "txtFlowRate"
        resources.ApplyResources(Me.txtFlowRate, "txtFlowRate")
        '
        'FlowRateUnitToolStripLabel
        '
        Me.FlowRateUnitToolStripLabel.Name = "FlowRateUnitToolStripLabel"
        resources.ApplyResources(Me.FlowRateUnitToolStripLabel, "FlowRateUnitToolStripLabel")
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        resources.ApplyResources(Me.ToolStripSeparator16, "ToolStripSeparator16")
        '
        'lblWeightEffect
        '
        Me.lblWeightEffect.Name = "lblWeightEffect"
        resources.ApplyResources(Me.lblWeightEffect, "lblWeightEffect")
        '
        'txtWeightEffect
        '
        Me.txtWeightEffect.Name = "txtWeightEffect"
        resources.ApplyResources(Me.txtWeightEffect, "txtWeightEffect")
        '
        'WeightEffectToolStripLabel
        '
        Me.WeightEffectToolStripLabel.Name = "WeightEffectToolStripLabel"
        resources.ApplyResources(Me.WeightEffectToolStripLabel, "WeightEffectToolStripLabel")
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'CalibrateToolStripButton
        '
        Me.CalibrateToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.CalibrateToolStripButton, "CalibrateToolStripButton")
        Me.CalibrateToolStripButton.Name = "CalibrateToolStripButton"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        resources.ApplyResources(Me.ToolStripSeparator5, "ToolStripSeparator5")
        '
        'cmbUnits
        '
        Me.cmbUnits.Name = "cmbUnits"
        resources.ApplyResources(Me.cmbUnits, "cmbUnits")
        '
        'txtHelp
        '
        resources.ApplyResources(Me.txtHelp, "txtHelp")
        Me.txtHelp.Name = "txtHelp"
        '
        'CircuitMapInsteadOfCircleToolStripMenuItem
        '
        Me.CircuitMapInsteadOfCircleToolStripMenuItem.Checked = True
        Me.CircuitMapInsteadOfCircleToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CircuitMapInsteadOfCircleToolStripMenuItem.Name = "CircuitMapInsteadOfCircleToolStripMenuItem"
        resources.ApplyResources(Me.CircuitMapInsteadOfCircleToolStripMenuItem, "CircuitMapInsteadOfCircleToolStripMenuItem")
        '
        'mdiRaceAlyzer
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.txtHelp)
        Me.Controls.Add(Me.CaptureStrip)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "mdiRaceAlyzer"
        Me.ShowInTaskbar = False
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.CaptureStrip.ResumeLayout(False)
        Me.CaptureStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
