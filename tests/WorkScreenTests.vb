Imports System.IO
Imports System.Windows.Forms
Imports Common
Imports DAL
Imports DocumentFormat.OpenXml.Packaging
Imports NorreNor
Imports Xunit

''' <summary>
''' The works (contracts) screens as a user drives them from the main window: frmContracts with its parties,
''' case link and Word template, the works' search, and the government departments with their procedures.
''' The party and case lookups are answered as their pop-ups answer: the chosen row handed back.
''' </summary>
Public Class WorkScreenTests
    Inherits ScreenTest

    Private Const User As Long = 1

    Public Overrides Sub Dispose()
        MyBase.Dispose()
        GlobalCls.IsOpenSearchCase_Popup = False
    End Sub

    Private Shared Function NewClient() As ParticipantData
        Dim lst = ParticipantCls.Sql_Party_Trans(New ParticipantData With {.strOpr = "Add", .strFirstName = TestDb.Unique("Client"),
            .strFamilyName = "Work", .strAddress = "Amman", .intParticipantType = Globals.ParticipantType.Client, .intActive = 1,
            .intCreatedBy = User, .intLastUpdatedBy = User})
        Return lst(0)
    End Function

    Private Shared Function NewPartyType(side As String) As Long
        Return PartTypeCls.Sql_PartyType_Definition_Trans(New PartyTypeData With {.strOpr = "Add", .strP_Type_Name = TestDb.Unique(side),
            .intSideCode = 1, .intActive = 1, .intCreatedBy = User, .intLastUpdatedBy = User})(0).intP_Type_Code.Value
    End Function

    ''' <summary>Adds the party on the parties tab: chosen through its lookup (as the lookup hands it back), with its type.</summary>
    Private Shared Sub AddParty(frm As Form, party As ParticipantData, typeCode As Long)
        Dim parties = Ctl(Of ctrNoneCaseParties)(frm, "CtrNoneCaseParties1")
        Dim lookup = TestDb.Find(Of ctrUsersLookup)(parties, "ctrParty")
        lookup.intParticipantId = party.intParticipantCode
        lookup.strParticipantAddress = party.strAddress
        TestDb.Find(Of Control)(lookup, "txtUserFullName").Text = party.strFullName
        TestDb.Find(Of ctrComboBox)(parties, "cboPartyType").SelectedValue = typeCode
        TestDb.Click(TestDb.Find(Of Control)(parties, "btnAdd"))
    End Sub

    Private Shared Function OpenNewWork(dash As MajorDashBoard) As frmContracts
        GlobalCls.IsOpenContracts = False
        TestDb.Click(TestDb.Find(Of Control)(dash, "btn_Works_Work_Add"))
        Return Application.OpenForms.OfType(Of frmContracts)().Single()
    End Function

    ''' <summary>A control of a form by its designer name (the labels inside ctrMyLabel have no name under Mono, which
    ''' breaks a search of the forms' control trees).</summary>
    Private Shared Function Ctl(Of T)(frm As Form, name As String) As T
        Return TestDb.Member(Of T)(frm, name)
    End Function

    <Fact>
    Public Sub FromTheMainWindowAClientsWorkIsSavedItsTemplateFilledAndTheSearchFindsIt()
        Dim client = NewClient()
        Dim typeCode = NewPartyType("الموكل")
        Dim dash = TestDb.OpenMainWindow()
        Dim frm = OpenNewWork(dash)
        Ctl(Of ctrComboBox)(frm, "cboContractType").SelectedValue = 4L
        Ctl(Of ctrComboBox)(frm, "cboContractTypeSub").SelectedValue = 1L
        Dim title = TestDb.Unique("Work")
        Ctl(Of Control)(frm, "txtClocation").Text = title
        AddParty(frm, client, typeCode)

        TestDb.Click(Ctl(Of Control)(frm, "btnSave"))

        Assert.Equal(Dalvatra.SaveSucessfully, TestDb.ShownMessages.Last())
        Dim code = CLng(Ctl(Of Control)(frm, "lblContractNo").Text)
        Dim saved = ContractCls.Sql_Get_Contract_ById(code).Single()
        Assert.Equal(title, saved.strContractName)
        Assert.Equal(1L, saved.intContractType_Sub.Value)

        ' The template: Templates\1.doc beside the program, filled into Templates\RSDOC.docx.
        Dim dir = Application.StartupPath & "\Templates"
        Directory.CreateDirectory(dir)
        For Each f In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Templates"))
            File.Copy(f, Path.Combine(dir, Path.GetFileName(f)), True)
        Next
        Dim result = dir & "\RSDOC.docx"
        File.Delete(result)
        TestDb.Click(Ctl(Of Control)(frm, "btnOpenTemplate"))
        Using doc = WordprocessingDocument.Open(result, False)
            Dim text = doc.MainDocumentPart.Document.Body.InnerText
            Assert.Contains(client.strFullName, text)
            Assert.Contains(title, text)
            Assert.DoesNotContain("«", text)
        End Using
        ' The debt bond, a sub type of the bonds (type 6), has no Templates\8.doc: it fills no earlier type's template.
        File.Delete(result)
        Ctl(Of ctrComboBox)(frm, "cboContractType").SelectedValue = 6L
        Ctl(Of ctrComboBox)(frm, "cboContractTypeSub").SelectedValue = 8L
        TestDb.Click(Ctl(Of Control)(frm, "btnOpenTemplate"))
        Assert.False(File.Exists(result), "the debt bond filled the previous type's template into RSDOC.docx")
        frm.Close()

        ' The work search from the work card finds it by its client.
        Dim found As List(Of ContractData) = Nothing
        TestDb.WhileOpen(Of frmSearchContracts)(
            Sub() TestDb.Click(TestDb.Find(Of Control)(dash, "btn_Works_Work_Search_open")),
            Sub(srh)
                Ctl(Of ctrUsersLookup)(srh, "ctrPartyName").intParticipantId = client.intParticipantCode
                TestDb.Click(Ctl(Of Control)(srh, "btnGetCase"))
                found = Ctl(Of DataGridView)(srh, "dgvExecutionMethod").Rows.Cast(Of DataGridViewRow)().
                    Select(Function(r) CType(r.DataBoundItem, ContractData)).ToList()
            End Sub)
        Assert.Equal(code, Assert.Single(found).intContractCode.Value)
    End Sub
    <Fact>
    Public Sub AWorkWithTwoPartiesAndALinkedCaseSavesReadsBackAndUnlinks()
        Dim client = NewClient()
        Dim other = NewClient()
        Dim clientType = NewPartyType("الموكل")
        Dim otherType = NewPartyType("الخصم")
        Dim theCase = CaseCls.Insert(New CaseData With {.intSerial = New Random().Next(100000, 999999), .intYear = Date.Today.Year,
            .dtmCaseDate = Date.Today, .intCreatedBy = User, .intLastUpdatedBy = User}).Single()
        Dim dash = TestDb.OpenMainWindow()
        Dim frm = OpenNewWork(dash)
        Ctl(Of ctrComboBox)(frm, "cboContractType").SelectedValue = 1L
        AddParty(frm, client, clientType)
        AddParty(frm, other, otherType)
        ' The case is chosen in the case search pop-up, which hands it back.
        TestDb.WhileOpen(Of frmSearchCases_PopupV2)(Sub() TestDb.Click(Ctl(Of Control)(frm, "btnGetCase")),
                                              Sub(pop) pop.objSelectedBaseData = theCase)
        TestDb.Click(Ctl(Of Control)(frm, "btnSave"))
        Dim code = CLng(Ctl(Of Control)(frm, "lblContractNo").Text)
        Assert.Equal(theCase.intCaseCode, ContractCls.Sql_Get_Contract_ById(code).Single().intCaseCode)
        frm.Close()

        ' Read back: the search's double-click opens the work.
        TestDb.WhileOpen(Of frmSearchContracts)(
            Sub() TestDb.Click(TestDb.Find(Of Control)(dash, "btn_Works_Work_Search_open")),
            Sub(srh)
                Ctl(Of ctrUsersLookup)(srh, "ctrPartyName").intParticipantId = other.intParticipantCode
                TestDb.Click(Ctl(Of Control)(srh, "btnGetCase"))
                Dim grid = Ctl(Of DataGridView)(srh, "dgvExecutionMethod")
                Assert.Equal(code, CType(grid.Rows(0).DataBoundItem, ContractData).intContractCode.Value)
                TestDb.WhileOpen(Of frmContracts)(
                    Sub() TestDb.DoubleClickRow(grid, 0),
                    Sub(work)
                        Assert.Equal(CStr(code), Ctl(Of Control)(work, "lblContractNo").Text)
                        Assert.Equal({client.strFullName, other.strFullName}.OrderBy(Function(n) n),
                                     Ctl(Of ctrNoneCaseParties)(work, "CtrNoneCaseParties1").lstPartyData.Select(Function(p) p.strPartyName).OrderBy(Function(n) n))
                        Assert.Equal(ContractCls.Sql_Get_Contract_ById(code).Single().strCaseName, Ctl(Of Control)(work, "txtLinkedCase").Text)
                        TestDb.Click(Ctl(Of Control)(work, "btnUnlink"))
                    End Sub)
            End Sub)
        Assert.False(ContractCls.Sql_Get_Contract_ById(code).Single().intCaseCode.HasValue)
    End Sub
    <Fact>
    Public Sub AWorkWithoutItsTypeIsRefusedWithTheProgramsMessage()
        Dim before = ContractCls.Sql_Get_Contract(Nothing, Nothing, Nothing, Nothing, "Search", Nothing, 0).Count
        Dim frm = OpenNewWork(TestDb.OpenMainWindow())
        Ctl(Of Control)(frm, "txtClocation").Text = TestDb.Unique("NoType")

        TestDb.Click(Ctl(Of Control)(frm, "btnSave"))

        Assert.Equal(Dalvatra.RequiredField, Assert.Single(TestDb.ShownMessages))
        Assert.Equal("---", Ctl(Of Control)(frm, "lblContractNo").Text)
        Assert.Equal(before, ContractCls.Sql_Get_Contract(Nothing, Nothing, Nothing, Nothing, "Search", Nothing, 0).Count)
    End Sub

    <Fact>
    Public Sub TheWorksPopUpHandsTheChosenWorkBack()
        Dim client = NewClient()
        Dim work = ContractCls.Sql_Contract_Trans(New ContractData With {.strOpr = "Add", .intContractType = 2,
            .strContractName = TestDb.Unique("Consult"), .intParticipantCode = client.intParticipantCode, .dtmContractDate = Date.Today,
            .intLastUpdatedBy = User}).Single()
        Dim opener As New ctrScreenOpener
        Dim chosen As BaseData = Nothing
        AddHandler opener.ShowDailogClosed, Sub(kind, data, lst) chosen = data
        GlobalCls.IsOpenWorkSearch_Popup = False

        TestDb.WhileOpen(Of frmSearchContracts_Popup)(
            Sub() opener.ScreenLookupType = ctrScreenOpener.LookupEnum.WorkSearchPopup,
            Sub(pop)
                Ctl(Of ctrUsersLookup)(pop, "ctrPartyName").intParticipantId = client.intParticipantCode
                TestDb.Click(Ctl(Of Control)(pop, "btnGetCase"))
                TestDb.DoubleClickRow(Ctl(Of DataGridView)(pop, "dgvExecutionMethod"), 0)
            End Sub)

        Assert.Equal(work.intContractCode, CType(chosen, ContractData).intContractCode)
        Assert.False(GlobalCls.IsOpenWorkSearch_Popup)
        opener.Dispose()
    End Sub

    <Fact>
    Public Sub ADepartmentIsAddedWithTwoProcedures()
        Dim dash = TestDb.OpenMainWindow()
        GlobalCls.IsOpenDepartments = False
        TestDb.Member(Of ToolStripMenuItem)(dash, "tsmDepartments").PerformClick()
        Dim dep = Application.OpenForms.OfType(Of frmDepartments)().Single()
        Dim name = TestDb.Unique("Dept")
        TestDb.Click(TestDb.Find(Of Control)(Ctl(Of Control)(dep, "CtrEditDeleteAdd1"), "btnAdd"))
        Ctl(Of Control)(dep, "txtDepartmentName").Text = name
        TestDb.Click(TestDb.Find(Of Control)(Ctl(Of Control)(dep, "CtrSaveCancle1"), "btnSave"))
        Dim department = DepartmentsCls.Sql_Department_Trans(New DepartmentData With {.strOpr = "Select"}).Single(Function(d) d.strDepartmentName = name)
        dep.Close()

        GlobalCls.IsOpenGovProcs = False
        TestDb.Member(Of ToolStripMenuItem)(dash, "tsmDepartment_Work").PerformClick()
        Dim procs = Application.OpenForms.OfType(Of frmGovProc)().Single()
        Ctl(Of ctrComboBox)(procs, "cboDepartments").SelectedValue = department.intDepartmentCode.Value
        For Each proc In {"تسجيل", "تجديد"}
            TestDb.Click(TestDb.Find(Of Control)(Ctl(Of Control)(procs, "CtrEditDeleteAdd1"), "btnAdd"))
            Ctl(Of Control)(procs, "txtGovProcName").Text = proc
            TestDb.Click(TestDb.Find(Of Control)(Ctl(Of Control)(procs, "CtrSaveCancle1"), "btnSave"))
        Next

        Assert.Empty(TestDb.ShownMessages)
        Assert.Equal({"تجديد", "تسجيل"}, Ctl(Of DataGridView)(procs, "dgvExecutionMethod").Rows.Cast(Of DataGridViewRow)().
            Select(Function(r) CType(r.DataBoundItem, GovProcData).strGovProcName).OrderBy(Function(n) n))
        Assert.Equal(2, GovProcCls.Sql_GovProc_Lookup(New LookupData With {.strOpr = "lookup", .intFirstParam = department.intDepartmentCode}).Count)
    End Sub
End Class
