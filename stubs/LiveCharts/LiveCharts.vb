' Stands in for the LiveCharts chart library's core namespace LiveCharts (outside library, not
' served here): the value, point and series collections and the legend and zoom settings.
Imports System.Collections.ObjectModel

Namespace LiveCharts

    Public Enum LegendLocation
        None = 0
        Top
        Bottom
        Left
        Right
    End Enum

    Public Enum ZoomingOptions
        None = 0
        X
        Y
        Xy
    End Enum

    ''' <summary>The values of one series.</summary>
    Public Interface IChartValues
        Inherits IList
    End Interface

    Public Class ChartValues(Of T)
        Inherits ObservableCollection(Of T)
        Implements IChartValues

        Public Sub New()
        End Sub

        Public Sub New(values As IEnumerable(Of T))
            MyBase.New(values)
        End Sub
    End Class

    ''' <summary>One value of a series, as handed to labels and click handlers.</summary>
    Public Class ChartPoint
        Public Property X As Double
        Public Property Y As Double
        Public Property Key As Integer
        ''' <summary>The point's share of its chart's total, from 0 to 1 (pie charts).</summary>
        Public Property Participation As Double
        Public Property SeriesView As LiveCharts.Wpf.Series
    End Class

    Public Class SeriesCollection
        Inherits ObservableCollection(Of LiveCharts.Wpf.Series)
    End Class

    Public Class AxesCollection
        Inherits ObservableCollection(Of LiveCharts.Wpf.Axis)
    End Class

End Namespace
