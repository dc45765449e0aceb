Imports Common
Imports DAL
Imports NorreNor
Imports Xunit

''' <summary>
''' The case screen from the main window: a new case (the cases page's new-case button, through frmPBar) is
''' created by its number, given its parties, panel, a note and a hearing, saved and opened again by its
''' number; its status history; the case deleted and unlinked through their screens; and the rules these
''' rest on.
''' </summary>
<Collection("CaseService globals")>
Public Class CaseScreenTests
    Implements IDisposable

    ''' <summary>Court settings of one test: a location and court type with a panel of one judge, a party type, a case type, a status.</summary>
    Private Class Court
        Public Location, CourtType, Panel, Judge, PartyType, CaseType, Status As Long
    End Class

    Public Sub New()
        TestDb.UseTestDatabase()
        TestDb.ShownMessages.Clear()
        GlobalCls.IsOpenCase = False
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The case screen refuses to close while a party or the panel is missing, so it is disposed.
        For Each frm In Application.OpenForms.Cast(Of Form)().Where(Function(f) TypeOf f Is frmCase OrElse TypeOf f Is MajorDashBoard).ToList()
            If TypeOf frm Is frmCase Then frm.Dispose() Else frm.Close()
        Next
        GlobalCls.IsOpenCase = False
        TestDb.UseTestDatabase()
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

    ''' <summary>A user's click on a grid row (the grid's CellMouseClick, as a mouse raises it).</summary>
    Private Shared Sub ClickRow(grid As DataGridView, row As Integer)
        grid.CurrentCell = grid.Rows(row).Cells(0)
        grid.Rows(row).Selected = True
        GetType(DataGridView).GetMethod("OnCellMouseClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(grid,
            {New DataGridViewCellMouseEventArgs(0, row, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))})
    End Sub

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

    ''' <summary>
    ''' Runs act on the next form of type T the program shows (a modal dialog opened by the click that follows),
    ''' then closes it if act left it open.
    ''' </summary>
    Private Shared Sub WhenShown(Of T As Form)(act As Action(Of T), Optional match As Func(Of T, Boolean) = Nothing)
        Dim tmr As New Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 Dim f = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible AndAlso (match Is Nothing OrElse match(x)))
                                 If f Is Nothing Then Return
                                 tmr.Stop()
                                 tmr.Dispose()
                                 act(f)
                                 If Not f.IsDisposed Then f.Close()
                             End Sub
        tmr.Start()
    End Sub

    ''' <summary>
    ''' Answers Yes to the next question whose text contains part. TestDb, which answers every box, waits
    ''' meanwhile, or the two would race for it.
    ''' </summary>
    Private Shared Sub AnswerYes(part As String)
        Dim answerer = CType(GetType(TestDb).GetField("answerer", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic).GetValue(Nothing), Timer)
        answerer.Stop()
        WhenShown(Of frmMessageBox)(Sub(m)
                                        TestDb.Click(m.Controls.Find("btnYes", True)(0))
                                        answerer.Start()
                                    End Sub, Function(m) m.Controls.Find("lblMessage", True)(0).Text.Contains(part))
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

    ''' <summary>Types the case number into the screen's number part and clicks its fetch button.</summary>
    Private Shared Sub GetCase(frm As Form, c As Court, serial As Long, Optional year As String = "2026")
        Dim no = TestDb.Member(Of CaseSRH)(frm, "ctrCaseNoCreate")
        TestDb.Find(Of ctrComboBox)(no, "cboCourtType").SelectedValue = c.CourtType
        TestDb.Find(Of ctrComboBox)(no, "cboCity").SelectedValue = c.Location
        TestDb.Find(Of Control)(no, "txtSerial").Text = CStr(serial)
        TestDb.Find(Of Control)(no, "txtYear").Text = year
        Pump()
        TestDb.Click(TestDb.Member(Of Control)(frm, "btnGetCase"))
        Pump(300)
    End Sub

    Private Shared Sub AddParty(parties As ctrCaseParties, p As ParticipantData, c As Court, side As Long)
        WhenShown(Of frmParticipants)(Sub(f) f.objSelectedBaseData = p)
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
        Dim dash = TestDb.OpenMainWindow()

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
        WhenShown(Of frmHearing)(Sub(h)
                                     TestDb.Click(TestDb.Find(Of Control)(TestDb.Member(Of Control)(h, "CtrEditDeleteAdd1"), "btnAdd"))
                                     TestDb.Member(Of DateTimePicker)(h, "dtpFromDate").Value = Date.Today.AddDays(7)
                                     TestDb.Member(Of Control)(h, "txtHearingReason").Text = "first hearing"
                                     TestDb.Click(TestDb.Find(Of Control)(TestDb.Member(Of Control)(h, "CtrSaveCancle1"), "btnSave"))
                                 End Sub)
        TestDb.Click(TestDb.Member(Of Control)(frm, "btnaddHearing"))
        ' A fee on the case's fees tab (as the case money screen holds it).
        Using fees As New ctrCaseFEE With {.intCaseCode = code}
            fees.InitiateExpens()
            TestDb.Click(fees.Controls.Find("btnAdd", True)(0))
            fees.lstCaseFinFees(0).strName = "agreed fee"
            fees.lstCaseFinFees(0).dblValue = 500
            TestDb.Click(fees.Controls.Find("btnSave", True)(0))
        End Using
        frm.Close()
        Pump(100)
        Assert.True(frm.IsDisposed)

        ' Opened again by its number: everything saved is back.
        frm = OpenCaseScreen(dash)
        GetCase(frm, c, serial)
        parties = TestDb.Member(Of ctrCaseParties)(frm, "CtrCaseParties1")
        Assert.Equal({client.intParticipantCode, other.intParticipantCode}.OrderBy(Function(x) x), parties.lstPartyData.Select(Function(p) p.intPartyCode).OrderBy(Function(x) x))
        Assert.Equal("first note", Assert.Single(TestDb.Member(Of ctrNotes)(frm, "CtrNotes1").lstNoteData).strNote)
        Dim hearings = TestDb.Member(Of DataGridView)(frm, "dgvExecutionMethod")
        Assert.Equal("first hearing", CType(hearings.Rows(0).DataBoundItem, HearingData).strHearingReason)
        Assert.Equal(1, hearings.Rows.Count)
        Assert.Equal(c.CaseType, CLng(TestDb.Member(Of ctrComboBox)(frm, "cboCaseType").SelectedValue))
        Using fees As New ctrCaseFEE With {.intCaseCode = code}
            fees.InitiateExpens()
            Assert.Equal(500.0, fees.TotalFees.Value)
        End Using

        ' Its status changed through the status history, which then shows both.
        Dim history As Integer = 0
        WhenShown(Of frmCaseStatusProgresses)(Sub(s)
                                                  TestDb.Member(Of ctrComboBox)(s, "cboCaseStatus").SelectedValue = c.Status
                                                  TestDb.Click(TestDb.Find(Of Control)(TestDb.Member(Of Control)(s, "CtrEditDeleteAdd1"), "btnAdd"))
                                                  history = TestDb.Member(Of DataGridView)(s, "dgvExecutionMethod").Rows.Count
                                                  TestDb.Click(TestDb.Find(Of Control)(TestDb.Member(Of Control)(s, "CtrEditDeleteAdd1"), "btnSelect"))
                                              End Sub)
        TestDb.Click(TestDb.Member(Of ctrScreenOpener)(frm, "CtrOpnerStatus").btnOpen)
        Assert.Equal(2, history)
        Assert.Equal(c.Status, CLng(TestDb.Member(Of ctrComboBox)(frm, "cboCaseStatus").SelectedValue))
        TestDb.Click(TestDb.Member(Of Control)(frm, "btnSave"))
        Assert.Equal(c.Status, CaseCls.GetCase(New CaseData With {.intCaseCode = code, .loginLUserID = 1})(0).intCaseStatusCode.Value)
        frm.Close()
        Pump(100)

        ' Deleted through the main window's delete-case screen.
        WhenShown(Of frmDeleteCase)(Sub(d)
                                        GetCase(d, c, serial)
                                        TestDb.Click(TestDb.Find(Of Control)(TestDb.Member(Of Control)(d, "CtrSaveCancle1"), "btnSave"))
                                    End Sub)
        TestDb.Click(TestDb.Member(Of Control)(dash, "btnDeleteMyCase"))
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

        WhenShown(Of frmParticipants)(Sub(f) f.objSelectedBaseData = second)
        TestDb.Click(TestDb.Find(Of ctrScreenOpener)(parties, "CtrScreenOpener1").btnOpen)
        TestDb.Click(TestDb.Find(Of Control)(parties, "btnAddParty"))
        AddParty(parties, first, c, 2)
        Assert.Equal({Dalvatra.RequiredField, Dalvatra.Exists}, TestDb.ShownMessages)
        Assert.Single(parties.lstPartyData)

        ClickRow(TestDb.Find(Of DataGridView)(parties, "dgvParties"), 0)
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

        WhenShown(Of frmHearing)(Sub(h)
                                     Dim bar = TestDb.Member(Of Control)(h, "CtrEditDeleteAdd1"), save = TestDb.Member(Of Control)(h, "CtrSaveCancle1")
                                     TestDb.Click(TestDb.Find(Of Control)(bar, "btnAdd"))
                                     TestDb.Click(TestDb.Find(Of Control)(save, "btnSave"))
                                     Assert.Equal({Dalvatra.RequiredField}, TestDb.ShownMessages)
                                     TestDb.Member(Of Control)(h, "txtHearingReason").Text = "to be moved"
                                     TestDb.Click(TestDb.Find(Of Control)(save, "btnSave"))
                                     ClickRow(TestDb.Member(Of DataGridView)(h, "dgvExecutionMethod"), 0)
                                     TestDb.Click(TestDb.Find(Of Control)(bar, "btnUpdate"))
                                     TestDb.Member(Of Control)(h, "txtHearingReason").Text = "moved"
                                     TestDb.Click(TestDb.Find(Of Control)(save, "btnSave"))
                                 End Sub)
        TestDb.Click(TestDb.Member(Of Control)(frm, "btnAddHearingOpr"))
        Dim saved = Assert.Single(HearingCls.Sql_Hearing_GetByCaseCode(CInt(code), -1, Nothing, Nothing))
        Assert.Equal("moved", saved.strHearingReason)
        Assert.Equal(2L, saved.intHearingType.Value)
        Assert.Equal(1, TestDb.Member(Of DataGridView)(frm, "dgvExecutionMethod").Rows.Count)

        WhenShown(Of frmHearing)(Sub(h)
                                     ClickRow(TestDb.Member(Of DataGridView)(h, "dgvExecutionMethod"), 0)
                                     AnswerYes(Dalvatra.ConfirmDelete)
                                     TestDb.Click(TestDb.Find(Of Control)(TestDb.Member(Of Control)(h, "CtrEditDeleteAdd1"), "btnDelete"))
                                 End Sub)
        TestDb.Click(TestDb.Member(Of Control)(frm, "btnaddHearing"))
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

        WhenShown(Of frmCaseUnlink)(Sub(u)
                                        GetCase(u, c, NewSerial())
                                        Assert.Equal({Dalvatra.NotExists}, TestDb.ShownMessages)
                                        GetCase(u, c, second)
                                        AnswerYes(Dalvatra.ConfirmCaseUnlink)
                                        TestDb.Click(TestDb.Find(Of Control)(TestDb.Member(Of Control)(u, "CtrSaveCancle1"), "btnSave"))
                                    End Sub)
        TestDb.Click(TestDb.Member(Of Control)(dash, "btnUnlickCase"))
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
    Public Sub ANoteSavedByAnotherUserIsHis()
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
        TestDb.Click(TestDb.Member(Of Control)(frm, "btnSave"))
        Assert.Equal(login, Assert.Single(CaseCls.Sql_Note_GetByCaseCode(CaseOf(c, serial).intCaseCode)).strLastUpdatedBy)
    End Sub

    <Fact>
    Public Sub AResultIsSavedOnceAndShownAsTheCasesLastResult()
        Dim c = NewCourt()
        Dim serial = NewSerial()
        NewCase(c, serial)
        Dim frm = OpenCaseScreen(TestDb.OpenMainWindow())
        GetCase(frm, c, serial)
        Dim results = TestDb.Member(Of ctrCaseResults)(frm, "CtrCaseResults1")
        TestDb.Click(TestDb.Find(Of Control)(results, "btnAddResult"))
        Assert.Equal({Dalvatra.RequiredField}, TestDb.ShownMessages)
        TestDb.Find(Of Control)(results, "txtResultType").Text = "حكم ابتدائي"
        TestDb.Click(TestDb.Find(Of Control)(results, "btnAddResult"))
        TestDb.Click(TestDb.Member(Of Control)(frm, "btnSave"))
        TestDb.Click(TestDb.Member(Of Control)(frm, "btnSave"))
        Assert.Single(CaseCls.Sql_CaseResult_GetByCaseCode(CaseOf(c, serial).intCaseCode))

        frm.Dispose()
        GlobalCls.IsOpenCase = False
        frm = OpenCaseScreen(Application.OpenForms.OfType(Of MajorDashBoard)().Single())
        GetCase(frm, c, serial)
        Assert.Equal("حكم ابتدائي", TestDb.Member(Of Control)(frm, "txtPrevCaseResult").Text)
    End Sub

    <Fact>
    Public Sub ACaseOpenedFromADashboardListIsLoadedByItsCode()
        Dim c = NewCourt()
        Dim serial = NewSerial()
        Dim code = NewCase(c, serial)
        CaseCls.Sql_Party_Trans(New PartyData With {.strOpr = "Add", .intCaseCode = code, .intPartyCode = NewParticipant(TestDb.Unique("P")).intParticipantCode,
            .intPartyTypeCode = c.PartyType, .intPartySide = 1, .intCreatedBy = 1, .intLastUpdatedBy = 1})
        TestDb.OpenMainWindow()
        Dim item As New ctrLastClientUpdated With {.objDBData = New DashBoardData_V2 With {.strTheCategory = "قضايا", .intTheCode = code, .strTheName = "case"}}
        Dim shown As String = Nothing, partyCount As Integer
        WhenShown(Of frmCase)(Sub(f)
                                  Pump(300)
                                  shown = TestDb.Find(Of Control)(TestDb.Member(Of CaseSRH)(f, "ctrCaseNoCreate"), "txtSerial").Text
                                  partyCount = TestDb.Member(Of ctrCaseParties)(f, "CtrCaseParties1").lstPartyData.Count
                              End Sub)
        TestDb.Click(TestDb.Find(Of Control)(item, "btnMsgType"))
        Assert.Equal(CStr(serial), shown)
        Assert.Equal(1, partyCount)
        Assert.False(GlobalCls.IsOpenCase)
    End Sub
End Class
