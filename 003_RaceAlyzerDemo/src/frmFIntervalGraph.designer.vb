<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFIntervalGraph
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFIntervalGraph))
        Me.chtFIntervalGraph = New dotnetCHARTING.WinForms.Chart
        Me.lblMinimum = New System.Windows.Forms.Label
        Me.lblMaximum = New System.Windows.Forms.Label
        Me.nudMaxY = New System.Windows.Forms.NumericUpDown
        Me.nudMinY = New System.Windows.Forms.NumericUpDown
        Me.cmdResetZoom = New System.Windows.Forms.Button
        Me.WindowUpdate = New System.Windows.Forms.Button
        Me.cmdFIntervalNextTo = New System.Windows.Forms.Button
        Me.cmbFIntervalGraph5 = New System.Windows.Forms.ComboBox
        Me.cmbFIntervalGraph4 = New System.Windows.Forms.ComboBox
        Me.cmbFIntervalGraph3 = New System.Windows.Forms.ComboBox
        Me.cmbFIntervalGraph2 = New System.Windows.Forms.ComboBox
        Me.cmbFIntervalGraph1 = New System.Windows.Forms.ComboBox
        Me.lblNotEnoughLaps = New System.Windows.Forms.Label
        CType(Me.chtFIntervalGraph, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMaxY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMinY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chtFIntervalGraph
        '
        Me.chtFIntervalGraph.Application = ""
        Me.chtFIntervalGraph.ApplicationDNC = ""
        Me.chtFIntervalGraph.Background.Color = System.Drawing.Color.White
        Dim ChartArea1 As dotnetCHARTING.WinForms.ChartArea = New dotnetCHARTING.WinForms.ChartArea
        Dim Background1 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background
        Background1.Color = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(238, Byte), Integer))
        ChartArea1.Background = Background1
        Dim Element1 As dotnetCHARTING.WinForms.Element = New dotnetCHARTING.WinForms.Element
        Dim SubValue1 As dotnetCHARTING.WinForms.SubValue = New dotnetCHARTING.WinForms.SubValue
        Dim Line1 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Line1.Color = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(59, Byte), Integer))
        SubValue1.Line = Line1
        Element1.DefaultSubValue = SubValue1
        Dim Hotspot1 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        Element1.Hotspot = Hotspot1
        Dim LegendEntry1 As dotnetCHARTING.WinForms.LegendEntry = New dotnetCHARTING.WinForms.LegendEntry
        Dim Background2 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background
        LegendEntry1.Background = Background2
        Dim Line2 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Line2.Color = System.Drawing.Color.Empty
        LegendEntry1.DividerLine = Line2
        Dim Hotspot2 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        LegendEntry1.Hotspot = Hotspot2
        Element1.LegendEntry = LegendEntry1
        Element1.XAxisTick = Nothing
        Element1.YAxisTick = Nothing
        ChartArea1.DefaultElement = Element1
        Dim Line3 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Line3.Color = System.Drawing.Color.LightGray
        ChartArea1.InteriorLine = Line3
        Dim Label1 As dotnetCHARTING.WinForms.Label = New dotnetCHARTING.WinForms.Label
        Label1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Dim Hotspot3 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        Label1.Hotspot = Hotspot3
        Dim Truncation1 As dotnetCHARTING.WinForms.Truncation = New dotnetCHARTING.WinForms.Truncation
        Label1.Truncation = Truncation1
        ChartArea1.Label = Label1
        Dim LegendBox1 As dotnetCHARTING.WinForms.LegendBox = New dotnetCHARTING.WinForms.LegendBox
        Dim Background3 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background
        Background3.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(219, Byte), Integer))
        LegendBox1.Background = Background3
        LegendBox1.CornerBottomRight = CType(1, dotnetCHARTING.WinForms.BoxCorner)
        Dim LegendEntry2 As dotnetCHARTING.WinForms.LegendEntry = New dotnetCHARTING.WinForms.LegendEntry
        Dim Background4 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background
        LegendEntry2.Background = Background4
        Dim Line4 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Line4.Color = System.Drawing.Color.Empty
        LegendEntry2.DividerLine = Line4
        Dim Hotspot4 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        LegendEntry2.Hotspot = Hotspot4
        Dim Label2 As dotnetCHARTING.WinForms.Label = New dotnetCHARTING.WinForms.Label
        Dim Hotspot5 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        Label2.Hotspot = Hotspot5
        Dim Truncation2 As dotnetCHARTING.WinForms.Truncation = New dotnetCHARTING.WinForms.Truncation
        Label2.Truncation = Truncation2
        LegendEntry2.LabelStyle = Label2
        LegendBox1.DefaultEntry = LegendEntry2
        Dim LegendEntry3 As dotnetCHARTING.WinForms.LegendEntry = New dotnetCHARTING.WinForms.LegendEntry
        Dim Background5 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background
        LegendEntry3.Background = Background5
        Dim Line5 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Line5.Color = System.Drawing.Color.Gray
        LegendEntry3.DividerLine = Line5
        Dim Hotspot6 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        LegendEntry3.Hotspot = Hotspot6
        LegendEntry3.Name = "Name"
        LegendEntry3.SortOrder = -1
        LegendEntry3.Value = "Value"
        LegendEntry3.Visible = False
        LegendBox1.HeaderEntry = LegendEntry3
        Dim Line6 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Line6.Color = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        LegendBox1.InteriorLine = Line6
        LegendBox1.LabelStyle = Label2
        Dim Line7 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Line7.Color = System.Drawing.Color.Gray
        LegendBox1.Line = Line7
        LegendBox1.Padding = 4
        LegendBox1.Position = CType(0, dotnetCHARTING.WinForms.LegendBoxPosition)
        Dim Shadow1 As dotnetCHARTING.WinForms.Shadow = New dotnetCHARTING.WinForms.Shadow
        LegendBox1.Shadow = Shadow1
        LegendBox1.Visible = True
        ChartArea1.LegendBox = LegendBox1
        Dim Line8 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Line8.Color = System.Drawing.Color.Gray
        ChartArea1.Line = Line8
        Dim Shadow2 As dotnetCHARTING.WinForms.Shadow = New dotnetCHARTING.WinForms.Shadow
        ChartArea1.Shadow = Shadow2
        ChartArea1.StartDateOfYear = New Date(CType(0, Long))
        Dim Box1 As dotnetCHARTING.WinForms.Box = New dotnetCHARTING.WinForms.Box
        Dim Background6 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background
        Background6.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(219, Byte), Integer))
        Box1.Background = Background6
        Dim Line9 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Line9.Color = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Box1.InteriorLine = Line9
        Dim Label3 As dotnetCHARTING.WinForms.Label = New dotnetCHARTING.WinForms.Label
        Label3.Color = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(38, Byte), Integer))
        Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Dim Hotspot7 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        Label3.Hotspot = Hotspot7
        Dim Truncation3 As dotnetCHARTING.WinForms.Truncation = New dotnetCHARTING.WinForms.Truncation
        Label3.Truncation = Truncation3
        Box1.Label = Label3
        Dim Line10 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Line10.Color = System.Drawing.Color.Gray
        Box1.Line = Line10
        Box1.Position = Nothing
        Dim Shadow3 As dotnetCHARTING.WinForms.Shadow = New dotnetCHARTING.WinForms.Shadow
        Box1.Shadow = Shadow3
        Box1.Visible = True
        ChartArea1.TitleBox = Box1
        Dim Line11 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Line11.Color = System.Drawing.Color.LightGray
        Dim AxisTick1 As dotnetCHARTING.WinForms.AxisTick = New dotnetCHARTING.WinForms.AxisTick
        AxisTick1.GridLine = Line11
        Dim Line12 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Line12.Length = 3
        AxisTick1.Line = Line12
        Dim Axis1 As dotnetCHARTING.WinForms.Axis = New dotnetCHARTING.WinForms.Axis
        Axis1.DefaultTick = AxisTick1
        Axis1.LabelMarker = Nothing
        Dim TimeIntervalAdvanced1 As dotnetCHARTING.WinForms.TimeIntervalAdvanced = New dotnetCHARTING.WinForms.TimeIntervalAdvanced
        TimeIntervalAdvanced1.TimeSpan = System.TimeSpan.Parse("00:00:00")
        Axis1.MinorTimeIntervalAdvanced = TimeIntervalAdvanced1
        Dim ScaleRange1 As dotnetCHARTING.WinForms.ScaleRange = New dotnetCHARTING.WinForms.ScaleRange
        Axis1.ScaleRange = ScaleRange1
        Dim Line13 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Axis1.TickLabelSeparatorLine = Line13
        Axis1.TimeInterval = CType(0, dotnetCHARTING.WinForms.TimeInterval)
        Dim TimeIntervalAdvanced2 As dotnetCHARTING.WinForms.TimeIntervalAdvanced = New dotnetCHARTING.WinForms.TimeIntervalAdvanced
        TimeIntervalAdvanced2.TimeSpan = System.TimeSpan.Parse("00:00:00")
        Axis1.TimeIntervalAdvanced = TimeIntervalAdvanced2
        Dim Line14 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Line14.Color = System.Drawing.Color.Red
        Dim AxisTick2 As dotnetCHARTING.WinForms.AxisTick = New dotnetCHARTING.WinForms.AxisTick
        AxisTick2.GridLine = Line14
        Dim Line15 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Line15.Length = 3
        AxisTick2.Line = Line15
        Axis1.ZeroTick = AxisTick2
        ChartArea1.XAxis = Axis1
        Dim Line16 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Line16.Color = System.Drawing.Color.LightGray
        Dim AxisTick3 As dotnetCHARTING.WinForms.AxisTick = New dotnetCHARTING.WinForms.AxisTick
        AxisTick3.GridLine = Line16
        Dim Line17 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Line17.Length = 3
        AxisTick3.Line = Line17
        Dim Axis2 As dotnetCHARTING.WinForms.Axis = New dotnetCHARTING.WinForms.Axis
        Axis2.DefaultTick = AxisTick3
        Axis2.LabelMarker = Nothing
        Axis2.MinorTimeIntervalAdvanced = TimeIntervalAdvanced1
        Dim ScaleRange2 As dotnetCHARTING.WinForms.ScaleRange = New dotnetCHARTING.WinForms.ScaleRange
        Axis2.ScaleRange = ScaleRange2
        Dim Line18 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Axis2.TickLabelSeparatorLine = Line18
        Axis2.TimeInterval = CType(0, dotnetCHARTING.WinForms.TimeInterval)
        Dim TimeIntervalAdvanced3 As dotnetCHARTING.WinForms.TimeIntervalAdvanced = New dotnetCHARTING.WinForms.TimeIntervalAdvanced
        TimeIntervalAdvanced3.TimeSpan = System.TimeSpan.Parse("00:00:00")
        Axis2.TimeIntervalAdvanced = TimeIntervalAdvanced3
        Dim Line19 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Line19.Color = System.Drawing.Color.Red
        Dim AxisTick4 As dotnetCHARTING.WinForms.AxisTick = New dotnetCHARTING.WinForms.AxisTick
        AxisTick4.GridLine = Line19
        Dim Line20 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Line20.Length = 3
        AxisTick4.Line = Line20
        Axis2.ZeroTick = AxisTick4
        ChartArea1.YAxis = Axis2
        Me.chtFIntervalGraph.ChartArea = ChartArea1
        Me.chtFIntervalGraph.DataGrid = Nothing
        Dim Line21 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Line21.Color = System.Drawing.Color.LightGray
        Dim AxisTick5 As dotnetCHARTING.WinForms.AxisTick = New dotnetCHARTING.WinForms.AxisTick
        AxisTick5.GridLine = Line21
        Dim Line22 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Line22.Length = 3
        AxisTick5.Line = Line22
        Dim Axis3 As dotnetCHARTING.WinForms.Axis = New dotnetCHARTING.WinForms.Axis
        Axis3.DefaultTick = AxisTick5
        Axis3.LabelMarker = Nothing
        Axis3.MinorTimeIntervalAdvanced = TimeIntervalAdvanced1
        Dim ScaleRange3 As dotnetCHARTING.WinForms.ScaleRange = New dotnetCHARTING.WinForms.ScaleRange
        Axis3.ScaleRange = ScaleRange3
        Dim Line23 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Axis3.TickLabelSeparatorLine = Line23
        Axis3.TimeInterval = CType(0, dotnetCHARTING.WinForms.TimeInterval)
        Dim TimeIntervalAdvanced4 As dotnetCHARTING.WinForms.TimeIntervalAdvanced = New dotnetCHARTING.WinForms.TimeIntervalAdvanced
        TimeIntervalAdvanced4.TimeSpan = System.TimeSpan.Parse("00:00:00")
        Axis3.TimeIntervalAdvanced = TimeIntervalAdvanced4
        Dim Line24 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Line24.Color = System.Drawing.Color.Red
        Dim AxisTick6 As dotnetCHARTING.WinForms.AxisTick = New dotnetCHARTING.WinForms.AxisTick
        AxisTick6.GridLine = Line24
        Dim Line25 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Line25.Length = 3
        AxisTick6.Line = Line25
        Axis3.ZeroTick = AxisTick6
        Me.chtFIntervalGraph.DefaultAxis = Axis3
        Me.chtFIntervalGraph.DefaultCultureName = ""
        Dim Element2 As dotnetCHARTING.WinForms.Element = New dotnetCHARTING.WinForms.Element
        Dim SubValue2 As dotnetCHARTING.WinForms.SubValue = New dotnetCHARTING.WinForms.SubValue
        Dim Line26 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        SubValue2.Line = Line26
        Element2.DefaultSubValue = SubValue2
        Dim Hotspot8 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        Element2.Hotspot = Hotspot8
        Dim LegendEntry4 As dotnetCHARTING.WinForms.LegendEntry = New dotnetCHARTING.WinForms.LegendEntry
        Dim Background7 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background
        LegendEntry4.Background = Background7
        Dim Line27 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Line27.Color = System.Drawing.Color.Empty
        LegendEntry4.DividerLine = Line27
        Dim Hotspot9 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        LegendEntry4.Hotspot = Hotspot9
        Element2.LegendEntry = LegendEntry4
        Dim SmartLabel1 As dotnetCHARTING.WinForms.SmartLabel = New dotnetCHARTING.WinForms.SmartLabel
        SmartLabel1.Color = System.Drawing.Color.Empty
        Dim Hotspot10 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        SmartLabel1.Hotspot = Hotspot10
        Dim Line28 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        SmartLabel1.Line = Line28
        Dim Truncation4 As dotnetCHARTING.WinForms.Truncation = New dotnetCHARTING.WinForms.Truncation
        SmartLabel1.Truncation = Truncation4
        Element2.SmartLabel = SmartLabel1
        Element2.XAxisTick = Nothing
        Element2.YAxisTick = Nothing
        Me.chtFIntervalGraph.DefaultElement = Element2
        Dim Shadow4 As dotnetCHARTING.WinForms.Shadow = New dotnetCHARTING.WinForms.Shadow
        Me.chtFIntervalGraph.DefaultShadow = Shadow4
        Me.chtFIntervalGraph.FunnelNozzleWidthPercentage = 35
        Me.chtFIntervalGraph.Location = New System.Drawing.Point(4, 39)
        Me.chtFIntervalGraph.Name = "chtFIntervalGraph"
        Dim Hotspot11 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        Me.chtFIntervalGraph.NoDataLabel.Hotspot = Hotspot11
        Me.chtFIntervalGraph.NoDataLabel.Text = "No Data"
        Dim Truncation5 As dotnetCHARTING.WinForms.Truncation = New dotnetCHARTING.WinForms.Truncation
        Me.chtFIntervalGraph.NoDataLabel.Truncation = Truncation5
        Me.chtFIntervalGraph.Palette = New System.Drawing.Color() {System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(99, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(206, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(132, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(206, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(132, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(132, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(132, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(206, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(156, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(206, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(156, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(206, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(156, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(148, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(148, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(99, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(99, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(99, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(156, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(132, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(132, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(132, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(198, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(132, Byte), Integer))}
        Me.chtFIntervalGraph.Size = New System.Drawing.Size(877, 303)
        Me.chtFIntervalGraph.SmartLabelLine = Line28
        Me.chtFIntervalGraph.SmartPaletteAutoSync = False
        Me.chtFIntervalGraph.StartDateOfYear = New Date(CType(0, Long))
        Me.chtFIntervalGraph.TabIndex = 62
        Me.chtFIntervalGraph.TempDirectory = "C:\Dokumente und Einstellungen\Ralrivel\Lokale Einstellungen\Temp\"
        Me.chtFIntervalGraph.ToolTipTemplate = ""
        Dim ChartArea2 As dotnetCHARTING.WinForms.ChartArea = New dotnetCHARTING.WinForms.ChartArea
        Dim Background8 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background
        Background8.Color = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(238, Byte), Integer))
        ChartArea2.Background = Background8
        Dim Element3 As dotnetCHARTING.WinForms.Element = New dotnetCHARTING.WinForms.Element
        Dim SubValue3 As dotnetCHARTING.WinForms.SubValue = New dotnetCHARTING.WinForms.SubValue
        Dim Line29 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        SubValue3.Line = Line29
        Element3.DefaultSubValue = SubValue3
        Dim Hotspot12 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        Element3.Hotspot = Hotspot12
        Dim LegendEntry5 As dotnetCHARTING.WinForms.LegendEntry = New dotnetCHARTING.WinForms.LegendEntry
        Dim Background9 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background
        LegendEntry5.Background = Background9
        Dim Line30 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Line30.Color = System.Drawing.Color.Empty
        LegendEntry5.DividerLine = Line30
        Dim Hotspot13 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        LegendEntry5.Hotspot = Hotspot13
        Element3.LegendEntry = LegendEntry5
        Element3.XAxisTick = Nothing
        Element3.YAxisTick = Nothing
        ChartArea2.DefaultElement = Element3
        Dim Line31 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Line31.Color = System.Drawing.Color.LightGray
        ChartArea2.InteriorLine = Line31
        Dim Label4 As dotnetCHARTING.WinForms.Label = New dotnetCHARTING.WinForms.Label
        Label4.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Dim Hotspot14 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        Label4.Hotspot = Hotspot14
        Dim Truncation6 As dotnetCHARTING.WinForms.Truncation = New dotnetCHARTING.WinForms.Truncation
        Label4.Truncation = Truncation6
        ChartArea2.Label = Label4
        ChartArea2.LegendBox = Nothing
        Dim Line32 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Line32.Color = System.Drawing.Color.Gray
        ChartArea2.Line = Line32
        Dim Shadow5 As dotnetCHARTING.WinForms.Shadow = New dotnetCHARTING.WinForms.Shadow
        ChartArea2.Shadow = Shadow5
        ChartArea2.StartDateOfYear = New Date(CType(0, Long))
        Dim Box2 As dotnetCHARTING.WinForms.Box = New dotnetCHARTING.WinForms.Box
        Dim Background10 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background
        Background10.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(219, Byte), Integer))
        Box2.Background = Background10
        Dim Line33 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Line33.Color = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Box2.InteriorLine = Line33
        Dim Label5 As dotnetCHARTING.WinForms.Label = New dotnetCHARTING.WinForms.Label
        Label5.Color = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(38, Byte), Integer))
        Label5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Dim Hotspot15 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot
        Label5.Hotspot = Hotspot15
        Dim Truncation7 As dotnetCHARTING.WinForms.Truncation = New dotnetCHARTING.WinForms.Truncation
        Label5.Truncation = Truncation7
        Box2.Label = Label5
        Dim Line34 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Line34.Color = System.Drawing.Color.Gray
        Box2.Line = Line34
        Box2.Position = Nothing
        Dim Shadow6 As dotnetCHARTING.WinForms.Shadow = New dotnetCHARTING.WinForms.Shadow
        Box2.Shadow = Shadow6
        Box2.Visible = True
        ChartArea2.TitleBox = Box2
        ChartArea2.XAxis = Axis1
        Dim Line35 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Line35.Color = System.Drawing.Color.LightGray
        Dim AxisTick7 As dotnetCHARTING.WinForms.AxisTick = New dotnetCHARTING.WinForms.AxisTick
        AxisTick7.GridLine = Line35
        Dim Line36 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Line36.Length = 3
        AxisTick7.Line = Line36
        Dim Axis4 As dotnetCHARTING.WinForms.Axis = New dotnetCHARTING.WinForms.Axis
        Axis4.DefaultTick = AxisTick7
        Axis4.LabelMarker = Nothing
        Dim TimeIntervalAdvanced5 As dotnetCHARTING.WinForms.TimeIntervalAdvanced = New dotnetCHARTING.WinForms.TimeIntervalAdvanced
        TimeIntervalAdvanced5.TimeSpan = System.TimeSpan.Parse("00:00:00")
        Axis4.MinorTimeIntervalAdvanced = TimeIntervalAdvanced5
        Dim ScaleRange4 As dotnetCHARTING.WinForms.ScaleRange = New dotnetCHARTING.WinForms.ScaleRange
        Axis4.ScaleRange = ScaleRange4
        Dim Line37 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Axis4.TickLabelSeparatorLine = Line37
        Axis4.TimeInterval = CType(0, dotnetCHARTING.WinForms.TimeInterval)
        Dim TimeIntervalAdvanced6 As dotnetCHARTING.WinForms.TimeIntervalAdvanced = New dotnetCHARTING.WinForms.TimeIntervalAdvanced
        TimeIntervalAdvanced6.TimeSpan = System.TimeSpan.Parse("00:00:00")
        Axis4.TimeIntervalAdvanced = TimeIntervalAdvanced6
        Dim Line38 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Line38.Color = System.Drawing.Color.Red
        Dim AxisTick8 As dotnetCHARTING.WinForms.AxisTick = New dotnetCHARTING.WinForms.AxisTick
        AxisTick8.GridLine = Line38
        Dim Line39 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line
        Line39.Length = 3
        AxisTick8.Line = Line39
        Axis4.ZeroTick = AxisTick8
        ChartArea2.YAxis = Axis4
        Me.chtFIntervalGraph.VolumeArea = ChartArea2
        '
        'lblMinimum
        '
        Me.lblMinimum.AutoSize = True
        Me.lblMinimum.Location = New System.Drawing.Point(889, 305)
        Me.lblMinimum.Name = "lblMinimum"
        Me.lblMinimum.Size = New System.Drawing.Size(51, 13)
        Me.lblMinimum.TabIndex = 61
        Me.lblMinimum.Text = "Minimum:"
        '
        'lblMaximum
        '
        Me.lblMaximum.AutoSize = True
        Me.lblMaximum.Location = New System.Drawing.Point(889, 39)
        Me.lblMaximum.Name = "lblMaximum"
        Me.lblMaximum.Size = New System.Drawing.Size(54, 13)
        Me.lblMaximum.TabIndex = 60
        Me.lblMaximum.Text = "Maximum:"
        '
        'nudMaxY
        '
        Me.nudMaxY.DecimalPlaces = 2
        Me.nudMaxY.Location = New System.Drawing.Point(892, 55)
        Me.nudMaxY.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.nudMaxY.Name = "nudMaxY"
        Me.nudMaxY.Size = New System.Drawing.Size(60, 20)
        Me.nudMaxY.TabIndex = 59
        '
        'nudMinY
        '
        Me.nudMinY.DecimalPlaces = 2
        Me.nudMinY.Location = New System.Drawing.Point(892, 321)
        Me.nudMinY.Minimum = New Decimal(New Integer() {50, 0, 0, -2147483648})
        Me.nudMinY.Name = "nudMinY"
        Me.nudMinY.Size = New System.Drawing.Size(60, 20)
        Me.nudMinY.TabIndex = 58
        '
        'cmdResetZoom
        '
        Me.cmdResetZoom.Location = New System.Drawing.Point(886, 172)
        Me.cmdResetZoom.Name = "cmdResetZoom"
        Me.cmdResetZoom.Size = New System.Drawing.Size(66, 22)
        Me.cmdResetZoom.TabIndex = 57
        Me.cmdResetZoom.Text = "reset zoom"
        Me.cmdResetZoom.UseVisualStyleBackColor = True
        '
        'WindowUpdate
        '
        Me.WindowUpdate.Location = New System.Drawing.Point(729, 11)
        Me.WindowUpdate.Name = "WindowUpdate"
        Me.WindowUpdate.Size = New System.Drawing.Size(90, 21)
        Me.WindowUpdate.TabIndex = 56
        Me.WindowUpdate.Text = "update"
        Me.WindowUpdate.UseVisualStyleBackColor = True
        '
        'cmdFIntervalNextTo
        '
        Me.cmdFIntervalNextTo.Location = New System.Drawing.Point(633, 11)
        Me.cmdFIntervalNextTo.Name = "cmdFIntervalNextTo"
        Me.cmdFIntervalNextTo.Size = New System.Drawing.Size(90, 21)
        Me.cmdFIntervalNextTo.TabIndex = 55
        Me.cmdFIntervalNextTo.Text = "driver's next to"
        Me.cmdFIntervalNextTo.UseVisualStyleBackColor = True
        '
        'cmbFIntervalGraph5
        '
        Me.cmbFIntervalGraph5.BackColor = System.Drawing.SystemColors.Window
        Me.cmbFIntervalGraph5.FormattingEnabled = True
        Me.cmbFIntervalGraph5.Location = New System.Drawing.Point(507, 11)
        Me.cmbFIntervalGraph5.Name = "cmbFIntervalGraph5"
        Me.cmbFIntervalGraph5.Size = New System.Drawing.Size(120, 21)
        Me.cmbFIntervalGraph5.TabIndex = 54
        '
        'cmbFIntervalGraph4
        '
        Me.cmbFIntervalGraph4.BackColor = System.Drawing.SystemColors.Window
        Me.cmbFIntervalGraph4.FormattingEnabled = True
        Me.cmbFIntervalGraph4.Location = New System.Drawing.Point(381, 11)
        Me.cmbFIntervalGraph4.Name = "cmbFIntervalGraph4"
        Me.cmbFIntervalGraph4.Size = New System.Drawing.Size(120, 21)
        Me.cmbFIntervalGraph4.TabIndex = 53
        '
        'cmbFIntervalGraph3
        '
        Me.cmbFIntervalGraph3.BackColor = System.Drawing.SystemColors.Window
        Me.cmbFIntervalGraph3.FormattingEnabled = True
        Me.cmbFIntervalGraph3.Location = New System.Drawing.Point(255, 11)
        Me.cmbFIntervalGraph3.Name = "cmbFIntervalGraph3"
        Me.cmbFIntervalGraph3.Size = New System.Drawing.Size(120, 21)
        Me.cmbFIntervalGraph3.TabIndex = 52
        '
        'cmbFIntervalGraph2
        '
        Me.cmbFIntervalGraph2.BackColor = System.Drawing.SystemColors.Window
        Me.cmbFIntervalGraph2.FormattingEnabled = True
        Me.cmbFIntervalGraph2.Location = New System.Drawing.Point(129, 11)
        Me.cmbFIntervalGraph2.Name = "cmbFIntervalGraph2"
        Me.cmbFIntervalGraph2.Size = New System.Drawing.Size(120, 21)
        Me.cmbFIntervalGraph2.TabIndex = 51
        '
        'cmbFIntervalGraph1
        '
        Me.cmbFIntervalGraph1.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.cmbFIntervalGraph1.FormattingEnabled = True
        Me.cmbFIntervalGraph1.Location = New System.Drawing.Point(4, 11)
        Me.cmbFIntervalGraph1.Name = "cmbFIntervalGraph1"
        Me.cmbFIntervalGraph1.Size = New System.Drawing.Size(120, 21)
        Me.cmbFIntervalGraph1.TabIndex = 50
        '
        'lblNotEnoughLaps
        '
        Me.lblNotEnoughLaps.AutoSize = True
        Me.lblNotEnoughLaps.BackColor = System.Drawing.Color.White
        Me.lblNotEnoughLaps.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNotEnoughLaps.Location = New System.Drawing.Point(206, 164)
        Me.lblNotEnoughLaps.Name = "lblNotEnoughLaps"
        Me.lblNotEnoughLaps.Size = New System.Drawing.Size(542, 25)
        Me.lblNotEnoughLaps.TabIndex = 63
        Me.lblNotEnoughLaps.Text = "There are not enough laps to predict the race, yet."
        '
        'frmFIntervalGraph
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(955, 353)
        Me.Controls.Add(Me.lblNotEnoughLaps)
        Me.Controls.Add(Me.chtFIntervalGraph)
        Me.Controls.Add(Me.lblMinimum)
        Me.Controls.Add(Me.lblMaximum)
        Me.Controls.Add(Me.nudMaxY)
        Me.Controls.Add(Me.nudMinY)
        Me.Controls.Add(Me.cmdResetZoom)
        Me.Controls.Add(Me.WindowUpdate)
        Me.Controls.Add(Me.cmdFIntervalNextTo)
        Me.Controls.Add(Me.cmbFIntervalGraph5)
        Me.Controls.Add(Me.cmbFIntervalGraph4)
        Me.Controls.Add(Me.cmbFIntervalGraph3)
        Me.Controls.Add(Me.cmbFIntervalGraph2)
        Me.Controls.Add(Me.cmbFIntervalGraph1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmFIntervalGraph"
        Me.ShowIcon = False
        Me.Text = "Future Interval Graph"
        CType(Me.chtFIntervalGraph, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMaxY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMinY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chtFIntervalGraph As dotnetCHARTING.WinForms.Chart
    Friend WithEvents lblMinimum As System.Windows.Forms.Label
    Friend WithEvents lblMaximum As System.Windows.Forms.Label
    Friend WithEvents nudMaxY As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudMinY As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmdResetZoom As System.Windows.Forms.Button
    Friend WithEvents WindowUpdate As System.Windows.Forms.Button
    Friend WithEvents cmdFIntervalNextTo As System.Windows.Forms.Button
    Friend WithEvents cmbFIntervalGraph5 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFIntervalGraph4 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFIntervalGraph3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFIntervalGraph2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFIntervalGraph1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblNotEnoughLaps As System.Windows.Forms.Label

End Class
