' Stand-in for the chart library that cannot be had here: the data the graph forms hand to a chart.
' A SeriesCollection holds series, a series holds elements in X order, an element holds one Y value.

Public Class ElementMarker
    Public Property Color As Color
    Public Property Type As ElementMarkerType
    Public Property Size As Integer = 6
    Public Property Visible As Boolean
End Class

Public Class Element
    ''' <summary>The X label under this element, e.g. "L 3".</summary>
    Public Property Name As String = ""
    Public Property YValue As Double
    ''' <summary>Overrides the series' colour for this element when set.</summary>
    Public Property Color As Color
    Public ReadOnly Property Marker As New ElementMarker
    Public Property LabelTemplate As String
    Public Property DefaultSubValue As SubValue
    Public Property Hotspot As Hotspot
    Public Property LegendEntry As LegendEntry
    Public Property SmartLabel As SmartLabel
    Public Property XAxisTick As AxisTick
    Public Property YAxisTick As AxisTick
End Class

Public Class ElementCollection
    Friend ReadOnly Items As New List(Of Element)

    Public Sub Add(ByVal element As Element)
        Items.Add(element)
    End Sub
End Class

Public Class Series
    ''' <summary>Shown in the legend.</summary>
    Public Property Name As String = ""
    ''' <summary>Its Color is the line colour, its Marker the look of the points.</summary>
    Public ReadOnly Property DefaultElement As New Element
    Public ReadOnly Property Elements As New ElementCollection
    Public Property Type As SeriesType
    Public ReadOnly Property Line As New Line
End Class

Public Class SeriesCollection
    Friend ReadOnly Items As New List(Of Series)

    Public Sub Add(ByVal series As Series)
        Items.Add(series)
    End Sub

    Public Sub Add(ByVal seriesCollection As SeriesCollection)
        Items.AddRange(seriesCollection.Items)
    End Sub

    Public Sub Clear()
        Items.Clear()
    End Sub
End Class
