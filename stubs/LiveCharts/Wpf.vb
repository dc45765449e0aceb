' Stands in for the LiveCharts chart library's LiveCharts.Wpf namespace (outside library, not
' served here): the series and axis types. The library draws with WPF, which Mono lacks; the
' properties that take WPF values (brushes, geometries, flow direction) are kept as plain Object
' and are not drawn.
Namespace LiveCharts.Wpf

    Public Class Axis
        Public Property Title As String
        Public Property Labels As IList(Of String)
        Public Property LabelsRotation As Double
        Public Property LabelFormatter As Func(Of Double, String)
        Public Property MinValue As Double = Double.NaN
        Public Property MaxValue As Double = Double.NaN
    End Class

    ''' <summary>What every series has: a title, values and how they look.</summary>
    Public MustInherit Class Series
        Public Property Title As String
        Public Property Values As IChartValues
        Public Property DataLabels As Boolean
        Public Property LabelPoint As Func(Of ChartPoint, String)
        Public Property Fill As Object
        Public Property Stroke As Object
        Public Property FlowDirection As Object
    End Class

    Public Class LineSeries
        Inherits Series
        Public Property PointGeometry As Object
    End Class

    Public Class ColumnSeries
        Inherits Series
        Public Property ColumnPadding As Double
        Public Property MaxColumnWidth As Double
    End Class

    Public Class RowSeries
        Inherits Series
    End Class

    Public Class StackedRowSeries
        Inherits Series
    End Class

    Public Class PieSeries
        Inherits Series
    End Class

    ''' <summary>Point marker shapes; only their names are kept.</summary>
    Public NotInheritable Class DefaultGeometries
        Public Shared ReadOnly Property Circle As Object = "Circle"
        Public Shared ReadOnly Property Square As Object = "Square"
        Public Shared ReadOnly Property Diamond As Object = "Diamond"
        Public Shared ReadOnly Property Triangle As Object = "Triangle"
        Public Shared ReadOnly Property Cross As Object = "Cross"
    End Class

End Namespace
