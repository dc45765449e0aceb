Imports System.Windows.Forms
Imports Common
Imports DAL
Imports NorreNor
Imports Xunit

''' <summary>
''' The office page and its menus, the users and their groups, from the main window: office expenses, the office's
''' information, rewards, salaries and loans, users, permission groups, the log and the favourites.
''' </summary>
Public Class OfficeScreenTests
    Inherits ScreenTest

    Private Shared Sub SetText(parent As Control, name As String, value As String)
        TestDb.Find(Of Control)(parent, name).Text = value
    End Sub

    Private Shared Function OfficeTotal() As Double
        Dim rows = New SerializableList(Of DashBoardData)()
        DashBoardCls.Sql_DashBoard_Get_Office_Summary(0, "All", rows, New SerializableList(Of DashBoardData)(), New SerializableList(Of OfficeExpensData)())
        Return If(rows.Count = 0, 0, rows(0).dblTotal.Value)
    End Function

    <Fact>
    Public Sub AnOfficeExpenseAddedFromTheMainWindowShowsInItsMonthAndTheOfficeTotalGrows()
        Dim dash = TestDb.OpenMainWindow()
        Dim before = OfficeTotal()
        Dim name = TestDb.Unique("Rent")
        Dim rows As Integer, monthTotal As String = Nothing
        TestDb.FromMenu(Of frmOfficeExpense)(dash, "tsmOfficeExpens",
            Sub(frm)
                Dim ctr = TestDb.Find(Of ctrOfficeExpens)(frm, "CtrOfficeExpens1")
                ' A month no other test writes, so its list is one page.
                SetText(ctr, "txtYear", "2011")
                TestDb.Find(Of ComboBox)(ctr, "cboMonthNo").SelectedItem = "7"
                TestDb.Click(TestDb.Find(Of Control)(ctr, "btnGetCase"))
                TestDb.Click(TestDb.Find(Of Control)(TestDb.Find(Of Control)(ctr, "CtrEditDeleteAdd1"), "btnAdd"))
                SetText(ctr, "txtExpFeeName", name)
                SetText(ctr, "txtExpFeeAmount", "125")
                TestDb.Click(TestDb.Find(Of Control)(TestDb.Find(Of Control)(ctr, "CtrSaveCancle1"), "btnSave"))
                Dim grid = TestDb.Find(Of DataGridView)(ctr, "dgvExecutionMethod")
                rows = grid.Rows.Cast(Of DataGridViewRow)().Count(Function(r) CStr(r.Cells("strExp").Value) = name)
                monthTotal = TestDb.Text(ctr, "txtOrginal")
            End Sub)

        Assert.Equal(1, rows)
        Dim month = OfficeCls.Sql_OfficeExpens_Search(New OfficeExpensData With {.intExpYear = 2011, .intExpMonth = 7})
        Assert.Equal(CStr(month.Sum(Function(x) x.dblExpAmount.Value)), monthTotal)
        Assert.False(GlobalCls.IsOpenOfficeExpens)
        Assert.Equal(Globals.ConvertMoney_By_Culture(before + 125), TestDb.Text(dash, "lblOffice_Total"))
        Assert.Contains(TestDb.Find(Of FlowLayoutPanel)(dash, "FLP_Office_Last_Ten").Controls.OfType(Of ctrOfficeLastTen)(), Function(c) c.objDBData.strExp = name)
    End Sub

    ''' <summary>Through the privileges and users screens: a group with the given rights checked, and a user in it.</summary>
    Private Shared Function MakeUserInNewGroup(dash As MajorDashBoard, login As String, ParamArray rights As String()) As Long?
        Dim group = TestDb.Unique("Grp")
        Dim sec = TestDb.OpenFromMenu(Of frmUsersSecurity)(dash, "tsmPrivilege")
        TestDb.ClickIn(sec, "CtrEditDeleteAdd1", "btnAdd")
        SetText(sec, "txtGroupName", group)
        For Each r In rights
            TestDb.Find(Of CheckBox)(sec, "chk" & r).Checked = True
        Next
        TestDb.ClickIn(sec, "CtrSaveCancle1", "btnSave")
        sec.Close()
        Dim groupCode = UserSecurityCls.Sql_UsersSecurity_GetAll().Single(Function(g) g.strGroupName = group).intGroupCode

        Dim users = TestDb.OpenFromMenu(Of frmUsers)(dash, "tsmUsers")
        TestDb.ClickIn(users, "CtrEditDeleteAdd1", "btnAdd")
        SetText(users, "txtUserName", login & " name")
        SetText(users, "txtUserLogin", login)
        SetText(users, "txtPassword", "pw1")
        SetText(users, "txtPasswordConfirm", "pw1")
        TestDb.Find(Of ctrComboBox)(users, "cboRole").SelectedValue = CLng(Globals.LoginType.NormalUser)
        TestDb.Find(Of ctrComboBox)(users, "cboGroup").SelectedValue = groupCode
        TestDb.ClickIn(users, "CtrSaveCancle1", "btnSave")
        Dim grid = TestDb.Find(Of DataGridView)(users, "dgvExecutionMethod")
        Assert.Contains(grid.Rows.Cast(Of DataGridViewRow)(), Function(r) CStr(r.Cells("strUserLogin").Value) = login)
        users.Close()
        Return groupCode
    End Function

    <Fact>
    Public Sub ANewUserMadeOnTheScreensLogsInAndSeesOnlyWhatTheGroupAllows()
        Dim login = TestDb.Unique("u")
        Dim groupCode = MakeUserInNewGroup(TestDb.OpenMainWindow(), login, "OfficeAccess", "ExpensViewOnly")
        Application.OpenForms.OfType(Of MajorDashBoard)().Single().Close()

        Dim dash = TestDb.OpenMainWindow(login, "pw1")
        Assert.NotNull(dash)
        Assert.Equal(login & " name", GlobalCls.lstLoginInfo(0).strUserName)
        Assert.Equal(groupCode, GlobalCls.lstLoginInfo(0).intGroupCode)
        ' No party right: the clients tile refuses; view only office expenses: no add, edit or delete.
        TestDb.Click(TestDb.Find(Of Control)(dash, "lbl_Home_Clients"))
        Assert.Contains(Dalvatra.NoPrivileges, TestDb.ShownMessages)
        Assert.Empty(Application.OpenForms.OfType(Of frmParticipants)())
        Dim visible As Boolean() = Nothing
        TestDb.FromMenu(Of frmOfficeExpense)(dash, "tsmOfficeExpens",
            Sub(frm)
                Dim eda = TestDb.Find(Of CtrEditDeleteAdd)(frm, "CtrEditDeleteAdd1")
                visible = {eda.btnAddVisible, eda.btnUpdateVisible, eda.btnDeleteVisible}
            End Sub)
        Assert.Equal({False, False, False}, visible)
    End Sub

    <Fact>
    Public Sub AUserDeactivatedOnTheUsersScreenIsRefusedWithItsMessage()
        Dim login = TestDb.Unique("u")
        Dim dash = TestDb.OpenMainWindow()
        MakeUserInNewGroup(dash, login, "PartyAccess")
        Dim users = TestDb.OpenFromMenu(Of frmUsers)(dash, "tsmUsers")
        Dim grid = TestDb.Find(Of DataGridView)(users, "dgvExecutionMethod")
        TestDb.ClickRow(grid, grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells("strUserLogin").Value) = login).Index, "strUserLogin")
        TestDb.ClickIn(users, "CtrEditDeleteAdd1", "btnUpdate")
        Assert.Equal(login, TestDb.Text(users, "txtUserLogin"))
        TestDb.Find(Of CheckBox)(TestDb.Find(Of ctrChkBox)(users, "chkActive"), "chkActive").Checked = False
        TestDb.ClickIn(users, "CtrSaveCancle1", "btnSave")
        Assert.Equal(0L, UsersCls.Sql_Users_GetAll().Single(Function(u) u.strUserLogin = login).intActive)
        TestDb.ShownMessages.Clear()

        Dim frm = TestDb.LogIn(login, "pw1")
        Assert.Equal("هذا المستخدم غير فعال", Assert.Single(TestDb.ShownMessages))
        Assert.False(frm.IsDisposed)
        frm.Close()
    End Sub

    <Fact>
    Public Sub TheOfficesInformationIsSavedAndReadBack()
        Dim dash = TestDb.OpenMainWindow()
        Dim frm = TestDb.OpenFromMenu(Of frmOffice)(dash, "tsmOfficeInfo")
        Dim name = TestDb.Unique("Office")
        SetText(frm, "txtOfficeName", name)
        SetText(frm, "txtOfficeMobile", "0790000000")
        TestDb.ClickIn(frm, "CtrSaveCancle1", "btnSave")

        Dim row = OfficeCls.Sql_Office_Trans(New OfficeData With {.strOpr = "Select"}).Single()
        Assert.Equal({name, "0790000000"}, {row.strOfficeName, row.strOfficeMobile})
        Assert.Equal(name, GlobalCls.LstOfficeInfo(0).strOfficeName)
        frm.Close()
        Assert.Equal(name, TestDb.Text(TestDb.OpenFromMenu(Of frmOffice)(dash, "tsmOfficeInfo"), "txtOfficeName"))
    End Sub

    <Fact>
    Public Sub ARewardGivenOnTheRewardsScreenIsSavedAndReadBack()
        Dim dash = TestDb.OpenMainWindow()
        Dim frm = TestDb.OpenFromMenu(Of frmPunish_Rewards)(dash, "tsmRewards")
        Dim reason = TestDb.Unique("Bonus")
        TestDb.Find(Of ctrComboBox)(frm, "cboEmployee").SelectedValue = GlobalCls.lstLoginInfo(0).intUserCode
        TestDb.ClickIn(frm, "CtrEditDeleteAdd1", "btnAdd")
        SetText(frm, "txtAmount", "50")
        SetText(frm, "txtReason", reason)
        TestDb.ClickIn(frm, "CtrSaveCancle1", "btnSave")

        Dim grid = TestDb.Find(Of DataGridView)(frm, "dgvExecutionMethod")
        Assert.Contains(grid.Rows.Cast(Of DataGridViewRow)(), Function(r) CStr(r.Cells("strTheReason").Value) = reason)
        Dim saved = PunishRewardCls.Sql_Trans(New PunishRewardData With {.strOpr = "Select", .intCat_Pun_Rew = Globals.RewardsPunish.Reward,
            .intParty_Code = GlobalCls.lstLoginInfo(0).intUserCode}).Single(Function(x) x.strTheReason = reason)
        Assert.Equal(50.0, saved.dblAmount.Value)
        ' A reward is no penalty: the penalties' list leaves it out.
        Assert.DoesNotContain(PunishRewardCls.Sql_Trans(New PunishRewardData With {.strOpr = "Select", .intCat_Pun_Rew = Globals.RewardsPunish.Punishs}),
                              Function(x) x.strTheReason = reason)
    End Sub

    <Fact>
    Public Sub ALoanInTwoInstalmentsIsSavedAndReadBackOnTheLoansPage()
        Dim dash = TestDb.OpenMainWindow()
        Dim reason = TestDb.Unique("Car")
        Dim instalments As Double() = Nothing
        TestDb.FromMenu(Of frmEmpSalary)(dash, "tsmEmpLoan",
            Sub(frm)
                Assert.Equal("tpLoans", TestDb.Find(Of TabControl)(frm, "tabMain").SelectedTab.Name)
                TestDb.Find(Of ctrComboBox)(frm, "cboEmployee").SelectedValue = GlobalCls.lstLoginInfo(0).intUserCode
                SetText(frm, "txtLoanAmount", "200")
                SetText(frm, "txtLoanReason", reason)
                SetText(frm, "txtNoofPayments", "2")
                TestDb.Click(TestDb.Find(Of Control)(frm, "btnAddLoan"))
                Dim loans = TestDb.Find(Of DataGridView)(frm, "dgvLoans")
                TestDb.ClickRow(loans, loans.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells("strTheReason").Value) = reason).Index, "strTheReason")
                instalments = TestDb.Find(Of DataGridView)(frm, "dgvLoanDetail").Rows.Cast(Of DataGridViewRow)().Select(Function(r) CDbl(r.Cells("ddblAmount").Value)).ToArray()
            End Sub)

        Assert.Equal({100.0, 100.0}, instalments)
        Dim loan = EmpLoanCls.Sql_Master_GetData(New EMPLoanMasterData With {.intParty_Code = GlobalCls.lstLoginInfo(0).intUserCode}).Single(Function(x) x.strTheReason = reason)
        Assert.Equal({200.0, 2.0}, {loan.dblAmount.Value, CDbl(loan.intNoofPayments.Value)})
        Assert.Equal(Date.Today.AddMonths(1), loan.lstEmpLoanDetail(1).dtmPayDate.Value.Date)
        Assert.False(GlobalCls.IsOpenEmpLoan)
    End Sub

    <Fact>
    Public Sub ASalarysSocialSecurityNumberShowsWhenItsEmployeeIsChosenAgainAndIsKeptOnTheNextSave()
        Dim login = TestDb.Unique("emp")
        UsersCls.Sql_Users_Trans(New UserData With {.strOpr = "Add", .strUserLogin = login, .strUserName = login, .strUserPassword = "pw",
            .intActive = 1, .intGroupCode = 1, .intCreatedBy = 1, .intLastUpdatedBy = 1})
        Dim emp = UsersCls.Sql_Users_Lookup(New LookupData With {.strOpr = "GetEMP"}).Single(Function(u) u.strLookupText = login).intLookupId
        Dim shown As String() = Nothing
        TestDb.FromMenu(Of frmEmpSalary)(TestDb.OpenMainWindow(), "EmpSalaryToolStripMenuItem",
            Sub(frm)
                Dim cbo = TestDb.Find(Of ctrComboBox)(frm, "cboEmployee")
                cbo.SelectedValue = emp
                SetText(frm, "txtMainSal", "500")
                SetText(frm, "txtSocialSecNo", "SS-1")
                TestDb.ClickIn(frm, "CtrSaveCancle1", "btnSave")
                cbo.SelectedValue = GlobalCls.lstLoginInfo(0).intUserCode
                Dim other = TestDb.Text(frm, "txtSocialSecNo")
                cbo.SelectedValue = emp
                shown = {other, TestDb.Text(frm, "txtSocialSecNo")}
                TestDb.ClickIn(frm, "CtrSaveCancle1", "btnSave")
            End Sub)
        Assert.Equal({"", "SS-1"}, shown)
        Assert.Equal("SS-1", EmpSalaryCls.Sql_EMP_Get_Data(New EmpSalaryData With {.strOpr = "Select", .intPartyCode = emp}).Single().strSocialSecNo)
    End Sub

    <Fact>
    Public Sub AnIncentiveOfTwelveAndAHalfPercentShowsItsFractionOnTheEmployeesServices()
        Dim login = TestDb.Unique("emp")
        UsersCls.Sql_Users_Trans(New UserData With {.strOpr = "Add", .strUserLogin = login, .strUserName = login, .strUserPassword = "pw",
            .intActive = 1, .intGroupCode = 1, .intCreatedBy = 1, .intLastUpdatedBy = 1})
        Dim emp = UsersCls.Sql_Users_Lookup(New LookupData With {.strOpr = "GetEMP"}).Single(Function(u) u.strLookupText = login).intLookupId
        Dim incentive = IncentiveCls.Sql_Trans(New IncentivesData With {.strOpr = "Add", .strIncentiveName = TestDb.Unique("Inc"),
            .intIncentive_Type = 2, .dblIncentive_Value = 12.5, .intActive = 1})(0).intIncentiveCode
        Dim shown As Object = Nothing
        TestDb.FromMenu(Of frmEmpSalary)(TestDb.OpenMainWindow(), "EmpSalaryToolStripMenuItem",
            Sub(frm)
                TestDb.Find(Of ctrComboBox)(frm, "cboEmployee").SelectedValue = emp
                SetText(frm, "txtMainSal", "500")
                TestDb.ClickIn(frm, "CtrSaveCancle1", "btnSave")
                TestDb.Find(Of TabControl)(frm, "tabMain").SelectedTab = TestDb.Find(Of TabPage)(frm, "tpServices")
                TestDb.Find(Of ComboBox)(frm, "cboIncentive").SelectedValue = incentive
                TestDb.Click(TestDb.Find(Of Control)(frm, "btnAddIncentive"))
                shown = TestDb.Find(Of DataGridView)(frm, "dgvServices").Rows(0).Cells("dblValue").Value
            End Sub)
        Assert.Equal(12.5, CDbl(shown))
    End Sub

    <Fact>
    Public Sub TheLogSearchFindsTheLogin()
        Dim dash = TestDb.OpenMainWindow()
        Dim rows As List(Of DataGridViewRow) = Nothing
        TestDb.FromMenu(Of frmLogSearch)(dash, "tsmLogFile",
            Sub(frm)
                TestDb.Find(Of ctrComboBox)(frm, "cboUser").SelectedValue = GlobalCls.lstLoginInfo(0).intUserCode
                TestDb.Find(Of ComboBox)(frm, "cboCategory").SelectedIndex = 4
                TestDb.Click(TestDb.Find(Of Control)(frm, "btnSearch"))
                rows = TestDb.Find(Of DataGridView)(frm, "dgvExecutionMethod").Rows.Cast(Of DataGridViewRow)().ToList()
            End Sub)

        Assert.NotEmpty(rows)
        Assert.All(rows, Sub(r) Assert.Equal({"LogIn", "admin"}, {CStr(r.Cells("strLogCategoryDesc").Value), CStr(r.Cells("strUserName").Value)}))
        Assert.Equal(Date.Today, CDate(rows(0).Cells("dtmLastUpdatedDate").Value).Date)
    End Sub

    <Fact>
    Public Sub AnOfficeExpenseSavedReturnsOne()
        Assert.Equal(1, OfficeCls.Sql_ExpMoney_Trans(New OfficeExpensData With {.strOpr = "Add", .strExp = TestDb.Unique("Paper"),
            .dblExpAmount = 5.0, .dtmExpDate = New Date(2019, 4, 2), .intExpYear = 2019, .intExpMonth = 4}))
    End Sub

    <Fact>
    Public Sub TheOfficeExpensesSearchFiltersByPaidAndSumsByMonth()
        Dim year = 2019, name = TestDb.Unique("Ink")
        For Each e In {(name, 30.0, 1L), (name, 20.0, 0L)}
            OfficeCls.Sql_ExpMoney_Trans(New OfficeExpensData With {.strOpr = "Add", .strExp = e.Item1, .dblExpAmount = e.Item2, .blnIsPaid = e.Item3,
                .dtmExpDate = New Date(year, 3, 5), .intExpYear = year, .intExpMonth = 3})
        Next
        Dim all = OfficeCls.Sql_OfficeExpens_SearchADV(New OfficeExpensData With {.intExpYear = year, .intExpMonth = 3, .blnIsPaid = -1})
        Dim dash = TestDb.OpenMainWindow()
        Dim paid As String() = Nothing, total As String = Nothing, months As Integer
        TestDb.WhileOpen(Of frmOfficeExpensSearch)(Sub() TestDb.Click(TestDb.Find(Of Control)(dash, "lblOffice_Total")),
            Sub(frm)
                SetText(frm, "txtYear", CStr(year))
                TestDb.Find(Of ComboBox)(frm, "cboMonth").SelectedIndex = 3
                TestDb.Find(Of ComboBox)(frm, "cboPaid").SelectedIndex = 2
                TestDb.Click(TestDb.Find(Of Control)(frm, "btnSearch"))
                Dim grid = TestDb.Find(Of DataGridView)(frm, "dgvExecutionMethod")
                paid = grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) CStr(r.Cells("strExp").Value) = name).Select(Function(r) CStr(r.Cells("dblExpAmount").Value)).ToArray()
                TestDb.Find(Of ComboBox)(frm, "cboPaid").SelectedIndex = 0
                TestDb.Find(Of CheckBox)(frm, "chkByMonth").Checked = True
                TestDb.Click(TestDb.Find(Of Control)(frm, "btnSearch"))
                months = grid.Rows.Count
                total = TestDb.Text(frm, "lblTotal")
            End Sub)

        Assert.Equal({"30"}, paid)
        ' By month: one row for the paid and one for the unpaid of March, and the same total.
        Assert.Equal(2, months)
        Assert.Equal(Globals.ConvertMoney_By_Culture(all.Sum(Function(x) x.dblExpAmount.Value)), total)
    End Sub

    <Fact>
    Public Sub ThePaymentsAndExpensesSearchFindsACasesPaymentByItsAmount()
        Dim caseCode = CaseCls.Insert(New CaseData With {.intSerial = New Random().Next(100000, 999999), .intYear = 2026, .dtmCaseDate = Date.Today,
            .intCreatedBy = 1, .intLastUpdatedBy = 1}).Single().intCaseCode
        Dim name = TestDb.Unique("Fee"), amount = New Random().Next(100000, 900000) + 0.5
        CaseCls.Sql_BaseMoney_Trans(New BasicMoneyData With {.strOpr = "Add", .intCaseCode = caseCode, .strBase = name, .dblBaseAmount = amount, .dblBaseOrginal = amount,
            .blnIsPaid = 0, .dtmBaseDate = Date.Today, .intBasePaidType = 0})
        Dim dash = TestDb.OpenMainWindow()
        Dim frm = TestDb.OpenFromMenu(Of frmSearchBasicExpenss)(dash, "tsmBaseExpSearch")
        TestDb.Find(Of ComboBox)(frm, "cboMoneyType").SelectedIndex = 1
        SetText(frm, "txtMinAmount", CStr(amount))
        SetText(frm, "txtMaxAmount", CStr(amount))
        TestDb.Click(TestDb.Find(Of Control)(frm, "btnSearch"))

        Dim row = Assert.Single(TestDb.Find(Of DataGridView)(frm, "dgvExecutionMethod").Rows.Cast(Of DataGridViewRow)())
        Assert.Equal({name, CStr(amount)}, {CStr(row.Cells("strBase").Value), CStr(row.Cells("dblRemain").Value)})
    End Sub

    <Fact>
    Public Sub ACaseAddedToTheFavouritesShowsOnTheHomePagesListAndOpensFromIt()
        Dim serial = New Random().Next(100000, 999999)
        Dim caseCode = CaseCls.Insert(New CaseData With {.intSerial = serial, .intYear = 2026, .dtmCaseDate = Date.Today,
            .intCreatedBy = 1, .intLastUpdatedBy = 1}).Single().intCaseCode
        Dim dash = TestDb.OpenMainWindow()
        ' As the case screen does: its favourite switch, told the case, turned on.
        Dim fav As New UC_Fav With {.intRelatedCode = caseCode, .intRelatedCategory = Globals.FavCategory.Case, .intVOC_Type = 0,
            .intUserCode = GlobalCls.lstLoginInfo(0).intUserCode}
        fav.Fav_Check_IS_Fav()
        TestDb.Find(Of Syncfusion.Windows.Forms.Tools.ToggleButton)(fav, "tglFav").ToggleState = Syncfusion.Windows.Forms.Tools.ToggleButtonState.Active
        Application.DoEvents()

        TestDb.Click(TestDb.Find(Of Control)(dash, "btnShowFav"))
        Dim frm = Application.OpenForms.OfType(Of frmShowFav)().Single()
        Dim grid = TestDb.Find(Of DataGridView)(frm, "dgvExecutionMethod")
        ' A case is listed by its name (serial - year - court - place).
        Dim row = grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("strRelatedName").Value).StartsWith(serial & " - 2026"))
        Assert.Equal("قضية", CStr(row.Cells("strCategoryName").Value))
        Dim opened As Long? = Nothing
        TestDb.WhileOpen(Of frmCase)(Sub() TestDb.DoubleClickRow(grid, row.Index), Sub(c) opened = c.intCaseCode_Sened)
        Assert.Equal(caseCode, opened)
        fav.Dispose()
    End Sub
End Class
