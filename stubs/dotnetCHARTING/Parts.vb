' Stand-in for the chart library that cannot be had here: the settings objects that the graph forms
' and their designers fill in. Only the chart's and the chart area's Background, ChartArea.Label,
' LegendBox.Visible and the default series' Line.Width are read by the drawing; the rest are kept as
' they are set.

Public Class Hotspot
End Class

Public Class Truncation
End Class

Public Class Shadow
End Class

Public Class ScaleRange
End Class

''' <summary>
''' AxisMarker has no members in this stub, so a marker here holds no value, label or colour, unlike
''' the library's AxisMarker, which holds them.
''' </summary>
Public Class AxisMarker
End Class

Public Class Background
    Public Property Color As Color
End Class

Public Class Line
    Public Property Color As Color
    Public Property Length As Integer
    Public Property Width As Integer
End Class

Public Class Label
    Public Property Color As Color
    Public Property Font As Font
    Public Property Hotspot As Hotspot
    Public Property Truncation As Truncation
    Public Property Text As String = ""
End Class

Public Class SubValue
    Public Property Line As Line
End Class

Public Class SmartLabel
    Public Property Color As Color
    Public Property Hotspot As Hotspot
    Public Property Line As Line
    Public Property Truncation As Truncation
End Class

Public Class TimeIntervalAdvanced
    Public Property TimeSpan As TimeSpan
End Class

Public Class AxisTick
    Public Property GridLine As Line
    Public Property Line As Line
    Public Property Label As New Label
End Class

Public Class LegendEntry
    Public Property Background As Background
    Public Property DividerLine As Line
    Public Property Hotspot As Hotspot
    Public Property LabelStyle As Label
    Public Property Name As String
    Public Property Value As String
    Public Property SortOrder As Integer
    Public Property Visible As Boolean
End Class

Public Class LegendBox
    Public Property Background As Background
    Public Property CornerBottomRight As BoxCorner
    Public Property DefaultEntry As LegendEntry
    Public Property HeaderEntry As LegendEntry
    Public Property InteriorLine As Line
    Public Property Line As Line
    Public Property LabelStyle As Label
    Public Property Padding As Integer
    Public Property Position As LegendBoxPosition
    Public Property Shadow As Shadow
    Public Property Visible As Boolean
    Public Property Template As String
    Public Property Orientation As Orientation
End Class

Public Class Box
    Public Property Background As Background
    Public Property InteriorLine As Line
    Public Property Label As Label
    Public Property Line As Line
    Public Property Position As Object
    Public Property Shadow As Shadow
    Public Property Visible As Boolean
End Class

Public Class ChartArea
    Public Property Background As New Background
    Public Property DefaultElement As Element
    Public Property InteriorLine As Line
    Public Property Line As Line
    Public Property Label As New Label
    Public Property LegendBox As New LegendBox
    Public Property Shadow As Shadow
    Public Property StartDateOfYear As Date
    Public Property TitleBox As Box
    Public Property XAxis As New Axis
    Public Property YAxis As New Axis
End Class

''' <summary>Holds the layout mode of Chart.ChartAreaLayout.</summary>
Public Class ChartAreaLayout
    Public Property Mode As ChartAreaLayoutMode
End Class

''' <summary>Holds the time label settings of Axis.TimeScaleLabels.</summary>
Public Class TimeScaleLabelInfo
    Public Property RangeMode As TimeScaleLabelRangeMode
    Public Property Mode As TimeScaleLabelMode
    Public ReadOnly Property DayTick As New AxisTick
End Class
