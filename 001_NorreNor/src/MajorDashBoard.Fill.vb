Imports Common.Globals

''' <summary>
''' Opening the dashboard: the header and every page are filled from the dashboard procedures,
''' through the page fills and the year-combo handlers (the loader, charts and flows they call are
''' in MajorDashBoard.Charts.vb).
''' </summary>
Partial Public Class MajorDashBoard

#Region "Opening"

    ''' <summary>
    ''' Shows the user and today's date and fills every page as its button and year combo do: the
    ''' home page for this month, the others for all years, where the page fills read the totals
    ''' row (each year combo lists its years and stands on its all-years row: 0, or -1 in the office
    ''' and balance combos, whose rows are offsets from this year). One page that fails is logged
    ''' and leaves the others filled. Then the reminders' count and notice, refreshed every hour after.
    ''' </summary>
    Private Sub MajorDashBoard_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If GlobalCls.lstLoginInfo IsNot Nothing AndAlso GlobalCls.lstLoginInfo.Count > 0 Then
            lblUserName.Text = GlobalCls.lstLoginInfo(0).strUserName
        End If
        lblDateTodayValue.Text = Date.Today.ToShortDateString

        Dim SelectYear = Sub(cbo As ctrComboBox, lngYear As Long)
                             cbo.Fill()
                             cbo.SelectedValue = lngYear
                         End Sub
        Dim pages As Action() = {
            Sub() FilldataHome(0, 0),
            Sub()
                SelectYear(cboDashBoard_Case_Yers, 0L)
                LoadDashBoard_By_years(cboDashBoard_Case_Yers.SelectedValue, RequestDashBoard_Data.DBCase, 1)
                FilldataCases()
            End Sub,
            Sub()
                SelectYear(cboDashBoard_Work_Yers, 0L)
                cboDashBoard_Work_Yers_cboLookUpIndexChanged(cboDashBoard_Work_Yers, EventArgs.Empty)
            End Sub,
            Sub()
                SelectYear(cboDashBoard_Party_Yers, 0L)
                cboDashBoard_Party_Yers_cboLookUpIndexChanged(cboDashBoard_Party_Yers, EventArgs.Empty)
            End Sub,
            Sub()
                SelectYear(cboDashBoard_office_Yers, -1L)
                cboDashBoard_office_Yers_cboLookUpIndexChanged(cboDashBoard_office_Yers, EventArgs.Empty)
            End Sub,
            Sub()
                cboDashBoard_Money_Type.Fill()
                SelectYear(cboDashBoard_Money_Yers, 0L)
                FilldataMoney()
            End Sub,
            Sub()
                SelectYear(cboDashBoard_Balance_Yers, -1L)
                cboDashBoard_Balance_Yers_cboLookUpIndexChanged(cboDashBoard_Balance_Yers, EventArgs.Empty)
            End Sub,
            Sub() UC_Client1.Initaite_Client_DashBoard()}
        For Each fillPage In pages
            Try
                fillPage()
            Catch ex As Exception
                Common.ErrorHandlercls.WriteError(ex)
            End Try
        Next
        RefreshReminders()
        ShowReminderNotice()
        Timer1.Interval = CInt(TimeSpan.FromMinutes(60).TotalMilliseconds)
        Timer1.Start()
    End Sub

#End Region

#Region "Money"

    ''' <summary>
    ''' Fills the money page as its twin UC_Income does, from the fees summary (_DashBoard_Money) of the
    ''' chosen year (0: all years) and fee type (none chosen: every type): the labels from the totals row
    ''' (row 0), the running totals by month or year, the parties with the most not paid, and the
    ''' sales invoices' summary tiles.
    ''' </summary>
    Private Sub FilldataMoney()
        Dim intYear As Integer = If(cboDashBoard_Money_Yers.SelectedValue, 0)
        Dim intFeeType As Integer = If(cboDashBoard_Money_Type.SelectedValue, -1)
        lstDashBoard_General = New SerializableList(Of DashBoardData)
        lstDashBoard_General_Cum = New SerializableList(Of DashBoardData)
        lstDashBoard_Money = New SerializableList(Of CaseFinFeesData)
        lstDashBoard_Invoice = New SerializableList(Of InvoiceMasteData)
        lstDB_Top_Cust_Money = New SerializableList(Of DashBoardData)
        DAL.DashBoardCls.Sql_DashBoard_Get_Money_Summary(intYear, If(intYear = 0, "All", "ThisYear"), intFeeType, lstDashBoard_General,
                                                        lstDashBoard_General_Cum, lstDashBoard_Money, lstDashBoard_Invoice, lstDB_Top_Cust_Money)
        For Each lbl In {lbl_Money_Total, lbl_Money_Paid, lbl_Money_NotPaid, lbl_Money_OverDue, lbl_Money_InBills, lbl_Money_OutBill}
            lbl.Text = 0
        Next
        ResetChart(CC_Money_Cum)
        ResetChart(CC_Money_OverDue)
        ' The summary tiles (CtrMoneySummary) of the sales invoices by year, or by month of the chosen year, as UC_Income's.
        Dim lstMoney_Summary As New SerializableList(Of DashBoardData_V2)
        DAL.DashBoardCls.Sql_DashBoard_Get_Income_Summary_V2(intYear, If(intYear = 0, "All", "ThisYear"), 2, lstMoney_Summary, New SerializableList(Of VoucherMasterPaymentData),
                                                            New SerializableList(Of VoucherMasteData), New SerializableList(Of DashBoardData_V2), 0, 0)
        ClearControls_From_Flow(FLP_Money_Summary)
        lblMoney_Header_Summary.Text = If(intYear = 0, "ملخص السنوات  الماضية", "ملخص  لعام " & intYear)
        For i As Integer = 0 To lstMoney_Summary.Count - 1
            Dim ctr As New CtrMoneySummary With {.Isyearly = If(intYear = 0, enmIsYealyData.Yes, enmIsYealyData.No), .ThisYear = intYear,
                .IsFirstRow = i, .IsNegativGood = enmIsNegativeValueGood.No, .objDBData = lstMoney_Summary(i)}
            ctr.FillControlData()
            FLP_Money_Summary.Controls.Add(ctr)
        Next
        If lstDashBoard_General.Count = 0 Then Exit Sub

        lbl_Money_Total.Text = ConvertMoney_By_Culture(lstDashBoard_General(0).dblTotal)
        lbl_Money_Paid.Text = ConvertMoney_By_Culture(lstDashBoard_General(0).dblTotalPaid)
        lbl_Money_NotPaid.Text = ConvertMoney_By_Culture(lstDashBoard_General(0).dblTotal_NotPaid)
        lbl_Money_OverDue.Text = ConvertMoney_By_Culture(lstDashBoard_General(0).dblTotal_OverDue)
        lbl_Money_InBills.Text = ConvertMoney_By_Culture(lstDashBoard_General(0).dblTotal_InBills)
        lbl_Money_OutBill.Text = ConvertMoney_By_Culture(lstDashBoard_General(0).dblTotal_OutBills)
        generateChart(If(intYear = 0, 1, 0), "Money", MyChartType.Line, CC_Money_Cum, LegendLocation.Bottom, SeriesType.CumSplinesPaid, lstDashBoard_General_Cum, Nothing, 0, 1, Nothing)
        generateChart(2, "Money", MyChartType.Bar, CC_Money_OverDue, LegendLocation.Bottom, SeriesType.Series_P_N_T, lstDB_Top_Cust_Money, Nothing, 1, 1, Nothing)
    End Sub

#End Region

End Class
