Imports Common
Imports DAL
Imports NorreNor
Imports Xunit

''' <summary>
''' The subscriptions screen as a user drives it from the main window's bills menu: a client's subscription with its
''' plan saved, made active and read back when the client is chosen again; a second one shown first and deleted;
''' one without its office code refused.
''' </summary>
Public Class SubscriptionScreenTests
    Inherits ScreenTest

    Private Const User As Long = 1

    ''' <summary>Opens the screen from the bills menu and, while it is shown, works on it.</summary>
    Private Shared Sub OpenSubscriptions(dash As MajorDashBoard, work As Action(Of frmSubscribtion))
        TestDb.FromMenu(dash, "tsmSubscription", work)
        Assert.False(GlobalCls.IsOpenSubscription)
    End Sub

    Private Shared Sub ChooseClient(frm As frmSubscribtion, party As ParticipantData)
        TestDb.ChooseParty(TestDb.Member(Of ctrUsersLookup)(frm, "ctrPartyName"), party)
    End Sub

    Private Shared Function Plan(frm As frmSubscribtion) As Plan_M_Data
        Return CType(TestDb.Member(Of DataGridView)(frm, "dgvExecutionMethod").Rows(0).DataBoundItem, Plan_M_Data)
    End Function

    <Fact>
    Public Sub AClientsSubscriptionIsSavedPostedAndReadBackFromTheBillsMenu()
        Dim dash = TestDb.OpenMainWindow()
        Dim client = TestDb.NewParty()
        Dim office = TestDb.Unique("OFC")

        OpenSubscriptions(dash, Sub(frm)
                            ChooseClient(frm, client)
                            Assert.Equal("", TestDb.Member(Of Control)(frm, "txtsubscription_Code").Text)
                            TestDb.Member(Of Control)(frm, "txtOfficeCode").Text = office
                            TestDb.Member(Of DateTimePicker)(frm, "dtpDateStart").Value = #1/1/2030#
                            TestDb.Member(Of DateTimePicker)(frm, "dtpDateEnd").Value = #12/31/2030#
                            TestDb.Member(Of Control)(frm, "txtAmountBTD").Text = "1200"
                            TestDb.Member(Of Control)(frm, "txtCycle").Text = "3"
                            TestDb.Member(Of Control)(frm, "txt_MaxUser").Text = "5"
                            TestDb.Member(Of Control)(frm, "txt_MaxStorage").Text = "20"
                            TestDb.Member(Of Control)(frm, "txtConnString").Text = "Data Source=db.example;Initial Catalog=" & office
                            TestDb.Member(Of Control)(frm, "txtFTP_address").Text = "ftp.example"
                            TestDb.Member(Of Control)(frm, "txtFTP_usr").Text = "ftpuser"
                            TestDb.Member(Of Control)(frm, "txtFTP_PWD").Text = "secret"
                            TestDb.Member(Of CheckBox)(frm, "chkOnline_FTP").Checked = True
                            TestDb.Click(TestDb.Member(Of Control)(frm, "btn_I_Detail"))
                            Dim grid = TestDb.Member(Of DataGridView)(frm, "dgvExecutionMethod")
                            grid.Rows(0).Cells("intPlanCode").Value = 7L
                            ' The plan's work feature ticked as a click on its box does.
                            TestDb.Raise(grid, "OnCellContentClick", New DataGridViewCellEventArgs(grid.Columns("intF_Work").Index, 0))
                            TestDb.ClickIn(frm, "CtrSaveCancle1", "btnSave")
                            Assert.NotEqual("", TestDb.Member(Of Control)(frm, "txtsubscription_Code").Text)
                            Assert.False(TestDb.Member(Of CheckBox)(frm, "chk_Active").Checked)
                            TestDb.Click(TestDb.Member(Of Control)(frm, "btnPost"))
                        End Sub)

        OpenSubscriptions(dash, Sub(frm)
                            ChooseClient(frm, client)
                            Assert.Equal({office, "1200", "3", "5", "20", "ftp.example", "ftpuser", "secret"},
                                         {"txtOfficeCode", "txtAmountBTD", "txtCycle", "txt_MaxUser", "txt_MaxStorage", "txtFTP_address", "txtFTP_usr", "txtFTP_PWD"}.Select(Function(n) TestDb.Member(Of Control)(frm, n).Text))
                            Assert.Equal({#1/1/2030#, #12/31/2030#}, {TestDb.Member(Of DateTimePicker)(frm, "dtpDateStart").Value, TestDb.Member(Of DateTimePicker)(frm, "dtpDateEnd").Value})
                            Assert.Equal({True, True, False}, {TestDb.Member(Of CheckBox)(frm, "chk_Active").Checked, TestDb.Member(Of CheckBox)(frm, "chkOnline_FTP").Checked, TestDb.Member(Of CheckBox)(frm, "chkOnline_DB").Checked})
                            Assert.Equal({7L, 1L, 0L, 1L}, {Plan(frm).intPlanCode.Value, Plan(frm).intF_Work.Value, Plan(frm).intF_Company.Value, Plan(frm).intActive.Value})
                        End Sub)
        Assert.Single(GlobalCls.lstSubscription_M_Data)
        Assert.Empty(TestDb.ShownMessages)
    End Sub

    <Fact>
    Public Sub AClientsLatestSubscriptionIsShownFirstAndADeletedOneLeavesTheEarlier()
        Dim dash = TestDb.OpenMainWindow()
        Dim client = TestDb.NewParty()
        For Each intYear In {2031, 2032}
            SubscriptionCls.Sql_Subscription_M_Trans(New Subscription_M_Data With {.strOpr = "Add", .strOfficeCode = "OFC" & intYear, .intPartynCode = client.intParticipantCode,
                .dtmStartDate = New Date(intYear, 1, 1), .dtmEndDate = New Date(intYear, 12, 31), .intCreatedBy = User})
        Next
        TestDb.AnswerYes = True

        OpenSubscriptions(dash, Sub(frm)
                            ChooseClient(frm, client)
                            Assert.Equal("OFC2032", TestDb.Member(Of Control)(frm, "txtOfficeCode").Text)
                            TestDb.Click(TestDb.Member(Of Control)(frm, "btn_I_DeleteInv"))
                            Assert.Equal("OFC2031", TestDb.Member(Of Control)(frm, "txtOfficeCode").Text)
                        End Sub)
        Assert.Equal("OFC2031", Assert.Single(SubscriptionCls.Sql_Subscription_M_Trans(New Subscription_M_Data With {.strOpr = "Search", .intPartynCode = client.intParticipantCode})).strOfficeCode)
    End Sub

    <Fact>
    Public Sub ASubscriptionWithoutItsOfficeCodeIsRefusedWithTheProgramsMessage()
        Dim dash = TestDb.OpenMainWindow()
        Dim client = TestDb.NewParty()
        OpenSubscriptions(dash, Sub(frm)
                            ChooseClient(frm, client)
                            TestDb.Click(TestDb.Member(Of Control)(frm, "btnCreateInvoice"))
                            Assert.Equal("", TestDb.Member(Of Control)(frm, "txtsubscription_Code").Text)
                        End Sub)
        Assert.Equal("هذا الحقل إلزامي", Assert.Single(TestDb.ShownMessages))
        Assert.Empty(SubscriptionCls.Sql_Subscription_M_Trans(New Subscription_M_Data With {.strOpr = "Search", .intPartynCode = client.intParticipantCode}))
    End Sub

    <Fact>
    Public Sub AClientOfficeAddedIsListed()
        Dim name = TestDb.Unique("Office")
        Dim added = SubscriptionCls.Sql_Clocation_Trans(New ClientOfficeData With {.strOpr = "Add", .strOffice_Name = name, .intActive = 1, .intCreatedBy = User})
        Assert.NotNull(added)
        ' Listed by its code: the class's code is never empty (0 when unset, which matches no office).
        Dim listed = SubscriptionCls.Sql_Clocation_Trans(New ClientOfficeData With {.strOpr = "Select", .strOffice_Code = added.Single().strOffice_Code})
        Assert.NotNull(listed)
        Assert.Equal({name}, listed.Select(Function(o) o.strOffice_Name))
    End Sub

End Class
