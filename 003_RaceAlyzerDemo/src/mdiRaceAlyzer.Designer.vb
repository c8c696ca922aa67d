<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mdiRaceAlyzer
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ContentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IndexToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WindowsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CascadeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TileVerticalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TileHorizontalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CapturingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents ViewMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolBarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusBarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sbrStatusBar1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents sbrStatusbar2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents sbrStatusbar3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tmrCaptureTask As System.Windows.Forms.Timer
    Friend WithEvents SetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadWholeRaceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnalysisToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NostradamusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DefinePathToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DefineFileIDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DefineCaptureRateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CaptureStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents lblRaceLaps As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtRaceLaps As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblPitTime As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtPitTime As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents lblDriveThru As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtDriveThru As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblFuelPerLap As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtFuelPerLap As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblFlowRate As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtFlowRate As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblWeightEffect As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtWeightEffect As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LapTimeGraphToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents TimeHistAbsToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents InitialDriverToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents DefineTeamLogoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GapHistToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents IntervalToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PositionToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents GapGraphToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents FLapTimeGraphToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents FolderBrowserDialogMain As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents FolderBrowserDialogCapture As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents PitstopsToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents VirtualResultToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents FGapGraphToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents DefineMainPathToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LapTimeGraphToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LaptimeTableToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InitialDriverTableToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GapTableToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GapGraphToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IntervalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PositionTableToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PitstopTableToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FLapTimeGraphToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FGapGraphToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents VirtualResultToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FLapTimeTableToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents FGapTableToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents FLapTimeTableToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FGapTableToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CaptureStripToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FolderBrowserDialogDataArray As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents IntervalGraphToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents FIntervalGraphToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents IntervalGraphToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FutureIntervalGraphToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TwoFIntervalGraphToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents TwoFutureIntervalGraphToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArtificialLiveTimingWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CalibrateToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents RaceLapsUnitToolStripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents PittimeUnitToolStripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents DriveThruUnitToolStripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents FuelPerLapUnitToolStripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents FlowRateUnitToolStripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents WeightEffectToolStripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents cmbUnits As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FLaptimeResultToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents BlankToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LaptimeIntervalToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TVfeedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SavingArrayPathToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents txtHelp As System.Windows.Forms.TextBox
    Friend WithEvents HeightOfLiveTimingWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReferencedGapGraphToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ReferencedGapGraphToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FutureReferencedGapGraphToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FReferencedGapGraphToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents CircuitMapInsteadOfCircleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
