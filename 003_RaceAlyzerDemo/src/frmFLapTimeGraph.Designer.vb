<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFLapTimeGraph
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
        Dim Background1 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background
        Dim Element1 As dotnetCHARTING.WinForms.Element = New dotnetCHARTING.WinForms.Element
        Dim SubValue1 As dotnetCHARTING.WinForms.SubValue = New dotnetCHARTING.WinForms.SubValue
        Dim Line1 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Hotspot1 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        Dim LegendEntry1 As dotnetCHARTING.WinForms.LegendEntry = New dotnetCHARTING.WinForms.LegendEntry
        Dim Background2 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background
        Dim Line2 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Hotspot2 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        Dim Line3 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Label1 As dotnetCHARTING.WinForms.Label = New dotnetCHARTING.WinForms.Label
        Dim Hotspot3 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        Dim Truncation1 As dotnetCHARTING.WinForms.Truncation = New dotnetCHARTING.WinForms.Truncation
        Dim LegendBox1 As dotnetCHARTING.WinForms.LegendBox = New dotnetCHARTING.WinForms.LegendBox
        Dim Background3 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background
        Dim LegendEntry2 As dotnetCHARTING.WinForms.LegendEntry = New dotnetCHARTING.WinForms.LegendEntry
        Dim Background4 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background
        Dim Line4 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Hotspot4 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        Dim Label2 As dotnetCHARTING.WinForms.Label = New dotnetCHARTING.WinForms.Label
        Dim Hotspot5 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        Dim Truncation2 As dotnetCHARTING.WinForms.Truncation = New dotnetCHARTING.WinForms.Truncation
        Dim LegendEntry3 As dotnetCHARTING.WinForms.LegendEntry = New dotnetCHARTING.WinForms.LegendEntry
        Dim Background5 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background
        Dim Line5 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Hotspot6 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        Dim Line6 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Line7 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Shadow1 As dotnetCHARTING.WinForms.Shadow = New dotnetCHARTING.WinForms.Shadow
        Dim Line8 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Shadow2 As dotnetCHARTING.WinForms.Shadow = New dotnetCHARTING.WinForms.Shadow
        Dim Box1 As dotnetCHARTING.WinForms.Box = New dotnetCHARTING.WinForms.Box
        Dim Background6 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background
        Dim Line9 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Label3 As dotnetCHARTING.WinForms.Label = New dotnetCHARTING.WinForms.Label
        Dim Hotspot7 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        Dim Truncation3 As dotnetCHARTING.WinForms.Truncation = New dotnetCHARTING.WinForms.Truncation
        Dim Line10 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Shadow3 As dotnetCHARTING.WinForms.Shadow = New dotnetCHARTING.WinForms.Shadow
        Dim Axis1 As dotnetCHARTING.WinForms.Axis = New dotnetCHARTING.WinForms.Axis
        Dim AxisTick1 As dotnetCHARTING.WinForms.AxisTick = New dotnetCHARTING.WinForms.AxisTick
        Dim Line11 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Line12 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim TimeIntervalAdvanced1 As dotnetCHARTING.WinForms.TimeIntervalAdvanced = New dotnetCHARTING.WinForms.TimeIntervalAdvanced
        Dim ScaleRange1 As dotnetCHARTING.WinForms.ScaleRange = New dotnetCHARTING.WinForms.ScaleRange
        Dim Line13 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim TimeIntervalAdvanced2 As dotnetCHARTING.WinForms.TimeIntervalAdvanced = New dotnetCHARTING.WinForms.TimeIntervalAdvanced
        Dim AxisTick2 As dotnetCHARTING.WinForms.AxisTick = New dotnetCHARTING.WinForms.AxisTick
        Dim Line14 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Line15 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Axis2 As dotnetCHARTING.WinForms.Axis = New dotnetCHARTING.WinForms.Axis
        Dim AxisTick3 As dotnetCHARTING.WinForms.AxisTick = New dotnetCHARTING.WinForms.AxisTick
        Dim Line16 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Line17 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim ScaleRange2 As dotnetCHARTING.WinForms.ScaleRange = New dotnetCHARTING.WinForms.ScaleRange
        Dim Line18 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim TimeIntervalAdvanced3 As dotnetCHARTING.WinForms.TimeIntervalAdvanced = New dotnetCHARTING.WinForms.TimeIntervalAdvanced
        Dim AxisTick4 As dotnetCHARTING.WinForms.AxisTick = New dotnetCHARTING.WinForms.AxisTick
        Dim Line19 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Line20 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Axis3 As dotnetCHARTING.WinForms.Axis = New dotnetCHARTING.WinForms.Axis
        Dim AxisTick5 As dotnetCHARTING.WinForms.AxisTick = New dotnetCHARTING.WinForms.AxisTick
        Dim Line21 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Line22 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim ScaleRange3 As dotnetCHARTING.WinForms.ScaleRange = New dotnetCHARTING.WinForms.ScaleRange
        Dim Line23 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim TimeIntervalAdvanced4 As dotnetCHARTING.WinForms.TimeIntervalAdvanced = New dotnetCHARTING.WinForms.TimeIntervalAdvanced
        Dim AxisTick6 As dotnetCHARTING.WinForms.AxisTick = New dotnetCHARTING.WinForms.AxisTick
        Dim Line24 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Line25 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Element2 As dotnetCHARTING.WinForms.Element = New dotnetCHARTING.WinForms.Element
        Dim SubValue2 As dotnetCHARTING.WinForms.SubValue = New dotnetCHARTING.WinForms.SubValue
        Dim Line26 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Hotspot8 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        Dim LegendEntry4 As dotnetCHARTING.WinForms.LegendEntry = New dotnetCHARTING.WinForms.LegendEntry
        Dim Background7 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background
        Dim Line27 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Hotspot9 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        Dim SmartLabel1 As dotnetCHARTING.WinForms.SmartLabel = New dotnetCHARTING.WinForms.SmartLabel
        Dim Hotspot10 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        Dim Line28 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Truncation4 As dotnetCHARTING.WinForms.Truncation = New dotnetCHARTING.WinForms.Truncation
        Dim Shadow4 As dotnetCHARTING.WinForms.Shadow = New dotnetCHARTING.WinForms.Shadow
        Dim Hotspot11 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        Dim Truncation5 As dotnetCHARTING.WinForms.Truncation = New dotnetCHARTING.WinForms.Truncation
        Dim ChartArea2 As dotnetCHARTING.WinForms.ChartArea = New dotnetCHARTING.WinForms.ChartArea
        Dim Background8 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background
        Dim Element3 As dotnetCHARTING.WinForms.Element = New dotnetCHARTING.WinForms.Element
        Dim SubValue3 As dotnetCHARTING.WinForms.SubValue = New dotnetCHARTING.WinForms.SubValue
        Dim Line29 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Hotspot12 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        Dim LegendEntry5 As dotnetCHARTING.WinForms.LegendEntry = New dotnetCHARTING.WinForms.LegendEntry
        Dim Background9 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background
        Dim Line30 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Hotspot13 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        Dim Line31 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Label4 As dotnetCHARTING.WinForms.Label = New dotnetCHARTING.WinForms.Label
        Dim Hotspot14 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        Dim Truncation6 As dotnetCHARTING.WinForms.Truncation = New dotnetCHARTING.WinForms.Truncation
        Dim Line32 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Shadow5 As dotnetCHARTING.WinForms.Shadow = New dotnetCHARTING.WinForms.Shadow
        Dim Box2 As dotnetCHARTING.WinForms.Box = New dotnetCHARTING.WinForms.Box
        Dim Background10 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background
        Dim Line33 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Label5 As dotnetCHARTING.WinForms.Label = New dotnetCHARTING.WinForms.Label
        Dim Hotspot15 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        Dim Truncation7 As dotnetCHARTING.WinForms.Truncation = New dotnetCHARTING.WinForms.Truncation
        Dim Line34 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Shadow6 As dotnetCHARTING.WinForms.Shadow = New dotnetCHARTING.WinForms.Shadow
        Dim Axis4 As dotnetCHARTING.WinForms.Axis = New dotnetCHARTING.WinForms.Axis
        Dim AxisTick7 As dotnetCHARTING.WinForms.AxisTick = New dotnetCHARTING.WinForms.AxisTick
        Dim Line35 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Line36 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim TimeIntervalAdvanced5 As dotnetCHARTING.WinForms.TimeIntervalAdvanced = New dotnetCHARTING.WinForms.TimeIntervalAdvanced
        Dim ScaleRange4 As dotnetCHARTING.WinForms.ScaleRange = New dotnetCHARTING.WinForms.ScaleRange
        Dim Line37 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim TimeIntervalAdvanced6 As dotnetCHARTING.WinForms.TimeIntervalAdvanced = New dotnetCHARTING.WinForms.TimeIntervalAdvanced
        Dim AxisTick8 As dotnetCHARTING.WinForms.AxisTick = New dotnetCHARTING.WinForms.AxisTick
        Dim Line38 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim Line39 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFLapTimeGraph))
        Me.lblMinimum = New System.Windows.Forms.Label
        Me.lblMaximum = New System.Windows.Forms.Label
        Me.nudMaxY = New System.Windows.Forms.NumericUpDown
        Me.nudMinY = New System.Windows.Forms.NumericUpDown
        Me.WindowUpdate = New System.Windows.Forms.Button
        Me.cmdLapTNextTo = New System.Windows.Forms.Button
        Me.cmbLapTime5 = New System.Windows.Forms.ComboBox
        Me.cmbLapTime4 = New System.Windows.Forms.ComboBox
        Me.cmbLapTime3 = New System.Windows.Forms.ComboBox
        Me.cmbLapTime2 = New System.Windows.Forms.ComboBox
        Me.cmbLapTime1 = New System.Windows.Forms.ComboBox
        Me.cmdResetZoom = New System.Windows.Forms.Button
        Me.chtFLapTime = New dotnetCHARTING.WinForms.Chart
        Me.vsbFLapTimeGraph = New System.Windows.Forms.VScrollBar
        Me.lblNotEnoughLaps = New System.Windows.Forms.Label
        CType(Me.nudMaxY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMinY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chtFLapTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblMinimum
        '
        Me.lblMinimum.AutoSize = True
        Me.lblMinimum.Location = New System.Drawing.Point(887, 306)
        Me.lblMinimum.Name = "lblMinimum"
        Me.lblMinimum.Size = New System.Drawing.Size(51, 13)
        Me.lblMinimum.TabIndex = 40
        Me.lblMinimum.Text = "Minimum:"
        '
        'lblMaximum
        '
        Me.lblMaximum.AutoSize = True
        Me.lblMaximum.Location = New System.Drawing.Point(887, 39)
        Me.lblMaximum.Name = "lblMaximum"
        Me.lblMaximum.Size = New System.Drawing.Size(54, 13)
        Me.lblMaximum.TabIndex = 39
        Me.lblMaximum.Text = "Maximum:"
        '
        'nudMaxY
        '
        Me.nudMaxY.DecimalPlaces = 2
        Me.nudMaxY.Location = New System.Drawing.Point(890, 55)
        Me.nudMaxY.Name = "nudMaxY"
        Me.nudMaxY.Size = New System.Drawing.Size(60, 20)
        Me.nudMaxY.TabIndex = 38
        '
        'nudMinY
        '
        Me.nudMinY.DecimalPlaces = 2
        Me.nudMinY.Location = New System.Drawing.Point(890, 322)
        Me.nudMinY.Minimum = New Decimal(New Integer() {50, 0, 0, -2147483648})
        Me.nudMinY.Name = "nudMinY"
        Me.nudMinY.Size = New System.Drawing.Size(60, 20)
        Me.nudMinY.TabIndex = 37
        '
        'WindowUpdate
        '
        Me.WindowUpdate.Location = New System.Drawing.Point(730, 11)
        Me.WindowUpdate.Name = "WindowUpdate"
        Me.WindowUpdate.Size = New System.Drawing.Size(90, 21)
        Me.WindowUpdate.TabIndex = 36
        Me.WindowUpdate.Text = "update"
        Me.WindowUpdate.UseVisualStyleBackColor = True
        '
        'cmdLapTNextTo
        '
        Me.cmdLapTNextTo.Location = New System.Drawing.Point(634, 11)
        Me.cmdLapTNextTo.Name = "cmdLapTNextTo"
        Me.cmdLapTNextTo.Size = New System.Drawing.Size(90, 21)
        Me.cmdLapTNextTo.TabIndex = 35
        Me.cmdLapTNextTo.Text = "driver's next to"
        Me.cmdLapTNextTo.UseVisualStyleBackColor = True
        '
        'cmbLapTime5
        '
        Me.cmbLapTime5.BackColor = System.Drawing.SystemColors.Window
        Me.cmbLapTime5.FormattingEnabled = True
        Me.cmbLapTime5.Location = New System.Drawing.Point(508, 11)
        Me.cmbLapTime5.Name = "cmbLapTime5"
        Me.cmbLapTime5.Size = New System.Drawing.Size(120, 21)
        Me.cmbLapTime5.TabIndex = 34
        '
        'cmbLapTime4
        '
        Me.cmbLapTime4.BackColor = System.Drawing.SystemColors.Window
        Me.cmbLapTime4.FormattingEnabled = True
        Me.cmbLapTime4.Location = New System.Drawing.Point(382, 11)
        Me.cmbLapTime4.Name = "cmbLapTime4"
        Me.cmbLapTime4.Size = New System.Drawing.Size(120, 21)
        Me.cmbLapTime4.TabIndex = 33
        '
        'cmbLapTime3
        '
        Me.cmbLapTime3.BackColor = System.Drawing.SystemColors.Window
        Me.cmbLapTime3.FormattingEnabled = True
        Me.cmbLapTime3.Location = New System.Drawing.Point(256, 11)
        Me.cmbLapTime3.Name = "cmbLapTime3"
        Me.cmbLapTime3.Size = New System.Drawing.Size(120, 21)
        Me.cmbLapTime3.TabIndex = 32
        '
        'cmbLapTime2
        '
        Me.cmbLapTime2.BackColor = System.Drawing.SystemColors.Window
        Me.cmbLapTime2.FormattingEnabled = True
        Me.cmbLapTime2.Location = New System.Drawing.Point(130, 11)
        Me.cmbLapTime2.Name = "cmbLapTime2"
        Me.cmbLapTime2.Size = New System.Drawing.Size(120, 21)
        Me.cmbLapTime2.TabIndex = 31
        '
        'cmbLapTime1
        '
        Me.cmbLapTime1.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.cmbLapTime1.FormattingEnabled = True
        Me.cmbLapTime1.Location = New System.Drawing.Point(4, 11)
        Me.cmbLapTime1.Name = "cmbLapTime1"
        Me.cmbLapTime1.Size = New System.Drawing.Size(120, 21)
        Me.cmbLapTime1.TabIndex = 30
        '
        'cmdResetZoom
        '
        Me.cmdResetZoom.Location = New System.Drawing.Point(884, 178)
        Me.cmdResetZoom.Name = "cmdResetZoom"
        Me.cmdResetZoom.Size = New System.Drawing.Size(66, 22)
        Me.cmdResetZoom.TabIndex = 29
        Me.cmdResetZoom.Text = "reset zoom"
        Me.cmdResetZoom.UseVisualStyleBackColor = True
        '
        'chtFLapTime
        '
        Me.chtFLapTime.Application = ""
        Me.chtFLapTime.ApplicationDNC = ""
        Me.chtFLapTime.Background.Color = System.Drawing.Color.White
        Background1.Color = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(238, Byte), Integer))
        ChartArea1.Background = Background1
        Line1.Color = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(59, Byte), Integer))
        SubValue1.Line = Line1
        Element1.DefaultSubValue = SubValue1
        Element1.Hotspot = Hotspot1
        LegendEntry1.Background = Background2
        Line2.Color = System.Drawing.Color.Empty
        LegendEntry1.DividerLine = Line2
        LegendEntry1.Hotspot = Hotspot2
        Element1.LegendEntry = LegendEntry1
        Element1.XAxisTick = Nothing
        Element1.YAxisTick = Nothing
        ChartArea1.DefaultElement = Element1
        Line3.Color = System.Drawing.Color.LightGray
        ChartArea1.InteriorLine = Line3
        Label1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Label1.Hotspot = Hotspot3
        Label1.Truncation = Truncation1
        ChartArea1.Label = Label1
        Background3.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(219, Byte), Integer))
        LegendBox1.Background = Background3
        LegendBox1.CornerBottomRight = dotnetCHARTING.WinForms.BoxCorner.Cut
        LegendEntry2.Background = Background4
        Line4.Color = System.Drawing.Color.Empty
        LegendEntry2.DividerLine = Line4
        LegendEntry2.Hotspot = Hotspot4
        Label2.Hotspot = Hotspot5
        Label2.Truncation = Truncation2
        LegendEntry2.LabelStyle = Label2
        LegendBox1.DefaultEntry = LegendEntry2
        LegendEntry3.Background = Background5
        Line5.Color = System.Drawing.Color.Gray
        LegendEntry3.DividerLine = Line5
        LegendEntry3.Hotspot = Hotspot6
        LegendEntry3.Name = "Name"
        LegendEntry3.SortOrder = -1
        LegendEntry3.Value = "Value"
        LegendEntry3.Visible = False
        LegendBox1.HeaderEntry = LegendEntry3
        Line6.Color = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        LegendBox1.InteriorLine = Line6
        LegendBox1.LabelStyle = Label2
        Line7.Color = System.Drawing.Color.Gray
        LegendBox1.Line = Line7
        LegendBox1.Padding = 4
        LegendBox1.Position = dotnetCHARTING.WinForms.LegendBoxPosition.Top
        LegendBox1.Shadow = Shadow1
        LegendBox1.Visible = True
        ChartArea1.LegendBox = LegendBox1
        Line8.Color = System.Drawing.Color.Gray
        ChartArea1.Line = Line8
        ChartArea1.Shadow = Shadow2
        ChartArea1.StartDateOfYear = New Date(CType(0, Long))
        Background6.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(219, Byte), Integer))
        Box1.Background = Background6
        Line9.Color = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Box1.InteriorLine = Line9
        Label3.Color = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(38, Byte), Integer))
        Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Label3.Hotspot = Hotspot7
        Label3.Truncation = Truncation3
        Box1.Label = Label3
        Line10.Color = System.Drawing.Color.Gray
        Box1.Line = Line10
        Box1.Position = Nothing
        Box1.Shadow = Shadow3
        Box1.Visible = True
        ChartArea1.TitleBox = Box1
        Line11.Color = System.Drawing.Color.LightGray
        AxisTick1.GridLine = Line11
        Line12.Length = 3
        AxisTick1.Line = Line12
        Axis1.DefaultTick = AxisTick1
        Axis1.LabelMarker = Nothing
        TimeIntervalAdvanced1.TimeSpan = System.TimeSpan.Parse("00:00:00")
        Axis1.MinorTimeIntervalAdvanced = TimeIntervalAdvanced1
        Axis1.ScaleRange = ScaleRange1
        Axis1.TickLabelSeparatorLine = Line13
        Axis1.TimeInterval = dotnetCHARTING.WinForms.TimeInterval.Years
        TimeIntervalAdvanced2.TimeSpan = System.TimeSpan.Parse("00:00:00")
        Axis1.TimeIntervalAdvanced = TimeIntervalAdvanced2
        Line14.Color = System.Drawing.Color.Red
        AxisTick2.GridLine = Line14
        Line15.Length = 3
        AxisTick2.Line = Line15
        Axis1.ZeroTick = AxisTick2
        ChartArea1.XAxis = Axis1
        Line16.Color = System.Drawing.Color.LightGray
        AxisTick3.GridLine = Line16
        Line17.Length = 3
        AxisTick3.Line = Line17
        Axis2.DefaultTick = AxisTick3
        Axis2.LabelMarker = Nothing
        Axis2.MinorTimeIntervalAdvanced = TimeIntervalAdvanced1
        Axis2.ScaleRange = ScaleRange2
        Axis2.TickLabelSeparatorLine = Line18
        Axis2.TimeInterval = dotnetCHARTING.WinForms.TimeInterval.Years
        TimeIntervalAdvanced3.TimeSpan = System.TimeSpan.Parse("00:00:00")
        Axis2.TimeIntervalAdvanced = TimeIntervalAdvanced3
        Line19.Color = System.Drawing.Color.Red
        AxisTick4.GridLine = Line19
        Line20.Length = 3
        AxisTick4.Line = Line20
        Axis2.ZeroTick = AxisTick4
        ChartArea1.YAxis = Axis2
        Me.chtFLapTime.ChartArea = ChartArea1
        Me.chtFLapTime.DataGrid = Nothing
        Line21.Color = System.Drawing.Color.LightGray
        AxisTick5.GridLine = Line21
        Line22.Length = 3
        AxisTick5.Line = Line22
        Axis3.DefaultTick = AxisTick5
        Axis3.LabelMarker = Nothing
        Axis3.MinorTimeIntervalAdvanced = TimeIntervalAdvanced1
        Axis3.ScaleRange = ScaleRange3
        Axis3.TickLabelSeparatorLine = Line23
        Axis3.TimeInterval = dotnetCHARTING.WinForms.TimeInterval.Years
        TimeIntervalAdvanced4.TimeSpan = System.TimeSpan.Parse("00:00:00")
        Axis3.TimeIntervalAdvanced = TimeIntervalAdvanced4
        Line24.Color = System.Drawing.Color.Red
        AxisTick6.GridLine = Line24
        Line25.Length = 3
        AxisTick6.Line = Line25
        Axis3.ZeroTick = AxisTick6
        Me.chtFLapTime.DefaultAxis = Axis3
        Me.chtFLapTime.DefaultCultureName = ""
        SubValue2.Line = Line26
        Element2.DefaultSubValue = SubValue2
        Element2.Hotspot = Hotspot8
        LegendEntry4.Background = Background7
        Line27.Color = System.Drawing.Color.Empty
        LegendEntry4.DividerLine = Line27
        LegendEntry4.Hotspot = Hotspot9
        Element2.LegendEntry = LegendEntry4
        SmartLabel1.Color = System.Drawing.Color.Empty
        SmartLabel1.Hotspot = Hotspot10
        SmartLabel1.Line = Line28
        SmartLabel1.Truncation = Truncation4
        Element2.SmartLabel = SmartLabel1
        Element2.XAxisTick = Nothing
        Element2.YAxisTick = Nothing
        Me.chtFLapTime.DefaultElement = Element2
        Me.chtFLapTime.DefaultShadow = Shadow4
        Me.chtFLapTime.FunnelNozzleWidthPercentage = 35
        Me.chtFLapTime.Location = New System.Drawing.Point(4, 39)
        Me.chtFLapTime.Name = "chtFLapTime"
        Me.chtFLapTime.NoDataLabel.Hotspot = Hotspot11
        Me.chtFLapTime.NoDataLabel.Text = "No Data"
        Me.chtFLapTime.NoDataLabel.Truncation = Truncation5
        Me.chtFLapTime.Palette = New System.Drawing.Color() {System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(99, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(206, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(132, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(206, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(132, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(132, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(132, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(206, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(156, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(206, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(156, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(206, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(156, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(148, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(148, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(99, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(99, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(99, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(156, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(132, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(132, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(132, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(198, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(132, Byte), Integer))}
        Me.chtFLapTime.Size = New System.Drawing.Size(859, 303)
        Me.chtFLapTime.SmartLabelLine = Line28
        Me.chtFLapTime.SmartPaletteAutoSync = False
        Me.chtFLapTime.StartDateOfYear = New Date(CType(0, Long))
        Me.chtFLapTime.TabIndex = 0
        Me.chtFLapTime.TempDirectory = "C:\Dokumente und Einstellungen\Ralrivel\Lokale Einstellungen\Temp\"
        Me.chtFLapTime.ToolTipTemplate = ""
        Background8.Color = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(238, Byte), Integer))
        ChartArea2.Background = Background8
        SubValue3.Line = Line29
        Element3.DefaultSubValue = SubValue3
        Element3.Hotspot = Hotspot12
        LegendEntry5.Background = Background9
        Line30.Color = System.Drawing.Color.Empty
        LegendEntry5.DividerLine = Line30
        LegendEntry5.Hotspot = Hotspot13
        Element3.LegendEntry = LegendEntry5
        Element3.XAxisTick = Nothing
        Element3.YAxisTick = Nothing
        ChartArea2.DefaultElement = Element3
        Line31.Color = System.Drawing.Color.LightGray
        ChartArea2.InteriorLine = Line31
        Label4.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Label4.Hotspot = Hotspot14
        Label4.Truncation = Truncation6
        ChartArea2.Label = Label4
        ChartArea2.LegendBox = Nothing
        Line32.Color = System.Drawing.Color.Gray
        ChartArea2.Line = Line32
        ChartArea2.Shadow = Shadow5
        ChartArea2.StartDateOfYear = New Date(CType(0, Long))
        Background10.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(219, Byte), Integer))
        Box2.Background = Background10
        Line33.Color = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Box2.InteriorLine = Line33
        Label5.Color = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(38, Byte), Integer))
        Label5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Label5.Hotspot = Hotspot15
        Label5.Truncation = Truncation7
        Box2.Label = Label5
        Line34.Color = System.Drawing.Color.Gray
        Box2.Line = Line34
        Box2.Position = Nothing
        Box2.Shadow = Shadow6
        Box2.Visible = True
        ChartArea2.TitleBox = Box2
        ChartArea2.XAxis = Axis1
        Line35.Color = System.Drawing.Color.LightGray
        AxisTick7.GridLine = Line35
        Line36.Length = 3
        AxisTick7.Line = Line36
        Axis4.DefaultTick = AxisTick7
        Axis4.LabelMarker = Nothing
        TimeIntervalAdvanced5.TimeSpan = System.TimeSpan.Parse("00:00:00")
        Axis4.MinorTimeIntervalAdvanced = TimeIntervalAdvanced5
        Axis4.ScaleRange = ScaleRange4
        Axis4.TickLabelSeparatorLine = Line37
        Axis4.TimeInterval = dotnetCHARTING.WinForms.TimeInterval.Years
        TimeIntervalAdvanced6.TimeSpan = System.TimeSpan.Parse("00:00:00")
        Axis4.TimeIntervalAdvanced = TimeIntervalAdvanced6
        Line38.Color = System.Drawing.Color.Red
        AxisTick8.GridLine = Line38
        Line39.Length = 3
        AxisTick8.Line = Line39
        Axis4.ZeroTick = AxisTick8
        ChartArea2.YAxis = Axis4
        Me.chtFLapTime.VolumeArea = ChartArea2
        '
        'vsbFLapTimeGraph
        '
        Me.vsbFLapTimeGraph.Location = New System.Drawing.Point(862, 39)
        Me.vsbFLapTimeGraph.Name = "vsbFLapTimeGraph"
        Me.vsbFLapTimeGraph.Size = New System.Drawing.Size(19, 302)
        Me.vsbFLapTimeGraph.TabIndex = 52
        Me.vsbFLapTimeGraph.Value = 46
        '
        'lblNotEnoughLaps
        '
        Me.lblNotEnoughLaps.AutoSize = True
        Me.lblNotEnoughLaps.BackColor = System.Drawing.Color.White
        Me.lblNotEnoughLaps.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNotEnoughLaps.Location = New System.Drawing.Point(206, 164)
        Me.lblNotEnoughLaps.Name = "lblNotEnoughLaps"
        Me.lblNotEnoughLaps.Size = New System.Drawing.Size(542, 25)
        Me.lblNotEnoughLaps.TabIndex = 53
        Me.lblNotEnoughLaps.Text = "There are not enough laps to predict the race, yet."
        '
        'frmFLapTimeGraph
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(955, 353)
        Me.Controls.Add(Me.lblNotEnoughLaps)
        Me.Controls.Add(Me.vsbFLapTimeGraph)
        Me.Controls.Add(Me.lblMinimum)
        Me.Controls.Add(Me.lblMaximum)
        Me.Controls.Add(Me.nudMaxY)
        Me.Controls.Add(Me.nudMinY)
        Me.Controls.Add(Me.WindowUpdate)
        Me.Controls.Add(Me.cmdLapTNextTo)
        Me.Controls.Add(Me.cmbLapTime5)
        Me.Controls.Add(Me.cmbLapTime4)
        Me.Controls.Add(Me.cmbLapTime3)
        Me.Controls.Add(Me.cmbLapTime2)
        Me.Controls.Add(Me.cmbLapTime1)
        Me.Controls.Add(Me.cmdResetZoom)
        Me.Controls.Add(Me.chtFLapTime)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmFLapTimeGraph"
        Me.ShowIcon = False
        Me.Text = "Future Lap Time Graph"
        CType(Me.nudMaxY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMinY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chtFLapTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblMinimum As System.Windows.Forms.Label
    Friend WithEvents lblMaximum As System.Windows.Forms.Label
    Friend WithEvents nudMaxY As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudMinY As System.Windows.Forms.NumericUpDown
    Friend WithEvents WindowUpdate As System.Windows.Forms.Button
    Friend WithEvents cmdLapTNextTo As System.Windows.Forms.Button
    Friend WithEvents cmbLapTime5 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbLapTime4 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbLapTime3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbLapTime2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbLapTime1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmdResetZoom As System.Windows.Forms.Button
    Friend WithEvents chtFLapTime As dotnetCHARTING.WinForms.Chart
    Public WithEvents vsbFLapTimeGraph As System.Windows.Forms.VScrollBar
    Friend WithEvents lblNotEnoughLaps As System.Windows.Forms.Label
End Class
