' MajorDashBoard's page data and drawing, after the dashboard pages' twins (UC_Cases, UC_Work,
' UC_Party, UC_Main, UC_LiveChart_V1): loading a page's data for a year, drawing its charts from
' the loaded rows, and filling its lists of last items.
Imports LiveCharts.Wpf

Partial Public Class MajorDashBoard

    ''' <summary>Which page's data LoadDashBoard_By_years loads.</summary>
    Public Enum RequestDashBoard_Data
        None = 0
        Home = 1
        DBCase = 2
        Work = 3
        Party = 4
        Office = 5
        Money = 6
        Balanced = 7
    End Enum

    ''' <summary>Where a chart's legend stands (Up: above the chart).</summary>
    Public Enum LegendLocation
        None = 0
        Top = 1
        Bottom = 2
        Left = 3
        Right = 4
        Up = Top
    End Enum

    ''' <summary>Loads a page's rows for a year (0: all years). The lists are made anew first, so
    ''' no rows of an earlier load remain.</summary>
    Private Sub LoadDashBoard_By_years(ByVal loadyears As Integer, ByVal enmRequest As RequestDashBoard_Data, Optional ByVal intMonth As Integer = 1)
        Dim strOpr As String = If(loadyears = 0, "All", "ThisYear")
        lstDashBoard_General = New SerializableList(Of DashBoardData)
        lstDashBoard_General_Cum = New SerializableList(Of DashBoardData)
        lstDashBoard_General_IN = New SerializableList(Of DashBoardData)
        lstDashBoard_General_Cum_IN = New SerializableList(Of DashBoardData)
        Try
            Select Case enmRequest
                Case RequestDashBoard_Data.Home
                    DAL.DashBoardCls.Sql_DashBoard_Get_Home_Summary(loadyears, intMonth.ToString(), lstDashBoard_General, lstDashBoard_General_Cum, lstDashBoard_General_Cum_IN)
                Case RequestDashBoard_Data.DBCase
                    lstCase_last = New SerializableList(Of CaseData)
                    lstCaseResult = New SerializableList(Of CaseResultData)
                    lstHearing_UnDraft = New SerializableList(Of HearingData)
                    lstDashBoard_General = DAL.DashBoardCls.Sql_DashBoard_Get_Cases_Summary(loadyears, strOpr, lstCase_last, lstCaseResult, lstHearing_UnDraft)
                Case RequestDashBoard_Data.Work
                    lstDashBoard_Contract = New SerializableList(Of ContractData)
                    DAL.DashBoardCls.Sql_DashBoard_Get_Work_Summary(loadyears, strOpr, lstDashBoard_General, lstDashBoard_Contract)
                Case RequestDashBoard_Data.Party
                    lstDashBoard_Participant = New SerializableList(Of ParticipantData)
                    DAL.DashBoardCls.Sql_DashBoard_Get_Party_Summary(loadyears, strOpr, lstDashBoard_General, lstDashBoard_Participant)
                Case RequestDashBoard_Data.Office
                    lstDashBoard_Office = New SerializableList(Of OfficeExpensData)
                    ' The office and balance combos list offsets from this year (0 this year, 1 the year before ...), -1 all years.
                    DAL.DashBoardCls.Sql_DashBoard_Get_Office_Summary(If(loadyears = -1, 0, Date.Now.Year - loadyears), If(loadyears = -1, "All", "ThisYear"), lstDashBoard_General, lstDashBoard_General_Cum, lstDashBoard_Office)
                Case RequestDashBoard_Data.Balanced
                    objDashBoard_for_lastTear_Balance = New DashBoardData
                    DAL.DashBoardCls.Sql_DashBoard_Get_Balance_Summary(If(loadyears = -1, 0, Date.Now.Year - loadyears), If(loadyears = -1, "All", "ThisYear"), 1, lstDashBoard_General, lstDashBoard_General_Cum, lstDashBoard_General_IN, lstDashBoard_General_Cum_IN, objDashBoard_for_lastTear_Balance)
            End Select
        Catch ex As Exception
            Common.ErrorHandlercls.WriteError(ex)
        End Try
        If lstDashBoard_General Is Nothing Then lstDashBoard_General = New SerializableList(Of DashBoardData)
        If lstDashBoard_General_Cum Is Nothing Then lstDashBoard_General_Cum = New SerializableList(Of DashBoardData)
        If lstDashBoard_General_IN Is Nothing Then lstDashBoard_General_IN = New SerializableList(Of DashBoardData)
        If lstDashBoard_General_Cum_IN Is Nothing Then lstDashBoard_General_Cum_IN = New SerializableList(Of DashBoardData)
    End Sub

    ''' <summary>The series a chart of this kind shows: each a title, whether it reads the second
    ''' list (the incomes), and the row value it reads.</summary>
    Private Shared Function ChartColumns(ByVal enmSeries As Common.Globals.SeriesType) As List(Of Tuple(Of String, Boolean, Func(Of DashBoardData, Double?)))
        Dim lst As New List(Of Tuple(Of String, Boolean, Func(Of DashBoardData, Double?)))
        Dim Add = Sub(strTitle As String, blnIncome As Boolean, f As Func(Of DashBoardData, Double?)) lst.Add(Tuple.Create(strTitle, blnIncome, f))
        Select Case enmSeries
            Case Common.Globals.SeriesType.CasesSummary, Common.Globals.SeriesType.CasesStatus
                Add("Opened", False, Function(o) o.intTotalCaseOpened)
                Add("Closed", False, Function(o) o.intTotalCaseClosed)
                Add("Won", False, Function(o) o.intTotalCaseWinned)
                Add("Lost", False, Function(o) o.intTotalCaseLosed)
            Case Common.Globals.SeriesType.Party
                Add("Clients", False, Function(o) o.intTotal_P_Client)
                Add("Companies", False, Function(o) o.intTotal_P_Company)
                Add("Others", False, Function(o) o.intTotal_P_Other)
                Add("Office lawyers", False, Function(o) o.intTotal_P_ofcLaywer)
                Add("Agent lawyers", False, Function(o) o.intTotal_P_AgLawyer)
                Add("Employees", False, Function(o) o.intTotal_P_OfcEmp)
            Case Common.Globals.SeriesType.Work_by_Type, Common.Globals.SeriesType.num_of_Work_by_Type
                Add("Contracts", False, Function(o) o.intTotalCon_Contract)
                Add("Consultations", False, Function(o) o.intTotalCon_Consult)
                Add("Meetings", False, Function(o) o.intTotalCon_Meeting)
                Add("Warnings", False, Function(o) o.intTotalCon_Warning)
                Add("Warrants", False, Function(o) o.intTotalCon_Warrent)
                Add("Requests", False, Function(o) o.intTotalCon_Request)
                Add("Law tables", False, Function(o) o.intTotalCon_LawTable)
                Add("Bonds", False, Function(o) o.intTotalCon_Bond)
            Case Common.Globals.SeriesType.CostBalanceInOut, Common.Globals.SeriesType.Cummulative_Outcome_Income, Common.Globals.SeriesType.Series_Out_In_Actual
                Add("Outcome", False, Function(o) o.dblTotal)
                Add("Income", True, Function(o) o.dblTotal)
            Case Common.Globals.SeriesType.CumSplinesPaid
                Add("Total", False, Function(o) o.dblTotal)
                Add("Paid", False, Function(o) o.dblTotalPaid)
            Case Else
                Add("Total", False, Function(o) o.dblTotal)
                Add("Paid", False, Function(o) o.dblTotalPaid)
                Add("Not paid", False, Function(o) o.dblTotal_NotPaid)
        End Select
        Return lst
    End Function

    ''' <summary>Draws a page's chart: one series per column of the kind, one point per row but the totals
    ''' rows, the rows named by month (intXType 0), year (1) or party/row name (2).</summary>
    Private Sub generateChart(ByVal intXType As Integer, ByVal strYName As String, ByVal enmChartType As Common.Globals.MyChartType, ByVal myChart As LiveCharts.WinForms.CartesianChart,
                              ByVal enmLegend As LegendLocation, ByVal enmSeries As Common.Globals.SeriesType, ByVal lstData As SerializableList(Of DashBoardData),
                              ByVal objTag As Object, ByVal intDataLabels As Integer, ByVal intIsMoney As Integer, ByVal lstDataIN As SerializableList(Of DashBoardData))
        ResetChart(myChart)
        If lstData Is Nothing Then Exit Sub
        myChart.LegendLocation = CType(CInt(enmLegend), LiveCharts.LegendLocation)
        Dim lstLabels As New List(Of String)
        ' The totals rows the procedures give first are left out: every year's (year 0) and, by month, the year's (month 0).
        Dim IsPoint = Function(o As DashBoardData) If(o.intTheYear, 0) <> 0 AndAlso Not (intXType = 0 AndAlso If(o.intMonthNo, 0) = 0)
        For Each obj As DashBoardData In lstData.Where(IsPoint)
            Select Case intXType
                Case 0 : lstLabels.Add(If(obj.strMonthName, CStr(If(obj.intMonthNo, 0))))
                Case 1 : lstLabels.Add(CStr(If(obj.intTheYear, 0)))
                Case Else : lstLabels.Add(If(obj.strPartyName, If(obj.strMonthName, CStr(If(obj.intTheYear, 0)))))
            End Select
        Next
        myChart.AxisX.Add(New Axis With {.Labels = lstLabels})
        myChart.AxisY.Add(New Axis With {.Title = strYName})
        For Each col In ChartColumns(enmSeries)
            Dim lstRows As SerializableList(Of DashBoardData) = If(col.Item2, lstDataIN, lstData)
            If lstRows Is Nothing Then Continue For
            Dim f As Func(Of DashBoardData, Double?) = col.Item3
            Dim values As New LiveCharts.ChartValues(Of Double)(lstRows.Where(IsPoint).Select(Function(o) If(f(o), 0.0)))
            Dim s As Series
            If enmChartType = Common.Globals.MyChartType.Line Then s = New LineSeries Else s = New ColumnSeries
            s.Title = col.Item1
            s.Values = values
            s.DataLabels = intDataLabels = 1
            myChart.Series.Add(s)
        Next
    End Sub

    ''' <summary>Draws a page's pie: one slice per column of the kind, from the first row (the totals row the
    ''' procedures give first; the rows after it are its parts).</summary>
    Private Sub generateChartPie(ByVal intXType As Integer, ByVal enmChartType As Common.Globals.MyChartType, ByVal myChart As LiveCharts.WinForms.PieChart,
                                 ByVal lstData As SerializableList(Of DashBoardData), ByVal enmLegend As LegendLocation, ByVal enmSeries As Common.Globals.SeriesType, ByVal intDataLabels As Integer)
        myChart.Series.Clear()
        If lstData Is Nothing Then Exit Sub
        myChart.LegendLocation = CType(CInt(enmLegend), LiveCharts.LegendLocation)
        For Each col In ChartColumns(enmSeries)
            If col.Item2 Then Continue For
            Dim f As Func(Of DashBoardData, Double?) = col.Item3
            Dim dblSum As Double = If(lstData.Count = 0, 0.0, If(f(lstData(0)), 0.0))
            myChart.Series.Add(New PieSeries With {.Title = col.Item1, .Values = New LiveCharts.ChartValues(Of Double)({dblSum}), .DataLabels = True})
        Next
    End Sub

    ''' <summary>Removes a chart's axes and series; the next draw adds new ones.</summary>
    Private Sub ResetChart(ByVal myChart As LiveCharts.WinForms.CartesianChart)
        myChart.AxisX.Clear()
        myChart.AxisY.Clear()
        myChart.Series.Clear()
    End Sub

    ''' <summary>Fills a list panel with one item per loaded row of its kind.</summary>
    Private Sub GenerateFlow(ByVal flowchartName As FlowLayoutPanel, ByVal flowLayoutType As Common.Globals.MyFlowLayoutType)
        flowchartName.SuspendLayout()
        ClearControls_From_Flow(flowchartName)
        Select Case flowLayoutType
            Case Common.Globals.MyFlowLayoutType.LastCases
                If lstCase_last IsNot Nothing Then
                    For Each obj As CaseData In lstCase_last
                        Dim ctrItem As New ctrLastUpdateCases With {.objDBData = obj}
                        ctrItem.FillControlData()
                        flowchartName.Controls.Add(ctrItem)
                    Next
                End If
            Case Common.Globals.MyFlowLayoutType.LastResults
                If lstCaseResult IsNot Nothing Then
                    For Each obj As CaseResultData In lstCaseResult
                        Dim ctrItem As New ctrLastCaseResults With {.objDBData = obj}
                        ctrItem.FillControlData()
                        flowchartName.Controls.Add(ctrItem)
                    Next
                End If
            Case Common.Globals.MyFlowLayoutType.UnDraftHearing
                If lstHearing_UnDraft IsNot Nothing Then
                    For Each obj As HearingData In lstHearing_UnDraft
                        Dim ctrItem As New ctrHearingNotDraft With {.objDBData = obj}
                        ctrItem.FillControlData()
                        flowchartName.Controls.Add(ctrItem)
                    Next
                End If
            Case Common.Globals.MyFlowLayoutType.Work_Last
                If lstDashBoard_Contract IsNot Nothing Then
                    For Each obj As ContractData In lstDashBoard_Contract
                        Dim ctrItem As New ctrWorkLast With {.objDBData = obj}
                        ctrItem.FillControlData()
                        flowchartName.Controls.Add(ctrItem)
                    Next
                End If
            Case Common.Globals.MyFlowLayoutType.Party_last
                If lstDashBoard_Participant IsNot Nothing Then
                    For Each obj As ParticipantData In lstDashBoard_Participant
                        Dim ctrItem As New ctrPartyLast With {.objDBData = obj}
                        ctrItem.FillControlData()
                        flowchartName.Controls.Add(ctrItem)
                    Next
                End If
            Case Common.Globals.MyFlowLayoutType.OfficeSummary
                ' Row 0 is the totals row; the others the years (all years chosen) or the year's months.
                If lstDashBoard_General IsNot Nothing Then
                    For i As Integer = 0 To lstDashBoard_General.Count - 1
                        Dim ctrItem As New ctrOffice_Summary With {.objDBData = lstDashBoard_General(i), .IsFirstRow = i,
                            .ThisYear = If(lstDashBoard_General(i).intTheYear, 0),
                            .Isyearly = If(cboDashBoard_office_Yers.SelectedValue = -1, Common.Globals.enmIsYealyData.Yearly, Common.Globals.enmIsYealyData.Monthly)}
                        ctrItem.FillControlData()
                        flowchartName.Controls.Add(ctrItem)
                    Next
                End If
            Case Common.Globals.MyFlowLayoutType.OfficeFeesLastTen
                If lstDashBoard_Office IsNot Nothing Then
                    ' The card lists the last ten expenses entered.
                    For Each obj As OfficeExpensData In lstDashBoard_Office.OrderByDescending(Function(x) x.intExpCode).Take(10)
                        Dim ctrItem As New ctrOfficeLastTen With {.objDBData = obj}
                        ctrItem.FillControlData()
                        flowchartName.Controls.Add(ctrItem)
                    Next
                End If
        End Select
        flowchartName.ResumeLayout()
    End Sub

    ''' <summary>Removes and disposes a list panel's items.</summary>
    Private Sub ClearControls_From_Flow(ByVal fwPanel As FlowLayoutPanel)
        If fwPanel Is Nothing Then Exit Sub
        For Each ctrl As Control In fwPanel.Controls.Cast(Of Control)().ToList()
            fwPanel.Controls.Remove(ctrl)
            ctrl.Dispose()
        Next
    End Sub

End Class
