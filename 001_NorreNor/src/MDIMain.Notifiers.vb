Imports Common
Imports System.Deployment.Internal.CodeSigning
Imports System.Runtime.InteropServices
Partial Public Class MDIMain
    Inherits System.Windows.Forms.Form

    Dim _backColor1 As Color = Color.White
    Dim _backColor2 As Color = Color.CornflowerBlue
    Dim lstAlertData As New SerializableList(Of AlertData)
    Dim xlicbiz As New LicBizcls
    Dim intTipeCounter As Integer = 0
    Dim intStatusCounter As Integer = 0
    Dim intAdsCounter As Integer = 0
    Dim intTimerCounter As Integer = 0
    Dim intLicCounterMsg As Integer = 0
    Dim lstHearN As New List(Of HearingData)
    Private m_ChildFormNumber As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub tsmEvent_Click(sender As Object, e As EventArgs) Handles tsmEvent.Click
        If Not GlobalCls.IsOpenEvent Then
            GlobalCls.IsOpenEvent = True
            EventForm = New frmAllAlerts() With {.blnAddAlertFromMaster = Globals.LookUpOperationEnm.Add}
            EventForm.ScreenType = Globals.ScreenCalenderCategoryEnum.Screen
            EventForm.MdiParent = Me
            EventForm.Show()
        End If
    End Sub
    Private Sub tsmSearch_Click(sender As Object, e As EventArgs) Handles tsmSearch.Click
        If Not GlobalCls.IsOpenSearchCase Then
            GlobalCls.IsOpenSearchCase = True
            SearchCaseForm = New frmSearchCases()
            SearchCaseForm.MdiParent = Me
            SearchCaseForm.Show()
        End If
    End Sub

    Private Sub tsmCaseType_Click(sender As Object, e As EventArgs) Handles tsmCaseType.Click
        If Not GlobalCls.IsOpenCaseType Then
            GlobalCls.IsOpenCaseType = True
            CaseTypeForm = New frmCaseType()
            CaseTypeForm.MdiParent = Me
            CaseTypeForm.Show()
        End If
    End Sub

    Private Sub tsmSchedule_Click(sender As Object, e As EventArgs) Handles tsmSchedule.Click
        If Not GlobalCls.IsOpenLawyerSchedule Then
            GlobalCls.IsOpenLawyerSchedule = True
            LawyerScheduleForm = New frmLawyerSchedule()
            LawyerScheduleForm.MdiParent = Me
            LawyerScheduleForm.Show()
        End If
    End Sub

    Private Sub tsmUsers_Click(sender As Object, e As EventArgs) Handles tsmUsers.Click
        If Not GlobalCls.IsOpenUsers Then
            GlobalCls.IsOpenUsers = True
            UsersForm = New frmUsers()
            UsersForm.MdiParent = Me
            UsersForm.Show()
        End If
    End Sub

    Private Sub tsmOffice_Click(sender As Object, e As EventArgs) Handles tsmOffice.Click
        If Not GlobalCls.IsOpenOffice Then
            GlobalCls.IsOpenOffice = True
            OfficeForm = New frmOffice()
            OfficeForm.MdiParent = Me
            OfficeForm.Show()
        End If
    End Sub

    Private Sub NotifyIcon1_DoubleClick(sender As Object, e As EventArgs) Handles NotifyIcon1.DoubleClick
        If Not GlobalCls.IsOpenAllAlert Then
            GlobalCls.IsOpenAllAlert = True
            AlertAllForm = New frmAllAlerts()
            AlertAllForm.MdiParent = Me
            AlertAllForm.Show()
        End If
    End Sub

    Private Sub tspDeleteCase_Click(sender As Object, e As EventArgs) Handles tspDeleteCase.Click
        If Not GlobalCls.IsOpenDeleteCase Then
            GlobalCls.IsOpenDeleteCase = True
            DeleteCaseForm = New frmDeleteCase
            DeleteCaseForm.MdiParent = Me
            DeleteCaseForm.Show()
        End If
    End Sub

    Private Sub Notifier_CloseButtonClick(sender As Object, e As EventArgs) Handles taskbarNotifier1.CloseButtonClick
        NotifyIcon1.Icon = My.Resources.Alert
        NotifyIcon1.Visible = True

        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
        NotifyIcon1.Visible = True

        NotifyIcon1.BalloonTipTitle = "Alert!!!"

        NotifyIcon1.BalloonTipText = NotifyIcon1.Text

        NotifyIcon1.ShowBalloonTip(1000)
    End Sub

    Private Sub Notifier_Disappeared() Handles taskbarNotifier1.Disaapeared
        NotifyIcon1.Icon = My.Resources.Alert
        NotifyIcon1.Visible = True

        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
        NotifyIcon1.Visible = True

        NotifyIcon1.BalloonTipTitle = "Alert!!!"

        NotifyIcon1.BalloonTipText = NotifyIcon1.Text
        NotifyIcon1.ShowBalloonTip(1000)
    End Sub


    Private Sub Notifier_TextClick(sender As Object, e As EventArgs) Handles taskbarNotifier1.TextClick
        If Not GlobalCls.IsOpenAllAlert Then
            GlobalCls.IsOpenAllAlert = True
            AlertAllForm = New frmAllAlerts()
            AlertAllForm.MdiParent = Me
            AlertAllForm.Show()
        End If
    End Sub

    Private Sub Taskbar()
        'global taskbar
        taskbarNotifier1 = New DTNotifier
        taskbarNotifier1.SetBackgroundBitmap(1)
        taskbarNotifier1.SetCloseBitmap(New Point(127, 8))
        taskbarNotifier1.TitleRectangle = New Rectangle(40, 9, 70, 25)
        taskbarNotifier1.TextRectangle = New Rectangle(8, 41, 133, 68)
        With taskbarNotifier1
            .CloseButtonClickEnabled = True
            .TitleClickEnabled = False
            .TextClickEnabled = True
            .DrawTextFocusRect = False
            .KeepVisibleOnMouseOver = True
            .ReShowOnMouseOver = True
            .Show(" تنبيهات", "  يوجد لديك ( " & lstAlertData.Count.ToString & " ) تنبيه ", 200, 10000, 500, 1)
        End With
        NotifyIcon1.Text = " يوجد لديك ( " & lstAlertData.Count.ToString & " ) تنبيه  "
    End Sub

    Private Sub taskbarNotifier_HearingNotice_CloseButtonClick(sender As Object, e As EventArgs) Handles taskbarNotifier_HearingNotice.CloseButtonClick
        NotifyIconHearingNotice.Visible = True

        NotifyIconHearingNotice.BalloonTipIcon = ToolTipIcon.Info
        NotifyIconHearingNotice.Visible = True

        NotifyIconHearingNotice.BalloonTipTitle = "Alert Schedule!!!"

        NotifyIconHearingNotice.BalloonTipText = NotifyIconHearingNotice.Text

        NotifyIconHearingNotice.ShowBalloonTip(1000)
    End Sub

    Private Sub taskbarNotifier_HearingNotice_Disappeared() Handles taskbarNotifier_HearingNotice.Disaapeared
        NotifyIconHearingNotice.Visible = True

        NotifyIconHearingNotice.BalloonTipIcon = ToolTipIcon.Info
        NotifyIconHearingNotice.Visible = True

        NotifyIconHearingNotice.BalloonTipTitle = "Alert Schedule!!!"

        NotifyIconHearingNotice.BalloonTipText = NotifyIconHearingNotice.Text

        NotifyIconHearingNotice.ShowBalloonTip(1000)
    End Sub

    Private Sub taskbarNotifier_HearingNotice_TextClick(sender As Object, e As EventArgs) Handles taskbarNotifier_HearingNotice.TextClick
        If Not GlobalCls.IsOpenLawyerSchedule Then
            GlobalCls.IsOpenLawyerSchedule = True
            LawyerScheduleForm = New frmLawyerSchedule()
            LawyerScheduleForm.Islookup = True
            LawyerScheduleForm.MdiParent = Me
            LawyerScheduleForm.Show()
        End If
    End Sub

    Private Sub TaskbarHearingNotifier()
        taskbarNotifier_HearingNotice = New DTNotifier
        taskbarNotifier_HearingNotice.SetBackgroundBitmap(2)
        taskbarNotifier_HearingNotice.SetCloseBitmap(New Point(127, 8))
        taskbarNotifier_HearingNotice.TitleRectangle = New Rectangle(40, 9, 100, 25)
        taskbarNotifier_HearingNotice.TextRectangle = New Rectangle(1, 45, 150, 68)
        With taskbarNotifier_HearingNotice
            .CloseButtonClickEnabled = True
            .TitleClickEnabled = False
            .TextClickEnabled = True
            .DrawTextFocusRect = False
            .KeepVisibleOnMouseOver = True
            .ReShowOnMouseOver = True
            .Show("  جلسات  ", " لديك جلسات غير مرحلة   ( " & lstHearN.Count.ToString & " ) جلسة ", 200, 10000, 500, 2)
        End With
        NotifyIconHearingNotice.Text = " لديك جلسات غير مرحلة  -  ( " & lstHearN.Count.ToString & " ) جلسة "
    End Sub

    Private Sub NotifyIconHearingNotice_DoubleClick(sender As Object, e As EventArgs) Handles NotifyIconHearingNotice.DoubleClick
        If Not GlobalCls.IsOpenLawyerSchedule Then
            GlobalCls.IsOpenLawyerSchedule = True
            LawyerScheduleForm = New frmLawyerSchedule()
            LawyerScheduleForm.MdiParent = Me
            LawyerScheduleForm.Show()
        End If
    End Sub

    Private Sub SetInterval()
        Dim interval As TimeSpan = TimeSpan.FromMinutes(60)
        tmrAlert.Interval = CInt(Math.Round(interval.TotalMilliseconds))
    End Sub

    Private Sub SetIntervalHelp()
        Dim interval As TimeSpan = TimeSpan.FromMinutes(1)
        tmrRandomHelp.Interval = CInt(Math.Round(interval.TotalMilliseconds))
    End Sub

    Private Sub tmrAlert_Tick(sender As Object, e As EventArgs) Handles tmrAlert.Tick
        tmrAlert.Stop()
        SetInterval()
        tmrAlert.Start()
        If Not GlobalCls.Autherized Then
            Me.Close()
            Return
        End If
        lstAlertData.Clear()
        NotifyIcon1.Visible = False
        Me.Enabled = True
        If lstAlertData IsNot Nothing AndAlso lstAlertData.Count > 0 Then
            Taskbar()
        End If
        System.Threading.Thread.Sleep(1000)
        checkHearingNote()
        If lstHearN IsNot Nothing AndAlso lstHearN.Count > 0 Then
            TaskbarHearingNotifier()
        End If

    End Sub

    Private Sub tmrRandomHelp_Tick(sender As Object, e As EventArgs) Handles tmrRandomHelp.Tick
        tmrRandomHelp.Stop()
        SetIntervalHelp()
        tmrRandomHelp.Start()

        If intTimerCounter > 0 Then
            If intTipeCounter <= GlobalCls.LstTipsAdsData.Count - 1 Then
                SuperMarquee_Hints.Elements(1).Text = GlobalCls.LstTipsAdsData(intTipeCounter).strTADesc
                intTipeCounter = intTipeCounter + 1
            Else
                intTipeCounter = 0
            End If
            intTimerCounter = intTimerCounter - 1
        Else
            If intStatusCounter <= GlobalCls.LstLogStatusData.Count - 1 Then
                SuperMarquee_Hints.Elements(1).Text = GlobalCls.LstLogStatusData(intStatusCounter).strTADesc
                intStatusCounter = intStatusCounter + 1
            Else
                intStatusCounter = 0
            End If
            intTimerCounter = intTimerCounter + 1
        End If

        If intAdsCounter <= GlobalCls.LstAdsData.Count - 1 Then
            SuperMarquee1.Elements(1).Text = GlobalCls.LstAdsData(intAdsCounter).strTADesc
            SuperMarquee1.Elements(1).Tag = GlobalCls.LstAdsData(intAdsCounter).strTALink
            SuperMarquee1.Elements(1).ToolTipText = GlobalCls.LstAdsData(intAdsCounter).strTAName
            SuperMarquee1.Elements(1).ForeColor = Color.DarkBlue
            intAdsCounter = intAdsCounter + 1
        Else
            intAdsCounter = 0
        End If


    End Sub

    Private Sub tstrCreateCase_Click(sender As Object, e As EventArgs) Handles tstrCreateCase.Click
        If Not GlobalCls.IsOpenCase Then
            For Each frm As Form In MdiChildren
                If frm.Name = "frmCase" Then
                    If MessageShowCls.ShowDialog(" شاشة إنشاء/تعديل القضية   " & Dalvatra.ClosingForm, "") = DialogResult.Yes Then
                        frm.Close()
                    End If
                End If
            Next
            GlobalCls.IsOpenCase = True
            CaseForm = New frmCase()
            CaseForm.MdiParent = Me
            CaseForm.Show()
        End If
    End Sub

    Private Sub tstrHearing_Click(sender As Object, e As EventArgs) Handles tstrHearing.Click
        If Not GlobalCls.IsOpenHearing Then
            GlobalCls.IsOpenHearing = True
            HearingForm = New frmHearing()
            HearingForm.MdiParent = Me
            HearingForm.Show()
        End If
    End Sub

    Private Sub tstrSchduel_Click(sender As Object, e As EventArgs) Handles tstrSchduel.Click
        If Not GlobalCls.IsOpenLawyerSchedule Then
            GlobalCls.IsOpenLawyerSchedule = True
            LawyerScheduleForm = New frmLawyerSchedule
            LawyerScheduleForm.Islookup = True
            LawyerScheduleForm.MdiParent = Me
            LawyerScheduleForm.Show()
        End If
    End Sub

    Private Sub tstrCaseSearch_Click(sender As Object, e As EventArgs) Handles tstrCaseSearch.Click
        If Not GlobalCls.IsOpenSearchCase Then
            GlobalCls.IsOpenSearchCase = True
            SearchCaseForm = New frmSearchCases
            SearchCaseForm.MdiParent = Me
            SearchCaseForm.Show()
        End If
    End Sub

    Private Sub tsmBackUpRestore_Click(sender As Object, e As EventArgs) Handles tsmBackUpRestore.Click
        If CInt(Common.UtilCls.getSettingAllowBackUp()) = 1 Then
            If Not GlobalCls.IsOpenBackUpRestore Then
                GlobalCls.IsOpenBackUpRestore = True
                BackupForm = New SQLBackup
                BackupForm.MdiParent = Me
                BackupForm.Show()
            End If
        End If
    End Sub

    Private Sub tsmUnlinkCase_Click(sender As Object, e As EventArgs) Handles tsmUnlinkCase.Click
        If Not GlobalCls.IsOpenUnlinkCase Then
            GlobalCls.IsOpenUnlinkCase = True
            UnlinkCaseForm = New frmCaseUnlink
            UnlinkCaseForm.MdiParent = Me
            UnlinkCaseForm.Show()
        End If
    End Sub

    Private Sub tsmClientReport_Click(sender As Object, e As EventArgs) Handles tsmClientReport.Click
        If Not GlobalCls.IsOpenClientReport Then
            GlobalCls.IsOpenClientReport = True
            ClientReportForm = New frmClientReports
            ClientReportForm.MdiParent = Me
            ClientReportForm.Show()
        End If
    End Sub

    Public Sub CheckLicense(ByVal AddingNewLic As Boolean)
        Try
            GlobalCls.objmyLicInfo = New LicInfo
            GlobalCls.objmyLicInfo = xlicbiz.RetrieveLicInfo

            If AddingNewLic Then
                GlobalCls.objmyLicInfo.intEmailIsSent = 0
            End If
            Try

                If GlobalCls.objmyLicInfo.intFirstTime IsNot Nothing Then
                    GlobalCls.objmyLicInfo.intFirstTime = 0
                End If

                If GlobalCls.objmyLicInfo.intFirstTime.Value = 0 Then
                    GlobalCls.objmyLicInfo.dtmEff = Nothing
                    GlobalCls.objmyLicInfo.dtmExp = Nothing
                    GlobalCls.objmyLicInfo.intDaysLeft = 0
                    GlobalCls.objmyLicInfo.dtmLastSignIn = DateTime.Now
                    GlobalCls.objmyLicInfo.strMachinID = xlicbiz.GetMachinCode
                    GlobalCls.objmyLicInfo.strClientID = "No client ID"
                    GlobalCls.objmyLicInfo.strLicType = "Silver"
                    GlobalCls.objmyLicInfo.intFirstTime = 1
                    xlicbiz.SaveLicInfo(GlobalCls.objmyLicInfo)
                End If
            Catch ex As Exception
                MessageShowCls.ShowInfo(ex.Message.ToString)
            End Try
            Dim sbName As New System.Text.StringBuilder
            Dim nChars As UInt32 = CType(sbName.Capacity, UInt32)

            Dim sbDatefr As New System.Text.StringBuilder
            Dim nDate As UInt32 = CType(sbDatefr.Capacity, UInt32)

            Dim sbDateTo As New System.Text.StringBuilder
            Dim nDateTo As UInt32 = CType(sbDateTo.Capacity, UInt32)


            Dim sbque1 As New System.Text.StringBuilder
            Dim nque1 As UInt32 = CType(sbque1.Capacity, UInt32)

            Dim sbque2 As New System.Text.StringBuilder
            Dim nque2 As UInt32 = CType(sbque2.Capacity, UInt32)

            Dim dtmToday = DateTime.Now

            If dtmToday >= GlobalCls.dtmDateWhenEnterSystem Then
                GlobalCls.dtmDateWhenEnterSystem = DateTime.Now
            Else
                MessageShowCls.ShowInfo("Date had been changed manually Err(4000), Please return it to " & GlobalCls.dtmDateWhenEnterSystem.Value)
                GlobalCls.Autherized = False
                Me.Close()
                Return
            End If

            dtmToday = GlobalCls.dtmDateWhenEnterSystem.Value
            If dtmToday >= GlobalCls.objmyLicInfo.dtmLastSignIn Then
                GlobalCls.dtmDateWhenEnterSystem = DateTime.Now
                GlobalCls.objmyLicInfo.dtmLastSignIn = DateTime.Now
                xlicbiz.SaveLicInfo(GlobalCls.objmyLicInfo)
            Else
                MessageShowCls.ShowInfo("Date had been changed manually Err(3000), Please return it to " & GlobalCls.objmyLicInfo.dtmLastSignIn.Value)
                GlobalCls.Autherized = False
                Me.Close()
                Return
            End If


            Dim pp As System.Diagnostics.Process = System.Diagnostics.Process.GetCurrentProcess


            If InitTrial(kLibraryKey, pp.MainWindowHandle) = 0 Then

                sbDateTo = New System.Text.StringBuilder(CInt(nDateTo))
                getPropertyValue("ID", sbDateTo, nDateTo)
                strLicID = sbDateTo.ToString

                sbName = New System.Text.StringBuilder(CInt(nChars))
                getPropertyValue("EFF", sbName, nChars)
                dtmLicFromDate = ToDate(sbName.ToString, "dmy")

                sbDatefr = New System.Text.StringBuilder(CInt(nDate))
                getPropertyValue("EXP", sbDatefr, nDate)
                dtmLicToDate = CDate(ToDate(sbDatefr.ToString, "mdy"))

                sbName = New System.Text.StringBuilder(CInt(nChars))
                getPropertyValue("Type", sbName, nChars)
                strLicType = sbName.ToString
                sbName = New System.Text.StringBuilder(CInt(nChars))
                getPropertyValue("ID", sbName, nChars)
                strLicID = sbName.ToString

                regcheck()

                GlobalCls.registered = True

            Else
                GlobalCls.registered = False
                If GlobalCls.objmyLicInfo.intFirstTime.Value = 1 Then
                    Dim strmac As String = xlicbiz.GetMachinCode
                    GlobalCls.objmyLicInfo = New LicInfo
                    GlobalCls.objmyLicInfo = xlicbiz.RetrieveLicInfo
                    If strmac <> GlobalCls.objmyLicInfo.strMachinID Then
                        MessageShowCls.ShowInfo("You had un-licnese Copy, the application will shutdown")
                        GlobalCls.Autherized = False
                        Me.Close()
                        Return
                    End If
                End If
            End If

            strLicType = "Gold"
            If strLicType = "Silver" Then
                GlobalCls.EnumLicenseType = Globals.LicenseType.SIlver
            ElseIf strLicType = "Gold" Then
                GlobalCls.EnumLicenseType = Globals.LicenseType.Gold
            ElseIf strLicType = "Plat" Then
                GlobalCls.EnumLicenseType = Globals.LicenseType.Platten
            ElseIf strLicType = "All" Then
                GlobalCls.EnumLicenseType = Globals.LicenseType.All
            Else
                GlobalCls.EnumLicenseType = Globals.LicenseType.SIlver
            End If

            GlobalCls.EnumLicenseType = Globals.LicenseType.Gold
            ManageLicenseType()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            System.Diagnostics.Process.GetCurrentProcess().Kill()
        End Try
    End Sub

    Private Sub DoRegister()
        Try
            Dim pp As System.Diagnostics.Process
            pp = System.Diagnostics.Process.GetCurrentProcess

            If DisplayRegistration(kLibraryKey, pp.MainWindowHandle) = 0 Then
                GlobalCls.registered = True
                ManageLicenseType()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub
    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        Dim frmSplash As New SplashScreenPbar
        Dim sb As New Text.StringBuilder
        Dim n As Integer = sb.Capacity

        If Not GlobalCls.registered Then
            sb = New Text.StringBuilder(n)
            getPropertyValue("TrialLeft", sb, n)
            intDaysLeft = Convert.ToInt32(sb.ToString)
        Else
            intDaysLeft = dtmLicToDate.Value.Subtract(DateTime.Today).Days
        End If
        frmSplash.registered = GlobalCls.registered
        If dtmLicToDate IsNot Nothing Then
            frmSplash.strExp = dtmLicToDate.Value.ToShortDateString
        End If
        frmSplash.strLicenceID = strLicID
        frmSplash.strDaysLeft = intDaysLeft.Value.ToString
        frmSplash.strLicenceType = strLicType
        frmSplash.strMachineCode = GlobalCls.objmyLicInfo.strMachinID
        frmSplash.Show()
    End Sub

    Private Sub RegisterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RegisterToolStripMenuItem.Click
        DoRegister()
    End Sub

    Private Sub regcheck()

        Try
            If dtmLicFromDate IsNot Nothing Then
                If dtmLicToDate IsNot Nothing Then
                    Dim xx As TimeSpan = dtmLicToDate.Value.Subtract(dtmLicFromDate)
                    Dim dtmdays As Long = xx.Days
                End If
            End If


            Dim dtmdaysLeft As Long = dtmLicToDate.Value.Subtract(DateTime.Today).Days
            intDaysLeft = dtmdaysLeft

            GetLicInfoFromFile()

            Dim RetStr As String = xlicbiz.CheckLicInformation(GlobalCls.Autherized)

            If (RetStr <> "GoodLogin") Then
                MessageShowCls.ShowInfo(RetStr)
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub tsmShortCut_Click(sender As Object, e As EventArgs) Handles tsmShortCut.Click
        If Not GlobalCls.IsOpenShortCut Then
            GlobalCls.IsOpenShortCut = True
            ShortCutForm = New frmLeftMenu()
            ShortCutForm.MdiParent = Me
            ShortCutForm.Show()
        End If
    End Sub
    Private Sub LinkoneToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LinkoneToolStripMenuItem.Click

        System.Diagnostics.Process.Start(Application.StartupPath & "\lawyerinfo.url")
    End Sub
    Private Sub LinktoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LinktoToolStripMenuItem.Click

        System.Diagnostics.Process.Start(Application.StartupPath & "\gov.url")
    End Sub

    Private Sub MDIMain_LostFocus(sender As Object, e As EventArgs) Handles Me.LostFocus

    End Sub

    Private Sub MDIMain_Activated(sender As Object, e As EventArgs) Handles Me.Activated
    End Sub

    Private Sub MDIMain_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate
    End Sub

    Private Sub MDIMain_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
    End Sub

    Private Sub MenuStrip_Click(sender As Object, e As EventArgs) Handles MenuStrip.Click
    End Sub

    Private Sub WindowsMenu_Click(sender As Object, e As EventArgs) Handles WindowsMenu.Click
        Dim intLastIndex As Object = Me.MenuStrip.MdiWindowListItem.DropDownItems.Count - 1
        For i As Integer = 0 To intLastIndex
            If i <= intLastIndex Then
                If Me.MenuStrip.MdiWindowListItem.DropDownItems(i).Text.Contains("شاشة الاختصارات") Then
                    Me.MenuStrip.MdiWindowListItem.DropDownItems.Remove(Me.MenuStrip.MdiWindowListItem.DropDownItems(i))
                    intLastIndex = intLastIndex - 1
                ElseIf Me.MenuStrip.MdiWindowListItem.DropDownItems(i).Text.Contains("frmbackG") Then
                    Me.MenuStrip.MdiWindowListItem.DropDownItems.Remove(Me.MenuStrip.MdiWindowListItem.DropDownItems(i))
                    intLastIndex = intLastIndex - 1
                End If
            End If
        Next
    End Sub

End Class
