' Fills the cases, balance and workload panels of the dashboard form from form-level lists,
' chiefly lstDashBoard_General for expenses and lstDashBoard_General_IN for income, plus
' cumulative lists for the spline charts. Each Fill method first calls its matching Reset method
' to zero labels and clear charts and flow panels, then writes headline figures from element 0 of
' a list and rebuilds charts through generateChart and generateChartPie. The balance year combo
' calls LoadDashBoard_By_years before FilldataBalance, because the fill only reads the shared
' lists. The toggle switch decides whether balance figures come from dblTotalPaid or dblTotal.
Imports System.ServiceModel.Configuration
Imports Guna
Imports Common.Globals
Imports DAL
Imports LiveCharts
Imports Syncfusion.SfDataGrid
Imports Syncfusion.Windows.Forms.Tools
Imports Guna.UI2.WinForms
Imports LiveCharts.Wpf
Imports LiveCharts.WinForms
Imports System.Drawing.Imaging
Imports System.Windows.Forms
Imports Syncfusion.XlsIO
Imports System.Windows.Media.Animation

Partial Public Class MajorDashBoard
    Inherits System.Windows.Forms.Form

#Region "Dash Board Work Load"


    ''' <summary>
    ''' Returns every workload label and circular progress bar to zero and empties the latest-work
    ''' flow panel and summary chart, so a later fill starts from a blank panel.
    ''' </summary>
    Private Sub ResetDashBoardWork()
        ClearControls_From_Flow(FLP_Work_Last)
        ResetChart(CC_Work_Summary)
        lbl_W_Total.Text = 0
        lbl_W_Contract.Text = 0
        lbl_W_Consult.Text = 0
        lbl_W_Warning.Text = 0
        lbl_W_Warrent.Text = 0
        lbl_W_LawTable.Text = 0
        lbl_W_Bond.Text = 0
        lbl_W_Meeting.Text = 0
        lbl_W_Request.Text = 0
        CPB_W_Consult.Value = 0
        CPB_W_Contract.Value = 0
        CPB_W_Warning.Value = 0
        CPB_W_Warrent.Value = 0
        CPB_W_LawTable.Value = 0
        CPB_W_Meeting.Value = 0
        CPB_W_Request.Value = 0
        CPB_W_Bond.Value = 0

    End Sub

#End Region

#Region "Dash Board Cases"

    Private Sub cboDashBoard_Case_Yers_cboLookUpIndexChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Rebuilds the cases panel. If the list is Nothing or empty, the reset values stay and nothing
    ''' else is drawn. Otherwise the three counters come from the first element and the three flow
    ''' panels are regenerated.
    ''' </summary>
    Private Sub FilldataCases()

        ResetDashBoardCases()
        If Not lstDashBoard_General Is Nothing AndAlso lstDashBoard_General.Count <> 0 Then


            lbl_Cases_All.Text = lstDashBoard_General(0).intTotalCases
            lbl_Cases_Closed.Text = lstDashBoard_General(0).intTotalCaseClosed
            lbl_Cases_Openned.Text = lstDashBoard_General(0).intTotalCaseOpened
            GenerateFlow(FLP_Cases_Last, MyFlowLayoutType.LastCases)
            GenerateFlow(FLP_Cases_results, MyFlowLayoutType.LastResults)
            GenerateFlow(FLPHearUndraft, MyFlowLayoutType.UnDraftHearing)
            ' A selected year of 0 draws the summary as a line chart and passes 0 as the pie's
            ' last argument. Any other value draws bars and passes 1.
            If Me.cboDashBoard_Case_Yers.SelectedValue = 0 Then
                generateChartPie(1, MyChartType.BarLine, PieChart_Cases, lstDashBoard_General, LegendLocation.Left, SeriesType.CasesStatus, 0)
                generateChart(1, "Count", MyChartType.Line, CC_Cases_Summary, LegendLocation.Bottom, SeriesType.CasesSummary, lstDashBoard_General, Nothing, 1, 0, Nothing)
            Else
                generateChartPie(1, MyChartType.BarLine, PieChart_Cases, lstDashBoard_General, LegendLocation.Left, SeriesType.CasesStatus, 1)
                generateChart(1, "Count", MyChartType.Bar, CC_Cases_Summary, LegendLocation.Bottom, SeriesType.CasesSummary, lstDashBoard_General, Nothing, 1, 0, Nothing)


            End If
        End If

    End Sub

    ''' <summary>
    ''' Besides the flow panels and summary chart, the pie's series and both axes are cleared by
    ''' hand, because ResetChart is only applied to CC_Cases_Summary here.
    ''' </summary>
    Private Sub ResetDashBoardCases()
        ClearControls_From_Flow(FLP_Cases_Last)
        ClearControls_From_Flow(FLP_Cases_results)
        ClearControls_From_Flow(FLPHearUndraft)
        ResetChart(CC_Cases_Summary)
        lbl_Cases_All.Text = 0
        lbl_Cases_Closed.Text = 0
        lbl_Cases_Openned.Text = 0
        PieChart_Cases.Series.Clear()
        PieChart_Cases.AxisX.Clear()
        PieChart_Cases.AxisY.Clear()

    End Sub

#End Region

#Region "Dash Board Balance"

    ''' <summary>
    ''' Changes the balance header text and colour to match the switch state, then rebuilds the
    ''' whole balance panel, since the switch changes which figures FilldataBalance reads.
    ''' </summary>
    Private Sub chk_Balance_Only_Actual_CheckedChanged(sender As Object, e As EventArgs) Handles Guna2ToggleSwitch1.CheckedChanged
        If Guna2ToggleSwitch1.Checked = True Then
            lbl_balance_header_title.Text = "ملخص الميزانية - عرض الكلف و الإيرادات الحقيقية"
            lbl_balance_header_title.ForeColor = Color.DarkOrange
            FilldataBalance()
        Else
            lbl_balance_header_title.Text = "ملخص الميزانية - عرض الكلف و الإيرادات المسجلة"
            lbl_balance_header_title.ForeColor = Color.Teal
            FilldataBalance()
        End If
    End Sub

    ''' <summary>
    ''' SelectedValue -2 is skipped. For any other value the data for that year is loaded first and
    ''' the panel is filled second. Reversing the two calls would draw the previously loaded lists.
    ''' </summary>
    Private Sub cboDashBoard_Balance_Yers_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboDashBoard_Balance_Yers.cboLookUpIndexChanged

        If cboDashBoard_Balance_Yers.SelectedValue <> -2 Then
            LoadDashBoard_By_years(cboDashBoard_Balance_Yers.SelectedValue, MajorDashBoard.RequestDashBoard_Data.Balanced, 1)
            FilldataBalance()

        End If
    End Sub

    ''' <summary>
    ''' Draws expense (Out) and income (IN) cards, a profit indicator, a margin ring and three
    ''' charts. dblprofMoney is the margin of income over expenses. dblprof compares this year's net
    ''' with objDashBoard_for_lastTear_Balance. Both start at 0, so branches that skip the
    ''' calculation leave them at zero.
    ''' </summary>
    Private Sub FilldataBalance()

        ResetDashBalance()
        Dim dblprof As Double = 0
        Dim dblprofMoney As Double = 0
        ' An empty expense list leaves the reset zeros and shows " 0 %" as the remaining
        ' percentage.
        If lstDashBoard_General.Count <> 0 Then
            lbl_Balance_Total_Out.Text = ConvertMoney_By_Culture(lstDashBoard_General(0).dblTotal)
            lbl_Balance_Paid_Out.Text = ConvertMoney_By_Culture(lstDashBoard_General(0).dblTotalPaid)
            If Guna2ToggleSwitch1.Checked = True Then
                IndicatorUpDown_Balance_Out.LoadIndicater(lstDashBoard_General(0).dblPrecintage_Diff, enmIsNegativeValueGood.Not_Good, enmIsYealyData.Yes, enmIsPlannedData.Yes)
            Else
                IndicatorUpDown_Balance_Out.LoadIndicater(lstDashBoard_General(0).dblPrecintage_Diff, enmIsNegativeValueGood.Not_Good, enmIsYealyData.Yes, enmIsPlannedData.Yes)
            End If
            ' dblPrecintage_To_Complete is a fraction scaled to a percentage. For example, 0.42
            ' gives 42 for both the bar's text and its value, and the text is not rounded.
            PB_Balance_Prec_Out.Text = (lstDashBoard_General(0).dblPrecintage_To_Complete * 100)
            PB_Balance_Prec_Out.Value = (lstDashBoard_General(0).dblPrecintage_To_Complete * 100)
            ' Remaining share of the total, rounded to two decimals. For example, total 1000 and
            ' paid 250 give (750 / 1000) × 100 = "75 % ". The whole computation sits inside CDbl,
            ' so a zero total yields a non-finite double rather than an exception.
            lbl_Balance_Prec_Comp_Out.Text = Math.Round(CDbl((lstDashBoard_General(0).dblTotal - lstDashBoard_General(0).dblTotalPaid) / lstDashBoard_General(0).dblTotal * 100), 2).ToString & " % "
        Else

            lbl_Balance_Prec_Comp_Out.Text = " 0 %"

        End If

        ' Same layout as the expense card, but the indicator is built with
        ' enmIsNegativeValueGood.Good instead of Not_Good.
        If lstDashBoard_General_IN.Count <> 0 Then
            lbl_Balance_Total_IN.Text = ConvertMoney_By_Culture(lstDashBoard_General_IN(0).dblTotal)
            lbl_Balance_Paid_IN.Text = ConvertMoney_By_Culture(lstDashBoard_General_IN(0).dblTotalPaid)
            If Guna2ToggleSwitch1.Checked = True Then
                IndicatorUpDown_Balance_IN.LoadIndicater(lstDashBoard_General_IN(0).dblPrecintage_Diff, enmIsNegativeValueGood.Good, enmIsYealyData.Yes, enmIsPlannedData.Yes)
            Else
                IndicatorUpDown_Balance_IN.LoadIndicater(lstDashBoard_General_IN(0).dblPrecintage_Diff, enmIsNegativeValueGood.Good, enmIsYealyData.Yes, enmIsPlannedData.Yes)

            End If
            PB_Balance_Prec_IN.Text = (lstDashBoard_General_IN(0).dblPrecintage_To_Complete * 100)
            PB_Balance_Prec_IN.Value = (lstDashBoard_General_IN(0).dblPrecintage_To_Complete * 100)
            lbl_Balance_Prec_Comp_IN.Text = Math.Round(CDbl((lstDashBoard_General_IN(0).dblTotal - lstDashBoard_General_IN(0).dblTotalPaid) / lstDashBoard_General_IN(0).dblTotal * 100), 2).ToString & " % "
        Else

            lbl_Balance_Prec_Comp_IN.Text = " 0 %"

        End If

        ' Profit figures are only computed when both lists hold data. Otherwise the indicator is
        ' loaded with 0.
        If lstDashBoard_General.Count <> 0 AndAlso lstDashBoard_General_IN.Count <> 0 Then
            ' When checked, paid amounts are used. For example, income paid 1500 and expenses paid
            ' 1000 give a margin of 0.5. With a prior-year paid figure of 400, dblprof = (500 −
            ' 400) / 400 = 0.25.
            If Guna2ToggleSwitch1.Checked = True Then
                ' Zero income paid shows 0 money and leaves both ratios at 0 without dividing.
                If lstDashBoard_General_IN(0).dblTotalPaid = 0 Then
                    dblprofMoney = 0
                    lbl_Balamce_prof_Money.Text = 0
                Else
                    dblprofMoney = ((lstDashBoard_General_IN(0).dblTotalPaid - lstDashBoard_General(0).dblTotalPaid) / lstDashBoard_General(0).dblTotalPaid)
                    dblprof = ((lstDashBoard_General_IN(0).dblTotalPaid - lstDashBoard_General(0).dblTotalPaid) - (objDashBoard_for_lastTear_Balance.dbl_Balance_Paid_yearBefore)) / Math.Abs(objDashBoard_for_lastTear_Balance.dbl_Balance_Paid_yearBefore.Value)

                    lbl_Balamce_prof_Money.Text = ConvertMoney_By_Culture(lstDashBoard_General_IN(0).dblTotalPaid - lstDashBoard_General(0).dblTotalPaid)
                End If
            Else
                ' Same calculation as the checked case, built from dblTotal and
                ' dbl_Balance_Total_yearBefore instead of the paid figures.
                If lstDashBoard_General_IN(0).dblTotal = 0 Then
                    dblprofMoney = 0
                    lbl_Balamce_prof_Money.Text = 0
                Else
                    dblprofMoney = ((lstDashBoard_General_IN(0).dblTotal - lstDashBoard_General(0).dblTotal) / lstDashBoard_General(0).dblTotal)
                    dblprof = ((lstDashBoard_General_IN(0).dblTotal - lstDashBoard_General(0).dblTotal) - (objDashBoard_for_lastTear_Balance.dbl_Balance_Total_yearBefore)) / Math.Abs(objDashBoard_for_lastTear_Balance.dbl_Balance_Total_yearBefore.Value)

                    lbl_Balamce_prof_Money.Text = ConvertMoney_By_Culture(lstDashBoard_General_IN(0).dblTotal - lstDashBoard_General(0).dblTotal)
                End If

            End If

            ' A zero divisor with a non-zero numerator gives ±Infinity, and this is replaced by 0
            ' before display.
            If Double.IsInfinity(dblprof) Then dblprof = 0
            If Double.IsInfinity(dblprofMoney) Then dblprofMoney = 0
            ' Rounding happens before scaling, so percentages keep whole values. For example,
            ' 0.123 becomes 0.12 and then 12.
            dblprof = (Math.Round(dblprof, 2)) * 100
            dblprofMoney = (Math.Round(dblprofMoney, 2)) * 100
            If Guna2ToggleSwitch1.Checked = True Then
                IndicatorUpDown_Balance_profit.LoadIndicater(dblprof, enmIsNegativeValueGood.Good, enmIsYealyData.Yes, enmIsPlannedData.No)
            Else
                IndicatorUpDown_Balance_profit.LoadIndicater(dblprof, enmIsNegativeValueGood.Good, enmIsYealyData.Yes, enmIsPlannedData.Yes)

            End If
        Else
            dblprof = Math.Round(0, 2) * 100
            dblprofMoney = Math.Round(0, 2) * 100
            If Guna2ToggleSwitch1.Checked = True Then
                IndicatorUpDown_Balance_profit.LoadIndicater(0, enmIsNegativeValueGood.Good, enmIsYealyData.Yes, enmIsPlannedData.No)
            Else
                IndicatorUpDown_Balance_profit.LoadIndicater(0, enmIsNegativeValueGood.Good, enmIsYealyData.Yes, enmIsPlannedData.Yes)

            End If

        End If

        ' The ring's Maximum is set equal to its Value, so a non-zero margin always shows a full
        ' ring. Only the colour and label carry the size and sign of the margin. For example, 50
        ' shows a green ring labelled "50 %".
        If dblprofMoney > 0 Then
            CPB_Balance_Profit_Margin.Maximum = dblprofMoney
            CPB_Balance_Profit_Margin.Value = dblprofMoney
            lbl_Balamce_prof_Margin.Text = dblprofMoney.ToString & " %"
            CPB_Balance_Profit_Margin.ProgressColor = Color.SeaGreen
            CPB_Balance_Profit_Margin.ProgressColor2 = Color.Green

        ElseIf dblprofMoney < 0 Then
            CPB_Balance_Profit_Margin.Maximum = dblprofMoney * (-1)
            CPB_Balance_Profit_Margin.Value = dblprofMoney * (-1)
            lbl_Balamce_prof_Margin.Text = (dblprofMoney * (-1)).ToString & " %"
            CPB_Balance_Profit_Margin.ProgressColor = Color.Tomato
            CPB_Balance_Profit_Margin.ProgressColor2 = Color.OrangeRed


        Else
            CPB_Balance_Profit_Margin.Maximum = 0
            CPB_Balance_Profit_Margin.Value = 0
            lbl_Balamce_prof_Margin.Text = dblprofMoney.ToString & " %"
            CPB_Balance_Profit_Margin.ProgressColor = Color.DodgerBlue
            CPB_Balance_Profit_Margin.ProgressColor2 = Color.AliceBlue
            CPB_Balance_Profit_Margin.FillColor = Color.DodgerBlue

        End If

        ' Year value -1 hides the profit and both card indicators, passes 1 as generateChart's
        ' first argument and draws income against expenses as bars. Other years keep the
        ' indicators visible and pass 0, using line charts.
        If cboDashBoard_Balance_Yers.SelectedValue = -1 Then
            IndicatorUpDown_Balance_profit.Visible = False
            tbl_Balance_Ind_IN.Visible = False
            tbl_Balance_Ind_out.Visible = False
            ' The checked switch selects the CostBalanceInOut series, and unchecked selects
            ' CostBalance. Both pass the income list as the last argument.
            If Guna2ToggleSwitch1.Checked = True Then
                generateChart(1, "Cost", MyChartType.Bar, CC_Balance_IN_Out, LegendLocation.Bottom, SeriesType.CostBalanceInOut, lstDashBoard_General, Nothing, 1, 1, lstDashBoard_General_IN)
            Else
                generateChart(1, "Cost", MyChartType.Bar, CC_Balance_IN_Out, LegendLocation.Bottom, SeriesType.CostBalance, lstDashBoard_General, Nothing, 1, 1, lstDashBoard_General_IN)

            End If
            ' The cumulative charts read their own lists, lstDashBoard_General_Cum_IN and
            ' lstDashBoard_General_Cum, rather than the yearly ones.
            generateChart(1, "Cost", MyChartType.Line, CC_Balance_CUM_IN, LegendLocation.Bottom, SeriesType.CumSplinesPaid, lstDashBoard_General_Cum_IN, Nothing, 0, 1, Nothing)
            generateChart(1, "Cost", MyChartType.Line, CC_Balance_CUM_Out, LegendLocation.Bottom, SeriesType.CumSplinesPaid, lstDashBoard_General_Cum, Nothing, 0, 1, Nothing)
        Else
            IndicatorUpDown_Balance_profit.Visible = True
            tbl_Balance_Ind_IN.Visible = True
            tbl_Balance_Ind_out.Visible = True
            If Guna2ToggleSwitch1.Checked = True Then
                generateChart(0, "Cost", MyChartType.Line, CC_Balance_IN_Out, LegendLocation.Bottom, SeriesType.CostBalanceInOut, lstDashBoard_General, Nothing, 1, 1, lstDashBoard_General_IN)
            Else
                generateChart(0, "Cost", MyChartType.Line, CC_Balance_IN_Out, LegendLocation.Bottom, SeriesType.CostBalance, lstDashBoard_General, Nothing, 1, 1, lstDashBoard_General_IN)

            End If
            generateChart(0, "Cost", MyChartType.Line, CC_Balance_CUM_IN, LegendLocation.Bottom, SeriesType.CumSplinesPaid, lstDashBoard_General_Cum_IN, Nothing, 0, 1, Nothing)
            generateChart(0, "Cost", MyChartType.Line, CC_Balance_CUM_Out, LegendLocation.Bottom, SeriesType.CumSplinesPaid, lstDashBoard_General_Cum, Nothing, 0, 1, Nothing)

        End If

    End Sub

    ''' <summary>
    ''' Zeroes the four money labels and both card indicators and clears the three balance charts.
    ''' The profit indicator, margin ring and percentage labels are not reset here, so
    ''' FilldataBalance must set them on every path.
    ''' </summary>
    Private Sub ResetDashBalance()
        lbl_Balance_Total_Out.Text = 0
        lbl_Balance_Paid_Out.Text = 0
        lbl_Balance_Total_IN.Text = 0
        lbl_Balance_Paid_IN.Text = 0
        IndicatorUpDown_Balance_Out.LoadIndicater(0, enmIsNegativeValueGood.Not_Good, enmIsYealyData.Yes, enmIsPlannedData.Yes)
        IndicatorUpDown_Balance_IN.LoadIndicater(0, enmIsNegativeValueGood.Good, enmIsYealyData.Yes, enmIsPlannedData.Yes)
        ResetChart(CC_Balance_CUM_Out)
        ResetChart(CC_Balance_CUM_IN)
        ResetChart(CC_Balance_IN_Out)

    End Sub
#End Region

#Region "Dash Board Money"

    ''' <summary>
    ''' FilldataMoney runs only when both combos hold usable values, year not -2 and type not -1.
    ''' Whichever of the two changes, the same check is applied.
    ''' </summary>
    Private Sub cboDashBoard_Money_Yers_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboDashBoard_Money_Yers.cboLookUpIndexChanged
        If cboDashBoard_Money_Yers.SelectedValue <> -2 Then
            If cboDashBoard_Money_Type.SelectedValue <> -1 Then
                FilldataMoney()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the year handler, so changing only the type redraws the money panel once a year is
    ''' already selected.
    ''' </summary>
    Private Sub cboDashBoard_Money_Type_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboDashBoard_Money_Type.cboLookUpIndexChanged
        If cboDashBoard_Money_Yers.SelectedValue <> -2 Then
            If cboDashBoard_Money_Type.SelectedValue <> -1 Then
                FilldataMoney()
            End If
        End If

    End Sub

#End Region

End Class
