Imports System.IO
Imports System.Windows.Forms
Imports Common
Imports NorreNor
Imports Xunit

''' <summary>
''' The start: frmMain checks the licence on Load and, behind the check, logs the user in and opens the main
''' window, MajorDashBoard. The login tests begin behind the check as CONVENTIONS.md says: the test's own code
''' sets the features, then fills frmMain's boxes and clicks its login button on the form not yet shown
''' (showing it runs the check, which no test passes: no test makes a licence file).
''' </summary>
Public Class StartTests
    Inherits ScreenTest

    <Fact>
    Public Sub WithoutALicenceFileTheStartFormShowsTheCheckMessageAndCloses()
        Assert.False(File.Exists(Application.StartupPath & "\Features.lic"))
        Dim frm As New frmMain
        frm.Show()
        Application.DoEvents()

        Assert.True(frm.IsDisposed)
        Assert.False(GlobalCls.Autherized)
        Assert.Empty(Application.OpenForms.OfType(Of MajorDashBoard)())
        Dim isAuth As Boolean
        Assert.Equal(New clsFeatures().CheckLicInformation(isAuth), TestDb.ShownMessages.First())
    End Sub

    <Fact>
    Public Sub FirstUserLogsInAndTheMainWindowOpensWithTheUserName()
        Dim frm = TestDb.LogIn("admin", "123")

        Dim dash = Assert.Single(Application.OpenForms.OfType(Of MajorDashBoard)())
        Assert.True(frm.IsDisposed)
        Assert.Equal("admin", GlobalCls.lstLoginInfo(0).strUserName)
        Assert.Equal(Globals.LoginType.Admin, GlobalCls.EnumLoginType)
        Assert.Equal(1L, GlobalCls.lstSecurityInfo(0).intSettingAccess.Value)
        Assert.Single(GlobalCls.LstOfficeInfo)
        Assert.Equal("admin", TestDb.Text(dash, "lblUserName"))
    End Sub

    <Fact>
    Public Sub WrongPasswordShowsNotValidAndStaysOnTheLogin()
        Dim frm = TestDb.LogIn("admin", "wrong")

        Assert.Equal("اسم المستخدم أو كلمة السر غير صحيحة", Assert.Single(TestDb.ShownMessages))
        Assert.False(frm.IsDisposed)
        Assert.Empty(Application.OpenForms.OfType(Of MajorDashBoard)())
    End Sub

    <Fact>
    Public Sub AnEmptyPasswordIsRefusedBeforeTheDatabase()
        Dim frm = TestDb.LogIn("admin", "")

        Assert.Equal("الرجاء إدخال اسم المستخدم و كلمة السر", Assert.Single(TestDb.ShownMessages))
        Assert.False(frm.IsDisposed)
        Assert.Empty(Application.OpenForms.OfType(Of MajorDashBoard)())
    End Sub

    <Fact>
    Public Sub TheProgramsMessageIsConfirmedWithAnOkButtonNotANoButton()
        TestDb.LogIn("admin", "wrong")

        Assert.Equal("موافق", Assert.Single(TestDb.ShownButtons))
    End Sub

    Private Shared Function AddCase(closed As Long) As Long?
        Dim status = DAL.CaseStatusCls.Sql_CaseStatus_Trans(New CaseStatusData With {.strOpr = "Add", .strCaseStatusName = TestDb.Unique("St"),
            .intCaseClosed = closed, .intCaseWinLose = 0, .intCreatedBy = 1, .intLastUpdatedBy = 1}).Single().intCaseStatusCode
        Return DAL.CaseCls.Insert(New CaseData With {.intSerial = New Random().Next(100000, 999999), .intYear = Date.Today.Year,
            .dtmCaseDate = Date.Today, .intCaseStatusCode = status, .intCreatedBy = 1, .intLastUpdatedBy = 1}).Single().intCaseCode
    End Function

    <Fact>
    Public Sub TheMainWindowOpensWithThisMonthsCountsFromTheDatabase()
        Dim before = New SerializableList(Of DashBoardData)()
        DAL.DashBoardCls.Sql_DashBoard_Get_Home_Summary(Date.Today.Year, Date.Today.Month.ToString(), before, New SerializableList(Of DashBoardData)(), New SerializableList(Of DashBoardData)())
        AddCase(0)

        Dim dash = TestDb.OpenMainWindow()
        Assert.Equal(CStr(before.Single().intHome_Case.Value + 1), TestDb.Text(dash, "lbl_Home_Cases"))
        Assert.Equal(Date.Today.ToShortDateString, TestDb.Text(dash, "lblDateTodayValue"))
    End Sub

    <Fact>
    Public Sub TheHomePageShowsThisMonthsBilledFeesAsTheirSum()
        Dim before = New SerializableList(Of DashBoardData)()
        DAL.DashBoardCls.Sql_DashBoard_Get_Home_Summary(Date.Today.Year, Date.Today.Month.ToString(), before, New SerializableList(Of DashBoardData)(), New SerializableList(Of DashBoardData)())
        Dim party = TestDb.NewParty()
        DAL.CaseFinancialCls.Sql_CaseMoneyRecored_Trans(New CaseFinFeesData With {.strOpr = "Add", .strName = TestDb.Unique("Fee"), .dblValue = 250,
            .intPartyCode = party.intParticipantCode, .dtmDueDate = Date.Today, .IsFee = 1, .intCreatedBy = 1, .intLastUpdatedBy = 1})
        Dim fee = DAL.CaseFinancialCls.Sql_CaseMoneyRecored_Search(New CaseFinFeesData With {.intPartyCode = party.intParticipantCode}).Single()
        DAL.InvoiceMasterCls.Sql_InvoicDetail_Trans(New InvoiceDetailsData With {.strOpr = "Add", .strInvoiceNo = TestDb.Unique("INV"),
            .intCode = fee.intCode, .intCreatedBy = 1, .intLastUpdatedBy = 1})

        Dim dash = TestDb.OpenMainWindow()
        Assert.Equal(CStr(Globals.ConvertMoney_By_Culture(before.Single().dblTotal_InBills.Value + 250)), TestDb.Text(dash, "lbl_Home_INV_InBills"))
    End Sub

    <Fact>
    Public Sub TheCasesTabShowsTheCountsOfTheCasesAdded()
        Dim before = DAL.DashBoardCls.Sql_DashBoard_Get_Cases_Summary(0, "All", New SerializableList(Of CaseData)(), New SerializableList(Of CaseResultData)(), New SerializableList(Of HearingData)())(0)
        AddCase(0)
        AddCase(0)
        AddCase(1)

        Dim dash = TestDb.OpenMainWindow()
        Assert.Equal({CStr(before.intTotalCases + 3), CStr(before.intTotalCaseOpened + 2), CStr(before.intTotalCaseClosed + 1)},
                     {TestDb.Text(dash, "lbl_Cases_All"), TestDb.Text(dash, "lbl_Cases_Openned"), TestDb.Text(dash, "lbl_Cases_Closed")})
    End Sub
    <Fact>
    Public Sub OpeningTheCasesPageAgainKeepsTheRecentCasesAndTheRecentParties()
        AddCase(0)
        TestDb.NewParty()
        Dim dash = TestDb.OpenMainWindow()
        Dim counts = Function() {"FLP_Cases_Last", "FLP_Party_Last"}.Select(Function(n) TestDb.Find(Of FlowLayoutPanel)(dash, n).Controls.Count).ToArray()
        Dim before = counts()
        TestDb.Click(TestDb.Find(Of Control)(dash, "btn_DB_Cases"))

        Assert.DoesNotContain(0, before)
        Assert.Equal(before, counts())
    End Sub
    <Fact>
    Public Sub TheBalancePageOfAYearWithoutRowsShowsZeros()
        Dim dash = TestDb.OpenMainWindow()
        ' The balance combo's rows are offsets from this year: 4 years back no test writes.
        TestDb.Find(Of ctrComboBox)(dash, "cboDashBoard_Balance_Yers").SelectedValue = 4L
        Application.DoEvents()

        Assert.Equal({" 0 %", " 0 %", "0"}, {TestDb.Text(dash, "lbl_Balance_Prec_Comp_Out"), TestDb.Text(dash, "lbl_Balance_Prec_Comp_IN"), TestDb.Text(dash, "lbl_Balance_Total_Out")})
    End Sub
    <Fact>
    Public Sub TheMoneyPageShowsTheFeesTotals()
        Dim read = Function()
                       Dim rows = New SerializableList(Of DashBoardData)()
                       DAL.DashBoardCls.Sql_DashBoard_Get_Money_Summary(0, "All", -1, rows, New SerializableList(Of DashBoardData)(),
                           New SerializableList(Of CaseFinFeesData)(), New SerializableList(Of InvoiceMasteData)(), New SerializableList(Of DashBoardData)())
                       Return If(rows.Count = 0, New DashBoardData With {.dblTotal = 0, .dblTotal_NotPaid = 0}, rows(0))
                   End Function
        Dim before = read()
        DAL.CaseFinancialCls.Sql_CaseMoneyRecored_Trans(New CaseFinFeesData With {.strOpr = "Add", .strName = TestDb.Unique("Fee"),
            .dblValue = 70, .dtmDueDate = Date.Today, .blnIsPaid = 0, .IsFee = 1, .intCreatedBy = 1, .intLastUpdatedBy = 1})

        Dim dash = TestDb.OpenMainWindow()
        Assert.Equal({Globals.ConvertMoney_By_Culture(before.dblTotal + 70), Globals.ConvertMoney_By_Culture(before.dblTotal_NotPaid + 70)},
                     {TestDb.Text(dash, "lbl_Money_Total"), TestDb.Text(dash, "lbl_Money_NotPaid")})
    End Sub
    <Fact>
    Public Sub ChoosingAYearOnThePartiesPageShowsThatYearsTotals()
        DAL.ParticipantCls.Sql_Party_Trans(New ParticipantData With {.strOpr = "Add", .strFirstName = TestDb.Unique("S"),
            .strFamilyName = "Start", .intActive = 1, .intParticipantType = Globals.ParticipantType.Client, .intCreatedBy = 1, .intLastUpdatedBy = 1})
        Dim y = Date.Today.Year
        Dim rows = New SerializableList(Of DashBoardData)()
        DAL.DashBoardCls.Sql_DashBoard_Get_Party_Summary(y, "ThisYear", rows, New SerializableList(Of ParticipantData)())

        Dim dash = TestDb.OpenMainWindow()
        TestDb.Find(Of ctrComboBox)(dash, "cboDashBoard_Party_Yers").SelectedValue = CLng(y)
        Application.DoEvents()

        Assert.Equal(CLng(y), rows(1).intTheYear.Value)
        Assert.Equal({CStr(rows(1).intTotal_P_All), CStr(rows(1).intTotal_P_Client)}, {TestDb.Text(dash, "lbl_Party_All"), TestDb.Text(dash, "lbl_Party_Client")})
    End Sub
End Class
