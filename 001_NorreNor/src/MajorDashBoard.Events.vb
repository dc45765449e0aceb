' MajorDashBoard's handlers for the events its files declare but never joined, written after the working twins in
' UC_Main, UC_Cases, UC_Work, UC_Party, UC_Income, UC_Office, UC_LiveChart(_V1) and the old shell MDIMain.
' Left unjoined on purpose: btnAddBills.MouseClick and btnFormCollection.MouseClick (their Click opens the menu; both
' would open it twice), GunaCM_BillsType.MouseClick, StatusBarAdvPanel1.Click and tbParty.Click (nothing to do there:
' the menu's items do the work), BunifuButton1.Click (no text, twin or use shows what it is for).
Partial Public Class MajorDashBoard

#Region "Header"

    ''' <summary>The user's favourites, as UC_Main's home page opens them.</summary>
    Private Sub btnShowFav_Click(sender As Object, e As EventArgs) Handles btnShowFav.Click
        If GlobalCls.IsOpenFav Then Exit Sub
        GlobalCls.IsOpenFav = True
        Dim frm As New frmShowFav
        frm.Show()
    End Sub

    Private Sub btnAdminSetting_Click(sender As Object, e As EventArgs) Handles btnAdminSetting.Click
        GunaCM_Users.Show(btnAdminSetting, btnAdminSetting.PointToClient(Cursor.Position))
    End Sub

    Private Sub tsmUsers_Click(sender As Object, e As EventArgs) Handles tsmUsers.Click
        If Not GlobalCls.IsOpenUsers Then
            GlobalCls.IsOpenUsers = True
            UsersForm = New frmUsers()
            UsersForm.Show()
        End If
    End Sub

    Private Sub tsmPrivilege_Click(sender As Object, e As EventArgs) Handles tsmPrivilege.Click
        If Not GlobalCls.IsOpenUserSecurity Then
            GlobalCls.IsOpenUserSecurity = True
            FormUserSecurity = New frmUsersSecurity()
            FormUserSecurity.Show()
        End If
    End Sub

    Private Sub btnDataBase_Click(sender As Object, e As EventArgs) Handles btnDataBase.Click
        If CInt(Common.UtilCls.getSettingAllowBackUp()) = 1 Then
            If Not GlobalCls.IsOpenBackUpRestore Then
                GlobalCls.IsOpenBackUpRestore = True
                BackupForm = New SQLBackup
                BackupForm.Show()
            End If
        End If
    End Sub

    Private Sub tsmConnectionSetting_Click(sender As Object, e As EventArgs) Handles tsmConnectionSetting.Click
        frmConnChanger.Show()
    End Sub

    Private Sub tsmLogFile_Click(sender As Object, e As EventArgs) Handles tsmLogFile.Click
        If Not GlobalCls.IsOpenLogSerch Then
            GlobalCls.IsOpenLogSerch = True
            SearchLogForm = New frmLogSearch
            SearchLogForm.ShowDialog()
            GlobalCls.IsOpenLogSerch = False
        End If
    End Sub

    ''' <summary>
    ''' The licence screen shows the features and dates the start form loaded; it is modal, so one
    ''' instance at a time.
    ''' </summary>
    Private Sub btnLicense_Click(sender As Object, e As EventArgs) Handles btnLicense.Click
        Dim frm As New FrmLicense
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Messages, as the old shell's messages item opened them.
    ''' </summary>
    Private Sub btnInbox_Click(sender As Object, e As EventArgs) Handles btnInbox.Click, NoOfNotifications1.Click
        If Not GlobalCls.IsOpenMsg Then
            GlobalCls.IsOpenMsg = True
            Dim MsgForm As New frmAllAlerts
            MsgForm.blnAddAlertFromMaster = Common.Globals.LookUpOperationEnm.Alert
            MsgForm.ScreenType = Common.Globals.ScreenCalenderCategoryEnum.AgencyMansoob
            MsgForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Today's reminders of the user, as UC_Main's task tile shows them.
    ''' </summary>
    Private Sub imgReminder_Click(sender As Object, e As EventArgs) Handles imgReminder.Click, NoOfNotifications_reminder.Click
        If GlobalCls.IsOpenTaskViewer Then Exit Sub
        GlobalCls.IsOpenTaskViewer = True
        Dim FormTaskView As New frmShowRelatedAlerts
        FormTaskView.intPartyCode = GlobalCls.lstLoginInfo(0).intUserCode
        FormTaskView.str_Search_opr = "Summary_Today"
        FormTaskView.ShowDialog()
    End Sub

    ''' <summary>
    ''' The hearings not posted yet in the lawyer's agenda, as the old shell's notice of them opened it.
    ''' </summary>
    Private Sub GunaLabel31_Click(sender As Object, e As EventArgs) Handles GunaLabel31.Click
        If GlobalCls.IsOpenLawyerSchedule Then Exit Sub
        GlobalCls.IsOpenLawyerSchedule = True
        LawyerScheduleForm = New frmLawyerSchedule With {.Islookup = True}
        LawyerScheduleForm.Show()
    End Sub

    ''' <summary>
    ''' Lists the open windows under the menu's own items; a click on one brings its window forward.
    ''' </summary>
    Private Sub btnFormCollection_Click(sender As Object, e As EventArgs) Handles btnFormCollection.Click
        For i As Integer = GunaCM_Opened_Forms.Items.Count - 1 To 0 Step -1
            If TypeOf GunaCM_Opened_Forms.Items(i).Tag Is Form Then GunaCM_Opened_Forms.Items.RemoveAt(i)
        Next
        myForms = Application.OpenForms
        For Each frm As Form In myForms
            If frm Is Me OrElse Not frm.Visible Then Continue For
            Dim item As New ToolStripMenuItem(frm.Text)
            item.Tag = frm
            GunaCM_Opened_Forms.Items.Add(item)
        Next
        GunaCM_Opened_Forms.Show(btnFormCollection, btnFormCollection.PointToClient(Cursor.Position))
    End Sub

    Private Sub GunaCM_Opened_Forms_Click(sender As Object, e As EventArgs) Handles GunaCM_Opened_Forms.Click
        For Each item As ToolStripItem In GunaCM_Opened_Forms.Items
            If item.Selected AndAlso TypeOf item.Tag Is Form Then
                Dim frm As Form = DirectCast(item.Tag, Form)
                If frm.WindowState = FormWindowState.Minimized Then frm.WindowState = FormWindowState.Normal
                frm.Activate()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Every hour: ends when the session is no longer authorised, else refreshes the reminders and,
    ''' when some are new, shows their notice.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Timer1.Interval = CInt(TimeSpan.FromMinutes(60).TotalMilliseconds)
        Timer1.Start()
        If Not GlobalCls.Autherized Then
            Me.Close()
            Return
        End If
        RefreshReminders()
        ShowReminderNotice()
    End Sub

    ''' <summary>The notice of the new reminders, when there are some.</summary>
    Private Sub ShowReminderNotice()
        If CInt(NoOfNotifications_reminder.Text) = 0 Then Exit Sub
        notiferForm = New Notifier With {.intNoOfAlerts = CInt(NoOfNotifications_reminder.Text)}
        notiferForm.Show()
    End Sub

    ''' <summary>
    ''' The ring beside the refresh button counts the time since the last refresh: it fills over a
    ''' minute (one tick a second) and then starts again, adding a minute to xFakeTimerCount_mintus.
    ''' </summary>
    Private Sub Timer_Fake_Tick(sender As Object, e As EventArgs) Handles Timer_Fake.Tick
        xFakeTimerCount += 1
        If xFakeTimerCount >= 60 Then
            xFakeTimerCount = 0
            xFakeTimerCount_mintus += 1
        End If
        Guna2CircleProgressBar1_refersh.Value = xFakeTimerCount * 100 \ 60
    End Sub

    Private Sub MySchdule1_UC_CalenderChanged() Handles MySchdule1.UC_CalenderChanged
        RefreshReminders()
    End Sub

    ''' <summary>
    ''' Reloads the user's reminders; the tile shows how many are new (status 1).
    ''' </summary>
    Private Sub RefreshReminders()
        Try
            Dim lstNew As New SerializableList(Of CalenderData)
            Dim intNew As Long? = 0
            lstReminderData = DAL.CalenderCls.Sql_Calender_Search_Reminder(GlobalCls.lstLoginInfo(0).intUserCode, lstNew, intNew)
            NoOfNotifications_reminder.Text = If(intNew, 0).ToString
        Catch ex As Exception
            Common.ErrorHandlercls.WriteError(ex)
        End Try
    End Sub

#End Region

#Region "Pages"

    Private Sub btn_DB_Home_CheckedChanged(sender As Object, e As EventArgs) Handles btn_DB_Home.CheckedChanged
        If Not btn_DB_Home.Checked Then Exit Sub
        BunifuPages1.SelectedTab = tbHome
        FilldataHome(0, 0)
    End Sub

    Private Sub btn_DB_Cases_Click(sender As Object, e As EventArgs) Handles btn_DB_Cases.Click
        BunifuPages1.SelectedTab = tbCases
        If cboDashBoard_Case_Yers.SelectedValue <> -1 Then
            LoadDashBoard_By_years(cboDashBoard_Case_Yers.SelectedValue, RequestDashBoard_Data.DBCase, 1)
            FilldataCases()
        End If
    End Sub

    Private Sub btn_DB_Work_Click(sender As Object, e As EventArgs) Handles btn_DB_Work.Click
        BunifuPages1.SelectedTab = tbWork
        cboDashBoard_Work_Yers_cboLookUpIndexChanged(cboDashBoard_Work_Yers, EventArgs.Empty)
    End Sub

    Private Sub btn_DB_Parties_CheckedChanged(sender As Object, e As EventArgs) Handles btn_DB_Parties.CheckedChanged
        If Not btn_DB_Parties.Checked Then Exit Sub
        BunifuPages1.SelectedTab = tbParty
        cboDashBoard_Party_Yers_cboLookUpIndexChanged(cboDashBoard_Party_Yers, EventArgs.Empty)
    End Sub

    Private Sub btn_DB_Office_CheckedChanged(sender As Object, e As EventArgs) Handles btn_DB_Office.CheckedChanged
        If Not btn_DB_Office.Checked Then Exit Sub
        BunifuPages1.SelectedTab = tbOffice
        cboDashBoard_office_Yers_cboLookUpIndexChanged(cboDashBoard_office_Yers, EventArgs.Empty)
    End Sub

    Private Sub btn_DB_Money_CheckedChanged(sender As Object, e As EventArgs) Handles btn_DB_Money.CheckedChanged
        If Not btn_DB_Money.Checked Then Exit Sub
        BunifuPages1.SelectedTab = tbMoney
        FilldataMoney()
    End Sub

    Private Sub btn_DB_Balance_CheckedChanged(sender As Object, e As EventArgs) Handles btn_DB_Balance.CheckedChanged
        If Not btn_DB_Balance.Checked Then Exit Sub
        BunifuPages1.SelectedTab = tbBalance
        cboDashBoard_Balance_Yers_cboLookUpIndexChanged(cboDashBoard_Balance_Yers, EventArgs.Empty)
    End Sub

    Private Sub btn_DB_Calender_Click(sender As Object, e As EventArgs) Handles btn_DB_Calender.Click
        BunifuPages1.SelectedTab = tbSchedule
    End Sub

    Private Sub btn_DB_Client_Click(sender As Object, e As EventArgs) Handles btn_DB_Client.Click
        BunifuPages1.SelectedTab = tbClient
    End Sub

#End Region

#Region "Charts"

    Public Sub ResetGraph(myChart As LiveCharts.WinForms.CartesianChart)
        ' NaN lets the chart fit its range to the data again, undoing any zoom or pan.
        If myChart.AxisX.Count = 0 OrElse myChart.AxisY.Count = 0 Then Exit Sub
        myChart.AxisX(0).MinValue = Double.NaN
        myChart.AxisX(0).MaxValue = Double.NaN
        myChart.AxisY(0).MinValue = Double.NaN
        myChart.AxisY(0).MaxValue = Double.NaN
    End Sub

    Private Sub Reset_Home_Summary_Click(sender As Object, e As EventArgs) Handles Reset_Home_Summary.Click
        ResetGraph(CC_Home_Summary)
    End Sub

    Private Sub Reset_CC_Cases_Summary_Click(sender As Object, e As EventArgs) Handles Reset_CC_Cases_Summary.Click
        ResetGraph(CC_Cases_Summary)
    End Sub

    Private Sub Reset_CC_Work_Summary_Click(sender As Object, e As EventArgs) Handles Reset_CC_Work_Summary.Click
        ResetGraph(CC_Work_Summary)
    End Sub

    Private Sub Reset_CC_Summary_Party_Click(sender As Object, e As EventArgs) Handles Reset_CC_Summary_Party.Click
        ResetGraph(CC_Summary_Party)
    End Sub

    Private Sub Reset_CC_Office_Cum_Click(sender As Object, e As EventArgs) Handles Reset_CC_Office_Cum.Click
        ResetGraph(CC_Office_Cum)
    End Sub

    Private Sub Reset_CC_Office_Summary_Click(sender As Object, e As EventArgs) Handles Reset_CC_Office_Summary.Click
        ResetGraph(CC_Office_Summary)
    End Sub

    Private Sub Reset_CC_Money_OverDue_Click(sender As Object, e As EventArgs) Handles Reset_CC_Money_OverDue.Click
        ResetGraph(CC_Money_OverDue)
    End Sub

    Private Sub Reset_CC_Money_Cum_Click(sender As Object, e As EventArgs) Handles Reset_CC_Money_Cum.Click
        ResetGraph(CC_Money_Cum)
    End Sub

    Private Sub Reset_CC_Balance_IN_Out_Click(sender As Object, e As EventArgs) Handles Reset_CC_Balance_IN_Out.Click
        ResetGraph(CC_Balance_IN_Out)
    End Sub

    ''' <summary>
    ''' On: the home summary shows the actual (paid) costs and income; off: the recorded ones, as
    ''' FilldataHome draws them.
    ''' </summary>
    Private Sub Home_switch_Actual_Planned_CheckedChanged(sender As Object, e As EventArgs) Handles Home_switch_Actual_Planned.CheckedChanged
        Try
            ResetChart(CC_Home_Summary)
            If Home_switch_Actual_Planned.Checked Then
                generateChart(0, "Money", Common.Globals.MyChartType.Line, CC_Home_Summary, LegendLocation.Up, Common.Globals.SeriesType.Series_Out_In_Actual, lstDashBoard_General_Cum, Nothing, 0, 1, lstDashBoard_General_Cum_IN)
            Else
                generateChart(0, "Money", Common.Globals.MyChartType.Line, CC_Home_Summary, LegendLocation.Up, Common.Globals.SeriesType.Cummulative_Outcome_Income, lstDashBoard_General_Cum, Nothing, 0, 1, lstDashBoard_General_Cum_IN)
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Home"

    Private Sub lbl_Home_Cases_Click(sender As Object, e As EventArgs) Handles lbl_Home_Cases.Click, btn_Home_Srh_ThisMON.Click
        If GlobalCls.IsOpenSearchCase Then Exit Sub
        GlobalCls.IsOpenSearchCase = True
        SearchCaseForm = New frmSearchCases
        SearchCaseForm.enumSearchFromDash = Common.Globals.SearchFromDashBoard.SearchFromHomeCases
        SearchCaseForm.ShowDialog()
    End Sub

    Private Sub btn_Home_Srh_Wrk_ThisMON_Click(sender As Object, e As EventArgs) Handles btn_Home_Srh_Wrk_ThisMON.Click, lbl_Home_Work.Click
        If GlobalCls.IsOpenWorkSearch Then Exit Sub
        GlobalCls.IsOpenWorkSearch = True
        GovProcSearchForm = New frmSearchContracts
        GovProcSearchForm.enumSearchFromDash = Common.Globals.SearchFromDashBoard.SearchFromHomeWork
        GovProcSearchForm.ShowDialog()
    End Sub

    Private Sub lbl_Home_Clients_Click(sender As Object, e As EventArgs) Handles lbl_Home_Clients.Click, GunaAdvenceButton8.Click
        ' Access is checked before the open flag is set, so a refusal does not block later attempts.
        If GlobalCls.lstSecurityInfo(0).intPartyAccess = 0 Then
            MessageShowCls.ShowError(Dalvatra.NoPrivileges)
            Return
        End If
        If GlobalCls.IsOpenParticipant Then Exit Sub
        GlobalCls.IsOpenParticipant = True
        ParticipantForm = New frmParticipants
        ParticipantForm.enumSearchFromDash = Common.Globals.SearchFromDashBoard.SearchFromHomePart
        ParticipantForm.ShowDialog()
    End Sub

#End Region

#Region "Cases"

    ''' <summary>A new case: the wait form opens the case screen (frmPBar sets IsOpenCase, frmCase clears it).</summary>
    Private Sub btn_Cases_Case_AddCase_Click(sender As Object, e As EventArgs) Handles btn_Cases_Case_AddCase.Click
        If Not GlobalCls.IsOpenCase Then
            BarForm = New frmPBar
            BarForm.Show()
        End If
    End Sub

    Private Sub btnDeleteMyCase_Click(sender As Object, e As EventArgs) Handles btnDeleteMyCase.Click
        If Not GlobalCls.IsOpenDeleteCase Then
            GlobalCls.IsOpenDeleteCase = True
            DeleteCaseForm = New frmDeleteCase
            DeleteCaseForm.StartPosition = FormStartPosition.CenterScreen
            DeleteCaseForm.ShowDialog()
        End If
    End Sub

    Private Sub btnUnlickCase_Click(sender As Object, e As EventArgs) Handles btnUnlickCase.Click
        If Not GlobalCls.IsOpenUnlinkCase Then
            GlobalCls.IsOpenUnlinkCase = True
            UnlinkCaseForm = New frmCaseUnlink
            UnlinkCaseForm.StartPosition = FormStartPosition.CenterScreen
            UnlinkCaseForm.ShowDialog()
        End If
    End Sub

    Private Sub btnOpenReport_Click(sender As Object, e As EventArgs) Handles btnOpenReport.Click
        If Not GlobalCls.IsOpenClientReport Then
            GlobalCls.IsOpenClientReport = True
            ClientReportForm = New frmClientReports
            ClientReportForm.ShowDialog()
        End If
    End Sub

    Private Sub btn_Case_Srh_All_Click(sender As Object, e As EventArgs) Handles btn_Case_Srh_All.Click
        If Not GlobalCls.IsOpenSearchCase Then
            GlobalCls.IsOpenSearchCase = True
            SearchCaseForm = New frmSearchCases
            If (cboDashBoard_Case_Yers.SelectedValue > 0) Then
                SearchCaseForm.enumSearchFromDash = Common.Globals.SearchFromDashBoard.YearOnly
                SearchCaseForm.intDBYear = cboDashBoard_Case_Yers.SelectedText
            Else
                SearchCaseForm.enumSearchFromDash = Common.Globals.SearchFromDashBoard.NoDash
            End If
            SearchCaseForm.ShowDialog()
        End If
    End Sub

    Private Sub btn_Case_Srh_Closed_Click(sender As Object, e As EventArgs) Handles btn_Case_Srh_Closed.Click
        If Not GlobalCls.IsOpenSearchCase Then
            GlobalCls.IsOpenSearchCase = True
            SearchCaseForm = New frmSearchCases
            If (cboDashBoard_Case_Yers.SelectedValue > 0) Then
                SearchCaseForm.enumSearchFromDash = Common.Globals.SearchFromDashBoard.ClosedAndyear
                SearchCaseForm.intDBYear = cboDashBoard_Case_Yers.SelectedText
            Else
                SearchCaseForm.enumSearchFromDash = Common.Globals.SearchFromDashBoard.ClosedOnly
            End If
            SearchCaseForm.ShowDialog()
        End If
    End Sub

    Private Sub btn_Case_Srh_Running_Click(sender As Object, e As EventArgs) Handles btn_Case_Srh_Running.Click
        If Not GlobalCls.IsOpenSearchCase Then
            GlobalCls.IsOpenSearchCase = True
            SearchCaseForm = New frmSearchCases
            If (cboDashBoard_Case_Yers.SelectedValue > 0) Then
                SearchCaseForm.enumSearchFromDash = Common.Globals.SearchFromDashBoard.OpenandYear
                SearchCaseForm.intDBYear = cboDashBoard_Case_Yers.SelectedText
            Else
                SearchCaseForm.enumSearchFromDash = Common.Globals.SearchFromDashBoard.OpenOnly
            End If
            SearchCaseForm.ShowDialog()
        End If
    End Sub

    Private Sub tsmLocations_Click(sender As Object, e As EventArgs) Handles tsmLocations.Click
        If Not GlobalCls.IsOpenClocation Then
            GlobalCls.IsOpenClocation = True
            ClocationForm = New frmCLocations
            ClocationForm.ShowDialog()
        End If
    End Sub

    Private Sub tsmCourtType_Click(sender As Object, e As EventArgs) Handles tsmCourtType.Click
        If Not GlobalCls.IsOpenCType Then
            GlobalCls.IsOpenCType = True
            CTypeForm = New frmCType
            CTypeForm.ShowDialog()
        End If
    End Sub

    Private Sub tsmCourtDegree_Click(sender As Object, e As EventArgs) Handles tsmCourtDegree.Click
        If Not GlobalCls.IsOpenRegBook Then
            GlobalCls.IsOpenRegBook = True
            RegBookForm = New frmRegBook
            RegBookForm.ShowDialog()
        End If
    End Sub

    Private Sub tsmJudges_Click(sender As Object, e As EventArgs) Handles tsmJudges.Click
        If Not GlobalCls.IsOpenJudges Then
            GlobalCls.IsOpenJudges = True
            JudgesForm = New frmJudges
            JudgesForm.ShowDialog()
        End If
    End Sub

    Private Sub tsmJury_Click(sender As Object, e As EventArgs) Handles tsmJury.Click
        If Not GlobalCls.IsOpenAppearance Then
            GlobalCls.IsOpenAppearance = True
            AppearanceForm = New frmAppearance
            AppearanceForm.ShowDialog()
        End If
    End Sub

    Private Sub tsmCaseSubjects_Click(sender As Object, e As EventArgs) Handles tsmCaseSubjects.Click
        If Not GlobalCls.IsOpenCClass Then
            GlobalCls.IsOpenCClass = True
            CaseClass = New frmCaseClass
            CaseClass.ShowDialog()
        End If
    End Sub

    Private Sub tsmPartyCasesType_Click(sender As Object, e As EventArgs) Handles tsmPartyCasesType.Click
        If Not GlobalCls.IsOpenPartyType Then
            GlobalCls.IsOpenPartyType = True
            PartyTypeForm = New frmPartyType
            PartyTypeForm.ShowDialog()
        End If
    End Sub

    Private Sub tsmPartyTypeDef_Click(sender As Object, e As EventArgs) Handles tsmPartyTypeDef.Click
        If Not GlobalCls.IsOpenPartyTypeDef Then
            GlobalCls.IsOpenPartyTypeDef = True
            Dim PTypeDefForm As New frmPartyTypeDefinition
            PTypeDefForm.ShowDialog()
        End If
    End Sub

    Private Sub tsmCaseType_Click(sender As Object, e As EventArgs) Handles tsmCaseType.Click
        If Not GlobalCls.IsOpenCaseType Then
            GlobalCls.IsOpenCaseType = True
            CaseTypeForm = New frmCaseType
            CaseTypeForm.ShowDialog()
        End If
    End Sub

    Private Sub tsmAddCustomField_Click(sender As Object, e As EventArgs) Handles tsmAddCustomField.Click
        If Not GlobalCls.IsOpenCType_CustomField Then
            GlobalCls.IsOpenCType_CustomField = True
            FormCustomCTypeField = New frmCustomCType
            FormCustomCTypeField.ShowDialog()
        End If
    End Sub

    Private Sub tsmCaseStatus_Click(sender As Object, e As EventArgs) Handles tsmCaseStatus.Click
        If Not GlobalCls.IsOpenCaseStatus Then
            GlobalCls.IsOpenCaseStatus = True
            CaseStatusForm = New frmCaseStatus
            CaseStatusForm.ShowDialog()
        End If
    End Sub

#End Region

#Region "Work"

    Private Sub tsmDepartments_Click(sender As Object, e As EventArgs) Handles tsmDepartments.Click
        If GlobalCls.IsOpenDepartments = False Then
            GlobalCls.IsOpenDepartments = True
            DepartmentForm = New frmDepartments
            DepartmentForm.Show()
        End If
    End Sub

    Private Sub tsmDepartment_Work_Click(sender As Object, e As EventArgs) Handles tsmDepartment_Work.Click
        If GlobalCls.IsOpenGovProcs = False Then
            GlobalCls.IsOpenGovProcs = True
            GovProcForm = New frmGovProc
            GovProcForm.Show()
        End If
    End Sub

    Private Sub btn_Works_Work_Add_Click(sender As Object, e As EventArgs) Handles btn_Works_Work_Add.Click
        If GlobalCls.IsOpenContracts = False Then
            GlobalCls.IsOpenContracts = True
            ContractsForm = New frmContracts
            ContractsForm.objEnumSelectedOperation = Common.Globals.LookUpOperationEnm.Add
            ContractsForm.Show()
        End If
    End Sub

    Private Sub btn_Works_Work_Search_open_Click(sender As Object, e As EventArgs) Handles btn_Works_Work_Search_open.Click
        If GlobalCls.IsOpenWorkSearch = False Then
            GlobalCls.IsOpenWorkSearch = True
            GovProcSearchForm = New frmSearchContracts
            GovProcSearchForm.enumSearchFromDash = Common.Globals.SearchFromDashBoard.None
            GovProcSearchForm.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Each count label opens the search of its work type: 1 agreements, 2 consultations, 3 meetings,
    ''' 4 powers of attorney, 5 warnings, 6 bonds, 7 regulations, 8 requests; by the chosen year, or
    ''' over all years when none is chosen.
    ''' </summary>
    Private Sub lbl_W_Click(sender As Object, e As EventArgs) Handles lbl_W_Contract.Click, lbl_W_Consult.Click, lbl_W_Meeting.Click, lbl_W_Warrent.Click, lbl_W_Warning.Click, lbl_W_Bond.Click, lbl_W_LawTable.Click, lbl_W_Request.Click
        Dim intType As Integer
        If sender Is lbl_W_Contract Then
            intType = 1
        ElseIf sender Is lbl_W_Consult Then
            intType = 2
        ElseIf sender Is lbl_W_Meeting Then
            intType = 3
        ElseIf sender Is lbl_W_Warrent Then
            intType = 4
        ElseIf sender Is lbl_W_Warning Then
            intType = 5
        ElseIf sender Is lbl_W_Bond Then
            intType = 6
        ElseIf sender Is lbl_W_LawTable Then
            intType = 7
        Else
            intType = 8
        End If
        If GlobalCls.IsOpenWorkSearch = False Then
            GlobalCls.IsOpenWorkSearch = True
            GovProcSearchForm = New frmSearchContracts
            If cboDashBoard_Work_Yers.SelectedValue > 0 Then
                GovProcSearchForm.enumSearchFromDash = Common.Globals.SearchFromDashBoard.MasterDashBoard
                GovProcSearchForm.intMyContractTypeYearly = cboDashBoard_Work_Yers.SelectedText
            Else
                GovProcSearchForm.enumSearchFromDash = Common.Globals.SearchFromDashBoard.MasterDashBoardYearly
            End If
            GovProcSearchForm.intMyContractType = intType
            GovProcSearchForm.ShowDialog()
        End If
    End Sub

#End Region

#Region "Parties"

    Private Sub btn_Party_Search_Click(sender As Object, e As EventArgs) Handles btn_Party_Search.Click
        If GlobalCls.lstSecurityInfo(0).intPartyAccess = 0 Then
            MessageShowCls.ShowError(Dalvatra.NoPrivileges)
            Exit Sub
        End If
        If GlobalCls.IsOpenParticipant = False Then
            GlobalCls.IsOpenParticipant = True
            ParticipantForm = New frmParticipants
            ParticipantForm.enumSearchFromDash = Common.Globals.SearchFromDashBoard.PartyTotal
            ParticipantForm.ShowDialog()
        End If
    End Sub

    Private Sub btn_Party_Search_Comp_Click(sender As Object, e As EventArgs) Handles btn_Party_Search_Comp.Click, lbl_Party_Comapny.Click
        If GlobalCls.IsOpenCompanySearch = False Then
            GlobalCls.IsOpenCompanySearch = True
            CompanySearchForm = New frmSearchCompany
            CompanySearchForm.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Each count label opens the parties of its type: 1 others, 2 office lawyers, 3 opposing
    ''' lawyers, 4 office employees, 6 clients; by the chosen year, or over all years.
    ''' </summary>
    Private Sub lbl_Party_Click(sender As Object, e As EventArgs) Handles lbl_Party_Client.Click, lbl_Party_Others.Click, lbl_Party_Ofc_Lawyer.Click, lbl_Party_Ag_Lawyer.Click, lbl_Party_ofc_emp.Click
        If GlobalCls.lstSecurityInfo(0).intPartyAccess = 0 Then
            MessageShowCls.ShowError(Dalvatra.NoPrivileges)
            Exit Sub
        End If
        Dim intType As Integer
        If sender Is lbl_Party_Client Then
            intType = 6
        ElseIf sender Is lbl_Party_Others Then
            intType = 1
        ElseIf sender Is lbl_Party_Ofc_Lawyer Then
            intType = 2
        ElseIf sender Is lbl_Party_Ag_Lawyer Then
            intType = 3
        Else
            intType = 4
        End If
        If GlobalCls.IsOpenParticipant = False Then
            GlobalCls.IsOpenParticipant = True
            ParticipantForm = New frmParticipants
            ParticipantForm.intMyPartyType = intType
            If cboDashBoard_Party_Yers.SelectedValue > 0 Then
                ParticipantForm.enumSearchFromDash = Common.Globals.SearchFromDashBoard.PartyByYear
                ParticipantForm.intMyPartyTypeYear = cboDashBoard_Party_Yers.SelectedText
            Else
                ParticipantForm.enumSearchFromDash = Common.Globals.SearchFromDashBoard.PartyALL
            End If
            ParticipantForm.ShowDialog()
        End If
    End Sub

    Private Sub tsmCompanySe_Click(sender As Object, e As EventArgs) Handles tsmCompanySe.Click
        If GlobalCls.IsOpenCCompanyType = False Then
            GlobalCls.IsOpenCCompanyType = True
            CompanyType = New frmCompanyType
            CompanyType.ShowDialog()
        End If
    End Sub

    Private Sub tsmCompanyEstablish_Click(sender As Object, e As EventArgs) Handles tsmCompanyEstablish.Click
        If GlobalCls.IsOpenCCompanyEstablish = False Then
            GlobalCls.IsOpenCCompanyEstablish = True
            CompanyEstablish = New frmCompanyEstablish
            CompanyEstablish.ShowDialog()
        End If
    End Sub

    Private Sub tsmCompanyStatus_Click(sender As Object, e As EventArgs) Handles tsmCompanyStatus.Click
        If GlobalCls.IsOpenCCompanyStatus = False Then
            GlobalCls.IsOpenCCompanyStatus = True
            CompanyStatus = New frmCompanyStatus
            CompanyStatus.ShowDialog()
        End If
    End Sub

#End Region

#Region "Office"

    Private Sub tsmOfficeInfo_Click(sender As Object, e As EventArgs) Handles tsmOfficeInfo.Click
        If GlobalCls.IsOpenOffice = False Then
            GlobalCls.IsOpenOffice = True
            OfficeForm = New frmOffice
            OfficeForm.Show()
        End If
    End Sub

    ''' <summary>The old shell's office expenses item (and below its payments and expenses search); the office page shows the new totals after it closes.</summary>
    Private Sub tsmOfficeExpens_Click(sender As Object, e As EventArgs) Handles tsmOfficeExpens.Click
        If Not GlobalCls.IsOpenOfficeExpens Then
            GlobalCls.IsOpenOfficeExpens = True
            OfficeExpensForm = New frmOfficeExpense()
            OfficeExpensForm.ShowDialog()
            cboDashBoard_office_Yers_cboLookUpIndexChanged(cboDashBoard_office_Yers, EventArgs.Empty)
        End If
    End Sub

    Private Sub tsmBaseExpSearch_Click(sender As Object, e As EventArgs) Handles tsmBaseExpSearch.Click
        If Not GlobalCls.IsOpenBaseExpSearch Then
            GlobalCls.IsOpenBaseExpSearch = True
            BaseExpSearch = New frmSearchBasicExpenss()
            BaseExpSearch.Show()
        End If
    End Sub

    Private Sub tsmRewards_Click(sender As Object, e As EventArgs) Handles tsmRewards.Click
        If GlobalCls.IsOpenRewards = False Then
            GlobalCls.IsOpenRewards = True
            OfficeRewardForm = New frmPunish_Rewards
            OfficeRewardForm.intCat_Pun_Rew = Common.Globals.RewardsPunish.Reward
            OfficeRewardForm.Show()
        End If
    End Sub

    Private Sub tsmPunish_Click(sender As Object, e As EventArgs) Handles tsmPunish.Click
        If GlobalCls.IsOpenPunish = False Then
            GlobalCls.IsOpenPunish = True
            OfficePunishForm = New frmPunish_Rewards
            OfficePunishForm.intCat_Pun_Rew = Common.Globals.RewardsPunish.Punishs
            OfficePunishForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Custody and payroll have no screen and no DAL code; their items do nothing, as in UC_Office.
    ''' </summary>
    Private Sub tsmCustdy_Click(sender As Object, e As EventArgs) Handles tsmCustdy.Click, tsmPayroll_Issue.Click, tsmPayrollPayment.Click

    End Sub

    ''' <summary>The loans are the employees' screen's loans page.</summary>
    Private Sub tsmEmpLoan_Click(sender As Object, e As EventArgs) Handles tsmEmpLoan.Click
        If GlobalCls.IsOpenEmpLoan = False Then
            GlobalCls.IsOpenEmpLoan = True
            OfficeEMPSalary = New frmEmpSalary With {.blnLoans = True}
            OfficeEMPSalary.ShowDialog()
        End If
    End Sub

    Private Sub EmpSalaryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EmpSalaryToolStripMenuItem.Click
        If GlobalCls.IsOpenEMPSalary = False Then
            GlobalCls.IsOpenEMPSalary = True
            OfficeEMPSalary = New frmEmpSalary
            OfficeEMPSalary.ShowDialog()
        End If
    End Sub

    Private Sub ServicesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ServicesToolStripMenuItem.Click
        If GlobalCls.IsOpenServices = False Then
            GlobalCls.IsOpenServices = True
            ServicesForm = New frmServices
            ServicesForm.ShowDialog()
        End If
    End Sub

    Private Sub cboDashBoard_office_Yers_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboDashBoard_office_Yers.cboLookUpIndexChanged
        ' As in the balance box: -2 loads nothing, -1 is the last years side by side, else a year.
        If cboDashBoard_office_Yers.SelectedValue <> -2 Then
            LoadDashBoard_By_years(cboDashBoard_office_Yers.SelectedValue, RequestDashBoard_Data.Office, 1)
            FilldataOffice()
        End If
    End Sub

    Private Sub FilldataOffice()
        lblOffice_Total.Text = 0
        lblOffice_Paid.Text = 0
        lblOffice_NotPaid.Text = 0
        lblOffice_Total_Count.Text = 0
        lblOffice_Paid_Count.Text = 0
        lblOffice_NotPaid_Count.Text = 0
        GCPB_Office_Main.Value = 0
        Indicator_Office_Main.LoadIndicater(0, Common.Globals.enmIsNegativeValueGood.Not_Good, Common.Globals.enmIsYealyData.Yes, Common.Globals.enmIsPlannedData.Yes)
        ResetChart(CC_Office_Summary)
        ResetChart(CC_Office_Cum)
        GenerateFlow(FLP_Office_Summary, Common.Globals.MyFlowLayoutType.OfficeSummary)
        GenerateFlow(FLP_Office_Last_Ten, Common.Globals.MyFlowLayoutType.OfficeFeesLastTen)
        If lstDashBoard_General Is Nothing OrElse lstDashBoard_General.Count = 0 Then Exit Sub

        lblOffice_Total.Text = Common.Globals.ConvertMoney_By_Culture(lstDashBoard_General(0).dblTotal)
        lblOffice_Paid.Text = Common.Globals.ConvertMoney_By_Culture(lstDashBoard_General(0).dblTotalPaid)
        lblOffice_NotPaid.Text = Common.Globals.ConvertMoney_By_Culture(lstDashBoard_General(0).dblTotal_NotPaid)
        lblOffice_Total_Count.Text = lstDashBoard_General(0).intTotal_No_Of_Items
        lblOffice_Paid_Count.Text = lstDashBoard_General(0).intTotal_Paid_No_Of_Items
        lblOffice_NotPaid_Count.Text = lstDashBoard_General(0).intTotal_NotPaid_No_Of_Items
        ' The ring is the paid share of the costs.
        GCPB_Office_Main.Value = GetMyPercentage(If(lstDashBoard_General(0).dblTotalPaid, 0), If(lstDashBoard_General(0).dblTotal, 0))
        Indicator_Office_Main.LoadIndicater(lstDashBoard_General(0).dblPrecintage_Diff, Common.Globals.enmIsNegativeValueGood.Not_Good, Common.Globals.enmIsYealyData.Yes, Common.Globals.enmIsPlannedData.Yes)
        If cboDashBoard_office_Yers.SelectedValue = -1 Then
            generateChart(1, "Cost", Common.Globals.MyChartType.Bar, CC_Office_Summary, LegendLocation.Bottom, Common.Globals.SeriesType.Series_P_N_T, lstDashBoard_General, Nothing, 1, 1, Nothing)
            generateChart(1, "Cost", Common.Globals.MyChartType.Line, CC_Office_Cum, LegendLocation.Bottom, Common.Globals.SeriesType.CumSplinesPaid, lstDashBoard_General_Cum, Nothing, 0, 1, Nothing)
        Else
            generateChart(0, "Cost", Common.Globals.MyChartType.Line, CC_Office_Summary, LegendLocation.Bottom, Common.Globals.SeriesType.Series_P_N_T, lstDashBoard_General, Nothing, 1, 1, Nothing)
            generateChart(0, "Cost", Common.Globals.MyChartType.Line, CC_Office_Cum, LegendLocation.Bottom, Common.Globals.SeriesType.CumSplinesPaid, lstDashBoard_General_Cum, Nothing, 0, 1, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' The office cost labels and their captions open the office cost search.
    ''' </summary>
    Private Sub lblOffice_Click(sender As Object, e As EventArgs) Handles lblOffice_Total.Click, Label12.Click, lblOffice_Paid.Click, lblOffice_Desc_Paid.Click, lblOffice_NotPaid.Click, lblOffice_Desc_NotPaid.Click
        If GlobalCls.IsOpenOfficeExpensSearch = False Then
            GlobalCls.IsOpenOfficeExpensSearch = True
            OfficeExpensSearchForm = New frmOfficeExpensSearch
            OfficeExpensSearchForm.ShowDialog()
        End If
    End Sub

#End Region

#Region "Money"

    Private Sub btnAddBills_Click(sender As Object, e As EventArgs) Handles btnAddBills.Click
        ' Click only: MouseClick as well would open the menu twice for one click.
        GunaCM_BillsType.Show(btnAddBills, btnAddBills.PointToClient(Cursor.Position))
    End Sub

    ''' <summary>The client's money report: frmClientMoneyReports shares the client report's open flag.</summary>
    Private Sub btnClientMoneyReport_Click(sender As Object, e As EventArgs) Handles btnClientMoneyReport.Click
        If Not GlobalCls.IsOpenClientReport Then
            GlobalCls.IsOpenClientReport = True
            Dim ClientMoneyReportForm As New frmClientMoneyReports
            ClientMoneyReportForm.ShowDialog()
        End If
    End Sub

    Private Sub tsmAdd_INV_Click(sender As Object, e As EventArgs) Handles tsmAdd_INV.Click
        If GlobalCls.IsOpenInvoiceMaster_INV = False Then
            GlobalCls.IsOpenInvoiceMaster_INV = True
            InvoiceForm = New frmVoucherMaster
            InvoiceForm.intInvoiceType = 2
            InvoiceForm.ShowDialog()
        End If
    End Sub

    Private Sub tsmAdd_Buy_INV_Click(sender As Object, e As EventArgs) Handles tsmAdd_Buy_INV.Click
        If GlobalCls.IsOpenInvoiceMaster_Buy = False Then
            GlobalCls.IsOpenInvoiceMaster_Buy = True
            InvoiceForm_Buy = New frmVoucherMaster
            InvoiceForm_Buy.intInvoiceType = 1
            InvoiceForm_Buy.ShowDialog()
        End If
    End Sub

    Private Sub tsmAdd_Collect_INV_Click(sender As Object, e As EventArgs) Handles tsmAdd_Collect_INV.Click
        If GlobalCls.IsOpenInvoiceMaster_Notice = False Then
            GlobalCls.IsOpenInvoiceMaster_Notice = True
            InvoiceForm_Notice = New frmVoucherMaster
            InvoiceForm_Notice.intInvoiceType = 5
            InvoiceForm_Notice.ShowDialog()
        End If
    End Sub

    ''' <summary>"الاشتراكات" in the bills menu: a client's subscriptions (nothing else opens them).</summary>
    Private Sub tsmSubscription_Click(sender As Object, e As EventArgs) Handles tsmSubscription.Click
        If GlobalCls.IsOpenSubscription = False Then
            GlobalCls.IsOpenSubscription = True
            Dim SubscriptionForm As New frmSubscribtion
            SubscriptionForm.ShowDialog()
        End If
    End Sub

    ''' <summary>"الفواتير" under the fees box: the client invoices that bill the fees (nothing else opens them).</summary>
    Private Sub GunaAdvenceButton12_Click(sender As Object, e As EventArgs) Handles GunaAdvenceButton12.Click
        If GlobalCls.IsOpenInvoiceMaster_INV = False Then
            GlobalCls.IsOpenInvoiceMaster_INV = True
            Dim ClientInvoiceForm As New frmCInvoiceMaster With {.intInvoiceType = 0}
            ClientInvoiceForm.ShowDialog()
        End If
    End Sub

    Private Sub tsmAddRecievable_Click(sender As Object, e As EventArgs) Handles tsmAddRecievable.Click
        If GlobalCls.IsOpenReceives = False Then
            GlobalCls.IsOpenReceives = True
            ReceiveForm = New frmPayments
            ReceiveForm.intInvoiceType = 2
            ReceiveForm.ShowDialog()
        End If
    End Sub

    Private Sub tsmAddPayable_Click(sender As Object, e As EventArgs) Handles tsmAddPayable.Click
        If GlobalCls.IsOpenPayments = False Then
            GlobalCls.IsOpenPayments = True
            PaymentForm = New frmPayments
            PaymentForm.intInvoiceType = 1
            PaymentForm.ShowDialog()
        End If
    End Sub

    Private Sub tsmSearchRec_Click(sender As Object, e As EventArgs) Handles tsmSearchRec.Click
        If GlobalCls.IsOpenPaymentsSearch = False Then
            GlobalCls.IsOpenPaymentsSearch = True
            Dim SearchPayments As New frmSearchPayments
            SearchPayments.ShowDialog()
        End If
    End Sub

    Private Sub tsmSearchMoneyAdv_Click(sender As Object, e As EventArgs) Handles tsmSearchMoneyAdv.Click
        If GlobalCls.IsOpenSearchCaseMoney = False Then
            GlobalCls.IsOpenSearchCaseMoney = True
            SearchMoneyAdvForm = New frmSearchMoneyAdv
            SearchMoneyAdvForm.ShowDialog()
        End If
    End Sub

    ''' <summary>"حساب الأمانات": a client's trust money (nothing else opens it).</summary>
    Private Sub tsmTrustAccount_Click(sender As Object, e As EventArgs) Handles tsmTrustAccount.Click
        If GlobalCls.IsOpenTrustAccount = False Then
            GlobalCls.IsOpenTrustAccount = True
            Dim TrustAccountForm As New frmTrustAccount
            TrustAccountForm.ShowDialog()
        End If
    End Sub

    Private Sub tsmHourRate_Click(sender As Object, e As EventArgs) Handles tsmHourRate.Click
        ' The dashboard's FormRate field is typed frmPayments, so the rate screen is held locally.
        If GlobalCls.IsOpenRate = False Then
            GlobalCls.IsOpenRate = True
            Dim RateForm As New frmRate
            RateForm.ShowDialog()
        End If
    End Sub

    ''' <summary>The money settings menu also offers what UC_Income's and UC_AccountModule's offer: taxes, the chart of
    ''' accounts, finance years and the journal entries' search.</summary>
    Private Sub tsmTaxes_Click(sender As Object, e As EventArgs) Handles tsmTaxes.Click
        If GlobalCls.IsOpenTax = False Then
            GlobalCls.IsOpenTax = True
            Dim TaxForm As New frmTaxes
            TaxForm.ShowDialog()
        End If
    End Sub

    Private Sub tsmCOA_Click(sender As Object, e As EventArgs) Handles tsmCOA.Click
        If GlobalCls.IsOpenCOA = False Then
            GlobalCls.IsOpenCOA = True
            Dim COAForm As New frmChartOfAccount
            COAForm.ShowDialog()
        End If
    End Sub

    Private Sub tsmFinYear_Click(sender As Object, e As EventArgs) Handles tsmFinYear.Click
        If GlobalCls.IsOpenFinanceYear = False Then
            GlobalCls.IsOpenFinanceYear = True
            Dim FinanceYearForm As New frmFinanceYear
            FinanceYearForm.ShowDialog()
        End If
    End Sub

    Private Sub tsmSearchGL_Click(sender As Object, e As EventArgs) Handles tsmSearchGL.Click
        If GlobalCls.IsOpenSearchTrans = False Then
            GlobalCls.IsOpenSearchTrans = True
            Dim Gen_LedgerForm As New frmSearchGL
            Gen_LedgerForm.ShowDialog()
        End If
    End Sub

    ''' <summary>A case's finance and a party's (individuals and companies), as the old shell's money menu opens them.</summary>
    Private Sub tsmCaseMoney_Click(sender As Object, e As EventArgs) Handles tsmCaseMoney.Click
        If GlobalCls.IsOpenCaseMoney = False Then
            GlobalCls.IsOpenCaseMoney = True
            CaseMoneyForm = New frmCaseFin
            CaseMoneyForm.bln_Is_Case_Fin = True
            CaseMoneyForm.Show()
        End If
    End Sub

    Private Sub tsmGenMoney_Click(sender As Object, e As EventArgs) Handles tsmGenMoney.Click
        If GlobalCls.IsOpenGenMoney = False Then
            GlobalCls.IsOpenGenMoney = True
            GenMoneyForm = New frmGenFin
            GenMoneyForm.bln_Is_Case_Fin = False
            GenMoneyForm.Show()
        End If
    End Sub

    ''' <summary>The expense vouchers, as UC_Office's bills menu opens them; the office page then counts the new ones.</summary>
    Private Sub tsmBills_Click(sender As Object, e As EventArgs) Handles tsmBills.Click
        If GlobalCls.IsOpenInvoiceMaster_Bill = False Then
            GlobalCls.IsOpenInvoiceMaster_Bill = True
            Dim ExpenseForm As New frmExpense
            ExpenseForm.intInvoiceType = Common.Globals.VoucherTypes.Bill
            ExpenseForm.ShowDialog()
            cboDashBoard_office_Yers_cboLookUpIndexChanged(cboDashBoard_office_Yers, EventArgs.Empty)
        End If
    End Sub

    ''' <summary>
    ''' Each money label (or its caption) opens the voucher search for its bucket: of the chosen year,
    ''' or of the last years when none is chosen; the money type combo narrows the voucher type.
    ''' </summary>
    Private Sub lbl_Money_Click(sender As Object, e As EventArgs) Handles lbl_Money_Total.Click, lbl_Total_Inv_Desc.Click, lbl_Money_InBills.Click, Label4.Click, lbl_Money_OutBill.Click, Label2.Click, lbl_Money_Paid.Click, Label6.Click, lbl_Money_NotPaid.Click, Label10.Click, lbl_Money_OverDue.Click, Label8.Click
        Dim blnYear As Boolean = cboDashBoard_Money_Yers.SelectedValue > 0
        Dim enmSearch As Common.Globals.SearchFromDashBoard
        If sender Is lbl_Money_InBills OrElse sender Is Label4 Then
            enmSearch = If(blnYear, Common.Globals.SearchFromDashBoard.Money_InBill_Yearly, Common.Globals.SearchFromDashBoard.Money_InBill_Five)
        ElseIf sender Is lbl_Money_OutBill OrElse sender Is Label2 Then
            enmSearch = If(blnYear, Common.Globals.SearchFromDashBoard.Money_OutBill_Yearly, Common.Globals.SearchFromDashBoard.Money_OutBill_Five)
        ElseIf sender Is lbl_Money_Paid OrElse sender Is Label6 Then
            enmSearch = If(blnYear, Common.Globals.SearchFromDashBoard.Money_Paid_Yearly, Common.Globals.SearchFromDashBoard.Money_Paid_Five)
        ElseIf sender Is lbl_Money_NotPaid OrElse sender Is Label10 Then
            enmSearch = If(blnYear, Common.Globals.SearchFromDashBoard.Money_NotPaid_Yearly, Common.Globals.SearchFromDashBoard.Money_NotPaid_Five)
        ElseIf sender Is lbl_Money_OverDue OrElse sender Is Label8 Then
            enmSearch = If(blnYear, Common.Globals.SearchFromDashBoard.Money_OverDue_Yearly, Common.Globals.SearchFromDashBoard.Money_OverDue_Five)
        Else
            enmSearch = If(blnYear, Common.Globals.SearchFromDashBoard.Money_Total_Yearly, Common.Globals.SearchFromDashBoard.Money_Total_Five)
        End If
        If Not GlobalCls.IsOpenInvoiceSearch Then
            GlobalCls.IsOpenInvoiceSearch = True
            SearchInvoice = New frmSearchVoucher
            SearchInvoice.enumSearchFromDash = enmSearch
            If blnYear Then SearchInvoice.DB_Year = CLng(cboDashBoard_Money_Yers.SelectedText)
            If cboDashBoard_Money_Type.SelectedValue <> -1 Then SearchInvoice.DB_VoucherType = cboDashBoard_Money_Type.SelectedValue
            SearchInvoice.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' The clickable money and office labels show a hand and an underline while the pointer is on
    ''' them.
    ''' </summary>
    Private Sub lblClickable_MouseHover(sender As Object, e As EventArgs) Handles lbl_Money_Total.MouseHover, lbl_Total_Inv_Desc.MouseHover, lbl_Money_InBills.MouseHover, Label4.MouseHover, lbl_Money_OutBill.MouseHover, Label2.MouseHover, lbl_Money_Paid.MouseHover, Label6.MouseHover, lbl_Money_NotPaid.MouseHover, Label10.MouseHover, lbl_Money_OverDue.MouseHover, Label8.MouseHover, lblOffice_Total.MouseHover, Label12.MouseHover, lblOffice_Paid.MouseHover, lblOffice_Desc_Paid.MouseHover, lblOffice_NotPaid.MouseHover, lblOffice_Desc_NotPaid.MouseHover
        Dim lbl As Label = DirectCast(sender, Label)
        lbl.Cursor = Cursors.Hand
        lbl.Font = New Font(lbl.Font, lbl.Font.Style Or FontStyle.Underline)
    End Sub

    Private Sub lblClickable_MouseLeave(sender As Object, e As EventArgs) Handles lbl_Money_Total.MouseLeave, lbl_Total_Inv_Desc.MouseLeave, lbl_Money_InBills.MouseLeave, Label4.MouseLeave, lbl_Money_OutBill.MouseLeave, Label2.MouseLeave, lbl_Money_Paid.MouseLeave, Label6.MouseLeave, lbl_Money_NotPaid.MouseLeave, Label10.MouseLeave, lbl_Money_OverDue.MouseLeave, Label8.MouseLeave, lblOffice_Total.MouseLeave, Label12.MouseLeave, lblOffice_Paid.MouseLeave, lblOffice_Desc_Paid.MouseLeave, lblOffice_NotPaid.MouseLeave, lblOffice_Desc_NotPaid.MouseLeave
        Dim lbl As Label = DirectCast(sender, Label)
        lbl.Cursor = Cursors.Default
        lbl.Font = New Font(lbl.Font, lbl.Font.Style And Not FontStyle.Underline)
    End Sub

#End Region

End Class
