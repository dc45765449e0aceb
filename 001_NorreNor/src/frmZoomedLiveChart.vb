''' <summary>
''' Holds a form that shows one dashboard chart at a fixed larger size, configured from properties
''' the caller sets before showing it. On Load, the series-type filter picks a branch and the
''' yearly/monthly filter picks a layout within it. The form then copies chart type, Y column, Y
''' label, series type and row/money flags onto the embedded chart control and calls Bind with the
''' caller's data list and a title. The properties must be set before the form loads, because Load
''' reads them only once.
''' </summary>
Public Class frmZoomedLiveChart

    ''' <summary>
    ''' Defaults to Default_DefaultSplitLine_Except3, so a caller that never sets the filter falls
    ''' through to the last branch of Load.
    ''' </summary>
    Private _SeriesTypeFilter As Common.Globals.SeriesType_V2 = Common.Globals.SeriesType_V2.Default_DefaultSplitLine_Except3
    Public Property LC_SeriesTypeFilter As Common.Globals.SeriesType_V2
        Get
            Return _SeriesTypeFilter
        End Get
        Set(value As Common.Globals.SeriesType_V2)
            _SeriesTypeFilter = value
        End Set
    End Property

    ''' <summary>
    ''' Data passed unchanged to the chart's Bind in every branch; the form does not read it itself.
    ''' </summary>
    Public Property lstDashboard_Sended As Common.SerializableList(Of Common.DashBoardData_V2)

    Private _IsYearlyDataFilter As Common.Globals.enmIsYealyData = Common.Globals.enmIsYealyData.No
    Public Property LC_IsYearlyDataFilter As Common.Globals.YColumnType
        Get
            Return _IsYearlyDataFilter
        End Get
        Set(value As Common.Globals.YColumnType)
            _IsYearlyDataFilter = value
        End Set
    End Property

    ''' <summary>
    ''' Becomes the screen name and, in most yearly layouts, the title passed to Bind.
    ''' </summary>
    Public Property strHeaderName As String

    ''' <summary>
    ''' When the series filter matches none of the five branches, only ShowEnlarge is set and Bind
    ''' is never called, so the chart stays empty.
    ''' </summary>
    Private Sub frmZoomedLiveChart_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.ClientSize = New Size(953, 456)
        strSetScreenName = strHeaderName
        ' The enlarge button is hidden because this form already is the enlarged view.
        UC_LiveChart_V11.ShowEnlarge = False
        If LC_SeriesTypeFilter = Common.Globals.SeriesType_V2.Financial_AllinOneChart Then
            UC_LiveChart_V11.LC_SeriesTypeFilter = Common.Globals.SeriesType_V2.Financial_AllinOneChart
            ' The first three branches test for Yearly, so any other value takes the monthly pie
            ' layout; the last two branches test for Monthly instead, so any other value takes the
            ' yearly bar layout.
            If LC_IsYearlyDataFilter = Common.Globals.YColumnType.Yearly Then
                UC_LiveChart_V11.LC_IgnoreFirstRow = 1
                UC_LiveChart_V11.LC_ChartTypeFilter = Common.Globals.MyChartType.BarChart
                UC_LiveChart_V11.LC_YColumnFilter = Common.Globals.YColumnType.Yearly
                UC_LiveChart_V11.LC_YNameFilter = "Month"
            Else
                UC_LiveChart_V11.LC_ChartTypeFilter = Common.Globals.MyChartType.PieChart
                UC_LiveChart_V11.LC_YNameFilter = "Year"
                UC_LiveChart_V11.LC_YColumnFilter = Common.Globals.YColumnType.Monthly
                UC_LiveChart_V11.LC_IsYearlyDataFilter = Common.Globals.YColumnType.Monthly
                UC_LiveChart_V11.LC_IgnoreFirstRow = 1
            End If
            UC_LiveChart_V11.ShowSwitch = False
            ' Unlike the other branches, this one binds with a fixed title rather than
            ' strHeaderName.
            UC_LiveChart_V11.Bind(lstDashboard_Sended, "القضايا المغلقة و السارية")

        ElseIf LC_SeriesTypeFilter = Common.Globals.SeriesType_V2.AllinOneChart Or LC_SeriesTypeFilter = Common.Globals.SeriesType_V2.AllinOneChartNonMoney Then
            If LC_IsYearlyDataFilter = Common.Globals.YColumnType.Yearly Then
                ' The chart-type switch is shown only in this branch; every other branch either
                ' hides it or leaves it as the control set it.
                UC_LiveChart_V11.ShowSwitch = True
                UC_LiveChart_V11.ShowEnlarge = False
                UC_LiveChart_V11.LC_ChartTypeFilter = Common.Globals.MyChartType.BarChart
                UC_LiveChart_V11.LC_YNameFilter = "My cloumn name"
                UC_LiveChart_V11.LC_YColumnFilter = Common.Globals.YColumnType.Yearly
                UC_LiveChart_V11.LC_SeriesTypeFilter = Common.Globals.SeriesType_V2.AllinOneChart
                UC_LiveChart_V11.Bind(lstDashboard_Sended, strHeaderName)
            Else
                UC_LiveChart_V11.ShowSwitch = True
                UC_LiveChart_V11.ShowEnlarge = False
                UC_LiveChart_V11.LC_ChartTypeFilter = Common.Globals.MyChartType.PieChart
                UC_LiveChart_V11.LC_YColumnFilter = Common.Globals.YColumnType.Monthly
                UC_LiveChart_V11.LC_YNameFilter = "My cloumn name"
                UC_LiveChart_V11.LC_SeriesTypeFilter = Common.Globals.SeriesType_V2.AllinOneChart
                ' Monthly layouts in this branch and the ones below bind under the fixed title
                ' "All Years" instead of the header name.
                UC_LiveChart_V11.Bind(lstDashboard_Sended, "All Years")
            End If

        ElseIf LC_SeriesTypeFilter = Common.Globals.SeriesType_V2.GroupedBarChart Or LC_SeriesTypeFilter = Common.Globals.SeriesType_V2.GroupedBarChartNonMoney Then
            ' Both the yearly and monthly cases use a spline chart; they differ only in Y column,
            ' title and nothing else.
            If LC_IsYearlyDataFilter = Common.Globals.YColumnType.Yearly Then
                UC_LiveChart_V11.ShowSwitch = False
                UC_LiveChart_V11.ShowEnlarge = False
                UC_LiveChart_V11.LC_ChartTypeFilter = Common.Globals.MyChartType.SplineChart
                UC_LiveChart_V11.LC_YNameFilter = "My cloumn name"
                UC_LiveChart_V11.LC_YColumnFilter = Common.Globals.YColumnType.Yearly
                ' As with the all-in-one branch, the non-money variant is collapsed to
                ' GroupedBarChart.
                UC_LiveChart_V11.LC_SeriesTypeFilter = Common.Globals.SeriesType_V2.GroupedBarChart
                UC_LiveChart_V11.Bind(lstDashboard_Sended, strHeaderName)
            Else
                UC_LiveChart_V11.ShowSwitch = False
                UC_LiveChart_V11.ShowEnlarge = False
                UC_LiveChart_V11.LC_ChartTypeFilter = Common.Globals.MyChartType.SplineChart
                UC_LiveChart_V11.LC_YColumnFilter = Common.Globals.YColumnType.Monthly
                UC_LiveChart_V11.LC_YNameFilter = "My cloumn name"
                UC_LiveChart_V11.LC_SeriesTypeFilter = Common.Globals.SeriesType_V2.GroupedBarChart
                UC_LiveChart_V11.Bind(lstDashboard_Sended, "All Years")
            End If

        ElseIf LC_SeriesTypeFilter = Common.Globals.SeriesType_V2.Financial_Default_DefaultSplitLine_Except3 Or LC_SeriesTypeFilter = Common.Globals.SeriesType_V2.Financial_Default_DefaultSplitLine_Except3_Drp Then
            ' Unlike the branches above, this branch and the next pass the caller's own series
            ' filter through, so the Drp and NonMoney variants reach the control intact.
            If LC_IsYearlyDataFilter = Common.Globals.YColumnType.Monthly Then
                UC_LiveChart_V11.LC_ChartTypeFilter = Common.Globals.MyChartType.PieChart
                UC_LiveChart_V11.LC_YNameFilter = "My cloumn name"
                UC_LiveChart_V11.LC_YColumnFilter = Common.Globals.YColumnType.Monthly
                ' The money flag is set only in monthly layouts; yearly layouts leave whatever
                ' value the control already holds.
                UC_LiveChart_V11.LC_IsMoneyFilter = 1
                UC_LiveChart_V11.LC_SeriesTypeFilter = LC_SeriesTypeFilter
                UC_LiveChart_V11.Bind(lstDashboard_Sended, "All Years")
            Else
                UC_LiveChart_V11.LC_ChartTypeFilter = Common.Globals.MyChartType.BarChart
                UC_LiveChart_V11.LC_YColumnFilter = Common.Globals.YColumnType.Yearly
                UC_LiveChart_V11.LC_YNameFilter = "My cloumn name"
                UC_LiveChart_V11.LC_SeriesTypeFilter = LC_SeriesTypeFilter
                UC_LiveChart_V11.Bind(lstDashboard_Sended, strHeaderName)
            End If

        ElseIf LC_SeriesTypeFilter = Common.Globals.SeriesType_V2.Default_DefaultSplitLine_Except3 Or LC_SeriesTypeFilter = Common.Globals.SeriesType_V2.D_D_S_Except3_NonMoney Then
            If LC_IsYearlyDataFilter = Common.Globals.YColumnType.Monthly Then
                UC_LiveChart_V11.LC_ChartTypeFilter = Common.Globals.MyChartType.PieChart
                UC_LiveChart_V11.LC_YNameFilter = "My cloumn name"
                UC_LiveChart_V11.LC_YColumnFilter = Common.Globals.YColumnType.Monthly
                ' Skips the first data row in the monthly pie; the yearly case below explicitly
                ' resets this to 0 rather than leaving it unset.
                UC_LiveChart_V11.LC_IgnoreFirstRow = 1
                UC_LiveChart_V11.LC_IsMoneyFilter = 1
                UC_LiveChart_V11.LC_SeriesTypeFilter = LC_SeriesTypeFilter
                UC_LiveChart_V11.Bind(lstDashboard_Sended, "All Years")
            Else
                ' Set explicitly because the chart control might otherwise keep a value of 1 from
                ' an earlier configuration.
                UC_LiveChart_V11.LC_IgnoreFirstRow = 0
                UC_LiveChart_V11.LC_ChartTypeFilter = Common.Globals.MyChartType.BarChart
                UC_LiveChart_V11.LC_YColumnFilter = Common.Globals.YColumnType.Yearly
                UC_LiveChart_V11.LC_YNameFilter = "My cloumn name"
                UC_LiveChart_V11.LC_SeriesTypeFilter = LC_SeriesTypeFilter
                UC_LiveChart_V11.Bind(lstDashboard_Sended, strHeaderName)
            End If
        End If

    End Sub


End Class
