Imports Common
Imports NorreNor
Imports Xunit

''' <summary>
''' Alerts, tasks and the calendar: frmAllAlerts opened from the main window's schedule page (its right-click
''' menu) and from a record's alert counts, the schedule's month and day, the reminder count of the main window,
''' a record's alerts list, the e-mail of an alert and its calendar sync.
''' </summary>
Public Class AlertScreenTests
    Inherits ScreenTest

    ''' <summary>The user's right click on the schedule (which sets the day the menu adds to), then its menu item.</summary>
    Private Shared Sub ScheduleMenu(schedule As MySchdule, caption As String)
        Dim host = TestDb.Find(Of Syncfusion.Windows.Forms.Schedule.ScheduleControl)(schedule, "scheduleControl1").GetScheduleHost()
        TestDb.Raise(host, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 2, 2, 0))
        host.ContextMenu.MenuItems.Cast(Of MenuItem)().Single(Function(m) m.Text = caption).PerformClick()
        TestDb.Rethrow()
    End Sub

    Private Shared Sub FillTask(frm As frmAllAlerts, subject As String)
        TestDb.Find(Of ctrTextBox)(frm, "txtAlertReason").Text = subject
        TestDb.Find(Of ctrTextBox)(frm, "txtAlertNote").Text = "note of " & subject
        TestDb.Find(Of DateTimePicker)(frm, "dtpTimeFrom").Value = Date.Now
    End Sub

    Private Shared Sub Save(frm As Form)
        TestDb.Click(TestDb.Find(Of Control)(frm, "btnSave"))
    End Sub

    ''' <summary>The messages the local mail server (scripts/smtp-sink.py, started by scripts/test.sh) has taken.</summary>
    Private Shared Function Mails() As List(Of String)
        Dim folder = If(Environment.GetEnvironmentVariable("NORRENOR_MAIL_DIR"), IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", ".run", "mail"))
        If Not IO.Directory.Exists(folder) Then Return New List(Of String)
        Return IO.Directory.GetFiles(folder, "*.eml").Select(Function(f) IO.File.ReadAllText(f)).ToList()
    End Function

    ''' <summary>The alert's e-mail screen, opened from frmAllAlerts, sent to the address given.</summary>
    Private Shared Sub SendEmail(frm As frmAllAlerts, strTo As String)
        TestDb.WhenShown(Of frmSendEmail)(Sub(mail)
                                               TestDb.Find(Of ctrTextBox)(mail, "txtFrom").Text = "office@example.com"
                                               TestDb.Find(Of ctrTextBox)(mail, "txtTo").Text = strTo
                                               TestDb.Click(TestDb.Find(Of Control)(mail, "btnSend"))
                                           End Sub)
        TestDb.ClickModal(TestDb.Find(Of Control)(frm, "btn_A_SendEMail"))
    End Sub

    Private Shared Function Row(subject As String) As CalenderData
        Return DAL.CalenderCls.Sql_Calender_Search(New CalenderData With {.strOpr = "Search"}).SingleOrDefault(Function(c) c.strTitle = subject)
    End Function

    <Fact>
    Public Sub ATaskForTodayAddedOnTheSchedulePageShowsInItsDayAndInTheReminderCountAndIsEMailed()
        Dim dash = TestDb.OpenMainWindow()
        TestDb.Click(TestDb.Find(Of Control)(dash, "btn_DB_Calender"))
        Dim schedule = TestDb.Find(Of MySchdule)(dash, "MySchdule1")
        Dim count = TestDb.Find(Of Control)(dash, "NoOfNotifications_reminder")
        Dim before = CInt(count.Text)
        Dim subject = TestDb.Unique("Task")

        TestDb.WhenShown(Of frmAllAlerts)(Sub(frm)
                                               FillTask(frm, subject)
                                               Save(frm)
                                               SendEmail(frm, "lawyer@example.com")
                                           End Sub)
        ScheduleMenu(schedule, "Add Task")

        Dim saved = Row(subject)
        Assert.NotNull(saved)
        Assert.Equal(CLng(Globals.ScreenCalenderCategoryEnum.Tasks), saved.intTEMType.Value)
        Assert.Equal(GlobalCls.lstLoginInfo(0).intUserCode.Value, saved.intSendTo.Value)
        Assert.Equal(Date.Today, saved.tmStart.Value.Date)
        Assert.Equal(before + 1, CInt(count.Text))
        TestDb.Click(TestDb.Find(Of Control)(schedule, "btnShowDay"))
        Dim host = TestDb.Find(Of Syncfusion.Windows.Forms.Schedule.ScheduleControl)(schedule, "scheduleControl1").GetScheduleHost()
        Assert.Contains(subject, host.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(2).Text))
        Assert.False(GlobalCls.IsOpenAllAlert)
        Dim mail = Assert.Single(Mails().Where(Function(m) m.Contains(subject)))
        Assert.Contains("Subject: " & subject, mail)
        Assert.Contains("lawyer@example.com", mail)
    End Sub

    <Fact>
    Public Sub AnEMailToABadAddressIsRefusedWithTheProgramsMessageAndNotSent()
        TestDb.OpenMainWindow()
        Dim subject = TestDb.Unique("BadMail")
        Dim frm As New frmAllAlerts With {.ScreenType = Globals.ScreenCalenderCategoryEnum.AddTask}
        frm.Show()
        FillTask(frm, subject)
        Save(frm)

        SendEmail(frm, "not an address")

        Assert.Equal("البريد الإلكتروني غير صحيح: not an address", Assert.Single(TestDb.ShownMessages))
        Assert.Empty(Mails().Where(Function(m) m.Contains(subject)))
    End Sub

    <Fact>
    Public Sub AnAlertAddedFromACaseShowsInTheCountsAndTheAlertsListOfThatCase()
        Dim caseCode = DAL.CaseCls.Insert(New CaseData With {.intSerial = New Random().Next(100000, 999999), .intYear = Date.Today.Year,
            .dtmCaseDate = Date.Today, .intCreatedBy = 1, .intLastUpdatedBy = 1}).Single().intCaseCode
        TestDb.OpenMainWindow()
        Dim view As New UC_ALert_View_Vertical
        view.Initail_Alert_View(caseCode, Globals.RelatedCategory.Cases)
        view.ScreenCategory = Globals.RelatedCategory.Cases
        Dim subject = TestDb.Unique("CaseTask")

        TestDb.WhenShown(Of frmAllAlerts)(Sub(frm)
                                               FillTask(frm, subject)
                                               Save(frm)
                                           End Sub)
        TestDb.ClickModal(TestDb.Find(Of Control)(view, "btnAddAlert"))

        Assert.Equal("1", TestDb.Find(Of Control)(view, "lblAll").Text)
        Assert.Equal("1", TestDb.Find(Of Control)(view, "lblToday").Text)
        Dim listed As New List(Of String)
        TestDb.WhenShown(Of frmShowRelatedAlerts)(Sub(frm) listed.AddRange(frm.lstCalenderData.Select(Function(c) c.strTitle)))
        TestDb.Raise(TestDb.Find(Of Control)(view, "lblAll"), "OnDoubleClick", EventArgs.Empty)
        TestDb.Rethrow()
        Assert.Equal({subject}, listed)
        Assert.Equal(caseCode, Row(subject).intRelatedCode)
        view.Dispose()
    End Sub

    <Fact>
    Public Sub AnAllDayEventKeepsItsDateAndNoTimes()
        TestDb.OpenMainWindow()
        Dim day = Date.Today.AddDays(3)
        Dim frm As New frmAllAlerts With {.ScreenType = Globals.ScreenCalenderCategoryEnum.Events, .myDate_Sended = day}
        frm.Show()
        Dim subject = TestDb.Unique("AllDay")
        FillTask(frm, subject)
        TestDb.Find(Of CheckBox)(frm, "swAllDay").Checked = True
        Assert.False(TestDb.Find(Of Control)(frm, "tblEventHours").Visible)
        Save(frm)

        Dim saved = Row(subject)
        Assert.Equal(1L, saved.intAllDay.Value)
        Assert.Equal(CLng(Globals.ScreenCalenderCategoryEnum.Events), saved.intTEMType.Value)
        Assert.Equal(day, saved.dtmDueDate.Value)
        Assert.Equal(day, saved.tmStart.Value)
        Assert.Equal(day, saved.tmEnd.Value)
    End Sub

    <Fact>
    Public Sub ATaskWithNoSubjectIsRefusedWithTheProgramsMessage()
        TestDb.OpenMainWindow()
        Dim before = DAL.CalenderCls.Sql_Calender_Search(New CalenderData With {.strOpr = "Search"}).Count
        Dim frm As New frmAllAlerts With {.ScreenType = Globals.ScreenCalenderCategoryEnum.AddTask}
        frm.Show()
        FillTask(frm, "  ")
        Save(frm)

        Assert.Equal(Dalvatra.RequiredField, Assert.Single(TestDb.ShownMessages))
        Assert.Equal(before, DAL.CalenderCls.Sql_Calender_Search(New CalenderData With {.strOpr = "Search"}).Count)
    End Sub

    <Fact>
    Public Sub ChangingTheMonthOfTheScheduleShowsThatMonthsItemsAndRaisesTheChange()
        Dim dash = TestDb.OpenMainWindow()
        TestDb.Click(TestDb.Find(Of Control)(dash, "btn_DB_Calender"))
        Dim schedule = TestDb.Find(Of MySchdule)(dash, "MySchdule1")
        Dim day = New Date(Date.Today.Year, Date.Today.Month, 1).AddMonths(2).AddDays(4).AddHours(10)
        Dim subject = TestDb.Unique("NextMonth")
        DAL.CalenderCls.Sql_Calender_Trans(New CalenderData With {.strOpr = "Add", .intTEMType = Globals.ScreenCalenderCategoryEnum.Tasks, .intTEMCategoryCode = 1, .strTitle = subject, .dtmDueDate = day,
            .tmStart = day, .tmEnd = day.AddHours(1), .intSendTo = 1, .intSendFrom = 1})
        Dim raised = 0
        AddHandler schedule.UC_CalenderChanged, Sub() raised += 1
        Dim control = TestDb.Find(Of Syncfusion.Windows.Forms.Schedule.ScheduleControl)(schedule, "scheduleControl1")

        control.Calendar.SetDate(day)
        Assert.Equal(day.ToString("MMMM yyyy", Globalization.CultureInfo.InvariantCulture), control.HeaderLabel.Text)
        Assert.Equal(1, raised)
        Assert.Contains(subject, control.GetScheduleHost().Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(2).Text))
    End Sub

    <Fact>
    Public Sub AnItemMovedToAnotherDayThroughTheSchedulesEditMenuIsOnThatDayOfTheSchedule()
        Dim subject = TestDb.Unique("Moved")
        AddToday(subject)
        Dim dash = TestDb.OpenMainWindow()
        TestDb.Click(TestDb.Find(Of Control)(dash, "btn_DB_Calender"))
        Dim schedule = TestDb.Find(Of MySchdule)(dash, "MySchdule1")
        Dim control = TestDb.Find(Of Syncfusion.Windows.Forms.Schedule.ScheduleControl)(schedule, "scheduleControl1")
        control.GetScheduleHost().Items.Cast(Of ListViewItem)().Single(Function(i) i.SubItems(2).Text = subject).Selected = True
        Dim day = Date.Today.AddDays(2)

        TestDb.WhenShown(Of frmAllAlerts)(Sub(frm)
                                               TestDb.Find(Of DateTimePicker)(frm, "dtpDueDate").Value = day
                                               Save(frm)
                                           End Sub)
        ScheduleMenu(schedule, "Edit appointments")

        Assert.Contains(subject, control.DataSource.GetScheduleForDay(day).Select(Function(a) a.Subject))
        Assert.DoesNotContain(subject, control.DataSource.GetScheduleForDay(Date.Today).Select(Function(a) a.Subject))
    End Sub

    Private Shared Sub AddToday(subject As String)
        DAL.CalenderCls.Sql_Calender_Trans(New CalenderData With {.strOpr = "Add", .intTEMType = Globals.ScreenCalenderCategoryEnum.Tasks, .intTEMCategoryCode = 1, .strTitle = subject,
            .dtmDueDate = Date.Today, .tmStart = Date.Now, .tmEnd = Date.Now, .intSendTo = 1, .intSendFrom = 1, .intLastUpdatedBy = 1})
    End Sub

    <Fact>
    Public Sub OnOpeningTheMainWindowShowsTheCountAndTheNoticeOfTheDueReminders()
        AddToday(TestDb.Unique("Due"))
        Dim intNew As Long? = 0
        DAL.CalenderCls.Sql_Calender_Search_Reminder(1, New SerializableList(Of CalenderData), intNew)

        Dim dash = TestDb.OpenMainWindow()

        Assert.Equal(intNew.ToString(), TestDb.Find(Of Control)(dash, "NoOfNotifications_reminder").Text)
        Dim notice = Assert.Single(Application.OpenForms.OfType(Of Notifier)())
        Assert.Contains("(" & intNew.ToString() & ")", TestDb.Find(Of Control)(notice, "lblMsg").Text)
    End Sub

    <Fact>
    Public Sub GalreniaServiceGivesACalendarItemWithItsNamesThroughTheStandIn()
        AddToday(TestDb.Unique("Service"))

        Dim row = Assert.Single(New GalreniaService().Get().AlertTable.Rows.Cast(Of DataRow)())

        For Each strColumn In {"SendFromName", "TEMCategoryDesc", "TEMStatusDesc", "LastUpdatedByName", "myTimedesc"}
            Assert.False(IsDBNull(row(strColumn)), strColumn)
        Next
    End Sub

    Private Shared Function AddHearing(day As Date, reason As String) As HearingData
        Dim caseCode = DAL.CaseCls.Insert(New CaseData With {.intSerial = New Random().Next(100000, 999999), .intYear = day.Year,
            .dtmCaseDate = day, .intCreatedBy = 1, .intLastUpdatedBy = 1}).Single().intCaseCode
        Return DAL.HearingCls.Sql_Hearing_Trans(New HearingData With {.strOpr = "Add", .intCaseCode = caseCode, .strHearingReason = reason,
            .dtmFromDate = day, .dtmTimeDate = day, .intUserID = 1, .intHearingType = 1, .intLastUpdatedBy = 1}).Single(Function(h) h.strHearingReason = reason)
    End Function

    <Fact>
    Public Sub TheUnpostedHearingsLabelOpensTheLawyersAgendaWithTodaysHearings()
        Dim reason = TestDb.Unique("Hear")
        AddHearing(Date.Today.AddHours(11), reason)
        Dim dash = TestDb.OpenMainWindow()

        TestDb.Click(TestDb.Find(Of Control)(dash, "GunaLabel31"))

        Dim agenda = Assert.Single(Application.OpenForms.OfType(Of frmLawyerSchedule)())
        Assert.Contains(reason, agenda.lstHearingData.Select(Function(h) h.strHearingReason))
    End Sub

    <Fact>
    Public Sub TheAgendaAsALookupHandsBackTheHearingDoubleClickedInItsRange()
        TestDb.OpenMainWindow()
        Dim day = New Date(2091, 1, 1).AddDays(New Random().Next(300))
        Dim reason = TestDb.Unique("Hear")
        Dim hearing = AddHearing(day.AddHours(9), reason)
        AddHearing(day.AddDays(9), TestDb.Unique("Later"))
        Dim agenda As New frmLawyerSchedule With {.BlnIsLookUp = True}
        agenda.Show()
        TestDb.Find(Of DateTimePicker)(agenda, "dtpFrom").Value = day
        TestDb.Find(Of DateTimePicker)(agenda, "dtpTo").Value = day.AddDays(1)
        TestDb.Click(TestDb.Find(Of Control)(agenda, "btnSearch"))

        Dim row = Assert.Single(agenda.lstHearingData)
        TestDb.DoubleClickRow(TestDb.Find(Of DataGridView)(agenda, "dgvExecutionMethod"), 0)

        Assert.Equal(hearing.intHearingCode, CType(agenda.objSelectedBaseData, HearingData).intHearingCode)
        Assert.True(agenda.IsDisposed)
    End Sub

    <Fact>
    Public Sub TheTaskSearchListsTheUsersItemsOfTheStatusChosen()
        TestDb.OpenMainWindow()
        Dim subject = TestDb.Unique("Search")
        AddToday(subject)
        Dim search As New frmSearchTasks
        search.Show()
        Assert.Contains(subject, search.lstCalenderData.Select(Function(c) c.strTitle))

        TestDb.Find(Of ComboBox)(search, "cboStatus").SelectedIndex = 3

        Assert.DoesNotContain(subject, search.lstCalenderData.Select(Function(c) c.strTitle))
        Assert.All(search.lstCalenderData, Sub(c) Assert.Equal(3L, c.intTEMStatus.Value))
    End Sub

    <Fact>
    Public Sub TheGoogleButtonOfAnAlertSavedFromTheInboxAddsItsEventToTheSignedInUsersCalendar()
        ' ClsGoogle.NewAuth signs in as "user": that profile's primary calendar of the Calendar stand-in.
        Dim file = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "Google.Apis.Calendar.v3", "user", "events-primary.json")
        Dim events = Function() If(IO.File.Exists(file), Newtonsoft.Json.JsonConvert.DeserializeObject(Of List(Of Google.Apis.Calendar.v3.Data.Event))(IO.File.ReadAllText(file)), New List(Of Google.Apis.Calendar.v3.Data.Event))
        Dim count = events().Count
        ' The program's client secrets, beside the program (the runner's folder here).
        Dim secrets = Application.StartupPath & "\client_secret_HK.json"
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "client_secret_HK.json"), secrets, True)
        Try
            Dim dash = TestDb.OpenMainWindow()
            TestDb.Click(TestDb.Find(Of Control)(dash, "btnInbox"))
            Dim frm = Application.OpenForms.OfType(Of frmAllAlerts)().Single()
            FillTask(frm, TestDb.Unique("Task"))
            Save(frm)
            Dim sent = Date.Now
            TestDb.Click(TestDb.Find(Of Control)(frm, "btnSendToGoogle"))

            Dim added = events()
            Assert.Equal(count + 1, added.Count)
            Assert.Equal("a New Hearing Reminder", added.Last().Summary)
            Assert.InRange(added.Last().Start.DateTime.Value, sent.AddDays(4).AddHours(2), Date.Now.AddDays(4).AddHours(2))
        Finally
            IO.File.Delete(secrets)
        End Try
    End Sub

    <Fact>
    Public Sub APartyPickedForAnAlertThroughTheParticipantLookupIsSavedWithIt()
        Dim name = TestDb.Unique("AlertParty")
        Dim party = DAL.ParticipantCls.Sql_Party_Trans(New ParticipantData With {.strOpr = "Add", .strFirstName = name, .intActive = 1,
            .intParticipantType = Globals.ParticipantType.Client, .intCreatedBy = 1, .intLastUpdatedBy = 1}).Single().intParticipantCode
        Dim dash = TestDb.OpenMainWindow()
        TestDb.Click(TestDb.Find(Of Control)(dash, "btn_DB_Calender"))
        Dim subject = TestDb.Unique("PartyTask")
        TestDb.WhenShown(Of frmAllAlerts)(Sub(frm)
                                        FillTask(frm, subject)
                                        TestDb.WhenShown(Of frmParticipants)(Sub(f)
                                                                                 TestDb.Find(Of ctrComboBox)(f, "cboParticipantType").SelectedValue = CLng(Globals.ParticipantType.Client)
                                                                                 TestDb.Find(Of Control)(f, "txtFirstName").Text = name
                                                                                 TestDb.Click(TestDb.Find(Of Control)(f, "btnSave"))
                                                                                 Dim grid = TestDb.Find(Of DataGridView)(f, "dgvExecutionMethod")
                                                                                 grid.CurrentCell = grid.Rows(0).Cells(0)
                                                                                 TestDb.Click(TestDb.Find(Of Control)(f, "btnSelect"))
                                                                             End Sub)
                                        TestDb.ClickModal(TestDb.Find(Of ctrScreenOpener)(frm, "CtrScreenOpener2").btnOpen)
                                        Save(frm)
                                    End Sub)
        ScheduleMenu(TestDb.Find(Of MySchdule)(dash, "MySchdule1"), "Add Task")

        Dim saved = DAL.AlertCls.Sql_Get_Calendar_Party_ByAlertCode(New AlertPartyData With {.intAlertCode = Row(subject).intTEMCode})
        Assert.Equal({party}, saved.Select(Function(p) p.intPartyCode))
    End Sub

    <Fact>
    Public Sub AnAttendeePickedBeforeTheSendToUserIsChangedIsSavedAsThatUser()
        Dim login = TestDb.Unique("aide")
        DAL.UsersCls.Sql_Users_Trans(New UserData With {.strOpr = "Add", .strUserLogin = login, .strUserName = login, .strUserPassword = "pw",
            .intActive = 1, .intRoleCode = Globals.LoginType.NormalUser, .intGroupCode = 1, .intCreatedBy = 1, .intLastUpdatedBy = 1})
        TestDb.OpenMainWindow()
        Dim subject = TestDb.Unique("Meeting")
        Dim frm As New frmAllAlerts With {.ScreenType = Globals.ScreenCalenderCategoryEnum.AddTask}
        frm.Show()
        FillTask(frm, subject)
        Dim box = TestDb.Find(Of Syncfusion.Windows.Forms.Tools.MultiSelectionComboBox)(frm, "MultiSelectionComboBox1")
        Dim aide = box.Items.Cast(Of LookupData)().Single(Function(u) u.strLookupText = login)
        box.SelectedItem = aide
        TestDb.Raise(box, "OnSelectionChangeCommitted", EventArgs.Empty)
        TestDb.Find(Of ctrComboBox)(frm, "cboUserID").SelectedValue = aide.intLookupId
        Save(frm)

        Dim saved = Assert.Single(DAL.AlertCls.Sql_Get_Calendar_Party_ByAlertCode(New AlertPartyData With {.intAlertCode = Row(subject).intTEMCode}))
        Assert.Equal(aide.intLookupId, saved.intUserCode)
        Assert.Null(saved.intPartyCode)
        Assert.Equal(login, saved.strPartyName)
    End Sub
End Class
