Imports Common
Imports DAL
Imports Xunit

''' <summary>
''' Vouchers, payments, the trust account and office expenses through VoucherCls and OfficeCls: a voucher's total
''' is its lines less the discount plus the tax, payments lower its balance and set its status, a posted voucher
''' stays as it is, and the searches find vouchers by number, by the number's start, by party and by date.
''' </summary>
Public Class MoneyTests

    Private Const User As Long = 1

    Private Shared Function NewParty() As Long
        Dim lst = ParticipantCls.Sql_Party_Trans(New ParticipantData With {.strOpr = "Add", .strFirstName = TestDb.Unique("Client"),
            .strFamilyName = "Money", .intActive = 1, .intCreatedBy = User, .intLastUpdatedBy = User})
        Assert.NotNull(lst)
        Return lst(0).intParticipantCode.Value
    End Function

    Private Shared Function SaveVoucher(opr As String, v As VoucherMasteData) As SerializableList(Of VoucherMasteData)
        v.strOpr = opr
        v.intCreatedBy = User
        v.intLastUpdatedBy = User
        Dim lst = VoucherCls.Sql_InvoicMaster_Trans(v)
        Assert.NotNull(lst)
        Return lst
    End Function

    ''' <summary>A voucher of the type, party and date given, with a line of each amount.</summary>
    Private Shared Function AddVoucher(no As String, vType As Globals.VoucherTypes, party As Long?, vDate As Date, ParamArray amounts() As Double) As VoucherMasteData
        Dim v = Assert.Single(SaveVoucher("Add", New VoucherMasteData With {.strVoucherNo = no, .intVoucherType = vType, .intPartyCode = party,
            .dtmVoucherDate = vDate, .dtmVoucherDueDate = vDate.AddDays(30)}))
        For Each amount In amounts
            AddLine(no, amount)
        Next
        Return Read(no)
    End Function

    Private Shared Function AddLine(no As String, amount As Double) As SerializableList(Of VoucherDetailsData)
        Dim lst = VoucherCls.Sql_VoucherDetail_Trans(New VoucherDetailsData With {.strOpr = "Add", .strVoucherNo = no, .intCalculateType = 1, .dblAmount = amount})
        Assert.NotNull(lst)
        Return lst
    End Function

    ''' <summary>The voucher as the voucher screen reads it (with its balance), and its lines and payments.</summary>
    Private Shared Function Read(no As String, Optional ByRef lines As SerializableList(Of VoucherDetailsData) = Nothing,
                                 Optional ByRef payments As SerializableList(Of VoucherMasterPaymentData) = Nothing) As VoucherMasteData
        Dim v As New VoucherMasteData With {.strVoucherNo = no}
        VoucherCls.Sql_InvoicMaster_GetDetails(v, lines, payments)
        Assert.Equal(no, v.strVoucherNo)
        Return v
    End Function

    Private Shared Function Pay(opr As String, no As String, amount As Double, Optional paymentNo As String = Nothing) As SerializableList(Of VoucherMasterPaymentData)
        Dim lst = VoucherCls.Sql_PaymentMaster_Trans(New VoucherMasterPaymentData With {.strOpr = opr, .strVoucherNo = no, .strPaymentNo = paymentNo,
            .dtmPayDate = Date.Today, .dblAmount = amount, .intPaymentType = 1, .intPayeeCode = User, .intIs_DR_CR = 1,
            .intCreatedBy = User, .intLastUpdatedBy = User})
        Assert.NotNull(lst)
        Return lst
    End Function

    <Fact>
    Public Sub SalesInvoiceTotalIsItsLinesLessDiscountPlusTax()
        TestDb.UseTestDatabase()
        Dim tax = VoucherCls.Sql_Tax_Trans(New TaxData With {.strOpr = "Add", .strTaxName = TestDb.Unique("VAT"), .dblTaxValue = 10,
            .intActive = 1, .intCreatedBy = User, .intLastUpdatedBy = User})(0).intTaxCode
        Dim no = TestDb.Unique("INV")
        Dim party = NewParty()
        SaveVoucher("Add", New VoucherMasteData With {.strVoucherNo = no, .intVoucherType = Globals.VoucherTypes.SaleInvoice,
            .intPartyCode = party, .dtmVoucherDate = Date.Today, .dtmVoucherDueDate = Date.Today.AddDays(30),
            .intDiscountType = 2, .dblDiscountRate = 10, .intTaxCode = tax})
        AddLine(no, 100)
        Assert.Equal(2, AddLine(no, 200).Count)

        Dim lines As SerializableList(Of VoucherDetailsData) = Nothing
        Dim v = Read(no, lines)
        Assert.Equal("100 200", String.Join(" ", lines.Select(Function(l) l.dblAmount.Value)))
        Assert.Equal(300.0, v.dblAmountBTD.Value)
        Assert.Equal(30.0, v.dblDiscountAmount.Value)    ' 10 percent of the lines
        Assert.Equal(27.0, v.dblTaxValue.Value)          ' 10 percent of what is left
        Assert.Equal(297.0, v.dblAmountATD.Value)
        Assert.Equal(297.0, v.dblBalance.Value)
        Assert.Equal(CLng(Globals.VoucherStatus.Open), v.intVoucherStatus.Value)
        Assert.Equal(party, v.intPartyCode.Value)
        Assert.EndsWith("Money", v.strPartyName)

        ' A discount of an amount and a tax value of the caller's own.
        Dim saved = Assert.Single(SaveVoucher("Update", New VoucherMasteData With {.strVoucherNo = no, .intDiscountType = 1,
            .dblDiscountAmount = 50, .dblTaxValue = 5}))
        Assert.Equal(255.0, saved.dblAmountATD.Value)
    End Sub

    <Fact>
    Public Sub PaymentsLowerTheBalanceAndSetTheStatus()
        TestDb.UseTestDatabase()
        Dim no = TestDb.Unique("INV")
        Assert.Equal(500.0, AddVoucher(no, Globals.VoucherTypes.SaleInvoice, NewParty(), Date.Today, 500).dblAmountATD.Value)

        Dim first = Assert.Single(Pay("Add", no, 200))
        Dim v = Read(no)
        Assert.Equal(300.0, v.dblBalance.Value)
        Assert.Equal(CLng(Globals.VoucherStatus.Partially), v.intVoucherStatus.Value)

        Dim payments As SerializableList(Of VoucherMasterPaymentData) = Nothing
        Dim all = Pay("Add", no, 300)
        Assert.Equal(2, all.Count)
        v = Read(no, Nothing, payments)
        Assert.Equal(0.0, v.dblBalance.Value)
        Assert.Equal(CLng(Globals.VoucherStatus.Paid), v.intVoucherStatus.Value)
        Assert.Equal(2, payments.Count)
        Assert.Equal(0.0, VoucherCls.Sql_PaymentMaster_Get_By_VocNo(no)(0).dbl_INV_Balance.Value)

        ' A deleted payment no longer counts.
        Pay("Delete", no, 0, first.strPaymentNo)
        v = Read(no)
        Assert.Equal(200.0, v.dblBalance.Value)
        Assert.Equal(CLng(Globals.VoucherStatus.Partially), v.intVoucherStatus.Value)
        Assert.Equal(1L, VoucherCls.Sql_PaymentMaster_Get_By_VocNo(no).Single(Function(p) p.strPaymentNo = first.strPaymentNo).intPStatus.Value)
    End Sub

    <Fact>
    Public Sub PostedVoucherIsNoLongerEdited()
        TestDb.UseTestDatabase()
        Dim no = TestDb.Unique("INV")
        AddVoucher(no, Globals.VoucherTypes.SaleInvoice, Nothing, Date.Today, 100)
        Assert.True(Assert.Single(SaveVoucher("Update", New VoucherMasteData With {.strVoucherNo = no, .blnPosted = True})).blnPosted)

        SaveVoucher("Update", New VoucherMasteData With {.strVoucherNo = no, .strNote = "changed", .blnPosted = False})
        AddLine(no, 50)
        Dim lines As SerializableList(Of VoucherDetailsData) = Nothing
        Dim v = Read(no, lines)
        Assert.True(v.blnPosted)
        Assert.Equal(100.0, v.dblAmountATD.Value)
        Assert.Single(lines)
        Assert.NotEqual("changed", v.strNote)
        SaveVoucher("Delete", New VoucherMasteData With {.strVoucherNo = no})
        Assert.NotEqual(CLng(Globals.VoucherStatus.Deleted), Read(no).intVoucherStatus.Value)
    End Sub

    <Fact>
    Public Sub ReceiptAndPaymentVouchers()
        TestDb.UseTestDatabase()
        Dim party = NewParty()
        Dim receipt = AddVoucher(TestDb.Unique("REC"), Globals.VoucherTypes.CashReceipt, party, Date.Today, 150)
        Dim payment = AddVoucher(TestDb.Unique("PAY"), Globals.VoucherTypes.CashPayment, party, Date.Today, 80)

        Dim both = SaveVoucher("Select", New VoucherMasteData With {.intPartyCode = party})
        Assert.Equal(2, both.Count)
        Dim r = both.Single(Function(x) x.strVoucherNo = receipt.strVoucherNo)
        Assert.Equal(CLng(Globals.VoucherTypes.CashReceipt), r.intVoucherType.Value)
        Assert.Equal(150.0, r.dblAmountATD.Value)
        Dim p = both.Single(Function(x) x.strVoucherNo = payment.strVoucherNo)
        Assert.Equal(CLng(Globals.VoucherTypes.CashPayment), p.intVoucherType.Value)
        Assert.Equal(80.0, p.dblAmountATD.Value)
        Assert.NotEqual(r.strVoucherType, p.strVoucherType)

        ' A voucher number already taken is refused.
        Assert.Empty(SaveVoucher("Add", New VoucherMasteData With {.strVoucherNo = receipt.strVoucherNo, .intVoucherType = Globals.VoucherTypes.CashReceipt}))
    End Sub

    <Fact>
    Public Sub TrustAccountDepositAndWithdrawal()
        TestDb.UseTestDatabase()
        Dim party = NewParty()
        Dim saved As Double? = Nothing, received As Double? = Nothing
        Dim trans = Function(amount As Double, drCr As Long) VoucherCls.Sql_TrustAccount_Trans(New TrustAccountData With {.strOpr = "Add",
            .intPartyCode = party, .dtmPayDate = Date.Today, .dblAmount = amount, .intIs_DR_CR = drCr, .intTransType = Globals.TransType.PAY_REC,
            .intCreatedBy = User, .intLastUpdatedBy = User}, saved, received)

        Assert.Single(trans(1000, Globals.VoucherDebitCredit.DR))
        Assert.Equal(2, trans(300, Globals.VoucherDebitCredit.CR).Count)
        Assert.Equal(1000.0, saved.Value)
        Assert.Equal(300.0, received.Value)
        Assert.Equal(700.0, saved.Value - received.Value)

        ' More than the balance cannot be withdrawn.
        Assert.Equal(2, trans(800, Globals.VoucherDebitCredit.CR).Count)
        Assert.Equal(300.0, received.Value)
    End Sub

    <Fact>
    Public Sub VoucherSearchByNumberPartyAndDate()
        TestDb.UseTestDatabase()
        Dim party = NewParty()
        Dim no = TestDb.Unique("S")
        AddVoucher(no & "-1", Globals.VoucherTypes.SaleInvoice, party, #1/10/2026#, 100)
        AddVoucher(no & "-2", Globals.VoucherTypes.SaleInvoice, party, #2/10/2026#, 200)

        ' By the whole number, and by its start (not by a part inside it).
        Assert.Equal(200.0, Read(no & "-2").dblAmountATD.Value)
        Assert.Equal(no & "-1", Assert.Single(SaveVoucher("Select", New VoucherMasteData With {.strVoucherNo = no & "-1"})).strVoucherNo)
        Dim byStart = VoucherCls.Sql_InvoicMaster_SearchByInvNo_like(New VoucherMasteData With {.strVoucherNo = no})
        Assert.Equal(no & "-1 " & no & "-2", String.Join(" ", byStart.Select(Function(v) v.strVoucherNo).OrderBy(Function(x) x)))
        Assert.Empty(VoucherCls.Sql_InvoicMaster_SearchByInvNo_like(New VoucherMasteData With {.strVoucherNo = no.Substring(2)}))

        ' By party, then by party and a date range.
        Dim byParty = VoucherCls.Sql_InvoicMaster_Search_Form(New VoucherMasteData With {.intPartyCode = party})
        Assert.Equal(2, byParty.Count)
        Assert.Equal(300.0, byParty.Sum(Function(v) v.dblBalance.Value))
        Dim january = VoucherCls.Sql_InvoicMaster_Search_Form(New VoucherMasteData With {.intPartyCode = party,
            .dtmDueDateFrom = #1/1/2026#, .dtmDueDateTo = #1/31/2026#})
        Assert.Equal(no & "-1", Assert.Single(january).strVoucherNo)
    End Sub
    <Fact>
    Public Sub UnpaidFeesOfAPartyFoundByDueDateRange()
        TestDb.UseTestDatabase()
        Dim party = NewParty()
        For Each day In {#1/5/2024#, #1/20/2024#, #2/10/2024#}
            CaseFinancialCls.Sql_CaseMoneyRecored_Trans(New CaseFinFeesData With {.strOpr = "Add", .strName = TestDb.Unique("Fee"),
                .dblValue = 10, .dtmDueDate = day, .blnIsPaid = 0, .IsFee = 1, .intPartyCode = party, .intCreatedBy = User, .intLastUpdatedBy = User})
        Next
        Dim found = InvoiceMasterCls.Sql_CaseMoneyRecored_Get_Items_WithFilter(New CaseFinFeesData With {.intPartyCode = party,
            .dtmFromDate = #1/1/2024#, .dtmToDate = #1/31/2024#})
        Assert.Equal({#1/5/2024#, #1/20/2024#}, found.Select(Function(f) f.dtmDueDate.Value).ToArray())
    End Sub

    <Fact>
    Public Sub WorksOfAPartyFoundByDateRange()
        TestDb.UseTestDatabase()
        Dim party = NewParty()
        Dim name = TestDb.Unique("Work")
        Assert.NotNull(ContractCls.Sql_Contract_Trans(New ContractData With {.strOpr = "Add", .intContractType = Globals.WorkType.Meeting,
            .strContractName = name, .dtmContractDate = #3/10/2024#, .intParticipantCode = party, .intLastUpdatedBy = User}))
        Dim found = FinLookupCls.Sql_FinLookup_Get_RelatedCases_Contract_By_PartyCode_WithFilter(New FinLookupData With {.intSearchType = 2,
            .intPartyCode = party, .dtmFromDate = #3/1/2024#, .dtmToDate = #3/31/2024#})
        Assert.Equal(name, Assert.Single(found).strContractName)
    End Sub

    <Fact>
    Public Sub AnUnpaidClientCostIsListedWithItsDescription()
        TestDb.UseTestDatabase()
        Dim caseCode = CaseCls.Insert(New CaseData With {.intSerial = New Random().Next(100000, 999999), .intYear = 2026, .dtmCaseDate = Date.Today,
            .intCreatedBy = User, .intLastUpdatedBy = User}).Single().intCaseCode.Value
        Dim name = TestDb.Unique("Cost"), desc = TestDb.Unique("Stamps")
        ' Unpaid: no original amount and no receive date yet.
        Assert.Equal(1, CaseCls.Sql_ClientMoney_Trans(New ClientMoneyData With {.strOpr = "Add", .intCaseCode = caseCode, .strCMD = name, .strCMDDesc = desc,
            .blnIsPaid = 0, .dtmCMDDate = Date.Today, .dblCMDAmount = 75, .intCMDPaidType = 0}))
        Dim listed = Assert.Single(CaseCls.Sql_ClientMoney_GetByCaseCode(caseCode))
        Assert.Equal({name, desc}, {listed.strCMD, listed.strCMDDesc})
    End Sub
End Class
