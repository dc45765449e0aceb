Imports System.Windows.Forms
Imports Common
Imports DAL
Imports NorreNor
Imports Xunit

''' <summary>
''' The case search (frmSearchCases) as the main window opens it: its presets list their cases, a search by
''' party or by number finds the cases added and no others, a double-click opens the case in frmCase, the
''' pager moves on; the pop-up (frmSearchCases_PopupV2) hands the chosen case back to its caller.
''' The search and the case screen are modal: each is worked on by a timer once it shows, then closed.
''' </summary>
Public Class CaseSearchScreenTests
    Inherits ScreenTest

    Public Sub New()
        GlobalCls.IsOpenSearchCase = False
        GlobalCls.IsOpenSearchCase_Popup = False
        GlobalCls.IsOpenCase = False
    End Sub

    Private Shared Function NewCase(Optional closed As Long = 0, Optional desc As String = Nothing, Optional monthsAgo As Integer = 0) As Long
        Dim status = CaseStatusCls.Sql_CaseStatus_Trans(New CaseStatusData With {.strOpr = "Add", .strCaseStatusName = TestDb.Unique("St"),
            .intCaseClosed = closed, .intCaseWinLose = 0, .intCreatedBy = 1, .intLastUpdatedBy = 1}).Single().intCaseStatusCode
        Return CaseCls.Insert(New CaseData With {.intLocation = 1, .intCourtType = 1, .intSerial = (Guid.NewGuid().GetHashCode() And &H3FFFFFFF) + 1,
            .intYear = 2026, .dtmCaseDate = Date.Today.AddMonths(-monthsAgo), .intCaseStatusCode = status, .intCreatedBy = 1, .intLastUpdatedBy = 1,
            .strCaseHeaderTitle = desc}).Single().intCaseCode.Value
    End Function

    Private Shared Function NewParty(first As String, family As String) As ParticipantData
        Dim party = ParticipantCls.Sql_Party_Trans(New ParticipantData With {.strOpr = "Add", .strFirstName = first, .strFamilyName = family,
            .intActive = 1, .intCreatedBy = 1, .intLastUpdatedBy = 1}).Single()
        party.strFullName = first & " " & family
        Return party
    End Function

    Private Shared Sub AddParty(caseCode As Long, partyCode As Long?)
        CaseCls.Sql_Party_Trans(New PartyData With {.strOpr = "Add", .intCaseCode = caseCode, .intPartyCode = partyCode,
            .intPartySide = 1, .intCreatedBy = 1, .intLastUpdatedBy = 1})
    End Sub

    ''' <summary>The case codes the search found (all pages).</summary>
    Private Shared Function Found(frm As Form) As List(Of Long)
        Return TestDb.Member(Of SerializableList(Of CaseData))(frm, "lstTempPaging").Select(Function(c) c.intCaseCode.Value).ToList()
    End Function

    ''' <summary>The case codes of the page the grid shows.</summary>
    Private Shared Function Shown(frm As Form) As List(Of Long)
        Return TestDb.Find(Of DataGridView)(frm, "dgvExecutionMethod").Rows.Cast(Of DataGridViewRow)().Select(Function(r) CType(r.DataBoundItem, CaseData).intCaseCode.Value).ToList()
    End Function

    Private Shared Sub ShowTab(frm As Form, tab As String)
        TestDb.Find(Of TabControl)(frm, "tbSearch").SelectedTab = TestDb.Find(Of TabPage)(frm, tab)
    End Sub

    <Fact>
    Public Sub TheCasesAndHomePagesSearchButtonsListTheirCases()
        Dim closedCase = NewCase(1), openCase = NewCase(0), oldCase = NewCase(0, monthsAgo:=2)
        Dim dash = TestDb.OpenMainWindow()
        Dim lists As New Dictionary(Of String, List(Of Long)), counts As New Dictionary(Of String, String)
        For Each btn In {"btn_Case_Srh_All", "btn_Case_Srh_Closed", "btn_Case_Srh_Running", "btn_Home_Srh_ThisMON"}
            TestDb.WhenShown(Of frmSearchCases)(Sub(frm)
                                             lists(btn) = Found(frm)
                                             counts(btn) = TestDb.Find(Of Label)(frm, "lblCount").Text
                                         End Sub)
            TestDb.Click(TestDb.Find(Of Control)(dash, btn))
            TestDb.Rethrow()
            Assert.False(GlobalCls.IsOpenSearchCase)
            Assert.Equal("No of Records: " & lists(btn).Count, counts(btn))
        Next
        Assert.Contains(closedCase, lists("btn_Case_Srh_All"))
        Assert.Contains(openCase, lists("btn_Case_Srh_All"))
        Assert.Contains(closedCase, lists("btn_Case_Srh_Closed"))
        Assert.DoesNotContain(openCase, lists("btn_Case_Srh_Closed"))
        Assert.Contains(openCase, lists("btn_Case_Srh_Running"))
        Assert.DoesNotContain(closedCase, lists("btn_Case_Srh_Running"))
        Assert.Empty(lists("btn_Case_Srh_Closed").Intersect(lists("btn_Case_Srh_Running")))
        Assert.Equal(lists("btn_Case_Srh_All").Count, lists("btn_Case_Srh_Closed").Count + lists("btn_Case_Srh_Running").Count)
        Assert.Contains(oldCase, lists("btn_Case_Srh_All"))
        Assert.Contains(openCase, lists("btn_Home_Srh_ThisMON"))
        Assert.DoesNotContain(oldCase, lists("btn_Home_Srh_ThisMON"))
    End Sub

    <Fact>
    Public Sub ASearchByPartyFindsItsTwoCasesAndADoubleClickOpensOneInTheCaseScreen()
        Dim party = NewParty(TestDb.Unique("P"), TestDb.Unique("F"))
        Dim first = NewCase(), second = NewCase()
        AddParty(first, party.intParticipantCode)
        AddParty(second, party.intParticipantCode)
        NewCase()
        Dim dash = TestDb.OpenMainWindow()
        Dim rows As List(Of Long) = Nothing, opened As Long? = Nothing
        TestDb.WhenShown(Of frmSearchCases)(Sub(frm)
                                         ShowTab(frm, "TabPage2")
                                         TestDb.Find(Of Control)(frm, "txtFirstName").Text = party.strFirstName
                                         TestDb.Find(Of Control)(frm, "txtFamilyName").Text = party.strFamilyName
                                         TestDb.Click(TestDb.Find(Of Control)(frm, "btnSearch"))
                                         rows = Shown(frm)
                                         TestDb.WhenShown(Of frmCase)(Sub(c) opened = c.intCaseCode_Sened)
                                         TestDb.DoubleClickRow(TestDb.Find(Of DataGridView)(frm, "dgvExecutionMethod"), 1)
                                     End Sub)
        TestDb.Click(TestDb.Find(Of Control)(dash, "btn_Case_Srh_All"))
        TestDb.Rethrow()
        Assert.Equal({second, first}, rows)
        Assert.Equal(first, opened)
    End Sub

    <Fact>
    Public Sub TheNumberAndThePartyFilterTheCasesAndClearingThePartyLiftsIt()
        Dim party = NewParty(TestDb.Unique("P"), TestDb.Unique("F"))
        Dim mine = NewCase(), other = NewCase()
        AddParty(mine, party.intParticipantCode)
        Dim serial = CaseCls.GetCase(New CaseData With {.intCaseCode = mine}).Single().intSerial
        Using frm As New frmSearchCases
            frm.Show()
            Dim no = TestDb.Find(Of CaseSRH)(frm, "ctrCaseNoCreate")
            no.strCaseSerial = serial.ToString
            no.strCaseYear = "2026"
            TestDb.Click(TestDb.Find(Of Control)(frm, "btnSearch"))
            Assert.Equal({mine}, Found(frm))

            no.strCaseSerial = ""
            Dim lookup = TestDb.Find(Of ctrUsersLookup)(frm, "ctrPartyName")
            lookup.objCustomPaticipantData = party
            lookup.txtUserFullName.Text = party.strFullName
            TestDb.Click(TestDb.Find(Of Control)(frm, "btnSearch"))
            Assert.Equal({mine}, Found(frm))

            TestDb.Click(TestDb.Find(Of Control)(frm, "btnClearParty"))
            TestDb.Click(TestDb.Find(Of Control)(frm, "btnSearch"))
            Assert.Contains(other, Found(frm))
            Assert.Contains(mine, Found(frm))
        End Using
    End Sub

    <Fact>
    Public Sub ThePagerMovesToTheNextPage()
        Dim tag = TestDb.Unique("page")
        For i = 1 To 51
            NewCase(desc:=tag)
        Next
        Using frm As New frmSearchCases
            frm.Show()
            TestDb.Find(Of Control)(frm, "txtSearchCustomField").Text = tag
            TestDb.Click(TestDb.Find(Of Control)(frm, "btnSearch"))
            Assert.Equal(50, Shown(frm).Count)
            Assert.Equal("1 / 2", TestDb.Find(Of Label)(frm, "lblPageNo").Text)
            TestDb.Click(TestDb.Find(Of Control)(frm, "btnNext"))
            Assert.Single(Shown(frm))
            Assert.Equal("2 / 2", TestDb.Find(Of Label)(frm, "lblPageNo").Text)
            TestDb.Click(TestDb.Find(Of Control)(frm, "btnNext"))
            Assert.Equal("2 / 2", TestDb.Find(Of Label)(frm, "lblPageNo").Text)
            TestDb.Click(TestDb.Find(Of Control)(frm, "btnPre"))
            Assert.Equal(50, Shown(frm).Count)
        End Using
    End Sub

    <Fact>
    Public Sub ThePopUpHandsTheChosenCaseBackToItsCaller()
        Dim chosen = NewCase()
        Dim serial = CaseCls.GetCase(New CaseData With {.intCaseCode = chosen}).Single().intSerial
        Using host As New Form, opener As New ctrScreenOpener
            host.Controls.Add(opener)
            host.Show()
            Dim handed As BaseData = Nothing
            AddHandler opener.ShowDailogClosed, Sub(kind, obj, lst) handed = obj
            TestDb.WhenShown(Of frmSearchCases_PopupV2)(Sub(frm)
                                                     TestDb.Find(Of CaseSRH)(frm, "ctrCaseNoCreate").strCaseSerial = serial.ToString
                                                     TestDb.Click(TestDb.Find(Of Control)(frm, "btnSearch"))
                                                     TestDb.DoubleClickRow(TestDb.Find(Of DataGridView)(frm, "dgvExecutionMethod"), 0)
                                                 End Sub)
            opener.ScreenLookupType = ctrScreenOpener.LookupEnum.CaseSearchPopup
            TestDb.Rethrow()
            Assert.Equal(chosen, CType(handed, CaseData).intCaseCode)
            Assert.False(GlobalCls.IsOpenSearchCase_Popup)
        End Using
    End Sub
End Class
