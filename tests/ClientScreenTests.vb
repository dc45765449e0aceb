Imports System.Reflection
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
    Implements IDisposable

    Public Sub New()
        TestDb.UseTestDatabase()
        TestDb.ShownMessages.Clear()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each frm In Application.OpenForms.Cast(Of Form)().Where(Function(f) TypeOf f Is MajorDashBoard OrElse TypeOf f Is BaseForm).ToList()
            frm.Close()
        Next
        GlobalCls.IsOpenCase = False
        TestDb.UseTestDatabase()
    End Sub

    ''' <summary>A client with a case, a work and two sales invoices of this year (120 with 20 paid, and 30); its name.</summary>
    Private Shared Function AddClient(ByRef caseCode As Long?, ByRef voucherNo As String) As String
        Dim name = TestDb.Unique("Cl")
        Dim party = ParticipantCls.Sql_Party_Trans(New ParticipantData With {.strOpr = "Add", .strFirstName = name, .intActive = 1,
            .intParticipantType = Globals.ParticipantType.Client, .strAddress = "Irbid", .strMobOne = "0791111111", .intCreatedBy = 1, .intLastUpdatedBy = 1}).Single().intParticipantCode
        caseCode = CaseCls.Insert(New CaseData With {.intSerial = New Random().Next(100000, 999999), .intYear = Date.Today.Year, .dtmCaseDate = Date.Today,
            .intCreatedBy = 1, .intLastUpdatedBy = 1}).Single().intCaseCode
        CaseCls.Sql_Party_Trans(New PartyData With {.strOpr = "Add", .intPartyCode = party, .intCaseCode = caseCode, .intCreatedBy = 1})
        ContractCls.Sql_Contract_Trans(New ContractData With {.strOpr = "Add", .intContractType = Globals.WorkType.Contract,
            .strContractName = TestDb.Unique("W"), .dtmContractDate = Date.Today, .intParticipantCode = party, .intLastUpdatedBy = 1})
        For Each amount In {120.0, 30.0}
            voucherNo = TestDb.Unique("CV")
            VoucherCls.Sql_InvoicMaster_Trans(New VoucherMasteData With {.strOpr = "Add", .strVoucherNo = voucherNo, .intVoucherType = Globals.VoucherTypes.SaleInvoice,
                .dtmVoucherDate = Date.Today, .dblAmountBTD = amount, .dblAmountATD = amount, .intPartyCode = party, .intCreatedBy = 1, .intLastUpdatedBy = 1})
        Next
        VoucherCls.Sql_PaymentMaster_Trans(New VoucherMasterPaymentData With {.strOpr = "Add", .strVoucherNo = voucherNo, .strPaymentNo = TestDb.Unique("CP"),
            .dtmPayDate = Date.Today, .dblAmount = 20, .intPaymentType = 1, .intCreatedBy = 1, .intLastUpdatedBy = 1})
        Return name
    End Function

    ''' <summary>Opens the main window's clients page and chooses the client through its party lookup, as a user does.</summary>
    Private Shared Function ChooseClient(name As String) As UC_Client
        Dim dash = TestDb.OpenMainWindow()
        TestDb.Click(TestDb.Member(Of Control)(dash, "btn_DB_Client"))
        Dim page = TestDb.Member(Of UC_Client)(dash, "UC_Client1")
        TestDb.WhenShown(Of frmParticipants)(Sub(f)
                                                 If TestDb.Find(Of Control)(f, "CtrEditDeleteAdd1").Enabled Then TestDb.Click(TestDb.Find(Of Control)(f, "btnSearch"))
                                                 TestDb.Find(Of ctrComboBox)(f, "cboParticipantType").SelectedValue = CLng(Globals.ParticipantType.Client)
                                                 TestDb.Find(Of Control)(f, "txtFirstName").Text = name
                                                 TestDb.Click(TestDb.Find(Of Control)(f, "btnSave"))
                                                 Dim grid = TestDb.Find(Of DataGridView)(f, "dgvExecutionMethod")
                                                 grid.CurrentCell = grid.Rows(0).Cells(0)
                                                 GetType(DataGridView).GetMethod("OnDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, {EventArgs.Empty})
                                             End Sub)
        TestDb.ClickModal(TestDb.Find(Of Control)(TestDb.Find(Of Control)(page, "ctrPartyName"), "btnOpen"))
        Return page
    End Function

    Private Shared Function Text(page As Control, name As String) As String
        Return TestDb.Find(Of Control)(page, name).Text
    End Function

    <Fact>
    Public Sub ChoosingAClientOnTheClientsPageShowsItsData()
        Dim caseCode As Long?, voucherNo As String = Nothing
        Dim name = AddClient(caseCode, voucherNo)
        Dim page = ChooseClient(name)

        Assert.Equal({name, "Irbid", "0791111111"}, {Text(page, "lblTitleLabel"), Text(page, "txtAddress"), Text(page, "txtMobile")})
        Assert.Equal({"1", "1"}, {Text(page, "lbl_Cases_Total"), Text(page, "lbl_Work_Total")})
        Assert.Equal({Globals.ConvertMoney_By_Culture(150.0), Globals.ConvertMoney_By_Culture(20.0)}, {Text(page, "lbl_Money_Total"), Text(page, "lbl_Money_Total_Paid")})
        Assert.Equal(4, TestDb.Find(Of FlowLayoutPanel)(page, "FLP_Cases_Last").Controls.Count)
    End Sub
End Class
