Imports System.Globalization
Imports Common
Imports DAL


Partial Public Class MDIMain
    Inherits System.Windows.Forms.Form

#Region "License"

    Property strLicID As String
    Property strLicType As String

    Property dtmLicFromDate As Date?
        Get
            Return _dtmLicFromDate
        End Get
        Set(value As Date?)
            _dtmLicFromDate = value.Value
        End Set
    End Property

    Property intDaysLeft As Long?

    Property dtmLicToDate As Date?
        Get
            Return _dtmLicToDate
        End Get
        Set(value As Date?)
            _dtmLicToDate = value.Value
        End Set
    End Property
#End Region

#Region "All Forms Objects Declaration"
    Public Property lstULoginData As SerializableList(Of UserData)
#End Region

#Region "Events"


    Private Sub ShowNewForm(ByVal sender As Object, ByVal e As EventArgs) Handles NewToolStripButton.Click

        Dim ChildForm As New System.Windows.Forms.Form
        ChildForm.MdiParent = Me
        m_ChildFormNumber += 1
        ChildForm.Text = "Window " & m_ChildFormNumber
        ChildForm.Show()
    End Sub


    Private Sub OpenFile(ByVal sender As Object, ByVal e As EventArgs) Handles OpenToolStripButton.Click
    End Sub


    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Application.Exit()
    End Sub


    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ToolBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub StatusBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileVerticleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub ArrangeIconsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseAllToolStripMenuItem.Click
        For Each ChildForm As Form In Me.MdiChildren
            If ChildForm.Text.Trim <> "شاشة الاختصارات" AndAlso ChildForm.Text <> "frmbackG" Then
                ChildForm.Close()
            End If
        Next
    End Sub

    Private Sub MDIMain_EnabledChanged(sender As Object, e As EventArgs) Handles Me.EnabledChanged
    End Sub

    Private Sub MDIMain_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

    End Sub


    Private Sub MDIMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            Me.BackgroundImageLayout = ImageLayout.Stretch
            Me.BackgroundImage = My.Resources.custBG

            SetIntervalHelp()
            ReadTips()
            ReadAds()

            SuperMarquee_Hints.Running = True
            SuperMarquee_Hints.StartMarquee()

            tmrRandomHelp.Start()

            System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-GB")
            GlobalCls.Closed = True
            GlobalCls.IsOpenShortCut = True

            Me.Enabled = False


            Me.frmBackImage = New frmbackG
            Me.frmBackImage.MdiParent = Me
            Me.frmBackImage.Show()

            LeftMenuForm = New frmLeftMenu
            LeftMenuForm.MdiParent = Me
            LeftMenuForm.Show()

            Me.Enabled = True


            GlobalCls.lstSecurityInfo = UserSecurityCls.Sql_UsersSecurity_Get_ByGroup(GlobalCls.lstLoginInfo(0).intGroupCode)
            GlobalCls.EnumLoginType = CType(GlobalCls.lstLoginInfo(0).intRoleCode, Globals.LoginType)

            Me.ManagePrevilige()
            If GlobalCls.EnumLoginType = Globals.LoginType.SuperAdmin Then
                RegisterToolStripMenuItem.Visible = True
                tsmConnString.Visible = True
            Else
                RegisterToolStripMenuItem.Visible = False
                tsmConnString.Visible = False
            End If

            If (MessageShowCls.ShowDialog(Dalvatra.CopyRights, "Agree") = DialogResult.No) Then
                Me.Enabled = True
                Me.Close()
                Exit Sub
            End If

            Me.lblUserLogged.Text = GlobalCls.lstLoginInfo(0).strUserName
            GlobalCls.dtmDateWhenEnterSystem = Date.Now()
            GlobalCls.Autherized = True
            GlobalCls.EnumLicenseType = Globals.LicenseType.Platinum
            If Not GlobalCls.Autherized Then
                Me.Close()
                Exit Sub
            End If


            Me.Enabled = False

            GlobalCls.LstOfficeInfo = OfficeCls.Sql_Office_Trans(New OfficeData With {.strOpr = "Select"})

            Me.NotifyIcon1.Visible = False
            Me.NotifyIconHearingNotice.Visible = False

            Me.Enabled = True


            tmrAlert.Start()

            If strLicType = "Silver" Then
                GlobalCls.EnumLicenseType = Globals.LicenseType.Silver
            ElseIf strLicType = "Gold" Then
                GlobalCls.EnumLicenseType = Globals.LicenseType.Gold
            ElseIf strLicType = "Plat" Then
                GlobalCls.EnumLicenseType = Globals.LicenseType.Platinum
            ElseIf strLicType = "All" Then
                GlobalCls.EnumLicenseType = Globals.LicenseType.All
            Else
                GlobalCls.EnumLicenseType = Globals.LicenseType.Gold
            End If
            ManageLicenseType()

            SuperMarquee1.Running = True
            SuperMarquee1.StartMarquee()

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Exit Sub
        End Try
    End Sub

#End Region

#Region "Open Main Menu items"
    Private Sub mdiCases_Click(sender As Object, e As EventArgs) Handles mdiCases.Click

    End Sub
    Private Sub mdiCaseCreation_Click(sender As Object, e As EventArgs) Handles mdiCaseCreation.Click
        If Not GlobalCls.IsOpenCase Then
            For Each ChildForm As Form In Me.MdiChildren
                If ChildForm.Name = "frmCase" Then
                    If MessageShowCls.ShowDialog(" شاشة إنشاء/تعديل القضية  " & " " & Dalvatra.ClosingForm, "") = DialogResult.Yes Then
                        ChildForm.Close()
                    End If
                End If
            Next

            GlobalCls.IsOpenCase = True
            CaseForm = New frmCase
            CaseForm.MdiParent = Me
            CaseForm.Show()
        End If
    End Sub
    Private Sub tsmCLocations_Click(sender As Object, e As EventArgs) Handles tsmCLocations.Click
        If Not GlobalCls.IsOpenClocation Then
            GlobalCls.IsOpenClocation = True
            ClocationForm = New frmCLocations
            ClocationForm.MdiParent = Me
            ClocationForm.Show()
        End If
    End Sub
    Private Sub tsmCtype_Click(sender As Object, e As EventArgs) Handles tsmCtype.Click
        If Not GlobalCls.IsOpenCType Then
            GlobalCls.IsOpenCType = True
            CTypeForm = New frmCType
            CTypeForm.MdiParent = Me
            CTypeForm.Show()
        End If
    End Sub

    Private Sub tsmJudges_Click(sender As Object, e As EventArgs) Handles tsmJudges.Click
        If Not GlobalCls.IsOpenJudges Then
            GlobalCls.IsOpenJudges = True
            JudgesForm = New frmJudges
            JudgesForm.MdiParent = Me
            JudgesForm.Show()
        End If
    End Sub

    Private Sub tsmDegree_Click(sender As Object, e As EventArgs) Handles tsmDegree.Click
        If Not GlobalCls.IsOpenRegBook Then
            GlobalCls.IsOpenRegBook = True
            RegBookForm = New frmRegBook
            RegBookForm.MdiParent = Me
            RegBookForm.Show()
        End If
    End Sub

    Private Sub tsmAgency_Click(sender As Object, e As EventArgs) Handles tsmAgency.Click
        If Not GlobalCls.IsOpenAgency Then
            GlobalCls.IsOpenAgency = True
            RegBookForm = New frmRegBook
            RegBookForm.MdiParent = Me
            RegBookForm.Show()
        End If
    End Sub
    Private Sub tsmAppearance_Click(sender As Object, e As EventArgs) Handles tsmAppearance.Click
        If Not GlobalCls.IsOpenAppearance Then
            GlobalCls.IsOpenAppearance = True
            AppearanceForm = New frmAppearance
            AppearanceForm.MdiParent = Me
            AppearanceForm.Show()
        End If
    End Sub
    Private Sub tsmParticipants_Click(sender As Object, e As EventArgs) Handles tsmParticipants.Click
        If Not GlobalCls._IsOpenParticipant Then
            GlobalCls._IsOpenParticipant = True
            ParticipantForm = New frmParticipants
            ParticipantForm.MdiParent = Me
            ParticipantForm.Show()
        End If
    End Sub
    Private Sub tsmCaseClass_Click(sender As Object, e As EventArgs) Handles tsmCaseClass.Click
        If Not GlobalCls.IsOpenCClass Then
            GlobalCls.IsOpenCClass = True
            CaseClass = New frmCaseClass
            CaseClass.MdiParent = Me
            CaseClass.Show()
        End If
    End Sub
    Private Sub tsmPartyType_Click(sender As Object, e As EventArgs) Handles tsmPartyType.Click
        If Not GlobalCls.IsOpenPartyType Then
            GlobalCls.IsOpenPartyType = True
            PartyTypeForm = New frmPartyType
            PartyTypeForm.MdiParent = Me
            PartyTypeForm.Show()
        End If
    End Sub
    Private Sub tsmCaseStatus_Click(sender As Object, e As EventArgs) Handles tsmCaseStatus.Click
        If Not GlobalCls.IsOpenCaseStatus Then
            GlobalCls.IsOpenCaseStatus = True
            CaseStatusForm = New frmCaseStatus
            CaseStatusForm.MdiParent = Me
            CaseStatusForm.Show()
        End If
    End Sub
    Private Sub tsmHearing_Click(sender As Object, e As EventArgs) Handles tsmHearing.Click
        If Not GlobalCls.IsOpenHearing Then
            GlobalCls.IsOpenHearing = True
            HearingForm = New frmHearing
            HearingForm.MdiParent = Me
            HearingForm.Show()
        End If
    End Sub

    Private Sub tsmAlertSetup_Click(sender As Object, e As EventArgs) Handles tsmAlertSetup.Click
        If Not GlobalCls.IsOpenAllAlert Then
            GlobalCls.IsOpenAllAlert = True
            AlertAllForm = New frmAllAlerts
            AlertAllForm.blnAddAlertFromMaster = Globals.LookUpOperationEnm.Alert
            AlertAllForm.ScreenType = Globals.ScreenCalenderCategoryEnum.Alert
            AlertAllForm.MdiParent = Me
            AlertAllForm.Show()
        End If
    End Sub
    Private Sub tsmMsg_Click(sender As Object, e As EventArgs) Handles tsmMsg.Click
        If Not GlobalCls.IsOpenMsg Then
            GlobalCls.IsOpenMsg = True
            MsgForm = New frmAllAlerts
            MsgForm.blnAddAlertFromMaster = Globals.LookUpOperationEnm.Alert
            MsgForm.ScreenType = Globals.ScreenCalenderCategoryEnum.AgencyMansoob
            MsgForm.MdiParent = Me
            MsgForm.Show()
        End If
    End Sub
#End Region

#Region "License Type"


    Private WithEvents xformz As New VIBlend.Utilities.TrialForm


    Private WithEvents taskbarNotifier1 As DTNotifier


    Private WithEvents taskbarNotifier_HearingNotice As DTNotifier


#End Region
End Class ' MDIMain
