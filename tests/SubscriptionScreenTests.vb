Imports System.Reflection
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
    Implements IDisposable

    Private Const User As Long = 1

    Public Sub New()
        TestDb.UseTestDatabase()
        TestDb.ShownMessages.Clear()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each frm In Application.OpenForms.Cast(Of Form)().Where(Function(f) TypeOf f Is MajorDashBoard).ToList()
            frm.Close()
        Next
    End Sub

    ''' <summary>Opens the screen from the bills menu and, while it is shown, works on it.</summary>
    Private Shared Sub WhileOpen(dash As MajorDashBoard, work As Action(Of frmSubscribtion))
        TestDb.WhenShown(work)
        TestDb.Member(Of ToolStripMenuItem)(dash, "tsmSubscription").PerformClick()
        TestDb.Rethrow()
        Assert.False(GlobalCls.IsOpenSubscription)
    End Sub

    Private Shared Function NewClient() As ParticipantData
        Return ParticipantCls.Sql_Party_Trans(New ParticipantData With {.strOpr = "Add", .strFirstName = TestDb.Unique("Client"),
            .strFamilyName = "Subscriber", .intActive = 1, .intCreatedBy = User, .intLastUpdatedBy = User}).Single()
    End Function

    ''' <summary>Chooses the client as the party lookup hands it back (its screen is the parties issue's).</summary>
    Private Shared Sub ChooseClient(frm As frmSubscribtion, party As ParticipantData)
        GetType(ctrUsersLookup).GetMethod("CtrScreenOpener1_ShowDailogClosed", BindingFlags.Instance Or BindingFlags.NonPublic) _
            .Invoke(Ctl(Of ctrUsersLookup)(frm, "ctrPartyName"), {ctrScreenOpener.LookupEnum.Participant, party, New SerializableList(Of ParticipantData) From {party}})
    End Sub

    Private Shared Function Ctl(Of T)(frm As Form, name As String) As T
        Return TestDb.Member(Of T)(frm, name)
    End Function

    Private Shared Function Plan(frm As frmSubscribtion) As Plan_M_Data
        Return CType(Ctl(Of DataGridView)(frm, "dgvExecutionMethod").Rows(0).DataBoundItem, Plan_M_Data)
    End Function

    <Fact>
    Public Sub AClientsSubscriptionIsSavedPostedAndReadBackFromTheBillsMenu()
        Dim dash = TestDb.OpenMainWindow()
        Dim client = NewClient()
        Dim office = TestDb.Unique("OFC")

        WhileOpen(dash, Sub(frm)
                            ChooseClient(frm, client)
                            Assert.Equal("", Ctl(Of Control)(frm, "txtsubscription_Code").Text)
                            Ctl(Of Control)(frm, "txtOfficeCode").Text = office
                            Ctl(Of DateTimePicker)(frm, "dtpDateStart").Value = #1/1/2030#
                            Ctl(Of DateTimePicker)(frm, "dtpDateEnd").Value = #12/31/2030#
                            Ctl(Of Control)(frm, "txtAmountBTD").Text = "1200"
                            Ctl(Of Control)(frm, "txtCycle").Text = "3"
                            Ctl(Of Control)(frm, "txt_MaxUser").Text = "5"
                            Ctl(Of Control)(frm, "txt_MaxStorage").Text = "20"
                            Ctl(Of Control)(frm, "txtConnString").Text = "Data Source=db.example;Initial Catalog=" & office
                            Ctl(Of Control)(frm, "txtFTP_address").Text = "ftp.example"
                            Ctl(Of Control)(frm, "txtFTP_usr").Text = "ftpuser"
                            Ctl(Of Control)(frm, "txtFTP_PWD").Text = "secret"
                            Ctl(Of CheckBox)(frm, "chkOnline_FTP").Checked = True
                            TestDb.Click(Ctl(Of Control)(frm, "btn_I_Detail"))
                            Dim grid = Ctl(Of DataGridView)(frm, "dgvExecutionMethod")
                            grid.Rows(0).Cells("intPlanCode").Value = 7L
                            ' The plan's work feature ticked as a click on its box does.
                            grid.GetType().GetMethod("OnCellContentClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, {New DataGridViewCellEventArgs(grid.Columns("intF_Work").Index, 0)})
                            TestDb.Click(TestDb.Find(Of Control)(Ctl(Of Control)(frm, "CtrSaveCancle1"), "btnSave"))
                            Assert.NotEqual("", Ctl(Of Control)(frm, "txtsubscription_Code").Text)
                            Assert.False(Ctl(Of CheckBox)(frm, "chk_Active").Checked)
                            TestDb.Click(Ctl(Of Control)(frm, "btnPost"))
                        End Sub)

        WhileOpen(dash, Sub(frm)
                            ChooseClient(frm, client)
                            Assert.Equal({office, "1200", "3", "5", "20", "ftp.example", "ftpuser", "secret"},
                                         {"txtOfficeCode", "txtAmountBTD", "txtCycle", "txt_MaxUser", "txt_MaxStorage", "txtFTP_address", "txtFTP_usr", "txtFTP_PWD"}.Select(Function(n) Ctl(Of Control)(frm, n).Text))
                            Assert.Equal({#1/1/2030#, #12/31/2030#}, {Ctl(Of DateTimePicker)(frm, "dtpDateStart").Value, Ctl(Of DateTimePicker)(frm, "dtpDateEnd").Value})
                            Assert.Equal({True, True, False}, {Ctl(Of CheckBox)(frm, "chk_Active").Checked, Ctl(Of CheckBox)(frm, "chkOnline_FTP").Checked, Ctl(Of CheckBox)(frm, "chkOnline_DB").Checked})
                            Assert.Equal({7L, 1L, 0L, 1L}, {Plan(frm).intPlanCode.Value, Plan(frm).intF_Work.Value, Plan(frm).intF_Company.Value, Plan(frm).intActive.Value})
                        End Sub)
        Assert.Single(GlobalCls.lstSubscription_M_Data)
        Assert.Empty(TestDb.ShownMessages)
    End Sub

    <Fact>
    Public Sub AClientsLatestSubscriptionIsShownFirstAndADeletedOneLeavesTheEarlier()
        Dim dash = TestDb.OpenMainWindow()
        Dim client = NewClient()
        For Each intYear In {2031, 2032}
            SubscriptionCls.Sql_Subscription_M_Trans(New Subscription_M_Data With {.strOpr = "Add", .strOfficeCode = "OFC" & intYear, .intPartynCode = client.intParticipantCode,
                .dtmStartDate = New Date(intYear, 1, 1), .dtmEndDate = New Date(intYear, 12, 31), .intCreatedBy = User})
        Next
        TestDb.AnswerYes = True

        WhileOpen(dash, Sub(frm)
                            ChooseClient(frm, client)
                            Assert.Equal("OFC2032", Ctl(Of Control)(frm, "txtOfficeCode").Text)
                            TestDb.Click(Ctl(Of Control)(frm, "btn_I_DeleteInv"))
                            Assert.Equal("OFC2031", Ctl(Of Control)(frm, "txtOfficeCode").Text)
                        End Sub)
        Assert.Equal("OFC2031", Assert.Single(SubscriptionCls.Sql_Subscription_M_Trans(New Subscription_M_Data With {.strOpr = "Search", .intPartynCode = client.intParticipantCode})).strOfficeCode)
    End Sub

    <Fact>
    Public Sub ASubscriptionWithoutItsOfficeCodeIsRefusedWithTheProgramsMessage()
        Dim dash = TestDb.OpenMainWindow()
        Dim client = NewClient()
        WhileOpen(dash, Sub(frm)
                            ChooseClient(frm, client)
                            TestDb.Click(Ctl(Of Control)(frm, "btnCreateInvoice"))
                            Assert.Equal("", Ctl(Of Control)(frm, "txtsubscription_Code").Text)
                        End Sub)
        Assert.Equal("هذا الحقل إلزامي", Assert.Single(TestDb.ShownMessages))
        Assert.Empty(SubscriptionCls.Sql_Subscription_M_Trans(New Subscription_M_Data With {.strOpr = "Search", .intPartynCode = client.intParticipantCode}))
    End Sub

End Class
