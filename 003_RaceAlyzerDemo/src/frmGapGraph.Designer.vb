<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGapGraph
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ChartArea1 As dotnetCHARTING.WinForms.ChartArea = New dotnetCHARTING.WinForms.ChartArea
        Dim Background9 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background
        Dim Element9 As dotnetCHARTING.WinForms.Element = New dotnetCHARTING.WinForms.Element
        Dim SubValue17 As dotnetCHARTING.WinForms.SubValue = New dotnetCHARTING.WinForms.SubValue
        Dim Line17 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Hotspot1 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        Dim LegendEntry1 As dotnetCHARTING.WinForms.LegendEntry = New dotnetCHARTING.WinForms.LegendEntry
        Dim Background10 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background
        Dim Line18 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Hotspot15 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        Dim Line19 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Label9 As dotnetCHARTING.WinForms.Label = New dotnetCHARTING.WinForms.Label
        Dim Hotspot2 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        Dim TimeIntervalAdvanced1 As dotnetCHARTING.WinForms.TimeIntervalAdvanced = New dotnetCHARTING.WinForms.TimeIntervalAdvanced
        Dim TimeIntervalAdvanced2 As dotnetCHARTING.WinForms.TimeIntervalAdvanced = New dotnetCHARTING.WinForms.TimeIntervalAdvanced
        Dim Truncation9 As dotnetCHARTING.WinForms.Truncation = New dotnetCHARTING.WinForms.Truncation
        Dim LegendBox1 As dotnetCHARTING.WinForms.LegendBox = New dotnetCHARTING.WinForms.LegendBox
        Dim Background5 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background
        Dim LegendEntry2 As dotnetCHARTING.WinForms.LegendEntry = New dotnetCHARTING.WinForms.LegendEntry
        Dim Background6 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background
        Dim Line23 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Hotspot17 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        Dim Label10 As dotnetCHARTING.WinForms.Label = New dotnetCHARTING.WinForms.Label
        Dim Hotspot18 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        Dim Truncation10 As dotnetCHARTING.WinForms.Truncation = New dotnetCHARTING.WinForms.Truncation
        Dim LegendEntry3 As dotnetCHARTING.WinForms.LegendEntry = New dotnetCHARTING.WinForms.LegendEntry
        Dim Background7 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background
        Dim Line28 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Hotspot32 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        Dim Line29 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Line30 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Shadow13 As dotnetCHARTING.WinForms.Shadow = New dotnetCHARTING.WinForms.Shadow
        Dim Line31 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Shadow14 As dotnetCHARTING.WinForms.Shadow = New dotnetCHARTING.WinForms.Shadow
        Dim Box5 As dotnetCHARTING.WinForms.Box = New dotnetCHARTING.WinForms.Box
        Dim Background8 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background
        Dim Line41 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Label11 As dotnetCHARTING.WinForms.Label = New dotnetCHARTING.WinForms.Label
        Dim Hotspot19 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        Dim Truncation11 As dotnetCHARTING.WinForms.Truncation = New dotnetCHARTING.WinForms.Truncation
        Dim Line44 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Shadow15 As dotnetCHARTING.WinForms.Shadow = New dotnetCHARTING.WinForms.Shadow
        Dim Axis3 As dotnetCHARTING.WinForms.Axis = New dotnetCHARTING.WinForms.Axis
        Dim AxisTick5 As dotnetCHARTING.WinForms.AxisTick = New dotnetCHARTING.WinForms.AxisTick
        Dim Line45 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Line46 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim ScaleRange1 As dotnetCHARTING.WinForms.ScaleRange = New dotnetCHARTING.WinForms.ScaleRange
        Dim Line47 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim AxisTick6 As dotnetCHARTING.WinForms.AxisTick = New dotnetCHARTING.WinForms.AxisTick
        Dim Line48 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Line49 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Axis4 As dotnetCHARTING.WinForms.Axis = New dotnetCHARTING.WinForms.Axis
        Dim AxisTick7 As dotnetCHARTING.WinForms.AxisTick = New dotnetCHARTING.WinForms.AxisTick
        Dim Line50 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Line51 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim ScaleRange2 As dotnetCHARTING.WinForms.ScaleRange = New dotnetCHARTING.WinForms.ScaleRange
        Dim Line52 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim TimeIntervalAdvanced5 As dotnetCHARTING.WinForms.TimeIntervalAdvanced = New dotnetCHARTING.WinForms.TimeIntervalAdvanced
        Dim AxisTick8 As dotnetCHARTING.WinForms.AxisTick = New dotnetCHARTING.WinForms.AxisTick
        Dim Line53 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Line54 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Axis6 As dotnetCHARTING.WinForms.Axis = New dotnetCHARTING.WinForms.Axis
        Dim AxisTick11 As dotnetCHARTING.WinForms.AxisTick = New dotnetCHARTING.WinForms.AxisTick
        Dim Line69 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Line70 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim ScaleRange4 As dotnetCHARTING.WinForms.ScaleRange = New dotnetCHARTING.WinForms.ScaleRange
        Dim Line71 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim TimeIntervalAdvanced8 As dotnetCHARTING.WinForms.TimeIntervalAdvanced = New dotnetCHARTING.WinForms.TimeIntervalAdvanced
        Dim AxisTick12 As dotnetCHARTING.WinForms.AxisTick = New dotnetCHARTING.WinForms.AxisTick
        Dim Line72 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Line73 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Element10 As dotnetCHARTING.WinForms.Element = New dotnetCHARTING.WinForms.Element
        Dim SubValue20 As dotnetCHARTING.WinForms.SubValue = New dotnetCHARTING.WinForms.SubValue
        Dim Line55 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Hotspot20 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        Dim LegendEntry4 As dotnetCHARTING.WinForms.LegendEntry = New dotnetCHARTING.WinForms.LegendEntry
        Dim Background11 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background
        Dim Line56 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Hotspot21 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        Dim SmartLabel1 As dotnetCHARTING.WinForms.SmartLabel = New dotnetCHARTING.WinForms.SmartLabel
        Dim Hotspot16 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        Dim Line57 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Truncation12 As dotnetCHARTING.WinForms.Truncation = New dotnetCHARTING.WinForms.Truncation
        Dim Shadow16 As dotnetCHARTING.WinForms.Shadow = New dotnetCHARTING.WinForms.Shadow
        Dim Hotspot22 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        Dim Truncation13 As dotnetCHARTING.WinForms.Truncation = New dotnetCHARTING.WinForms.Truncation
        Dim ChartArea2 As dotnetCHARTING.WinForms.ChartArea = New dotnetCHARTING.WinForms.ChartArea
        Dim Background12 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background
        Dim Element11 As dotnetCHARTING.WinForms.Element = New dotnetCHARTING.WinForms.Element
        Dim SubValue21 As dotnetCHARTING.WinForms.SubValue = New dotnetCHARTING.WinForms.SubValue
        Dim Line58 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Hotspot23 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        Dim LegendEntry5 As dotnetCHARTING.WinForms.LegendEntry = New dotnetCHARTING.WinForms.LegendEntry
        Dim Background13 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background
        Dim Line59 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Hotspot24 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        Dim Line60 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Label12 As dotnetCHARTING.WinForms.Label = New dotnetCHARTING.WinForms.Label
        Dim Hotspot25 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        Dim Truncation14 As dotnetCHARTING.WinForms.Truncation = New dotnetCHARTING.WinForms.Truncation
        Dim Line61 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Shadow17 As dotnetCHARTING.WinForms.Shadow = New dotnetCHARTING.WinForms.Shadow
        Dim Box6 As dotnetCHARTING.WinForms.Box = New dotnetCHARTING.WinForms.Box
        Dim Background14 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background
        Dim Line62 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Label13 As dotnetCHARTING.WinForms.Label = New dotnetCHARTING.WinForms.Label
        Dim Hotspot26 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        Dim Truncation15 As dotnetCHARTING.WinForms.Truncation = New dotnetCHARTING.WinForms.Truncation
        Dim Line63 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Shadow18 As dotnetCHARTING.WinForms.Shadow = New dotnetCHARTING.WinForms.Shadow
        Dim Axis5 As dotnetCHARTING.WinForms.Axis = New dotnetCHARTING.WinForms.Axis
        Dim AxisTick9 As dotnetCHARTING.WinForms.AxisTick = New dotnetCHARTING.WinForms.AxisTick
        Dim Line64 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Line65 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim TimeIntervalAdvanced6 As dotnetCHARTING.WinForms.TimeIntervalAdvanced = New dotnetCHARTING.WinForms.TimeIntervalAdvanced
        Dim ScaleRange3 As dotnetCHARTING.WinForms.ScaleRange = New dotnetCHARTING.WinForms.ScaleRange
        Dim Line66 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim TimeIntervalAdvanced7 As dotnetCHARTING.WinForms.TimeIntervalAdvanced = New dotnetCHARTING.WinForms.TimeIntervalAdvanced
        Dim AxisTick10 As dotnetCHARTING.WinForms.AxisTick = New dotnetCHARTING.WinForms.AxisTick
        Dim Line67 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Line68 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGapGraph))
        Me.WindowUpdate = New System.Windows.Forms.Button
        Me.cmdGapNextTo = New System.Windows.Forms.Button
        Me.cmbGapGraph5 = New System.Windows.Forms.ComboBox
        Me.cmbGapGraph4 = New System.Windows.Forms.ComboBox
        Me.cmbGapGraph3 = New System.Windows.Forms.ComboBox
        Me.cmbGapGraph2 = New System.Windows.Forms.ComboBox
        Me.cmbGapGraph1 = New System.Windows.Forms.ComboBox
        Me.lblMinimum = New System.Windows.Forms.Label
        Me.lblMaximum = New System.Windows.Forms.Label
        Me.nudMaxY = New System.Windows.Forms.NumericUpDown
        Me.nudMinY = New System.Windows.Forms.NumericUpDown
        Me.cmdResetZoom = New System.Windows.Forms.Button
        Me.chtGapGraph = New dotnetCHARTING.WinForms.Chart
        CType(Me.nudMaxY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMinY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chtGapGraph, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WindowUpdate
        '
        Me.WindowUpdate.Location = New System.Drawing.Point(730, 11)
        Me.WindowUpdate.Name = "WindowUpdate"
        Me.WindowUpdate.Size = New System.Drawing.Size(90, 21)
        Me.WindowUpdate.TabIndex = 30
        Me.WindowUpdate.Text = "update"
        Me.WindowUpdate.UseVisualStyleBackColor = True
        '
        'cmdGapNextTo
        '
        Me.cmdGapNextTo.Location = New System.Drawing.Point(634, 11)
        Me.cmdGapNextTo.Name = "cmdGapNextTo"
        Me.cmdGapNextTo.Size = New System.Drawing.Size(90, 21)
        Me.cmdGapNextTo.TabIndex = 29
        Me.cmdGapNextTo.Text = "driver's next to"
        Me.cmdGapNextTo.UseVisualStyleBackColor = True
        '
        'cmbGapGraph5
        '
        Me.cmbGapGraph5.BackColor = System.Drawing.SystemColors.Window
        Me.cmbGapGraph5.FormattingEnabled = True
        Me.cmbGapGraph5.Location = New System.Drawing.Point(508, 11)
        Me.cmbGapGraph5.Name = "cmbGapGraph5"
        Me.cmbGapGraph5.Size = New System.Drawing.Size(120, 21)
        Me.cmbGapGraph5.TabIndex = 28
        '
        'cmbGapGraph4
        '
        Me.cmbGapGraph4.BackColor = System.Drawing.SystemColors.Window
        Me.cmbGapGraph4.FormattingEnabled = True
        Me.cmbGapGraph4.Location = New System.Drawing.Point(382, 11)
        Me.cmbGapGraph4.Name = "cmbGapGraph4"
        Me.cmbGapGraph4.Size = New System.Drawing.Size(120, 21)
        Me.cmbGapGraph4.TabIndex = 27
        '
        'cmbGapGraph3
        '
        Me.cmbGapGraph3.BackColor = System.Drawing.SystemColors.Window
        Me.cmbGapGraph3.FormattingEnabled = True
        Me.cmbGapGraph3.Location = New System.Drawing.Point(256, 11)
        Me.cmbGapGraph3.Name = "cmbGapGraph3"
        Me.cmbGapGraph3.Size = New System.Drawing.Size(120, 21)
        Me.cmbGapGraph3.TabIndex = 26
        '
        'cmbGapGraph2
        '
        Me.cmbGapGraph2.BackColor = System.Drawing.SystemColors.Window
        Me.cmbGapGraph2.FormattingEnabled = True
        Me.cmbGapGraph2.Location = New System.Drawing.Point(130, 11)
        Me.cmbGapGraph2.Name = "cmbGapGraph2"
        Me.cmbGapGraph2.Size = New System.Drawing.Size(120, 21)
        Me.cmbGapGraph2.TabIndex = 25
        '
        'cmbGapGraph1
        '
        Me.cmbGapGraph1.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.cmbGapGraph1.FormattingEnabled = True
        Me.cmbGapGraph1.Location = New System.Drawing.Point(4, 11)
        Me.cmbGapGraph1.Name = "cmbGapGraph1"
        Me.cmbGapGraph1.Size = New System.Drawing.Size(120, 21)
        Me.cmbGapGraph1.TabIndex = 24
        '
        'lblMinimum
        '
        Me.lblMinimum.AutoSize = True
        Me.lblMinimum.Location = New System.Drawing.Point(898, 304)
        Me.lblMinimum.Name = "lblMinimum"
        Me.lblMinimum.Size = New System.Drawing.Size(51, 13)
        Me.lblMinimum.TabIndex = 35
        Me.lblMinimum.Text = "Minimum:"
        '
        'lblMaximum
        '
        Me.lblMaximum.AutoSize = True
        Me.lblMaximum.Location = New System.Drawing.Point(898, 39)
        Me.lblMaximum.Name = "lblMaximum"
        Me.lblMaximum.Size = New System.Drawing.Size(54, 13)
        Me.lblMaximum.TabIndex = 34
        Me.lblMaximum.Text = "Maximum:"
        '
        'nudMaxY
        '
        Me.nudMaxY.DecimalPlaces = 2
        Me.nudMaxY.Location = New System.Drawing.Point(901, 55)
        Me.nudMaxY.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.nudMaxY.Name = "nudMaxY"
        Me.nudMaxY.Size = New System.Drawing.Size(60, 20)
        Me.nudMaxY.TabIndex = 33
        '
        'nudMinY
        '
        Me.nudMinY.DecimalPlaces = 2
        Me.nudMinY.Location = New System.Drawing.Point(901, 320)
        Me.nudMinY.Minimum = New Decimal(New Integer() {50, 0, 0, -2147483648})
        Me.nudMinY.Name = "nudMinY"
        Me.nudMinY.Size = New System.Drawing.Size(60, 20)
        Me.nudMinY.TabIndex = 32
        '
        'cmdResetZoom
        '
        Me.cmdResetZoom.Location = New System.Drawing.Point(892, 170)
        Me.cmdResetZoom.Name = "cmdResetZoom"
        Me.cmdResetZoom.Size = New System.Drawing.Size(66, 22)
        Me.cmdResetZoom.TabIndex = 31
        Me.cmdResetZoom.Text = "reset zoom"
        Me.cmdResetZoom.UseVisualStyleBackColor = True
        '
        'chtGapGraph
        '
        Me.chtGapGraph.Application = ""
        Me.chtGapGraph.ApplicationDNC = ""
        Me.chtGapGraph.Background.Color = System.Drawing.Color.White
        Background9.Color = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(238, Byte), Integer))
        ChartArea1.Background = Background9
        Line17.Color = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(59, Byte), Integer))
        SubValue17.Line = Line17
        Element9.DefaultSubValue = SubValue17
        Element9.Hotspot = Hotspot1
        LegendEntry1.Background = Background10
        Line18.Color = System.Drawing.Color.Empty
        LegendEntry1.DividerLine = Line18
        LegendEntry1.Hotspot = Hotspot15
        Element9.LegendEntry = LegendEntry1
        Element9.XAxisTick = Nothing
        Element9.YAxisTick = Nothing
        ChartArea1.DefaultElement = Element9
        Line19.Color = System.Drawing.Color.LightGray
        ChartArea1.InteriorLine = Line19
        Label9.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Label9.Hotspot = Hotspot2
        Label9.Truncation = Truncation9
        ChartArea1.Label = Label9
        Background5.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(219, Byte), Integer))
        LegendBox1.Background = Background5
        LegendBox1.CornerBottomRight = dotnetCHARTING.WinForms.BoxCorner.Cut
        LegendEntry2.Background = Background6
        Line23.Color = System.Drawing.Color.Empty
        LegendEntry2.DividerLine = Line23
        LegendEntry2.Hotspot = Hotspot17
        Label10.Hotspot = Hotspot18
        Label10.Truncation = Truncation10
        LegendEntry2.LabelStyle = Label10
        LegendBox1.DefaultEntry = LegendEntry2
        LegendEntry3.Background = Background7
        Line28.Color = System.Drawing.Color.Gray
        LegendEntry3.DividerLine = Line28
        LegendEntry3.Hotspot = Hotspot32
        LegendEntry3.Name = "Name"
        LegendEntry3.SortOrder = -1
        LegendEntry3.Value = "Value"
        LegendEntry3.Visible = False
        LegendBox1.HeaderEntry = LegendEntry3
        Line29.Color = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        LegendBox1.InteriorLine = Line29
        LegendBox1.LabelStyle = Label10
        Line30.Color = System.Drawing.Color.Gray
        LegendBox1.Line = Line30
        LegendBox1.Padding = 4
        LegendBox1.Position = dotnetCHARTING.WinForms.LegendBoxPosition.Top
        LegendBox1.Shadow = Shadow13
        LegendBox1.Visible = True
        ChartArea1.LegendBox = LegendBox1
        Line31.Color = System.Drawing.Color.Gray
        ChartArea1.Line = Line31
        ChartArea1.Shadow = Shadow14
        ChartArea1.StartDateOfYear = New Date(CType(0, Long))
        Background8.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(219, Byte), Integer))
        Box5.Background = Background8
        Line41.Color = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Box5.InteriorLine = Line41
        Label11.Color = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(38, Byte), Integer))
        Label11.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Label11.Hotspot = Hotspot19
        Label11.Truncation = Truncation11
        Box5.Label = Label11
        Line44.Color = System.Drawing.Color.Gray
        Box5.Line = Line44
        Box5.Position = Nothing
        Box5.Shadow = Shadow15
        Box5.Visible = True
        ChartArea1.TitleBox = Box5
        Line45.Color = System.Drawing.Color.LightGray
        AxisTick5.GridLine = Line45
        Line46.Length = 3
        AxisTick5.Line = Line46
        Axis3.DefaultTick = AxisTick5
        Axis3.LabelMarker = Nothing
        TimeIntervalAdvanced1.TimeSpan = System.TimeSpan.Parse("00:00:00")
        Axis3.MinorTimeIntervalAdvanced = TimeIntervalAdvanced1
        Axis3.ScaleRange = ScaleRange1
        Axis3.TickLabelSeparatorLine = Line47
        Axis3.TimeInterval = dotnetCHARTING.WinForms.TimeInterval.Automatic
        TimeIntervalAdvanced2.TimeSpan = System.TimeSpan.Parse("00:00:00")
        Axis3.TimeIntervalAdvanced = TimeIntervalAdvanced2
        Line48.Color = System.Drawing.Color.Red
        AxisTick6.GridLine = Line48
        Line49.Length = 3
        AxisTick6.Line = Line49
        Axis3.ZeroTick = AxisTick6
        ChartArea1.XAxis = Axis3
        Line50.Color = System.Drawing.Color.LightGray
        AxisTick7.GridLine = Line50
        Line51.Length = 3
        AxisTick7.Line = Line51
        Axis4.DefaultTick = AxisTick7
        Axis4.LabelMarker = Nothing
        Axis4.MinorTimeIntervalAdvanced = TimeIntervalAdvanced1
        Axis4.ScaleRange = ScaleRange2
        Axis4.TickLabelSeparatorLine = Line52
        Axis4.TimeInterval = dotnetCHARTING.WinForms.TimeInterval.Automatic
        TimeIntervalAdvanced5.TimeSpan = System.TimeSpan.Parse("00:00:00")
        Axis4.TimeIntervalAdvanced = TimeIntervalAdvanced5
        Line53.Color = System.Drawing.Color.Red
        AxisTick8.GridLine = Line53
        Line54.Length = 3
        AxisTick8.Line = Line54
        Axis4.ZeroTick = AxisTick8
        ChartArea1.YAxis = Axis4
        Me.chtGapGraph.ChartArea = ChartArea1
        Me.chtGapGraph.DataGrid = Nothing
        Line69.Color = System.Drawing.Color.LightGray
        AxisTick11.GridLine = Line69
        Line70.Length = 3
        AxisTick11.Line = Line70
        Axis6.DefaultTick = AxisTick11
        Axis6.LabelMarker = Nothing
        Axis6.MinorTimeIntervalAdvanced = TimeIntervalAdvanced1
        Axis6.ScaleRange = ScaleRange4
        Axis6.TickLabelSeparatorLine = Line71
        Axis6.TimeInterval = dotnetCHARTING.WinForms.TimeInterval.Automatic
        TimeIntervalAdvanced8.TimeSpan = System.TimeSpan.Parse("00:00:00")
        Axis6.TimeIntervalAdvanced = TimeIntervalAdvanced8
        Line72.Color = System.Drawing.Color.Red
        AxisTick12.GridLine = Line72
        Line73.Length = 3
        AxisTick12.Line = Line73
        Axis6.ZeroTick = AxisTick12
        Me.chtGapGraph.DefaultAxis = Axis6
        Me.chtGapGraph.DefaultCultureName = ""
        SubValue20.Line = Line55
        Element10.DefaultSubValue = SubValue20
        Element10.Hotspot = Hotspot20
        LegendEntry4.Background = Background11
        Line56.Color = System.Drawing.Color.Empty
        LegendEntry4.DividerLine = Line56
        LegendEntry4.Hotspot = Hotspot21
        Element10.LegendEntry = LegendEntry4
        SmartLabel1.Color = System.Drawing.Color.Empty
        SmartLabel1.Hotspot = Hotspot16
        SmartLabel1.Line = Line57
        SmartLabel1.Truncation = Truncation12
        Element10.SmartLabel = SmartLabel1
        Element10.XAxisTick = Nothing
        Element10.YAxisTick = Nothing
        Me.chtGapGraph.DefaultElement = Element10
        Me.chtGapGraph.DefaultShadow = Shadow16
        Me.chtGapGraph.FunnelNozzleWidthPercentage = 35
        Me.chtGapGraph.Location = New System.Drawing.Point(4, 39)
        Me.chtGapGraph.Name = "chtGapGraph"
        Me.chtGapGraph.NoDataLabel.Hotspot = Hotspot22
        Me.chtGapGraph.NoDataLabel.Text = "No Data"
        Me.chtGapGraph.NoDataLabel.Truncation = Truncation13
        Me.chtGapGraph.Palette = New System.Drawing.Color() {System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(99, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(206, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(132, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(206, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(132, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(132, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(132, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(206, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(156, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(206, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(156, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(206, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(156, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(148, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(148, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(99, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(99, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(99, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(156, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(132, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(132, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(132, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(198, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(132, Byte), Integer))}
        Me.chtGapGraph.Size = New System.Drawing.Size(882, 303)
        Me.chtGapGraph.SmartLabelLine = Line57
        Me.chtGapGraph.SmartPaletteAutoSync = False
        Me.chtGapGraph.StartDateOfYear = New Date(CType(0, Long))
        Me.chtGapGraph.TabIndex = 36
        Me.chtGapGraph.TempDirectory = "C:\Dokumente und Einstellungen\Ralrivel\Lokale Einstellungen\Temp\"
        Me.chtGapGraph.ToolTipTemplate = ""
        Background12.Color = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(238, Byte), Integer))
        ChartArea2.Background = Background12
        SubValue21.Line = Line58
        Element11.DefaultSubValue = SubValue21
        Element11.Hotspot = Hotspot23
        LegendEntry5.Background = Background13
        Line59.Color = System.Drawing.Color.Empty
        LegendEntry5.DividerLine = Line59
        LegendEntry5.Hotspot = Hotspot24
        Element11.LegendEntry = LegendEntry5
        Element11.XAxisTick = Nothing
        Element11.YAxisTick = Nothing
        ChartArea2.DefaultElement = Element11
        Line60.Color = System.Drawing.Color.LightGray
        ChartArea2.InteriorLine = Line60
        Label12.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Label12.Hotspot = Hotspot25
        Label12.Truncation = Truncation14
        ChartArea2.Label = Label12
        ChartArea2.LegendBox = Nothing
        Line61.Color = System.Drawing.Color.Gray
        ChartArea2.Line = Line61
        ChartArea2.Shadow = Shadow17
        ChartArea2.StartDateOfYear = New Date(CType(0, Long))
        Background14.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(219, Byte), Integer))
        Box6.Background = Background14
        Line62.Color = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Box6.InteriorLine = Line62
        Label13.Color = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(38, Byte), Integer))
        Label13.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Label13.Hotspot = Hotspot26
        Label13.Truncation = Truncation15
        Box6.Label = Label13
        Line63.Color = System.Drawing.Color.Gray
        Box6.Line = Line63
        Box6.Position = Nothing
        Box6.Shadow = Shadow18
        Box6.Visible = True
        ChartArea2.TitleBox = Box6
        ChartArea2.XAxis = Axis3
        Line64.Color = System.Drawing.Color.LightGray
        AxisTick9.GridLine = Line64
        Line65.Length = 3
        AxisTick9.Line = Line65
        Axis5.DefaultTick = AxisTick9
        Axis5.LabelMarker = Nothing
        TimeIntervalAdvanced6.TimeSpan = System.TimeSpan.Parse("00:00:00")
        Axis5.MinorTimeIntervalAdvanced = TimeIntervalAdvanced6
        Axis5.ScaleRange = ScaleRange3
        Axis5.TickLabelSeparatorLine = Line66
        Axis5.TimeInterval = dotnetCHARTING.WinForms.TimeInterval.Automatic
        TimeIntervalAdvanced7.TimeSpan = System.TimeSpan.Parse("00:00:00")
        Axis5.TimeIntervalAdvanced = TimeIntervalAdvanced7
        Line67.Color = System.Drawing.Color.Red
        AxisTick10.GridLine = Line67
        Line68.Length = 3
        AxisTick10.Line = Line68
        Axis5.ZeroTick = AxisTick10
        ChartArea2.YAxis = Axis5
        Me.chtGapGraph.VolumeArea = ChartArea2
        '
        'frmGapGraph
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(955, 353)
        Me.Controls.Add(Me.chtGapGraph)
        Me.Controls.Add(Me.lblMinimum)
        Me.Controls.Add(Me.lblMaximum)
        Me.Controls.Add(Me.nudMaxY)
        Me.Controls.Add(Me.nudMinY)
        Me.Controls.Add(Me.cmdResetZoom)
        Me.Controls.Add(Me.WindowUpdate)
        Me.Controls.Add(Me.cmdGapNextTo)
        Me.Controls.Add(Me.cmbGapGraph5)
        Me.Controls.Add(Me.cmbGapGraph4)
        Me.Controls.Add(Me.cmbGapGraph3)
        Me.Controls.Add(Me.cmbGapGraph2)
        Me.Controls.Add(Me.cmbGapGraph1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmGapGraph"
        Me.ShowIcon = False
        Me.Text = "gap graph"
        CType(Me.nudMaxY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMinY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chtGapGraph, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents WindowUpdate As System.Windows.Forms.Button
    Friend WithEvents cmdGapNextTo As System.Windows.Forms.Button
    Friend WithEvents cmbGapGraph5 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbGapGraph4 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbGapGraph3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbGapGraph2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbGapGraph1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblMinimum As System.Windows.Forms.Label
    Friend WithEvents lblMaximum As System.Windows.Forms.Label
    Friend WithEvents nudMaxY As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudMinY As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmdResetZoom As System.Windows.Forms.Button
    Friend WithEvents chtGapGraph As dotnetCHARTING.WinForms.Chart
End Class
