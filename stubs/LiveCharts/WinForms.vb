' Stands in for the LiveCharts chart library's LiveCharts.WinForms controls (outside library, not
' served here). The library renders with WPF, which Mono lacks, so these controls keep their series
' and axes and draw each series as a line of text: its title and its values (a pie adds each
' value's share). Clicking a pie line raises DataClick with that series' point.
Imports System.Collections.Specialized
Imports LiveCharts.Wpf

Namespace LiveCharts.WinForms

    Public MustInherit Class ChartBase
        Inherits System.Windows.Forms.Control

        Private _series As SeriesCollection
        Private ReadOnly _lines As New List(Of Tuple(Of RectangleF, ChartPoint))

        Protected Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
            Series = New SeriesCollection
            AddHandler AxisX.CollectionChanged, AddressOf OnContentChanged
            AddHandler AxisY.CollectionChanged, AddressOf OnContentChanged
        End Sub

        Public ReadOnly Property AxisX As New AxesCollection
        Public ReadOnly Property AxisY As New AxesCollection
        Public Property LegendLocation As LegendLocation

        Public Property Series As SeriesCollection
            Get
                Return _series
            End Get
            Set(value As SeriesCollection)
                If _series IsNot Nothing Then RemoveHandler _series.CollectionChanged, AddressOf OnContentChanged
                _series = If(value, New SeriesCollection)
                AddHandler _series.CollectionChanged, AddressOf OnContentChanged
                Invalidate()
            End Set
        End Property

        Private Sub OnContentChanged(sender As Object, e As NotifyCollectionChangedEventArgs)
            Invalidate()
        End Sub

        ''' <summary>The points of one series, with each value's share of the chart's total.</summary>
        Protected Function PointsOf(s As Series, total As Double) As List(Of ChartPoint)
            Dim points As New List(Of ChartPoint)
            If s.Values Is Nothing Then Return points
            Dim i = 0
            For Each v In s.Values
                Dim y = Convert.ToDouble(v)
                points.Add(New ChartPoint With {.X = i, .Y = y, .Key = i, .SeriesView = s,
                                                .Participation = If(total = 0, 0, y / total)})
                i += 1
            Next
            Return points
        End Function

        ''' <summary>The text line drawn for one series.</summary>
        Protected MustOverride Function LineOf(s As Series, points As List(Of ChartPoint)) As String

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            _lines.Clear()
            Dim total As Double = 0
            For Each s In Series
                If s.Values Is Nothing Then Continue For
                For Each v In s.Values
                    total += Convert.ToDouble(v)
                Next
            Next
            Dim y As Single = 4
            Dim lineHeight = Font.GetHeight(e.Graphics) + 2
            Using b As New SolidBrush(ForeColor)
                Dim header = String.Join(" / ", AxisX.Concat(AxisY).Select(Function(a) a.Title).Where(Function(t) Not String.IsNullOrEmpty(t)))
                If header <> "" Then
                    e.Graphics.DrawString(header, Font, b, 4, y)
                    y += lineHeight
                End If
                For Each s In Series
                    Dim points = PointsOf(s, total)
                    e.Graphics.DrawString(LineOf(s, points), Font, b, 4, y)
                    _lines.Add(Tuple.Create(New RectangleF(0, y, Width, lineHeight), points.FirstOrDefault()))
                    y += lineHeight
                Next
            End Using
        End Sub

        ''' <summary>The first point of the series drawn at this place, or Nothing.</summary>
        Protected Function PointAt(p As Point) As ChartPoint
            For Each line In _lines
                If line.Item1.Contains(p) Then Return line.Item2
            Next
            Return Nothing
        End Function

        ''' <summary>A point's text: the series' own label when it has one, else the value.</summary>
        Protected Shared Function LabelOf(s As Series, p As ChartPoint) As String
            If s.LabelPoint IsNot Nothing Then Return s.LabelPoint(p)
            Return p.Y.ToString()
        End Function
    End Class

    Public Class CartesianChart
        Inherits ChartBase

        Public Property Zoom As ZoomingOptions

        Protected Overrides Function LineOf(s As Series, points As List(Of ChartPoint)) As String
            Dim labels = If(AxisX.FirstOrDefault()?.Labels, AxisY.FirstOrDefault()?.Labels)
            Dim formatter = AxisY.FirstOrDefault()?.LabelFormatter
            Dim parts = points.Select(Function(p)
                                          Dim text = If(formatter IsNot Nothing, formatter(p.Y), LabelOf(s, p))
                                          If labels IsNot Nothing AndAlso p.Key < labels.Count Then Return labels(p.Key) & " " & text
                                          Return text
                                      End Function)
            Return s.Title & ": " & String.Join(", ", parts)
        End Function
    End Class

    Public Class PieChart
        Inherits ChartBase

        Public Property InnerRadius As Double

        Public Event DataClick(sender As Object, chartPoint As ChartPoint)

        Protected Overrides Function LineOf(s As Series, points As List(Of ChartPoint)) As String
            Return s.Title & ": " & String.Join(", ", points.Select(Function(p) If(s.LabelPoint IsNot Nothing, LabelOf(s, p), String.Format("{0} ({1:P})", p.Y, p.Participation))))
        End Function

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            Dim point = PointAt(e.Location)
            If point IsNot Nothing Then RaiseEvent DataClick(Me, point)
        End Sub
    End Class

End Namespace
