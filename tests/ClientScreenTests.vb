Imports System.Windows.Forms
Imports Common
Imports DAL
Imports NorreNor
Imports Xunit

''' <summary>
''' The main window's clients page (UC_Client): a client chosen through its party lookup shows its cases, works,
''' invoices and totals of this year, and its last updated cases, works and invoices (ctrLastClientUpdated), each
''' opening its screen.
''' </summary>
Public Class ClientScreenTests
    Inherits ScreenTest

    Public Overrides Sub Dispose()
        MyBase.Dispose()
        GlobalCls.IsOpenCase = False
    End Sub

    Private party As Long?

    ''' <summary>A client (party) with a case, a work and two sales invoices of this year (120 with 20 paid, and 30); its name.</summary>
    Private Function AddClient(ByRef caseCode As Long?, ByRef voucherNo As String) As String
        Dim name = TestDb.Unique("Cl")
        party = ParticipantCls.Sql_Party_Trans(New ParticipantData With {.strOpr = "Add", .strFirstName = name, .intActive = 1,
            .intParticipantType = Globals.ParticipantType.Client, .strAddress = "Irbid", .strMobOne = "0791111111", .intCreatedBy = 1, .intLastUpdatedBy = 1}).Single().intParticipantCode
        caseCode = CaseCls.Insert(New CaseData With {.intSerial = New Random().Next(100000, 999999), .intYear = Date.Today.Year, .dtmCaseDate = Date.Today,
            .intCreatedBy = 1, .intLastUpdatedBy = 1}).Single().intCaseCode
        CaseCls.Sql_Party_Trans(New PartyData With {.strOpr = "Add", .intPartyCode = party, .intCaseCode = caseCode, .intCreatedBy = 1})
        ContractCls.Sql_Contract_Trans(New ContractData With {.strOpr = "Add", .intContractType = Globals.WorkType.Contract,
            .strContractName = TestDb.Unique("W"), .dtmContractDate = Date.Today, .intParticipantCode = party, .intLastUpdatedBy = 1})
        For Each amount In {120.0, 30.0}
            voucherNo = CStr(Date.UtcNow.Ticks Mod 10000000000000L) ' a number, as the invoice screen's
            VoucherCls.Sql_InvoicMaster_Trans(New VoucherMasteData With {.strOpr = "Add", .strVoucherNo = voucherNo, .intVoucherType = Globals.VoucherTypes.SaleInvoice,
                .dtmVoucherDate = Date.Today, .dtmVoucherDueDate = Date.Today, .dblDiscountRate = 0, .dblDiscountAmount = 0, .dblTaxValue = 0, .dblAmountBTD = amount, .dblAmountATD = amount, .intPartyCode = party, .intCreatedBy = 1, .intLastUpdatedBy = 1})
        Next
        VoucherCls.Sql_PaymentMaster_Trans(New VoucherMasterPaymentData With {.strOpr = "Add", .strVoucherNo = voucherNo, .strPaymentNo = TestDb.Unique("CP"),
            .dtmPayDate = Date.Today, .dblAmount = 20, .intPaymentType = 1, .intCreatedBy = 1, .intLastUpdatedBy = 1})
        Return name
    End Function

    ''' <summary>Opens the main window's clients page and chooses the client there.</summary>
    Private Shared Function ChooseClient(name As String) As UC_Client
        Dim dash = TestDb.OpenMainWindow()
        TestDb.Click(TestDb.Member(Of Control)(dash, "btn_DB_Client"))
        Dim page = TestDb.Member(Of UC_Client)(dash, "UC_Client1")
        TestDb.ChooseParty(TestDb.Find(Of Control)(page, "ctrPartyName"), Globals.ParticipantType.Client, name)
        Return page
    End Function

    <Fact>
    Public Sub ChoosingAClientOnTheClientsPageShowsItsData()
        Dim caseCode As Long?, voucherNo As String = Nothing
        Dim name = AddClient(caseCode, voucherNo)
        Dim page = ChooseClient(name)

        Assert.Equal({name, "Irbid", "0791111111"}, {TestDb.Text(page, "lblTitleLabel"), TestDb.Text(page, "txtAddress"), TestDb.Text(page, "txtMobile")})
        Assert.Equal({"1", "1"}, {TestDb.Text(page, "lbl_Cases_Total"), TestDb.Text(page, "lbl_Work_Total")})
        Assert.Equal({Globals.ConvertMoney_By_Culture(150.0), Globals.ConvertMoney_By_Culture(20.0)}, {TestDb.Text(page, "lbl_Money_Total"), TestDb.Text(page, "lbl_Money_Total_Paid")})
        Assert.Equal(4, TestDb.Find(Of FlowLayoutPanel)(page, "FLP_Cases_Last").Controls.Count)
    End Sub

    <Fact>
    Public Sub AClientWithNoInvoicesStillShowsItsLastUpdatedCase()
        Dim name = TestDb.Unique("Cl")
        party = ParticipantCls.Sql_Party_Trans(New ParticipantData With {.strOpr = "Add", .strFirstName = name, .intActive = 1,
            .intParticipantType = Globals.ParticipantType.Client, .intCreatedBy = 1, .intLastUpdatedBy = 1}).Single().intParticipantCode
        Dim caseCode = CaseCls.Insert(New CaseData With {.intSerial = New Random().Next(100000, 999999), .intYear = Date.Today.Year, .dtmCaseDate = Date.Today,
            .intCreatedBy = 1, .intLastUpdatedBy = 1}).Single().intCaseCode
        CaseCls.Sql_Party_Trans(New PartyData With {.strOpr = "Add", .intPartyCode = party, .intCaseCode = caseCode, .intCreatedBy = 1})

        Dim items = TestDb.Find(Of FlowLayoutPanel)(ChooseClient(name), "FLP_Cases_Last").Controls.Cast(Of ctrLastClientUpdated)()
        Assert.Equal(caseCode, Assert.Single(items).objDBData.intTheCode)
    End Sub

    <Fact>
    Public Sub TheCasesButtonWithNoClientChosenLeavesTheCaseSearchOpening()
        Dim dash = TestDb.OpenMainWindow()
        TestDb.Click(TestDb.Member(Of Control)(dash, "btn_DB_Client"))
        TestDb.Click(TestDb.Find(Of Control)(TestDb.Member(Of UC_Client)(dash, "UC_Client1"), "btnPartyCases"))

        Dim shown = False
        TestDb.WhenShown(Of frmSearchCases)(Sub(f) shown = True)
        TestDb.ClickModal(TestDb.Find(Of Control)(dash, "btn_Case_Srh_All"))
        Assert.True(shown)
    End Sub

    <Fact>
    Public Sub TheVoucherTypeAndYearReloadTheClientsMoneyAndNoTypeKeepsIt()
        Dim caseCode As Long?, voucherNo As String = Nothing
        Dim name = AddClient(caseCode, voucherNo)
        For Each v In {Tuple.Create(Globals.VoucherTypes.PurchaseInvoice, Date.Today, 80.0), Tuple.Create(Globals.VoucherTypes.SaleInvoice, Date.Today.AddYears(-1), 50.0)}
            VoucherCls.Sql_InvoicMaster_Trans(New VoucherMasteData With {.strOpr = "Add", .strVoucherNo = TestDb.Unique("CV"), .intVoucherType = v.Item1,
                .dtmVoucherDate = v.Item2, .dblAmountBTD = v.Item3, .dblAmountATD = v.Item3, .intPartyCode = party, .intCreatedBy = 1, .intLastUpdatedBy = 1})
        Next
        Dim page = ChooseClient(name)
        Dim vType = TestDb.Find(Of Syncfusion.WinForms.ListView.SfComboBox)(page, "cboVoucherType")
        Dim years = TestDb.Find(Of Syncfusion.WinForms.ListView.SfComboBox)(page, "cboDashBoard_Yers")
        Dim money = Function() {TestDb.Text(page, "lbl_Money_Total"), TestDb.Text(page, "lbl_Cases_Total")}

        ' Expenses: the client's purchase invoices of the year.
        vType.SelectedValue = 1
        Assert.Equal({Globals.ConvertMoney_By_Culture(80.0), "1"}, money())
        ' Revenue over all years (the first row of the years): this year's and last year's sales invoices.
        vType.SelectedValue = 2
        years.SelectedIndex = 0
        TestDb.Raise(years, "OnDropDownClosed", EventArgs.Empty)
        Assert.Equal({Globals.ConvertMoney_By_Culture(200.0), "1"}, money())
        ' No type ("---") loads nothing: the page keeps what it shows.
        vType.SelectedValue = -1
        Assert.Equal({Globals.ConvertMoney_By_Culture(200.0), "1"}, money())
    End Sub

    <Fact>
    Public Sub TheLastUpdatedListShowsTheClientsInvoiceAndCaseAndOpensThem()
        Dim caseCode As Long?, voucherNo As String = Nothing
        Dim name = AddClient(caseCode, voucherNo)
        Dim items = TestDb.Find(Of FlowLayoutPanel)(ChooseClient(name), "FLP_Cases_Last").Controls.Cast(Of ctrLastClientUpdated)().ToList()
        Dim invoice = items.Single(Function(c) TestDb.Text(c, "lblTheNameDesc") = voucherNo)
        Dim aCase = items.Single(Function(c) c.objDBData.intTheCode = caseCode AndAlso c.objDBData.strTheCategory = "قضايا")
        Assert.True(TestDb.Find(Of Control)(invoice, "PBVoc").Visible AndAlso TestDb.Find(Of Control)(aCase, "PBCase").Visible)
        Assert.False(TestDb.Find(Of Control)(invoice, "PBWork").Visible)

        Dim shownNo As String = Nothing, shownCase As Long? = Nothing
        TestDb.WhenShown(Of frmVoucherMaster)(Sub(f) shownNo = TestDb.Text(f, "txtCInvoiceNo"))
        TestDb.ClickModal(TestDb.Find(Of Control)(invoice, "btnMsgType"))
        TestDb.WhenShown(Of frmCase)(Sub(f) shownCase = f.intCaseCode_Sened)
        TestDb.ClickModal(TestDb.Find(Of Control)(aCase, "btnMsgType"))
        Assert.Equal(voucherNo, shownNo)
        Assert.Equal(caseCode, shownCase)
        Assert.False(GlobalCls.IsOpenInvoiceMaster_INV OrElse GlobalCls.IsOpenCase)
    End Sub

    <Fact>
    Public Sub ACompanysManagersAndShareholdersAreSavedWithItsFileAndReadBack()
        Dim dash = TestDb.OpenMainWindow()
        Dim names = {TestDb.Unique("Comp"), TestDb.Unique("Mgr"), TestDb.Unique("Sh")}
        Dim codes = names.Select(Function(n, i) ParticipantCls.Sql_Party_Trans(New ParticipantData With {.strOpr = "Add", .strFirstName = n, .intActive = 1,
            .intParticipantType = If(i = 0, Globals.ParticipantType.Company, Globals.ParticipantType.Client), .intCreatedBy = 1, .intLastUpdatedBy = 1}).Single().intParticipantCode).ToList()
        Dim shown As List(Of String) = Nothing
        Dim fill = Sub(c As frmCompany)
                       TestDb.ChooseParty(TestDb.Find(Of Control)(c, "ctrPartyName"), Globals.ParticipantType.Company, names(0))
                       TestDb.Click(TestDb.Find(Of Control)(c, "btnAddManager"))
                       TestDb.ChooseParty(TestDb.Find(Of Control)(c, "ctrMgtParty"), Globals.ParticipantType.Client, names(1))
                       TestDb.Click(TestDb.Find(Of Control)(c, "btnAddManager"))
                       TestDb.ChooseParty(TestDb.Find(Of Control)(c, "ctrShareParty"), Globals.ParticipantType.Client, names(2))
                       TestDb.Find(Of Control)(c, "txtShareDividend").Text = "60%"
                       TestDb.Click(TestDb.Find(Of Control)(c, "btnAddShareHolder"))
                       ' Saved twice: the second save replaces the lists, it does not add them again.
                       TestDb.Click(TestDb.Find(Of Control)(c, "btnSave"))
                       TestDb.Click(TestDb.Find(Of Control)(c, "btnSave"))
                   End Sub
        TestDb.WhenShown(Of frmSearchCompany)(
            Sub(s)
                TestDb.WhenShown(Of frmCompany)(fill)
                TestDb.ClickModal(TestDb.Find(Of Control)(s, "btnNewCompany"))
                TestDb.WhenShown(Of frmCompany)(Sub(c)
                                                     TestDb.ChooseParty(TestDb.Find(Of Control)(c, "ctrPartyName"), Globals.ParticipantType.Company, names(0))
                                                     shown = {"dgvManagers", "dgvShareHolders"}.SelectMany(Function(g) TestDb.Find(Of DataGridView)(c, g).Rows.Cast(Of DataGridViewRow)() _
                                                         .Select(Function(r) CStr(r.Cells(0).Value) & "|" & CStr(r.Cells(1).Value))).ToList()
                                                 End Sub)
                TestDb.ClickModal(TestDb.Find(Of Control)(s, "btnNewCompany"))
            End Sub)
        TestDb.ClickModal(TestDb.Find(Of Control)(dash, "btn_Party_Search_Comp"))

        ' The manager without a party is refused with the program's message.
        Assert.Equal(1, TestDb.ShownMessages.Where(Function(m) m = Dalvatra.RequiredField).Count())
        Assert.Equal({names(1) & "|", names(2) & "|60%"}, shown)
        Assert.Equal(codes(1), CompanyCls.Sql_Company_MGT_GetByCompanyCode(CInt(codes(0).Value)).Single().intMgtPartyCode)
        Assert.Equal(codes(2), CompanyCls.Sql_Company_Share_GetByCompanyCode(CInt(codes(0).Value)).Single().intPartyCode)
    End Sub
End Class
