' Draws dashboard rows as either a LiveCharts cartesian chart (CC_Summary) or a pie chart
' (PieChart1) inside a WinForms user control. Callers first set the LC_ properties: series type,
' axis kind, chart type, legend position, money formatting and how many leading rows to skip. They
' then call Bind or BindPie with a list, and the list is kept so later redraws can reuse it. Both
' paths get series definitions from creatListOfseries and read each row's value through
' Get_The_Data_By_SeriesType; the cartesian path also builds axes in generateXY and styles each
' series in ColoringTheSeries. The switch flips between plain and cumulative series and redraws, a
' pie slice click opens a voucher search filtered by status, and the enlarge button hands the
' stored list to a zoom form.
Imports System.Data.SqlClient
Imports Common
Imports DAL
Imports Bunifu.Framework
Imports LiveCharts
Imports LiveCharts.Definitions.Charts
Imports LiveCharts.Wpf

Public Class UC_LiveChart_V1
    ''' <summary>
    ''' Year and voucher filters are written in this control only by BindPie. They are read back
    ''' only when a pie slice opens the voucher search, where they become DB_Year and
    ''' DB_VoucherType.
    ''' </summary>
    Private _intYearFilter As Long? = 0
    Private _intVoucherFilter As Long? = 0
    Private _intStatusFilter As Long? = 0
    ''' <summary>
    ''' Read through LC_IsMoneyFilter. Only the value 1 makes generateXY format the Y axis labels as
    ''' money; 0 or any other number leaves the library's plain numeric labels.
    ''' </summary>
    Private _IsMoneyFilter As Long? = 0
    ''' <summary>
    ''' Number of leading rows in the bound list that hold no chart points. generateChart_V2 starts
    ''' reading values at this index, and generateChartPie_V2 reads its single row at this index.
    ''' Example: with 2 and a 14-row list, rows 2 to 13 give 12 values, one per month label.
    ''' </summary>
    Private _LC_IgnoreFirstRow As Long? = 0

    Private _LC_Page_Color As Color = Color.White
    Private _IsYearlyDataFilter As Globals.enmIsYealyData
    ''' <summary>
    ''' Chooses which series definitions creatListOfseries returns, and through them which row
    ''' fields Get_The_Data_By_SeriesType reads. The switch handler rewrites it between plain and
    ''' cumulative pairs, so after a toggle it no longer holds the value the caller set.
    ''' </summary>
    Private _SeriesTypeFilter As Globals.SeriesType_V2 = Globals.SeriesType_V2.total_V2
    ''' <summary>
    ''' Decides how generateXY labels the category axis: the twelve fixed month names, the years
    ''' found in the rows, a custom list that starts at the second row, or no category axis at all
    ''' for Clients.
    ''' </summary>
    Private _YColumnFilter As Globals.YColumnType = Globals.YColumnType.Mounths
    ''' <summary>
    ''' Only Bottom, Right, Left and Top are copied onto a chart by the draw methods. Any other
    ''' value leaves the chart's current legend position in place.
    ''' </summary>
    Private _LegendFilter As LegendLocation = LegendLocation.Right
    Private _YNameFilter As String = "Name"
    ''' <summary>
    ''' Default chart type is the smooth line. It is only honored by the chart types that
    ''' ColoringTheSeries has a branch for.
    ''' </summary>
    Private _ChartTypeFilter As Globals.MyChartType = Globals.MyChartType.LineChart_Smooth
    ''' <summary>
    ''' The last list handed to Bind or BindPie. The switch handler and the enlarge button redraw or
    ''' forward this list instead of fetching new data, so before any bind they work with Nothing.
    ''' </summary>
    Private _lstDashboard_Sended As SerializableList(Of Common.DashBoardData_V2)
    Private _ShowSwitch As Boolean = True
    Private _ShowEnlarge As Boolean = True
    ''' <summary>
    ''' Holds Nothing, zero or a party code. PieChart1_DataClick uses these three cases to open the
    ''' search for one client, for open cases overall, or with its search mode left untouched.
    ''' </summary>
    Private _intPartyCode As Long? = 0
    Private _strPartyName As String
    ''' <summary>
    ''' A fresh dialog is created here on each qualifying pie click and is disposed at the end of
    ''' that click.
    ''' </summary>
    Private SearchMoney As frmSearchVoucher
    Public Property strPartyName As String
        Set(value As String)
            _strPartyName = value
        End Set
        Get
            Return _strPartyName
        End Get
    End Property
    Public Property intPartyCode As Long?
        Set(value As Long?)
            _intPartyCode = value
        End Set
        Get
            Return _intPartyCode
        End Get
    End Property
    Public Property intStatusFilter As Long?
        Set(value As Long?)
            _intStatusFilter = value
        End Set
        Get
            Return _intStatusFilter
        End Get
    End Property
    Public Property intYearFilter As Long?
        Set(value As Long?)
            _intYearFilter = value
        End Set
        Get
            Return _intYearFilter
        End Get
    End Property
    Public Property intVoucherFilter As Long?
        Set(value As Long?)
            _intVoucherFilter = value
        End Set
        Get
            Return _intVoucherFilter
        End Get
    End Property
    ''' <summary>
    ''' Assigning a color recolors BunifuCards_Color at once. The White default is held only in the
    ''' field until this setter runs.
    ''' </summary>
    Public Property LC_Page_Color As Color
        Set(value As Color)
            Me._LC_Page_Color = value
            Me.BunifuCards_Color.color = value
        End Set
        Get
            Return Me._LC_Page_Color
        End Get
    End Property
    ''' <summary>
    ''' Setting this also sets ShowEnlarge to the same value, so hiding the switch hides btnNext as
    ''' well. To show only the enlarge button, set ShowEnlarge after ShowSwitch, because the later
    ''' assignment wins.
    ''' </summary>
    Public Property ShowSwitch As Boolean
        Set(value As Boolean)
            Me._ShowSwitch = value
            Me.Home_switch_Actual_Planned.Visible = value
            Me.ShowEnlarge = value
        End Set
        Get
            Return Me._ShowSwitch
        End Get
    End Property
    Public Property ShowEnlarge As Boolean
        Set(value As Boolean)
            Me._ShowEnlarge = value
            Me.btnNext.Visible = value
        End Set
        Get
            Return Me._ShowEnlarge
        End Get
    End Property
    ''' <summary>
    ''' For pie charts this must be less than the list count. Otherwise the single-row lookup
    ''' indexes past the end and the draw is abandoned in its catch. For cartesian charts a value at
    ''' or above the count yields series with no points.
    ''' </summary>
    Public Property LC_IgnoreFirstRow As Integer
        Set(value As Integer)
            Me._LC_IgnoreFirstRow = value
        End Set
        Get
            Return Me._LC_IgnoreFirstRow
        End Get
    End Property
    Public Property lstDashboard_Sended As SerializableList(Of Common.DashBoardData_V2)
        Set(value As SerializableList(Of Common.DashBoardData_V2))
            Me._lstDashboard_Sended = value
        End Set
        Get
            Return Me._lstDashboard_Sended
        End Get
    End Property
    Public Property LC_ChartTypeFilter As Globals.MyChartType
        Set(value As Globals.MyChartType)
            Me._ChartTypeFilter = value
        End Set
        Get
            Return Me._ChartTypeFilter
        End Get
    End Property
    Public Property LC_YNameFilter As String
        Set(value As String)
            Me._YNameFilter = value
        End Set
        Get
            Return Me._YNameFilter
        End Get
    End Property

    Public Property LC_IsYearlyDataFilter As Globals.YColumnType
        Set(value As Globals.YColumnType)
            Me._IsYearlyDataFilter = value
        End Set
        Get
            Return Me._IsYearlyDataFilter
        End Get
    End Property

    Public Property LC_IsMoneyFilter As Integer
        Set(value As Integer)
            Me._IsMoneyFilter = value
        End Set
        Get
            Return Me._IsMoneyFilter
        End Get
    End Property

    Public Property LC_SeriesTypeFilter As Globals.SeriesType_V2
        Set(value As Globals.SeriesType_V2)
            Me._SeriesTypeFilter = value
        End Set
        Get
            Return Me._SeriesTypeFilter
        End Get
    End Property


    Public Property LC_YColumnFilter As Globals.YColumnType
        Set(value As Globals.YColumnType)
            Me._YColumnFilter = value
        End Set
        Get
            Return Me._YColumnFilter
        End Get
    End Property

    Public Property LC_LegendFilter As LegendLocation
        Set(value As LegendLocation)
            Me._LegendFilter = value
        End Set
        Get
            Return Me._LegendFilter
        End Get
    End Property

    ''' <summary>
    ''' Draws PieChart1 from the given list. An empty list returns at once and leaves the previous
    ''' title and slices on screen. A Nothing list throws on Count, and the exception is discarded.
    ''' The year and voucher filters are stored here so that a later slice click can pass them to
    ''' the search dialog.
    ''' </summary>
    Public Sub BindPie(lstdata As SerializableList(Of Common.DashBoardData_V2), nameofChartTitle As String, YrFltr As Integer, VtpeFltr As Integer)
        Try

            If lstdata.Count = 0 Then
                Exit Sub
            End If
            lblTitle.Text = nameofChartTitle
            ' Storing the list before drawing lets btnNext forward the same rows to the zoom form.
            Me.lstDashboard_Sended = lstdata

            Me.intYearFilter = YrFltr
            Me.intVoucherFilter = VtpeFltr

            ' Visibility of PieChart1 and CC_Summary is not changed here. Only generateChart_V2
            ' switches them, and it always switches toward the cartesian chart.
            Call generateChartPie_V2(1, Me.LC_ChartTypeFilter, Me.PieChart1, lstDashboard_Sended, Me.LC_LegendFilter, Me.LC_SeriesTypeFilter)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Draws CC_Summary with the current LC_ settings. Those settings are read at call time rather
    ''' than passed in, so they must be set before this call. An empty list returns early and leaves
    ''' the old chart. A Nothing list throws on Count and the exception is discarded.
    ''' </summary>
    Public Sub Bind(lstdata As SerializableList(Of Common.DashBoardData_V2), nameofChartTitle As String)
        Try

            If lstdata.Count = 0 Then
                Exit Sub
            End If
            lblTitle.Text = nameofChartTitle
            Me.lstDashboard_Sended = lstdata

            ' The switch handler repeats this same call with the stored list. A change to an LC_
            ' property made after Bind therefore only shows up on the next Bind or toggle.
            Call generateChart_V2(LC_YColumnFilter, LC_YNameFilter, 9999, LC_ChartTypeFilter, CC_Summary, LC_LegendFilter, LC_SeriesTypeFilter, lstdata, LC_IsMoneyFilter)

        Catch ex As Exception

        End Try
    End Sub

    Private _chrtEnum As Globals.MyChartType
    Property chrtEnum() As Globals.MyChartType
        Set(value As Globals.MyChartType)
            _chrtEnum = value
        End Set
        Get
            Return _chrtEnum
        End Get
    End Property

    ''' <summary>
    ''' Appends one category axis and, in most branches, one value axis to myChart. Callers clear
    ''' both axis collections first so that repeated draws do not stack axes. The series type is
    ''' checked before the axis kind: balance_V2 always labels by party name whatever IsYearly says,
    ''' and the profit-and-loss type puts its category labels on the Y axis, where row series draw
    ''' their categories.
    ''' </summary>
    Private Sub generateXY(MyList As SerializableList(Of Common.DashBoardData_V2), IsYearly As Globals.YColumnType, xName As String, yName As String, myChart As LiveCharts.WinForms.CartesianChart, IsY_Money As Integer)
        Dim x As New List(Of String)
        xName = ""
        yName = ""
        If Me.LC_SeriesTypeFilter = Globals.SeriesType_V2.balance_V2 Then
            Dim name As String
            Dim i As Integer
            ' One label per row starting at index 0, taken from strPartyName. The Y axis here
            ' always uses the money formatter, without looking at IsY_Money.
            For i = 0 To MyList.Count - 1
                name = MyList(i).strPartyName
                x.Add(name)
            Next
            myChart.AxisX.Add(New Axis With {.Title = xName, .Labels = x.ToArray()})
            myChart.AxisY.Add(New Axis With {.Title = yName, .LabelFormatter = Function(value) Common.Globals.ConvertMoney_By_Culture_XY(value)})
        ElseIf Me.LC_SeriesTypeFilter = Globals.SeriesType_V2.financial_profit_and_Loss_V2 Then
            ' Only a Y axis is added for this series type. It gets month names or years as labels
            ' and no money formatter.
            If IsYearly = Globals.YColumnType.Mounths Then
                myChart.AxisY.Add(New Axis() With {.Title = xName, .Labels = {"Jan", "Feb", "Mar", "Apr", "May", "Jun", "Jul", "Aug", "Sep", "Oct", "Nov", "Dec"}})
            ElseIf IsYearly = Globals.YColumnType.Years Then
                Dim name As String
                For i As Integer = 0 To MyList.Count - 1
                    ' Rows whose year is Nothing or 0 give no label, so there can be fewer labels
                    ' than rows. Example: rows with years Nothing, 0, Y1 and Y2 give the two
                    ' labels Y1 and Y2.
                    If MyList(i).intTheYear IsNot Nothing AndAlso MyList(i).intTheYear <> 0 Then
                        name = MyList(i).intTheYear
                        x.Add(name)
                    End If
                Next

                myChart.AxisY.Add(New Axis() With {.Title = xName, .Labels = x.ToArray()})
            End If
        Else
            If IsYearly = Globals.YColumnType.Mounths Then
                ' The twelve month names are fixed and do not depend on the rows. LabelsRotation 3
                ' tilts each label by three degrees.
                myChart.AxisX.Add(New Axis() With {.Title = xName, .Labels = {"Jan", "Feb", "Mar", "Apr", "May", "Jun", "Jul", "Aug", "Sep", "Oct", "Nov", "Dec"}, .LabelsRotation = 3})
            ElseIf IsYearly = Globals.YColumnType.Years Then
                Dim name As String
                For i As Integer = 0 To MyList.Count - 1
                    ' Same filter as the profit-and-loss branch above, but here the year labels go
                    ' on the X axis.
                    If MyList(i).intTheYear IsNot Nothing AndAlso MyList(i).intTheYear <> 0 Then
                        name = MyList(i).intTheYear
                        x.Add(name)
                    End If
                Next
                myChart.AxisX.Add(New Axis() With {.Title = xName, .Labels = x.ToArray()})
            ElseIf IsYearly = Globals.YColumnType.CustomList Then
                Dim name As String
                ' The loop starts at index 1, so the first row of the list never gets a label in a
                ' custom list.
                For i As Integer = 1 To MyList.Count - 1
                    name = MyList(i).intTheYear
                    x.Add(name)
                Next
                myChart.AxisX.Add(New Axis() With {.Title = xName, .Labels = x.ToArray()})
            End If
            ' A value of 1 switches on the money formatter for the value axis. The Clients axis
            ' kind reaches this point without adding any category axis, yet it still gets this Y
            ' axis.
            If IsY_Money = 1 Then
                myChart.AxisY.Add(New Axis() With {.Title = yName, .LabelFormatter = Function(value) Common.Globals.ConvertMoney_By_Culture_XY(value)})
            Else
                myChart.AxisY.Add(New Axis() With {.Title = yName})
            End If
        End If
    End Sub

    'This function is responsible to generate a cartisean chart based on Details.
    Private Function Create_Series_Graph(seriesList As Common.SeriesData, values As List(Of Double), myChart As LiveCharts.WinForms.CartesianChart) As LiveCharts.WinForms.CartesianChart
        Try
            Dim chrSeries = New SeriesCollection
            myChart.Series.Add(chrSeries(0))

            Create_Series_Graph = myChart
        Catch ex As Exception

        End Try
    End Function

    '  This function is responsible to generate cartisian chart based on Details.
    Private Sub generateChart_V2(IsYearly As Globals.YColumnType, Yname As String, ThevoucherType As Integer, chrEnum As Globals.MyChartType, myChart As LiveCharts.WinForms.CartesianChart, seriesLoc As LegendLocation, MyseriesType As Globals.SeriesType_V2, MyList As SerializableList(Of Common.DashBoardData_V2), IsYMoney As Integer)
        ' Rebuilds CC_Summary: shows it in place of the pie, clears its axes, and lays new axes
        ' through generateXY. Then, for each series definition, it collects one value per row and
        ' lets ColoringTheSeries wrap the values in a styled series. The finished collection
        ' replaces the chart's series in one assignment at the end. An exception before that point
        ' therefore leaves the old series under the new axes.
        Try
            Me.PieChart1.Visible = False
            Me.CC_Summary.Visible = True
            ' Clearing is required because generateXY only appends. Without it, every Bind or
            ' toggle would add another pair of axes.
            myChart.AxisX.Clear()
            myChart.AxisY.Clear()
            Dim chrSeries = New SeriesCollection
            Dim values As New List(Of Double)()

            Dim J As Integer = 0
            'J must be corrected upon the Pie Chart Analyses to start prepare the series data by ignoring the 2 rows used for Count and Total
            Dim intIgnoredRowsCount As Integer = Me.LC_IgnoreFirstRow
            J = Me.LC_IgnoreFirstRow
            Dim xName As String = ""
            If IsYearly = Globals.YColumnType.Mounths Then
                ' Month labels are fixed; the list is passed for the balance party labels.
                Call generateXY(MyList, IsYearly, "Month", Yname, myChart, IsYMoney)
            ElseIf IsYearly = Globals.YColumnType.Years Then
                ' For the years axis kind, a Nothing list skips axis setup entirely.
                If MyList IsNot Nothing Then
                    Dim MaxFirstRows As Integer = 0
                    MaxFirstRows = MyList.Count
                    Call generateXY(MyList, IsYearly, "Year", Yname, myChart, IsYMoney)
                End If
            ElseIf IsYearly = Globals.YColumnType.CustomList Then
                Call generateXY(MyList, IsYearly, "Year", Yname, myChart, IsYMoney)
            ElseIf IsYearly = Globals.YColumnType.Clients Then
                Call generateXY(MyList, IsYearly, "Clients", Yname, myChart, IsYMoney)
            End If

            ' Only these four locations are copied. Any other value, such as None, leaves the
            ' chart's legend where it already was.
            If seriesLoc = LegendLocation.Bottom Then
                myChart.LegendLocation = LegendLocation.Bottom
            ElseIf seriesLoc = LegendLocation.Right Then
                myChart.LegendLocation = LegendLocation.Right
            ElseIf seriesLoc = LegendLocation.Left Then
                myChart.LegendLocation = LegendLocation.Left
            ElseIf seriesLoc = LegendLocation.Top Then
                myChart.LegendLocation = LegendLocation.Top
            End If

            Dim SeriesList As SerializableList(Of Common.SeriesData)
            ' The order of this list is the legend and drawing order. A series type with no branch
            ' in creatListOfseries yields an empty list; the loop below then adds nothing, and the
            ' chart ends with axes but no series.
            SeriesList = creatListOfseries(MyseriesType)
            For i As Integer = 0 To SeriesList.Count - 1
                Dim NoOfdata As Double = 0
                values = New List(Of Double)()
                Dim t As Integer
                ' With no list, each series still gets a single point of 0, so its legend entry is
                ' still drawn.
                If MyList Is Nothing Then
                    values.Add(0)
                Else
                    ' Values start after the skipped rows. Example: LC_IgnoreFirstRow 1 and five
                    ' rows give up to four points, taken from rows 1 to 4.
                    For t = intIgnoredRowsCount To MyList.Count - 1
                        'NOTE: this validations doesn not work with pie because we dont have the data by year here.
                        If Me.LC_SeriesTypeFilter = Globals.SeriesType_V2.balance_V2 OrElse Me.LC_SeriesTypeFilter = Globals.SeriesType_V2.pie Then

                        Else
                            If MyList(t).intTheYear Is Nothing Then Continue For
                        End If

                        ' The lookup returns a String, which is converted back to a Double. A
                        ' lookup that matches no branch gives 0.
                        NoOfdata = Get_The_Data_By_SeriesType(SeriesList(i), MyList(t))

                        values.Add(NoOfdata)

                    Next
                End If

                ' Every branch makes the same call, so the chart type takes effect only inside
                ' ColoringTheSeries.
                If chrEnum = Globals.MyChartType.LineChart_Smooth Then
                    ColoringTheSeries(chrEnum, SeriesList(i), chrSeries, values)
                ElseIf chrEnum = Globals.MyChartType.BarChart_Custom1 Then
                    ColoringTheSeries(chrEnum, SeriesList(i), chrSeries, values)
                ElseIf chrEnum = Globals.MyChartType.Rows_Chart Then
                    ColoringTheSeries(chrEnum, SeriesList(i), chrSeries, values)
                ElseIf chrEnum = Globals.MyChartType.StackedRowsDataLabelsNew_Chart Then
                    ColoringTheSeries(chrEnum, SeriesList(i), chrSeries, values)
                Else
                    ColoringTheSeries(chrEnum, SeriesList(i), chrSeries, values)
                End If

            Next
            ' Xy zoom lets the user zoom both axes with the mouse. ResetGraph, reached through the
            ' reset button, undoes this by setting the axis limits back to NaN.
            myChart.Zoom = LiveCharts.ZoomingOptions.Xy
            myChart.Series = chrSeries

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the row's year equals the given year, and False otherwise.
    ''' </summary>
    Private Function FillMissingDataWithZeros_Years(intFirstYear As Integer,
                                                    objdashboard As Common.DashBoardData) As Boolean

        If intFirstYear = objdashboard.intTheYear Then
            Return True
        Else
            Return False
        End If

    End Function
    'This function is responsible to generate PieChart on the basis of supplied Details.

    Private Sub generateChartPie_V2(IsYearly As Integer, chrEnum As Globals.MyChartType, myChart As LiveCharts.WinForms.PieChart, MyList As SerializableList(Of Common.DashBoardData_V2), seriesLoc As LegendLocation, MyseriesType As Globals.SeriesType_V2, Optional IgnoreFirstRow As Integer = 0)
        ' Builds the slices from a single row of the list, the one at LC_IgnoreFirstRow. Each
        ' series definition becomes its own PieSeries holding one value, which LiveCharts draws as
        ' one slice; the definitions therefore fix slice count, titles and colors. Example:
        ' billable_hrs_V2 yields three slices, Open, Partial and Complete, read from that row's
        ' three voucher counts.
        Dim chrSeries = New SeriesCollection
        Dim values As List(Of Double) = New List(Of Double)()
        Dim rnd_color As Random = New Random()
        Try
            Dim t As Integer
            ' NoOfdata is an Integer here. The String returned by the lookup is converted to a
            ' whole number before it becomes a slice value, whereas the cartesian path keeps it as
            ' a Double.
            Dim NoOfdata As Integer = 0
            Dim J As Integer = 0
            ' Both branches leave J equal to LC_IgnoreFirstRow.
            If Me.LC_IgnoreFirstRow = 0 Then
                J = 0
            Else
                J = Me.LC_IgnoreFirstRow
            End If
            If seriesLoc = LegendLocation.Bottom Then
                myChart.LegendLocation = LegendLocation.Bottom
            ElseIf seriesLoc = LegendLocation.Right Then
                myChart.LegendLocation = LegendLocation.Right
            ElseIf seriesLoc = LegendLocation.Left Then
                myChart.LegendLocation = LegendLocation.Left
            ElseIf seriesLoc = LegendLocation.Top Then
                myChart.LegendLocation = LegendLocation.Top
            End If

            Dim SeriesList As SerializableList(Of Common.SeriesData)
            SeriesList = creatListOfseries(MyseriesType)
            ' InnerRadius 40 leaves a hole of that size in the middle, turning the pie into a
            ' donut. Every other chart type draws a full pie.
            If chrEnum = Globals.MyChartType.Donut Then
                myChart.InnerRadius = 40
            Else
                myChart.InnerRadius = 0
            End If

            ' Label text is the slice value followed by its share of the whole, formatted as a
            ' percentage in the current culture. Example: a slice of 30 in a pie totalling 120 has
            ' Participation 0.25 and shows 30 with 25.00%.
            Dim pointLabel As Func(Of ChartPoint, String) = Function(chartPoint) _
                    String.Format("{0} ({1:P})", chartPoint.Y, chartPoint.Participation)

            'this code of the graph is wriiten for creating multiple series in pie chart where one columns data used there.Loop is used for series wise data
            For i As Integer = 0 To SeriesList.Count - 1
                values = New List(Of Double)()
                ' This loop runs exactly once, for index J. MyList(J) is read directly, so the
                ' list must have more than J rows. With one row and J = 1 the lookup throws, the
                ' catch ends the method, and the pie keeps its previous slices.
                For index As Integer = J To J

                    If MyList Is Nothing Then
                        values.Add(0)
                    Else
                        NoOfdata = Get_The_Data_By_SeriesType(SeriesList(i), MyList(J))
                        values.Add(NoOfdata)
                    End If

                Next

                ' Slice color depends on the column type. Only Lost and Win show data labels with
                ' the value and percentage text. The final branch sets a label formatter but
                ' leaves the color to the library's palette.
                If SeriesList(i).enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.All_Vouchers Then
                    chrSeries.Add(New LiveCharts.Wpf.PieSeries With {.Title = SeriesList(i).strSerieseName.ToString, .Values = New ChartValues(Of Double)(values), .Fill = Color.DodgerBlue})
                ElseIf SeriesList(i).enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.pro_All_Open Then
                    chrSeries.Add(New LiveCharts.Wpf.PieSeries With {.Title = SeriesList(i).strSerieseName.ToString, .Values = New ChartValues(Of Double)(values), .Fill = Color.DodgerBlue})
                ElseIf SeriesList(i).enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.pro_All_Complete Then
                    chrSeries.Add(New LiveCharts.Wpf.PieSeries With {.Title = SeriesList(i).strSerieseName.ToString, .Values = New ChartValues(Of Double)(values), .Fill = Color.SeaGreen})
                ElseIf SeriesList(i).enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.pro_All_Partial Then
                    chrSeries.Add(New LiveCharts.Wpf.PieSeries With {.Title = SeriesList(i).strSerieseName.ToString, .Values = New ChartValues(Of Double)(values), .Fill = Color.DarkGoldenrod})
                ElseIf SeriesList(i).enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Lost Then
                    chrSeries.Add(New LiveCharts.Wpf.PieSeries With {.Title = SeriesList(i).strSerieseName.ToString, .Values = New ChartValues(Of Double)(values), .Fill = Color.Tomato, .DataLabels = True, .LabelPoint = pointLabel})
                ElseIf SeriesList(i).enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Win Then
                    chrSeries.Add(New LiveCharts.Wpf.PieSeries With {.Title = SeriesList(i).strSerieseName.ToString, .Values = New ChartValues(Of Double)(values), .Fill = Color.DodgerBlue, .DataLabels = True, .LabelPoint = pointLabel})
                Else

                    chrSeries.Add(New LiveCharts.Wpf.PieSeries With {.Title = SeriesList(i).strSerieseName.ToString, .Values = New ChartValues(Of Double)(values), .LabelPoint = pointLabel})
                End If
            Next

            ' The slices are replaced in one assignment, after all of them are built.
            myChart.Series = chrSeries
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Maps a series type to a fixed list of series definitions. Each definition gives a legend
    ''' title and the column type that Get_The_Data_By_SeriesType will read. For billable_hrs_V2 the
    ''' title is also the key that PieChart1_DataClick compares, so renaming Open, Partial or
    ''' Complete stops those slices from opening the search. A type with no branch returns an empty
    ''' list.
    ''' </summary>
    Private Function creatListOfseries(ByVal series As Globals.SeriesType_V2) As SerializableList(Of Common.SeriesData)
        Dim tmpSeries As SerializableList(Of Common.SeriesData) = New SerializableList(Of Common.SeriesData)
        Dim mySerie As Common.SeriesData
        Try
            ' Plain total, received and balance. receieve_paid_V2 below uses the same titles with
            ' _CUM columns, and the switch handler flips between this pair.
            If series = Globals.SeriesType_V2.total_V2 Then

                mySerie = New Common.SeriesData()
                mySerie.intSeriesCode = 1
                mySerie.enSerieseNameTyp = Globals.SeriesType_V2.total_V2
                mySerie.strSerieseName = "Total"
                mySerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Total
                mySerie.strSerieseName_column = "Total"
                tmpSeries.Add(mySerie)

                mySerie = New Common.SeriesData()
                mySerie.intSeriesCode = 2
                mySerie.enSerieseNameTyp = Globals.SeriesType_V2.total_V2
                mySerie.strSerieseName = "Receieve"
                mySerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Receieve
                mySerie.strSerieseName_column = "Receieve"
                tmpSeries.Add(mySerie)

                mySerie = New Common.SeriesData()
                mySerie.intSeriesCode = 3
                mySerie.enSerieseNameTyp = Globals.SeriesType_V2.total_V2
                mySerie.strSerieseName = "Balance"
                mySerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Balance
                mySerie.strSerieseName_column = "Balance"
                tmpSeries.Add(mySerie)
            ElseIf series = Globals.SeriesType_V2.receieve_paid_V2 Then
                mySerie = New Common.SeriesData()
                mySerie.intSeriesCode = 1
                mySerie.enSerieseNameTyp = Globals.SeriesType_V2.receieve_paid_V2
                mySerie.strSerieseName = "Total"
                mySerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Total_CUM
                mySerie.strSerieseName_column = "Total"
                tmpSeries.Add(mySerie)

                mySerie = New Common.SeriesData()
                mySerie.intSeriesCode = 2
                mySerie.enSerieseNameTyp = Globals.SeriesType_V2.receieve_paid_V2
                mySerie.strSerieseName = "Receieve"
                mySerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Receieve_CUM
                mySerie.strSerieseName_column = "Receieve"
                tmpSeries.Add(mySerie)

                mySerie = New Common.SeriesData()
                mySerie.intSeriesCode = 3
                mySerie.enSerieseNameTyp = Globals.SeriesType_V2.receieve_paid_V2
                mySerie.strSerieseName = "Balance"
                mySerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Balance_CUM
                mySerie.strSerieseName_column = "Balance"
                tmpSeries.Add(mySerie)

            ElseIf series = Globals.SeriesType_V2.paid_V2 Then

                mySerie = New Common.SeriesData()
                mySerie.intSeriesCode = 1
                mySerie.enSerieseNameTyp = Globals.SeriesType_V2.paid_V2
                mySerie.strSerieseName = "Total"
                mySerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Total
                mySerie.strSerieseName_column = "Total"
                tmpSeries.Add(mySerie)

                mySerie = New Common.SeriesData()
                mySerie.intSeriesCode = 2
                mySerie.enSerieseNameTyp = Globals.SeriesType_V2.paid_V2
                mySerie.strSerieseName = "Paid"
                mySerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Paid
                mySerie.strSerieseName_column = "Paid"
                tmpSeries.Add(mySerie)

                mySerie = New Common.SeriesData()
                mySerie.intSeriesCode = 3
                mySerie.enSerieseNameTyp = Globals.SeriesType_V2.paid_V2
                mySerie.strSerieseName = "Balance"
                mySerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Balance
                mySerie.strSerieseName_column = "Balance"
                tmpSeries.Add(mySerie)
            ElseIf series = Globals.SeriesType_V2.paid_V2_CUM Then

                mySerie = New Common.SeriesData()
                mySerie.intSeriesCode = 1
                mySerie.enSerieseNameTyp = Globals.SeriesType_V2.paid_V2_CUM
                mySerie.strSerieseName = "Total"
                mySerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Total_CUM
                mySerie.strSerieseName_column = "Total"
                tmpSeries.Add(mySerie)

                mySerie = New Common.SeriesData()
                mySerie.intSeriesCode = 2
                mySerie.enSerieseNameTyp = Globals.SeriesType_V2.paid_V2_CUM
                mySerie.strSerieseName = "Paid"
                mySerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Paid_CUM
                mySerie.strSerieseName_column = "Paid"
                tmpSeries.Add(mySerie)

                mySerie = New Common.SeriesData()
                mySerie.intSeriesCode = 3
                mySerie.enSerieseNameTyp = Globals.SeriesType_V2.paid_V2_CUM
                mySerie.strSerieseName = "Balance"
                mySerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Balance_CUM
                mySerie.strSerieseName_column = "Balance"
                tmpSeries.Add(mySerie)
            ElseIf series = Globals.SeriesType_V2.win_loss_V2 Then
                mySerie = New Common.SeriesData()
                mySerie.intSeriesCode = 1
                mySerie.enSerieseNameTyp = Globals.SeriesType_V2.win_loss_V2
                mySerie.strSerieseName = "Win"
                mySerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Win
                mySerie.strSerieseName_column = "Win"
                tmpSeries.Add(mySerie)

                mySerie = New Common.SeriesData()
                mySerie.intSeriesCode = 2
                mySerie.enSerieseNameTyp = Globals.SeriesType_V2.win_loss_V2
                mySerie.strSerieseName = "Lost"
                mySerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Lost
                mySerie.strSerieseName_column = "Lost"
                tmpSeries.Add(mySerie)

            ElseIf series = Globals.SeriesType_V2.Project_progress_V2 Then

                mySerie = New Common.SeriesData()
                mySerie.intSeriesCode = 1
                mySerie.enSerieseNameTyp = Globals.SeriesType_V2.Project_progress_V2
                mySerie.strSerieseName = "Total"
                mySerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Total_C
                mySerie.strSerieseName_column = "Total"
                tmpSeries.Add(mySerie)

                mySerie = New Common.SeriesData()
                mySerie.intSeriesCode = 2
                mySerie.enSerieseNameTyp = Globals.SeriesType_V2.Project_progress_V2
                mySerie.strSerieseName = "Closed"
                mySerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Closed
                mySerie.strSerieseName_column = "Closed"
                tmpSeries.Add(mySerie)

                mySerie = New Common.SeriesData()
                mySerie.intSeriesCode = 3
                mySerie.enSerieseNameTyp = Globals.SeriesType_V2.Project_progress_V2
                mySerie.strSerieseName = "Opened"
                mySerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Opened
                mySerie.strSerieseName_column = "Opened"
                tmpSeries.Add(mySerie)
            ElseIf series = Globals.SeriesType_V2.balance_V2 Then
                mySerie = New Common.SeriesData()

                mySerie.enSerieseNameTyp = Globals.SeriesType_V2.balance_V2
                mySerie.strSerieseName = "Balance"
                mySerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Balance
                mySerie.strSerieseName_column = "Balance"
                tmpSeries.Add(mySerie)
            ElseIf series = Globals.SeriesType_V2.billable_hrs_V2 Then

                mySerie = New Common.SeriesData()

                mySerie.enSerieseNameTyp = Globals.SeriesType_V2.billable_hrs_V2
                mySerie.strSerieseName = "Open"
                mySerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.pro_All_Open
                mySerie.strSerieseName_column = "Open"
                tmpSeries.Add(mySerie)

                mySerie = New Common.SeriesData()

                mySerie.enSerieseNameTyp = Globals.SeriesType_V2.billable_hrs_V2
                mySerie.strSerieseName = "Partial"
                mySerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.pro_All_Partial
                mySerie.strSerieseName_column = "Partial"
                tmpSeries.Add(mySerie)

                mySerie = New Common.SeriesData()

                mySerie.enSerieseNameTyp = Globals.SeriesType_V2.billable_hrs_V2
                mySerie.strSerieseName = "Complete"
                mySerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.pro_All_Complete
                mySerie.strSerieseName_column = "Complete"
                tmpSeries.Add(mySerie)

            ElseIf series = Globals.SeriesType_V2.finances_V2 Then

                mySerie = New Common.SeriesData()
                mySerie.intSeriesCode = 1
                mySerie.enSerieseNameTyp = Globals.SeriesType_V2.finances_V2
                mySerie.strSerieseName = "Total"
                mySerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Total
                mySerie.strSerieseName_column = "total"
                tmpSeries.Add(mySerie)

            ElseIf series = Globals.SeriesType_V2.pie Then

                mySerie = New Common.SeriesData()
                mySerie.intSeriesCode = 1
                mySerie.enSerieseNameTyp = Globals.SeriesType_V2.pie
                mySerie.strSerieseName = "Company"
                mySerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Company
                mySerie.strSerieseName_column = "Company"
                tmpSeries.Add(mySerie)

                mySerie = New Common.SeriesData()
                mySerie.intSeriesCode = 2
                mySerie.enSerieseNameTyp = Globals.SeriesType_V2.pie
                mySerie.strSerieseName = "Client"
                mySerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Client
                mySerie.strSerieseName_column = "Client"
                tmpSeries.Add(mySerie)

            ElseIf series = Globals.SeriesType_V2.receieve_paid_progress_V2 Then

                mySerie = New Common.SeriesData()
                mySerie.intSeriesCode = 1
                mySerie.enSerieseNameTyp = Globals.SeriesType_V2.receieve_paid_progress_V2
                mySerie.strSerieseName = "Income"
                mySerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Receieve
                mySerie.strSerieseName_column = "Income"
                tmpSeries.Add(mySerie)

                mySerie = New Common.SeriesData()
                mySerie.intSeriesCode = 2
                mySerie.enSerieseNameTyp = Globals.SeriesType_V2.receieve_paid_progress_V2
                mySerie.strSerieseName = "Expense"
                mySerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Paid
                mySerie.strSerieseName_column = "Expense"
                tmpSeries.Add(mySerie)

            ElseIf series = Globals.SeriesType_V2.receieve_paid_progress_V2_Cum Then

                mySerie = New Common.SeriesData()
                mySerie.intSeriesCode = 1
                mySerie.enSerieseNameTyp = Globals.SeriesType_V2.receieve_paid_progress_V2_Cum
                mySerie.strSerieseName = "Income"
                mySerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Receieve_CUM
                mySerie.strSerieseName_column = "Income"
                tmpSeries.Add(mySerie)

                mySerie = New Common.SeriesData()
                mySerie.intSeriesCode = 2
                mySerie.enSerieseNameTyp = Globals.SeriesType_V2.receieve_paid_progress_V2_Cum
                mySerie.strSerieseName = "Expense"
                mySerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Paid_CUM
                mySerie.strSerieseName_column = "Expense"
                tmpSeries.Add(mySerie)

            ElseIf series = Globals.SeriesType_V2.financial_profit_and_Loss_V2 Then

                mySerie = New Common.SeriesData()
                mySerie.intSeriesCode = 1
                mySerie.enSerieseNameTyp = Globals.SeriesType_V2.financial_profit_and_Loss_V2
                mySerie.strSerieseName = "Profit"
                mySerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Profit_CUM
                mySerie.strSerieseName_column = "Profit"
                tmpSeries.Add(mySerie)

                mySerie = New Common.SeriesData()
                mySerie.intSeriesCode = 2
                mySerie.enSerieseNameTyp = Globals.SeriesType_V2.financial_profit_and_Loss_V2
                mySerie.strSerieseName = "Loss"
                mySerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Loss_CUM
                mySerie.strSerieseName_column = "Loss"
                tmpSeries.Add(mySerie)
            ElseIf series = Globals.SeriesType_V2.CaseOverview_Project Then
                mySerie = New Common.SeriesData()
                mySerie.intSeriesCode = 1
                mySerie.enSerieseNameTyp = Globals.SeriesType_V2.CaseOverview_Project
                mySerie.strSerieseName = "Profit"
                mySerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Profit
                mySerie.strSerieseName_column = "Profit"
                tmpSeries.Add(mySerie)

                mySerie = New Common.SeriesData()
                mySerie.intSeriesCode = 2
                mySerie.enSerieseNameTyp = Globals.SeriesType_V2.CaseOverview_Project
                mySerie.strSerieseName = "Loss"
                mySerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Loss
                mySerie.strSerieseName_column = "Loss"
                tmpSeries.Add(mySerie)


            ElseIf series = Globals.SeriesType_V2.financialProjects_V2 Then

                mySerie = New Common.SeriesData()
                mySerie.intSeriesCode = 1
                mySerie.enSerieseNameTyp = Globals.SeriesType_V2.financialProjects_V2
                mySerie.strSerieseName = "Case & Works"
                mySerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.EXP_Bdwn_CaseWork
                mySerie.strSerieseName_column = "Case & Works"
                tmpSeries.Add(mySerie)

                mySerie = New Common.SeriesData()
                mySerie.intSeriesCode = 2
                mySerie.enSerieseNameTyp = Globals.SeriesType_V2.financialProjects_V2
                mySerie.strSerieseName = "Rents"
                mySerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.EXP_Bdwn_Rent
                mySerie.strSerieseName_column = "Rents"
                tmpSeries.Add(mySerie)

                mySerie = New Common.SeriesData()
                mySerie.intSeriesCode = 3
                mySerie.enSerieseNameTyp = Globals.SeriesType_V2.financialProjects_V2
                mySerie.strSerieseName = "Wages"
                mySerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.EXP_Bdwn_Wages
                mySerie.strSerieseName_column = "Wages"
                tmpSeries.Add(mySerie)

                mySerie = New Common.SeriesData()
                mySerie.intSeriesCode = 4
                mySerie.enSerieseNameTyp = Globals.SeriesType_V2.financialProjects_V2
                mySerie.strSerieseName = "Util"
                mySerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.EXP_Bdwn_Util
                mySerie.strSerieseName_column = "Util"
                tmpSeries.Add(mySerie)

                mySerie = New Common.SeriesData()
                mySerie.intSeriesCode = 5
                mySerie.enSerieseNameTyp = Globals.SeriesType_V2.financialProjects_V2
                mySerie.strSerieseName = "Others"
                mySerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.EXP_Bdwn_Other
                mySerie.strSerieseName_column = "Others"
                tmpSeries.Add(mySerie)
            End If

            Return tmpSeries
        Catch ex As Exception
            ' On an exception, the definitions added so far are returned, so the chart may show
            ' fewer series than the branch defines.
            Return tmpSeries
        End Try

    End Function

    ''' <summary>
    ''' Picks the field for one series from one row, first by series type and then by column type. A
    ''' type or column with no branch returns Nothing, which becomes 0 when the caller stores it as
    ''' a Double.
    ''' </summary>
    Private Function Get_The_Data_By_SeriesType(objtSerie As Common.SeriesData, objdashboard As Common.DashBoardData_V2) As String
        ' In most series types the last Else catches every column not named above. Example:
        ' total_V2 with column Total reaches dblTotal through that Else.
        If objtSerie.enSerieseNameTyp = Globals.SeriesType_V2.total_V2 Then
            If objtSerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Receieve Then
                Return objdashboard.dblReceived
            ElseIf objtSerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Balance Then
                Return objdashboard.dblBalance
            Else
                'total
                Return objdashboard.dblTotal
            End If
        ElseIf objtSerie.enSerieseNameTyp = Globals.SeriesType_V2.receieve_paid_V2 Then
            If objtSerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Receieve_CUM Then
                Return objdashboard.dblReceived_CUM
            ElseIf objtSerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Balance_CUM Then
                Return objdashboard.dblBalance_CUM
            Else
                Return objdashboard.dblTotal_CUM
            End If
        ElseIf objtSerie.enSerieseNameTyp = Globals.SeriesType_V2.paid_V2 Then
            If objtSerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Paid Then
                Return objdashboard.dblPaid
            ElseIf objtSerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Balance Then
                Return objdashboard.dblBalance
            Else
                Return objdashboard.dblTotal
            End If
        ElseIf objtSerie.enSerieseNameTyp = Globals.SeriesType_V2.paid_V2_CUM Then
            If objtSerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Paid_CUM Then
                Return objdashboard.dblPaid_CUM
            ElseIf objtSerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Balance_CUM Then
                Return objdashboard.dblBalance_CUM
            Else
                Return objdashboard.dblTotal_CUM
            End If
        ElseIf objtSerie.enSerieseNameTyp = Globals.SeriesType_V2.win_loss_V2 Then
            ' Any column other than Win reads the lost count.
            If objtSerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Win Then
                Return objdashboard.intTotalCaseWinned
            Else
                Return objdashboard.intTotalCaseLosed
            End If
        ElseIf objtSerie.enSerieseNameTyp = Globals.SeriesType_V2.billable_hrs_V2 Then
            If objtSerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.pro_All_Open Then
                Return objdashboard.int_All_Vopen
            ElseIf objtSerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.pro_All_Partial Then
                Return objdashboard.int_All_VPartial
            Else
                Return objdashboard.int_All_VComplete
            End If
        ElseIf objtSerie.enSerieseNameTyp = Globals.SeriesType_V2.balance_V2 Then
            ' Only the Balance column returns a value for this type.
            If objtSerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Balance Then
                Return objdashboard.dblBalance
            End If
        ElseIf objtSerie.enSerieseNameTyp = Globals.SeriesType_V2.Project_progress_V2 Then
            If objtSerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Total_C Then
                Return objdashboard.intTotalCases
            ElseIf objtSerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Closed Then
                Return objdashboard.intTotalCaseClosed
            Else
                Return objdashboard.intTotalCaseOpened
            End If
        ElseIf objtSerie.enSerieseNameTyp = Globals.SeriesType_V2.finances_V2 Then
            ' Any column type not listed returns intTotalCon_Total. That is the column
            ' creatListOfseries gives this type.
            If objtSerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Con_Bond Then
                Return objdashboard.intTotalCon_Bond
            ElseIf objtSerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Con_Consult Then
                Return objdashboard.intTotalCon_Consult
            ElseIf objtSerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Con_Contract Then
                Return objdashboard.intTotalCon_Contract
            ElseIf objtSerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Con_LawTable Then
                Return objdashboard.intTotalCon_LawTable
            ElseIf objtSerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Con_Meeting Then
                Return objdashboard.intTotalCon_Meeting
            ElseIf objtSerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Con_Request Then
                Return objdashboard.intTotalCon_Request
            ElseIf objtSerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Con_Warning Then
                Return objdashboard.intTotalCon_Warning
            ElseIf objtSerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Con_Warrent Then
                Return objdashboard.intTotalCon_Warrent
            Else
                Return objdashboard.intTotalCon_Total
            End If
        ElseIf objtSerie.enSerieseNameTyp = Globals.SeriesType_V2.pie Then
            ' Six column types are handled here, though creatListOfseries produces only Company
            ' and Client for this type.
            If objtSerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Other Then
                Return objdashboard.intTotal_P_Other
            ElseIf objtSerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Laywer1 Then
                Return objdashboard.intTotal_P_ofcLaywer
            ElseIf objtSerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Employee Then
                Return objdashboard.intTotal_P_OfcEmp
            ElseIf objtSerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Company Then
                Return objdashboard.intTotal_P_Company
            ElseIf objtSerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Client Then
                Return objdashboard.intTotal_P_Client
            ElseIf objtSerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Laywer2 Then
                Return objdashboard.intTotal_P_AgLawyer
            End If
        ElseIf objtSerie.enSerieseNameTyp = Globals.SeriesType_V2.receieve_paid_progress_V2 Then
            ' Columns other than Receieve and Paid return Nothing here, and the caller turns that
            ' into 0.
            If objtSerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Receieve Then
                Return objdashboard.dblReceived
            ElseIf objtSerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Paid Then
                Return objdashboard.dblPaid
            End If
        ElseIf objtSerie.enSerieseNameTyp = Globals.SeriesType_V2.receieve_paid_progress_V2_Cum Then
            If objtSerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Receieve_CUM Then
                Return objdashboard.dblReceived_CUM
            ElseIf objtSerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Paid_CUM Then
                Return objdashboard.dblPaid_CUM
            End If
        ElseIf objtSerie.enSerieseNameTyp = Globals.SeriesType_V2.financial_profit_and_Loss_V2 Then
            If objtSerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Profit_CUM Then
                Return objdashboard.dblProfit
            ElseIf objtSerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Loss_CUM Then
                Return objdashboard.dblLoss
            End If
        ElseIf objtSerie.enSerieseNameTyp = Globals.SeriesType_V2.CaseOverview_Project Then
            If objtSerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Profit Then
                Return objdashboard.dblProfit
            ElseIf objtSerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Loss Then
                Return objdashboard.dblLoss
            End If

        ElseIf objtSerie.enSerieseNameTyp = Globals.SeriesType_V2.financialProjects_V2 Then
            If objtSerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.EXP_Bdwn_CaseWork Then
                Return objdashboard.dblEXP_Bdwn_CaseWork
            ElseIf objtSerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.EXP_Bdwn_Rent Then
                Return objdashboard.dblEXP_Bdwn_Rent
            ElseIf objtSerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.EXP_Bdwn_Wages Then
                Return objdashboard.dblEXP_Bdwn_Wages
            ElseIf objtSerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.EXP_Bdwn_Util Then
                Return objdashboard.dblEXP_Bdwn_Util
            ElseIf objtSerie.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.EXP_Bdwn_Other Then
                Return objdashboard.dblEXP_Bdwn_Other
            End If
        End If
    End Function

    ''' <summary>
    ''' Setting both limits to NaN hands each range back to LiveCharts' automatic scaling, which
    ''' undoes any zoom or pan. Index 0 is read directly on both axes, so both collections must
    ''' already hold an axis.
    ''' </summary>
    Private Sub ClearZoom(myChart As LiveCharts.WinForms.CartesianChart)
        myChart.AxisX(0).MinValue = Double.NaN
        myChart.AxisX(0).MaxValue = Double.NaN
        myChart.AxisY(0).MinValue = Double.NaN
        myChart.AxisY(0).MaxValue = Double.NaN
    End Sub

    ''' <summary>
    ''' A disabled chart also stops taking mouse zoom and clicks.
    ''' </summary>
    Public Sub EnableDisableCharts(myChart As LiveCharts.WinForms.CartesianChart, IsEnable As Boolean)
        myChart.Enabled = IsEnable
    End Sub
    ''' <summary>
    ''' Empties axes and series and leaves a blank chart. The next draw rebuilds both.
    ''' </summary>
    Private Sub ResetChart(myChart As LiveCharts.WinForms.CartesianChart)
        myChart.AxisX.Clear()
        myChart.AxisY.Clear()
        myChart.Series.Clear()
    End Sub

    ''' <summary>
    ''' Like ClearZoom, but the X limits are reset only when an X axis exists. This covers the
    ''' Clients and profit-and-loss cases, where generateXY adds only a Y axis. The Y axis is still
    ''' read at index 0, so the chart must have been drawn at least once.
    ''' </summary>
    Public Sub ResetGraph(myChart As LiveCharts.WinForms.CartesianChart)

        If myChart.AxisX.Count > 0 Then
            myChart.AxisX(0).MinValue = Double.NaN
            myChart.AxisX(0).MaxValue = Double.NaN
        End If
        myChart.AxisY(0).MinValue = Double.NaN
        myChart.AxisY(0).MaxValue = Double.NaN
    End Sub

    Public Sub ClearChart()

    End Sub
    ''' <summary>
    ''' The reset button undoes any mouse zoom on the cartesian chart by returning both axes to
    ''' automatic range.
    ''' </summary>
    Private Sub Reset_CC_Cases_Summary_Click(sender As Object, e As EventArgs) Handles Reset_CC_Cases_Summary.Click
        Me.ResetGraph(Me.CC_Summary)
    End Sub
    ''' <summary>
    ''' Wraps one series' values in a LiveCharts series object chosen by chart type, with stroke,
    ''' fill and point shape chosen by column type, and adds it to chrSeries. chrSeries is typed
    ''' Object, so Add is resolved at run time against the SeriesCollection that callers pass. A
    ''' chart type with no branch, such as Donut, adds nothing.
    ''' </summary>
    Private Sub ColoringTheSeries(chrType As Globals.MyChartType, ByRef seriesList As Common.SeriesData, ByRef chrSeries As Object, values As List(Of Double))
        Try
            'Create Line Chart
            If chrType = Globals.MyChartType.LineChart_Smooth Then
                ' The fills use an alpha of 20 or 23 out of 255. The area under each line is
                ' therefore about 8 to 9 percent opaque, and overlapping series stay readable.
                If seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Receieve Or seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Receieve_CUM Or seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Con_Warrent Or seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Revisions_Existing_Cases_Hrs_C Or seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Win_CUM Or seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Open Or seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Client Then
                    chrSeries.Add(New LiveCharts.Wpf.LineSeries With {.Title = seriesList.strSerieseName.ToString, .Values = New ChartValues(Of Double)(values), .Stroke = Color.SeaGreen, .Fill = Color.FromArgb(20, 60, 179, 113)})

                ElseIf seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Opened Then
                    chrSeries.Add(New LiveCharts.Wpf.LineSeries With {.Title = seriesList.strSerieseName.ToString, .Values = New ChartValues(Of Double)(values), .Stroke = Color.Gold, .PointGeometry = DefaultGeometries.Circle, .Fill = Color.FromArgb(23, 232, 186, 64)})
                ElseIf seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Balance Or seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Balance_CUM Or seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Con_Warning Or seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Laywer2 Then
                    chrSeries.Add(New LiveCharts.Wpf.LineSeries With {.Title = seriesList.strSerieseName.ToString, .Values = New ChartValues(Of Double)(values), .Stroke = Color.DarkGoldenrod, .PointGeometry = DefaultGeometries.Square, .Fill = Color.FromArgb(23, 232, 186, 64)})
                ElseIf seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Revisions_Existing_Cases_Rs_C Or seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Revisions_New_Cases_Rs_C Then
                    chrSeries.Add(New LiveCharts.Wpf.LineSeries With {.Title = seriesList.strSerieseName.ToString, .Values = New ChartValues(Of Double)(values), .Stroke = Color.Crimson, .PointGeometry = DefaultGeometries.Cross, .Fill = Color.FromArgb(23, 232, 186, 64)})
                ElseIf seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Paid_CUM Or seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Paid Or seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Con_Meeting Or seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Expense Or seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Lost_CUM Or seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Expense_CUM Or seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Closed Or seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Company Then
                    chrSeries.Add(New LiveCharts.Wpf.LineSeries With {.Title = seriesList.strSerieseName.ToString, .Values = New ChartValues(Of Double)(values), .Stroke = Color.OrangeRed, .PointGeometry = DefaultGeometries.Triangle, .Fill = Color.FromArgb(23, 255, 69, 0)})
                ElseIf seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Total_C Or seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Con_LawTable Or seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Employee Then
                    chrSeries.Add(New LiveCharts.Wpf.LineSeries With {.Title = seriesList.strSerieseName.ToString, .Values = New ChartValues(Of Double)(values), .Stroke = Color.DodgerBlue, .PointGeometry = DefaultGeometries.Square, .Fill = Color.FromArgb(23, 72, 116, 163)})
                ElseIf seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Con_Request Or seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Laywer1 Then
                    chrSeries.Add(New LiveCharts.Wpf.LineSeries With {.Title = seriesList.strSerieseName.ToString, .Values = New ChartValues(Of Double)(values), .Stroke = Color.DimGray, .PointGeometry = DefaultGeometries.Triangle, .Fill = Color.FromArgb(23, 24, 38, 54)})
                ElseIf seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Total Or seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Total_CUM Or seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Con_Total Or seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Con_Contract Or seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Other Then
                    chrSeries.Add(New LiveCharts.Wpf.LineSeries With {.Title = seriesList.strSerieseName.ToString, .Values = New ChartValues(Of Double)(values), .Stroke = Color.BlueViolet, .PointGeometry = DefaultGeometries.Diamond, .Fill = Color.FromArgb(23, 0, 0, 255)})
                Else
                    ' Column types with no color rule here get the library's default palette.
                    chrSeries.Add(New LiveCharts.Wpf.LineSeries With {.Title = seriesList.strSerieseName.ToString, .Values = New ChartValues(Of Double)(values)})
                End If

            ElseIf chrType = Globals.MyChartType.StackedRowsDataLabelsNew_Chart Then
                ' Profit is drawn in blue and loss in orange-red, both with value labels. Any
                ' other column type produces no series for this chart type.
                If seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Profit_CUM Or seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Profit Then
                    chrSeries.Add(New LiveCharts.Wpf.StackedRowSeries With {.Title = seriesList.strSerieseName.ToString, .Values = New ChartValues(Of Double)(values), .DataLabels = True, .Fill = Color.DodgerBlue})
                ElseIf seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Loss_CUM Or seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Loss Then
                    chrSeries.Add(New LiveCharts.Wpf.StackedRowSeries With {.Title = seriesList.strSerieseName.ToString, .Values = New ChartValues(Of Double)(values), .DataLabels = True, .Fill = Color.OrangeRed})
                End If
            ElseIf chrType = Globals.MyChartType.BarChart_Custom1 Then
                ' Bar styling by column type. Open and revisions columns show value labels.
                ' Received, paid and total columns are capped at 25 pixels wide with their own
                ' fills.
                If seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Open Or seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Revisions_Existing_Cases_Hrs_C Then
                    chrSeries.Add(New LiveCharts.Wpf.ColumnSeries With {.Title = seriesList.strSerieseName.ToString, .Values = New ChartValues(Of Double)(values), .DataLabels = True, .ColumnPadding = 3, .Fill = Color.DodgerBlue})
                ElseIf seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Receieve Or seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Receieve_CUM Then
                    chrSeries.Add(New LiveCharts.Wpf.ColumnSeries With {.Title = seriesList.strSerieseName.ToString, .Values = New ChartValues(Of Double)(values), .ColumnPadding = 4, .MaxColumnWidth = 25, .Fill = Color.SeaGreen})
                ElseIf seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Paid Or seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Paid_CUM Then
                    chrSeries.Add(New LiveCharts.Wpf.ColumnSeries With {.Title = seriesList.strSerieseName.ToString, .Values = New ChartValues(Of Double)(values), .ColumnPadding = 3, .MaxColumnWidth = 25, .Fill = Color.Tomato})
                ElseIf seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Total Or seriesList.enSerieseName_columnTyp = Globals.SeriesType_Columns_Defini.Total_CUM Then
                    chrSeries.Add(New LiveCharts.Wpf.ColumnSeries With {.Title = seriesList.strSerieseName.ToString, .Values = New ChartValues(Of Double)(values), .ColumnPadding = 3, .MaxColumnWidth = 25, .Fill = Color.DodgerBlue})
                Else
                    chrSeries.Add(New LiveCharts.Wpf.ColumnSeries With {.Title = seriesList.strSerieseName.ToString, .Values = New ChartValues(Of Double)(values), .DataLabels = True, .ColumnPadding = 3, .MaxColumnWidth = 25, .FlowDirection = RightToLeft.No})
                End If
            ElseIf chrType = Globals.MyChartType.Rows_Chart Then
                ' Row charts use one style for every column type and rely on the default palette.
                chrSeries.Add(New LiveCharts.Wpf.RowSeries With {.Title = seriesList.strSerieseName.ToString, .Values = New ChartValues(Of Double)(values)})
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Flips between plain and cumulative series types and redraws CC_Summary from the stored list.
    ''' Checking maps total_V2, receieve_paid_progress_V2 and paid_V2 to their cumulative forms, and
    ''' unchecking maps them back. Any other type only shows or hides imgCum, and the chart stays as
    ''' it is. Because LC_SeriesTypeFilter itself is rewritten, a later Bind or enlarge uses the
    ''' toggled type.
    ''' </summary>
    Private Sub Home_switch_Actual_Planned_CheckedChanged(sender As Object, e As EventArgs) Handles Home_switch_Actual_Planned.CheckedChanged
        Try
            If Me.Home_switch_Actual_Planned.Checked = True Then
                Me.imgCum.Visible = True
                ' A type that is already cumulative matches none of these branches. Checking again
                ' therefore leaves it as it is.
                If Me.LC_SeriesTypeFilter = Globals.SeriesType_V2.total_V2 Then
                    'This condition is written because we have 2 types of charts in top redirected charts.
                    'One is total and other is paid_receieve in same helper graph while one in other helper graph we handle it here
                    Me.LC_SeriesTypeFilter = Globals.SeriesType_V2.receieve_paid_V2
                    Call generateChart_V2(LC_YColumnFilter, LC_YNameFilter, 9999, LC_ChartTypeFilter, Me.CC_Summary, Me.LC_LegendFilter, Me.LC_SeriesTypeFilter, Me.lstDashboard_Sended, LC_IsMoneyFilter)
                ElseIf Me.LC_SeriesTypeFilter = Globals.SeriesType_V2.receieve_paid_progress_V2 Then
                    Me.LC_SeriesTypeFilter = Globals.SeriesType_V2.receieve_paid_progress_V2_Cum
                    Call generateChart_V2(LC_YColumnFilter, LC_YNameFilter, 9999, LC_ChartTypeFilter, Me.CC_Summary, Me.LC_LegendFilter, Me.LC_SeriesTypeFilter, Me.lstDashboard_Sended, LC_IsMoneyFilter)

                ElseIf Me.LC_SeriesTypeFilter = Globals.SeriesType_V2.paid_V2 Then
                    Me.LC_SeriesTypeFilter = Globals.SeriesType_V2.paid_V2_CUM
                    Call generateChart_V2(LC_YColumnFilter, LC_YNameFilter, 9999, LC_ChartTypeFilter, Me.CC_Summary, Me.LC_LegendFilter, Me.LC_SeriesTypeFilter, Me.lstDashboard_Sended, LC_IsMoneyFilter)

                End If
            Else
                Me.imgCum.Visible = False
                If Me.LC_SeriesTypeFilter = Globals.SeriesType_V2.receieve_paid_V2 Then
                    Me.LC_SeriesTypeFilter = Globals.SeriesType_V2.total_V2
                    Call generateChart_V2(LC_YColumnFilter, LC_YNameFilter, 9999, LC_ChartTypeFilter, Me.CC_Summary, Me.LC_LegendFilter, Me.LC_SeriesTypeFilter, Me.lstDashboard_Sended, LC_IsMoneyFilter)

                ElseIf Me.LC_SeriesTypeFilter = Globals.SeriesType_V2.receieve_paid_progress_V2_Cum Then
                    Me.LC_SeriesTypeFilter = Globals.SeriesType_V2.receieve_paid_progress_V2
                    Call generateChart_V2(LC_YColumnFilter, LC_YNameFilter, 9999, LC_ChartTypeFilter, Me.CC_Summary, Me.LC_LegendFilter, Me.LC_SeriesTypeFilter, Me.lstDashboard_Sended, LC_IsMoneyFilter)
                ElseIf Me.LC_SeriesTypeFilter = Globals.SeriesType_V2.paid_V2_CUM Then
                    Me.LC_SeriesTypeFilter = Globals.SeriesType_V2.paid_V2

                    Call generateChart_V2(LC_YColumnFilter, LC_YNameFilter, 9999, LC_ChartTypeFilter, Me.CC_Summary, Me.LC_LegendFilter, Me.LC_SeriesTypeFilter, Me.lstDashboard_Sended, LC_IsMoneyFilter)
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Acts only when the series type is billable_hrs_V2; for any other type a slice click does
    ''' nothing.
    ''' </summary>
    Private Sub PieChart1_DataClick(sender As Object, chartPoint As ChartPoint) Handles PieChart1.DataClick
        If Me.LC_SeriesTypeFilter = Globals.SeriesType_V2.billable_hrs_V2 Then
            SearchMoney = New frmSearchVoucher
            ' A non-zero party code prefills the party picker and searches by client, and zero
            ' searches open cases overall. Nothing leaves the dialog's search mode at whatever it
            ' starts with.
            If Me.intPartyCode IsNot Nothing Then
                If Me.intPartyCode <> 0 Then
                    SearchMoney.ctrPartyName.objCustomPaticipantData = New Common.ParticipantData
                    SearchMoney.ctrPartyName.objCustomPaticipantData.intParticipantCode = Me.intPartyCode
                    SearchMoney.ctrPartyName.objCustomPaticipantData.strFullName = Me.strPartyName
                    SearchMoney.ctrPartyName.txtUserFullName.Text = Me.strPartyName
                    SearchMoney.enumSearchFromDash = Globals.SearchFromDashBoard.DB_VouchersByClient
                Else
                    SearchMoney.enumSearchFromDash = Globals.SearchFromDashBoard.DB_V_OpenCasesCount
                End If
            End If
            ' The slice is identified by its series title. These strings must match the
            ' billable_hrs_V2 titles in creatListOfseries, otherwise no search opens.
            If chartPoint.SeriesView.Title = "Open" Then
                ' IsOpenInvoiceSearch is shared state in GlobalCls. It is set to True before the
                ' dialog opens, and while it is True a click opens nothing. No code in this file
                ' sets it back to False.
                If GlobalCls.IsOpenInvoiceSearch = False Then
                    GlobalCls.IsOpenInvoiceSearch = True
                    SearchMoney.DB_Year = Me.intYearFilter
                    SearchMoney.DB_VoucherType = Me.intVoucherFilter
                    SearchMoney.BlnIsLookUp = True
                    SearchMoney.DB_V_Status = Globals.enuVoucherStatus.Open
                    SearchMoney.enumOpenFor = BaseForm.openBehav.OpenNormally
                    SearchMoney.ShowDialog(Me)
                End If
            ElseIf chartPoint.SeriesView.Title = "Partial" Then
                If GlobalCls.IsOpenInvoiceSearch = False Then
                    GlobalCls.IsOpenInvoiceSearch = True
                    SearchMoney.DB_Year = Me.intYearFilter
                    SearchMoney.DB_VoucherType = Me.intVoucherFilter
                    SearchMoney.BlnIsLookUp = True
                    SearchMoney.DB_V_Status = Globals.enuVoucherStatus.Partial
                    SearchMoney.enumOpenFor = BaseForm.openBehav.OpenNormally
                    SearchMoney.ShowDialog(Me)
                End If
            ElseIf chartPoint.SeriesView.Title = "Complete" Then
                If GlobalCls.IsOpenInvoiceSearch = False Then
                    GlobalCls.IsOpenInvoiceSearch = True
                    SearchMoney.DB_Year = Me.intYearFilter
                    SearchMoney.DB_VoucherType = Me.intVoucherFilter
                    SearchMoney.BlnIsLookUp = True
                    SearchMoney.DB_V_Status = Globals.enuVoucherStatus.Complete
                    SearchMoney.enumOpenFor = BaseForm.openBehav.OpenNormally
                    SearchMoney.ShowDialog(Me)
                End If
            End If
            ' The dialog is disposed after every qualifying click, including when no title matched
            ' and it was never shown.
            SearchMoney.Dispose()

        End If
    End Sub

    ''' <summary>
    ''' Opens the zoom form with the stored list, the current series type including any cumulative
    ''' toggle, and the axis kind, which goes into the form's LC_IsYearlyDataFilter property. The
    ''' form is modal and is disposed after it closes. Any exception is discarded, and nothing is
    ''' shown.
    ''' </summary>
    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click

        Try
            Dim frm As New frmZoomedLiveChart
            frm.lstDashboard_Sended = Me.lstDashboard_Sended
            frm.LC_SeriesTypeFilter = Me.LC_SeriesTypeFilter
            frm.LC_IsYearlyDataFilter = Me.LC_YColumnFilter
            frm.strHeaderName = Me.lblTitle.Text
            frm.ShowDialog()
            frm.Dispose()
        Catch ex As Exception

        End Try
    End Sub
End Class
