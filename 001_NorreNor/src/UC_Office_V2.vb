' Drives an office income and expense dashboard user control. FilldataIncome first checks access
' and the FOUT flag through ManagePrevilige, then clears the old display with
' ResetDashBoard_Income and loads four result lists through LoadDashBoard_By_years. It then fills
' the total labels, the charts, the progress bar and three flow panels built by GenerateFlow. The
' lists and YearDiffer are class fields shared by the loader and every display step, so a load
' must come before any binding. LoadFromMasterDash stays true for the whole fill, so the year
' combo's change handler exits early and cannot start a second fill. The menu handlers open modal
' forms, each guarded by its own GlobalCls open flag.
Imports Common
Imports Common.Globals
Public Class UC_Office_V2
    ''' <summary>
    ''' These form fields hold the dialog most recently opened by each menu handler; a handler
    ''' creates a new instance each time its guard lets it open one.
    ''' </summary>
    Dim InvoiceForm As frmVoucherMaster
    Dim InvoiceForm_Buy As frmVoucherMaster
    Dim ServicesForm As frmServices
    Public OfficeForm As frmOffice
    Public OfficeRewardForm As frmPunish_Rewards
    Public OfficePunishForm As frmPunish_Rewards
    Public OfficeEMPSalary As frmEmpSalary
    Public OfficeExpensForm As frmOfficeExpense
    Public OfficeExpensSearchForm As frmOfficeExpensSearch
    Dim ExpenseForm As frmExpense
    Dim SearchInvoice As frmSearchVoucher
    Dim SearchPayments As frmSearchPayments
    Dim FormExpense As frmExpense
#Region "Variables"
    ''' <summary>
    ''' Filled by DashBoardCls in LoadDashBoard_By_years and replaced with new lists on every load.
    ''' The last row of lstDashBoard_General carries the cumulative totals that FilldataIncome
    ''' shows.
    ''' </summary>
    Dim lstDashBoard_Voucher As SerializableList(Of VoucherMasteData)
    Dim lstDashBoard_Payment As SerializableList(Of VoucherMasterPaymentData)
    Dim lstDashBoard_General As SerializableList(Of DashBoardData_V2)
    Dim lstDB_Top_Cust_Money As SerializableList(Of DashBoardData_V2)
    ''' <summary>
    ''' Reset to 0 on each load and passed to the loader only for a single-year request;
    ''' FilldataIncome then feeds it to Indicator_money.
    ''' </summary>
    Dim YearDiffer As Double
    Dim TheOldBalance As Double
    ''' <summary>
    ''' True only while FilldataIncome runs; every exit path of that method sets it back to False.
    ''' </summary>
    Dim LoadFromMasterDash As Boolean = False
#End Region


    ''' <summary>
    ''' Shows or hides, as one group, the same panels and charts that Initaite_Outcome_DashBoard and
    ''' ManagePrevilige switch.
    ''' </summary>
    Public Sub ManageFeaturs_ShowDashboard(ByVal iblool As Boolean)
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
    ''' New lists are created on every call, so rows from a previously shown year never mix with the
    ''' new result. A loadyears of 0 asks for "All" and passes literal zeros in place of YearDiffer
    ''' and TheOldBalance. Any other value asks for "ThisYear" with that year and passes the two
    ''' fields themselves; for example, 2021 loads that single year.
    ''' </summary>
    Private Sub LoadDashBoard_By_years(ByVal loadyears As Integer, Optional intMonth As Integer = 1)
        YearDiffer = 0
        lstDashBoard_Payment = New SerializableList(Of VoucherMasterPaymentData)
        lstDashBoard_Voucher = New SerializableList(Of VoucherMasteData)
        lstDashBoard_General = New SerializableList(Of DashBoardData_V2)
        lstDB_Top_Cust_Money = New SerializableList(Of DashBoardData_V2)
        If loadyears = 0 Then
            DAL.DashBoardCls.Sql_DashBoard_Get_Office_Summary_V2(0, "All", 1, lstDashBoard_General, lstDashBoard_Payment, lstDashBoard_Voucher, lstDB_Top_Cust_Money, 0, 0)
        Else
            DAL.DashBoardCls.Sql_DashBoard_Get_Office_Summary_V2(loadyears, "ThisYear", 1, lstDashBoard_General, lstDashBoard_Payment, lstDashBoard_Voucher, lstDB_Top_Cust_Money, YearDiffer, TheOldBalance)
        End If
    End Sub

    Public Sub Initaite_Outcome_DashBoard()

        ' The upgrade button starts hidden and is shown only when FOUT is not zero.
        btnUP_Money.Visible = False
        ' A null FOUT makes the comparison null, and GetValueOrDefault turns that into False, so a
        ' null FOUT takes the same branch as a non-zero one.
        If Not (GlobalCls.objLicenseAndFearturs.FOUT = 0).GetValueOrDefault() Then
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
            btnAddBills.Enabled = False
        End If
        ' Both combos are filled after visibility is settled, whichever branch ran.
        cboDashBoard_Money_Type.Fill()
        cboDashBoard_Money_Yers.Fill()

    End Sub

    ''' <summary>
    ''' Builds one lookup item per year from 1950 through the current year inclusive, using the year
    ''' as both id and text, so a current year of N gives N minus 1949 items.
    ''' </summary>
    Private Function GetData_Years() As SerializableList(Of LookupData)
        Dim outputlst As New SerializableList(Of LookupData)
        Dim Item As LookupData
        For i As Integer = 1950 To Date.Now.Year

            Item = New LookupData
            Item.intLookupId = i
            Item.strLookupText = i
            outputlst.Add(Item)
        Next


        Return outputlst
    End Function
    ''' <summary>
    ''' Rounds to two decimals; for example, 25 of 80 gives 31.25.
    ''' </summary>
    Private Function GetMyPercentage(ByVal subtoatl As Double, ByVal AllTotal As Double) As Double
        Return Math.Round(subtoatl / AllTotal * 100, 2)
    End Function
    ''' <summary>
    ''' An intYear of 0 or less shows all years, with yearly rows and a column chart. A positive
    ''' year shows that year's rows in a row chart, along with its carried-over balance.
    ''' </summary>
    Public Sub FilldataIncome(ByVal intYear As Integer, ByVal intMonth As Integer)
        Try
            ' Set before any control changes, so the year combo's handler ignores the changes this
            ' fill makes.
            LoadFromMasterDash = True
            ' False means the panels were hidden or the upgrade button shown, so nothing is
            ' loaded.
            If ManagePrevilige() = False Then
                LoadFromMasterDash = False
                Exit Sub

            End If
            ' On the first call the list field is still Nothing. Clear then throws inside the
            ' reset's own Try, which skips the chart rebinding, but the labels and flow panels are
            ' still reset.
            ResetDashBoard_Income()
            If intYear > 1 Then cboDashBoard_Money_Yers.SelectedText = intYear
            LoadDashBoard_By_years(intYear, intMonth)
            ' An empty result leaves the zeros written by the reset on screen.
            If lstDashBoard_General.Count = 0 Then
                LoadFromMasterDash = False
                Exit Sub
            End If
            ' Every total below is read from the last row, which holds the cumulative figures.
            Dim LastIndex = lstDashBoard_General.Count - 1

            lbl_Money_Total.Text = Common.Globals.ConvertMoney_By_Culture(lstDashBoard_General(LastIndex).dblTotal_CUM)
            lbl_Money_Total_Paid.Text = Common.Globals.ConvertMoney_By_Culture(lstDashBoard_General(LastIndex).dblPaid_CUM)
            lbl_Money_OutBill.Text = Common.Globals.ConvertMoney_By_Culture(lstDashBoard_General(LastIndex).dblBalance_CUM)

            ' An all-years view has no previous balance, so the label is set to 0 and the summary
            ' chart skips its first row.
            If intYear <= 0 Then
                lbl_Old_Balance.Text = 0
                UC_LiveChart_V1_Income_Summary.LC_ChartTypeFilter = MyChartType.ColumnChart
                UC_LiveChart_V1_Income_Summary.LC_YNameFilter = "My cloumn name"
                UC_LiveChart_V1_Income_Summary.LC_YColumnFilter = YColumnType.Money
                UC_LiveChart_V1_Income_Summary.LC_IgnoreFirstRow = 1
                UC_LiveChart_V1_Income_Summary.LC_IsMoneyFilter = 1
                UC_LiveChart_V1_Income_Summary.LC_SeriesTypeFilter = SeriesType_V2.ColumnSeries
                UC_LiveChart_V1_Income_Summary.Bind(lstDashBoard_General, "All Years")

            Else
                lbl_Old_Balance.Text = Common.Globals.ConvertMoney_By_Culture(lstDashBoard_General(LastIndex).dblBalance_old_CUM)
                UC_LiveChart_V1_Income_Summary.LC_IgnoreFirstRow = 0
                UC_LiveChart_V1_Income_Summary.LC_IsMoneyFilter = 1
                UC_LiveChart_V1_Income_Summary.LC_ChartTypeFilter = MyChartType.RowChart
                UC_LiveChart_V1_Income_Summary.LC_YColumnFilter = YColumnType.Number
                UC_LiveChart_V1_Income_Summary.LC_YNameFilter = "My cloumn name"
                UC_LiveChart_V1_Income_Summary.LC_SeriesTypeFilter = SeriesType_V2.paid_V2
                UC_LiveChart_V1_Income_Summary.Bind(lstDashBoard_General, intYear)
            End If
            ' The progress bar shows the paid share of the total; for example, 300 paid of 1200
            ' gives 25. A zero paid amount sets 0 without dividing.
            If Not lstDashBoard_General(LastIndex).dblPaid_CUM = 0 Then
                CPBNot_In_Bills.Value = (lstDashBoard_General(LastIndex).dblPaid_CUM / lstDashBoard_General(LastIndex).dblTotal_CUM) * 100
            Else
                CPBNot_In_Bills.Value = 0
            End If

            ' GenerateFlow reads the list fields that were just loaded, so these calls must come
            ' after LoadDashBoard_By_years.
            GenerateFlow(FLP_Money_Payment, MyFlowLayoutType.LastPayments)
            GenerateFlow(FLP_Money_Invoices, MyFlowLayoutType.LastInvoices)
            GenerateFlow(FLP_Money_Summary, MyFlowLayoutType.MonthsYears)
            UC_LiveChart_V1_top_Balances.ShowEnlarge = False
            UC_LiveChart_V1_Income_Summary.LC_IgnoreFirstRow = 0
            UC_LiveChart_V1_Income_Summary.LC_IsMoneyFilter = 1
            UC_LiveChart_V1_top_Balances.LC_YNameFilter = "Clients"
            UC_LiveChart_V1_top_Balances.LC_ChartTypeFilter = MyChartType.ColumnChart
            UC_LiveChart_V1_top_Balances.LC_YColumnFilter = YColumnType.Currency
            UC_LiveChart_V1_top_Balances.LC_SeriesTypeFilter = SeriesType_V2.RowSeries
            UC_LiveChart_V1_top_Balances.Bind(lstDB_Top_Cust_Money, "Top 5 Expense Balances")
            UC_LiveChart_V1_Pie_status.LC_LegendFilter = LiveCharts.LegendLocation.Bottom
            UC_LiveChart_V1_Pie_status.LC_IgnoreFirstRow = LastIndex
            UC_LiveChart_V1_Pie_status.LC_ChartTypeFilter = MyChartType.DoughnutChart
            UC_LiveChart_V1_Pie_status.LC_YNameFilter = "Bills Status"
            UC_LiveChart_V1_Pie_status.LC_SeriesTypeFilter = SeriesType_V2.Doughnut

            ' A positive year value passes the combo's text as the year; any other value passes 0.
            If cboDashBoard_Money_Yers.SelectedValue > 0 Then
                UC_LiveChart_V1_Pie_status.BindPie(lstDashBoard_General, "Bills status", cboDashBoard_Money_Yers.SelectedText, 1)
            Else
                UC_LiveChart_V1_Pie_status.BindPie(lstDashBoard_General, "Bills status", 0, 1)
            End If
            ' A value of -1 hides the trend indicator and shows the past-years header. Any other
            ' value shows the indicator, driven by YearDiffer from the load.
            If cboDashBoard_Money_Yers.SelectedValue = (-1) Then
                Indicator_money.Visible = False
                lblMoney_Header_Summary.Text = "ملخص السنوات  الماضية"
            Else
                Indicator_money.Visible = True
                Indicator_money.LoadIndicater(YearDiffer, enmIsNegativeValueGood.YES, enmIsYealyData.Yes, enmIsPlannedData.Yes)
            End If

            ' Cleared here on success and in the Catch on failure, so the year combo's handler
            ' works again afterwards.
            LoadFromMasterDash = False
        Catch ex As Exception
            LoadFromMasterDash = False
            MessageShowCls.ShowError(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns every chart, label, flow panel and the indicator to an empty or zero state before a
    ''' new load.
    ''' </summary>
    Private Sub ResetDashBoard_Income()
        Try
            lbl_Old_Balance.Text = 0
            lstDashBoard_General.Clear()
            UC_LiveChart_V1_Income_Summary.Bind(lstDashBoard_General, "All Years")
            UC_LiveChart_V1_top_Balances.Bind(lstDashBoard_General, "All Years")
            UC_LiveChart_V1_Pie.BindPie(lstDashBoard_General, "Bills status", 0, 2)
            UC_LiveChart_V1_Pie_status.BindPie(lstDashBoard_General, "Bills status", 0, 2)

        Catch ex As Exception

        End Try
        ' These resets sit outside the Try, so they run even when the chart rebinding throws.
        ClearControls_From_Flow(FLP_Money_Payment)
        ClearControls_From_Flow(FLP_Money_Invoices)
        ClearControls_From_Flow(FLP_Money_Summary)
        lbl_Money_Total.Text = Common.Globals.ConvertMoney_By_Culture(0)
        lbl_Money_Total_Paid.Text = Common.Globals.ConvertMoney_By_Culture(0)
        lbl_Money_OutBill.Text = Common.Globals.ConvertMoney_By_Culture(0)
        CPBNot_In_Bills.Value = 0
        lbl_Old_Balance.Text = Common.Globals.ConvertMoney_By_Culture(0)
        Indicator_money.LoadIndicater(0, enmIsNegativeValueGood.YES, enmIsYealyData.Yes, enmIsPlannedData.Yes)

    End Sub
    ''' <summary>
    ''' Opens the add menu at the cursor position, converted to the button's own coordinates.
    ''' </summary>
    Private Sub btnAddBills_Click(sender As Object, e As EventArgs) Handles btnAddBills.Click
        GunaCM_Add_Inv.Show(btnAddBills, btnAddBills.PointToClient(Cursor.Position))
    End Sub
    Private Sub GIB_Money_SettingMoney_Click(sender As Object, e As EventArgs) Handles GIB_Money_SettingMoney.Click
        GunaCM_Office.Show(GIB_Money_SettingMoney, GIB_Money_SettingMoney.PointToClient(Cursor.Position))
    End Sub
    ''' <summary>
    ''' Does nothing while a fill runs or when the value is -2. A positive value fills that year
    ''' with month 0. Any other value except -1, for example 0, fills all years. A value of -1 does
    ''' nothing.
    ''' </summary>
    Private Sub cboDashBoard_Money_Yers_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboDashBoard_Money_Yers.cboLookUpIndexChanged

        If LoadFromMasterDash Then Exit Sub
        If cboDashBoard_Money_Yers.SelectedValue = -2 Then Exit Sub
        If cboDashBoard_Money_Yers.SelectedValue > 0 Then
            Call FilldataIncome(cboDashBoard_Money_Yers.SelectedText, 0)

        ElseIf Not cboDashBoard_Money_Yers.SelectedValue = -1 Then
            Call FilldataIncome(0, 0)
        End If

    End Sub
    Private Sub cboDashBoard_Money_Type_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboDashBoard_Money_Type.cboLookUpIndexChanged

        ' Exits early on -2 or -1 and otherwise does nothing either.
        If cboDashBoard_Money_Yers.SelectedValue = -2 Then Exit Sub
        If cboDashBoard_Money_Type.SelectedValue = -1 Then Exit Sub

    End Sub
    ''' <summary>
    ''' The open flag is set before the modal dialog opens and is never cleared here, so further
    ''' clicks do nothing while it stays true.
    ''' </summary>
    Private Sub tsmAddBill_Click(sender As Object, e As EventArgs)
        If Not GlobalCls.IsOpenInvoiceMaster_INV Then
            GlobalCls.IsOpenInvoiceMaster_INV = True
            InvoiceForm = New frmVoucherMaster
            InvoiceForm.intInvoiceType = Globals.VoucherTypes.SALES_Voucher
            InvoiceForm.ShowDialog()
        End If
    End Sub
    Private Sub tsmAdd_Buy_INV_Click(sender As Object, e As EventArgs)
        If Not GlobalCls.IsOpenInvoiceMaster_Buy Then
            GlobalCls.IsOpenInvoiceMaster_Buy = True
            InvoiceForm_Buy = New frmVoucherMaster
            InvoiceForm_Buy.intInvoiceType = Globals.VoucherTypes.Purchase_Invoice
            InvoiceForm_Buy.ShowDialog()
        End If
    End Sub
    Private Sub btnBillSearch_Click(sender As Object, e As EventArgs) Handles btnBillSearch.Click
        Try

            GunaCM_Search.Show(btnBillSearch, btnBillSearch.PointToClient(Cursor.Position))
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Opens the purchase invoice form under the purchase flag, so at most one opens while the flag
    ''' is set.
    ''' </summary>
    Private Sub tsmPurchase_Click(sender As Object, e As EventArgs) Handles tsmPurchase.Click
        If Not GlobalCls.IsOpenInvoiceMaster_Buy Then
            GlobalCls.IsOpenInvoiceMaster_Buy = True
            InvoiceForm_Buy = New frmVoucherMaster
            InvoiceForm_Buy.intInvoiceType = Globals.VoucherTypes.Purchase_Invoice
            InvoiceForm_Buy.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' The expense form has its own flag, separate from the two invoice flags.
    ''' </summary>
    Private Sub tsmBills_Click(sender As Object, e As EventArgs) Handles tsmBills.Click
        If Not GlobalCls.IsOpenInvoiceMaster_Bill Then
            GlobalCls.IsOpenInvoiceMaster_Bill = True
            FormExpense = New frmExpense
            FormExpense.intInvoiceType = Globals.VoucherTypes.Expenses
            FormExpense.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Adds one child control per row of the list chosen by flowLayoutType. MonthsYears uses
    ''' lstDashBoard_General, LastPayments uses lstDashBoard_Payment and LastInvoices uses
    ''' lstDashBoard_Voucher. Any other type adds nothing.
    ''' </summary>
    Private Sub GenerateFlow(ByVal flowchartName As FlowLayoutPanel, ByVal flowLayoutType As MyFlowLayoutType)
        flowchartName.SuspendLayout()
        flowchartName.ResumeLayout()
        Dim Ctr As CtrMoneySummary
        If flowLayoutType = MyFlowLayoutType.MonthsYears Then
            For row_index As Integer = 0 To lstDashBoard_General.Count - 1
                Ctr = New CtrMoneySummary()

                ' A combo value of 0 marks each row as yearly data. Otherwise each row is monthly
                ' data for the selected year, and the header names that year.
                If cboDashBoard_Money_Yers.SelectedValue = 0 Then
                    Ctr.Isyearly = enmIsYealyData.Yes
                    lblMoney_Header_Summary.Text = "ملخص السنوات  الماضية"
                Else
                    Ctr.Isyearly = enmIsYealyData.No

                    Ctr.ThisYear = cboDashBoard_Money_Yers.SelectedText
                    lblMoney_Header_Summary.Text = "ملخص  لعام " & cboDashBoard_Money_Yers.SelectedText

                End If
                ' Receives the row index itself, so the first row gets 0 and every later row a
                ' positive number.
                Ctr.IsFirstRow = row_index
                Ctr.IsNegativGood = enmIsNegativeValueGood.YES
                ' Each control takes its row before FillControlData, which fills it from that row.
                Ctr.objDBData = lstDashBoard_General(row_index)
                Ctr.FillControlData()
                flowchartName.Controls.Add(Ctr)
            Next
        ElseIf flowLayoutType = MyFlowLayoutType.LastPayments Then
            Dim PaymentCtr As ctrLastTemPayements
            For row_index As Integer = 0 To lstDashBoard_Payment.Count - 1
                PaymentCtr = New ctrLastTemPayements()
                PaymentCtr.objDBData = lstDashBoard_Payment(row_index)
                PaymentCtr.FillControlData()
                flowchartName.Controls.Add(PaymentCtr)
            Next
        ElseIf flowLayoutType = MyFlowLayoutType.LastInvoices Then
            Dim Ctr2 As ctrLastTemInvoice
            For row_index As Integer = 0 To lstDashBoard_Voucher.Count - 1
                Ctr2 = New ctrLastTemInvoice()
                Ctr2.objDBData = lstDashBoard_Voucher(row_index)
                Ctr2.FillControlData()
                flowchartName.Controls.Add(Ctr2)
            Next
        End If
        flowchartName.ResumeLayout()
    End Sub

    ''' <summary>
    ''' The control collection is copied to a list first, because removing items from Controls while
    ''' looping over that same collection would change it during the loop. Each removed control is
    ''' disposed, and a Nothing panel is skipped.
    ''' </summary>
    Private Sub ClearControls_From_Flow(ByVal fwPanel As FlowLayoutPanel)
        Dim controls As List(Of Control)
        If fwPanel IsNot Nothing Then
            controls = fwPanel.Controls.Cast(Of Control).ToList()
            For Each control As Control In controls
                fwPanel.Controls.Remove(control)
                control.Dispose()
            Next
        End If

    End Sub

    Private Sub tsmSearchRec_Click(sender As Object, e As EventArgs) Handles tsmSearchRec.Click
        If Not GlobalCls.IsOpenPaymentsSearch Then
            GlobalCls.IsOpenPaymentsSearch = True
            SearchPayments = New frmSearchPayments
            SearchPayments.ShowDialog()
        End If
    End Sub

    Private Sub tsmSearchINV_Click(sender As Object, e As EventArgs) Handles tsmSearchINV.Click
        If Not GlobalCls.IsOpenInvoiceSearch Then
            GlobalCls.IsOpenInvoiceSearch = True
            SearchInvoice = New frmSearchVoucher
            SearchInvoice.ShowDialog()
        End If
    End Sub

    Private Sub ServicesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ServicesToolStripMenuItem.Click
        If Not GlobalCls.IsOpenServices Then
            GlobalCls.IsOpenServices = True
            ServicesForm = New frmServices
            ServicesForm.ShowDialog()
        End If
    End Sub

    Private Sub tsmOfficeInfo_Click(sender As Object, e As EventArgs) Handles tsmOfficeInfo.Click
        If Not GlobalCls.IsOpenOffice Then
            GlobalCls.IsOpenOffice = True
            OfficeForm = New frmOffice
            OfficeForm.ShowDialog()
        End If
    End Sub

    Private Sub UC_LiveChart_V1_top_Balances_Load(sender As Object, e As EventArgs) Handles UC_LiveChart_V1_top_Balances.Load

    End Sub

    Private Sub tsmSales_Click(sender As Object, e As EventArgs) Handles tsmSales.Click
        If Not GlobalCls.IsOpenInvoiceMaster_INV Then
            GlobalCls.IsOpenInvoiceMaster_INV = True
            InvoiceForm = New frmVoucherMaster
            InvoiceForm.intInvoiceType = Globals.VoucherTypes.SALES_Voucher
            InvoiceForm.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Reads only the first security entry. Zero setting access disables the settings and add
    ''' buttons. Zero expense access hides the expense panels and returns False. Otherwise a FOUT of
    ''' 0 shows everything and returns True, and any other FOUT shows the upgrade button and returns
    ''' False. Any exception, such as an empty security list, is swallowed and the function returns
    ''' its default, False.
    ''' </summary>
    Private Function ManagePrevilige() As Boolean
        Try
            If GlobalCls.lstSecurityInfo(0).intSettingAccess.Value = 0 Then


                GIB_Money_SettingMoney.Enabled = False
                btnAddBills.Enabled = False

            End If
            ' The upgrade button is hidden first and shown again only in the branch where FOUT is
            ' not 0.
            btnUP_Money.Visible = False
            If GlobalCls.lstSecurityInfo(0).intExpenseAccess.Value = 0 Then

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
                Return False
            Else
                ' A null FOUT makes this condition false, so it takes the upgrade branch.
                If GlobalCls.objLicenseAndFearturs.FOUT = 0 Then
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
                    Return True
                Else
                    btnUP_Money.Visible = True
                    Return False
                End If
            End If

        Catch ex As Exception

        End Try

    End Function
End Class
