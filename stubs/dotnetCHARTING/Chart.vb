' Stand-in for the chart library that cannot be had here: the chart control of the graph forms.
' It draws each series as a line through its elements' Y values, with markers, X labels, Y scale,
' title and legend. No licence key is accepted: every chart carries an "unlicensed" caption.

Public Class Chart
    Inherits UserControl
    Implements ComponentModel.ISupportInitialize

    Private Const Unlicensed As String = "Unlicensed chart"

    ''' <summary>The licence key. It is never checked and never accepted: the caption stays.</summary>
    Public Property Application As String
    Public Property ApplicationDNC As String
    Public Property DefaultCultureName As String
    Public Property ToolTipTemplate As String
    Public Property TempDirectory As String
    Public ReadOnly Property Background As New Background With {.Color = Color.White}
    Public Property ChartArea As New ChartArea
    Public Property VolumeArea As ChartArea
    Public Property DefaultAxis As Axis
    Public Property DefaultElement As New Element
    Public Property DefaultShadow As Shadow
    Public Property SmartLabelLine As Line
    Public Property DataGrid As Object
    Public Property FunnelNozzleWidthPercentage As Integer
    Public Property Palette As Color()
    Public Property SmartPaletteAutoSync As Boolean
    Public Property StartDateOfYear As Date
    Public ReadOnly Property NoDataLabel As New Label
    Public Property Type As ChartType
    Public Property Use3D As Boolean
    Public Property ChartAreaSpacing As Integer
    Public ReadOnly Property ChartAreaLayout As New ChartAreaLayout
    Public ReadOnly Property DefaultSeries As New Series
    Public ReadOnly Property SeriesCollection As New SeriesCollection

    Public Sub New()
        DoubleBuffered = True
        ResizeRedraw = True
    End Sub

    Public ReadOnly Property XAxis As Axis
        Get
            Return ChartArea.XAxis
        End Get
    End Property

    Public ReadOnly Property YAxis As Axis
        Get
            Return ChartArea.YAxis
        End Get
    End Property

    Public ReadOnly Property LegendBox As LegendBox
        Get
            Return ChartArea.LegendBox
        End Get
    End Property

    ''' <summary>Draws the chart again at once.</summary>
    Public Sub RefreshChart()
        Refresh()
    End Sub

    Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim g As Graphics = e.Graphics
        Dim series As List(Of Series) = SeriesCollection.Items
        Dim font As Font = If(ChartArea.Label.Font, Me.Font)
        Dim rowHeight As Integer = font.Height + 4
        Dim showLegend As Boolean = LegendBox IsNot Nothing AndAlso LegendBox.Visible AndAlso series.Count > 0

        g.Clear(If(Background.Color.IsEmpty, Color.White, Background.Color))
        g.DrawString(Unlicensed, font, Brushes.Red, 4, 4)
        Dim titleWidth As Single = g.MeasureString(ChartArea.Label.Text, font).Width
        g.DrawString(ChartArea.Label.Text, font, Brushes.Black, (ClientSize.Width - titleWidth) / 2, 4)

        ' Plot rectangle: room for the Y scale on the left, title above, X labels and legend below.
        Dim plot As New Rectangle(55, rowHeight + 6, ClientSize.Width - 70, ClientSize.Height - 3 * rowHeight - 10)
        If showLegend Then plot.Height -= rowHeight
        If plot.Width < 10 OrElse plot.Height < 10 Then Return

        ' Y range: the axis' own limits once set, else the data's.
        Dim slots As Integer = 0
        Dim low As Double = Double.MaxValue, high As Double = Double.MinValue
        For Each s As Series In series
            slots = Math.Max(slots, s.Elements.Items.Count)
            For Each el As Element In s.Elements.Items
                low = Math.Min(low, el.YValue)
                high = Math.Max(high, el.YValue)
            Next
        Next
        If low > high Then low = YAxis.Minimum : high = YAxis.Maximum
        If YAxis.MinimumSet Then low = YAxis.Minimum
        If YAxis.MaximumSet Then high = YAxis.Maximum
        If high <= low Then high = low + 1
        slots = Math.Max(slots, 1)

        For Each axis As Axis In {XAxis, YAxis}
            axis.Plot = plot : axis.Low = low : axis.High = high : axis.Slots = slots
        Next

        Dim area As Color = ChartArea.Background.Color
        Using b As New SolidBrush(If(area.IsEmpty, Color.White, area))
            g.FillRectangle(b, plot)
        End Using

        ' Y scale: five steps with grid lines.
        For i As Integer = 0 To 5
            Dim value As Double = low + (high - low) * i / 5
            Dim y As Single = YPixel(value)
            g.DrawLine(Pens.LightGray, plot.Left, y, plot.Right, y)
            Dim text As String = value.ToString("0.##")
            g.DrawString(text, font, Brushes.Black, plot.Left - g.MeasureString(text, font).Width - 3, y - font.Height / 2)
        Next
        g.DrawRectangle(Pens.Gray, plot)

        ' X labels from the longest series' element names, thinned out so that they don't overlap.
        Dim longest As Series = Nothing
        For Each s As Series In series
            If longest Is Nothing OrElse s.Elements.Items.Count > longest.Elements.Items.Count Then longest = s
        Next
        If longest IsNot Nothing Then
            Dim every As Integer = 1
            While every * plot.Width / slots < g.MeasureString("L 00", font).Width + 6
                every += 1
            End While
            For i As Integer = 0 To longest.Elements.Items.Count - 1 Step every
                Dim text As String = longest.Elements.Items(i).Name
                g.DrawString(text, font, Brushes.Black, XPixel(i) - g.MeasureString(text, font).Width / 2, plot.Bottom + 3)
            Next
        End If

        ' The series, clipped to the plot.
        Dim width As Integer = Math.Max(1, DefaultSeries.Line.Width)
        g.SetClip(plot)
        For n As Integer = 0 To series.Count - 1
            Dim s As Series = series(n)
            Dim items As List(Of Element) = s.Elements.Items
            For i As Integer = 0 To items.Count - 1
                Dim colour As Color = ElementColour(s, items(i), n)
                Dim x As Single = XPixel(i), y As Single = YPixel(items(i).YValue)
                If i > 0 Then
                    Using pen As New Pen(colour, width)
                        g.DrawLine(pen, XPixel(i - 1), YPixel(items(i - 1).YValue), x, y)
                    End Using
                End If
                If DefaultElement.Marker.Visible Then
                    Dim marker As ElementMarker = s.DefaultElement.Marker
                    Dim size As Integer = Math.Max(2, marker.Size)
                    Using b As New SolidBrush(If(marker.Color.IsEmpty, colour, marker.Color))
                        g.FillEllipse(b, x - size / 2.0F, y - size / 2.0F, size, size)
                    End Using
                End If
            Next
        Next
        g.ResetClip()

        ' Legend: one swatch and name per series in a row below the X labels.
        If showLegend Then
            Dim x As Single = plot.Left
            Dim y As Single = plot.Bottom + rowHeight + 4
            For n As Integer = 0 To series.Count - 1
                Using b As New SolidBrush(ElementColour(series(n), series(n).DefaultElement, n))
                    g.FillRectangle(b, x, y + 3, 10, 10)
                End Using
                g.DrawString(series(n).Name, font, Brushes.Black, x + 13, y)
                x += 13 + g.MeasureString(series(n).Name, font).Width + 10
            Next
        End If
    End Sub

    ''' <summary>The element's own colour, else its series' colour, else one from the palette.</summary>
    Private Function ElementColour(ByVal s As Series, ByVal el As Element, ByVal index As Integer) As Color
        If Not el.Color.IsEmpty Then Return el.Color
        If Not s.DefaultElement.Color.IsEmpty Then Return s.DefaultElement.Color
        If Palette IsNot Nothing AndAlso Palette.Length > 0 Then Return Palette(index Mod Palette.Length)
        Return Color.Black
    End Function

    Private Function XPixel(ByVal index As Integer) As Single
        Dim a As Axis = XAxis
        Return CSng(a.Plot.Left + (index + 0.5) * a.Plot.Width / a.Slots)
    End Function

    Private Function YPixel(ByVal value As Double) As Single
        Dim a As Axis = YAxis
        ' Clamped far outside the plot so that GDI+ gets no overflowing coordinates.
        Dim y As Double = a.Plot.Top + (a.High - value) * a.Plot.Height / (a.High - a.Low)
        Return CSng(Math.Max(-10000, Math.Min(10000, y)))
    End Function
End Class
