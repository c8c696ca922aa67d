' Stand-in for the chart library that cannot be had here: a chart axis. The chart tells each axis
' where it drew the plot and over which range, so the axis can turn a pixel back into a value.

Public Class Axis
    Private _minimum As Double = 0
    Private _maximum As Double = 20
    ''' <summary>True once the program has set Minimum or Maximum; till then the chart fits the data.</summary>
    Friend MinimumSet, MaximumSet As Boolean

    ' The last drawing: plot rectangle in client pixels, its value range and the number of X slots.
    Friend Plot As Rectangle
    Friend Low, High As Double
    Friend Slots As Integer

    ''' <summary>Lowest value shown. Until set it reads 0, a value inside every form's up-down range.</summary>
    Public Property Minimum As Double
        Get
            Return _minimum
        End Get
        Set(ByVal value As Double)
            _minimum = value
            MinimumSet = True
        End Set
    End Property

    ''' <summary>Highest value shown. Until set it reads 20, a value inside every form's up-down range.</summary>
    Public Property Maximum As Double
        Get
            Return _maximum
        End Get
        Set(ByVal value As Double)
            _maximum = value
            MaximumSet = True
        End Set
    End Property

    Public ReadOnly Property Markers As New List(Of AxisMarker)
    Public ReadOnly Property TimeScaleLabels As New TimeScaleLabelInfo
    Public Property DefaultTick As New AxisTick
    Public Property ZeroTick As New AxisTick
    Public Property Orientation As Orientation
    Public Property LabelMarker As AxisMarker
    Public Property MinorTimeIntervalAdvanced As TimeIntervalAdvanced
    Public Property TimeIntervalAdvanced As TimeIntervalAdvanced
    Public Property ScaleRange As ScaleRange
    Public Property TickLabelSeparatorLine As Line
    Public Property TimeInterval As TimeInterval

    ''' <summary>
    ''' The Y value at the point "x,y" (client pixels) of the last drawing, or Nothing off the plot.
    ''' </summary>
    Public Function GetValueAtY(ByVal location As String) As Object
        Dim p As Point = PointOnPlot(location)
        If p.IsEmpty Then Return Nothing
        Return High - (p.Y - Plot.Top) * (High - Low) / Plot.Height
    End Function

    ''' <summary>
    ''' The X position at the point "x,y" in element numbers (1 is the first element's slot centre),
    ''' or Nothing off the plot.
    ''' </summary>
    Public Function GetValueAtX(ByVal location As String) As Object
        Dim p As Point = PointOnPlot(location)
        If p.IsEmpty Then Return Nothing
        Return (p.X - Plot.Left) * Slots / Plot.Width + 0.5
    End Function

    Private Function PointOnPlot(ByVal location As String) As Point
        Dim parts() As String = location.Split(","c)
        Dim p As New Point(CInt(parts(0)), CInt(parts(1)))
        If Plot.Width <= 0 OrElse Plot.Height <= 0 OrElse Not Plot.Contains(p) Then Return Point.Empty
        ' Point.Empty marks "off the plot"; the plot never holds (0,0) since it has margins.
        Return p
    End Function
End Class
