Imports Common
Imports DAL
Imports Xunit

''' <summary>
''' The dashboards through DashBoardCls: each summary is read, rows are added through the DAL, and the summary read
''' again gives the counts and sums those rows add, for one year (one row a month) and for all years (one row a
''' year). The rows go into a year no other test writes (3000..8999; the fees, which fall due, 1800..1989).
''' </summary>
Public Class DashboardTests

    Private Shared ReadOnly Rnd As New Random()

    Private Shared Function TestYear() As Integer
        Return Rnd.Next(3000, 9000)
    End Function

    ''' <summary>The sum of value over the rows of a year and month (month 0: the yearly rows of All).</summary>
    Private Shared Function At(Of T)(rows As IEnumerable(Of T), year As Integer, month As Integer, value As Func(Of T, Object)) As Double
        Return rows.Where(Function(r) CLng(CallByName(r, "intTheYear", CallType.Get)) = year AndAlso
                                      CLng(CallByName(r, "intMonthNo", CallType.Get)) = month) _
                   .Sum(Function(r) CDbl(value(r)))
    End Function

    Private Shared Function NewList(Of T As BaseData)() As SerializableList(Of T)
        Return New SerializableList(Of T)()
    End Function

    Private Shared Function AddStatus(closed As Long, win As Long) As Long?
        Return CaseStatusCls.Sql_CaseStatus_Trans(New CaseStatusData With {.strOpr = "Add", .strCaseStatusName = TestDb.Unique("St"),
            .intCaseClosed = closed, .intCaseWinLose = win, .intCreatedBy = 1, .intLastUpdatedBy = 1}).Single().intCaseStatusCode
    End Function

    Private Shared Function AddCase(day As Date, status As Long?) As Long?
        Return CaseCls.Insert(New CaseData With {.intSerial = Rnd.Next(100000, 999999), .intYear = day.Year, .dtmCaseDate = day,
            .intCaseStatusCode = status, .intCreatedBy = 1, .intLastUpdatedBy = 1}).Single().intCaseCode
    End Function

    Private Shared Function AddWork(day As Date, type As Long, Optional party As Long? = Nothing) As String
        Dim name = TestDb.Unique("W")
        Assert.NotNull(ContractCls.Sql_Contract_Trans(New ContractData With {.strOpr = "Add", .intContractType = type,
            .strContractName = name, .dtmContractDate = day, .intParticipantCode = party, .intLastUpdatedBy = 1}))
        Return name
    End Function

    Private Shared Function AddParty(type As Long) As Long?
        Return ParticipantCls.Sql_Party_Trans(New ParticipantData With {.strOpr = "Add", .strFirstName = TestDb.Unique("D"),
            .strFamilyName = "Dash", .intActive = 1, .intParticipantType = type, .intCreatedBy = 1, .intLastUpdatedBy = 1}).Single().intParticipantCode
    End Function

    ''' <summary>A voucher of the type (Globals.VoucherTypes) and amount; paid, when above 0, by one payment.</summary>
    Private Shared Function AddVoucher(type As Long, day As Date, amount As Double, Optional paid As Double = 0,
                                       Optional party As Long? = Nothing, Optional caseCode As Long? = Nothing) As String
        Dim no = TestDb.Unique("DV")
        Assert.Single(VoucherCls.Sql_InvoicMaster_Trans(New VoucherMasteData With {.strOpr = "Add", .strVoucherNo = no,
            .intVoucherType = type, .dtmVoucherDate = day, .dblAmountBTD = amount, .dblAmountATD = amount, .intPartyCode = party,
            .intRelated_Code = caseCode, .intRelated_Category = If(caseCode Is Nothing, Nothing, CType(Globals.RelatedCategory.Case, Long?)),
            .intCreatedBy = 1, .intLastUpdatedBy = 1}))
        If paid > 0 Then
            VoucherCls.Sql_PaymentMaster_Trans(New VoucherMasterPaymentData With {.strOpr = "Add", .strVoucherNo = no,
                .strPaymentNo = TestDb.Unique("DP"), .dtmPayDate = day.AddDays(2), .dblAmount = paid, .intPaymentType = 1,
                .intCreatedBy = 1, .intLastUpdatedBy = 1})
        End If
        Return no
    End Function

    Private Shared Sub AddExpense(day As Date, name As String, amount As Double, paid As Boolean)
        OfficeCls.Sql_ExpMoney_Trans(New OfficeExpensData With {.strOpr = "Add", .strExp = name, .dtmExpDate = day,
            .dblExpAmount = amount, .blnIsPaid = If(paid, 1, 0), .intExpYear = day.Year, .intExpMonth = day.Month})
    End Sub

    Private Shared Function Years(opr As String) As IEnumerable(Of Long?)
        Return DashBoardCls.Sql_DashBoard_Years_Lookup(New LookupData With {.strOpr = opr}).Select(Function(l) l.intLookupId)
    End Function

    <Fact>
    Public Sub Cases_ByMonthStatusAndYear()
        TestDb.UseTestDatabase()
        Dim y = TestYear()
        Dim openSt = AddStatus(0, 0), wonSt = AddStatus(1, 1), lostSt = AddStatus(1, 0)
        Dim read = Function(year As Integer, opr As String) DashBoardCls.Sql_DashBoard_Get_Cases_Summary_V2(year, opr,
                        NewList(Of CaseData)(), NewList(Of CaseResultData)(), NewList(Of HearingData)())
        Dim m0 = read(y, "ThisYear"), a0 = read(0, "All")
        Dim v0 = DashBoardCls.Sql_DashBoard_Get_Cases_Summary(0, "All", NewList(Of CaseData)(), NewList(Of CaseResultData)(), NewList(Of HearingData)())
        Assert.Equal(13, m0.Count)

        AddCase(New Date(y, 2, 3), openSt)
        AddCase(New Date(y, 2, 10), wonSt)
        Dim lostCase = AddCase(New Date(y, 5, 1), lostSt)
        Dim resultType = TestDb.Unique("Res")
        CaseCls.Sql_CaseResult_Trans(New CaseResultData With {.strOpr = "Add", .intCaseCode = lostCase, .strCaseResultType = resultType,
            .dtmCaseResultDate = New Date(y, 5, 2), .intActive = 1, .intCreatedBy = 1, .intLastUpdatedBy = 1})

        Dim last = NewList(Of CaseData)(), results = NewList(Of CaseResultData)()
        Dim m1 = DashBoardCls.Sql_DashBoard_Get_Cases_Summary_V2(y, "ThisYear", NewList(Of CaseData)(), results, NewList(Of HearingData)())
        Dim a1 = DashBoardCls.Sql_DashBoard_Get_Cases_Summary_V2(0, "All", last, NewList(Of CaseResultData)(), NewList(Of HearingData)())
        Dim v1 = DashBoardCls.Sql_DashBoard_Get_Cases_Summary(0, "All", NewList(Of CaseData)(), NewList(Of CaseResultData)(), NewList(Of HearingData)())
        Dim d = Function(after As IEnumerable(Of DashBoardData_V2), before As IEnumerable(Of DashBoardData_V2), month As Integer, f As Func(Of DashBoardData_V2, Object)) _
                    At(after, y, month, f) - At(before, y, month, f)
        ' February: an open case and a won one; May: a lost one; the year: all three.
        Assert.Equal({2.0, 1, 1, 1, 0}, {d(m1, m0, 2, Function(r) r.intTotalCases), d(m1, m0, 2, Function(r) r.intTotalCaseClosed),
                                         d(m1, m0, 2, Function(r) r.intTotalCaseOpened), d(m1, m0, 2, Function(r) r.intTotalCaseWinned),
                                         d(m1, m0, 2, Function(r) r.intTotalCaseLosed)})
        Assert.Equal({1.0, 1, 0, 1}, {d(m1, m0, 5, Function(r) r.intTotalCases), d(m1, m0, 5, Function(r) r.intTotalCaseClosed),
                                      d(m1, m0, 5, Function(r) r.intTotalCaseWinned), d(m1, m0, 5, Function(r) r.intTotalCaseLosed)})
        Assert.Equal(0.0, d(m1, m0, 3, Function(r) r.intTotalCases))
        ' The first row totals the year (All: every year, as year 0).
        Assert.Equal({CLng(y), 0}, {m1(0).intTheYear.Value, a1(0).intTheYear.Value})
        Assert.Equal({3L, 2, 3}, {m1(0).intTotalCases.Value - m0(0).intTotalCases.Value, m1(0).intTotalCaseClosed.Value - m0(0).intTotalCaseClosed.Value,
                                  a1(0).intTotalCases.Value - a0(0).intTotalCases.Value})
        Assert.Equal({3.0, 2, 1, 1, 1}, {d(a1, a0, 0, Function(r) r.intTotalCases), d(a1, a0, 0, Function(r) r.intTotalCaseClosed),
                                         d(a1, a0, 0, Function(r) r.intTotalCaseOpened), d(a1, a0, 0, Function(r) r.intTotalCaseWinned),
                                         d(a1, a0, 0, Function(r) r.intTotalCaseLosed)})
        Assert.Equal(3.0, At(v1, y, 0, Function(r) r.intTotalCases) - At(v0, y, 0, Function(r) r.intTotalCases))
        Assert.Contains(last, Function(c) lostCase.Equals(c.intCaseCode))
        Assert.Contains(results, Function(r) r.strCaseResultType = resultType AndAlso lostCase.Equals(r.intCaseCode))
        Assert.Contains(CType(y, Long?), Years("Case"))
    End Sub

    <Fact>
    Public Sub Works_ByMonthAndType()
        TestDb.UseTestDatabase()
        Dim y = TestYear()
        Dim read = Function(year As Integer, opr As String, list As SerializableList(Of ContractData))
                       Dim rows = NewList(Of DashBoardData_V2)()
                       Assert.True(DashBoardCls.Sql_DashBoard_Get_Work_Summary_V2(year, opr, rows, list))
                       Return rows
                   End Function
        Dim m0 = read(y, "ThisYear", NewList(Of ContractData)()), a0 = read(0, "All", NewList(Of ContractData)())

        Dim names = {AddWork(New Date(y, 3, 1), Globals.WorkType.Contract), AddWork(New Date(y, 3, 9), Globals.WorkType.Consulting),
                     AddWork(New Date(y, 7, 1), Globals.WorkType.Request)}

        Dim works = NewList(Of ContractData)()
        Dim m1 = read(y, "ThisYear", works), a1 = read(0, "All", NewList(Of ContractData)())
        Dim d = Function(after As IEnumerable(Of DashBoardData_V2), before As IEnumerable(Of DashBoardData_V2), month As Integer, f As Func(Of DashBoardData_V2, Object)) _
                    At(after, y, month, f) - At(before, y, month, f)
        Assert.Equal({2.0, 1, 1, 0}, {d(m1, m0, 3, Function(r) r.intTotalCon_Total), d(m1, m0, 3, Function(r) r.intTotalCon_Contract),
                                      d(m1, m0, 3, Function(r) r.intTotalCon_Consult), d(m1, m0, 3, Function(r) r.intTotalCon_Request)})
        Assert.Equal({3.0, 1}, {d(a1, a0, 0, Function(r) r.intTotalCon_Total), d(a1, a0, 0, Function(r) r.intTotalCon_Request)})
        ' For a year the first row totals every year (year 0), the second the year (MajorDashBoard reads it), then the months.
        Assert.Equal({0L, CLng(y)}, {m1(0).intTheYear.Value, m1(1).intTheYear.Value})
        Assert.Equal({3L, 3, 3}, {m1(1).intTotalCon_Total.Value - m0(1).intTotalCon_Total.Value, m1(0).intTotalCon_Total.Value - m0(0).intTotalCon_Total.Value,
                                  a1(0).intTotalCon_Total.Value - a0(0).intTotalCon_Total.Value})
        Assert.All(names, Sub(n) Assert.Contains(works, Function(w) w.strContractName = n))
        Assert.All(works, Sub(w) Assert.Equal(y, w.dtmContractDate.Value.Year))

        Dim v = NewList(Of DashBoardData)()
        Assert.True(DashBoardCls.Sql_DashBoard_Get_Work_Summary(0, "All", v, NewList(Of ContractData)()))
        Assert.Equal(3.0, At(v, y, 0, Function(r) r.intTotalCon_Total))
        Assert.Contains(CType(y, Long?), Years("Work"))
    End Sub

    <Fact>
    Public Sub Parties_ByTypeThisMonthAndYear()
        TestDb.UseTestDatabase()
        Dim y = Date.Today.Year
        Dim read = Function(opr As String)
                       Dim rows = NewList(Of DashBoardData_V2)()
                       Assert.True(DashBoardCls.Sql_DashBoard_Get_Party_Summary_V2(If(opr = "All", 0, y), opr, rows, NewList(Of ParticipantData)()))
                       Return rows
                   End Function
        Dim m0 = read("ThisYear"), a0 = read("All")
        Dim v0 = NewList(Of DashBoardData)()
        DashBoardCls.Sql_DashBoard_Get_Party_Summary(0, "All", v0, NewList(Of ParticipantData)())

        AddParty(Globals.ParticipantType.Supplier)
        AddParty(Globals.ParticipantType.Supplier)
        Dim expert = AddParty(Globals.ParticipantType.Expert)

        Dim parties = NewList(Of ParticipantData)()
        Dim m1 = NewList(Of DashBoardData_V2)()
        Assert.True(DashBoardCls.Sql_DashBoard_Get_Party_Summary_V2(y, "ThisYear", m1, parties))
        Dim a1 = read("All")
        Dim v1 = NewList(Of DashBoardData)()
        DashBoardCls.Sql_DashBoard_Get_Party_Summary(0, "All", v1, NewList(Of ParticipantData)())
        ' For a year the first row totals every year (year 0), the second the year (MajorDashBoard reads row 1, UC_Party
        ' the first row of the year asked); All: the first row, year 0.
        Assert.Equal({0L, CLng(y)}, {m1(0).intTheYear.Value, m1(1).intTheYear.Value})
        Assert.Equal({3L, 2, 1, 3}, {m1(1).intTotal_P_All.Value - m0(1).intTotal_P_All.Value,
                                     m1(1).intTotal_P_Supplier.Value - m0(1).intTotal_P_Supplier.Value,
                                     m1(1).intTotal_P_Expert.Value - m0(1).intTotal_P_Expert.Value,
                                     m1(0).intTotal_P_All.Value - m0(0).intTotal_P_All.Value})
        Assert.Equal({0L, 2}, {a1(0).intTheYear.Value, a1(0).intTotal_P_Supplier.Value - a0(0).intTotal_P_Supplier.Value})
        Assert.Equal(2.0, At(a1, y, 0, Function(r) r.intTotal_P_Supplier) - At(a0, y, 0, Function(r) r.intTotal_P_Supplier))
        Assert.Equal(3.0, At(v1, y, 0, Function(r) r.intTotal_P_All) - At(v0, y, 0, Function(r) r.intTotal_P_All))
        Assert.Contains(parties, Function(p) expert.Equals(p.intParticipantCode))
        Assert.Contains(CType(y, Long?), Years("Party"))
    End Sub

    ''' <summary>Income_V3 of sales invoices (UC_Income sends VCType 2).</summary>
    Private Shared Function ReadIncome(year As Integer, ByRef diff As Double, Optional payments As SerializableList(Of VoucherMasterPaymentData) = Nothing) As SerializableList(Of DashBoardData_V2)
        Dim rows = NewList(Of DashBoardData_V2)()
        Dim old As Double = 0
        Assert.True(DashBoardCls.Sql_DashBoard_Get_Income_Summary_V2(year, If(year = 0, "All", "ThisYear"), 2, rows,
            If(payments, NewList(Of VoucherMasterPaymentData)()), NewList(Of VoucherMasteData)(), NewList(Of DashBoardData_V2)(), diff, old))
        Return rows
    End Function

    <Fact>
    Public Sub Income_InvoicesPaymentsAndBalanceBroughtForward()
        TestDb.UseTestDatabase()
        Dim y = TestYear()
        Dim diff As Double
        Dim m0 = ReadIncome(y, diff), a0 = ReadIncome(0, diff)

        AddVoucher(Globals.VoucherTypes.SaleInvoice, New Date(y - 1, 6, 1), 70)
        Dim first = AddVoucher(Globals.VoucherTypes.SaleInvoice, New Date(y, 1, 15), 100, paid:=60)
        AddVoucher(Globals.VoucherTypes.SaleInvoice, New Date(y, 3, 15), 50)
        AddVoucher(Globals.VoucherTypes.PurchaseInvoice, New Date(y, 3, 16), 999)

        Dim payments = NewList(Of VoucherMasterPaymentData)()
        Dim m1 = ReadIncome(y, diff, payments), a1 = ReadIncome(0, diff)
        Assert.Equal(12, m1.Count)
        Dim d = Function(month As Integer, f As Func(Of DashBoardData_V2, Object)) At(m1, y, month, f) - At(m0, y, month, f)
        ' January: 100 invoiced, 60 received, partially paid; March: 50 open; the purchase invoice is not income.
        Assert.Equal({1.0, 100, 60, 1, 0}, {d(1, Function(r) r.intTotal_noof), d(1, Function(r) r.dblTotal), d(1, Function(r) r.dblReceived),
                                            d(1, Function(r) r.int_No_Income_Partial), d(1, Function(r) r.int_No_Income_Open)})
        Assert.Equal({1.0, 50, 0, 1}, {d(3, Function(r) r.intTotal_noof), d(3, Function(r) r.dblTotal), d(3, Function(r) r.dblReceived),
                                       d(3, Function(r) r.int_No_Income_Open)})
        ' The year's running totals and what is left, and the 70 left of the year before brought forward.
        Assert.Equal({150.0, 60, 90}, {m1.Last().dblTotal_CUM.Value - m0.Last().dblTotal_CUM.Value,
                                       m1.Last().dblReceived_CUM.Value - m0.Last().dblReceived_CUM.Value,
                                       m1.Last().dblBalance_CUM.Value - m0.Last().dblBalance_CUM.Value})
        Assert.Equal(70.0, m1.Last().dblBalance_old_CUM.Value - m0.Last().dblBalance_old_CUM.Value)
        Assert.Contains(payments, Function(p) p.strVoucherNo = first AndAlso p.dblAmount = 60)
        ' All years: one row a year.
        Assert.Equal({150.0, 60, 70}, {At(a1, y, 0, Function(r) r.dblTotal) - At(a0, y, 0, Function(r) r.dblTotal),
                                       At(a1, y, 0, Function(r) r.dblReceived) - At(a0, y, 0, Function(r) r.dblReceived),
                                       At(a1, y - 1, 0, Function(r) r.dblTotal) - At(a0, y - 1, 0, Function(r) r.dblTotal)})
        ' All years' first row, with no year, totals them all.
        Assert.Null(a1(0).intTheYear)
        Assert.Equal(220.0, a1(0).dblTotal.Value - a0(0).dblTotal.Value)
        Assert.Contains(CType(y, Long?), Years("Income"))
    End Sub

    ''' <summary>_DashBoard_Office with VCType 1 (UC_Office_V2): purchase invoices; old is the balance brought forward.</summary>
    Private Shared Function ReadOutcome(year As Integer, ByRef old As Double) As SerializableList(Of DashBoardData_V2)
        Dim rows = NewList(Of DashBoardData_V2)()
        Dim diff As Double
        Assert.True(DashBoardCls.Sql_DashBoard_Get_Office_Summary_V2(year, If(year = 0, "All", "ThisYear"), 1, rows,
            NewList(Of VoucherMasterPaymentData)(), NewList(Of VoucherMasteData)(), NewList(Of DashBoardData_V2)(), diff, old))
        Return rows
    End Function

    <Fact>
    Public Sub Outcome_PurchaseInvoicesByMonthAndYear()
        TestDb.UseTestDatabase()
        Dim y = TestYear()
        Dim old0, old1 As Double
        Dim m0 = ReadOutcome(y, old0), a0 = ReadOutcome(0, 0)

        AddVoucher(Globals.VoucherTypes.PurchaseInvoice, New Date(y - 1, 12, 1), 25)
        AddVoucher(Globals.VoucherTypes.PurchaseInvoice, New Date(y, 4, 1), 40, paid:=40)
        AddVoucher(Globals.VoucherTypes.PurchaseInvoice, New Date(y, 4, 20), 30)

        Dim m1 = ReadOutcome(y, old1), a1 = ReadOutcome(0, 0)
        Dim d = Function(f As Func(Of DashBoardData_V2, Object)) At(m1, y, 4, f) - At(m0, y, 4, f)
        Assert.Equal({2.0, 70, 40, 1, 1}, {d(Function(r) r.intTotal_noof), d(Function(r) r.dblTotal), d(Function(r) r.dblPaid),
                                           d(Function(r) r.int_No_Income_Paid), d(Function(r) r.int_No_Income_Open)})
        Assert.Equal(25.0, old1 - old0)
        Assert.Equal(30.0, m1.Last().dblBalance_CUM.Value - m0.Last().dblBalance_CUM.Value)
        Assert.Equal(70.0, At(a1, y, 0, Function(r) r.dblTotal) - At(a0, y, 0, Function(r) r.dblTotal))
    End Sub

    <Fact>
    Public Sub OfficeExpenses_PaidAndNotPaid()
        TestDb.UseTestDatabase()
        Dim y = TestYear()
        Dim read = Function(year As Integer, cum As SerializableList(Of DashBoardData), list As SerializableList(Of OfficeExpensData))
                       Dim rows = NewList(Of DashBoardData)()
                       Assert.True(DashBoardCls.Sql_DashBoard_Get_Office_Summary(year, If(year = 0, "All", "ThisYear"), rows, cum, list))
                       Return rows
                   End Function
        Dim c0 = NewList(Of DashBoardData)()
        Dim m0 = read(y, c0, NewList(Of OfficeExpensData)()), a0 = read(0, NewList(Of DashBoardData)(), NewList(Of OfficeExpensData)())

        Dim names = {TestDb.Unique("إيجار المكتب"), TestDb.Unique("كهرباء"), TestDb.Unique("قرطاسية")}
        AddExpense(New Date(y, 1, 5), names(0), 500, True)
        AddExpense(New Date(y, 2, 5), names(1), 20, False)
        AddExpense(New Date(y, 2, 6), names(2), 5, False)

        Dim c1 = NewList(Of DashBoardData)()
        Dim items = NewList(Of OfficeExpensData)()
        Dim m1 = read(y, c1, items), a1 = read(0, NewList(Of DashBoardData)(), NewList(Of OfficeExpensData)())
        Dim d = Function(month As Integer, f As Func(Of DashBoardData, Object)) At(m1, y, month, f) - At(m0, y, month, f)
        Assert.Equal({1.0, 500, 1, 500, 0}, {d(1, Function(r) r.intTotal_No_Of_Items), d(1, Function(r) r.dblTotal),
                                             d(1, Function(r) r.intTotal_Paid_No_Of_Items), d(1, Function(r) r.dblTotalPaid),
                                             d(1, Function(r) r.dblTotal_NotPaid)})
        Assert.Equal({2.0, 25, 2, 25, 0}, {d(2, Function(r) r.intTotal_No_Of_Items), d(2, Function(r) r.dblTotal),
                                           d(2, Function(r) r.intTotal_NotPaid_No_Of_Items), d(2, Function(r) r.dblTotal_NotPaid),
                                           d(2, Function(r) r.dblTotalPaid)})
        ' The first row totals the period (the office page reads it): the year, or every year as year 0.
        ' A year without rows gives no rows (the page shows zeros).
        Assert.Empty(m0)
        Assert.Equal({3.0, 525, 500}, {CDbl(m1(0).intTotal_No_Of_Items), m1(0).dblTotal.Value, m1(0).dblTotalPaid.Value})
        Assert.Equal({CLng(y), 0L, 525}, {m1(0).intTheYear.Value, a1(0).intTheYear.Value, CLng(a1(0).dblTotal.Value - a0(0).dblTotal.Value)})
        ' Running totals: 525 by February, still 525 in December.
        Assert.Equal(525.0, At(c1, y, 2, Function(r) r.dblTotal) - At(c0, y, 2, Function(r) r.dblTotal))
        Assert.Equal(525.0, At(c1, y, 12, Function(r) r.dblTotal) - At(c0, y, 12, Function(r) r.dblTotal))
        Assert.All(names, Sub(n) Assert.Contains(items, Function(e) e.strExp = n))
        Assert.Equal({3.0, 525, 500}, {At(a1, y, 0, Function(r) r.intTotal_No_Of_Items) - At(a0, y, 0, Function(r) r.intTotal_No_Of_Items),
                                       At(a1, y, 0, Function(r) r.dblTotal) - At(a0, y, 0, Function(r) r.dblTotal),
                                       At(a1, y, 0, Function(r) r.dblTotalPaid) - At(a0, y, 0, Function(r) r.dblTotalPaid)})
        Assert.Contains(CType(y, Long?), Years("Outcome"))
    End Sub

    Private Shared Function ReadProfitLoss(year As Integer, breakdown As SerializableList(Of DashBoardData_V2)) As SerializableList(Of DashBoardData_V2)
        Dim rows = NewList(Of DashBoardData_V2)()
        Dim diffIn, diffOut, diffNet As Double
        Assert.True(DashBoardCls.Sql_DashBoard_Get_ProfitLoss(year, If(year = 0, "All", "ThisYear"), rows, diffIn, diffOut, diffNet, breakdown))
        Return rows
    End Function

    <Fact>
    Public Sub ProfitLossAndHome_IncomeExpensesAndBreakdown()
        TestDb.UseTestDatabase()
        Dim y = TestYear()
        Dim readHome = Function(general As SerializableList(Of DashBoardData_V2), breakdown As SerializableList(Of DashBoardData_V2))
                           Dim rows = NewList(Of DashBoardData_V2)()
                           Assert.True(DashBoardCls.Sql_DashBoard_Get_Home_Summary_V2(y, "3", general, rows, 1, 3, 0, 0, breakdown))
                           Return rows
                       End Function
        Dim b0 = NewList(Of DashBoardData_V2)(), hb0 = NewList(Of DashBoardData_V2)(), g0 = NewList(Of DashBoardData_V2)()
        Dim p0 = ReadProfitLoss(y, b0), all0 = ReadProfitLoss(0, NewList(Of DashBoardData_V2)()), h0 = readHome(g0, hb0)

        Dim caseCode = AddCase(New Date(y, 3, 2), Nothing)
        AddWork(New Date(y, 3, 4), Globals.WorkType.Meeting)
        AddVoucher(Globals.VoucherTypes.SaleInvoice, New Date(y, 3, 10), 300, paid:=200)
        AddVoucher(Globals.VoucherTypes.PurchaseInvoice, New Date(y, 3, 11), 80, paid:=80, caseCode:=caseCode)
        AddExpense(New Date(y, 3, 1), "إيجار آذار", 100, True)
        AddExpense(New Date(y, 3, 2), "فاتورة الكهرباء", 10, False)
        AddExpense(New Date(y, 3, 3), "ضيافة", 4, False)
        ' The user's favourites and today's tasks, whatever the month.
        Assert.NotNull(FavCls.Sql_Fav_Trans(New FavData With {.strOpr = "Add", .intUserCode = 1, .intRelatedCode = TestDb.Unique("R"),
            .intRelatedCategory = Globals.RelatedCategory.Cases}).Result)
        CalenderCls.Sql_Calender_Trans(New CalenderData With {.strOpr = "Add", .strTitle = TestDb.Unique("T"), .dtmDueDate = Date.Now,
            .tmStart = Date.Now, .tmEnd = Date.Now, .intSendTo = 1, .intSendFrom = 1, .intTEMStatus = Globals.TEMStatus.NewStatus, .intTEMType = Globals.ScreenCalenderCategoryEnum.Tasks,
            .intTEMCategoryCode = 4, .intLastUpdatedBy = 1})

        Dim b1 = NewList(Of DashBoardData_V2)(), hb1 = NewList(Of DashBoardData_V2)(), g1 = NewList(Of DashBoardData_V2)()
        Dim p1 = ReadProfitLoss(y, b1), all1 = ReadProfitLoss(0, NewList(Of DashBoardData_V2)()), h1 = readHome(g1, hb1)
        For Each pair In {Tuple.Create(p1, p0), Tuple.Create(h1, h0)}
            Dim d = Function(f As Func(Of DashBoardData_V2, Object)) At(pair.Item1, y, 3, f) - At(pair.Item2, y, 3, f)
            ' March: 300 invoiced and 200 received; 80 bought for a case and 114 of office expenses, 180 paid.
            Assert.Equal({1.0, 300, 200, 4, 194, 180}, {d(Function(r) r.intTotal_noof), d(Function(r) r.dblTotal), d(Function(r) r.dblReceived),
                                                         d(Function(r) r.intTotal_noof_exp), d(Function(r) r.dblTotal_Exp), d(Function(r) r.dblPaid)})
            Assert.Equal(20.0, pair.Item1.Last().dblNetProfit_CUM.Value - pair.Item2.Last().dblNetProfit_CUM.Value)
        Next
        For Each pair In {Tuple.Create(b1, b0), Tuple.Create(hb1, hb0)}
            Dim d = Function(f As Func(Of DashBoardData_V2, Double?)) f(pair.Item1.Single()).Value - f(pair.Item2.Single()).Value
            Assert.Equal({80.0, 100, 10, 4, 0}, {d(Function(r) r.dblEXP_Bdwn_CaseWork), d(Function(r) r.dblEXP_Bdwn_Rent),
                                                 d(Function(r) r.dblEXP_Bdwn_Util), d(Function(r) r.dblEXP_Bdwn_Other),
                                                 d(Function(r) r.dblEXP_Bdwn_Wages)})
        Next
        Assert.Equal(300.0, At(all1, y, 0, Function(r) r.dblTotal) - At(all0, y, 0, Function(r) r.dblTotal))
        ' The home page's tiles count what was entered in its month.
        Assert.Equal({1L, 1, 1, 1}, {g1.Single().intHome_Case.Value - g0.Single().intHome_Case.Value, g1.Single().intHome_Work.Value - g0.Single().intHome_Work.Value,
                                     g1.Single().intTotalFavorite.Value - g0.Single().intTotalFavorite.Value,
                                     g1.Single().intHome_TaskToday.Value - g0.Single().intHome_TaskToday.Value})
    End Sub

    <Fact>
    Public Sub CaseMoneySummary_SalesInvoicesOfTheCase()
        TestDb.UseTestDatabase()
        Dim y = TestYear()
        Dim caseCode = AddCase(New Date(y, 1, 1), Nothing)
        AddVoucher(Globals.VoucherTypes.SaleInvoice, New Date(y, 1, 2), 200, paid:=50, caseCode:=caseCode)
        AddVoucher(Globals.VoucherTypes.SaleInvoice, New Date(y, 2, 2), 100, caseCode:=caseCode)
        AddVoucher(Globals.VoucherTypes.PurchaseInvoice, New Date(y, 2, 3), 30, caseCode:=caseCode)
        ' frmCase's money summary: the case's sales invoices, their total, what is paid and what is left.
        Dim sum = VoucherCls.sql_Money_Get_Summary_By_Related(caseCode, Globals.RelatedCategory.Cases).Single()
        Assert.Equal({2.0, 300, 50, 250}, {CDbl(sum.int_Total_noof_INV), sum.dbl_Total_ALL_INV.Value, sum.dbl_All_Paid.Value, sum.dbl_Blnc_ALL_INV.Value})
    End Sub

    <Fact>
    Public Sub Fees_MoneyBalanceAndOlderHome()
        TestDb.UseTestDatabase()
        Dim y = Rnd.Next(1800, 1990)
        Dim party = AddParty(Globals.ParticipantType.Client)
        Dim readMoney = Function(year As Integer, customers As SerializableList(Of DashBoardData))
                            Dim rows = NewList(Of DashBoardData)()
                            Assert.True(DashBoardCls.Sql_DashBoard_Get_Money_Summary(year, If(year = 0, "All", "ThisYear"), 1, rows,
                                NewList(Of DashBoardData)(), NewList(Of CaseFinFeesData)(), NewList(Of InvoiceMasteData)(), customers))
                            Return rows
                        End Function
        Dim readBalance = Function()
                              Dim b As New DashBoardData
                              Assert.True(DashBoardCls.Sql_DashBoard_Get_Balance_Summary(y, "ThisYear", 1, NewList(Of DashBoardData)(), NewList(Of DashBoardData)(),
                                  NewList(Of DashBoardData)(), NewList(Of DashBoardData)(), b))
                              Return b
                          End Function
        Dim readHome = Function()
                           Dim general = NewList(Of DashBoardData)()
                           Assert.True(DashBoardCls.Sql_DashBoard_Get_Home_Summary(y, "6", general, NewList(Of DashBoardData)(), NewList(Of DashBoardData)()))
                           Return general.Single()
                       End Function
        Dim m0 = readMoney(y, NewList(Of DashBoardData)()), a0 = readMoney(0, NewList(Of DashBoardData)())
        Dim b0 = readBalance(), h0 = readHome()
        Dim fee = Sub(day As Date, value As Double, paid As Long, isFee As Long)
                      CaseFinancialCls.Sql_CaseMoneyRecored_Trans(New CaseFinFeesData With {.strOpr = "Add", .strName = TestDb.Unique("Fee"),
                          .dblValue = value, .dtmDueDate = day, .blnIsPaid = paid, .IsFee = isFee, .intPartyCode = party,
                          .intCreatedBy = 1, .intLastUpdatedBy = 1})
                  End Sub
        fee(New Date(y - 1, 5, 1), 7, 0, 1)
        fee(New Date(y, 6, 1), 40, 1, 1)
        fee(New Date(y, 6, 2), 15, 0, 1)
        fee(New Date(y, 6, 3), 900, 0, 0)

        Dim m1 = readMoney(y, NewList(Of DashBoardData)()), a1 = readMoney(0, NewList(Of DashBoardData)())
        Dim d = Function(f As Func(Of DashBoardData, Object)) At(m1, y, 6, f) - At(m0, y, 6, f)
        ' June's fees: 55, 40 paid, 15 not paid and over due; the expense of 900 is not a fee.
        Assert.Equal({2.0, 55, 40, 15, 15, 55}, {d(Function(r) r.intTotal_No_Of_Items), d(Function(r) r.dblTotal), d(Function(r) r.dblTotalPaid),
                                                 d(Function(r) r.dblTotal_NotPaid), d(Function(r) r.dblTotal_OverDue), d(Function(r) r.dblTotal_OutBills)})
        Assert.Equal(55.0, At(a1, y, 0, Function(r) r.dblTotal) - At(a0, y, 0, Function(r) r.dblTotal))

        ' The fees due before the year (the older balance page), and the month's fees and bills (the older home page).
        Dim b1 = readBalance(), h1 = readHome()
        Assert.Equal({7.0, 0}, {b1.dbl_Balance_Total_yearBefore.Value - b0.dbl_Balance_Total_yearBefore.Value,
                                b1.dbl_Balance_Paid_yearBefore.Value - b0.dbl_Balance_Paid_yearBefore.Value})
        Assert.Equal({955.0, 3, 40, 915}, {h1.dblTotal.Value - h0.dblTotal.Value, CDbl(h1.intTotal_No_Of_Items - h0.intTotal_No_Of_Items),
                                           h1.dblTotalPaid.Value - h0.dblTotalPaid.Value, h1.dblTotal_OverDue.Value - h0.dblTotal_OverDue.Value})
    End Sub

    <Fact>
    Public Sub OlderHome_CostCountIsTheNumberOfExpenses()
        TestDb.UseTestDatabase()
        Dim y = TestYear()
        Dim readHome = Function()
                           Dim general = NewList(Of DashBoardData)()
                           Assert.True(DashBoardCls.Sql_DashBoard_Get_Home_Summary(y, "4", general, NewList(Of DashBoardData)(), NewList(Of DashBoardData)()))
                           Return general.Single()
                       End Function
        Dim h0 = readHome()
        AddExpense(New Date(y, 4, 1), TestDb.Unique("إيجار"), 100, True)
        AddExpense(New Date(y, 4, 2), TestDb.Unique("كهرباء"), 30, False)
        Dim h1 = readHome()
        ' April's two expenses: their number, and 130 in all.
        Assert.Equal({2L, 130}, {h1.int_Cost_Count_Total.Value - h0.int_Cost_Count_Total.Value, CLng(h1.dbl_Cost_Total.Value - h0.dbl_Cost_Total.Value)})
    End Sub

End Class
