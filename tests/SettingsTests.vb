Imports Common
Imports DAL
Imports Xunit

''' <summary>
''' The settings and lookups through their DAL classes, as the settings screens use them: each entity is added,
''' read back (and found in its lookup), renamed and made inactive (then left out of the lookup), and deleted;
''' a second row of a name already taken is refused ("-1000").
''' </summary>
Public Class SettingsTests

    Private Delegate Function TransFn(opr As String, code As Long?, name As String, active As Long?) As IEnumerable

    ''' <summary>The strMessage (strError) of the first row a Trans call answers.</summary>
    Private Shared Function Msg(rows As IEnumerable) As String
        Assert.NotNull(rows)
        For Each r In rows
            Return CStr(CallByName(r, "strError", CallType.Get))
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Add, read, lookup, duplicate, update (renamed, inactive), delete. readAll gives (code, name) of every row.
    ''' </summary>
    Private Shared Sub RoundTrip(trans As TransFn, readAll As Func(Of IEnumerable(Of Tuple(Of Long?, String))),
                                 Optional lookup As Func(Of IEnumerable(Of LookupData)) = Nothing,
                                 Optional hasActive As Boolean = True)
        Dim name = TestDb.Unique("Set")
        Assert.Equal("-100", Msg(trans("Add", Nothing, name, 1)))
        Dim code = readAll().Single(Function(r) r.Item2 = name).Item1
        If lookup IsNot Nothing Then Assert.Contains(lookup(), Function(l) code.Equals(l.intLookupId) AndAlso l.strLookupText = name)

        Assert.Equal("-1000", Msg(trans("Add", Nothing, name, 1)))
        Assert.Single(readAll().Where(Function(r) r.Item2 = name))

        Dim renamed = name & "b"
        Assert.Equal("-200", Msg(trans("Update", code, renamed, If(hasActive, 0, 1))))
        Assert.Contains(readAll(), Function(r) code.Equals(r.Item1) AndAlso r.Item2 = renamed)
        If lookup IsNot Nothing AndAlso hasActive Then Assert.DoesNotContain(lookup(), Function(l) code.Equals(l.intLookupId))

        Assert.Equal("-300", Msg(trans("Delete", code, Nothing, Nothing)))
        Assert.DoesNotContain(readAll(), Function(r) code.Equals(r.Item1))
    End Sub

    ''' <summary>One (code, name) pair of readAll.</summary>
    Private Shared Function Row(code As Object, name As Object) As Tuple(Of Long?, String)
        Return Tuple.Create(Of Long?, String)(If(code Is Nothing, CType(Nothing, Long?), CLng(code)), CStr(name))
    End Function

    Private Shared Function Lookup(opr As String) As LookupData
        Return New LookupData With {.strOpr = opr}
    End Function

    <Fact>
    Public Sub Agency()
        TestDb.UseTestDatabase()
        RoundTrip(Function(o, c, n, a) AgencyCls.Sql_Agency_Trans(New AgencyData With {.strOpr = o, .intAgencyCode = c, .strAgencyName = n, .intActive = a, .intCreatedBy = 1, .intLastUpdatedBy = 1}),
                  Function() AgencyCls.Sql_Agency_Trans(New AgencyData With {.strOpr = "Select"}).Select(Function(r) Row(r.intAgencyCode, r.strAgencyName)),
                  Function() AgencyCls.Sql_Agency_Lookup(Lookup("lookup")))
    End Sub

    <Fact>
    Public Sub Location()
        TestDb.UseTestDatabase()
        RoundTrip(Function(o, c, n, a) CLocationCls.Sql_Clocation_Trans(New CLocationData With {.strOpr = o, .intCLocationCode = c, .strCLocationName = n, .intActive = a, .intCreatedBy = 1, .intLastUpdatedBy = 1}),
                  Function() CLocationCls.Sql_Clocation_Trans(New CLocationData With {.strOpr = "Select"}).Select(Function(r) Row(r.intCLocationCode, r.strCLocationName)),
                  Function() CLocationCls.Sql_Ctype_Lookup(Lookup("lookup")))
    End Sub

    <Fact>
    Public Sub RegistryBook()
        TestDb.UseTestDatabase()
        RoundTrip(Function(o, c, n, a) RegistryBookCls.Sql_RegBook_Trans(New RegistryData With {.strOpr = o, .intRegistryBookCode = c, .strRegistryBookName = n, .intActive = a, .intCreatedBy = 1, .intLastUpdatedBy = 1}),
                  Function() RegistryBookCls.Sql_RegBook_Trans(New RegistryData With {.strOpr = "Select"}).Select(Function(r) Row(r.intRegistryBookCode, r.strRegistryBookName)),
                  Function() CommonCls.Sql_RegistryBook_Lookup())
    End Sub

    <Fact>
    Public Sub CourtType()
        TestDb.UseTestDatabase()
        RoundTrip(Function(o, c, n, a) CTypeCls.Sql_Ctype_Trans(New CourtTypeData With {.strOpr = o, .intCourtTypeCode = c, .strCourtTypeName = n, .intActive = a, .intCreatedBy = 1, .intLastUpdatedBy = 1}),
                  Function() CTypeCls.Sql_Ctype_Trans(New CourtTypeData With {.strOpr = "Select"}).Select(Function(r) Row(r.intCourtTypeCode, r.strCourtTypeName)),
                  Function() CTypeCls.Sql_Ctype_Lookup(New CourtTypeData With {.strOpr = "lookup"}).Select(Function(r) New LookupData With {.intLookupId = r.intCourtTypeCode, .strLookupText = r.strCourtTypeName}))
    End Sub

    <Fact>
    Public Sub CaseClass()
        TestDb.UseTestDatabase()
        RoundTrip(Function(o, c, n, a) CaseClassCls.Sql_Trans(New CaseClassData With {.strOpr = o, .intCaseClassCode = c, .strCaseClassName = n, .intActive = a, .intCreatedBy = 1, .intLastUpdatedBy = 1}),
                  Function() CaseClassCls.Sql_Trans(New CaseClassData With {.strOpr = "Select"}).Select(Function(r) Row(r.intCaseClassCode, r.strCaseClassName)),
                  Function() CaseClassCls.Sql_Ctype_Lookup(Lookup("lookup")))
    End Sub

    <Fact>
    Public Sub CaseType()
        TestDb.UseTestDatabase()
        RoundTrip(Function(o, c, n, a) CaseTypeCls.Sql_CaseType_Trans(New CaseTypeData With {.strOpr = o, .intCaseTypeCode = c, .strCaseTypeName = n, .intActive = a, .intCreatedBy = 1, .intLastUpdatedBy = 1}),
                  Function() CaseTypeCls.Sql_CaseType_GetAll().Select(Function(r) Row(r.intCaseTypeCode, r.strCaseTypeName)),
                  Function() CaseTypeCls.Sql_CaseType_Lookup(Lookup("lookup")))
    End Sub

    <Fact>
    Public Sub CaseTypeCustomFieldsAndTheirValuesOnACase()
        TestDb.UseTestDatabase()
        Dim typeName = TestDb.Unique("Type")
        CaseTypeCls.Sql_CaseType_Trans(New CaseTypeData With {.strOpr = "Add", .strCaseTypeName = typeName, .intActive = 1, .intCreatedBy = 1})
        Dim typeCode = CaseTypeCls.Sql_CaseType_GetAll().Single(Function(t) t.strCaseTypeName = typeName).intCaseTypeCode
        Dim field = Ctype_CustomFieldCls.Sql_Ctype_CustomField_Trans(New CaseType_CustomField_Data With {.strOpr = "Add", .strTheName = "Plot", .intCaseTypeCode = typeCode, .intLastUpdatedBy = 1})(0)
        Assert.Contains(CaseTypeCls.Sql_CaseType_Lookup(Lookup("GetCustNames")), Function(l) l.strLookupText = typeName AndAlso CStr(l.objLookupExtraValue) = "Plot")
        Dim caseCode = New Random().Next(100000, 900000)
        Ctype_CustomFieldCls.Sql_CustomField_Trans(New Case_CustomField_Data With {.strOpr = "Add", .intTheCode = field.intTheCode, .intCaseTypeCode = typeCode, .strTheValue = "12/7", .intCaseCode = caseCode})
        Dim values = Ctype_CustomFieldCls.Sql_CustomField_Data_Get(New Case_CustomField_Data With {.intCaseCode = caseCode})
        Assert.Equal("Plot", Assert.Single(values).strTheName)
        Ctype_CustomFieldCls.Sql_CustomField_Trans(New Case_CustomField_Data With {.strOpr = "DeleteALL", .intCaseCode = caseCode})
        Assert.Empty(Ctype_CustomFieldCls.Sql_CustomField_Data_Get(New Case_CustomField_Data With {.intCaseCode = caseCode}))
    End Sub

    <Fact>
    Public Sub CompanyEstablishStatusAndType()
        TestDb.UseTestDatabase()
        RoundTrip(Function(o, c, n, a) CCompanyEstablishCls.Sql_CCompanyEstablish_Trans(New CCompanyEstablishData With {.strOpr = o, .intCCompanyEstablishCode = c, .strCCompanyEstablishName = n, .intActive = a, .intCreatedBy = 1, .intLastUpdatedBy = 1}),
                  Function() CCompanyEstablishCls.Sql_CCompanyEstablish_Trans(New CCompanyEstablishData With {.strOpr = "Select"}).Select(Function(r) Row(r.intCCompanyEstablishCode, r.strCCompanyEstablishName)),
                  Function() CCompanyEstablishCls.Sql_Ctype_Lookup(Lookup("lookup")))
        RoundTrip(Function(o, c, n, a) CCompanyStatusCls.Sql_CCompanyStatus_Trans(New CCompanyStatusData With {.strOpr = o, .intCCompanyStatusCode = c, .strCCompanyStatusName = n, .intActive = a, .intCreatedBy = 1, .intLastUpdatedBy = 1}),
                  Function() CCompanyStatusCls.Sql_CCompanyStatus_Trans(New CCompanyStatusData With {.strOpr = "Select"}).Select(Function(r) Row(r.intCCompanyStatusCode, r.strCCompanyStatusName)),
                  Function() CCompanyStatusCls.Sql_Ctype_Lookup(Lookup("lookup")))
        RoundTrip(Function(o, c, n, a) CCompanyTypeCls.Sql_CCompanyType_Trans(New CCompanyTypeData With {.strOpr = o, .intCCompanyTypeCode = c, .strCCompanyTypeName = n, .intActive = a, .intCreatedBy = 1, .intLastUpdatedBy = 1}),
                  Function() CCompanyTypeCls.Sql_CCompanyType_Trans(New CCompanyTypeData With {.strOpr = "Select"}).Select(Function(r) Row(r.intCCompanyTypeCode, r.strCCompanyTypeName)),
                  Function() CCompanyTypeCls.Sql_Ctype_Lookup(Lookup("lookup")))
    End Sub

    <Fact>
    Public Sub DepartmentAndItsGovernmentProcedures()
        TestDb.UseTestDatabase()
        RoundTrip(Function(o, c, n, a) DepartmentsCls.Sql_Department_Trans(New DepartmentData With {.strOpr = o, .intDepartmentCode = c, .strDepartmentName = n, .intActive = a, .intCreatedBy = 1, .intLastUpdatedBy = 1}),
                  Function() DepartmentsCls.Sql_Department_Trans(New DepartmentData With {.strOpr = "Select"}).Select(Function(r) Row(r.intDepartmentCode, r.strDepartmentName)),
                  Function() DepartmentsCls.Sql_Department_Lookup(Lookup("lookup")))

        Dim dep = DepartmentsCls.Sql_Department_Trans(New DepartmentData With {.strOpr = "Add", .strDepartmentName = TestDb.Unique("Dep"), .intActive = 1, .intCreatedBy = 1})(0).intDepartmentCode
        RoundTrip(Function(o, c, n, a) GovProcCls.Sql_GovProc_Trans(New GovProcData With {.strOpr = o, .intGovProcCode = c, .strGovProcName = n, .intDepartmentCode = dep, .intCreatedBy = 1, .intLastUpdatedBy = 1}),
                  Function() GovProcCls.Sql_GovProc_Trans(New GovProcData With {.strOpr = "Select", .intDepartmentCode = dep}).Select(Function(r) Row(r.intGovProcCode, r.strGovProcName)),
                  Function() GovProcCls.Sql_GovProc_Lookup(Lookup("lookup")), hasActive:=False)
    End Sub

    <Fact>
    Public Sub JudgeAndJudgesPanel()
        TestDb.UseTestDatabase()
        ' JudgeData.intActive keeps its value in a String field and takes no Nothing, so a Delete sends a flag too.
        RoundTrip(Function(o, c, n, a) JudgeCls.Sql_Judge_Trans(New JudgeData With {.strOpr = o, .intJudgeCode = c, .strFirstName = n, .intActive = If(a, 0), .intCreatedBy = 1, .intLastUpdatedBy = 1}),
                  Function() JudgeCls.Sql_Judge_Trans(New JudgeData With {.strOpr = "Select"}).Select(Function(r) Row(r.intJudgeCode, r.strFullName)),
                  Function() JudgeCls.Sql_Judge_Lookup(Lookup("lookup")))

        ' A panel of one judge at a court and location, saved as JudgesService does.
        Dim court = New Random().Next(100000, 900000), place = 7
        Dim judge = JudgeCls.Sql_Judge_Trans(New JudgeData With {.strOpr = "Add", .strFirstName = TestDb.Unique("J"), .intJudgeCourt = court, .intJudgeLocation = place, .intActive = 1, .intCreatedBy = 1})(0)
        Assert.Equal(judge.intJudgeCode, Assert.Single(AppearanceJudgesCls.Sql_GetJudges(New JudgeData With {.intJudgeCourt = court, .intJudgeLocation = place})).intJudgeCode)
        RoundTrip(Function(o, c, n, a) AppearanceJudgesCls.Sql_Appearance_Trans(New AppearanceData With {.strOpr = o, .intAppearanceCode = c, .strAppearanceName = n, .intActive = a, .intAppearanceCourtCode = court, .intAppearanceLocationCode = place, .intCreatedBy = 1, .intLastUpdatedBy = 1}),
                  Function() AppearanceJudgesCls.Sql_Appearance_Trans(New AppearanceData With {.strOpr = "Select", .intAppearanceCourtCode = court, .intAppearanceLocationCode = place}).Select(Function(r) Row(r.intAppearanceCode, r.strAppearanceName)))

        Dim panel = AppearanceJudgesCls.Sql_Appearance_Trans(New AppearanceData With {.strOpr = "Add", .strAppearanceName = "P1", .intActive = 1, .intAppearanceCourtCode = court, .intAppearanceLocationCode = place, .intCreatedBy = 1})(0)
        judge.strOpr = "Add" : judge.intAppearanceCode = panel.intAppearanceCode : judge.intJudgeChief = 1
        AppearanceJudgesCls.Sql_AppearanceJudges_Trans(judge)
        Dim onPanel = AppearanceJudgesCls.Sql_GetAppearanceJudges(New AppearanceJudgesData With {.intAppearanceCourtCode = court, .intAppearanceLocationCode = place})
        Assert.Equal(judge.intJudgeCode, Assert.Single(onPanel).intJudgeCode)
        panel.strOpr = "Delete"
        Assert.Equal("-300", JudgesService.SaveAppearance(New SerializableList(Of JudgeData) From {judge}, panel, "Delete"))
        Assert.Empty(AppearanceJudgesCls.Sql_GetAppearanceJudges(New AppearanceJudgesData With {.intAppearanceCourtCode = court, .intAppearanceLocationCode = place}))
    End Sub

    <Fact>
    Public Sub PartyTypeAndPartyTypeDefinition()
        TestDb.UseTestDatabase()
        RoundTrip(Function(o, c, n, a) PartTypeCls.Sql_PartyType_Trans(New PartyTypeData With {.strOpr = o, .intP_Type_Code = c, .strP_Type_Name = n, .intActive = a, .intCreatedBy = 1, .intLastUpdatedBy = 1}),
                  Function() PartTypeCls.Sql_PartyType_Trans(New PartyTypeData With {.strOpr = "Select"}).Select(Function(r) Row(r.intP_Type_Code, r.strP_Type_Name)),
                  Function() PartTypeCls.Sql_PartyType_Lookup(Lookup("lookup")))
        RoundTrip(Function(o, c, n, a) PartTypeCls.Sql_PartyType_Definition_Trans(New PartyTypeData With {.strOpr = o, .intP_Type_Code = c, .strP_Type_Name = n, .intActive = a, .intCreatedBy = 1, .intLastUpdatedBy = 1}),
                  Function() PartTypeCls.Sql_PartyType_Definition_Trans(New PartyTypeData With {.strOpr = "Select"}).Select(Function(r) Row(r.intP_Type_Code, r.strP_Type_Name)),
                  Function() PartTypeCls.Sql_PartyType_Lookup(Lookup("PartyDefinition")))
    End Sub

    <Fact>
    Public Sub RateAndTax()
        TestDb.UseTestDatabase()
        RoundTrip(Function(o, c, n, a) RateCls.Sql_Rate_Trans(New RateData With {.strOpr = o, .intRateCode = c, .strRateName = n, .dblRatePerHour = 25.5, .intActive = a, .intCreatedBy = 1, .intLastUpdatedBy = 1}),
                  Function() RateCls.Sql_Rate_Trans(New RateData With {.strOpr = "Select"}).Select(Function(r) Row(r.intRateCode, r.strRateName)),
                  Function() RateCls.Sql_Rate_Lookup(Lookup("lookup")))
        RoundTrip(Function(o, c, n, a) VoucherCls.Sql_Tax_Trans(New TaxData With {.strOpr = o, .intTaxCode = c, .strTaxName = n, .dblTaxValue = 16, .intActive = a, .intCreatedBy = 1, .intLastUpdatedBy = 1}),
                  Function() VoucherCls.Sql_Tax_Trans(New TaxData With {.strOpr = "Select"}).Select(Function(r) Row(r.intTaxCode, r.strTaxName)))
    End Sub

    <Fact>
    Public Sub FinanceYearAndItsDates()
        TestDb.UseTestDatabase()
        ' FinanceYearData's dates are plain Dates, which the DAL always sends: a caller sets them even for a Select
        ' (Date.MinValue is refused by SqlClient).
        Dim start = New Date(2090, 1, 1)
        RoundTrip(Function(o, c, n, a) VoucherCls.Sql_FinanceYear_Trans(New FinanceYearData With {.strOpr = o, .intFINCode = c, .strFINName = n, .dtmStartDate = start, .dtmEndDate = start.AddYears(1).AddDays(-1), .intActive = a, .intCreatedBy = 1, .intLastUpdatedBy = 1}),
                  Function() VoucherCls.Sql_FinanceYear_Trans(New FinanceYearData With {.strOpr = "Select", .dtmStartDate = start, .dtmEndDate = start}).Select(Function(r) Row(r.intFINCode, r.strFINName)),
                  Function() VoucherCls.Sql_Finance_Lookup(Lookup("FinYear")))

        Dim year = VoucherCls.Sql_FinanceYear_Trans(New FinanceYearData With {.strOpr = "Add", .strFINName = TestDb.Unique("FY"), .dtmStartDate = start, .dtmEndDate = start.AddYears(1).AddDays(-1), .intActive = 1, .intCreatedBy = 1})(0)
        Assert.Equal("1", VoucherCls.Sql_Finance_Checker(start.AddMonths(3)))
        Assert.Equal("0", VoucherCls.Sql_Finance_Checker(start.AddYears(3)))
        year.strOpr = "Delete"
        VoucherCls.Sql_FinanceYear_Trans(year)
    End Sub

    <Fact>
    Public Sub AccountsSubAccountsAndServices()
        TestDb.UseTestDatabase()
        RoundTrip(Function(o, c, n, a) VoucherCls.Sql_Account_SUB_Trans(New SubAccountData With {.strOpr = o, .intSubCode = c, .strName_EN = n, .intControlCode = 1, .intHeadCode = 1, .intActive = a}),
                  Function() VoucherCls.Sql_Account_SUB_Trans(New SubAccountData With {.strOpr = "Select"}).Select(Function(r) Row(r.intSubCode, r.strName_EN)))
        ' Sql_Account_Trans fills no strError: it reads the procedure's strMessage as a number into dblBalance.
        RoundTrip(Function(o, c, n, a) VoucherCls.Sql_Account_Trans(New AccountData With {.strOpr = o, .intAccountCode = c, .strName_EN = n, .intSubCode = 1, .intActive = a}).Select(Function(r) New AccountData With {.strError = CStr(r.dblBalance)}),
                  Function() VoucherCls.Sql_Account_Trans(New AccountData With {.strOpr = "Select"}).Select(Function(r) Row(r.intAccountCode, r.strName_EN)))
        RoundTrip(Function(o, c, n, a) VoucherCls.Sql_Service_Trans(New ServiceData With {.strOpr = o, .intSubCode = c, .strServiceName = n, .intServiceCode = Globals.ServicesCategory.Expenses, .intActive = a, .intCreatedBy = 1, .intLastUpdatedBy = 1}),
                  Function() VoucherCls.Sql_Service_Trans(New ServiceData With {.strOpr = "Select"}).Select(Function(r) Row(r.intSubCode, r.strServiceName)))
    End Sub

    <Fact>
    Public Sub UserGroups()
        TestDb.UseTestDatabase()
        RoundTrip(Function(o, c, n, a) UserSecurityCls.Sql_Group_Trans(New UserSecurityData With {.strOpr = o, .intGroupCode = c, .strGroupName = n, .intCaseAccess = 1, .intCreatedBy = 1, .intLastUpdatedBy = 1}),
                  Function() UserSecurityCls.Sql_UsersSecurity_GetAll().Select(Function(r) Row(r.intGroupCode, r.strGroupName)),
                  Function() UserSecurityCls.Sql_Group_Lookup(Lookup("lookup")), hasActive:=False)
    End Sub

    <Fact>
    Public Async Function FavouritesOfTheUser() As Threading.Tasks.Task
        TestDb.UseTestDatabase()
        Dim item = New Random().Next(100000, 900000)
        Dim fav = Function(opr As String) Favcls.Sql_Fav_Trans(New FavData With {.strOpr = opr, .intUserCode = 1, .intRelatedCode = item, .intRelatedCategory = Globals.FavCategory.Case})
        Await fav("Add")
        Assert.Equal(1L, CLng((Await fav("CheckIfFav"))(0).Is_Fav))
        Assert.Contains(Await fav("Select"), Function(f) CLng(f.intRelatedCode) = item)
        Await fav("Delete")
        Assert.Equal(0L, CLng((Await fav("CheckIfFav"))(0).Is_Fav))
    End Function

    <Fact>
    Public Sub IncentivesAndCutsGivenToAnEmployee()
        TestDb.UseTestDatabase()
        RoundTrip(Function(o, c, n, a) IncentiveCls.Sql_Trans(New IncentivesData With {.strOpr = o, .intIncentiveCode = c, .strIncentiveName = n, .intIncentive_Type = 1, .dblIncentive_Value = 50, .intActive = a}),
                  Function() IncentiveCls.Sql_Trans(New IncentivesData With {.strOpr = "Select"}).Select(Function(r) Row(r.intIncentiveCode, r.strIncentiveName)),
                  Function() IncentiveCls.Sql_Lookup(Lookup("lookup")))
        RoundTrip(Function(o, c, n, a) CutsCls.Sql_Trans(New CutsData With {.strOpr = o, .intCutCode = c, .strCutName = n, .intCut_Type = 1, .dblCut_Value = 20, .intActive = a}),
                  Function() CutsCls.Sql_Trans(New CutsData With {.strOpr = "Select"}).Select(Function(r) Row(r.intCutCode, r.strCutName)),
                  Function() CutsCls.Sql_Lookup(Lookup("lookup")))

        Dim party = New Random().Next(100000, 900000)
        Dim incentive = IncentiveCls.Sql_Trans(New IncentivesData With {.strOpr = "Add", .strIncentiveName = TestDb.Unique("Inc"), .intIncentive_Type = 1, .dblIncentive_Value = 50, .intActive = 1})(0)
        Dim cut = CutsCls.Sql_Trans(New CutsData With {.strOpr = "Add", .strCutName = TestDb.Unique("Cut"), .intCut_Type = 1, .dblCut_Value = 20, .intActive = 1})(0)
        Assert.True(EmpSalaryCls.Sql_EMP_Trans(New EmpSalaryData With {.strOpr = "Add", .intPartyCode = party, .dblMain_Value = 500, .dblNet_Value = 470, .intActive = 1}))
        EmpSalaryCls.Sql_EMP_INCEN_Trans(New IncentivesData With {.strOpr = "Add", .intParty_Code = party, .intIncentiveCode = incentive.intIncentiveCode})
        EmpSalaryCls.Sql_EMP_CUT_Trans(New CutsData With {.strOpr = "Add", .intParty_Code = party, .intCutCode = cut.intCutCode})

        Dim emp = Assert.Single(EmpSalaryCls.Sql_EMP_Get_Data(New EmpSalaryData With {.strOpr = "Select", .intPartyCode = party}))
        Assert.Equal(500.0, emp.dblMain_Value.Value)
        Assert.Equal(2, emp.lst_EMP_Service.Count)
    End Sub

    <Fact>
    Public Sub PunishmentsRewardsAndLoans()
        TestDb.UseTestDatabase()
        Dim party = New Random().Next(100000, 900000)
        Dim trans = Function(o As String, c As Long?, reason As String) PunishRewardCls.Sql_Trans(New PunishRewardData With {.strOpr = o, .intTheCode = c, .strTheReason = reason, .intCat_Pun_Rew = Globals.RewardsPunish.Reward, .dblAmount = 10, .dtmIssueDate = Date.Today, .intParty_Code = party})
        Dim added = trans("Add", Nothing, "late")(0)
        Assert.Equal("-100", added.strError)
        Assert.Equal("late", Assert.Single(trans("Select", Nothing, Nothing)).strTheReason)
        Assert.Equal("-200", trans("Update", added.intTheCode, "absent")(0).strError)
        Assert.Equal("absent", Assert.Single(trans("Select", Nothing, Nothing)).strTheReason)
        Assert.Equal("-300", trans("Delete", added.intTheCode, Nothing)(0).strError)
        Assert.Empty(trans("Select", Nothing, Nothing))

        ' A loan in three monthly instalments: not a punishment, and read back with its instalments.
        EmpLoanCls.Sql_Master_Trans(New EMPLoanMasterData With {.strOpr = "Add", .strTheReason = "car", .dblAmount = 300, .intLoanPayCategory = 1,
            .intNoofPayments = 3, .dtmIssueDate = Date.Today, .dtmStartPayDate = Date.Today, .intParty_Code = party})
        Dim loan = Assert.Single(EmpLoanCls.Sql_Master_GetData(New EMPLoanMasterData With {.intParty_Code = party}))
        Assert.Equal(3, loan.lstEmpLoanDetail.Count)
        Assert.Equal(100.0, loan.lstEmpLoanDetail(0).dblAmount.Value)
        Assert.Empty(trans("Select", Nothing, Nothing))
    End Sub
End Class
