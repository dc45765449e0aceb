Imports System.Windows.Forms
Imports Common
Imports NorreNor
Imports Xunit

''' <summary>
''' The parties screens as a user drives them: frmParticipants (opened from the main window's parties page, or as the
''' party lookup of other screens), the company file and search and their setup lookups, and the party transfer.
''' The screens opened with ShowDialog are driven from a timer while their modal loop runs, as a user would.
''' </summary>
Public Class PartyScreenTests
    Inherits ScreenTest

    Private Shared Function GridNames(frm As frmParticipants) As List(Of String)
        Return TestDb.Find(Of DataGridView)(frm, "dgvExecutionMethod").Rows.Cast(Of DataGridViewRow)().Select(Function(r) CType(r.DataBoundItem, ParticipantData).strFullName).ToList()
    End Function

    ''' <summary>The screen's way to add: a search that finds no one offers to add the party typed (Yes), then save.</summary>
    Private Shared Sub AddThroughSearch(frm As frmParticipants, type As Globals.ParticipantType, first As String, Optional family As String = "", Optional third As String = "")
        TestDb.AnswerYes = True
        TestDb.SearchParties(frm, type, first, third)
        TestDb.AnswerYes = False
        TestDb.Find(Of Control)(frm, "txtFamilyName").Text = family
        TestDb.Find(Of Control)(frm, "txtMobOne").Text = "0790000000"
        TestDb.Click(TestDb.Find(Of Control)(frm, "btnSave"))
    End Sub

    Private Shared Function Label(dash As Form, name As String) As Long
        Return CLng(TestDb.Text(dash, name))
    End Function

    Private Shared Function PartyCount() As Integer
        Return DAL.ParticipantCls.Sql_Party_Trans(New ParticipantData With {.strOpr = "Select"}).Count
    End Function

    <Fact>
    Public Sub FromTheMainWindowAClientAndACompanyAreAddedCountedAndTheClientFoundByPartOfItsName()
        Dim dash = TestDb.OpenMainWindow()
        Dim pageButton = TestDb.Find(Of Guna.UI2.WinForms.Guna2CircleButton)(dash, "btn_DB_Parties")
        pageButton.Checked = True
        Dim before = {Label(dash, "lbl_Party_All"), Label(dash, "lbl_Party_Client"), Label(dash, "lbl_Party_Comapny")}
        Dim first = TestDb.Unique("Cl"), company = TestDb.Unique("Co")
        Dim partySearch = TestDb.Find(Of Control)(dash, "btn_Party_Search")

        TestDb.WhenShown(Of frmParticipants)(Sub(f) AddThroughSearch(f, Globals.ParticipantType.Client, first, "Family"))
        TestDb.ClickModal(partySearch)
        TestDb.WhenShown(Of frmParticipants)(Sub(f) AddThroughSearch(f, Globals.ParticipantType.Company, company))
        TestDb.ClickModal(partySearch)
        pageButton.Checked = False
        pageButton.Checked = True

        Assert.Equal({before(0) + 2, before(1) + 1, before(2) + 1}, {Label(dash, "lbl_Party_All"), Label(dash, "lbl_Party_Client"), Label(dash, "lbl_Party_Comapny")})
        Dim found As List(Of String) = Nothing
        TestDb.WhenShown(Of frmParticipants)(Sub(f)
                                          TestDb.SearchParties(f, Globals.ParticipantType.Client, first.Substring(3, 6))
                                          found = GridNames(f)
                                      End Sub)
        TestDb.ClickModal(partySearch)
        Assert.Equal({first & " Family"}, found)
        Assert.False(GlobalCls.IsOpenParticipant)
    End Sub

    <Fact>
    Public Sub APartyWithoutAFirstNameIsRefusedWithTheProgramsMessage()
        TestDb.OpenMainWindow()
        Dim before = PartyCount()
        Dim frm As New frmParticipants
        frm.Show()
        TestDb.Click(TestDb.Find(Of Control)(frm, "btnAdd"))
        TestDb.Find(Of ctrComboBox)(frm, "cboParticipantType").SelectedValue = CLng(Globals.ParticipantType.Client)
        TestDb.Find(Of Control)(frm, "txtMobOne").Text = "0790000000"
        TestDb.Click(TestDb.Find(Of Control)(frm, "btnSave"))

        Assert.Equal(Dalvatra.RequiredField, Assert.Single(TestDb.ShownMessages))
        Assert.Equal(before, PartyCount())
    End Sub

    <Fact>
    Public Sub APartyWhoseFullNameAnotherHasIsRefusedByTheProcedure()
        TestDb.OpenMainWindow()
        Dim first = TestDb.Unique("Du")
        DAL.ParticipantCls.Sql_Party_Trans(New ParticipantData With {.strOpr = "Add", .strFirstName = first, .strSecondName = "Same",
            .intActive = 1, .intParticipantType = Globals.ParticipantType.Client, .intCreatedBy = 1, .intLastUpdatedBy = 1})
        Dim frm As New frmParticipants
        frm.Show()
        ' Other name parts (the third, not the second), the same full name: the search finds no one, the procedure refuses it.
        AddThroughSearch(frm, Globals.ParticipantType.Client, first, third:="Same")

        Assert.Equal(Dalvatra.NameExists, TestDb.ShownMessages.Last())
        Assert.Single(DAL.ParticipantCls.Sql_PartySearch_Trans(New ParticipantData With {.strOpr = "Search", .strFirstName = first, .intSrhPartytype = -1}))
    End Sub

    <Fact>
    Public Sub ThePartyLookupHandsTheChosenPartyToItsCaller()
        TestDb.OpenMainWindow()
        Dim first = TestDb.Unique("Lk")
        Dim code = DAL.ParticipantCls.Sql_Party_Trans(New ParticipantData With {.strOpr = "Add", .strFirstName = first, .strFamilyName = "Picked",
            .intActive = 1, .intParticipantType = Globals.ParticipantType.Client, .intCreatedBy = 1, .intLastUpdatedBy = 1}).Single().intParticipantCode
        Dim host As New Form With {.Name = "host"}
        Dim lookup As New ctrUsersLookup With {.Name = "ctrPartyName"}
        host.Controls.Add(lookup)
        host.Show()

        ChooseParty(host, Globals.ParticipantType.Client, first)

        Assert.Equal(first & " Picked", TestDb.Find(Of Control)(lookup, "txtUserFullName").Text)
        Assert.Equal(code, lookup.intParticipantId)
        Assert.False(GlobalCls.IsOpenParticipant)
    End Sub

    <Fact>
    Public Sub TheSetupListsAddTheNameTypedAndRefuseItTwice()
        TestDb.OpenMainWindow()
        Dim court = DAL.CTypeCls.Sql_Ctype_Trans(New CourtTypeData With {.strOpr = "Add", .strCourtTypeName = TestDb.Unique("Court"),
            .intActive = 1, .intCreatedBy = 1, .intLastUpdatedBy = 1}).Single().intCourtTypeCode
        Dim name = TestDb.Unique("Set")
        For Each frm As BaseForm In {New frmCompanyType, New frmCompanyStatus, New frmCompanyEstablish, New frmPartyType, New frmPartyTypeDefinition}
            frm.Show()
            For Each n In {1, 2}
                TestDb.Click(TestDb.Find(Of Control)(frm, "btnAdd"))
                TestDb.Find(Of Control)(frm, "txtName").Text = name
                If TypeOf frm Is frmPartyType Then TestDb.Find(Of ctrComboBox)(frm, "cboCourtType").SelectedValue = court
                If TypeOf frm Is frmPartyTypeDefinition Then TestDb.Find(Of ctrComboBox)(frm, "cboSide").SelectedValue = 1L
                TestDb.Click(TestDb.Find(Of Control)(frm, "btnSave"))
            Next

            Dim grid = TestDb.Find(Of DataGridView)(frm, "dgvExecutionMethod")
            Assert.Single(grid.Rows.Cast(Of DataGridViewRow)(), Function(r) CStr(r.Cells("colName").Value) = name)
            Assert.Equal(Dalvatra.Exists, TestDb.ShownMessages.Last())
            frm.Close()
        Next
        Assert.Equal(5, TestDb.ShownMessages.Count)
    End Sub

    ''' <summary>Chooses the party named through the party lookup box (ctrUsersLookup) of frm, as a user does.</summary>
    Private Shared Sub ChooseParty(frm As Form, type As Globals.ParticipantType, first As String)
        TestDb.ChooseParty(TestDb.Find(Of Control)(frm, "ctrPartyName"), type, first)
    End Sub

    <Fact>
    Public Sub ACompanySavedWithItsStatusAndTypeIsFoundByTheCompanySearch()
        Dim dash = TestDb.OpenMainWindow()
        Dim statusName = TestDb.Unique("St"), name = TestDb.Unique("Comp")
        Dim status = DAL.CCompanyStatusCls.Sql_CCompanyStatus_Trans(New CCompanyStatusData With {.strOpr = "Add", .strCCompanyStatusName = statusName,
            .intActive = 1, .intCreatedBy = 1, .intLastUpdatedBy = 1}).Single().intCCompanyStatusCode
        Dim type = DAL.CCompanyTypeCls.Sql_CCompanyType_Trans(New CCompanyTypeData With {.strOpr = "Add", .strCCompanyTypeName = TestDb.Unique("Ty"),
            .intActive = 1, .intCreatedBy = 1, .intLastUpdatedBy = 1}).Single().intCCompanyTypeCode
        Dim code = DAL.ParticipantCls.Sql_Party_Trans(New ParticipantData With {.strOpr = "Add", .strFirstName = name, .intActive = 1,
            .intParticipantType = Globals.ParticipantType.Company, .intCreatedBy = 1, .intLastUpdatedBy = 1}).Single().intParticipantCode
        Dim found As List(Of String) = Nothing

        TestDb.WhenShown(Of frmSearchCompany)(
            Sub(s)
                TestDb.WhenShown(Of frmCompany)(Sub(c)
                                             ChooseParty(c, Globals.ParticipantType.Company, name)
                                             TestDb.Find(Of ctrComboBox)(c, "cboCompanyStatus").SelectedValue = status
                                             TestDb.Find(Of ctrComboBox)(c, "cboCompanyType").SelectedValue = type
                                             TestDb.Find(Of Control)(c, "txtCompanyTel").Text = "065000000"
                                             TestDb.Click(TestDb.Find(Of Control)(c, "btnSave"))
                                         End Sub)
                TestDb.ClickModal(TestDb.Find(Of Control)(s, "btnNewCompany"))
                TestDb.Find(Of ctrComboBox)(s, "cboCompanyStatus").SelectedValue = status
                TestDb.Click(TestDb.Find(Of Control)(s, "btnSearch"))
                found = TestDb.Find(Of DataGridView)(s, "dgvExecutionMethod").Rows.Cast(Of DataGridViewRow)().Select(
                    Function(r) CStr(r.Cells("colCompanyName").Value) & "|" & CStr(r.Cells("colCompanyStatus").Value) & "|" & CStr(r.Cells("colCompanyTel").Value)).ToList()
            End Sub)
        TestDb.ClickModal(TestDb.Find(Of Control)(dash, "btn_Party_Search_Comp"))

        Assert.Equal({name & "|" & statusName & "|065000000"}, found)
        Assert.Equal(type, DAL.CompanyCls.Sql_Company_GetByCompanyCode(CInt(code.Value)).Single().intCompanyType)
    End Sub

    <Fact>
    Public Sub ACompanysSecondTypeIsShownWhenItsFileIsOpenedFromTheSearchAndKeptWhenSaved()
        Dim dash = TestDb.OpenMainWindow()
        Dim newType = Function() DAL.CCompanyTypeCls.Sql_CCompanyType_Trans(New CCompanyTypeData With {.strOpr = "Add", .strCCompanyTypeName = TestDb.Unique("Ty"),
            .intActive = 1, .intCreatedBy = 1, .intLastUpdatedBy = 1}).Single().intCCompanyTypeCode.Value
        Dim first = newType(), second = newType()
        Dim code = DAL.ParticipantCls.Sql_Party_Trans(New ParticipantData With {.strOpr = "Add", .strFirstName = TestDb.Unique("Comp"), .intActive = 1,
            .intParticipantType = Globals.ParticipantType.Company, .intCreatedBy = 1, .intLastUpdatedBy = 1}).Single().intParticipantCode
        DAL.CompanyCls.Sql_CompanyMain_Trans(New ComapanyMainData With {.strOpr = "Add", .intCompanyCode = code, .intCompanyType = first,
            .intCompanyTypeCodeTwo = second, .dtmCompanyCreationDate = Date.Today, .intCreatedBy = 1, .intLastUpdatedBy = 1})
        Dim shown As Object = Nothing

        TestDb.WhenShown(Of frmSearchCompany)(
            Sub(s)
                TestDb.Find(Of ctrComboBox)(s, "cboCompanyType").SelectedValue = first
                TestDb.Click(TestDb.Find(Of Control)(s, "btnSearch"))
                Dim grid = TestDb.Find(Of DataGridView)(s, "dgvExecutionMethod")
                TestDb.WhileOpen(Of frmCompany)(Sub()
                                                    grid.CurrentCell = grid.Rows(0).Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
                                                    TestDb.Raise(grid, "OnDoubleClick", EventArgs.Empty)
                                                End Sub,
                                                Sub(c)
                                                    shown = TestDb.Find(Of ctrComboBox)(c, "cboCompanyTypeTwo").SelectedValue
                                                    TestDb.Click(TestDb.Find(Of Control)(c, "btnSave"))
                                                End Sub)
            End Sub)
        TestDb.ClickModal(TestDb.Find(Of Control)(dash, "btn_Party_Search_Comp"))

        Assert.Equal(second, CLng(shown))
        Assert.Equal(second, DAL.CompanyCls.Sql_Company_GetByCompanyCode(CInt(code.Value)).Single().intCompanyTypeCodeTwo.Value)
    End Sub

    <Fact>
    Public Sub APartyTransferMovesTheTickedPartiesWithTheTypeChosen()
        TestDb.OpenMainWindow()
        Dim court = DAL.CTypeCls.Sql_Ctype_Trans(New CourtTypeData With {.strOpr = "Add", .strCourtTypeName = TestDb.Unique("Court"),
            .intActive = 1, .intCreatedBy = 1, .intLastUpdatedBy = 1}).Single().intCourtTypeCode
        Dim typeName = TestDb.Unique("Role")
        Dim partyType = DAL.PartTypeCls.Sql_PartyType_Trans(New PartyTypeData With {.strOpr = "Add", .strP_Type_Name = typeName, .intCourtTypeCode = court,
            .intActive = 1, .intCreatedBy = 1, .intLastUpdatedBy = 1}).Single().intP_Type_Code
        Dim frm As New frmPartyTransfer With {.MyChildCourt = court, .strMyParentName = "Parent", .strMyChildName = "Child",
            .lstparnt = New SerializableList(Of PartyData) From {New PartyData With {.intPartyCode = 1, .strPartyName = "P1"}, New PartyData With {.intPartyCode = 2, .strPartyName = "P2"}},
            .lstchild = New SerializableList(Of PartyData)}
        frm.Show()
        ' (Mono's Controls.Find stops on a control of this screen, so its members are reached by name.)
        Dim uc = TestDb.Member(Of UC_PartyTransfer)(frm, "UC_PartyTransfer1")

        TestDb.Raise(TestDb.Member(Of DataGridView)(uc, "dgvParent"), "OnCellContentClick", New DataGridViewCellEventArgs(0, 1))
        TestDb.Member(Of ctrComboBox)(uc, "cboPartyType").SelectedValue = partyType
        TestDb.Click(TestDb.Member(Of Control)(uc, "btnAddSelected"))
        TestDb.Click(TestDb.Member(Of ctrSaveCancle)(uc, "CtrSaveCancle1").Controls.Find("btnSave", True)(0))

        Dim moved = Assert.Single(frm.lstchild)
        Assert.Equal({2L, partyType.Value}, {moved.intPartyCode.Value, moved.intPartyTypeCode.Value})
        Assert.Equal({"P2", typeName}, {moved.strPartyName, moved.strPartyTypeName})
        Assert.Equal(2, TestDb.Member(Of DataGridView)(uc, "dgvParent").Rows.Count)
    End Sub

    <Fact>
    Public Sub APartyTransferRemovesTheTickedTargetParty()
        TestDb.OpenMainWindow()
        Dim frm As New frmPartyTransfer With {.strMyParentName = "Parent", .strMyChildName = "Child",
            .lstparnt = New SerializableList(Of PartyData) From {New PartyData With {.intPartyCode = 1, .strPartyName = "P1"}},
            .lstchild = New SerializableList(Of PartyData) From {New PartyData With {.intPartyCode = 3, .strPartyName = "C1"}, New PartyData With {.intPartyCode = 4, .strPartyName = "C2"}}}
        frm.Show()
        Dim uc = TestDb.Member(Of UC_PartyTransfer)(frm, "UC_PartyTransfer1")

        TestDb.Raise(TestDb.Member(Of DataGridView)(uc, "dgvChild"), "OnCellContentClick", New DataGridViewCellEventArgs(0, 0))
        TestDb.AnswerYes = True
        TestDb.Click(TestDb.Member(Of Control)(uc, "btnRemoveParty"))
        TestDb.Click(TestDb.Member(Of ctrSaveCancle)(uc, "CtrSaveCancle1").Controls.Find("btnSave", True)(0))

        Assert.Equal({"C2"}, frm.lstchild.Select(Function(p) p.strPartyName))
    End Sub
End Class
