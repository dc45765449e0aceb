Imports System.Configuration
Imports System.IO
Imports System.Windows.Forms
Imports Common
Imports DAL
Imports NorreNor
Imports Syncfusion.Windows.Forms.Tools
Imports Xunit

''' <summary>
''' The administration screens from the main window: the licence screen (FrmLicense) shows the features in force,
''' recomputes its days from its dates and saves through clsFeatures.SaveLicInfo (the file it writes is removed
''' again); the backup screen (SQLBackup) backs the database up and restores it; the connection settings
''' (frmConnChanger) are saved and read back (the settings file is put back as it was); the version details.
''' </summary>
Public Class AdminScreenTests
    Inherits ScreenTest

    Private ReadOnly strLicFile As String = Application.StartupPath & "\Features.lic"
    Private ReadOnly strVersionFile As String = Application.StartupPath & "\VersionDetails.txt"
    Private ReadOnly strConfig As String = AppDomain.CurrentDomain.SetupInformation.ConfigurationFile
    Private ReadOnly strConfigText As String

    Public Sub New()
        GlobalCls.IsOpenBackUpRestore = False
        strConfigText = File.ReadAllText(strConfig)
    End Sub

    Public Overrides Sub Dispose()
        MyBase.Dispose()
        File.Delete(strLicFile)
        File.Delete(strVersionFile)
        File.WriteAllText(strConfig, strConfigText)
        ConfigurationManager.RefreshSection("appSettings")
    End Sub

    <Fact>
    Public Sub LicenceScreenFromTheMainWindowShowsTheFeaturesInForceAndRecomputesTheDays()
        Dim dash = TestDb.OpenMainWindow()
        Dim lic = GlobalCls.objLicenseAndFearturs
        lic.OfficeCode = "17" : lic.MaxUsersAllowed = 9
        lic.dtmStart = Date.Today.AddDays(-20) : lic.dtmEnd = Date.Today.AddDays(40) : lic.TotalDays = 60 : lic.RemainDays = 40
        lic.FWork = 0 : lic.FCompany = 1

        TestDb.WhenShown(Of FrmLicense)(
            Sub(frm)
                Application.DoEvents()
                Assert.Equal("17", TestDb.Member(Of Control)(frm, "txtOfficeCode").Text)
                Assert.Equal("9", TestDb.Member(Of Control)(frm, "txtMaxUsers").Text)
                Assert.Equal("40", TestDb.Member(Of Control)(frm, "txtDaysRemain").Text)
                Assert.Equal("60", TestDb.Member(Of Control)(frm, "txtTotalDays").Text)
                Assert.Equal(ToggleButtonState.Active, TestDb.Member(Of ToggleButton)(frm, "tog_Work").ToggleState)
                Assert.Equal(ToggleButtonState.Inactive, TestDb.Member(Of ToggleButton)(frm, "tog_Company").ToggleState)
                Assert.Equal(ToggleButtonState.Inactive, TestDb.Member(Of ToggleButton)(frm, "tog_DocSearch").ToggleState)

                ' The end date moved: ten days left, thirty in all.
                TestDb.Member(Of DateTimePicker)(frm, "dtpEnd").Value = Date.Today.AddDays(10)
                Assert.Equal("10", TestDb.Member(Of Control)(frm, "txtDaysRemain").Text)
                Assert.Equal("30", TestDb.Member(Of Control)(frm, "txtTotalDays").Text)
            End Sub)
        TestDb.ClickModal(TestDb.Member(Of Control)(dash, "btnLicense"))
    End Sub

    <Fact>
    Public Sub LicenceScreenSavesItsDatesAndTogglesThroughSaveLicInfo()
        Dim lic = GlobalCls.objLicenseAndFearturs
        lic.dtmStart = Date.Today.AddDays(-20) : lic.dtmEnd = Date.Today.AddDays(40)
        Dim frm As New FrmLicense
        frm.Show()
        Application.DoEvents()

        ' Document search is switched on only when the user agrees to register it.
        Dim docSearch = TestDb.Member(Of ToggleButton)(frm, "tog_DocSearch")
        docSearch.ToggleState = ToggleButtonState.Active
        Assert.Equal(Dalvatra.Confirm_DocSearch_Rigster, TestDb.ShownMessages.Last())
        Assert.Equal(ToggleButtonState.Inactive, docSearch.ToggleState)
        TestDb.AnswerYes = True
        docSearch.ToggleState = ToggleButtonState.Active
        TestDb.Member(Of ToggleButton)(frm, "tog_Work").ToggleState = ToggleButtonState.Active
        TestDb.Member(Of DateTimePicker)(frm, "dtpEnd").Value = Date.Today.AddDays(5)
        TestDb.Click(TestDb.Member(Of Control)(frm, "btnSave"))

        Assert.Equal(Dalvatra.SaveSucessfully, TestDb.ShownMessages.Last())
        Dim saved = New clsFeatures().RetrieveLicInfo()
        Assert.Equal(Date.Today.AddDays(5), saved.dtmEnd.Date)
        Assert.Equal(5.0, saved.RemainDays, 3)
        Assert.Equal(0L, saved.FDocSearch.Value)
        Assert.Equal(0L, saved.FWork.Value)
        Assert.Equal(1L, saved.FCompany.Value)
        Assert.Equal(TestDb.ConnString, saved.ConnString)
    End Sub

    <Fact>
    Public Sub BackupThenRestoreFromTheMainWindowBringsBackACaseDeletedInBetween()
        Dim dash = TestDb.OpenMainWindow()
        TestDb.Click(TestDb.Member(Of Control)(dash, "btnDataBase"))
        Dim frm = Assert.Single(Application.OpenForms.OfType(Of SQLBackup)())
        Dim lst = TestDb.Member(Of ListBox)(frm, "lstBackups")
        Dim before = lst.Items.Cast(Of String)().ToList()
        Dim c = CaseCls.Insert(New CaseData With {.intLocation = 1, .intCourtType = 1, .intSerial = (Guid.NewGuid().GetHashCode() And &H3FFFFFFF) + 1,
            .intYear = 2026, .dtmCaseDate = Date.Today, .intCaseStatusCode = 5, .intCreatedBy = 1, .intLastUpdatedBy = 1}).Single()

        TestDb.Click(TestDb.Member(Of Control)(frm, "btnBackup"))
        Assert.Equal(Dalvatra.DataBackupSucess, TestDb.ShownMessages.Last())
        Dim made = Assert.Single(lst.Items.Cast(Of String)().Except(before))

        CaseCls.Delete(c)
        Assert.Empty(CaseCls.GetCase(New CaseData With {.intCaseCode = c.intCaseCode}))

        ' The restore asks first; unanswered, nothing is restored.
        lst.SelectedItem = made
        TestDb.Click(TestDb.Member(Of Control)(frm, "btnRestore"))
        Assert.Equal(Dalvatra.RestoreConfirm, TestDb.ShownMessages.Last())
        Assert.Empty(CaseCls.GetCase(New CaseData With {.intCaseCode = c.intCaseCode}))
        TestDb.AnswerYes = True
        TestDb.Click(TestDb.Member(Of Control)(frm, "btnRestore"))
        Assert.Equal(Dalvatra.DataRestoredSucess, TestDb.ShownMessages.Last())
        Assert.Single(CaseCls.GetCase(New CaseData With {.intCaseCode = c.intCaseCode}))

        ' A backup that is not there: the restore fails with the program's error.
        lst.SelectedItem = Nothing
        TestDb.Click(TestDb.Member(Of Control)(frm, "btnRestore"))
        Assert.Equal(Dalvatra.ErrorMsg, TestDb.ShownMessages.Last())
        File.Delete(Path.Combine(Common.UtilCls.get_BackupFolder(), made))

        frm.Close()
        Assert.False(GlobalCls.IsOpenBackUpRestore)
    End Sub

    <Fact>
    Public Sub ConnectionSettingsSavedAreReadBackAndTheProgramConnectsWithThem()
        Dim dash = TestDb.OpenMainWindow()
        Dim frm = TestDb.OpenFromMenu(Of frmConnChanger)(dash, "tsmConnectionSetting")
        Assert.Equal(".run/local", TestDb.Member(Of Control)(frm, "txtLocalServerAddress").Text)
        Assert.Equal(TestDb.ConnString, TestDb.Member(Of Control)(frm, "txtConn").Text)
        Dim folder = TestDb.Unique("folder"), server = TestDb.Unique("server"), conn = TestDb.ConnString & ";Application Name=" & TestDb.Unique("app")
        TestDb.Member(Of Control)(frm, "txtFolderName").Text = folder
        TestDb.Member(Of Control)(frm, "txtLocalServerAddress").Text = server
        TestDb.Member(Of Control)(frm, "txtConn").Text = conn
        TestDb.Click(TestDb.Member(Of Control)(frm, "btnSave"))
        frm.Close()

        frm = TestDb.OpenFromMenu(Of frmConnChanger)(dash, "tsmConnectionSetting")
        Assert.Equal(folder, TestDb.Member(Of Control)(frm, "txtFolderName").Text)
        Assert.Equal(server, TestDb.Member(Of Control)(frm, "txtLocalServerAddress").Text)
        Assert.Equal(conn, TestDb.Member(Of Control)(frm, "txtConn").Text)
        Assert.Equal(conn, GlobalCls.objLicenseAndFearturs.ConnString)
        Assert.NotEmpty(UsersCls.Sql_Users_GetAll())
    End Sub

    <Fact>
    Public Sub VersionDetailsShowTheFileBesideTheProgramFromTheLicenceScreen()
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "VersionDetails.txt"), strVersionFile, True)
        GlobalCls.objLicenseAndFearturs.dtmStart = Date.Today : GlobalCls.objLicenseAndFearturs.dtmEnd = Date.Today.AddDays(30)
        Dim frm As New FrmLicense
        frm.Show()
        TestDb.WhenShown(Of frmVersionDetail)(
            Sub(v) Assert.Equal(File.ReadAllText(strVersionFile).Trim(), TestDb.Member(Of RichTextBox)(v, "RichTextBox1").Text.Trim()))
        TestDb.ClickModal(TestDb.Member(Of Control)(frm, "PictureBox1"))
    End Sub

    <Fact>
    Public Sub HelpButtonOfTheClientMoneyReportOpensTheHelpScreenWhoseExitClosesIt()
        Dim dash = TestDb.OpenMainWindow()
        TestDb.WhenShown(Of frmClientMoneyReports)(
            Sub(rpt)
                Dim help As frmHelpFiles = Nothing
                TestDb.WhenShown(Of frmHelpFiles)(
                    Sub(hlp)
                        help = hlp
                        TestDb.ClickIn(hlp, "CtrExitHelp1", "btnExit")
                        Assert.False(hlp.Visible)
                    End Sub)
                TestDb.ClickModal(TestDb.Member(Of Control)(TestDb.Member(Of Control)(rpt, "CtrExitHelp1"), "btnHelp"))
                Assert.NotNull(TestDb.Member(Of WebBrowser)(help, "wbHelps"))
            End Sub)
        TestDb.ClickModal(TestDb.Member(Of Control)(dash, "btnClientMoneyReport"))
    End Sub
End Class
