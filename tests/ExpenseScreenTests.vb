Imports Common
Imports DAL
Imports NorreNor
Imports Xunit

''' <summary>
''' The expense voucher and the money setup screens as a user drives them from the main window: an expense of two
''' lines made from the bills menu, posted with its journal entry, moves the office page's total; a tax, a service,
''' an hourly rate, an account and a finance year are added, edited and deleted through the money settings menu's
''' screens; a new tax is offered by the invoice screen's tax combo; an overlapping finance year is refused; a manual
''' journal entry is saved only when it balances, and the journal search finds it.
''' </summary>
Public Class ExpenseScreenTests
    Inherits ScreenTest

    Private Const User As Long = 1

    Public Sub New()
        TestDb.AnswerYes = True
    End Sub

    Private Shared Function NewAccount(Optional name As String = Nothing) As Long
        Return VoucherCls.Sql_Account_Trans(New AccountData With {.strOpr = "Add", .strName_EN = If(name, TestDb.Unique("Cash")), .intActive = 1}).Single().intAccountCode.Value
    End Function

    Private Shared Function OfficeTotal() As Double
        Dim lst As New SerializableList(Of DashBoardData), cum As New SerializableList(Of DashBoardData), exp As New SerializableList(Of OfficeExpensData)
        DashBoardCls.Sql_DashBoard_Get_Office_Summary(0, "All", lst, cum, exp)
        Return If(lst.Count = 0, 0, lst(0).dblTotal.GetValueOrDefault)
    End Function

    ''' <summary>Fills a lookup screen's fields (a check box True/False, a combo its code, a date picker a Date,
    ''' else the text) after the add or, with a row selected, the update button, and saves.</summary>
    Private Shared Sub Save(frm As Form, button As String, ParamArray fields As Object())
        TestDb.Click(TestDb.Find(Of Control)(frm, button))
        For i = 0 To fields.Length - 1 Step 2
            Dim c As Object = TestDb.Member(Of Object)(frm, CStr(fields(i)))
            If TypeOf c Is ctrChkBox Then
                CType(c, Control).Controls.OfType(Of CheckBox)().Single().Checked = CBool(fields(i + 1))
            ElseIf TypeOf c Is ctrComboBox Then
                CType(c, ctrComboBox).SelectedValue = fields(i + 1)
            ElseIf TypeOf c Is Guna.UI.WinForms.GunaDateTimePicker Then
                CType(c, Guna.UI.WinForms.GunaDateTimePicker).Value = CDate(fields(i + 1))
            Else
                CType(c, Control).Text = CStr(fields(i + 1))
            End If
        Next
        TestDb.Click(TestDb.Find(Of Control)(frm, "btnSave"))
    End Sub

    Private Shared Sub SelectRow(frm As Form, text As String)
        Dim dgv = TestDb.Member(Of DataGridView)(frm, "dgvExecutionMethod")
        dgv.CurrentCell = dgv.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(0).FormattedValue) = text).Cells(0)
        Application.DoEvents()
    End Sub

    ''' <summary>Adds a row named name (with the other fields), renames it and deletes it through the screen; names
    ''' gives the names the database holds.</summary>
    Private Shared Sub AddEditDelete(frm As Form, names As Func(Of IEnumerable(Of String)), nameField As String, name As String, ParamArray fields As Object())
        Save(frm, "btnAdd", New Object() {nameField, name}.Concat(fields).ToArray())
        Assert.Contains(name, names())
        SelectRow(frm, name)
        Save(frm, "btnUpdate", nameField, name & "b")
        Assert.Contains(name & "b", names())
        Assert.DoesNotContain(name, names())
        SelectRow(frm, name & "b")
        TestDb.Click(TestDb.Find(Of Control)(frm, "btnDelete"))
        Assert.DoesNotContain(name & "b", names())
    End Sub

    <Fact>
    Public Sub AnExpenseOfTwoLinesIsSavedAndPostedFromTheMainWindowAndMovesTheOfficePage()
        Dim dash = TestDb.OpenMainWindow()
        Dim account = NewAccount()
        Dim service = VoucherCls.Sql_Service_Trans(New ServiceData With {.strOpr = "Add", .intServiceCode = Globals.ServicesCategory.Expenses,
            .strServiceName = TestDb.Unique("Rent"), .intCalcutalte_Type = 1, .dblValue = 100, .intActive = 1, .intCreatedBy = User}).Single().intSubCode.Value
        Dim before = OfficeTotal()
        Dim no As String = Nothing

        TestDb.FromMenu(Of frmExpense)(dash, "tsmBills",
            Sub(frm)
                TestDb.Member(Of ctrComboBox)(frm, "cboCashAccount").SelectedValue = account
                TestDb.Click(TestDb.Member(Of Control)(frm, "btnCreateInvoice"))
                no = TestDb.Member(Of Control)(frm, "txtCInvoiceNo").Text
                Dim lines = TestDb.Member(Of ctrVoucherDetail)(frm, "CtrVoucherDetail1")
                For Each line In {({"1", "100"}), ({"2", "25"})}
                    TestDb.Find(Of ctrComboBox)(lines, "cboService").SelectedValue = service
                    TestDb.Find(Of TextBox)(lines, "txtQuantity").Text = line(0)
                    TestDb.Find(Of TextBox)(lines, "txtPrice").Text = line(1)
                    TestDb.Click(TestDb.Find(Of Button)(lines, "btnAddLine"))
                Next
                Assert.Equal({"150", "150"}, {TestDb.Member(Of Control)(frm, "txtAmountBTD").Text, TestDb.Member(Of Control)(frm, "txtFinalAmount").Text})
                TestDb.Click(TestDb.Member(Of Control)(frm, "btnPost"))
                Assert.True(TestDb.Member(Of PictureBox)(frm, "picIssued").Visible)
            End Sub)

        Assert.Empty(TestDb.ShownMessages)
        Assert.False(GlobalCls.IsOpenInvoiceMaster_Bill)
        Dim saved As New VoucherMasteData With {.strVoucherNo = no}
        Dim lstLines As New SerializableList(Of VoucherDetailsData)
        VoucherCls.Sql_InvoicMaster_GetDetails(saved, lstLines, Nothing)
        Assert.Equal({CLng(Globals.VoucherTypes.Bill), account, 2L}, {saved.intVoucherType.Value, saved.intVoucherAccount.Value, CLng(lstLines.Count)})
        Assert.Equal(150.0, saved.dblAmountATD.Value)
        Assert.True(saved.blnPosted)
        Using con As New SqlClient.SqlConnection(TestDb.ConnString)
            con.Open()
            Assert.Equal(1, CInt(New SqlClient.SqlCommand("SELECT COUNT(*) FROM TransMaster WHERE VPCode = '" & CLng(no) & "'", con).ExecuteScalar()))
        End Using
        Assert.Equal(before + 150, OfficeTotal())
        Assert.Equal(Globals.ConvertMoney_By_Culture(before + 150), TestDb.Member(Of Control)(dash, "lblOffice_Total").Text)
    End Sub

    <Fact>
    Public Sub AnExpenseWithoutItsAccountIsRefusedAndOneWithoutLinesIsNotPosted()
        Dim dash = TestDb.OpenMainWindow()
        Dim account = NewAccount()
        TestDb.FromMenu(Of frmExpense)(dash, "tsmBills",
            Sub(frm)
                TestDb.Click(TestDb.Member(Of Control)(frm, "btnCreateInvoice"))
                Assert.Equal({Dalvatra.RequiredField}, TestDb.ShownMessages)
                Assert.Equal("", TestDb.Member(Of Control)(frm, "txtCInvoiceNo").Text)
                TestDb.Member(Of ctrComboBox)(frm, "cboCashAccount").SelectedValue = account
                TestDb.Click(TestDb.Member(Of Control)(frm, "btnCreateInvoice"))
                TestDb.ShownMessages.Clear()
                TestDb.Click(TestDb.Member(Of Control)(frm, "btnPost"))
                Assert.Equal({Dalvatra.InvoiceIsEmpty}, TestDb.ShownMessages)
                Assert.False(TestDb.Member(Of PictureBox)(frm, "picIssued").Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub ATaxAddedFromTheMainWindowIsOfferedByTheInvoiceScreensTaxCombo()
        Dim dash = TestDb.OpenMainWindow()
        Dim name = TestDb.Unique("VAT")
        TestDb.FromMenu(Of frmTaxes)(dash, "tsmTaxes", Sub(frm) Save(frm, "btnAdd", "txtName", name, "txtValue", "7"))
        Assert.Equal(7.0, VoucherCls.Sql_Tax_Trans(New TaxData With {.strOpr = "Select"}).Single(Function(t) t.strTaxName = name).dblTaxValue.Value)
        TestDb.FromMenu(Of frmVoucherMaster)(dash, "tsmAdd_INV",
            Sub(frm) Assert.Contains(name, CType(TestDb.Member(Of ctrComboBox)(frm, "cboTax").DataSource, IEnumerable).Cast(Of LookupData)().Select(Function(l) l.strLookupText)))
    End Sub

    <Fact>
    Public Sub ATaxAServiceARateAnAccountAndAFinanceYearAreAddedEditedAndDeletedThroughTheirScreens()
        Dim dash = TestDb.OpenMainWindow()
        Dim account = NewAccount()
        TestDb.FromMenu(Of frmTaxes)(dash, "tsmTaxes", Sub(frm) AddEditDelete(frm,
            Function() VoucherCls.Sql_Tax_Trans(New TaxData With {.strOpr = "Select"}).Select(Function(t) t.strTaxName), "txtName", TestDb.Unique("Tax"), "txtValue", "16"))
        TestDb.FromMenu(Of frmRate)(dash, "tsmHourRate", Sub(frm) AddEditDelete(frm,
            Function() RateCls.Sql_Rate_Trans(New RateData With {.strOpr = "Select"}).Select(Function(r) r.strRateName), "txtName", TestDb.Unique("Rate"), "txtValue", "40"))
        TestDb.FromMenu(Of frmServices)(dash, "ServicesToolStripMenuItem",
            Sub(frm)
                TestDb.Member(Of ctrComboBox)(frm, "cboCategory").SelectedValue = CLng(Globals.ServicesCategory.Expenses)
                Dim name = TestDb.Unique("Srv")
                Dim services = Function() VoucherCls.Sql_Service_Trans(New ServiceData With {.strOpr = "Select", .intServiceCode = Globals.ServicesCategory.Expenses})
                Save(frm, "btnAdd", "txtName", name, "txtValue", "30", "cboAccount", account)
                Dim row = services().Single(Function(s) s.strServiceName = name)
                Assert.Equal({30.0, CDbl(account)}, {row.dblValue.Value, row.dblAccountCode.Value})
                SelectRow(frm, name)
                TestDb.Click(TestDb.Find(Of Control)(frm, "btnDelete"))
                AddEditDelete(frm, Function() services().Select(Function(s) s.strServiceName), "txtName", TestDb.Unique("Srv"))
            End Sub)
        TestDb.FromMenu(Of frmChartOfAccount)(dash, "tsmCOA", Sub(frm) AddEditDelete(frm,
            Function() VoucherCls.Sql_Account_Trans(New AccountData With {.strOpr = "Select"}).Select(Function(a) a.strName_EN), "txtNameEN", TestDb.Unique("Acc"), "chkPaymentMethod", True))
        TestDb.FromMenu(Of frmFinanceYear)(dash, "tsmFinYear", Sub(frm) AddEditDelete(frm,
            Function() VoucherCls.Sql_FinanceYear_Trans(New FinanceYearData With {.strOpr = "Select", .dtmStartDate = Date.Today, .dtmEndDate = Date.Today}).Select(Function(y) y.strFINName),
            "txtName", TestDb.Unique("FY"), "dtpStart", New Date(2301, 1, 1), "dtpEnd", New Date(2301, 12, 31)))
        Assert.Empty(TestDb.ShownMessages.Except({Dalvatra.ConfirmDelete}))
        Assert.False(GlobalCls.IsOpenTax OrElse GlobalCls.IsOpenRate OrElse GlobalCls.IsOpenServices OrElse GlobalCls.IsOpenCOA OrElse GlobalCls.IsOpenFinanceYear)
    End Sub

    <Fact>
    Public Sub AnActiveFinanceYearOverlappingAnotherIsRefusedAsItsProcedureAnswers()
        Dim dash = TestDb.OpenMainWindow()
        Dim first = TestDb.Unique("FY"), second = TestDb.Unique("FY")
        Dim years = Function() VoucherCls.Sql_FinanceYear_Trans(New FinanceYearData With {.strOpr = "Select", .dtmStartDate = Date.Today, .dtmEndDate = Date.Today})
        TestDb.FromMenu(Of frmFinanceYear)(dash, "tsmFinYear",
            Sub(frm)
                Save(frm, "btnAdd", "txtName", first, "dtpStart", New Date(2302, 1, 1), "dtpEnd", New Date(2302, 12, 31))
                Save(frm, "btnAdd", "txtName", second, "dtpStart", New Date(2302, 7, 1), "dtpEnd", New Date(2303, 6, 30))
                Assert.Equal({Dalvatra.FinYearExists}, TestDb.ShownMessages)
                TestDb.Click(TestDb.Find(Of Control)(frm, "btnCancle"))
                ' An inactive one may overlap.
                Save(frm, "btnAdd", "txtName", second, "dtpStart", New Date(2302, 7, 1), "dtpEnd", New Date(2303, 6, 30), "chkActive", False)
                Assert.Equal({Dalvatra.FinYearExists}, TestDb.ShownMessages.Except({Dalvatra.ConfirmCancle}))
                Assert.Contains(second, years().Select(Function(y) y.strFINName))
            End Sub)
        For Each y In years().Where(Function(r) r.strFINName = first OrElse r.strFINName = second)
            y.strOpr = "Delete"
            VoucherCls.Sql_FinanceYear_Trans(y)
        Next
    End Sub

    Private Shared Sub AddEntryLine(frm As frmTrasManual, account As Long, debit As String, credit As String)
        TestDb.Member(Of ctrComboBox)(frm, "cboAccount").SelectedValue = account
        TestDb.Member(Of Control)(frm, "txtDebit").Text = debit
        TestDb.Member(Of Control)(frm, "txtCredit").Text = credit
        TestDb.Click(TestDb.Member(Of Control)(frm, "btnAddLine"))
    End Sub

    <Fact>
    Public Sub AManualEntryIsSavedOnlyWhenItBalancesAndIsFoundByTheJournalSearch()
        Dim dash = TestDb.OpenMainWindow()
        Dim cash = NewAccount(), rent = NewAccount(), desc = TestDb.Unique("Entry")
        TestDb.FromMenu(Of frmSearchGL)(dash, "tsmSearchGL",
            Sub(gl)
                TestDb.WhenShown(Of frmTrasManual)(
                    Sub(frm)
                        TestDb.Member(Of Control)(frm, "txtDesc").Text = desc
                        AddEntryLine(frm, rent, "100", "0")
                        AddEntryLine(frm, cash, "0", "90")
                        TestDb.Click(TestDb.Find(Of Control)(frm, "btnSave"))
                        Assert.Equal({Dalvatra.TransNotBalanced}, TestDb.ShownMessages)
                        AddEntryLine(frm, cash, "0", "10")
                        TestDb.Click(TestDb.Find(Of Control)(frm, "btnSave"))
                        Assert.Equal({"100", "100"}, {TestDb.Member(Of Control)(frm, "lblDebit").Text, TestDb.Member(Of Control)(frm, "lblCredit").Text})
                        Assert.False(TestDb.Member(Of Control)(frm, "CtrSaveCancle1").Visible)
                    End Sub)
                TestDb.Click(TestDb.Member(Of Control)(gl, "btnNew"))
                TestDb.Rethrow()
                TestDb.Member(Of Control)(gl, "txtDesc").Text = desc
                TestDb.Click(TestDb.Member(Of Control)(gl, "btnSearch"))
                Dim found = TestDb.Member(Of DataGridView)(gl, "dgvExecutionMethod").Rows.Cast(Of DataGridViewRow)().Single()
                Assert.Equal(100.0, CType(found.DataBoundItem, TransMasterData).dblAmount.Value)
            End Sub)
        Assert.Equal({Dalvatra.TransNotBalanced}, TestDb.ShownMessages)
        Assert.False(GlobalCls.IsOpenSearchTrans OrElse GlobalCls.IsOpenManualTrans)
        Dim entry = VoucherCls.Sql_TRAN_Master_Trans(New TransMasterData With {.strOpr = "Select", .dtmTransDate = Date.Today}).Single(Function(t) t.strTransDesc = desc)
        Assert.Equal({Tuple.Create(rent, 100.0, 0.0), Tuple.Create(cash, 0.0, 90.0), Tuple.Create(cash, 0.0, 10.0)},
                     VoucherCls.Sql_TRAN_Detail_Trans(New TransDetailData With {.strOpr = "Select", .intTransCode = entry.intTransCode}).Select(Function(l) Tuple.Create(l.intAccountCode.Value, l.dblDebit.Value, l.dblCredit.Value)))
    End Sub

    <Fact>
    Public Sub AManualEntrysLinesShowTheirAccountsNamesBeforeItIsSaved()
        Dim dash = TestDb.OpenMainWindow()
        Dim names = {TestDb.Unique("Rent"), TestDb.Unique("Cash")}, shown As String() = Nothing
        Dim rent = NewAccount(names(0)), cash = NewAccount(names(1))
        TestDb.FromMenu(Of frmSearchGL)(dash, "tsmSearchGL",
            Sub(gl)
                TestDb.WhenShown(Of frmTrasManual)(
                    Sub(frm)
                        AddEntryLine(frm, rent, "100", "0")
                        AddEntryLine(frm, cash, "0", "100")
                        shown = TestDb.Member(Of DataGridView)(frm, "dgvLines").Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("strAccountName").FormattedValue)).ToArray()
                    End Sub)
                TestDb.ClickModal(TestDb.Member(Of Control)(gl, "btnNew"))
            End Sub)
        Assert.Equal(names, shown)
    End Sub

    Private Shared Function NewFee(party As Long?, record As String, value As Double, isFee As Long, Optional paid As Long = 0) As CaseFinFeesData
        Dim fee As New CaseFinFeesData With {.strOpr = "Add", .strName = TestDb.Unique("Fee"), .dblValue = value, .intPartyCode = party, .strCaseMoneyCode = record,
            .dtmDueDate = Date.Today, .IsFee = isFee, .blnIsPaid = paid, .intCreatedBy = User, .intLastUpdatedBy = User}
        CaseFinancialCls.Sql_CaseMoneyRecored_Trans(fee)
        Return fee
    End Function

    <Fact>
    Public Sub APartysGeneralFinanceShowsItsFeesAndExpensesWithTheirTotals()
        Dim dash = TestDb.OpenMainWindow()
        Dim party = TestDb.NewParty()
        NewFee(party.intParticipantCode, Nothing, 300, 1)
        NewFee(party.intParticipantCode, Nothing, 80, 1, paid:=1)
        NewFee(party.intParticipantCode, Nothing, 25, 0)
        Dim frm = TestDb.OpenFromMenu(Of frmGenFin)(dash, "tsmGenMoney")
        TestDb.ChooseParty(TestDb.Member(Of ctrUsersLookup)(frm, "ctrPartyName"), party)
        ' The party's money record as the finance lookup (frmFinLookUp) hands it back.
        TestDb.WhenShown(Of frmFinLookUp)(Sub(l) l.objSelectedRowData = New FinLookupData With {.strCaseName = "عام"})
        TestDb.ClickModal(TestDb.Member(Of Control)(frm, "btnOpen"))
        TestDb.Click(TestDb.Member(Of Control)(frm, "btnGetCase"))
        Assert.Equal({"380", "25", "405", "80", "325"}, {"txtTotalFees", "txtTotalExp", "txtTotalAll", "txtTotalPaid", "txtTotalNotPaid"}.Select(Function(n) TestDb.Member(Of Control)(frm, n).Text))
        frm.Close()
        Assert.False(GlobalCls.IsOpenGenMoney)
    End Sub

    <Fact>
    Public Sub ACasesFinanceShowsTheFeesOfItsMoneyRecord()
        Dim dash = TestDb.OpenMainWindow()
        Dim record = TestDb.Unique("CM")
        NewFee(Nothing, record, 500, 1)
        Dim frm = TestDb.OpenFromMenu(Of frmCaseFin)(dash, "tsmCaseMoney")
        TestDb.Member(Of Control)(frm, "txtSelectedData").Text = record
        TestDb.Click(TestDb.Member(Of Control)(frm, "btnGetCase"))
        Assert.Empty(TestDb.ShownMessages)
        Assert.Equal("500", TestDb.Member(Of Control)(frm, "txtTotalFees").Text)
        frm.Close()
        Assert.False(GlobalCls.IsOpenCaseMoney)
    End Sub

    <Fact>
    Public Sub AnAgreedAmountTypedOnACasesFinanceIsSavedAndSetsTheRemaining()
        Dim dash = TestDb.OpenMainWindow()
        Dim record = TestDb.Unique("CM")
        NewFee(Nothing, record, 250, 1)
        NewFee(Nothing, record, 150, 1, paid:=1)
        Dim frm = TestDb.OpenFromMenu(Of frmCaseFin)(dash, "tsmCaseMoney")
        TestDb.Member(Of Control)(frm, "txtSelectedData").Text = record
        Dim getCase = TestDb.Member(Of Control)(frm, "btnGetCase"), agreed = TestDb.Member(Of Control)(frm, "txtAgreedAmount")
        TestDb.Click(getCase)
        agreed.Text = "600"
        TestDb.Raise(agreed, "OnLeave", EventArgs.Empty)
        Assert.Equal("450", TestDb.Member(Of Control)(frm, "txtTotalNotPaid").Text)
        Assert.Equal(600.0, CaseFinancialCls.Sql_AgreedAmount_Trans(New CaseFinFeesData With {.strOpr = "select", .strCaseMoneyCode = record}).Single().dblAgreedAmount.Value)
        TestDb.Click(getCase)
        ' After the reset the box shows a read-only "0": leaving it saves nothing over the stored 600.
        Assert.Equal("0", agreed.Text)
        TestDb.Raise(agreed, "OnLeave", EventArgs.Empty)
        TestDb.Click(getCase)
        Assert.Equal("600", agreed.Text)
    End Sub

End Class
