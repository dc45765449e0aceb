Imports Common
Imports DAL
Imports NorreNor
Imports Xunit

''' <summary>
''' The receipts screen, the trust account and the money searches as a user drives them from the main window's
''' bills menu: a receipt of part of an invoice lowers its balance and the payments search finds it; a payment
''' above the balance or without an amount is refused; a client's deposit and transfer move its wallet; the money
''' search filters a party's money; the money lookup hands back a case of the party with its money record.
''' </summary>
Public Class PaymentScreenTests
    Inherits ScreenTest

    Private Const User As Long = 1

    ''' <summary>A posted sales invoice of the party for the amount, paid already by paid when above 0.</summary>
    Private Shared Function NewInvoice(party As ParticipantData, amount As Double, Optional paid As Double = 0) As String
        Dim no = TestDb.Unique("INV")
        Assert.Single(VoucherCls.Sql_InvoicMaster_Trans(New VoucherMasteData With {.strOpr = "Add", .strVoucherNo = no,
            .intVoucherType = Globals.VoucherTypes.SaleInvoice, .dtmVoucherDate = Date.Today, .dblAmountBTD = amount, .dblAmountATD = amount,
            .intPartyCode = party.intParticipantCode, .blnPosted = True, .intCreatedBy = User, .intLastUpdatedBy = User}))
        If paid > 0 Then
            VoucherCls.Sql_PaymentMaster_Trans(New VoucherMasterPaymentData With {.strOpr = "Add", .strVoucherNo = no, .dtmPayDate = Date.Today,
                .dblAmount = paid, .intPaymentType = 1, .intIs_DR_CR = 1, .intCreatedBy = User, .intLastUpdatedBy = User})
        End If
        Return no
    End Function

    Private Shared Function Balance(no As String) As Double
        Dim v As New VoucherMasteData With {.strVoucherNo = no}
        VoucherCls.Sql_InvoicMaster_GetDetails(v, Nothing, Nothing)
        Return v.dblBalance.Value
    End Function

    ''' <summary>The receipts screen from the bills menu, the invoice found by its number, an amount added and saved.</summary>
    Private Shared Sub Receive(frm As frmPayments, no As String, amount As String)
        TestDb.Member(Of Control)(frm, "txtInvNo").Text = no
        TestDb.Click(TestDb.Member(Of Control)(frm, "btnSearch"))
        TestDb.ClickIn(frm, "CtrEditDeleteAdd1", "btnAdd")
        TestDb.Member(Of Control)(frm, "txtAmount").Text = amount
        TestDb.Member(Of ctrComboBox)(frm, "cboPaymentType").SelectedValue = 1L
        TestDb.ClickIn(frm, "CtrSaveCancle1", "btnSave")
    End Sub

    <Fact>
    Public Sub AReceiptOfPartOfAnInvoiceFromTheMainWindowLowersItsBalanceAndThePaymentsSearchListsIt()
        Dim dash = TestDb.OpenMainWindow()
        Dim party = TestDb.NewParty()
        Dim no = NewInvoice(party, 500)

        TestDb.FromMenu(Of frmPayments)(dash, "tsmAddRecievable",
            Sub(frm)
                Receive(frm, no, "200")
                Assert.Equal({"300", "1"}, {TestDb.Member(Of Control)(frm, "lblInvBalanceAmount").Text, CStr(TestDb.Member(Of DataGridView)(frm, "dgvExecutionMethod").Rows.Count)})
                Assert.Equal(party.strFullName, TestDb.Member(Of Control)(frm, "lblPartyName").Text)
            End Sub)
        Assert.Empty(TestDb.ShownMessages)
        Assert.False(GlobalCls.IsOpenReceives)
        Assert.Equal(300.0, Balance(no))

        ' The payments search of the bills menu lists it for its party; a double click opens its invoice's payments.
        TestDb.FromMenu(Of frmSearchPayments)(dash, "tsmSearchRec",
            Sub(search)
                TestDb.ChooseParty(TestDb.Member(Of ctrUsersLookup)(search, "ctrPartyName"), party)
                TestDb.Click(TestDb.Member(Of Control)(search, "btnSearch"))
                Dim grid = TestDb.Member(Of DataGridView)(search, "dgvExecutionMethod")
                Dim found = CType(grid.Rows.Cast(Of DataGridViewRow)().Single().DataBoundItem, VoucherMasterPaymentData)
                Assert.Equal({no, "200"}, {found.strVoucherNo, CStr(found.dblAmount)})
                TestDb.WhileOpen(Of frmPayments)(
                    Sub() TestDb.DoubleClickRow(grid, 0),
                    Sub(frm) Assert.Equal({no, "300"}, {TestDb.Member(Of Control)(frm, "txtInvNo").Text, TestDb.Member(Of Control)(frm, "lblInvBalanceAmount").Text}))
            End Sub)
        Assert.False(GlobalCls.IsOpenPaymentsSearch)
    End Sub

    <Fact>
    Public Sub APaymentAboveTheBalanceOrWithoutAnAmountIsRefusedWithTheProgramsMessageAndTheWholeBalanceIsTaken()
        Dim dash = TestDb.OpenMainWindow()
        Dim no = NewInvoice(TestDb.NewParty(), 500, paid:=400)

        TestDb.FromMenu(Of frmPayments)(dash, "tsmAddRecievable",
            Sub(frm)
                Receive(frm, no, "150")
                Assert.Equal(Dalvatra.TotalPaymentLager & " 500", TestDb.ShownMessages.Single())
                TestDb.Member(Of Control)(frm, "txtAmount").Text = ""
                TestDb.ClickIn(frm, "CtrSaveCancle1", "btnSave")
                Assert.Equal(Dalvatra.RequiredField, TestDb.ShownMessages.Last())
                ' A double click on the balance takes all of it, which is accepted.
                TestDb.Raise(TestDb.Member(Of Label)(frm, "lblInvBalanceAmount"), "OnDoubleClick", EventArgs.Empty)
                Assert.Equal("100", TestDb.Member(Of Control)(frm, "txtAmount").Text)
                TestDb.ClickIn(frm, "CtrSaveCancle1", "btnSave")
                Assert.Equal("0", TestDb.Member(Of Control)(frm, "lblInvBalanceAmount").Text)
            End Sub)
        Assert.Equal(2, TestDb.ShownMessages.Count)
        Assert.Equal(0.0, Balance(no))
        Assert.Equal(2, VoucherCls.Sql_PaymentMaster_Get_By_VocNo(no).Count)
    End Sub

    <Fact>
    Public Sub AnEditedPaymentAboveTheVouchersBalanceIsRefusedAndKeepsItsAmount()
        Dim dash = TestDb.OpenMainWindow()
        Dim no = NewInvoice(TestDb.NewParty(), 1000)

        TestDb.FromMenu(Of frmPayments)(dash, "tsmAddRecievable",
            Sub(frm)
                Receive(frm, no, "600")
                ' The saved payment raised to 1200: with its stored 600 left out, 1200 is above the 1000 allowed.
                TestDb.ClickRow(TestDb.Member(Of DataGridView)(frm, "dgvExecutionMethod"), 0)
                TestDb.ClickIn(frm, "CtrEditDeleteAdd1", "btnUpdate")
                TestDb.Member(Of Control)(frm, "txtAmount").Text = "1200"
                TestDb.ClickIn(frm, "CtrSaveCancle1", "btnSave")
                Assert.Equal(Dalvatra.TotalPaymentLager & " 1000", Assert.Single(TestDb.ShownMessages))
            End Sub)
        Assert.Equal(600.0, VoucherCls.Sql_PaymentMaster_Get_By_VocNo(no).Single().dblAmount.Value)
        Assert.Equal(400.0, Balance(no))
    End Sub

    <Fact>
    Public Sub ATrustDepositAndATransferMoveTheClientsWalletAndATransferAboveItIsRefused()
        Dim dash = TestDb.OpenMainWindow()
        Dim party = TestDb.NewParty()
        Dim collected, transferred As Double?

        TestDb.FromMenu(Of frmTrustAccount)(dash, "tsmTrustAccount",
            Sub(frm)
                TestDb.ChooseParty(TestDb.Member(Of ctrUsersLookup)(frm, "ctrPartyName"), party)
                For Each item In {Tuple.Create(1L, "1000"), Tuple.Create(2L, "300"), Tuple.Create(2L, "800")}
                    TestDb.ClickIn(frm, "CtrEditDeleteAdd1", "btnAdd")
                    TestDb.Member(Of ctrComboBox)(frm, "cboTransType").SelectedValue = item.Item1
                    TestDb.Member(Of Control)(frm, "txtAmount").Text = item.Item2
                    TestDb.ClickIn(frm, "CtrSaveCancle1", "btnSave")
                Next
                ' The last transfer is more than the 700 left.
                Assert.Equal(Dalvatra.AmountLargethanOrginal & " 100", TestDb.ShownMessages.Single())
                TestDb.ShownMessages.Clear()
                TestDb.AnswerYes = True
                TestDb.ClickIn(frm, "CtrSaveCancle1", "btnCancle")
                Assert.Equal({"1000", "300", "700"}, {TestDb.Member(Of Control)(frm, "lblTotalCollected").Text, TestDb.Member(Of Control)(frm, "lblTotalTransfered").Text,
                                                      TestDb.Member(Of Control)(frm, "lblClientWallet").Text})

                ' The transfer deleted, the wallet is whole again.
                Dim grid = TestDb.Member(Of DataGridView)(frm, "dgvExecutionMethod")
                TestDb.ClickRow(grid, 1)
                TestDb.ClickIn(frm, "CtrEditDeleteAdd1", "btnDelete")
                Assert.Equal({"0", "1000", "1"}, {TestDb.Member(Of Control)(frm, "lblTotalTransfered").Text, TestDb.Member(Of Control)(frm, "lblClientWallet").Text, CStr(grid.Rows.Count)})
            End Sub)
        Assert.False(GlobalCls.IsOpenTrustAccount)
        VoucherCls.Sql_TrustAccount_Trans(New TrustAccountData With {.strOpr = "Select", .intPartyCode = party.intParticipantCode}, collected, transferred)
        Assert.Equal({1000.0, 0.0}, {collected.Value, transferred.Value})
    End Sub

    <Fact>
    Public Sub TheMoneySearchListsAPartysUnpaidMoney()
        Dim dash = TestDb.OpenMainWindow()
        Dim party = TestDb.NewParty()
        For Each paid In {1L, 0L}
            CaseFinancialCls.Sql_CaseMoneyRecored_Trans(New CaseFinFeesData With {.strOpr = "Add", .strName = TestDb.Unique("Fee"), .dblValue = 100 + paid,
                .intPartyCode = party.intParticipantCode, .dtmDueDate = Date.Today, .IsFee = 1, .blnIsPaid = paid, .intCreatedBy = User, .intLastUpdatedBy = User})
        Next

        TestDb.FromMenu(Of frmSearchMoneyAdv)(dash, "tsmSearchMoneyAdv",
            Sub(search)
                TestDb.ChooseParty(TestDb.Member(Of ctrUsersLookup)(search, "ctrPartyName"), party)
                TestDb.Member(Of ComboBox)(search, "cboPaid").SelectedIndex = 2
                TestDb.Click(TestDb.Member(Of Control)(search, "btnSearch"))
                Dim found = CType(TestDb.Member(Of DataGridView)(search, "dgvExecutionMethod").Rows.Cast(Of DataGridViewRow)().Single().DataBoundItem, CaseFinFeesData)
                Assert.Equal(100.0, found.dblValue.Value)
            End Sub)
        Assert.False(GlobalCls.IsOpenSearchCaseMoney)
    End Sub

    <Fact>
    Public Sub ARowOfTheMoneySearchOpensItsPartysMoney()
        Dim dash = TestDb.OpenMainWindow()
        Dim party = TestDb.NewParty()
        For Each value In {300.0, 150.0}
            CaseFinancialCls.Sql_CaseMoneyRecored_Trans(New CaseFinFeesData With {.strOpr = "Add", .strName = TestDb.Unique("Fee"), .dblValue = value,
                .intPartyCode = party.intParticipantCode, .dtmDueDate = Date.Today, .IsFee = 1, .blnIsPaid = 0, .intCreatedBy = User, .intLastUpdatedBy = User})
        Next

        TestDb.FromMenu(Of frmSearchMoneyAdv)(dash, "tsmSearchMoneyAdv",
            Sub(search)
                TestDb.ChooseParty(TestDb.Member(Of ctrUsersLookup)(search, "ctrPartyName"), party)
                TestDb.Member(Of ComboBox)(search, "cboPaid").SelectedIndex = 2
                TestDb.Click(TestDb.Member(Of Control)(search, "btnSearch"))
                TestDb.WhenShown(Of frmGenFin)(
                    Sub(frm) Assert.Equal({"2", "450"}, {CStr(TestDb.Member(Of ctrCaseFEE)(frm, "CtrCaseFEE1").lstCaseFinFees.Count), TestDb.Member(Of Control)(frm, "txtTotalFees").Text}))
                TestDb.DoubleClickRow(TestDb.Member(Of DataGridView)(search, "dgvExecutionMethod"), 0)
                TestDb.Rethrow()
            End Sub)
        Assert.Empty(TestDb.ShownMessages)
    End Sub

    <Fact>
    Public Sub TheMoneyLookupHandsBackACaseOfThePartyWithItsMoneyRecord()
        Dim party = TestDb.NewParty()
        Dim record = TestDb.Unique("MR")
        Dim c = CaseCls.Insert(New CaseData With {.intLocation = 1, .intCourtType = 1, .intSerial = New Random().Next(100000, 999999), .intYear = 2026,
            .dtmCaseDate = Date.Today, .intCaseStatusCode = 5, .strCaseMoneyRecord = record, .intCreatedBy = User, .intLastUpdatedBy = User}).Single()
        CaseCls.Sql_Party_Trans(New PartyData With {.strOpr = "Add", .intCaseCode = c.intCaseCode, .intPartyCode = party.intParticipantCode,
            .intPartySide = 1, .intCreatedBy = User, .intLastUpdatedBy = User})

        GlobalCls.IsOpenFinLookup = True
        Dim lookup As New frmFinLookUp With {.intPartyCode = party.intParticipantCode, .FinlookupType = 1}
        TestDb.WhenShown(Of frmFinLookUp)(
            Sub(frm) TestDb.DoubleClickRow(TestDb.Member(Of DataGridView)(frm, "dgvExecutionMethod"), 0))
        lookup.ShowDialog()
        TestDb.Rethrow()
        Assert.Equal({record, c.intCaseCode.ToString()}, {lookup.objSelectedRowData.strCaseMoneyRecored, lookup.objSelectedRowData.intCaseID.ToString()})
        Assert.False(GlobalCls.IsOpenFinLookup)

        ' Sent a money record, it lists the cases of that record.
        Dim byRecord As New frmFinLookUp With {.strCaseMoneyRecored_send = record}
        TestDb.WhenShown(Of frmFinLookUp)(Sub(frm) Assert.Single(TestDb.Member(Of DataGridView)(frm, "dgvExecutionMethod").Rows))
        byRecord.ShowDialog()
        TestDb.Rethrow()
    End Sub
End Class
