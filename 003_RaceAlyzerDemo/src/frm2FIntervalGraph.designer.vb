<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm2FIntervalgraph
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
        Dim ChartArea1 As dotnetCHARTING.WinForms.ChartArea = New dotnetCHARTING.WinForms.ChartArea()
        Dim Background1 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background()
        Dim Element1 As dotnetCHARTING.WinForms.Element = New dotnetCHARTING.WinForms.Element()
        Dim SubValue1 As dotnetCHARTING.WinForms.SubValue = New dotnetCHARTING.WinForms.SubValue()
        Dim Line1 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Hotspot1 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot()
        Dim LegendEntry1 As dotnetCHARTING.WinForms.LegendEntry = New dotnetCHARTING.WinForms.LegendEntry()
        Dim Background12 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background()
        Dim Line12 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Hotspot12 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot()
        Dim Line23 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Label1 As dotnetCHARTING.WinForms.Label = New dotnetCHARTING.WinForms.Label()
        Dim Hotspot23 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot()
        Dim Truncation1 As dotnetCHARTING.WinForms.Truncation = New dotnetCHARTING.WinForms.Truncation()
        Dim LegendBox1 As dotnetCHARTING.WinForms.LegendBox = New dotnetCHARTING.WinForms.LegendBox()
        Dim Background14 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background()
        Dim LegendEntry3 As dotnetCHARTING.WinForms.LegendEntry = New dotnetCHARTING.WinForms.LegendEntry()
        Dim Background15 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background()
        Dim Line34 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Hotspot25 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot()
        Dim Label3 As dotnetCHARTING.WinForms.Label = New dotnetCHARTING.WinForms.Label()
        Dim Hotspot26 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot()
        Dim Truncation7 As dotnetCHARTING.WinForms.Truncation = New dotnetCHARTING.WinForms.Truncation()
        Dim LegendEntry4 As dotnetCHARTING.WinForms.LegendEntry = New dotnetCHARTING.WinForms.LegendEntry()
        Dim Background16 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background()
        Dim Line45 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Hotspot27 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot()
        Dim Line56 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Line67 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Shadow1 As dotnetCHARTING.WinForms.Shadow = New dotnetCHARTING.WinForms.Shadow()
        Dim Line77 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Shadow5 As dotnetCHARTING.WinForms.Shadow = New dotnetCHARTING.WinForms.Shadow()
        Dim Box1 As dotnetCHARTING.WinForms.Box = New dotnetCHARTING.WinForms.Box()
        Dim Background17 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background()
        Dim Line78 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Label4 As dotnetCHARTING.WinForms.Label = New dotnetCHARTING.WinForms.Label()
        Dim Hotspot28 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot()
        Dim Truncation8 As dotnetCHARTING.WinForms.Truncation = New dotnetCHARTING.WinForms.Truncation()
        Dim Line2 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Shadow6 As dotnetCHARTING.WinForms.Shadow = New dotnetCHARTING.WinForms.Shadow()
        Dim Axis1 As dotnetCHARTING.WinForms.Axis = New dotnetCHARTING.WinForms.Axis()
        Dim AxisTick1 As dotnetCHARTING.WinForms.AxisTick = New dotnetCHARTING.WinForms.AxisTick()
        Dim Line3 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Line4 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim TimeIntervalAdvanced1 As dotnetCHARTING.WinForms.TimeIntervalAdvanced = New dotnetCHARTING.WinForms.TimeIntervalAdvanced()
        Dim ScaleRange1 As dotnetCHARTING.WinForms.ScaleRange = New dotnetCHARTING.WinForms.ScaleRange()
        Dim Line5 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim TimeIntervalAdvanced5 As dotnetCHARTING.WinForms.TimeIntervalAdvanced = New dotnetCHARTING.WinForms.TimeIntervalAdvanced()
        Dim AxisTick9 As dotnetCHARTING.WinForms.AxisTick = New dotnetCHARTING.WinForms.AxisTick()
        Dim Line6 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Line7 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Axis2 As dotnetCHARTING.WinForms.Axis = New dotnetCHARTING.WinForms.Axis()
        Dim AxisTick10 As dotnetCHARTING.WinForms.AxisTick = New dotnetCHARTING.WinForms.AxisTick()
        Dim Line8 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Line9 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim ScaleRange2 As dotnetCHARTING.WinForms.ScaleRange = New dotnetCHARTING.WinForms.ScaleRange()
        Dim Line10 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim TimeIntervalAdvanced6 As dotnetCHARTING.WinForms.TimeIntervalAdvanced = New dotnetCHARTING.WinForms.TimeIntervalAdvanced()
        Dim AxisTick11 As dotnetCHARTING.WinForms.AxisTick = New dotnetCHARTING.WinForms.AxisTick()
        Dim Line11 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Line13 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Axis3 As dotnetCHARTING.WinForms.Axis = New dotnetCHARTING.WinForms.Axis()
        Dim AxisTick12 As dotnetCHARTING.WinForms.AxisTick = New dotnetCHARTING.WinForms.AxisTick()
        Dim Line14 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Line15 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim ScaleRange3 As dotnetCHARTING.WinForms.ScaleRange = New dotnetCHARTING.WinForms.ScaleRange()
        Dim Line16 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim TimeIntervalAdvanced7 As dotnetCHARTING.WinForms.TimeIntervalAdvanced = New dotnetCHARTING.WinForms.TimeIntervalAdvanced()
        Dim AxisTick13 As dotnetCHARTING.WinForms.AxisTick = New dotnetCHARTING.WinForms.AxisTick()
        Dim Line17 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Line18 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Element2 As dotnetCHARTING.WinForms.Element = New dotnetCHARTING.WinForms.Element()
        Dim SubValue2 As dotnetCHARTING.WinForms.SubValue = New dotnetCHARTING.WinForms.SubValue()
        Dim Line19 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Hotspot29 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot()
        Dim LegendEntry5 As dotnetCHARTING.WinForms.LegendEntry = New dotnetCHARTING.WinForms.LegendEntry()
        Dim Background18 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background()
        Dim Line20 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Hotspot30 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot()
        Dim SmartLabel1 As dotnetCHARTING.WinForms.SmartLabel = New dotnetCHARTING.WinForms.SmartLabel()
        Dim Hotspot2 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot()
        Dim Line21 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Truncation9 As dotnetCHARTING.WinForms.Truncation = New dotnetCHARTING.WinForms.Truncation()
        Dim Shadow7 As dotnetCHARTING.WinForms.Shadow = New dotnetCHARTING.WinForms.Shadow()
        Dim Hotspot3 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot()
        Dim Truncation10 As dotnetCHARTING.WinForms.Truncation = New dotnetCHARTING.WinForms.Truncation()
        Dim ChartArea2 As dotnetCHARTING.WinForms.ChartArea = New dotnetCHARTING.WinForms.ChartArea()
        Dim Background19 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background()
        Dim Element3 As dotnetCHARTING.WinForms.Element = New dotnetCHARTING.WinForms.Element()
        Dim SubValue3 As dotnetCHARTING.WinForms.SubValue = New dotnetCHARTING.WinForms.SubValue()
        Dim Line22 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Hotspot4 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot()
        Dim LegendEntry6 As dotnetCHARTING.WinForms.LegendEntry = New dotnetCHARTING.WinForms.LegendEntry()
        Dim Background20 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background()
        Dim Line24 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Hotspot5 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot()
        Dim Line25 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Label5 As dotnetCHARTING.WinForms.Label = New dotnetCHARTING.WinForms.Label()
        Dim Hotspot6 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot()
        Dim Truncation11 As dotnetCHARTING.WinForms.Truncation = New dotnetCHARTING.WinForms.Truncation()
        Dim Line26 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Shadow8 As dotnetCHARTING.WinForms.Shadow = New dotnetCHARTING.WinForms.Shadow()
        Dim Box2 As dotnetCHARTING.WinForms.Box = New dotnetCHARTING.WinForms.Box()
        Dim Background2 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background()
        Dim Line27 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Label6 As dotnetCHARTING.WinForms.Label = New dotnetCHARTING.WinForms.Label()
        Dim Hotspot7 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot()
        Dim Truncation12 As dotnetCHARTING.WinForms.Truncation = New dotnetCHARTING.WinForms.Truncation()
        Dim Line28 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Shadow9 As dotnetCHARTING.WinForms.Shadow = New dotnetCHARTING.WinForms.Shadow()
        Dim Axis4 As dotnetCHARTING.WinForms.Axis = New dotnetCHARTING.WinForms.Axis()
        Dim AxisTick14 As dotnetCHARTING.WinForms.AxisTick = New dotnetCHARTING.WinForms.AxisTick()
        Dim Line29 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Line30 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim TimeIntervalAdvanced8 As dotnetCHARTING.WinForms.TimeIntervalAdvanced = New dotnetCHARTING.WinForms.TimeIntervalAdvanced()
        Dim ScaleRange4 As dotnetCHARTING.WinForms.ScaleRange = New dotnetCHARTING.WinForms.ScaleRange()
        Dim Line31 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim TimeIntervalAdvanced9 As dotnetCHARTING.WinForms.TimeIntervalAdvanced = New dotnetCHARTING.WinForms.TimeIntervalAdvanced()
        Dim AxisTick15 As dotnetCHARTING.WinForms.AxisTick = New dotnetCHARTING.WinForms.AxisTick()
        Dim Line32 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Line33 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim ChartArea3 As dotnetCHARTING.WinForms.ChartArea = New dotnetCHARTING.WinForms.ChartArea()
        Dim Background3 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background()
        Dim Element4 As dotnetCHARTING.WinForms.Element = New dotnetCHARTING.WinForms.Element()
        Dim SubValue4 As dotnetCHARTING.WinForms.SubValue = New dotnetCHARTING.WinForms.SubValue()
        Dim Line35 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Hotspot8 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot()
        Dim LegendEntry7 As dotnetCHARTING.WinForms.LegendEntry = New dotnetCHARTING.WinForms.LegendEntry()
        Dim Background4 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background()
        Dim Line36 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Hotspot9 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot()
        Dim Line37 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Label7 As dotnetCHARTING.WinForms.Label = New dotnetCHARTING.WinForms.Label()
        Dim Hotspot10 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot()
        Dim Truncation13 As dotnetCHARTING.WinForms.Truncation = New dotnetCHARTING.WinForms.Truncation()
        Dim LegendBox2 As dotnetCHARTING.WinForms.LegendBox = New dotnetCHARTING.WinForms.LegendBox()
        Dim Background5 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background()
        Dim LegendEntry8 As dotnetCHARTING.WinForms.LegendEntry = New dotnetCHARTING.WinForms.LegendEntry()
        Dim Background6 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background()
        Dim Line38 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Hotspot11 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot()
        Dim Label8 As dotnetCHARTING.WinForms.Label = New dotnetCHARTING.WinForms.Label()
        Dim Hotspot13 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot()
        Dim Truncation14 As dotnetCHARTING.WinForms.Truncation = New dotnetCHARTING.WinForms.Truncation()
        Dim LegendEntry9 As dotnetCHARTING.WinForms.LegendEntry = New dotnetCHARTING.WinForms.LegendEntry()
        Dim Background7 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background()
        Dim Line39 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Hotspot14 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot()
        Dim Line40 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Line41 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Shadow10 As dotnetCHARTING.WinForms.Shadow = New dotnetCHARTING.WinForms.Shadow()
        Dim Line42 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Shadow11 As dotnetCHARTING.WinForms.Shadow = New dotnetCHARTING.WinForms.Shadow()
        Dim Box3 As dotnetCHARTING.WinForms.Box = New dotnetCHARTING.WinForms.Box()
        Dim Background8 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background()
        Dim Line43 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Label9 As dotnetCHARTING.WinForms.Label = New dotnetCHARTING.WinForms.Label()
        Dim Hotspot15 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot()
        Dim Truncation2 As dotnetCHARTING.WinForms.Truncation = New dotnetCHARTING.WinForms.Truncation()
        Dim Line44 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Shadow12 As dotnetCHARTING.WinForms.Shadow = New dotnetCHARTING.WinForms.Shadow()
        Dim Axis5 As dotnetCHARTING.WinForms.Axis = New dotnetCHARTING.WinForms.Axis()
        Dim AxisTick16 As dotnetCHARTING.WinForms.AxisTick = New dotnetCHARTING.WinForms.AxisTick()
        Dim Line46 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Line47 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim TimeIntervalAdvanced10 As dotnetCHARTING.WinForms.TimeIntervalAdvanced = New dotnetCHARTING.WinForms.TimeIntervalAdvanced()
        Dim ScaleRange5 As dotnetCHARTING.WinForms.ScaleRange = New dotnetCHARTING.WinForms.ScaleRange()
        Dim Line48 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim TimeIntervalAdvanced11 As dotnetCHARTING.WinForms.TimeIntervalAdvanced = New dotnetCHARTING.WinForms.TimeIntervalAdvanced()
        Dim AxisTick2 As dotnetCHARTING.WinForms.AxisTick = New dotnetCHARTING.WinForms.AxisTick()
        Dim Line49 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Line50 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Axis6 As dotnetCHARTING.WinForms.Axis = New dotnetCHARTING.WinForms.Axis()
        Dim AxisTick3 As dotnetCHARTING.WinForms.AxisTick = New dotnetCHARTING.WinForms.AxisTick()
        Dim Line51 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Line52 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim ScaleRange6 As dotnetCHARTING.WinForms.ScaleRange = New dotnetCHARTING.WinForms.ScaleRange()
        Dim Line53 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim TimeIntervalAdvanced12 As dotnetCHARTING.WinForms.TimeIntervalAdvanced = New dotnetCHARTING.WinForms.TimeIntervalAdvanced()
        Dim AxisTick4 As dotnetCHARTING.WinForms.AxisTick = New dotnetCHARTING.WinForms.AxisTick()
        Dim Line54 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Line55 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Axis7 As dotnetCHARTING.WinForms.Axis = New dotnetCHARTING.WinForms.Axis()
        Dim AxisTick5 As dotnetCHARTING.WinForms.AxisTick = New dotnetCHARTING.WinForms.AxisTick()
        Dim Line57 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Line58 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim ScaleRange7 As dotnetCHARTING.WinForms.ScaleRange = New dotnetCHARTING.WinForms.ScaleRange()
        Dim Line59 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim TimeIntervalAdvanced2 As dotnetCHARTING.WinForms.TimeIntervalAdvanced = New dotnetCHARTING.WinForms.TimeIntervalAdvanced()
        Dim AxisTick6 As dotnetCHARTING.WinForms.AxisTick = New dotnetCHARTING.WinForms.AxisTick()
        Dim Line60 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Line61 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Element5 As dotnetCHARTING.WinForms.Element = New dotnetCHARTING.WinForms.Element()
        Dim SubValue5 As dotnetCHARTING.WinForms.SubValue = New dotnetCHARTING.WinForms.SubValue()
        Dim Line62 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Hotspot16 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot()
        Dim LegendEntry10 As dotnetCHARTING.WinForms.LegendEntry = New dotnetCHARTING.WinForms.LegendEntry()
        Dim Background9 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background()
        Dim Line63 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Hotspot17 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot()
        Dim SmartLabel2 As dotnetCHARTING.WinForms.SmartLabel = New dotnetCHARTING.WinForms.SmartLabel()
        Dim Hotspot18 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot()
        Dim Line64 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Truncation3 As dotnetCHARTING.WinForms.Truncation = New dotnetCHARTING.WinForms.Truncation()
        Dim Shadow2 As dotnetCHARTING.WinForms.Shadow = New dotnetCHARTING.WinForms.Shadow()
        Dim Hotspot19 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot()
        Dim Truncation4 As dotnetCHARTING.WinForms.Truncation = New dotnetCHARTING.WinForms.Truncation()
        Dim ChartArea4 As dotnetCHARTING.WinForms.ChartArea = New dotnetCHARTING.WinForms.ChartArea()
        Dim Background10 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background()
        Dim Element6 As dotnetCHARTING.WinForms.Element = New dotnetCHARTING.WinForms.Element()
        Dim SubValue6 As dotnetCHARTING.WinForms.SubValue = New dotnetCHARTING.WinForms.SubValue()
        Dim Line65 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Hotspot20 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot()
        Dim LegendEntry2 As dotnetCHARTING.WinForms.LegendEntry = New dotnetCHARTING.WinForms.LegendEntry()
        Dim Background11 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background()
        Dim Line66 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Hotspot21 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot()
        Dim Line68 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Label10 As dotnetCHARTING.WinForms.Label = New dotnetCHARTING.WinForms.Label()
        Dim Hotspot22 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot()
        Dim Truncation5 As dotnetCHARTING.WinForms.Truncation = New dotnetCHARTING.WinForms.Truncation()
        Dim Line69 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Shadow3 As dotnetCHARTING.WinForms.Shadow = New dotnetCHARTING.WinForms.Shadow()
        Dim Box4 As dotnetCHARTING.WinForms.Box = New dotnetCHARTING.WinForms.Box()
        Dim Background13 As dotnetCHARTING.WinForms.Background = New dotnetCHARTING.WinForms.Background()
        Dim Line70 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Label2 As dotnetCHARTING.WinForms.Label = New dotnetCHARTING.WinForms.Label()
        Dim Hotspot24 As dotnetCHARTING.WinForms.Hotspot = New dotnetCHARTING.WinForms.Hotspot()
        Dim Truncation6 As dotnetCHARTING.WinForms.Truncation = New dotnetCHARTING.WinForms.Truncation()
        Dim Line71 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Shadow4 As dotnetCHARTING.WinForms.Shadow = New dotnetCHARTING.WinForms.Shadow()
        Dim Axis8 As dotnetCHARTING.WinForms.Axis = New dotnetCHARTING.WinForms.Axis()
        Dim AxisTick7 As dotnetCHARTING.WinForms.AxisTick = New dotnetCHARTING.WinForms.AxisTick()
        Dim Line72 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Line73 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim TimeIntervalAdvanced3 As dotnetCHARTING.WinForms.TimeIntervalAdvanced = New dotnetCHARTING.WinForms.TimeIntervalAdvanced()
        Dim ScaleRange8 As dotnetCHARTING.WinForms.ScaleRange = New dotnetCHARTING.WinForms.ScaleRange()
        Dim Line74 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim TimeIntervalAdvanced4 As dotnetCHARTING.WinForms.TimeIntervalAdvanced = New dotnetCHARTING.WinForms.TimeIntervalAdvanced()
        Dim AxisTick8 As dotnetCHARTING.WinForms.AxisTick = New dotnetCHARTING.WinForms.AxisTick()
        Dim Line75 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim Line76 As dotnetCHARTING.WinForms.Line = New dotnetCHARTING.WinForms.Line()
        Dim ComponentResourceManager As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm2FIntervalgraph))
        Me.cht2FIntervalGraph1 = New dotnetCHARTING.WinForms.Chart
        Me.lblMinimum = New System.Windows.Forms.Label
        Me.lblMaximum = New System.Windows.Forms.Label
        Me.nudMaxY = New System.Windows.Forms.NumericUpDown
        Me.nudMinY = New System.Windows.Forms.NumericUpDown
        Me.cmdResetZoom = New System.Windows.Forms.Button
        Me.WindowUpdate = New System.Windows.Forms.Button
        Me.cmb2FIntervalGraph2 = New System.Windows.Forms.ComboBox
        Me.cmb2FIntervalGraph1 = New System.Windows.Forms.ComboBox
        Me.hsb2FIntervalGraph = New System.Windows.Forms.HScrollBar
        Me.cht2FIntervalGraph2 = New dotnetCHARTING.WinForms.Chart
        CType(Me.cht2FIntervalGraph1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMaxY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMinY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cht2FIntervalGraph2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cht2FIntervalGraph1
        '
        Me.cht2FIntervalGraph1.Application = ""
        Me.cht2FIntervalGraph1.ApplicationDNC = ""
        Me.cht2FIntervalGraph1.Background.Color = System.Drawing.Color.White
        Background1.Color = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(238, Byte), Integer))
        ChartArea1.Background = Background1
        Line1.Color = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(59, Byte), Integer))
        SubValue1.Line = Line1
        Element1.DefaultSubValue = SubValue1
        Element1.Hotspot = Hotspot1
        LegendEntry1.Background = Background12
        Line12.Color = System.Drawing.Color.Empty
        LegendEntry1.DividerLine = Line12
        LegendEntry1.Hotspot = Hotspot12
        Element1.LegendEntry = LegendEntry1
        Element1.XAxisTick = Nothing
        Element1.YAxisTick = Nothing
        ChartArea1.DefaultElement = Element1
        Line23.Color = System.Drawing.Color.LightGray
        ChartArea1.InteriorLine = Line23
        Label1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Label1.Hotspot = Hotspot23
        Label1.Truncation = Truncation1
        ChartArea1.Label = Label1
        Background14.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(219, Byte), Integer))
        LegendBox1.Background = Background14
        LegendBox1.CornerBottomRight = dotnetCHARTING.WinForms.BoxCorner.Square
        LegendEntry3.Background = Background15
        Line34.Color = System.Drawing.Color.Empty
        LegendEntry3.DividerLine = Line34
        LegendEntry3.Hotspot = Hotspot25
        Label3.Hotspot = Hotspot26
        Label3.Truncation = Truncation7
        LegendEntry3.LabelStyle = Label3
        LegendBox1.DefaultEntry = LegendEntry3
        LegendEntry4.Background = Background16
        Line45.Color = System.Drawing.Color.Gray
        LegendEntry4.DividerLine = Line45
        LegendEntry4.Hotspot = Hotspot27
        LegendEntry4.Name = "Name"
        LegendEntry4.SortOrder = -1
        LegendEntry4.Value = "Value"
        LegendEntry4.Visible = False
        LegendBox1.HeaderEntry = LegendEntry4
        Line56.Color = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        LegendBox1.InteriorLine = Line56
        LegendBox1.LabelStyle = Label3
        Line67.Color = System.Drawing.Color.Gray
        LegendBox1.Line = Line67
        LegendBox1.Padding = 4
        LegendBox1.Position = dotnetCHARTING.WinForms.LegendBoxPosition.Top
        LegendBox1.Shadow = Shadow1
        LegendBox1.Visible = True
        ChartArea1.LegendBox = LegendBox1
        Line77.Color = System.Drawing.Color.Gray
        ChartArea1.Line = Line77
        ChartArea1.Shadow = Shadow5
        ChartArea1.StartDateOfYear = New Date(0)
        Background17.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(219, Byte), Integer))
        Box1.Background = Background17
        Line78.Color = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Box1.InteriorLine = Line78
        Label4.Color = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(38, Byte), Integer))
        Label4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Label4.Hotspot = Hotspot28
        Label4.Truncation = Truncation8
        Box1.Label = Label4
        Line2.Color = System.Drawing.Color.Gray
        Box1.Line = Line2
        Box1.Position = Nothing
        Box1.Shadow = Shadow6
        Box1.Visible = True
        ChartArea1.TitleBox = Box1
        Line3.Color = System.Drawing.Color.LightGray
        AxisTick1.GridLine = Line3
        Line4.Length = 3
        AxisTick1.Line = Line4
        Axis1.DefaultTick = AxisTick1
        Axis1.LabelMarker = Nothing
        TimeIntervalAdvanced1.TimeSpan = System.TimeSpan.Parse("00:00:00")
        Axis1.MinorTimeIntervalAdvanced = TimeIntervalAdvanced1
        Axis1.ScaleRange = ScaleRange1
        Axis1.TickLabelSeparatorLine = Line5
        Axis1.TimeInterval = dotnetCHARTING.WinForms.TimeInterval.Seconds
        TimeIntervalAdvanced5.TimeSpan = System.TimeSpan.Parse("00:00:00")
        Axis1.TimeIntervalAdvanced = TimeIntervalAdvanced5
        Line6.Color = System.Drawing.Color.Red
        AxisTick9.GridLine = Line6
        Line7.Length = 3
        AxisTick9.Line = Line7
        Axis1.ZeroTick = AxisTick9
        ChartArea1.XAxis = Axis1
        Line8.Color = System.Drawing.Color.LightGray
        AxisTick10.GridLine = Line8
        Line9.Length = 3
        AxisTick10.Line = Line9
        Axis2.DefaultTick = AxisTick10
        Axis2.LabelMarker = Nothing
        Axis2.MinorTimeIntervalAdvanced = TimeIntervalAdvanced1
        Axis2.ScaleRange = ScaleRange2
        Axis2.TickLabelSeparatorLine = Line10
        Axis2.TimeInterval = dotnetCHARTING.WinForms.TimeInterval.Seconds
        TimeIntervalAdvanced6.TimeSpan = System.TimeSpan.Parse("00:00:00")
        Axis2.TimeIntervalAdvanced = TimeIntervalAdvanced6
        Line11.Color = System.Drawing.Color.Red
        AxisTick11.GridLine = Line11
        Line13.Length = 3
        AxisTick11.Line = Line13
        Axis2.ZeroTick = AxisTick11
        ChartArea1.YAxis = Axis2
        Me.cht2FIntervalGraph1.ChartArea = ChartArea1
        Me.cht2FIntervalGraph1.DataGrid = Nothing
        Line14.Color = System.Drawing.Color.LightGray
        AxisTick12.GridLine = Line14
        Line15.Length = 3
        AxisTick12.Line = Line15
        Axis3.DefaultTick = AxisTick12
        Axis3.LabelMarker = Nothing
        Axis3.MinorTimeIntervalAdvanced = TimeIntervalAdvanced1
        Axis3.ScaleRange = ScaleRange3
        Axis3.TickLabelSeparatorLine = Line16
        Axis3.TimeInterval = dotnetCHARTING.WinForms.TimeInterval.Seconds
        TimeIntervalAdvanced7.TimeSpan = System.TimeSpan.Parse("00:00:00")
        Axis3.TimeIntervalAdvanced = TimeIntervalAdvanced7
        Line17.Color = System.Drawing.Color.Red
        AxisTick13.GridLine = Line17
        Line18.Length = 3
        AxisTick13.Line = Line18
        Axis3.ZeroTick = AxisTick13
        Me.cht2FIntervalGraph1.DefaultAxis = Axis3
        Me.cht2FIntervalGraph1.DefaultCultureName = ""
        SubValue2.Line = Line19
        Element2.DefaultSubValue = SubValue2
        Element2.Hotspot = Hotspot29
        LegendEntry5.Background = Background18
        Line20.Color = System.Drawing.Color.Empty
        LegendEntry5.DividerLine = Line20
        LegendEntry5.Hotspot = Hotspot30
        Element2.LegendEntry = LegendEntry5
        SmartLabel1.Color = System.Drawing.Color.Empty
        SmartLabel1.Hotspot = Hotspot2
        SmartLabel1.Line = Line21
        SmartLabel1.Truncation = Truncation9
        Element2.SmartLabel = SmartLabel1
        Element2.XAxisTick = Nothing
        Element2.YAxisTick = Nothing
        Me.cht2FIntervalGraph1.DefaultElement = Element2
        Me.cht2FIntervalGraph1.DefaultShadow = Shadow7
        Me.cht2FIntervalGraph1.FunnelNozzleWidthPercentage = 35
        Me.cht2FIntervalGraph1.Location = New System.Drawing.Point(3, 39)
        Me.cht2FIntervalGraph1.Name = "cht2FIntervalGraph1"
        Me.cht2FIntervalGraph1.NoDataLabel.Hotspot = Hotspot3
        Me.cht2FIntervalGraph1.NoDataLabel.Text = "No Data"
        Me.cht2FIntervalGraph1.NoDataLabel.Truncation = Truncation10
        Me.cht2FIntervalGraph1.Palette = New System.Drawing.Color() {System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(99, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(206, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(132, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(206, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(132, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(132, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(132, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(206, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(156, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(206, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(156, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(206, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(156, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(148, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(148, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(99, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(99, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(99, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(156, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(132, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(132, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(132, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(198, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(132, Byte), Integer))}
        Me.cht2FIntervalGraph1.Size = New System.Drawing.Size(430, 287)
        Me.cht2FIntervalGraph1.SmartLabelLine = Line21
        Me.cht2FIntervalGraph1.SmartPaletteAutoSync = False
        Me.cht2FIntervalGraph1.StartDateOfYear = New Date(0)
        Me.cht2FIntervalGraph1.TabIndex = 75
        Me.cht2FIntervalGraph1.TempDirectory = "C:\Dokumente und Einstellungen\Benutzer\Lokale Einstellungen\Temp\"
        Me.cht2FIntervalGraph1.ToolTipTemplate = ""
        Background19.Color = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(238, Byte), Integer))
        ChartArea2.Background = Background19
        SubValue3.Line = Line22
        Element3.DefaultSubValue = SubValue3
        Element3.Hotspot = Hotspot4
        LegendEntry6.Background = Background20
        Line24.Color = System.Drawing.Color.Empty
        LegendEntry6.DividerLine = Line24
        LegendEntry6.Hotspot = Hotspot5
        Element3.LegendEntry = LegendEntry6
        Element3.XAxisTick = Nothing
        Element3.YAxisTick = Nothing
        ChartArea2.DefaultElement = Element3
        Line25.Color = System.Drawing.Color.LightGray
        ChartArea2.InteriorLine = Line25
        Label5.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Label5.Hotspot = Hotspot6
        Label5.Truncation = Truncation11
        ChartArea2.Label = Label5
        ChartArea2.LegendBox = Nothing
        Line26.Color = System.Drawing.Color.Gray
        ChartArea2.Line = Line26
        ChartArea2.Shadow = Shadow8
        ChartArea2.StartDateOfYear = New Date(0)
        Background2.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(219, Byte), Integer))
        Box2.Background = Background2
        Line27.Color = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Box2.InteriorLine = Line27
        Label6.Color = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(38, Byte), Integer))
        Label6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Label6.Hotspot = Hotspot7
        Label6.Truncation = Truncation12
        Box2.Label = Label6
        Line28.Color = System.Drawing.Color.Gray
        Box2.Line = Line28
        Box2.Position = Nothing
        Box2.Shadow = Shadow9
        Box2.Visible = True
        ChartArea2.TitleBox = Box2
        ChartArea2.XAxis = Axis1
        Line29.Color = System.Drawing.Color.LightGray
        AxisTick14.GridLine = Line29
        Line30.Length = 3
        AxisTick14.Line = Line30
        Axis4.DefaultTick = AxisTick14
        Axis4.LabelMarker = Nothing
        TimeIntervalAdvanced8.TimeSpan = System.TimeSpan.Parse("00:00:00")
        Axis4.MinorTimeIntervalAdvanced = TimeIntervalAdvanced8
        Axis4.ScaleRange = ScaleRange4
        Axis4.TickLabelSeparatorLine = Line31
        Axis4.TimeInterval = dotnetCHARTING.WinForms.TimeInterval.Seconds
        TimeIntervalAdvanced9.TimeSpan = System.TimeSpan.Parse("00:00:00")
        Axis4.TimeIntervalAdvanced = TimeIntervalAdvanced9
        Line32.Color = System.Drawing.Color.Red
        AxisTick15.GridLine = Line32
        Line33.Length = 3
        AxisTick15.Line = Line33
        Axis4.ZeroTick = AxisTick15
        ChartArea2.YAxis = Axis4
        Me.cht2FIntervalGraph1.VolumeArea = ChartArea2
        '
        'lblMinimum
        '
        Me.lblMinimum.AutoSize = True
        Me.lblMinimum.Location = New System.Drawing.Point(888, 305)
        Me.lblMinimum.Name = "lblMinimum"
        Me.lblMinimum.Size = New System.Drawing.Size(51, 13)
        Me.lblMinimum.TabIndex = 74
        Me.lblMinimum.Text = "Minimum:"
        '
        'lblMaximum
        '
        Me.lblMaximum.AutoSize = True
        Me.lblMaximum.Location = New System.Drawing.Point(888, 39)
        Me.lblMaximum.Name = "lblMaximum"
        Me.lblMaximum.Size = New System.Drawing.Size(54, 13)
        Me.lblMaximum.TabIndex = 73
        Me.lblMaximum.Text = "Maximum:"
        '
        'nudMaxY
        '
        Me.nudMaxY.DecimalPlaces = 2
        Me.nudMaxY.Location = New System.Drawing.Point(891, 55)
        Me.nudMaxY.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.nudMaxY.Name = "nudMaxY"
        Me.nudMaxY.Size = New System.Drawing.Size(60, 20)
        Me.nudMaxY.TabIndex = 72
        '
        'nudMinY
        '
        Me.nudMinY.DecimalPlaces = 2
        Me.nudMinY.Location = New System.Drawing.Point(891, 321)
        Me.nudMinY.Minimum = New Decimal(New Integer() {50, 0, 0, -2147483648})
        Me.nudMinY.Name = "nudMinY"
        Me.nudMinY.Size = New System.Drawing.Size(60, 20)
        Me.nudMinY.TabIndex = 71
        '
        'cmdResetZoom
        '
        Me.cmdResetZoom.Location = New System.Drawing.Point(885, 172)
        Me.cmdResetZoom.Name = "cmdResetZoom"
        Me.cmdResetZoom.Size = New System.Drawing.Size(66, 22)
        Me.cmdResetZoom.TabIndex = 70
        Me.cmdResetZoom.Text = "reset zoom"
        Me.cmdResetZoom.UseVisualStyleBackColor = True
        '
        'WindowUpdate
        '
        Me.WindowUpdate.Location = New System.Drawing.Point(409, 11)
        Me.WindowUpdate.Name = "WindowUpdate"
        Me.WindowUpdate.Size = New System.Drawing.Size(48, 21)
        Me.WindowUpdate.TabIndex = 69
        Me.WindowUpdate.Text = "update"
        Me.WindowUpdate.UseVisualStyleBackColor = True
        '
        'cmb2FIntervalGraph2
        '
        Me.cmb2FIntervalGraph2.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.cmb2FIntervalGraph2.FormattingEnabled = True
        Me.cmb2FIntervalGraph2.Location = New System.Drawing.Point(668, 11)
        Me.cmb2FIntervalGraph2.Name = "cmb2FIntervalGraph2"
        Me.cmb2FIntervalGraph2.Size = New System.Drawing.Size(120, 21)
        Me.cmb2FIntervalGraph2.TabIndex = 64
        '
        'cmb2FIntervalGraph1
        '
        Me.cmb2FIntervalGraph1.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.cmb2FIntervalGraph1.FormattingEnabled = True
        Me.cmb2FIntervalGraph1.Location = New System.Drawing.Point(107, 11)
        Me.cmb2FIntervalGraph1.Name = "cmb2FIntervalGraph1"
        Me.cmb2FIntervalGraph1.Size = New System.Drawing.Size(120, 21)
        Me.cmb2FIntervalGraph1.TabIndex = 63
        '
        'hsb2FIntervalGraph
        '
        Me.hsb2FIntervalGraph.LargeChange = 1
        Me.hsb2FIntervalGraph.Location = New System.Drawing.Point(3, 322)
        Me.hsb2FIntervalGraph.Name = "hsb2FIntervalGraph"
        Me.hsb2FIntervalGraph.Size = New System.Drawing.Size(876, 19)
        Me.hsb2FIntervalGraph.TabIndex = 76
        '
        'cht2FIntervalGraph2
        '
        Me.cht2FIntervalGraph2.Application = ""
        Me.cht2FIntervalGraph2.ApplicationDNC = ""
        Me.cht2FIntervalGraph2.Background.Color = System.Drawing.Color.White
        Background3.Color = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(238, Byte), Integer))
        ChartArea3.Background = Background3
        Line35.Color = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(59, Byte), Integer))
        SubValue4.Line = Line35
        Element4.DefaultSubValue = SubValue4
        Element4.Hotspot = Hotspot8
        LegendEntry7.Background = Background4
        Line36.Color = System.Drawing.Color.Empty
        LegendEntry7.DividerLine = Line36
        LegendEntry7.Hotspot = Hotspot9
        Element4.LegendEntry = LegendEntry7
        Element4.XAxisTick = Nothing
        Element4.YAxisTick = Nothing
        ChartArea3.DefaultElement = Element4
        Line37.Color = System.Drawing.Color.LightGray
        ChartArea3.InteriorLine = Line37
        Label7.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Label7.Hotspot = Hotspot10
        Label7.Truncation = Truncation13
        ChartArea3.Label = Label7
        Background5.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(219, Byte), Integer))
        LegendBox2.Background = Background5
        LegendBox2.CornerBottomRight = dotnetCHARTING.WinForms.BoxCorner.Square
        LegendEntry8.Background = Background6
        Line38.Color = System.Drawing.Color.Empty
        LegendEntry8.DividerLine = Line38
        LegendEntry8.Hotspot = Hotspot11
        Label8.Hotspot = Hotspot13
        Label8.Truncation = Truncation14
        LegendEntry8.LabelStyle = Label8
        LegendBox2.DefaultEntry = LegendEntry8
        LegendEntry9.Background = Background7
        Line39.Color = System.Drawing.Color.Gray
        LegendEntry9.DividerLine = Line39
        LegendEntry9.Hotspot = Hotspot14
        LegendEntry9.Name = "Name"
        LegendEntry9.SortOrder = -1
        LegendEntry9.Value = "Value"
        LegendEntry9.Visible = False
        LegendBox2.HeaderEntry = LegendEntry9
        Line40.Color = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        LegendBox2.InteriorLine = Line40
        LegendBox2.LabelStyle = Label8
        Line41.Color = System.Drawing.Color.Gray
        LegendBox2.Line = Line41
        LegendBox2.Padding = 4
        LegendBox2.Position = dotnetCHARTING.WinForms.LegendBoxPosition.Top
        LegendBox2.Shadow = Shadow10
        LegendBox2.Visible = True
        ChartArea3.LegendBox = LegendBox2
        Line42.Color = System.Drawing.Color.Gray
        ChartArea3.Line = Line42
        ChartArea3.Shadow = Shadow11
        ChartArea3.StartDateOfYear = New Date(0)
        Background8.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(219, Byte), Integer))
        Box3.Background = Background8
        Line43.Color = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Box3.InteriorLine = Line43
        Label9.Color = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(38, Byte), Integer))
        Label9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Label9.Hotspot = Hotspot15
        Label9.Truncation = Truncation2
        Box3.Label = Label9
        Line44.Color = System.Drawing.Color.Gray
        Box3.Line = Line44
        Box3.Position = Nothing
        Box3.Shadow = Shadow12
        Box3.Visible = True
        ChartArea3.TitleBox = Box3
        Line46.Color = System.Drawing.Color.LightGray
        AxisTick16.GridLine = Line46
        Line47.Length = 3
        AxisTick16.Line = Line47
        Axis5.DefaultTick = AxisTick16
        Axis5.LabelMarker = Nothing
        TimeIntervalAdvanced10.TimeSpan = System.TimeSpan.Parse("00:00:00")
        Axis5.MinorTimeIntervalAdvanced = TimeIntervalAdvanced10
        Axis5.ScaleRange = ScaleRange5
        Axis5.TickLabelSeparatorLine = Line48
        Axis5.TimeInterval = dotnetCHARTING.WinForms.TimeInterval.Seconds
        TimeIntervalAdvanced11.TimeSpan = System.TimeSpan.Parse("00:00:00")
        Axis5.TimeIntervalAdvanced = TimeIntervalAdvanced11
        Line49.Color = System.Drawing.Color.Red
        AxisTick2.GridLine = Line49
        Line50.Length = 3
        AxisTick2.Line = Line50
        Axis5.ZeroTick = AxisTick2
        ChartArea3.XAxis = Axis5
        Line51.Color = System.Drawing.Color.LightGray
        AxisTick3.GridLine = Line51
        Line52.Length = 3
        AxisTick3.Line = Line52
        Axis6.DefaultTick = AxisTick3
        Axis6.LabelMarker = Nothing
        Axis6.MinorTimeIntervalAdvanced = TimeIntervalAdvanced10
        Axis6.ScaleRange = ScaleRange6
        Axis6.TickLabelSeparatorLine = Line53
        Axis6.TimeInterval = dotnetCHARTING.WinForms.TimeInterval.Seconds
        TimeIntervalAdvanced12.TimeSpan = System.TimeSpan.Parse("00:00:00")
        Axis6.TimeIntervalAdvanced = TimeIntervalAdvanced12
        Line54.Color = System.Drawing.Color.Red
        AxisTick4.GridLine = Line54
        Line55.Length = 3
        AxisTick4.Line = Line55
        Axis6.ZeroTick = AxisTick4
        ChartArea3.YAxis = Axis6
        Me.cht2FIntervalGraph2.ChartArea = ChartArea3
        Me.cht2FIntervalGraph2.DataGrid = Nothing
        Line57.Color = System.Drawing.Color.LightGray
        AxisTick5.GridLine = Line57
        Line58.Length = 3
        AxisTick5.Line = Line58
        Axis7.DefaultTick = AxisTick5
        Axis7.LabelMarker = Nothing
        Axis7.MinorTimeIntervalAdvanced = TimeIntervalAdvanced10
        Axis7.ScaleRange = ScaleRange7
        Axis7.TickLabelSeparatorLine = Line59
        Axis7.TimeInterval = dotnetCHARTING.WinForms.TimeInterval.Seconds
        TimeIntervalAdvanced2.TimeSpan = System.TimeSpan.Parse("00:00:00")
        Axis7.TimeIntervalAdvanced = TimeIntervalAdvanced2
        Line60.Color = System.Drawing.Color.Red
        AxisTick6.GridLine = Line60
        Line61.Length = 3
        AxisTick6.Line = Line61
        Axis7.ZeroTick = AxisTick6
        Me.cht2FIntervalGraph2.DefaultAxis = Axis7
        Me.cht2FIntervalGraph2.DefaultCultureName = ""
        SubValue5.Line = Line62
        Element5.DefaultSubValue = SubValue5
        Element5.Hotspot = Hotspot16
        LegendEntry10.Background = Background9
        Line63.Color = System.Drawing.Color.Empty
        LegendEntry10.DividerLine = Line63
        LegendEntry10.Hotspot = Hotspot17
        Element5.LegendEntry = LegendEntry10
        SmartLabel2.Color = System.Drawing.Color.Empty
        SmartLabel2.Hotspot = Hotspot18
        SmartLabel2.Line = Line64
        SmartLabel2.Truncation = Truncation3
        Element5.SmartLabel = SmartLabel2
        Element5.XAxisTick = Nothing
        Element5.YAxisTick = Nothing
        Me.cht2FIntervalGraph2.DefaultElement = Element5
        Me.cht2FIntervalGraph2.DefaultShadow = Shadow2
        Me.cht2FIntervalGraph2.FunnelNozzleWidthPercentage = 35
        Me.cht2FIntervalGraph2.Location = New System.Drawing.Point(449, 39)
        Me.cht2FIntervalGraph2.Name = "cht2FIntervalGraph2"
        Me.cht2FIntervalGraph2.NoDataLabel.Hotspot = Hotspot19
        Me.cht2FIntervalGraph2.NoDataLabel.Text = "No Data"
        Me.cht2FIntervalGraph2.NoDataLabel.Truncation = Truncation4
        Me.cht2FIntervalGraph2.Palette = New System.Drawing.Color() {System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(99, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(206, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(132, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(206, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(132, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(132, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(132, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(206, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(156, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(206, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(156, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(206, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(156, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(148, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(148, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(99, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(99, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(99, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(156, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(132, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(132, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(132, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(198, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(132, Byte), Integer))}
        Me.cht2FIntervalGraph2.Size = New System.Drawing.Size(430, 287)
        Me.cht2FIntervalGraph2.SmartLabelLine = Line64
        Me.cht2FIntervalGraph2.SmartPaletteAutoSync = False
        Me.cht2FIntervalGraph2.StartDateOfYear = New Date(0)
        Me.cht2FIntervalGraph2.TabIndex = 77
        Me.cht2FIntervalGraph2.TempDirectory = "C:\Dokumente und Einstellungen\Benutzer\Lokale Einstellungen\Temp\"
        Me.cht2FIntervalGraph2.ToolTipTemplate = ""
        Background10.Color = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(238, Byte), Integer))
        ChartArea4.Background = Background10
        SubValue6.Line = Line65
        Element6.DefaultSubValue = SubValue6
        Element6.Hotspot = Hotspot20
        LegendEntry2.Background = Background11
        Line66.Color = System.Drawing.Color.Empty
        LegendEntry2.DividerLine = Line66
        LegendEntry2.Hotspot = Hotspot21
        Element6.LegendEntry = LegendEntry2
        Element6.XAxisTick = Nothing
        Element6.YAxisTick = Nothing
        ChartArea4.DefaultElement = Element6
        Line68.Color = System.Drawing.Color.LightGray
        ChartArea4.InteriorLine = Line68
        Label10.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Label10.Hotspot = Hotspot22
        Label10.Truncation = Truncation5
        ChartArea4.Label = Label10
        ChartArea4.LegendBox = Nothing
        Line69.Color = System.Drawing.Color.Gray
        ChartArea4.Line = Line69
        ChartArea4.Shadow = Shadow3
        ChartArea4.StartDateOfYear = New Date(0)
        Background13.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(219, Byte), Integer))
        Box4.Background = Background13
        Line70.Color = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Box4.InteriorLine = Line70
        Label2.Color = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(38, Byte), Integer))
        Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Label2.Hotspot = Hotspot24
        Label2.Truncation = Truncation6
        Box4.Label = Label2
        Line71.Color = System.Drawing.Color.Gray
        Box4.Line = Line71
        Box4.Position = Nothing
        Box4.Shadow = Shadow4
        Box4.Visible = True
        ChartArea4.TitleBox = Box4
        ChartArea4.XAxis = Axis5
        Line72.Color = System.Drawing.Color.LightGray
        AxisTick7.GridLine = Line72
        Line73.Length = 3
        AxisTick7.Line = Line73
        Axis8.DefaultTick = AxisTick7
        Axis8.LabelMarker = Nothing
        TimeIntervalAdvanced3.TimeSpan = System.TimeSpan.Parse("00:00:00")
        Axis8.MinorTimeIntervalAdvanced = TimeIntervalAdvanced3
        Axis8.ScaleRange = ScaleRange8
        Axis8.TickLabelSeparatorLine = Line74
        Axis8.TimeInterval = dotnetCHARTING.WinForms.TimeInterval.Seconds
        TimeIntervalAdvanced4.TimeSpan = System.TimeSpan.Parse("00:00:00")
        Axis8.TimeIntervalAdvanced = TimeIntervalAdvanced4
        Line75.Color = System.Drawing.Color.Red
        AxisTick8.GridLine = Line75
        Line76.Length = 3
        AxisTick8.Line = Line76
        Axis8.ZeroTick = AxisTick8
        ChartArea4.YAxis = Axis8
        Me.cht2FIntervalGraph2.VolumeArea = ChartArea4
        '
        'frm2FIntervalgraph
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(955, 353)
        Me.Controls.Add(Me.hsb2FIntervalGraph)
        Me.Controls.Add(Me.cht2FIntervalGraph1)
        Me.Controls.Add(Me.lblMinimum)
        Me.Controls.Add(Me.lblMaximum)
        Me.Controls.Add(Me.nudMaxY)
        Me.Controls.Add(Me.nudMinY)
        Me.Controls.Add(Me.cmdResetZoom)
        Me.Controls.Add(Me.WindowUpdate)
        Me.Controls.Add(Me.cmb2FIntervalGraph2)
        Me.Controls.Add(Me.cmb2FIntervalGraph1)
        Me.Controls.Add(Me.cht2FIntervalGraph2)
        Me.Icon = CType(ComponentResourceManager.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm2FIntervalgraph"
        Me.ShowIcon = False
        Me.Text = "Two Future Referenced Gap Graph"
        CType(Me.cht2FIntervalGraph1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMaxY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMinY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cht2FIntervalGraph2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cht2FIntervalGraph1 As dotnetCHARTING.WinForms.Chart
    Friend WithEvents lblMinimum As System.Windows.Forms.Label
    Friend WithEvents lblMaximum As System.Windows.Forms.Label
    Friend WithEvents nudMaxY As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudMinY As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmdResetZoom As System.Windows.Forms.Button
    Friend WithEvents WindowUpdate As System.Windows.Forms.Button
    Friend WithEvents cmb2FIntervalGraph2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb2FIntervalGraph1 As System.Windows.Forms.ComboBox
    Friend WithEvents hsb2FIntervalGraph As System.Windows.Forms.HScrollBar
    Friend WithEvents cht2FIntervalGraph2 As dotnetCHARTING.WinForms.Chart
End Class
