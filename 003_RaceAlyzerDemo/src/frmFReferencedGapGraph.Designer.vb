<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFReferencedGapGraph
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFReferencedGapGraph))
		Me.chtFReferencedGapGraph = New dotnetCHARTING.WinForms.Chart
		Me.lblMinimum = New System.Windows.Forms.Label
		Me.lblMaximum = New System.Windows.Forms.Label
		Me.nudMaxY = New System.Windows.Forms.NumericUpDown
		Me.nudMinY = New System.Windows.Forms.NumericUpDown
		Me.cmdResetZoom = New System.Windows.Forms.Button
		Me.WindowUpdate = New System.Windows.Forms.Button
		Me.cmdFReferencedGapNextTo = New System.Windows.Forms.Button
		Me.cmbFReferencedGapGraph5 = New System.Windows.Forms.ComboBox
		Me.cmbFReferencedGapGraph4 = New System.Windows.Forms.ComboBox
		Me.cmbFReferencedGapGraph3 = New System.Windows.Forms.ComboBox
		Me.cmbFReferencedGapGraph2 = New System.Windows.Forms.ComboBox
		Me.cmbFReferencedGapGraph1 = New System.Windows.Forms.ComboBox
		Me.lblNotEnoughLaps = New System.Windows.Forms.Label
		CType(Me.chtFReferencedGapGraph, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.nudMaxY, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.nudMinY, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'chtFReferencedGapGraph
		'
		Me.chtFReferencedGapGraph.Application = ""
		Me.chtFReferencedGapGraph.ApplicationDNC = ""
		Me.chtFReferencedGapGraph.Background.Color = System.Drawing.Color.White
		Background1.Color = System.Drawing.Color.FromArgb(232, 235, 238)
		ChartArea1.Background = Background1
		Line1.Color = System.Drawing.Color.FromArgb(93, 28, 59)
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
		Background3.Color = System.Drawing.Color.FromArgb(255, 255, 219)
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
		Line6.Color = System.Drawing.Color.FromArgb(70, 128, 128, 128)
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
		Background6.Color = System.Drawing.Color.FromArgb(255, 255, 219)
		Box1.Background = Background6
		Line9.Color = System.Drawing.Color.FromArgb(70, 128, 128, 128)
		Box1.InteriorLine = Line9
		Label3.Color = System.Drawing.Color.FromArgb(97, 45, 38)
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
		Me.chtFReferencedGapGraph.ChartArea = ChartArea1
		Me.chtFReferencedGapGraph.DataGrid = Nothing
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
		Me.chtFReferencedGapGraph.DefaultAxis = Axis3
		Me.chtFReferencedGapGraph.DefaultCultureName = ""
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
		Me.chtFReferencedGapGraph.DefaultElement = Element2
		Me.chtFReferencedGapGraph.DefaultShadow = Shadow4
		Me.chtFReferencedGapGraph.FunnelNozzleWidthPercentage = 35
		Me.chtFReferencedGapGraph.Location = New System.Drawing.Point(4, 39)
		Me.chtFReferencedGapGraph.Name = "chtFReferencedGapGraph"
		Me.chtFReferencedGapGraph.NoDataLabel.Hotspot = Hotspot11
		Me.chtFReferencedGapGraph.NoDataLabel.Text = "No Data"
		Me.chtFReferencedGapGraph.NoDataLabel.Truncation = Truncation5
		Me.chtFReferencedGapGraph.Palette = New System.Drawing.Color() {System.Drawing.Color.FromArgb(156, 154, 255), System.Drawing.Color.FromArgb(156, 48, 99), System.Drawing.Color.FromArgb(255, 255, 206), System.Drawing.Color.FromArgb(206, 255, 255), System.Drawing.Color.FromArgb(99, 0, 99), System.Drawing.Color.FromArgb(255, 130, 132), System.Drawing.Color.FromArgb(0, 101, 206), System.Drawing.Color.FromArgb(206, 207, 255), System.Drawing.Color.FromArgb(0, 0, 132), System.Drawing.Color.FromArgb(255, 0, 255), System.Drawing.Color.FromArgb(255, 255, 0), System.Drawing.Color.FromArgb(0, 255, 255), System.Drawing.Color.FromArgb(132, 0, 132), System.Drawing.Color.FromArgb(132, 0, 0), System.Drawing.Color.FromArgb(0, 130, 132), System.Drawing.Color.FromArgb(0, 0, 255), System.Drawing.Color.FromArgb(0, 207, 255), System.Drawing.Color.FromArgb(206, 255, 255), System.Drawing.Color.FromArgb(206, 255, 206), System.Drawing.Color.FromArgb(255, 255, 156), System.Drawing.Color.FromArgb(156, 207, 255), System.Drawing.Color.FromArgb(255, 154, 206), System.Drawing.Color.FromArgb(206, 154, 255), System.Drawing.Color.FromArgb(255, 207, 156), System.Drawing.Color.FromArgb(49, 101, 255), System.Drawing.Color.FromArgb(49, 207, 206), System.Drawing.Color.FromArgb(156, 207, 0), System.Drawing.Color.FromArgb(255, 207, 0), System.Drawing.Color.FromArgb(255, 154, 0), System.Drawing.Color.FromArgb(255, 101, 0), System.Drawing.Color.FromArgb(99, 101, 156), System.Drawing.Color.FromArgb(148, 150, 148), System.Drawing.Color.FromArgb(0, 48, 99), System.Drawing.Color.FromArgb(49, 154, 99), System.Drawing.Color.FromArgb(0, 48, 0), System.Drawing.Color.FromArgb(49, 48, 0), System.Drawing.Color.FromArgb(156, 48, 0), System.Drawing.Color.FromArgb(156, 48, 99), System.Drawing.Color.FromArgb(49, 48, 156), System.Drawing.Color.FromArgb(49, 48, 49), System.Drawing.Color.FromArgb(0, 0, 0), System.Drawing.Color.FromArgb(255, 255, 255), System.Drawing.Color.FromArgb(255, 0, 0), System.Drawing.Color.FromArgb(0, 255, 0), System.Drawing.Color.FromArgb(0, 0, 255), System.Drawing.Color.FromArgb(255, 255, 0), System.Drawing.Color.FromArgb(255, 0, 255), System.Drawing.Color.FromArgb(0, 255, 255), System.Drawing.Color.FromArgb(132, 0, 0), System.Drawing.Color.FromArgb(0, 130, 0), System.Drawing.Color.FromArgb(0, 0, 132), System.Drawing.Color.FromArgb(132, 130, 0), System.Drawing.Color.FromArgb(132, 0, 132), System.Drawing.Color.FromArgb(0, 130, 132), System.Drawing.Color.FromArgb(198, 195, 198), System.Drawing.Color.FromArgb(132, 130, 132)}
		Me.chtFReferencedGapGraph.Size = New System.Drawing.Size(877, 303)
		Me.chtFReferencedGapGraph.SmartLabelLine = Line28
		Me.chtFReferencedGapGraph.SmartPaletteAutoSync = False
		Me.chtFReferencedGapGraph.StartDateOfYear = New Date(CType(0, Long))
		Me.chtFReferencedGapGraph.TabIndex = 88
		Me.chtFReferencedGapGraph.TempDirectory = "C:\Dokumente und Einstellungen\User\Lokale Einstellungen\Temp\"
		Me.chtFReferencedGapGraph.ToolTipTemplate = ""
		Background8.Color = System.Drawing.Color.FromArgb(232, 235, 238)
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
		Background10.Color = System.Drawing.Color.FromArgb(255, 255, 219)
		Box2.Background = Background10
		Line33.Color = System.Drawing.Color.FromArgb(70, 128, 128, 128)
		Box2.InteriorLine = Line33
		Label5.Color = System.Drawing.Color.FromArgb(97, 45, 38)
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
		Me.chtFReferencedGapGraph.VolumeArea = ChartArea2
		'
		'lblMinimum
		'
		Me.lblMinimum.AutoSize = True
		Me.lblMinimum.Location = New System.Drawing.Point(888, 305)
		Me.lblMinimum.Name = "lblMinimum"
		Me.lblMinimum.Size = New System.Drawing.Size(51, 13)
		Me.lblMinimum.TabIndex = 87
		Me.lblMinimum.Text = "Minimum:"
		'
		'lblMaximum
		'
		Me.lblMaximum.AutoSize = True
		Me.lblMaximum.Location = New System.Drawing.Point(888, 39)
		Me.lblMaximum.Name = "lblMaximum"
		Me.lblMaximum.Size = New System.Drawing.Size(54, 13)
		Me.lblMaximum.TabIndex = 86
		Me.lblMaximum.Text = "Maximum:"
		'
		'nudMaxY
		'
		Me.nudMaxY.DecimalPlaces = 2
		Me.nudMaxY.Location = New System.Drawing.Point(891, 55)
		Me.nudMaxY.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
		Me.nudMaxY.Name = "nudMaxY"
		Me.nudMaxY.Size = New System.Drawing.Size(60, 20)
		Me.nudMaxY.TabIndex = 85
		'
		'nudMinY
		'
		Me.nudMinY.DecimalPlaces = 2
		Me.nudMinY.Location = New System.Drawing.Point(891, 321)
		Me.nudMinY.Minimum = New Decimal(New Integer() {50, 0, 0, -2147483648})
		Me.nudMinY.Name = "nudMinY"
		Me.nudMinY.Size = New System.Drawing.Size(60, 20)
		Me.nudMinY.TabIndex = 84
		'
		'cmdResetZoom
		'
		Me.cmdResetZoom.Location = New System.Drawing.Point(885, 172)
		Me.cmdResetZoom.Name = "cmdResetZoom"
		Me.cmdResetZoom.Size = New System.Drawing.Size(66, 22)
		Me.cmdResetZoom.TabIndex = 83
		Me.cmdResetZoom.Text = "reset zoom"
		Me.cmdResetZoom.UseVisualStyleBackColor = True
		'
		'WindowUpdate
		'
		Me.WindowUpdate.Location = New System.Drawing.Point(730, 11)
		Me.WindowUpdate.Name = "WindowUpdate"
		Me.WindowUpdate.Size = New System.Drawing.Size(90, 21)
		Me.WindowUpdate.TabIndex = 82
		Me.WindowUpdate.Text = "update"
		Me.WindowUpdate.UseVisualStyleBackColor = True
		'
		'cmdFReferencedGapNextTo
		'
		Me.cmdFReferencedGapNextTo.Location = New System.Drawing.Point(634, 11)
		Me.cmdFReferencedGapNextTo.Name = "cmdFReferencedGapNextTo"
		Me.cmdFReferencedGapNextTo.Size = New System.Drawing.Size(90, 21)
		Me.cmdFReferencedGapNextTo.TabIndex = 81
		Me.cmdFReferencedGapNextTo.Text = "driver's next to"
		Me.cmdFReferencedGapNextTo.UseVisualStyleBackColor = True
		'
		'cmbFReferencedGapGraph5
		'
		Me.cmbFReferencedGapGraph5.BackColor = System.Drawing.SystemColors.Window
		Me.cmbFReferencedGapGraph5.FormattingEnabled = True
		Me.cmbFReferencedGapGraph5.Location = New System.Drawing.Point(508, 11)
		Me.cmbFReferencedGapGraph5.Name = "cmbFReferencedGapGraph5"
		Me.cmbFReferencedGapGraph5.Size = New System.Drawing.Size(120, 21)
		Me.cmbFReferencedGapGraph5.TabIndex = 80
		'
		'cmbFReferencedGapGraph4
		'
		Me.cmbFReferencedGapGraph4.BackColor = System.Drawing.SystemColors.Window
		Me.cmbFReferencedGapGraph4.FormattingEnabled = True
		Me.cmbFReferencedGapGraph4.Location = New System.Drawing.Point(382, 11)
		Me.cmbFReferencedGapGraph4.Name = "cmbFReferencedGapGraph4"
		Me.cmbFReferencedGapGraph4.Size = New System.Drawing.Size(120, 21)
		Me.cmbFReferencedGapGraph4.TabIndex = 79
		'
		'cmbFReferencedGapGraph3
		'
		Me.cmbFReferencedGapGraph3.BackColor = System.Drawing.SystemColors.Window
		Me.cmbFReferencedGapGraph3.FormattingEnabled = True
		Me.cmbFReferencedGapGraph3.Location = New System.Drawing.Point(256, 11)
		Me.cmbFReferencedGapGraph3.Name = "cmbFReferencedGapGraph3"
		Me.cmbFReferencedGapGraph3.Size = New System.Drawing.Size(120, 21)
		Me.cmbFReferencedGapGraph3.TabIndex = 78
		'
		'cmbFReferencedGapGraph2
		'
		Me.cmbFReferencedGapGraph2.BackColor = System.Drawing.SystemColors.Window
		Me.cmbFReferencedGapGraph2.FormattingEnabled = True
		Me.cmbFReferencedGapGraph2.Location = New System.Drawing.Point(130, 11)
		Me.cmbFReferencedGapGraph2.Name = "cmbFReferencedGapGraph2"
		Me.cmbFReferencedGapGraph2.Size = New System.Drawing.Size(120, 21)
		Me.cmbFReferencedGapGraph2.TabIndex = 77
		'
		'cmbFReferencedGapGraph1
		'
		Me.cmbFReferencedGapGraph1.BackColor = System.Drawing.SystemColors.GradientActiveCaption
		Me.cmbFReferencedGapGraph1.FormattingEnabled = True
		Me.cmbFReferencedGapGraph1.Location = New System.Drawing.Point(4, 11)
		Me.cmbFReferencedGapGraph1.Name = "cmbFReferencedGapGraph1"
		Me.cmbFReferencedGapGraph1.Size = New System.Drawing.Size(120, 21)
		Me.cmbFReferencedGapGraph1.TabIndex = 76
		'
		'lblNotEnoughLaps
		'
		Me.lblNotEnoughLaps.AutoSize = True
		Me.lblNotEnoughLaps.BackColor = System.Drawing.Color.White
		Me.lblNotEnoughLaps.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblNotEnoughLaps.Location = New System.Drawing.Point(206, 164)
		Me.lblNotEnoughLaps.Name = "lblNotEnoughLaps"
		Me.lblNotEnoughLaps.Size = New System.Drawing.Size(542, 25)
		Me.lblNotEnoughLaps.TabIndex = 89
		Me.lblNotEnoughLaps.Text = "There are not enough laps to predict the race, yet."
		'
		'frmFReferencedGapGraph
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(955, 353)
		Me.Controls.Add(Me.lblNotEnoughLaps)
		Me.Controls.Add(Me.chtFReferencedGapGraph)
		Me.Controls.Add(Me.lblMinimum)
		Me.Controls.Add(Me.lblMaximum)
		Me.Controls.Add(Me.nudMaxY)
		Me.Controls.Add(Me.nudMinY)
		Me.Controls.Add(Me.cmdResetZoom)
		Me.Controls.Add(Me.WindowUpdate)
		Me.Controls.Add(Me.cmdFReferencedGapNextTo)
		Me.Controls.Add(Me.cmbFReferencedGapGraph5)
		Me.Controls.Add(Me.cmbFReferencedGapGraph4)
		Me.Controls.Add(Me.cmbFReferencedGapGraph3)
		Me.Controls.Add(Me.cmbFReferencedGapGraph2)
		Me.Controls.Add(Me.cmbFReferencedGapGraph1)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Name = "frmFReferencedGapGraph"
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.Text = "Future Referenced Gap Graph"
		CType(Me.chtFReferencedGapGraph, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.nudMaxY, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.nudMinY, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
	Friend WithEvents chtFReferencedGapGraph As dotnetCHARTING.WinForms.Chart
	Friend WithEvents lblMinimum As System.Windows.Forms.Label
	Friend WithEvents lblMaximum As System.Windows.Forms.Label
	Friend WithEvents nudMaxY As System.Windows.Forms.NumericUpDown
	Friend WithEvents nudMinY As System.Windows.Forms.NumericUpDown
	Friend WithEvents cmdResetZoom As System.Windows.Forms.Button
	Friend WithEvents WindowUpdate As System.Windows.Forms.Button
	Friend WithEvents cmdFReferencedGapNextTo As System.Windows.Forms.Button
	Friend WithEvents cmbFReferencedGapGraph5 As System.Windows.Forms.ComboBox
	Friend WithEvents cmbFReferencedGapGraph4 As System.Windows.Forms.ComboBox
	Friend WithEvents cmbFReferencedGapGraph3 As System.Windows.Forms.ComboBox
	Friend WithEvents cmbFReferencedGapGraph2 As System.Windows.Forms.ComboBox
	Friend WithEvents cmbFReferencedGapGraph1 As System.Windows.Forms.ComboBox
	Friend WithEvents lblNotEnoughLaps As System.Windows.Forms.Label
#End Region 
End Class
