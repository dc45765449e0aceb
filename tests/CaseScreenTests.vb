Imports Common
Imports DAL
Imports NorreNor
Imports Xunit

''' <summary>
''' The case screen from the main window: a new case (the cases page's new-case button, through frmPBar) is
''' created by its number, given its parties, panel, a note, a hearing and an invoice from its money summary,
''' saved and opened again from the cases page's search; its status history; the case deleted and unlinked
''' through their screens; and the rules these rest on.
''' </summary>
<Collection("CaseService globals")>
Public Class CaseScreenTests
    Inherits ScreenTest

    ''' <summary>Court settings of one test: a location and court type with a panel of one judge, a party type, a case type, a status.</summary>
    Private Class Court
        Public Location, CourtType, Panel, Judge, PartyType, CaseType, Status As Long
    End Class

    Public Sub New()
        GlobalCls.IsOpenCase = False
    End Sub

    Public Overrides Sub Dispose()
        MyBase.Dispose()
        GlobalCls.IsOpenCase = False
    End Sub

    Private Shared Function NewCourt() As Court
        Dim c As New Court
        c.Location = CLocationCls.Sql_Clocation_Trans(New CLocationData With {.strOpr = "Add", .strCLocationName = TestDb.Unique("Loc"), .intActive = 1, .intCreatedBy = 1})(0).intCLocationCode.Value
        c.CourtType = CTypeCls.Sql_Ctype_Trans(New CourtTypeData With {.strOpr = "Add", .strCourtTypeName = TestDb.Unique("Court"), .intActive = 1, .intCreatedBy = 1})(0).intCourtTypeCode.Value
        c.Panel = AppearanceJudgesCls.Sql_Appearance_Trans(New AppearanceData With {.strOpr = "Add", .strAppearanceName = TestDb.Unique("Panel"),
            .intAppearanceCourtCode = c.CourtType, .intAppearanceLocationCode = c.Location, .intActive = 1, .intCreatedBy = 1})(0).intAppearanceCode.Value
        c.Judge = JudgeCls.Sql_Judge_Trans(New JudgeData With {.strOpr = "Add", .strFirstName = "J", .strFamilyName = TestDb.Unique("Judge"),
            .intJudgeCourt = c.CourtType, .intJudgeLocation = c.Location, .intActive = 1, .intCreatedBy = 1})(0).intJudgeCode.Value
        AppearanceJudgesCls.Sql_AppearanceJudges_Trans(New JudgeData With {.strOpr = "Add", .intAppearanceCode = c.Panel, .intJudgeCourt = c.CourtType,
            .intJudgeLocation = c.Location, .intJudgeCode = c.Judge, .intJudgeChief = 1})
        c.PartyType = PartTypeCls.Sql_PartyType_Trans(New PartyTypeData With {.strOpr = "Add", .strP_Type_Name = TestDb.Unique("PType"),
            .intCourtTypeCode = c.CourtType, .intActive = 1, .intCreatedBy = 1})(0).intP_Type_Code.Value
        Dim typeName = TestDb.Unique("CType")
        CaseTypeCls.Sql_CaseType_Trans(New CaseTypeData With {.strOpr = "Add", .strCaseTypeName = typeName, .intActive = 1, .intCreatedBy = 1})
        c.CaseType = CaseTypeCls.Sql_CaseType_GetAll().Single(Function(t) t.strCaseTypeName = typeName).intCaseTypeCode.Value
        c.Status = CaseStatusCls.Sql_CaseStatus_Trans(New CaseStatusData With {.strOpr = "Add", .strCaseStatusName = TestDb.Unique("St"),
            .intCaseClosed = 0, .intCaseWinLose = 0, .intCreatedBy = 1, .intLastUpdatedBy = 1})(0).intCaseStatusCode.Value
        Return c
    End Function

    ''' <summary>A case of that court saved as the case screen leaves it (type, status 5, its panel's judge).</summary>
    Private Shared Function NewCase(c As Court, serial As Long, Optional relatedTo As Long? = Nothing, Optional value As String = Nothing) As Long
        Dim code = CaseCls.Insert(New CaseData With {.intLocation = c.Location, .intCourtType = c.CourtType, .intSerial = serial, .intYear = 2026,
            .dtmCaseDate = Date.Today, .intCaseStatusCode = 5, .intCaseTypeCode = c.CaseType, .intCreatedBy = 1, .intLastUpdatedBy = 1,
            .intRelatedCaseID = relatedTo, .strCaseValue = value})(0).intCaseCode.Value
        CaseCls.Sql_Appearance_Trans(New JudgeData With {.strOpr = "Add", .intCaseCode = code, .intAppearanceCode = c.Panel, .intJudgeCode = c.Judge, .intJudgeChief = 1})
        Return code
    End Function

    Private Shared Function NewParticipant(name As String) As ParticipantData
        Dim p = ParticipantCls.Sql_Party_Trans(New ParticipantData With {.strOpr = "Add", .strFirstName = name, .strFamilyName = "Party",
            .intActive = 1, .intCreatedBy = 1, .intLastUpdatedBy = 1})(0)
        p.strFullName = name & " Party"
        Return p
    End Function

    Private Shared Function NewSerial() As Long
        Return (Guid.NewGuid().GetHashCode() And &HFFFFFF) + 1
    End Function

    ''' <summary>Lets the program's message loop run for a while (timers, awaited calls).</summary>
    Private Shared Sub Pump(Optional ms As Integer = 600)
        Dim until = Date.Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop While Date.Now < until
    End Sub

    ''' <summary>The new-case button of the main window's cases page opens the case screen (through frmPBar).</summary>
    Private Shared Function OpenCaseScreen(dash As MajorDashBoard) As frmCase
        TestDb.Click(TestDb.Member(Of Control)(dash, "btn_Cases_Case_AddCase"))
        For i = 1 To 100
            Dim frm = Application.OpenForms.OfType(Of frmCase)().FirstOrDefault()
            If frm IsNot Nothing Then Pump(300) : Return frm
            Pump(50)
        Next
        Throw New Xunit.Sdk.XunitException("the case screen did not open")
    End Function

    ''' <summary>Types the case number into the screen's number part and clicks its fetch (or search) button.</summary>
    Private Shared Sub GetCase(frm As Form, c As Court, serial As Long, Optional year As String = "2026", Optional button As String = "btnGetCase")
        Dim no = TestDb.Member(Of CaseSRH)(frm, "ctrCaseNoCreate")
        TestDb.Find(Of ctrComboBox)(no, "cboCourtType").SelectedValue = c.CourtType
        TestDb.Find(Of ctrComboBox)(no, "cboCity").SelectedValue = c.Location
        TestDb.Find(Of Control)(no, "txtSerial").Text = CStr(serial)
        TestDb.Find(Of Control)(no, "txtYear").Text = year
        Pump()
        TestDb.Click(TestDb.Member(Of Control)(frm, button))
        Pump(300)
    End Sub

    Private Shared Sub AddParty(parties As ctrCaseParties, p As ParticipantData, c As Court, side As Long)
        TestDb.WhenShown(Of frmParticipants)(Sub(f) f.objSelectedBaseData = p)
        TestDb.Click(TestDb.Find(Of ctrScreenOpener)(parties, "CtrScreenOpener1").btnOpen)
        TestDb.Find(Of ctrComboBox)(parties, "cboPartyType").SelectedValue = c.PartyType
        TestDb.Find(Of ctrComboBox)(parties, "cboPartySide").SelectedValue = side
        TestDb.Click(TestDb.Find(Of Control)(parties, "btnAddParty"))
    End Sub

    Private Shared Function CaseOf(c As Court, serial As Long) As CaseData
        Return CaseCls.CheckcaseIsExists(New CaseData With {.intCourtType = c.CourtType, .intLocation = c.Location, .intSerial = serial,
            .intYear = 2026, .loginLUserID = 1})(0)
    End Function

    <Fact>
    Public Sub ANewCaseWithPartiesHearingFeeAndNoteIsSavedReopenedGivenAStatusAndDeleted()
        Dim c = NewCourt()
        Dim client = NewParticipant(TestDb.Unique("Client")), other = NewParticipant(TestDb.Unique("Other"))
        Dim serial = NewSerial()
        Dim service = VoucherCls.Sql_Service_Trans(New ServiceData With {.strOpr = "Add", .intServiceCode = Globals.ServicesCategory.IncomeServices,
            .strServiceName = TestDb.Unique("Fee"), .intCalcutalte_Type = 1, .dblValue = 500, .intActive = 1, .intCreatedBy = 1}).Single().intSubCode.Value
        Dim dash = TestDb.OpenMainWindow()
        ' A licence with the money features (FIN 0), so the case screen shows its money summary.
        GlobalCls.objLicenseAndFearturs.FIN = 0

        ' A new case: its number, then (after the program's question) the case is created.
        Dim frm = OpenCaseScreen(dash)
        GetCase(frm, c, serial)
        Dim code = CaseOf(c, serial).intCaseCode.Value
        Assert.True(code > 0)
        Assert.Equal("اعادة إحضار", TestDb.Member(Of Control)(frm, "btnGetCase").Text)
        TestDb.Member(Of ctrComboBox)(frm, "cboCaseType").SelectedValue = c.CaseType
        Dim panel = TestDb.Member(Of ctrPanelAssign)(frm, "CtrPanelAssign2")
        Dim lsbPanels = TestDb.Find(Of ListBox)(panel, "lsbAlljudges")
        lsbPanels.SelectedValue = c.Panel
        TestDb.Click(TestDb.Find(Of Control)(panel, "btnAssignJudge"))
        TestDb.Click(TestDb.Member(Of Control)(frm, "btn_C_Party"))
        Assert.Equal(3, TestDb.Member(Of Bunifu.UI.WinForms.BunifuPages)(frm, "BunifuPages1").PageIndex)
        Dim parties = TestDb.Member(Of ctrCaseParties)(frm, "CtrCaseParties1")
        AddParty(parties, client, c, 1)
        AddParty(parties, other, c, 2)
        Dim notes = TestDb.Member(Of ctrNotes)(frm, "CtrNotes1")
        TestDb.Find(Of Control)(notes, "txtNoteType").Text = "عامة"
        TestDb.Find(Of Control)(notes, "txtNote").Text = "first note"
        TestDb.Click(TestDb.Find(Of Control)(notes, "btnAddNote"))
        TestDb.ShownMessages.Clear()
        TestDb.Click(TestDb.Member(Of Control)(frm, "btnSave"))
        Assert.Contains(Dalvatra.SaveSucessfully, TestDb.ShownMessages)

        ' A hearing through the "set hearing" screen the hearings page opens.
        TestDb.WhenShown(Of frmHearing)(Sub(h)
                                     TestDb.ClickIn(h, "CtrEditDeleteAdd1", "btnAdd")
                                     TestDb.Member(Of DateTimePicker)(h, "dtpFromDate").Value = Date.Today.AddDays(7)
                                     TestDb.Member(Of Control)(h, "txtHearingReason").Text = "first hearing"
                                     TestDb.ClickIn(h, "CtrSaveCancle1", "btnSave")
                                 End Sub)
        TestDb.ClickModal(TestDb.Member(Of Control)(frm, "btnaddHearing"))
        ' A fee: an invoice of the case from its money summary, billing the client the fee as its line.
        Dim summary = TestDb.Member(Of UC_ShowMoneySummary)(frm, "UC_ShowMoneySummary1")
        TestDb.WhenShown(Of frmVoucherMaster)(Sub(v)
                                                  Dim lookup = TestDb.Member(Of ctrUsersLookup)(v, "ctrPartyName")
                                                  TestDb.WhenShown(Of frmParticipants)(Sub(f)
                                                                                           f.objSelectedBaseData = client
                                                                                           f.objlstData = New SerializableList(Of ParticipantData) From {client}
                                                                                       End Sub)
                                                  TestDb.Click(TestDb.Find(Of ctrScreenOpener)(lookup, "CtrScreenOpener1").btnOpen)
                                                  TestDb.Click(TestDb.Member(Of Control)(v, "btnCreateInvoice"))
                                                  Dim lines = TestDb.Member(Of ctrVoucherDetail)(v, "CtrVoucherDetail1")
                                                  TestDb.Find(Of ctrComboBox)(lines, "cboService").SelectedValue = service
                                                  TestDb.Find(Of TextBox)(lines, "txtQuantity").Text = "1"
                                                  TestDb.Find(Of TextBox)(lines, "txtPrice").Text = "500"
                                                  TestDb.Click(TestDb.Find(Of Control)(lines, "btnAddLine"))
                                              End Sub)
        TestDb.ClickModal(TestDb.Find(Of Control)(summary, "btnAddAlert"))
        Assert.Equal("1", TestDb.Find(Of Control)(summary, "lblNoofINV").Text)
        frm.Close()
        Pump(100)
        Assert.True(frm.IsDisposed)

        ' Opened again from the cases page: its search, by its number, the row double-clicked. Everything saved is
        ' back; its status is changed through the status history, which then shows both.
        TestDb.WhenShown(Of frmSearchCases)(
            Sub(s)
                GetCase(s, c, serial, button:="btnSearch")
                TestDb.WhenShown(Of frmCase)(
                    Sub(f)
                        Pump(300)
                        Assert.Equal({client.intParticipantCode, other.intParticipantCode}.OrderBy(Function(x) x),
                                     TestDb.Member(Of ctrCaseParties)(f, "CtrCaseParties1").lstPartyData.Select(Function(p) p.intPartyCode).OrderBy(Function(x) x))
                        Assert.Equal("first note", Assert.Single(TestDb.Member(Of ctrNotes)(f, "CtrNotes1").lstNoteData).strNote)
                        Dim hearings = TestDb.Member(Of DataGridView)(f, "dgvExecutionMethod")
                        Assert.Equal("first hearing", CType(Assert.Single(hearings.Rows.Cast(Of DataGridViewRow)).DataBoundItem, HearingData).strHearingReason)
                        Assert.Equal(c.CaseType, CLng(TestDb.Member(Of ctrComboBox)(f, "cboCaseType").SelectedValue))
                        summary = TestDb.Member(Of UC_ShowMoneySummary)(f, "UC_ShowMoneySummary1")
                        Assert.Equal({"1", Globals.ConvertMoney_By_Culture(500)}, {TestDb.Find(Of Control)(summary, "lblNoofINV").Text, TestDb.Find(Of Control)(summary, "lblTotalValue").Text})
                        Dim history As Integer = 0
                        TestDb.WhenShown(Of frmCaseStatusProgresses)(
                            Sub(st)
                                TestDb.Member(Of ctrComboBox)(st, "cboCaseStatus").SelectedValue = c.Status
                                TestDb.ClickIn(st, "CtrEditDeleteAdd1", "btnAdd")
                                history = TestDb.Member(Of DataGridView)(st, "dgvExecutionMethod").Rows.Count
                                TestDb.ClickIn(st, "CtrEditDeleteAdd1", "btnSelect")
                            End Sub)
                        TestDb.Click(TestDb.Member(Of ctrScreenOpener)(f, "CtrOpnerStatus").btnOpen)
                        Assert.Equal(2, history)
                        Assert.Equal(c.Status, CLng(TestDb.Member(Of ctrComboBox)(f, "cboCaseStatus").SelectedValue))
                        TestDb.Click(TestDb.Member(Of Control)(f, "btnSave"))
                    End Sub)
                TestDb.DoubleClickRow(TestDb.Find(Of DataGridView)(s, "dgvExecutionMethod"), 0)
            End Sub)
        TestDb.ClickModal(TestDb.Find(Of Control)(dash, "btn_Case_Srh_All"))
        Assert.Equal(c.Status, CaseCls.GetCase(New CaseData With {.intCaseCode = code, .loginLUserID = 1})(0).intCaseStatusCode.Value)
        Assert.False(GlobalCls.IsOpenCase)

        ' Deleted through the main window's delete-case screen.
        TestDb.WhenShown(Of frmDeleteCase)(Sub(d)
                                        GetCase(d, c, serial)
                                        TestDb.ClickIn(d, "CtrSaveCancle1", "btnSave")
                                    End Sub)
        TestDb.ClickModal(TestDb.Member(Of Control)(dash, "btnDeleteMyCase"))
        Assert.Equal(-1L, CaseOf(c, serial).intCaseCode.Value)
    End Sub

    <Fact>
    Public Sub TheCaseNumberAndTheCaseTypeAreRequiredBeforeAnythingIsWritten()
        Dim c = NewCourt()
        Dim serial = NewSerial()
        Dim frm = OpenCaseScreen(TestDb.OpenMainWindow())

        GetCase(frm, c, serial, year:="")
        Assert.Contains(Dalvatra.RequiredField, TestDb.ShownMessages)
        Assert.Equal("إحضار", TestDb.Member(Of Control)(frm, "btnGetCase").Text)
        Assert.Equal(-1L, CaseOf(c, serial).intCaseCode.Value)

        GetCase(frm, c, serial)
        Dim code = CaseOf(c, serial).intCaseCode.Value
        Dim panel = TestDb.Member(Of ctrPanelAssign)(frm, "CtrPanelAssign2")
        TestDb.Find(Of ListBox)(panel, "lsbAlljudges").SelectedValue = c.Panel
        TestDb.Click(TestDb.Find(Of Control)(panel, "btnAssignJudge"))
        AddParty(TestDb.Member(Of ctrCaseParties)(frm, "CtrCaseParties1"), NewParticipant(TestDb.Unique("P")), c, 1)
        TestDb.ShownMessages.Clear()
        TestDb.Click(TestDb.Member(Of Control)(frm, "btnSave"))
        Assert.Equal({Dalvatra.CaseTypeMustBeChosen}, TestDb.ShownMessages)
        Assert.Empty(CaseCls.GetPartyByCaseID(code))
    End Sub

    <Fact>
    Public Sub APartyNeedsItsTypeAndSideIsOnTheCaseOnceAndARemovedPartyIsDeleted()
        Dim c = NewCourt()
        Dim serial = NewSerial()
        Dim code = NewCase(c, serial)
        Dim first = NewParticipant(TestDb.Unique("First")), second = NewParticipant(TestDb.Unique("Second"))
        CaseCls.Sql_Party_Trans(New PartyData With {.strOpr = "Add", .intCaseCode = code, .intPartyCode = first.intParticipantCode,
            .intPartyTypeCode = c.PartyType, .intPartySide = 1, .intCreatedBy = 1, .intLastUpdatedBy = 1})
        Dim frm = OpenCaseScreen(TestDb.OpenMainWindow())
        GetCase(frm, c, serial)
        Dim parties = TestDb.Member(Of ctrCaseParties)(frm, "CtrCaseParties1")
        Assert.Single(parties.lstPartyData)

        TestDb.WhenShown(Of frmParticipants)(Sub(f) f.objSelectedBaseData = second)
        TestDb.Click(TestDb.Find(Of ctrScreenOpener)(parties, "CtrScreenOpener1").btnOpen)
        TestDb.Click(TestDb.Find(Of Control)(parties, "btnAddParty"))
        AddParty(parties, first, c, 2)
        Assert.Equal({Dalvatra.RequiredField, Dalvatra.Exists}, TestDb.ShownMessages)
        Assert.Single(parties.lstPartyData)

        TestDb.ClickRow(TestDb.Find(Of DataGridView)(parties, "dgvParties"), 0)
        TestDb.Click(TestDb.Find(Of Control)(parties, "btnDeleteParty"))
        AddParty(parties, second, c, 2)
        TestDb.Click(TestDb.Member(Of Control)(frm, "btnSave"))
        Dim saved = Assert.Single(CaseCls.GetPartyByCaseID(code))
        Assert.Equal(second.intParticipantCode, saved.intPartyCode)
        Assert.Equal(2L, saved.intPartySide.Value)
    End Sub

    <Fact>
    Public Sub AHearingNeedsItsReasonAndIsEditedAndDeleted()
        Dim c = NewCourt()
        Dim serial = NewSerial()
        Dim code = NewCase(c, serial)
        Dim frm = OpenCaseScreen(TestDb.OpenMainWindow())
        GetCase(frm, c, serial)
        Dim reasons = Function() HearingCls.Sql_Hearing_GetByCaseCode(CInt(code), -1, Nothing, Nothing).Select(Function(h) h.strHearingReason).ToArray()

        TestDb.WhenShown(Of frmHearing)(Sub(h)
                                     TestDb.ClickIn(h, "CtrEditDeleteAdd1", "btnAdd")
                                     TestDb.ClickIn(h, "CtrSaveCancle1", "btnSave")
                                     Assert.Equal({Dalvatra.RequiredField}, TestDb.ShownMessages)
                                     TestDb.Member(Of Control)(h, "txtHearingReason").Text = "to be moved"
                                     TestDb.ClickIn(h, "CtrSaveCancle1", "btnSave")
                                     TestDb.ClickRow(TestDb.Member(Of DataGridView)(h, "dgvExecutionMethod"), 0)
                                     TestDb.ClickIn(h, "CtrEditDeleteAdd1", "btnUpdate")
                                     TestDb.Member(Of Control)(h, "txtHearingReason").Text = "moved"
                                     TestDb.ClickIn(h, "CtrSaveCancle1", "btnSave")
                                 End Sub)
        TestDb.ClickModal(TestDb.Member(Of Control)(frm, "btnAddHearingOpr"))
        Dim saved = Assert.Single(HearingCls.Sql_Hearing_GetByCaseCode(CInt(code), -1, Nothing, Nothing))
        Assert.Equal("moved", saved.strHearingReason)
        Assert.Equal(2L, saved.intHearingType.Value)
        Assert.Equal(1, TestDb.Member(Of DataGridView)(frm, "dgvExecutionMethod").Rows.Count)

        TestDb.WhenShown(Of frmHearing)(Sub(h)
                                     TestDb.ClickRow(TestDb.Member(Of DataGridView)(h, "dgvExecutionMethod"), 0)
                                     TestDb.AnswerYes = True
                                     TestDb.ClickIn(h, "CtrEditDeleteAdd1", "btnDelete")
                                 End Sub)
        TestDb.ClickModal(TestDb.Member(Of Control)(frm, "btnaddHearing"))
        Assert.Empty(reasons())
    End Sub

    <Fact>
    Public Sub ACaseIsUnlinkedThroughItsScreenAndAnUnknownNumberIsRefused()
        Dim c = NewCourt()
        Dim first = NewSerial(), second = NewSerial()
        Dim firstCode = NewCase(c, first)
        Dim secondCode = NewCase(c, second, relatedTo:=firstCode)
        Assert.NotNull(CaseCls.GetCase(New CaseData With {.intCaseCode = secondCode, .loginLUserID = 1})(0).intCaseGroupCode)
        Dim dash = TestDb.OpenMainWindow()

        TestDb.WhenShown(Of frmCaseUnlink)(Sub(u)
                                        GetCase(u, c, NewSerial())
                                        Assert.Equal({Dalvatra.NotExists}, TestDb.ShownMessages)
                                        GetCase(u, c, second)
                                        TestDb.AnswerYes = True
                                        TestDb.ClickIn(u, "CtrSaveCancle1", "btnSave")
                                    End Sub)
        TestDb.ClickModal(TestDb.Member(Of Control)(dash, "btnUnlickCase"))
        Assert.Null(CaseCls.GetCase(New CaseData With {.intCaseCode = secondCode, .loginLUserID = 1})(0).intCaseGroupCode)
        Assert.False(GlobalCls.IsOpenUnlinkCase)
    End Sub

    <Fact>
    Public Sub ARelatedCasesOrderIsSavedOnThatCaseAndItsValueIsItsOwn()
        Dim c = NewCourt()
        Dim first = NewSerial(), second = NewSerial()
        Dim firstCode = NewCase(c, first, value:="1000")
        Dim secondCode = NewCase(c, second, relatedTo:=firstCode, value:="2000")
        Dim frm = OpenCaseScreen(TestDb.OpenMainWindow())
        GetCase(frm, c, first)
        Dim related = TestDb.Member(Of ctrRelatedCases)(frm, "CtrRelatedCases1")
        Assert.Equal({"1000", "2000"}, related.lstRelatedCaseData.Select(Function(r) r.strCaseValue))

        Dim grid = TestDb.Find(Of DataGridView)(related, "dgvRelatedCases")
        grid.CurrentCell = grid.Rows(1).Cells(0)
        grid.BeginEdit(True)
        grid.EditingControl.Text = "1"
        grid.NotifyCurrentCellDirty(True)
        grid.EndEdit()
        TestDb.ShownMessages.Clear()
        TestDb.Click(TestDb.Member(Of Control)(frm, "btnSave"))
        Assert.Equal({secondCode, firstCode}, CaseCls.GetRelatedCases(New CaseData With {.intCaseCode = firstCode}).Select(Function(r) r.intCaseCode.Value))
    End Sub

    <Fact>
    Public Sub AFieldOfTheCaseTypeChosenOnTheCaseScreenIsSavedUnderThatType()
        Dim c = NewCourt()
        Dim serial = NewSerial()
        NewCase(c, serial)
        Dim typeName = TestDb.Unique("CType")
        CaseTypeCls.Sql_CaseType_Trans(New CaseTypeData With {.strOpr = "Add", .strCaseTypeName = typeName, .intActive = 1, .intCreatedBy = 1})
        Dim newType = CaseTypeCls.Sql_CaseType_GetAll().Single(Function(t) t.strCaseTypeName = typeName).intCaseTypeCode.Value
        Ctype_CustomFieldCls.Sql_Ctype_CustomField_Trans(New CaseType_CustomField_Data With {.strOpr = "Add", .intCaseTypeCode = newType,
            .strTheName = TestDb.Unique("Field"), .intTheType = 1, .IsSearchable = 0, .intLastUpdatedBy = 1})
        Dim frm = OpenCaseScreen(TestDb.OpenMainWindow())
        GetCase(frm, c, serial)
        ' The new type's question (its fields replace the old ones) answered Yes.
        TestDb.AnswerYes = True
        TestDb.Member(Of ctrComboBox)(frm, "cboCaseType").SelectedValue = newType
        TestDb.Member(Of ctrCustomField)(frm, "CtrCustomField1").Controls.OfType(Of DataGridView)().Single().Rows(0).Cells(1).Value = "value"
        TestDb.Click(TestDb.Member(Of Control)(frm, "btnSave"))

        Dim saved = Assert.Single(Ctype_CustomFieldCls.Sql_CustomField_Data_Get(New Case_CustomField_Data With {.intCaseCode = CaseOf(c, serial).intCaseCode}))
        Assert.Equal({"value", CStr(newType)}, {saved.strTheValue, CStr(saved.intCaseTypeCode)})
    End Sub

    <Fact>
    Public Sub AResultAndANoteAreSavedOnceTheNoteIsHisWhoSavedItAndTheResultShownAsTheCasesLast()
        Dim c = NewCourt()
        Dim serial = NewSerial()
        NewCase(c, serial)
        Dim login = TestDb.Unique("clerk")
        UsersCls.Sql_Users_Trans(New UserData With {.strOpr = "Add", .strUserLogin = login, .strUserName = login, .strUserPassword = "pw",
            .intActive = 1, .intRoleCode = Globals.LoginType.NormalUser, .intGroupCode = 1, .intCreatedBy = 1, .intLastUpdatedBy = 1})
        Dim frm = OpenCaseScreen(TestDb.OpenMainWindow(login, "pw"))
        GetCase(frm, c, serial)
        Dim notes = TestDb.Member(Of ctrNotes)(frm, "CtrNotes1")
        TestDb.Find(Of Control)(notes, "txtNote").Text = "clerk's note"
        TestDb.Click(TestDb.Find(Of Control)(notes, "btnAddNote"))
        Dim results = TestDb.Member(Of ctrCaseResults)(frm, "CtrCaseResults1")
        TestDb.Click(TestDb.Find(Of Control)(results, "btnAddResult"))
        Assert.Equal({Dalvatra.RequiredField}, TestDb.ShownMessages)
        TestDb.Find(Of Control)(results, "txtResultType").Text = "حكم ابتدائي"
        TestDb.Click(TestDb.Find(Of Control)(results, "btnAddResult"))
        TestDb.Click(TestDb.Member(Of Control)(frm, "btnSave"))
        TestDb.Click(TestDb.Member(Of Control)(frm, "btnSave"))
        Assert.Single(CaseCls.Sql_CaseResult_GetByCaseCode(CaseOf(c, serial).intCaseCode))
        Assert.Equal(login, Assert.Single(CaseCls.Sql_Note_GetByCaseCode(CaseOf(c, serial).intCaseCode)).strLastUpdatedBy)

        frm.Dispose()
        GlobalCls.IsOpenCase = False
        frm = OpenCaseScreen(Application.OpenForms.OfType(Of MajorDashBoard)().Single())
        GetCase(frm, c, serial)
        Assert.Equal("حكم ابتدائي", TestDb.Member(Of Control)(frm, "txtPrevCaseResult").Text)
    End Sub
End Class
