' Drives an income dashboard panel. It loads summary rows, recent payments, recent vouchers and
' top client balances, either for one year or for all years, and renders them into labels, flow
' panels and chart controls. FilldataIncome is the main entry: it checks access through
' ManagePrevilige, clears old content with ResetDashBoard_Income, refills the shared lists through
' LoadDashBoard_By_years, and then hands those lists to GenerateFlow and the chart controls. A
' change in the year combo calls FilldataIncome again, and the LoadFromMasterDash flag blocks that
' call while FilldataIncome is itself setting the combo. Menu handlers open modal entry and search
' forms, each guarded by a global open flag.
Imports Common
Imports Guna.UI.WinForms

Public Class UC_Income
    ''' <summary>
    ''' Each menu handler creates a new instance of its form in one of these fields just before
    ''' calling ShowDialog.
    ''' </summary>
    Dim InvoiceForm As frmVoucherMaster
    Dim InvoiceForm_Buy As frmVoucherMaster
    Dim InvoiceForm_Notice As frmVoucherMaster
    Dim PaymentForm As frmPayments
    Dim ReceiveForm As frmPayments
    Dim FormRate As frmRate
    Dim SearchInvoice As frmSearchVoucher
    Dim SearchPayments As frmSearchPayments
    Dim TaxForm As frmTaxes

    ''' <summary>
    ''' LoadDashBoard_By_years replaces these lists on each load, and FilldataIncome and
    ''' GenerateFlow read them afterwards. The general list holds one row per period, and its last
    ''' row carries the cumulative totals.
    ''' </summary>
    Dim lstDashBoard_Voucher As SerializableList(Of VoucherMasteData)
    Dim lstDashBoard_Payment As SerializableList(Of VoucherMasterPaymentData)
    Dim lstDashBoard_General As SerializableList(Of DashBoardData_V2)
    Dim lstDashBoard_Rollup As SerializableList(Of DashBoardData_V2)
    Dim lstDB_Top_Cust_Money As SerializableList(Of DashBoardData_V2)
    ''' <summary>
    ''' YearDiffer and TheOldBalance are passed to the data call together with the lists. Only
    ''' YearDiffer is reset to 0 before each load, and it later drives Indicator_money.
    ''' </summary>
    Dim YearDiffer As Double
    Dim TheOldBalance As Double

    ''' <summary>
    ''' True while FilldataIncome runs, so the year combo's index-changed handler returns at once
    ''' instead of starting a nested reload. Every exit from FilldataIncome, including the
    ''' empty-data return and the exception path, sets it back to False.
    ''' </summary>
    Dim LoadFromMasterDash As Boolean = False

    ''' <summary>
    ''' Upper bound of the background worker loop. The loop runs from 0 to this value inclusive and
    ''' sleeps one second per step.
    ''' </summary>
    Dim m_CountTo As Integer = 0
    ''' <summary>
    ''' Shows or hides, as one group, the nine dashboard controls that Initaite_Income_DashBoard and
    ''' ManagePrevilige also toggle.
    ''' </summary>
    Public Sub ManageFeaturs_ShowDashboard(iblool As Boolean)
        cboDashBoard_Money_Yers.Visible = iblool
        Indicator_money.Visible = iblool
        Guna2Panel2.Visible = iblool
        UC_LiveChart_V1_top_Balances.Visible = iblool
        UC_LiveChart_V1_Pie_status.Visible = iblool
        BunifuCards14.Visible = iblool
        BunifuCards15.Visible = iblool
        BunifuCards16.Visible = iblool
        BunifuCards25.Visible = iblool
    End Sub
    ''' <summary>
    ''' Builds new list instances before each query, so no rows from a previously selected year can
    ''' carry over into the new results.
    ''' </summary>
    Private Sub LoadDashBoard_By_years(loadyears As Integer, Optional intMonth As Integer = 1)
        YearDiffer = 0
        lstDashBoard_Payment = New SerializableList(Of VoucherMasterPaymentData)
        lstDashBoard_Voucher = New SerializableList(Of VoucherMasteData)
        lstDashBoard_General = New SerializableList(Of DashBoardData_V2)
        lstDB_Top_Cust_Money = New SerializableList(Of DashBoardData_V2)
        ' Year 0 requests the all-years summary with operation "All". Any other year requests that
        ' single year with "ThisYear". Both calls use fee type 2.
        If loadyears = 0 Then

            DAL.DashBoardCls.Sql_DashBoard_Get_Income_Summary_V2(intTheYear:=0, myOpr:="All", intFeeType:=2, lstMoney_Summary:=lstDashBoard_General, lst_Top_Payment:=lstDashBoard_Payment, lst_Top_Inv:=lstDashBoard_Voucher, lstDB_Top_Cust_Money:=lstDB_Top_Cust_Money, YearDiffer:=YearDiffer, TheOldBalance:=TheOldBalance)

        Else

            DAL.DashBoardCls.Sql_DashBoard_Get_Income_Summary_V2(intTheYear:=loadyears, myOpr:="ThisYear", intFeeType:=2, lstMoney_Summary:=lstDashBoard_General, lst_Top_Payment:=lstDashBoard_Payment, lst_Top_Inv:=lstDashBoard_Voucher, lstDB_Top_Cust_Money:=lstDB_Top_Cust_Money, YearDiffer:=YearDiffer, TheOldBalance:=TheOldBalance)

        End If
    End Sub
    ''' <summary>
    ''' When the license value FIN is missing or nonzero, this hides the dashboard panels, disables
    ''' the settings and add-bill buttons and shows only btnUP_Money. When FIN is 0, the controls
    ''' keep their designer state. Both combos are filled in either case.
    ''' </summary>
    Public Sub Initaite_Income_DashBoard()
        Try
            btnUP_Money.Visible = False
            If GlobalCls.objLicenseAndFearturs.FIN Is Nothing OrElse GlobalCls.objLicenseAndFearturs.FIN <> 0 Then
                btnUP_Money.Visible = True
                UC_LiveChart_V1_top_Balances.Visible = False
                UC_LiveChart_V1_Pie_status.Visible = False
                Guna2Panel2.Visible = False
                BunifuCards25.Visible = False
                BunifuCards14.Visible = False
                BunifuCards15.Visible = False
                BunifuCards16.Visible = False
                cboDashBoard_Money_Yers.Visible = False
                Indicator_money.Visible = False
                GIB_Money_SettingMoney.Enabled = False
                btnAddBills.Enabled = False
            End If
            cboDashBoard_Money_Type.Fill()
            cboDashBoard_Money_Yers.Fill()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Produces one lookup row per year from 1950 through the current year inclusive, so the count
    ''' is the current year minus 1949. Both the id and the text hold the year.
    ''' </summary>
    Private Function GetData_Years() As SerializableList(Of LookupData)
        Dim lstData_Request As New SerializableList(Of LookupData)
        For i = 1950 To Date.Now.Year
            Dim objReq As New LookupData
            objReq.intLookupId = i
            objReq.strLookupText = i
            lstData_Request.Add(objReq)
        Next
        Return lstData_Request
    End Function
    ''' <summary>
    ''' Gives the share as a percentage rounded to two decimals. For example, 250 of 1000 gives 25,
    ''' and 1 of 3 gives 33.33.
    ''' </summary>
    Private Function GetMyPercentage(subtoatl As Double, AllTotal As Double) As Double
        Return Math.Round(((subtoatl) / AllTotal) * 100, 2)
    End Function
    ''' <summary>
    ''' Returns True only when money access is nonzero and FIN equals 0, and in that case all
    ''' dashboard parts are shown. Zero setting access disables settings and add-bill, whatever the
    ''' other checks give. Zero money access hides everything, including the upgrade button. With
    ''' money access but a FIN other than 0, only the upgrade button is made visible.
    ''' </summary>
    Private Function ManagePrevilige() As Boolean
        If GlobalCls.lstSecurityInfo(0).intSettingAccess.Value = 0 Then
            GIB_Money_SettingMoney.Enabled = False
            btnAddBills.Enabled = False
        End If
        If GlobalCls.lstSecurityInfo(0).intMoneyAccess.Value = 0 Then


            BunifuCards25.Visible = False
            BunifuCards14.Visible = False
            BunifuCards15.Visible = False
            BunifuCards16.Visible = False
            UC_LiveChart_V1_top_Balances.Visible = False
            UC_LiveChart_V1_Pie_status.Visible = False
            Guna2Panel2.Visible = False
            Indicator_money.Visible = False
            cboDashBoard_Money_Yers.Visible = False
            btnAddBills.Visible = False
            btnBillSearch.Visible = False
            btnUP_Money.Visible = False
            Return False
        Else
            If GlobalCls.objLicenseAndFearturs.FIN = 0 Then
                BunifuCards25.Visible = True
                BunifuCards14.Visible = True
                BunifuCards15.Visible = True
                BunifuCards16.Visible = True
                UC_LiveChart_V1_top_Balances.Visible = True
                UC_LiveChart_V1_Pie_status.Visible = True
                Guna2Panel2.Visible = True
                Indicator_money.Visible = True
                cboDashBoard_Money_Yers.Visible = True
                btnAddBills.Visible = True
                btnBillSearch.Visible = True
                btnUP_Money.Visible = False
                Return True
            Else
                btnUP_Money.Visible = True
                Return False

            End If

        End If
    End Function
    ''' <summary>
    ''' An intYear of 0 or less loads the all-years view, and a positive year loads that single
    ''' year. For example, picking a year in the combo calls FilldataIncome(year, 0).
    ''' </summary>
    Public Sub FilldataIncome(intYear As Integer, intMonth As Integer)
        Try
            LoadFromMasterDash = True
            If ManagePrevilige() = True Then
                ResetDashBoard_Income()
                ' Pushes the year into the combo only for a real year. LoadFromMasterDash is
                ' already True, so this assignment does not start another load.
                If intYear > 1 Then
                    cboDashBoard_Money_Yers.SelectedText = intYear
                End If
                LoadDashBoard_By_years(intYear, intMonth)

                ' With no rows, the labels keep the zero values written by ResetDashBoard_Income,
                ' and the flow panels stay empty.
                If lstDashBoard_General.Count = 0 Then

                    LoadFromMasterDash = False
                    Return
                End If

                ' Count is at least 1 here, so LastIndex is never negative. The cumulative totals are
                ' read from the last row.
                Dim LastIndex As Integer = lstDashBoard_General.Count - 1

                lbl_Money_Total.Text = Globals.ConvertMoney_By_Culture(lstDashBoard_General(LastIndex).dblTotal_CUM)
                lbl_Money_Total_Paid.Text = Globals.ConvertMoney_By_Culture(lstDashBoard_General(LastIndex).dblReceived_CUM)
                lbl_Money_OutBill.Text = Globals.ConvertMoney_By_Culture(lstDashBoard_General(LastIndex).dblBalance_CUM)
                ' The all-years view draws a stacked bar chart and skips the first row, and its
                ' old balance reads 0. The single-year view draws a line chart over every row and
                ' shows the cumulative old balance.
                If intYear <= 0 Then

                    lbl_Old_Balance.Text = 0
                    UC_LiveChart_V1_Income_Summary.LC_ChartTypeFilter = Globals.MyChartType.Bar
                    UC_LiveChart_V1_Income_Summary.LC_YNameFilter = "My cloumn name"
                    UC_LiveChart_V1_Income_Summary.LC_YColumnFilter = Globals.YColumnType.AllYears
                    UC_LiveChart_V1_Income_Summary.LC_IgnoreFirstRow = 1
                    UC_LiveChart_V1_Income_Summary.LC_IsMoneyFilter = 1
                    UC_LiveChart_V1_Income_Summary.LC_SeriesTypeFilter = Globals.SeriesType_V2.StackingSeries
                    UC_LiveChart_V1_Income_Summary.Bind(lstDashBoard_General, "All Years")
                Else
                    lbl_Old_Balance.Text = Globals.ConvertMoney_By_Culture(lstDashBoard_General(LastIndex).dblBalance_old_CUM)
                    UC_LiveChart_V1_Income_Summary.LC_IgnoreFirstRow = 0
                    UC_LiveChart_V1_Income_Summary.LC_IsMoneyFilter = 1
                    UC_LiveChart_V1_Income_Summary.LC_ChartTypeFilter = Globals.MyChartType.Line
                    UC_LiveChart_V1_Income_Summary.LC_YColumnFilter = Globals.YColumnType.ThisYear
                    UC_LiveChart_V1_Income_Summary.LC_YNameFilter = "My cloumn name"
                    UC_LiveChart_V1_Income_Summary.LC_SeriesTypeFilter = Globals.SeriesType_V2.StackingSeries

                    UC_LiveChart_V1_Income_Summary.Bind(lstDashBoard_General, intYear)
                End If
                ' Received money is derived as the total minus the outstanding balance. For
                ' example, a total of 1000 with a balance of 250 gives 750, and the progress bar
                ' shows 75. A zero total sets the bar to 0 instead of dividing.
                Dim Received_Money As Decimal = 0
                Received_Money = (lstDashBoard_General(LastIndex).dblTotal_CUM - lstDashBoard_General(LastIndex).dblBalance_CUM)
                If lstDashBoard_General(LastIndex).dblTotal_CUM = 0 Then
                    CPBNot_In_Bills.Value = 0
                Else
                    CPBNot_In_Bills.Value = CInt((Convert.ToDouble(Received_Money) / lstDashBoard_General(LastIndex).dblTotal_CUM) * 100)
                End If

                ' Each panel was emptied by ResetDashBoard_Income above, so these calls add one
                ' fresh set of child controls.
                GenerateFlow(FLP_Money_Payment, Globals.MyFlowLayoutType.PaymentsDoc)
                GenerateFlow(FLP_Money_Invoices, Globals.MyFlowLayoutType.VoucherMaster)
                GenerateFlow(FLP_Money_Summary, Globals.MyFlowLayoutType.Rollup)
                UC_LiveChart_V1_top_Balances.LC_YNameFilter = "Clients"
                UC_LiveChart_V1_top_Balances.LC_IsMoneyFilter = 1
                UC_LiveChart_V1_top_Balances.LC_ChartTypeFilter = Globals.MyChartType.Bar
                UC_LiveChart_V1_top_Balances.LC_YColumnFilter = Globals.YColumnType.Clients
                UC_LiveChart_V1_top_Balances.LC_SeriesTypeFilter = Globals.SeriesType_V2.StackedBar
                UC_LiveChart_V1_top_Balances.Bind(lstDB_Top_Cust_Money, "Top 5 Client Balances")
                UC_LiveChart_V1_Pie_status.LC_LegendFilter = LiveCharts.LegendLocation.Bottom

                ' Receives the index of the last row. With a single row, this is 0.
                UC_LiveChart_V1_Pie_status.LC_IgnoreFirstRow = LastIndex

                UC_LiveChart_V1_Pie_status.LC_ChartTypeFilter = Globals.MyChartType.Pie
                UC_LiveChart_V1_Pie_status.LC_YNameFilter = "Voucher Status"

                UC_LiveChart_V1_Pie_status.LC_SeriesTypeFilter = Globals.SeriesType_V2.ClusteredBar
                ' Passes the selected year to the pie when a positive value is selected, and 0
                ' otherwise.
                If cboDashBoard_Money_Yers.SelectedValue > 0 Then
                    UC_LiveChart_V1_Pie_status.BindPie(lstDashBoard_General, "Voucher status", cboDashBoard_Money_Yers.SelectedText, 2)
                Else
                    UC_LiveChart_V1_Pie_status.BindPie(lstDashBoard_General, "Voucher status", 0, 2)
                End If


                ' A selection of -1 hides the year-over-year indicator and shows the past-years
                ' header. Any other selection feeds YearDiffer from the latest load into the
                ' indicator.
                If cboDashBoard_Money_Yers.SelectedValue = -1 Then
                    Indicator_money.Visible = False
                    lblMoney_Header_Summary.Text = "ملخص السنوات  الماضية"
                Else
                    Indicator_money.Visible = True
                    Indicator_money.LoadIndicater(YearDiffer, Globals.enmIsNegativeValueGood.No, Globals.enmIsYealyData.Yes, Globals.enmIsPlannedData.Yes)
                End If
            End If

            LoadFromMasterDash = False
        Catch ex As Exception
            LoadFromMasterDash = False
        End Try


    End Sub
    ''' <summary>
    ''' Disposes every child control in the three flow panels, zeros the balance and total labels,
    ''' the progress bar and the indicator, so a load that finds no data leaves a blank dashboard.
    ''' </summary>
    Private Sub ResetDashBoard_Income()


        ClearControls_From_Flow(FLP_Money_Payment)
        ClearControls_From_Flow(FLP_Money_Invoices)
        ClearControls_From_Flow(FLP_Money_Summary)
        lbl_Old_Balance.Text = Globals.ConvertMoney_By_Culture(0)
        lbl_Money_Total.Text = Globals.ConvertMoney_By_Culture(0)
        lbl_Money_OutBill.Text = Globals.ConvertMoney_By_Culture(0)
        CPBNot_In_Bills.Value = 0

        Indicator_money.LoadIndicater(0, Globals.enmIsNegativeValueGood.No, Globals.enmIsYealyData.Yes, Globals.enmIsPlannedData.Yes)
    End Sub

#Region "Events"
    ''' <summary>
    ''' Converts the screen cursor position to button client coordinates so the context menu opens
    ''' where the user clicked.
    ''' </summary>
    Private Sub btnAddBills_Click(sender As Object, e As EventArgs) Handles btnAddBills.Click

        GunaCM_BillsType.Show(btnAddBills, btnAddBills.PointToClient(Cursor.Position))

    End Sub

    Private Sub GIB_Money_SettingMoney_Click(sender As Object, e As EventArgs) Handles GIB_Money_SettingMoney.Click
        GunaCM_Hour_Rate.Show(GIB_Money_SettingMoney, GIB_Money_SettingMoney.PointToClient(Cursor.Position))
    End Sub
#End Region

    ''' <summary>
    ''' Ignores changes made while FilldataIncome is running. A value of -2 or -1 does nothing. A
    ''' positive value loads that year. Any other value, such as 0, loads all years.
    ''' </summary>
    Private Sub cboDashBoard_Money_Yers_cboLookUpIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboDashBoard_Money_Yers.cboLookUpIndexChanged
        Try
            If LoadFromMasterDash = True Then Return
            If cboDashBoard_Money_Yers.SelectedValue <> -2 Then
                If cboDashBoard_Money_Yers.SelectedValue > 0 Then
                    FilldataIncome(cboDashBoard_Money_Yers.SelectedText, 0)
                ElseIf cboDashBoard_Money_Yers.SelectedValue <> -1 Then
                    FilldataIncome(0, 0)
                End If
            End If
        Catch ex As Exception
            LoadFromMasterDash = False
        End Try
    End Sub

    Private Sub cboDashBoard_Money_Type_cboLookUpIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboDashBoard_Money_Type.cboLookUpIndexChanged
        If cboDashBoard_Money_Yers.SelectedValue <> -2 Then
            If cboDashBoard_Money_Type.SelectedValue <> -1 Then
            End If

        End If
    End Sub

    'Menu Irems 
    Private Sub tsmTaxes_Click(sender As Object, e As EventArgs) Handles tsmTaxes.Click
        ' Opens the dialog only while its global flag is False, and sets the flag before
        ' ShowDialog, so repeated clicks cannot stack a second copy while the flag stays set.
        If GlobalCls.IsOpenTax = False Then
            GlobalCls.IsOpenTax = True
            TaxForm = New frmTaxes
            TaxForm.ShowDialog()
        End If

    End Sub
    ''' <summary>
    ''' The voucher menu items share this guard pattern, each with its own flag, and set type codes
    ''' 2, 1 and 5 respectively. The payment items use codes 2 and 1.
    ''' </summary>
    Private Sub tsmAddBill_Click(sender As Object, e As EventArgs) Handles tsmAdd_INV.Click

        If GlobalCls.IsOpenInvoiceMaster_INV = False Then
            GlobalCls.IsOpenInvoiceMaster_INV = True
            InvoiceForm = New frmVoucherMaster
            InvoiceForm.intInvoiceType = 2
            InvoiceForm.ShowDialog()
        End If

    End Sub
    Private Sub tsmAdd_Buy_INV_Click(sender As Object, e As EventArgs) Handles tsmAdd_Buy_INV.Click

        If GlobalCls.IsOpenInvoiceMaster_Buy = False Then
            GlobalCls.IsOpenInvoiceMaster_Buy = True
            InvoiceForm_Buy = New frmVoucherMaster
            InvoiceForm_Buy.intInvoiceType = 1
            InvoiceForm_Buy.ShowDialog()
        End If

    End Sub

    Private Sub tsmAdd_Collect_INV_Click(sender As Object, e As EventArgs) Handles tsmAdd_Collect_INV.Click

        If GlobalCls.IsOpenInvoiceMaster_Notice = False Then
            GlobalCls.IsOpenInvoiceMaster_Notice = True
            InvoiceForm_Notice = New frmVoucherMaster
            InvoiceForm_Notice.intInvoiceType = 5
            InvoiceForm_Notice.ShowDialog()
        End If

    End Sub

    Private Sub tsmAddRecievable_Click(sender As Object, e As EventArgs) Handles tsmAddRecievable.Click
        If GlobalCls.IsOpenReceives = False Then
            GlobalCls.IsOpenReceives = True
            ReceiveForm = New frmPayments
            ReceiveForm.intInvoiceType = 2
            ReceiveForm.ShowDialog()
        End If
    End Sub

    Private Sub tsmAddPayable_Click(sender As Object, e As EventArgs) Handles tsmAddPayable.Click
        If GlobalCls.IsOpenPayments = False Then
            GlobalCls.IsOpenPayments = True
            PaymentForm = New frmPayments
            PaymentForm.intInvoiceType = 1
            PaymentForm.ShowDialog()
        End If

    End Sub

    Private Sub tsmHourRate_Click(sender As Object, e As EventArgs) Handles tsmHourRate.Click
        If GlobalCls.IsOpenRate = False Then
            GlobalCls.IsOpenRate = True
            FormRate = New frmRate
            FormRate.ShowDialog()
        End If

    End Sub

    Private Sub btnBillSearch_Click(sender As Object, e As EventArgs) Handles btnBillSearch.Click
        Try
            GunaCM_Search.Show(btnBillSearch, btnBillSearch.PointToClient(Cursor.Position))
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Layout is suspended while child controls are added and resumed once at the end, so the panel
    ''' does not re-lay itself out for each control. The layout type selects which shared list
    ''' supplies the rows.
    ''' </summary>
    Private Sub GenerateFlow(ByVal flowchartName As FlowLayoutPanel, ByVal flowLayoutType As Globals.MyFlowLayoutType)


        flowchartName.SuspendLayout()


        If flowLayoutType = Globals.MyFlowLayoutType.Rollup Then

            ' Builds one summary control per general row. A selected value of 0 marks the rows as
            ' yearly. Any other value marks them as monthly for the selected year and puts that
            ' year in the header. Because the header is set inside the loop, an empty list leaves
            ' it unchanged.
            For i = 0 To lstDashBoard_General.Count - 1
                Dim ctr As New CtrMoneySummary
                If cboDashBoard_Money_Yers.SelectedValue = 0 Then
                    ctr.Isyearly = Globals.enmIsYealyData.Yes
                    lblMoney_Header_Summary.Text = "ملخص السنوات  الماضية"

                Else
                    ctr.Isyearly = Globals.enmIsYealyData.No
                    ctr.ThisYear = cboDashBoard_Money_Yers.SelectedText
                    lblMoney_Header_Summary.Text = "ملخص  لعام " & cboDashBoard_Money_Yers.SelectedText

                End If
                ' Passes the loop index itself, so only the first row receives 0.
                ctr.IsFirstRow = i
                ctr.IsNegativGood = Globals.enmIsNegativeValueGood.No

                ctr.objDBData = lstDashBoard_General.Item(i)
                ctr.FillControlData()
                flowchartName.Controls.Add(ctr)

            Next
        ElseIf flowLayoutType = Globals.MyFlowLayoutType.PaymentsDoc Then

            For i = 0 To lstDashBoard_Payment.Count - 1
                Dim ctr As New ctrLastTemPayements

                ctr.objDBData = lstDashBoard_Payment.Item(i)
                ctr.FillControlData()
                flowchartName.Controls.Add(ctr)

            Next
        ElseIf flowLayoutType = Globals.MyFlowLayoutType.VoucherMaster Then
            For i = 0 To lstDashBoard_Voucher.Count - 1
                Dim ctr As New ctrLastTemInvoice

                ctr.objDBData = lstDashBoard_Voucher.Item(i)
                ctr.FillControlData()
                flowchartName.Controls.Add(ctr)

            Next
        End If
        flowchartName.ResumeLayout()
    End Sub

    ''' <summary>
    ''' Copies the children to a separate list first, because removing items while iterating the
    ''' live Controls collection would change it during the loop. Each removed control is disposed,
    ''' since removal alone does not release it.
    ''' </summary>
    Private Sub ClearControls_From_Flow(ByVal fwPanel As FlowLayoutPanel)
        If Not fwPanel Is Nothing Then
            Dim controls As List(Of Control) = fwPanel.Controls.Cast(Of Control)().ToList()

            'loop through each control and remove it
            For Each ctl As Control In controls
                fwPanel.Controls.Remove(ctl)
                ctl.Dispose()
            Next

        End If

    End Sub

    Private Sub tsmSearchRec_Click(sender As Object, e As EventArgs) Handles tsmSearchRec.Click
        If GlobalCls.IsOpenPaymentsSearch = False Then
            GlobalCls.IsOpenPaymentsSearch = True
            SearchPayments = New frmSearchPayments
            SearchPayments.ShowDialog()
        End If


    End Sub

    Private Sub tsmSearchINV_Click(sender As Object, e As EventArgs) Handles tsmSearchINV.Click
        If GlobalCls.IsOpenInvoiceSearch = False Then
            GlobalCls.IsOpenInvoiceSearch = True
            SearchInvoice = New frmSearchVoucher
            SearchInvoice.ShowDialog()
        End If


    End Sub
    ''' <summary>
    ''' Writes the reported percentage into the label and refreshes it at once, so the text updates
    ''' while the worker is running.
    ''' </summary>
    Private Sub My_BgWorker_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        GunaLabel68.Text = e.ProgressPercentage & " % "
        GunaLabel68.Refresh()
    End Sub
    ''' <summary>
    ''' Checks for cancellation before each step, then sleeps one second and reports i as a share of
    ''' m_CountTo. For example, an m_CountTo of 4 reports 0, 25, 50, 75 and 100.
    ''' </summary>
    Private Sub My_BgWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        Dim i As Int32
        For i = 0 To m_CountTo
            If BackgroundWorker1.CancellationPending Then
                e.Cancel = True
                Return
            Else

                System.Threading.Thread.Sleep(1 * 1000)
                BackgroundWorker1.ReportProgress(CInt((CDbl(i) / CDbl(m_CountTo)) * 100))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Restores the label heading after the worker ends, whether it was cancelled or completed.
    ''' </summary>
    Private Sub My_BgWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        If e.Cancelled = True Then
            GunaLabel68.Text = "ملخص الفواتير"
        Else
            GunaLabel68.Text = "ملخص الفواتير"
        End If

    End Sub

End Class
