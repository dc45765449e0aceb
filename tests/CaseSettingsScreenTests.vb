Imports System.Windows.Forms
Imports Common
Imports DAL
Imports NorreNor
Imports Xunit

''' <summary>
''' The court and case setting screens (frmLookupBase and its screens): a row added, edited and deleted through
''' each screen, its empty required field refused before the database and its duplicate refused as its procedure
''' answers ("-1000"); the screens opened from the main window's menu; a location added through the lookup a
''' case-screen combo opens is then listed in that combo; a case type's custom field shows on a case of that type.
''' </summary>
<Collection("CaseService globals")>
Public Class CaseSettingsScreenTests
    Inherits ScreenTest

    Public Sub New()
        TestDb.AnswerYes = True
        GlobalCls.lstLoginInfo = New SerializableList(Of UserData) From {New UserData With {.intUserCode = 1}}
    End Sub

    Private Shared Function Open(Of F As {Form, New})() As F
        Dim frm As New F
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    Private Shared Sub ClickOn(frm As Control, name As String)
        TestDb.Click(TestDb.Find(Of Control)(frm, name))
    End Sub

    ''' <summary>Selects the grid row whose cell in the first column shows text.</summary>
    Private Shared Sub SelectRow(frm As Form, text As String)
        Dim dgv = TestDb.Find(Of DataGridView)(frm, "dgvExecutionMethod")
        Dim row = dgv.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(0).FormattedValue) = text)
        dgv.CurrentCell = row.Cells(0)
        Application.DoEvents()
    End Sub

    Private Shared Function GridTexts(frm As Form) As List(Of String)
        Return TestDb.Find(Of DataGridView)(frm, "dgvExecutionMethod").Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).FormattedValue)).ToList()
    End Function

    ''' <summary>Fills the fields (name, value: a check box "1"/"0", a combo the code) and saves through the add (or, with a row selected, the update) button.</summary>
    Private Shared Sub Save(frm As Form, button As String, ParamArray fields As String())
        ClickOn(frm, button)
        For i = 0 To fields.Length - 1 Step 2
            Dim ctrl = TestDb.Find(Of Control)(frm, fields(i))
            If TypeOf ctrl Is ctrChkBox Then
                ctrl.Controls.OfType(Of CheckBox)().Single().Checked = fields(i + 1) = "1"
            ElseIf TypeOf ctrl Is ctrComboBox Then
                CType(ctrl, ctrComboBox).SelectedValue = CLng(fields(i + 1))
            Else
                ctrl.Text = fields(i + 1)
            End If
        Next
        ClickOn(frm, "btnSave")
    End Sub

    <Fact>
    Public Sub EachMenuItemOpensItsScreenWhereALocationJudgeAndStatusAreAddedThatTheCaseScreensOffer()
        Dim dash = TestDb.OpenMainWindow()
        Dim court = NewCourtType(1), location = TestDb.Unique("Loc"), judge = TestDb.Unique("J"), status = TestDb.Unique("Stat")
        Dim items As New Dictionary(Of String, Type) From {{"tsmLocations", GetType(frmCLocations)}, {"tsmCourtType", GetType(frmCType)},
            {"tsmCourtDegree", GetType(frmRegBook)}, {"tsmJudges", GetType(frmJudges)}, {"tsmJury", GetType(frmAppearance)},
            {"tsmCaseSubjects", GetType(frmCaseClass)}, {"tsmCaseType", GetType(frmCaseType)}, {"tsmCaseStatus", GetType(frmCaseStatus)},
            {"tsmAddCustomField", GetType(frmCustomCType)}}
        Dim locationCode As Long? = Nothing
        For Each item In items
            Dim shown As Type = Nothing
            Dim act As Action(Of Form) = Sub(frm)
                                             shown = frm.GetType()
                                             If TypeOf frm Is frmCLocations Then Save(frm, "btnAdd", "txtName", location)
                                             If TypeOf frm Is frmCaseStatus Then Save(frm, "btnAdd", "txtName", status)
                                             If TypeOf frm Is frmJudges Then
                                                 locationCode = CLocationCls.Sql_Clocation_Trans(New CLocationData With {.strOpr = "Select"}).Single(Function(l) l.strCLocationName = location).intCLocationCode
                                                 TestDb.Find(Of ctrComboBox)(frm, "cboCourtType").SelectedValue = court
                                                 TestDb.Find(Of ctrComboBox)(frm, "cboLocation").SelectedValue = locationCode
                                                 Save(frm, "btnAdd", "txtFirstName", judge)
                                             End If
                                         End Sub
            ' TestDb.FromMenu(Of the item's screen) (its type known only here; an Action(Of Form) serves every screen)
            GetType(TestDb).GetMethod("FromMenu").MakeGenericMethod(item.Value).Invoke(Nothing, {dash, item.Key, act})
            Assert.Equal(item.Value, shown)
            Assert.Empty(Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType() Is item.Value))
        Next
        Assert.False(GlobalCls.IsOpenClocation OrElse GlobalCls.IsOpenJudges OrElse GlobalCls.IsOpenCaseStatus OrElse GlobalCls.IsOpenCType_CustomField)

        ' the case screen's location combo, the panels' judges of that court and location, the case statuses' lookup
        Dim cs = Show(New frmCase With {.enmFormType = frmCase.FormType.Add})
        Dim city = TestDb.Find(Of ctrComboBox)(TestDb.Member(Of CaseSRH)(cs, "ctrCaseNoCreate"), "cboCity")
        Assert.Contains(location, CType(city.DataSource, IEnumerable).Cast(Of LookupData)().Select(Function(l) l.strLookupText))
        Dim panels = Show(New frmAppearance With {.intCourtID = court, .intLocationID = locationCode})
        Assert.Contains(judge, TestDb.Find(Of ListBox)(panels, "lsbAlljudges").Items.Cast(Of JudgeData)().Select(Function(j) j.strFullName.Trim))
        Assert.Contains(status, CaseStatusCls.Sql_Ctype_Lookup(New LookupData With {.strOpr = "lookup"}).Select(Function(l) l.strLookupText))
    End Sub

    <Fact>
    Public Sub ALocationAddedThroughTheLookupOfTheCaseScreensCityComboIsThenListedThere()
        Dim cs = Show(New frmCase With {.enmFormType = frmCase.FormType.Add})
        Dim city = TestDb.Find(Of ctrComboBox)(TestDb.Member(Of CaseSRH)(cs, "ctrCaseNoCreate"), "cboCity")
        Dim name = TestDb.Unique("Loc")
        Dim lookup As Boolean
        TestDb.WhileOpen(Of frmCLocations)(Sub() ClickOn(city, "btnOpen"),
                                           Sub(frm)
                                               lookup = frm.BlnIsLookUp
                                               Save(frm, "btnAdd", "txtName", name)
                                           End Sub)
        Assert.True(lookup)
        Assert.False(GlobalCls.IsOpenClocation)
        Assert.Contains(name, CType(city.DataSource, IEnumerable).Cast(Of LookupData)().Select(Function(l) l.strLookupText))
    End Sub

    <Fact>
    Public Sub TheSelectButtonOfALookupHandsTheRowBackAndTheJudgesLookupItsJudges()
        Dim court = NewCourtType(1), location = NewLocation()
        Dim judge = NewJudge(court, location)
        Dim selected As BaseData = Nothing
        Dim opener As New ctrScreenOpener With {.intCourtType = court, .intLocation = location}
        TestDb.WhileOpen(Of frmJudges)(Sub() opener.ScreenLookupType = ctrScreenOpener.LookupEnum.Judges,
                                       Sub(frm)
                                           Assert.True(TestDb.Find(Of Control)(frm, "btnSelect").Visible)
                                           SelectRow(frm, TestDb.Find(Of DataGridView)(frm, "dgvExecutionMethod").Rows(0).Cells(0).FormattedValue.ToString)
                                           ClickOn(frm, "btnSelect")
                                           selected = frm.objSelectedBaseData
                                       End Sub)
        Assert.Equal(judge, CType(selected, JudgeData).intJudgeCode)
        Assert.Equal({judge}, CType(opener.lstBaseData, SerializableList(Of JudgeData)).Select(Function(j) j.intJudgeCode.Value))
    End Sub

    ''' <summary>
    ''' Adds a row through the screen (its name in nameField, the other fields as Save takes them), refuses the same
    ''' row again ("-1000", shown as Dalvatra.Exists) and a row without its name (before the database), renames the
    ''' row and deletes it; names gives the names the database holds for the screen's rows.
    ''' </summary>
    Private Shared Sub AddEditDelete(frm As Form, names As Func(Of List(Of String)), nameField As String, name As String, ParamArray fields As String())
        Dim all = {nameField, name}.Concat(fields).ToArray()
        Save(frm, "btnAdd", all)
        Assert.Contains(name, names())
        Assert.Contains(name, GridTexts(frm).Select(Function(t) t.Trim))

        TestDb.ShownMessages.Clear()
        Save(frm, "btnAdd", all)
        Assert.Equal(Dalvatra.Exists, TestDb.ShownMessages.Single())
        Assert.Single(names().Where(Function(n) n = name))
        ClickOn(frm, "btnCancle")
        TestDb.ShownMessages.Clear()
        Save(frm, "btnAdd", {nameField, ""}.Concat(fields).ToArray())
        Assert.Equal(Dalvatra.RequiredField, TestDb.ShownMessages.Single())
        ClickOn(frm, "btnCancle")

        SelectRow(frm, name)
        Save(frm, "btnUpdate", nameField, name & "b")
        Assert.Contains(name & "b", names())
        Assert.DoesNotContain(name, names())

        SelectRow(frm, name & "b")
        ClickOn(frm, "btnDelete")
        Assert.DoesNotContain(name & "b", names())
        Assert.DoesNotContain(name & "b", GridTexts(frm).Select(Function(t) t.Trim))
    End Sub

    <Fact>
    Public Sub ALocationIsAddedEditedAndDeletedThroughItsScreen()
        Dim name = TestDb.Unique("Loc")
        Dim frm = Open(Of frmCLocations)()
        Save(frm, "btnAdd", "txtName", name)
        Dim row = CLocationCls.Sql_Clocation_Trans(New CLocationData With {.strOpr = "Select"}).Single(Function(l) l.strCLocationName = name)
        Assert.Equal(1L, row.intActive.Value)
        SelectRow(frm, name)
        Save(frm, "btnUpdate", "chkActive", "0")
        Assert.Equal(0L, CLocationCls.Sql_Clocation_Trans(New CLocationData With {.strOpr = "Select", .intCLocationCode = row.intCLocationCode}).Single().intActive.Value)

        AddEditDelete(frm, Function() CLocationCls.Sql_Clocation_Trans(New CLocationData With {.strOpr = "Select"}).Select(Function(l) l.strCLocationName).ToList(), "txtName", TestDb.Unique("Loc"))
        Assert.Contains(Dalvatra.ConfirmDelete, TestDb.ShownMessages)
    End Sub

    <Fact>
    Public Sub ADegreeAndACaseTypeAreAddedEditedAndDeletedThroughTheirScreens()
        AddEditDelete(Open(Of frmRegBook)(), Function() RegistryBookCls.Sql_RegBook_Trans(New RegistryData With {.strOpr = "Select"}).Select(Function(r) r.strRegistryBookName).ToList(), "txtName", TestDb.Unique("Deg"))
        AddEditDelete(Open(Of frmCaseType)(), Function() CaseTypeCls.Sql_CaseType_GetAll().Select(Function(r) r.strCaseTypeName).ToList(), "txtName", TestDb.Unique("CType"))
    End Sub

    <Fact>
    Public Sub ACaseStatusIsSavedWithItsClosedAndWonFlags()
        Dim name = TestDb.Unique("Stat")
        Dim read = Function() CaseStatusCls.Sql_CaseStatus_Trans(New CaseStatusData With {.strOpr = "Select"}).ToList()
        Dim frm = Open(Of frmCaseStatus)()
        AddEditDelete(frm, Function() read().Select(Function(r) r.strCaseStatusName).ToList(), "txtName", name, "chkCaseClosed", "1", "chkCaseWinLose", "1")
        Save(frm, "btnAdd", "txtName", name, "chkCaseClosed", "1", "chkCaseWinLose", "1")
        Dim row = read().Single(Function(r) r.strCaseStatusName = name)
        Assert.Equal({1L, 1L}, {row.intCaseClosed.Value, row.intCaseWinLose.Value})
        SelectRow(frm, name)
        Save(frm, "btnUpdate", "chkCaseWinLose", "0")
        Assert.Equal(0L, read().Single(Function(r) r.strCaseStatusName = name).intCaseWinLose.Value)
    End Sub

    <Fact>
    Public Sub ACaseStatusAddedFromTheMenuIsRecordedAsTheLoggedInUsers()
        Dim login = TestDb.Unique("clerk"), status = TestDb.Unique("Stat")
        UsersCls.Sql_Users_Trans(New UserData With {.strOpr = "Add", .strUserLogin = login, .strUserName = login, .strUserPassword = "pw",
            .intActive = 1, .intRoleCode = Globals.LoginType.NormalUser, .intGroupCode = 1, .intCreatedBy = 1, .intLastUpdatedBy = 1})
        TestDb.FromMenu(Of frmCaseStatus)(TestDb.OpenMainWindow(login, "pw"), "tsmCaseStatus", Sub(frm) Save(frm, "btnAdd", "txtName", status))
        Assert.Equal(login, CaseStatusCls.Sql_CaseStatus_Trans(New CaseStatusData With {.strOpr = "Select"}).Single(Function(r) r.strCaseStatusName = status).strLastUpdatedBy)
    End Sub

    <Fact>
    Public Sub ACourtTypeIsFiledUnderTheDegreeChosenInItsFilter()
        Dim degree = RegistryBookCls.Sql_RegBook_Trans(New RegistryData With {.strOpr = "Add", .strRegistryBookName = TestDb.Unique("Deg"), .intActive = 1, .intCreatedBy = 1})(0).intRegistryBookCode.Value
        Dim read = Function() CTypeCls.Sql_Ctype_Trans(New CourtTypeData With {.strOpr = "Select", .intRegBookCode = degree}).Select(Function(r) r.strCourtTypeName).ToList()
        Dim frm = Show(New frmCType With {.intRegBook = degree})
        AddEditDelete(frm, read, "txtName", TestDb.Unique("Court"), "txtNoOfAppearance", "3")

        TestDb.ShownMessages.Clear()
        TestDb.Find(Of ctrComboBox)(frm, "cboRegBook").SelectedValue = -1
        Save(frm, "btnAdd", "txtName", TestDb.Unique("Court"))
        Assert.Equal(Dalvatra.RequiredField, TestDb.ShownMessages.Single())
    End Sub

    <Fact>
    Public Sub ASubjectIsFiledUnderTheCourtTypeChosenInItsFilter()
        Dim court = NewCourtType(1)
        Dim read = Function() CaseClassCls.Sql_Trans(New CaseClassData With {.strOpr = "Select", .intCourtCode = court}).Select(Function(r) r.strCaseClassName).ToList()
        AddEditDelete(Show(New frmCaseClass With {.intCourtType = court}), read, "txtName", TestDb.Unique("Subj"))
    End Sub

    <Fact>
    Public Sub AJudgeIsFiledUnderTheCourtAndLocationOfTheFilters()
        Dim court = NewCourtType(1), location = NewLocation()
        Dim read = Function() JudgeCls.Sql_Judge_Trans(New JudgeData With {.strOpr = "Select", .intJudgeCourt = court, .intJudgeLocation = location}).Select(Function(j) j.strFullName.Trim).ToList()
        Dim frm = Show(New frmJudges With {.intCourtID = court, .intLocationID = location})
        AddEditDelete(frm, read, "txtFirstName", TestDb.Unique("J"))
        Assert.Empty(GridTexts(frm))
    End Sub

    <Fact>
    Public Sub APanelIsSavedWithItsJudgeAsChiefAndRefusedWithoutJudges()
        Dim court = NewCourtType(1), location = NewLocation()
        Dim judge = NewJudge(court, location)
        Dim panels = Function() AppearanceJudgesCls.Sql_Appearance_Trans(New AppearanceData With {.strOpr = "Select", .intAppearanceCourtCode = court, .intAppearanceLocationCode = location}).ToList()
        Dim frm = Show(New frmAppearance With {.intCourtID = court, .intLocationID = location})
        Dim name = TestDb.Unique("Panel")

        TestDb.ShownMessages.Clear()
        Save(frm, "btnAdd", "txtName", name)
        Assert.Equal(Dalvatra.NoJudgesSelected, TestDb.ShownMessages.Single())
        Dim all = TestDb.Find(Of ListBox)(frm, "lsbAlljudges")
        all.SelectedIndex = all.Items.Cast(Of JudgeData)().ToList().FindIndex(Function(j) j.intJudgeCode = judge)
        ClickOn(frm, "btnAssignJudge2")
        ClickOn(frm, "btnSave")
        Dim panel = panels().Single(Function(p) p.strAppearanceName = name)
        Dim link = AppearanceJudgesCls.Sql_GetAppearanceJudges(New AppearanceJudgesData With {.intAppearanceCourtCode = court, .intAppearanceLocationCode = location}).Single()
        Assert.Equal({panel.intAppearanceCode, judge, 1L}, {link.intAppearanceCode, link.intJudgeCode, link.intJudgeChief})

        SelectRow(frm, name)
        Assert.Equal(judge, TestDb.Find(Of ListBox)(frm, "lsbAssignedJudges").Items.Cast(Of JudgeData)().Single().intJudgeCode)
        Save(frm, "btnUpdate", "txtName", name & "b")
        Assert.Equal(name & "b", panels().Single().strAppearanceName)
        SelectRow(frm, name & "b")
        ClickOn(frm, "btnDelete")
        Assert.Empty(panels())
        Assert.Empty(AppearanceJudgesCls.Sql_GetAppearanceJudges(New AppearanceJudgesData With {.intAppearanceCourtCode = court, .intAppearanceLocationCode = location}))
    End Sub

    <Fact>
    Public Sub TickingChiefOnASecondJudgeOfAPanelNamesTheChiefItHasAndKeepsIt()
        Dim court = NewCourtType(2), location = NewLocation()
        Dim chief = NewJudge(court, location), second = NewJudge(court, location)
        Dim name = TestDb.Unique("Panel")
        Dim panel = AppearanceJudgesCls.Sql_Appearance_Trans(New AppearanceData With {.strOpr = "Add", .strAppearanceName = name,
            .intAppearanceCourtCode = court, .intAppearanceLocationCode = location, .intActive = 1, .intCreatedBy = 1})(0).intAppearanceCode
        For Each judge In {chief, second}
            Assert.Equal(1, AppearanceJudgesCls.Sql_AppearanceJudges_Trans(New JudgeData With {.strOpr = "Add", .intAppearanceCode = panel, .intJudgeCourt = court,
                .intJudgeLocation = location, .intJudgeCode = judge, .intJudgeChief = If(judge = chief, 1, 0)}))
        Next
        Dim frm = Show(New frmAppearance With {.intCourtID = court, .intLocationID = location})
        SelectRow(frm, name)
        Dim judges = TestDb.Member(Of ctrJudgesAssign)(frm, "CtrJudgesAssign1").lstAssginedjudgesData
        TestDb.Find(Of ListBox)(frm, "lsbAssignedJudges").SelectedIndex = judges.FindIndex(Function(j) j.intJudgeCode = second)
        TestDb.ShownMessages.Clear()
        ClickOn(frm, "chkPanelchief")
        Assert.Equal(judges.Single(Function(j) j.intJudgeCode = chief).strFullName & " " & Dalvatra.ChiefExists, TestDb.ShownMessages.Single())
        Assert.Equal({chief}, judges.Where(Function(j) j.intJudgeChief.GetValueOrDefault = 1).Select(Function(j) j.intJudgeCode.Value))
        Assert.False(TestDb.Find(Of CheckBox)(frm, "chkPanelchief").Checked)
    End Sub

    <Fact>
    Public Sub ACaseTypesCustomFieldIsEditedOnItsScreenAndShownOnACaseOfThatType()
        Dim typeName = TestDb.Unique("Type")
        Save(Open(Of frmCaseType)(), "btnAdd", "txtName", typeName)
        Dim typeCode = CaseTypeCls.Sql_CaseType_GetAll().Single(Function(t) t.strCaseTypeName = typeName).intCaseTypeCode.Value
        Dim fields = Function() Ctype_CustomFieldCls.Sql_Ctype_CustomField_Trans(New CaseType_CustomField_Data With {.strOpr = "Select", .intCaseTypeCode = typeCode}).Select(Function(f) f.strTheName).ToList()
        Dim frm = Open(Of frmCustomCType)()
        TestDb.Find(Of ctrComboBox)(frm, "cboCaseType").SelectedValue = typeCode
        AddEditDelete(frm, fields, "txtName", TestDb.Unique("Fld"), "chkIsSearchable", "1")
        Dim field = TestDb.Unique("Fld")
        Save(frm, "btnAdd", "txtName", field)

        ' a case of that type, loaded as the case screen loads it (CaseService.GetCase) into its custom-fields tab
        Dim serial = New Random().Next(100000, 999999)
        Dim code = CaseCls.Insert(New CaseData With {.intLocation = 1, .intCourtType = 1, .intSerial = serial, .intYear = 2026, .dtmCaseDate = Date.Today,
            .intCaseStatusCode = 5, .intCaseTypeCode = typeCode, .intCreatedBy = 1, .intLastUpdatedBy = 1})(0).intCaseCode
        Dim lstCase As New SerializableList(Of CaseData), lstBuild As New SerializableList(Of CaseType_CustomField_Data), lstValues As New SerializableList(Of Case_CustomField_Data)
        CaseService.GetCase(New CaseData With {.intCaseCode = code, .loginLUserID = 1}, lstCase, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, lstBuild, lstValues, Nothing, Nothing)
        Dim tab = TestDb.Member(Of ctrCustomField)(Show(New frmCase With {.enmFormType = frmCase.FormType.Add}), "CtrCustomField1")
        tab.intCaseCode = code
        tab.intCaseTypeCode = typeCode
        tab.Bind(lstValues, lstBuild)
        Dim grid = tab.Controls.OfType(Of DataGridView)().Single()
        Assert.Equal({field}, grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)))
        grid.Rows(0).Cells(1).Value = "value"
        Dim value = Assert.Single(tab.lstCase_CustomField_Data)
        Assert.Equal({"value", field}, {value.strTheValue, value.strTheName})
    End Sub

    Private Shared Function NewJudge(court As Long, location As Long) As Long
        Return JudgeCls.Sql_Judge_Trans(New JudgeData With {.strOpr = "Add", .strFirstName = TestDb.Unique("J"), .intJudgeCourt = court, .intJudgeLocation = location,
            .intActive = 1, .intCreatedBy = 1})(0).intJudgeCode.Value
    End Function

    Private Shared Function Show(Of F As Form)(frm As F) As F
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>A court type under a new degree, with judges per panel.</summary>
    Private Shared Function NewCourtType(judgesPerPanel As Long) As Long
        Dim degree = RegistryBookCls.Sql_RegBook_Trans(New RegistryData With {.strOpr = "Add", .strRegistryBookName = TestDb.Unique("Deg"), .intActive = 1, .intCreatedBy = 1})(0).intRegistryBookCode
        Return CTypeCls.Sql_Ctype_Trans(New CourtTypeData With {.strOpr = "Add", .intRegBookCode = degree, .strCourtTypeName = TestDb.Unique("Court"),
            .intNoOfAppearance = judgesPerPanel, .intActive = 1, .intCreatedBy = 1})(0).intCourtTypeCode.Value
    End Function

    Private Shared Function NewLocation() As Long
        Return CLocationCls.Sql_Clocation_Trans(New CLocationData With {.strOpr = "Add", .strCLocationName = TestDb.Unique("Loc"), .intActive = 1, .intCreatedBy = 1})(0).intCLocationCode.Value
    End Function

    ''' <summary>A case screen with a new case of that court and location fetched by its number (the program's question answered Yes), as a user does.</summary>
    Private Shared Function NewCaseScreen(court As Long, location As Long) As frmCase
        Dim cs = Show(New frmCase With {.enmFormType = frmCase.FormType.Add})
        Dim no = TestDb.Member(Of CaseSRH)(cs, "ctrCaseNoCreate")
        TestDb.Find(Of ctrComboBox)(no, "cboCourtType").SelectedValue = court
        TestDb.Find(Of ctrComboBox)(no, "cboCity").SelectedValue = location
        TestDb.Find(Of Control)(no, "txtSerial").Text = CStr(New Random().Next(100000, 999999))
        TestDb.Find(Of Control)(no, "txtYear").Text = "2026"
        For i = 1 To 30
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Next
        TestDb.Click(TestDb.Member(Of Control)(cs, "btnGetCase"))
        Return cs
    End Function

    <Fact>
    Public Sub AStatusLocationAndJudgeAddedFromTheMenuAreOfferedByTheCaseScreensCombosAndPanels()
        Dim dash = TestDb.OpenMainWindow()
        Dim court = NewCourtType(1), location = TestDb.Unique("Loc"), judge = TestDb.Unique("J"), status = TestDb.Unique("Stat"), panel = TestDb.Unique("Panel")
        Dim locationCode As Long
        Dim fill As Action(Of Form) = Sub(frm)
                                                 If TypeOf frm Is frmCLocations Then Save(frm, "btnAdd", "txtName", location)
                                                 If TypeOf frm Is frmCaseStatus Then Save(frm, "btnAdd", "txtName", status)
                                                 If TypeOf frm Is frmCLocations Then locationCode = CLocationCls.Sql_Clocation_Trans(New CLocationData With {.strOpr = "Select"}).Single(Function(l) l.strCLocationName = location).intCLocationCode.Value
                                                 If TypeOf frm Is frmJudges OrElse TypeOf frm Is frmAppearance Then
                                                     TestDb.Find(Of ctrComboBox)(frm, "cboCourtType").SelectedValue = court
                                                     TestDb.Find(Of ctrComboBox)(frm, "cboLocation").SelectedValue = locationCode
                                                 End If
                                                 If TypeOf frm Is frmJudges Then Save(frm, "btnAdd", "txtFirstName", judge)
                                                 If TypeOf frm Is frmAppearance Then
                                                     ClickOn(frm, "btnAdd")
                                                     Dim all = TestDb.Find(Of ListBox)(frm, "lsbAlljudges")
                                                     all.SelectedIndex = all.Items.Cast(Of JudgeData)().ToList().FindIndex(Function(j) j.strFullName.Trim = judge)
                                                     ClickOn(frm, "btnAssignJudge2")
                                                     TestDb.Find(Of Control)(frm, "txtName").Text = panel
                                                     ClickOn(frm, "btnSave")
                                                 End If
                                             End Sub
        TestDb.FromMenu(Of frmCLocations)(dash, "tsmLocations", fill)
        TestDb.FromMenu(Of frmCaseStatus)(dash, "tsmCaseStatus", fill)
        TestDb.FromMenu(Of frmJudges)(dash, "tsmJudges", fill)
        TestDb.FromMenu(Of frmAppearance)(dash, "tsmJury", fill)

        Dim cs = NewCaseScreen(court, locationCode)
        Dim city = TestDb.Find(Of ctrComboBox)(TestDb.Member(Of CaseSRH)(cs, "ctrCaseNoCreate"), "cboCity")
        Assert.Contains(location, CType(city.DataSource, IEnumerable).Cast(Of LookupData)().Select(Function(l) l.strLookupText))
        Assert.Contains(status, CType(TestDb.Member(Of ctrComboBox)(cs, "cboCaseStatus").DataSource, IEnumerable).Cast(Of LookupData)().Select(Function(l) l.strLookupText))
        Dim panels = TestDb.Member(Of ctrPanelAssign)(cs, "CtrPanelAssign2")
        Dim lsbPanels = TestDb.Find(Of ListBox)(panels, "lsbAlljudges")
        lsbPanels.SelectedIndex = lsbPanels.Items.Cast(Of AppearanceData)().ToList().FindIndex(Function(a) a.strAppearanceName = panel)
        ClickOn(panels, "btnAssignJudge")
        Assert.Equal({judge & " - رئيس "}, panels.lstJudgeAssignedData.Select(Function(j) j.strFullName))
    End Sub

    <Fact>
    Public Sub ASubjectSavedUnderACourtTypeIsListedOnTheSubjectsTabOfACaseOfThatCourt()
        Dim court = NewCourtType(1), location = NewLocation()
        Dim judge = NewJudge(court, location)
        Dim panel = AppearanceJudgesCls.Sql_Appearance_Trans(New AppearanceData With {.strOpr = "Add", .strAppearanceName = TestDb.Unique("Panel"),
            .intAppearanceCourtCode = court, .intAppearanceLocationCode = location, .intActive = 1, .intCreatedBy = 1})(0).intAppearanceCode
        AppearanceJudgesCls.Sql_AppearanceJudges_Trans(New JudgeData With {.strOpr = "Add", .intAppearanceCode = panel, .intJudgeCourt = court,
            .intJudgeLocation = location, .intJudgeCode = judge, .intJudgeChief = 1})
        Dim subject = TestDb.Unique("Subj")
        Save(Show(New frmCaseClass With {.intCourtType = court}), "btnAdd", "txtName", subject)

        Dim cs = NewCaseScreen(court, location)
        Dim all = TestDb.Find(Of ListBox)(TestDb.Member(Of ctrCaseClassAssign)(cs, "CtrCaseClassAssign1"), "lsbAllClasses")
        Assert.Equal({subject}, all.Items.Cast(Of CaseClassData)().Select(Function(c) c.strCaseClassName))
    End Sub

    <Fact>
    Public Sub ASubjectAssignedOnTheSubjectsTabOfACaseLeavesTheSubjectsOffered()
        Dim court = NewCourtType(1), location = NewLocation()
        Dim panel = AppearanceJudgesCls.Sql_Appearance_Trans(New AppearanceData With {.strOpr = "Add", .strAppearanceName = TestDb.Unique("Panel"),
            .intAppearanceCourtCode = court, .intAppearanceLocationCode = location, .intActive = 1, .intCreatedBy = 1})(0).intAppearanceCode
        AppearanceJudgesCls.Sql_AppearanceJudges_Trans(New JudgeData With {.strOpr = "Add", .intAppearanceCode = panel, .intJudgeCourt = court,
            .intJudgeLocation = location, .intJudgeCode = NewJudge(court, location), .intJudgeChief = 1})
        Dim subject = TestDb.Unique("Subj"), other = TestDb.Unique("Subj")
        Dim classes = Show(New frmCaseClass With {.intCourtType = court})
        Save(classes, "btnAdd", "txtName", subject)
        Save(classes, "btnAdd", "txtName", other)

        Dim subjects = TestDb.Member(Of ctrCaseClassAssign)(NewCaseScreen(court, location), "CtrCaseClassAssign1")
        Dim all = TestDb.Find(Of ListBox)(subjects, "lsbAllClasses")
        all.SelectedIndex = all.Items.Cast(Of CaseClassData)().ToList().FindIndex(Function(c) c.strCaseClassName = subject)
        ClickOn(subjects, "btnAssignJudge")
        Assert.Equal({subject}, subjects.lstAssginedClassData.Select(Function(c) c.strCaseClassName))
        Assert.Equal({other}, all.Items.Cast(Of CaseClassData)().Select(Function(c) c.strCaseClassName))
    End Sub
End Class
