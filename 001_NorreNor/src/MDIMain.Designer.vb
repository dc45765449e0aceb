Partial Class MDIMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIMain))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.mdiCases = New System.Windows.Forms.ToolStripMenuItem()
        Me.mdiCaseCreation = New System.Windows.Forms.ToolStripMenuItem()
        Me.tspDeleteCase = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmUnlinkCase = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmCompanies = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmCompanyCreation = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmCompanyType = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmCompanyEstablish = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmCOmpanyStatus = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmNoneCases = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmContracts = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmClientReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmIHearing = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmHearing = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmSchedule = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmISearch = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmSearch = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÈÍËÚäÇáãÔÇÑßíäToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmBaseExpSearch = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmOfficeExpSearch = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmOptSearch = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmCompanySearch = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmSearchMoneyAdv = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmInvoiceSearch = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmAlert = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmAlertSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmEvent = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmMsg = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmAdministration = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmDepartment = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmCLocations = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmDegree = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmCtype = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmJudges = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmAppearance = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmAgency = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmParticipants = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmCaseClass = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmPartyType = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmCaseStatus = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmCaseType = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmDepGovProc = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmRates = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmISecrutity = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmOffice = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmOfficeExpens = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IndexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmUsers = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmSecurity = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmShortCut = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmHelpFiles = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmConnString = New System.Windows.Forms.ToolStripMenuItem()
        Me.TestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmMoney = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmCaseMoney = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmGenMoney = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmInvoiceMaster = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmReciptVoc = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmPayVoc = New System.Windows.Forms.ToolStripMenuItem()
        Me.روابطسريعةToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LinkoneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LinktoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmBackUpRestore = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmGalrenia = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmClose = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSSlbl = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSSUser = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.tstrCreateCase = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.tstrHearing = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tstrSchduel = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.tstrCaseSearch = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.NewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PrintPreviewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.HelpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.tmrAlert = New System.Windows.Forms.Timer(Me.components)
        Me.tmrRandomHelp = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIconTips = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.SuperMarquee1 = New MarqueControl.Controls.SuperMarquee()
        Me.TextElement1 = New MarqueControl.Entity.TextElement()
        Me.TextElement2 = New MarqueControl.Entity.TextElement()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.SuperMarquee_Hints = New MarqueControl.Controls.SuperMarquee()
        Me.TextElement3 = New MarqueControl.Entity.TextElement()
        Me.TextElement4 = New MarqueControl.Entity.TextElement()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblUserLogged = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.NotifyIconHearingNotice = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectAllToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.MenuStrip.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mdiCases, Me.tsmCompanies, Me.tsmNoneCases, Me.tsmReport, Me.tsmIHearing, Me.tsmISearch, Me.tsmAlert, Me.tsmAdministration, Me.tsmISecrutity, Me.HelpMenu, Me.tsmMoney, Me.روابطسريعةToolStripMenuItem, Me.tsmBackUpRestore, Me.tsmGalrenia, Me.WindowsMenu, Me.tsmClose})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.MdiWindowListItem = Me.WindowsMenu
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MenuStrip.Size = New System.Drawing.Size(1290, 32)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'mdiCases
        '
        Me.mdiCases.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mdiCaseCreation, Me.tspDeleteCase, Me.tsmUnlinkCase})
        Me.mdiCases.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mdiCases.Name = "mdiCases"
        Me.mdiCases.Size = New System.Drawing.Size(49, 28)
        Me.mdiCases.Text = "القضايا"
        '
        'mdiCaseCreation
        '
        Me.mdiCaseCreation.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mdiCaseCreation.Name = "mdiCaseCreation"
        Me.mdiCaseCreation.Size = New System.Drawing.Size(156, 22)
        Me.mdiCaseCreation.Text = "انشاء\تعديل قضية"
        '
        'tspDeleteCase
        '
        Me.tspDeleteCase.Name = "tspDeleteCase"
        Me.tspDeleteCase.Size = New System.Drawing.Size(156, 22)
        Me.tspDeleteCase.Text = "حذف قضية"
        '
        'tsmUnlinkCase
        '
        Me.tsmUnlinkCase.Name = "tsmUnlinkCase"
        Me.tsmUnlinkCase.Size = New System.Drawing.Size(156, 22)
        Me.tsmUnlinkCase.Text = "فك ربط القضية"
        '
        'tsmCompanies
        '
        Me.tsmCompanies.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmCompanyCreation, Me.tsmCompanyType, Me.tsmCompanyEstablish, Me.tsmCOmpanyStatus})
        Me.tsmCompanies.ForeColor = System.Drawing.Color.White
        Me.tsmCompanies.Name = "tsmCompanies"
        Me.tsmCompanies.Size = New System.Drawing.Size(52, 28)
        Me.tsmCompanies.Text = "شركات"
        '
        'tsmCompanyCreation
        '
        Me.tsmCompanyCreation.Name = "tsmCompanyCreation"
        Me.tsmCompanyCreation.Size = New System.Drawing.Size(166, 22)
        Me.tsmCompanyCreation.Text = "انشاء شركة"
        '
        'tsmCompanyType
        '
        Me.tsmCompanyType.Name = "tsmCompanyType"
        Me.tsmCompanyType.Size = New System.Drawing.Size(166, 22)
        Me.tsmCompanyType.Text = "تعريف الصفة"
        '
        'tsmCompanyEstablish
        '
        Me.tsmCompanyEstablish.Name = "tsmCompanyEstablish"
        Me.tsmCompanyEstablish.Size = New System.Drawing.Size(166, 22)
        Me.tsmCompanyEstablish.Text = "تعريف المؤسسة"
        '
        'tsmCOmpanyStatus
        '
        Me.tsmCOmpanyStatus.Name = "tsmCOmpanyStatus"
        Me.tsmCOmpanyStatus.Size = New System.Drawing.Size(166, 22)
        Me.tsmCOmpanyStatus.Text = "تعريف حالة الشركات"
        '
        'tsmNoneCases
        '
        Me.tsmNoneCases.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmContracts})
        Me.tsmNoneCases.ForeColor = System.Drawing.Color.White
        Me.tsmNoneCases.Name = "tsmNoneCases"
        Me.tsmNoneCases.Size = New System.Drawing.Size(53, 28)
        Me.tsmNoneCases.Text = "الأعمال"
        '
        'tsmContracts
        '
        Me.tsmContracts.Name = "tsmContracts"
        Me.tsmContracts.Size = New System.Drawing.Size(141, 22)
        Me.tsmContracts.Text = "أعمال المحاماة"
        '
        'tsmReport
        '
        Me.tsmReport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmClientReport})
        Me.tsmReport.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.tsmReport.Name = "tsmReport"
        Me.tsmReport.Size = New System.Drawing.Size(43, 28)
        Me.tsmReport.Text = "تقارير"
        '
        'tsmClientReport
        '
        Me.tsmClientReport.Name = "tsmClientReport"
        Me.tsmClientReport.Size = New System.Drawing.Size(227, 22)
        Me.tsmClientReport.Text = "تقرير الموكل للجلسات و الإجراءات"
        '
        'tsmIHearing
        '
        Me.tsmIHearing.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmHearing, Me.tsmSchedule})
        Me.tsmIHearing.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.tsmIHearing.Name = "tsmIHearing"
        Me.tsmIHearing.Size = New System.Drawing.Size(60, 28)
        Me.tsmIHearing.Text = "الجلسات"
        '
        'tsmHearing
        '
        Me.tsmHearing.Name = "tsmHearing"
        Me.tsmHearing.Size = New System.Drawing.Size(172, 22)
        Me.tsmHearing.Text = "تحديد جلسة \ اجراء"
        '
        'tsmSchedule
        '
        Me.tsmSchedule.Name = "tsmSchedule"
        Me.tsmSchedule.Size = New System.Drawing.Size(172, 22)
        Me.tsmSchedule.Text = "جدول اعمال المحامي"
        '
        'tsmISearch
        '
        Me.tsmISearch.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmSearch, Me.ÈÍËÚäÇáãÔÇÑßíäToolStripMenuItem, Me.tsmBaseExpSearch, Me.tsmOfficeExpSearch, Me.tsmOptSearch, Me.tsmCompanySearch, Me.tsmSearchMoneyAdv, Me.tsmInvoiceSearch})
        Me.tsmISearch.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.tsmISearch.Name = "tsmISearch"
        Me.tsmISearch.Size = New System.Drawing.Size(39, 28)
        Me.tsmISearch.Text = "بحث"
        '
        'tsmSearch
        '
        Me.tsmSearch.Name = "tsmSearch"
        Me.tsmSearch.Size = New System.Drawing.Size(226, 22)
        Me.tsmSearch.Text = "بحث القضايا"
        '
        'ÈÍËÚäÇáãÔÇÑßíäToolStripMenuItem
        '
        Me.ÈÍËÚäÇáãÔÇÑßíäToolStripMenuItem.Name = "ÈÍËÚäÇáãÔÇÑßíäToolStripMenuItem"
        Me.ÈÍËÚäÇáãÔÇÑßíäToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.ÈÍËÚäÇáãÔÇÑßíäToolStripMenuItem.Text = "بحث المشاركين"
        Me.ÈÍËÚäÇáãÔÇÑßíäToolStripMenuItem.Visible = False
        '
        'tsmBaseExpSearch
        '
        Me.tsmBaseExpSearch.Name = "tsmBaseExpSearch"
        Me.tsmBaseExpSearch.Size = New System.Drawing.Size(226, 22)
        Me.tsmBaseExpSearch.Text = "بحث الدفعات و المصاريف"
        '
        'tsmOfficeExpSearch
        '
        Me.tsmOfficeExpSearch.Name = "tsmOfficeExpSearch"
        Me.tsmOfficeExpSearch.Size = New System.Drawing.Size(226, 22)
        Me.tsmOfficeExpSearch.Text = "بحث مصاريف المكتب"
        '
        'tsmOptSearch
        '
        Me.tsmOptSearch.Name = "tsmOptSearch"
        Me.tsmOptSearch.Size = New System.Drawing.Size(226, 22)
        Me.tsmOptSearch.Text = "بحث اعمال المحاماة"
        '
        'tsmCompanySearch
        '
        Me.tsmCompanySearch.Name = "tsmCompanySearch"
        Me.tsmCompanySearch.Size = New System.Drawing.Size(226, 22)
        Me.tsmCompanySearch.Text = "بحث الشركات"
        '
        'tsmSearchMoneyAdv
        '
        Me.tsmSearchMoneyAdv.Name = "tsmSearchMoneyAdv"
        Me.tsmSearchMoneyAdv.Size = New System.Drawing.Size(226, 22)
        Me.tsmSearchMoneyAdv.Text = "بحث المالية"
        '
        'tsmInvoiceSearch
        '
        Me.tsmInvoiceSearch.Name = "tsmInvoiceSearch"
        Me.tsmInvoiceSearch.Size = New System.Drawing.Size(226, 22)
        Me.tsmInvoiceSearch.Text = "بحث فواتير و سندات قبض و صرف"
        '
        'tsmAlert
        '
        Me.tsmAlert.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmAlertSetup, Me.tsmEvent, Me.tsmMsg})
        Me.tsmAlert.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.tsmAlert.Name = "tsmAlert"
        Me.tsmAlert.Size = New System.Drawing.Size(59, 28)
        Me.tsmAlert.Text = "التنبيهات"
        '
        'tsmAlertSetup
        '
        Me.tsmAlertSetup.Name = "tsmAlertSetup"
        Me.tsmAlertSetup.Size = New System.Drawing.Size(175, 22)
        Me.tsmAlertSetup.Text = "إضافة وظيفة Task"
        '
        'tsmEvent
        '
        Me.tsmEvent.Name = "tsmEvent"
        Me.tsmEvent.Size = New System.Drawing.Size(175, 22)
        Me.tsmEvent.Text = "إضافة نشاط Event"
        '
        'tsmMsg
        '
        Me.tsmMsg.Name = "tsmMsg"
        Me.tsmMsg.Size = New System.Drawing.Size(175, 22)
        Me.tsmMsg.Text = "أضافة رسالة Messege"
        '
        'tsmAdministration
        '
        Me.tsmAdministration.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmDepartment, Me.tsmCLocations, Me.tsmDegree, Me.tsmCtype, Me.tsmJudges, Me.tsmAppearance, Me.tsmAgency, Me.tsmParticipants, Me.tsmCaseClass, Me.tsmPartyType, Me.tsmCaseStatus, Me.tsmCaseType, Me.tsmDepGovProc, Me.tsmRates})
        Me.tsmAdministration.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.tsmAdministration.Name = "tsmAdministration"
        Me.tsmAdministration.Size = New System.Drawing.Size(62, 28)
        Me.tsmAdministration.Text = "الاعدادات"
        '
        'tsmDepartment
        '
        Me.tsmDepartment.Name = "tsmDepartment"
        Me.tsmDepartment.Size = New System.Drawing.Size(145, 22)
        Me.tsmDepartment.Text = "الدوائر الحكومية"
        '
        'tsmCLocations
        '
        Me.tsmCLocations.Name = "tsmCLocations"
        Me.tsmCLocations.Size = New System.Drawing.Size(145, 22)
        Me.tsmCLocations.Text = "مواقع المحاكم"
        '
        'tsmDegree
        '
        Me.tsmDegree.Name = "tsmDegree"
        Me.tsmDegree.Size = New System.Drawing.Size(145, 22)
        Me.tsmDegree.Text = "درجات المحاكم"
        '
        'tsmCtype
        '
        Me.tsmCtype.Name = "tsmCtype"
        Me.tsmCtype.Size = New System.Drawing.Size(145, 22)
        Me.tsmCtype.Text = "انواع المحاكم"
        '
        'tsmJudges
        '
        Me.tsmJudges.Name = "tsmJudges"
        Me.tsmJudges.Size = New System.Drawing.Size(145, 22)
        Me.tsmJudges.Text = "القضاة"
        '
        'tsmAppearance
        '
        Me.tsmAppearance.Name = "tsmAppearance"
        Me.tsmAppearance.Size = New System.Drawing.Size(145, 22)
        Me.tsmAppearance.Text = "الهيئات"
        '
        'tsmAgency
        '
        Me.tsmAgency.Name = "tsmAgency"
        Me.tsmAgency.Size = New System.Drawing.Size(145, 22)
        Me.tsmAgency.Text = "ÇáÌåÇÊ"
        Me.tsmAgency.Visible = False
        '
        'tsmParticipants
        '
        Me.tsmParticipants.Name = "tsmParticipants"
        Me.tsmParticipants.Size = New System.Drawing.Size(145, 22)
        Me.tsmParticipants.Text = "المشاركين"
        '
        'tsmCaseClass
        '
        Me.tsmCaseClass.Name = "tsmCaseClass"
        Me.tsmCaseClass.Size = New System.Drawing.Size(145, 22)
        Me.tsmCaseClass.Text = "الموضوعات"
        '
        'tsmPartyType
        '
        Me.tsmPartyType.Name = "tsmPartyType"
        Me.tsmPartyType.Size = New System.Drawing.Size(145, 22)
        Me.tsmPartyType.Text = "انواع الاطراف"
        '
        'tsmCaseStatus
        '
        Me.tsmCaseStatus.Name = "tsmCaseStatus"
        Me.tsmCaseStatus.Size = New System.Drawing.Size(145, 22)
        Me.tsmCaseStatus.Text = "حالات القضايا"
        '
        'tsmCaseType
        '
        Me.tsmCaseType.Name = "tsmCaseType"
        Me.tsmCaseType.Size = New System.Drawing.Size(145, 22)
        Me.tsmCaseType.Text = "انواع القضايا"
        '
        'tsmDepGovProc
        '
        Me.tsmDepGovProc.Name = "tsmDepGovProc"
        Me.tsmDepGovProc.Size = New System.Drawing.Size(145, 22)
        Me.tsmDepGovProc.Text = "إجراءات الدوائر"
        '
        'tsmRates
        '
        Me.tsmRates.Name = "tsmRates"
        Me.tsmRates.Size = New System.Drawing.Size(145, 22)
        Me.tsmRates.Text = "Rates"
        '
        'tsmISecrutity
        '
        Me.tsmISecrutity.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmOffice, Me.tsmOfficeExpens})
        Me.tsmISecrutity.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.tsmISecrutity.Name = "tsmISecrutity"
        Me.tsmISecrutity.Size = New System.Drawing.Size(52, 28)
        Me.tsmISecrutity.Text = "المكتب"
        '
        'tsmOffice
        '
        Me.tsmOffice.Name = "tsmOffice"
        Me.tsmOffice.Size = New System.Drawing.Size(152, 22)
        Me.tsmOffice.Text = "معلومات المكتب"
        '
        'tsmOfficeExpens
        '
        Me.tsmOfficeExpens.Name = "tsmOfficeExpens"
        Me.tsmOfficeExpens.Size = New System.Drawing.Size(152, 22)
        Me.tsmOfficeExpens.Text = "مصروفات المكتب"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsToolStripMenuItem, Me.IndexToolStripMenuItem, Me.SearchToolStripMenuItem, Me.ToolStripSeparator8, Me.AboutToolStripMenuItem, Me.RegisterToolStripMenuItem, Me.tsmUsers, Me.tsmSecurity, Me.tsmShortCut, Me.tsmHelpFiles, Me.tsmConnString, Me.TestToolStripMenuItem})
        Me.HelpMenu.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(58, 28)
        Me.HelpMenu.Text = "مساعدة"
        '
        'ContentsToolStripMenuItem
        '
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        Me.ContentsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.ContentsToolStripMenuItem.Size = New System.Drawing.Size(214, 30)
        Me.ContentsToolStripMenuItem.Text = "&Contents"
        Me.ContentsToolStripMenuItem.Visible = False
        '
        'IndexToolStripMenuItem
        '
        Me.IndexToolStripMenuItem.Image = CType(resources.GetObject("IndexToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IndexToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.IndexToolStripMenuItem.Name = "IndexToolStripMenuItem"
        Me.IndexToolStripMenuItem.Size = New System.Drawing.Size(214, 30)
        Me.IndexToolStripMenuItem.Text = "&Index"
        Me.IndexToolStripMenuItem.Visible = False
        '
        'SearchToolStripMenuItem
        '
        Me.SearchToolStripMenuItem.Image = CType(resources.GetObject("SearchToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SearchToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.SearchToolStripMenuItem.Name = "SearchToolStripMenuItem"
        Me.SearchToolStripMenuItem.Size = New System.Drawing.Size(214, 30)
        Me.SearchToolStripMenuItem.Text = "&Search"
        Me.SearchToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(211, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(214, 30)
        Me.AboutToolStripMenuItem.Text = "&About ..."
        '
        'RegisterToolStripMenuItem
        '
        Me.RegisterToolStripMenuItem.Name = "RegisterToolStripMenuItem"
        Me.RegisterToolStripMenuItem.Size = New System.Drawing.Size(214, 30)
        Me.RegisterToolStripMenuItem.Text = "Register"
        '
        'tsmUsers
        '
        Me.tsmUsers.Name = "tsmUsers"
        Me.tsmUsers.Size = New System.Drawing.Size(214, 30)
        Me.tsmUsers.Text = "المستخدمين"
        '
        'tsmSecurity
        '
        Me.tsmSecurity.Name = "tsmSecurity"
        Me.tsmSecurity.Size = New System.Drawing.Size(214, 30)
        Me.tsmSecurity.Text = "صلاحيات المستخدمين"
        '
        'tsmShortCut
        '
        Me.tsmShortCut.Name = "tsmShortCut"
        Me.tsmShortCut.Size = New System.Drawing.Size(214, 30)
        Me.tsmShortCut.Text = "شاشة الاختصارات"
        '
        'tsmHelpFiles
        '
        Me.tsmHelpFiles.Name = "tsmHelpFiles"
        Me.tsmHelpFiles.Size = New System.Drawing.Size(214, 30)
        Me.tsmHelpFiles.Text = "المساعدة المرئية و السمعية"
        '
        'tsmConnString
        '
        Me.tsmConnString.Name = "tsmConnString"
        Me.tsmConnString.Size = New System.Drawing.Size(214, 30)
        Me.tsmConnString.Text = "ConnString"
        '
        'TestToolStripMenuItem
        '
        Me.TestToolStripMenuItem.Name = "TestToolStripMenuItem"
        Me.TestToolStripMenuItem.Size = New System.Drawing.Size(214, 30)
        Me.TestToolStripMenuItem.Text = "test"
        Me.TestToolStripMenuItem.Visible = False
        '
        'tsmMoney
        '
        Me.tsmMoney.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmCaseMoney, Me.tsmGenMoney, Me.tsmInvoiceMaster, Me.tsmReciptVoc, Me.tsmPayVoc})
        Me.tsmMoney.ForeColor = System.Drawing.Color.White
        Me.tsmMoney.Name = "tsmMoney"
        Me.tsmMoney.Size = New System.Drawing.Size(48, 28)
        Me.tsmMoney.Text = "المالية"
        Me.tsmMoney.ToolTipText = "المالية"
        '
        'tsmCaseMoney
        '
        Me.tsmCaseMoney.Name = "tsmCaseMoney"
        Me.tsmCaseMoney.Size = New System.Drawing.Size(171, 22)
        Me.tsmCaseMoney.Text = "مالية القضايا"
        '
        'tsmGenMoney
        '
        Me.tsmGenMoney.Name = "tsmGenMoney"
        Me.tsmGenMoney.Size = New System.Drawing.Size(171, 22)
        Me.tsmGenMoney.Text = "مالية افراد و الشركات"
        '
        'tsmInvoiceMaster
        '
        Me.tsmInvoiceMaster.Name = "tsmInvoiceMaster"
        Me.tsmInvoiceMaster.Size = New System.Drawing.Size(171, 22)
        Me.tsmInvoiceMaster.Text = "الفواتير"
        '
        'tsmReciptVoc
        '
        Me.tsmReciptVoc.Name = "tsmReciptVoc"
        Me.tsmReciptVoc.Size = New System.Drawing.Size(171, 22)
        Me.tsmReciptVoc.Text = "سندات قبض"
        '
        'tsmPayVoc
        '
        Me.tsmPayVoc.Name = "tsmPayVoc"
        Me.tsmPayVoc.Size = New System.Drawing.Size(171, 22)
        Me.tsmPayVoc.Text = "سندات صرف"
        '
        'روابطسريعةToolStripMenuItem
        '
        Me.روابطسريعةToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LinkoneToolStripMenuItem, Me.LinktoToolStripMenuItem})
        Me.روابطسريعةToolStripMenuItem.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.روابطسريعةToolStripMenuItem.Name = "روابطسريعةToolStripMenuItem"
        Me.روابطسريعةToolStripMenuItem.Size = New System.Drawing.Size(76, 28)
        Me.روابطسريعةToolStripMenuItem.Text = "روابط سريعة"
        '
        'LinkoneToolStripMenuItem
        '
        Me.LinkoneToolStripMenuItem.Name = "LinkoneToolStripMenuItem"
        Me.LinkoneToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.LinkoneToolStripMenuItem.Text = "دليل المحامين "
        '
        'LinktoToolStripMenuItem
        '
        Me.LinktoToolStripMenuItem.Name = "LinktoToolStripMenuItem"
        Me.LinktoToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.LinktoToolStripMenuItem.Text = "استعلامات الجمهور"
        '
        'tsmBackUpRestore
        '
        Me.tsmBackUpRestore.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmBackUpRestore.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.tsmBackUpRestore.Name = "tsmBackUpRestore"
        Me.tsmBackUpRestore.Size = New System.Drawing.Size(120, 28)
        Me.tsmBackUpRestore.Text = "Back up / Restore"
        '
        'tsmGalrenia
        '
        Me.tsmGalrenia.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tsmGalrenia.ForeColor = System.Drawing.Color.White
        Me.tsmGalrenia.Name = "tsmGalrenia"
        Me.tsmGalrenia.Size = New System.Drawing.Size(34, 28)
        Me.tsmGalrenia.Text = "---"
        Me.tsmGalrenia.Visible = False
        '
        'WindowsMenu
        '
        Me.WindowsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CloseAllToolStripMenuItem})
        Me.WindowsMenu.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.WindowsMenu.Image = CType(resources.GetObject("WindowsMenu.Image"), System.Drawing.Image)
        Me.WindowsMenu.Name = "WindowsMenu"
        Me.WindowsMenu.Size = New System.Drawing.Size(36, 28)
        '
        'CloseAllToolStripMenuItem
        '
        Me.CloseAllToolStripMenuItem.Name = "CloseAllToolStripMenuItem"
        Me.CloseAllToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.CloseAllToolStripMenuItem.Text = "C&lose All"
        '
        'tsmClose
        '
        Me.tsmClose.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripTextBox1})
        Me.tsmClose.Image = CType(resources.GetObject("tsmClose.Image"), System.Drawing.Image)
        Me.tsmClose.Name = "tsmClose"
        Me.tsmClose.Size = New System.Drawing.Size(36, 28)
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(100, 23)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'StatusStrip
        '
        Me.StatusStrip.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.StatusStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.TSSlbl, Me.TSSUser, Me.ToolStripSplitButton1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 479)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(1290, 30)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "Management Case System"
        Me.StatusStrip.Visible = False
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 25)
        '
        'TSSlbl
        '
        Me.TSSlbl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSSlbl.Name = "TSSlbl"
        Me.TSSlbl.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TSSlbl.RightToLeftAutoMirrorImage = True
        Me.TSSlbl.Size = New System.Drawing.Size(63, 25)
        Me.TSSlbl.Text = "المستخدم:"
        '
        'TSSUser
        '
        Me.TSSUser.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSSUser.Name = "TSSUser"
        Me.TSSUser.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TSSUser.RightToLeftAutoMirrorImage = True
        Me.TSSUser.Size = New System.Drawing.Size(22, 25)
        Me.TSSUser.Text = "---"
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripSplitButton1.Image = CType(resources.GetObject("ToolStripSplitButton1.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(40, 28)
        Me.ToolStripSplitButton1.Text = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Visible = False
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(0, 25)
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(121, 25)
        Me.ToolStripStatusLabel3.Text = "ToolStripStatusLabel3"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(38, 17)
        Me.ToolStripStatusLabel.Text = "Status"
        '
        'ToolStrip
        '
        Me.ToolStrip.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.ToolStrip.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStrip.GripMargin = New System.Windows.Forms.Padding(0)
        Me.ToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tstrCreateCase, Me.ToolStripSeparator9, Me.tstrHearing, Me.ToolStripSeparator2, Me.tstrSchduel, Me.ToolStripSeparator10, Me.tstrCaseSearch, Me.ToolStripSeparator3})
        Me.ToolStrip.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.ToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Padding = New System.Windows.Forms.Padding(0)
        Me.ToolStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip.Size = New System.Drawing.Size(1016, 31)
        Me.ToolStrip.Stretch = True
        Me.ToolStrip.TabIndex = 6
        Me.ToolStrip.Text = "ToolStrip"
        Me.ToolStrip.Visible = False
        '
        'tstrCreateCase
        '
        Me.tstrCreateCase.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tstrCreateCase.Image = CType(resources.GetObject("tstrCreateCase.Image"), System.Drawing.Image)
        Me.tstrCreateCase.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tstrCreateCase.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tstrCreateCase.Name = "tstrCreateCase"
        Me.tstrCreateCase.Size = New System.Drawing.Size(28, 28)
        Me.tstrCreateCase.Text = "انشاء/تعديل قضية"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 31)
        '
        'tstrHearing
        '
        Me.tstrHearing.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tstrHearing.Image = CType(resources.GetObject("tstrHearing.Image"), System.Drawing.Image)
        Me.tstrHearing.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tstrHearing.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tstrHearing.Name = "tstrHearing"
        Me.tstrHearing.Size = New System.Drawing.Size(28, 28)
        Me.tstrHearing.Text = "الجلسات"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'tstrSchduel
        '
        Me.tstrSchduel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tstrSchduel.Image = CType(resources.GetObject("tstrSchduel.Image"), System.Drawing.Image)
        Me.tstrSchduel.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tstrSchduel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tstrSchduel.Name = "tstrSchduel"
        Me.tstrSchduel.Size = New System.Drawing.Size(28, 28)
        Me.tstrSchduel.Text = "جدول أعمال المحامي"
        Me.tstrSchduel.ToolTipText = "جدول أعمال المحامي"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 31)
        '
        'tstrCaseSearch
        '
        Me.tstrCaseSearch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tstrCaseSearch.Image = CType(resources.GetObject("tstrCaseSearch.Image"), System.Drawing.Image)
        Me.tstrCaseSearch.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tstrCaseSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tstrCaseSearch.Name = "tstrCaseSearch"
        Me.tstrCaseSearch.Size = New System.Drawing.Size(28, 28)
        Me.tstrCaseSearch.Text = "بحث القضايا"
        Me.tstrCaseSearch.ToolTipText = "بحث القضايا"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 31)
        '
        'NewToolStripButton
        '
        Me.NewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewToolStripButton.Image = CType(resources.GetObject("NewToolStripButton.Image"), System.Drawing.Image)
        Me.NewToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.NewToolStripButton.Name = "NewToolStripButton"
        Me.NewToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.NewToolStripButton.Text = "New"
        Me.NewToolStripButton.Visible = False
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenToolStripButton.Image = CType(resources.GetObject("OpenToolStripButton.Image"), System.Drawing.Image)
        Me.OpenToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        Me.OpenToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.OpenToolStripButton.Text = "Open"
        Me.OpenToolStripButton.Visible = False
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton.Image = CType(resources.GetObject("SaveToolStripButton.Image"), System.Drawing.Image)
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.SaveToolStripButton.Text = "Save"
        Me.SaveToolStripButton.Visible = False
        '
        'PrintToolStripButton
        '
        Me.PrintToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintToolStripButton.Image = CType(resources.GetObject("PrintToolStripButton.Image"), System.Drawing.Image)
        Me.PrintToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.PrintToolStripButton.Name = "PrintToolStripButton"
        Me.PrintToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.PrintToolStripButton.Text = "Print"
        Me.PrintToolStripButton.Visible = False
        '
        'PrintPreviewToolStripButton
        '
        Me.PrintPreviewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintPreviewToolStripButton.Image = CType(resources.GetObject("PrintPreviewToolStripButton.Image"), System.Drawing.Image)
        Me.PrintPreviewToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.PrintPreviewToolStripButton.Name = "PrintPreviewToolStripButton"
        Me.PrintPreviewToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.PrintPreviewToolStripButton.Text = "Print Preview"
        Me.PrintPreviewToolStripButton.Visible = False
        '
        'HelpToolStripButton
        '
        Me.HelpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HelpToolStripButton.Image = CType(resources.GetObject("HelpToolStripButton.Image"), System.Drawing.Image)
        Me.HelpToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.HelpToolStripButton.Name = "HelpToolStripButton"
        Me.HelpToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.HelpToolStripButton.Text = "Help"
        Me.HelpToolStripButton.Visible = False
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        '
        'tmrAlert
        '
        Me.tmrAlert.Interval = 6000
        '
        'NotifyIconTips
        '
        Me.NotifyIconTips.Text = "NotifyIcon2"
        Me.NotifyIconTips.Visible = True
        '
        'SuperMarquee1
        '
        Me.SuperMarquee1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.SuperMarquee1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SuperMarquee1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperMarquee1.Elements.AddRange(New MarqueControl.Entity.TextElement() {Me.TextElement1, Me.TextElement2})
        Me.SuperMarquee1.ImageList = Me.ImageList1
        Me.SuperMarquee1.Location = New System.Drawing.Point(416, 3)
        Me.SuperMarquee1.Name = "SuperMarquee1"
        Me.SuperMarquee1.Running = False
        Me.SuperMarquee1.Size = New System.Drawing.Size(871, 25)
        Me.SuperMarquee1.TabIndex = 15
        Me.SuperMarquee1.Text = "SuperMarquee1"
        '
        'TextElement1
        '
        Me.TextElement1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.TextElement1.ForeColor = System.Drawing.Color.DarkBlue
        Me.TextElement1.Text = "---"
        '
        'TextElement2
        '
        Me.TextElement2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.TextElement2.ForeColor = System.Drawing.Color.DarkBlue
        Me.TextElement2.Text = "---"
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'SuperMarquee_Hints
        '
        Me.SuperMarquee_Hints.BackColor = System.Drawing.Color.WhiteSmoke
        Me.SuperMarquee_Hints.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SuperMarquee_Hints.Elements.AddRange(New MarqueControl.Entity.TextElement() {Me.TextElement3, Me.TextElement4})
        Me.SuperMarquee_Hints.ImageList = Me.ImageList1
        Me.SuperMarquee_Hints.Location = New System.Drawing.Point(3, 3)
        Me.SuperMarquee_Hints.Name = "SuperMarquee_Hints"
        Me.SuperMarquee_Hints.Running = False
        Me.SuperMarquee_Hints.Size = New System.Drawing.Size(774, 23)
        Me.SuperMarquee_Hints.TabIndex = 17
        Me.SuperMarquee_Hints.Text = "SuperMarquee2"
        '
        'TextElement3
        '
        Me.TextElement3.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.TextElement3.Text = "---"
        '
        'TextElement4
        '
        Me.TextElement4.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.TextElement4.Text = "---"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 19.41176!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 80.58823!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 779.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblUserLogged, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.SuperMarquee_Hints, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 480)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1290, 29)
        Me.TableLayoutPanel1.TabIndex = 19
        '
        'lblUserLogged
        '
        Me.lblUserLogged.AutoSize = True
        Me.lblUserLogged.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.lblUserLogged.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblUserLogged.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblUserLogged.Location = New System.Drawing.Point(783, 0)
        Me.lblUserLogged.Name = "lblUserLogged"
        Me.lblUserLogged.Size = New System.Drawing.Size(405, 29)
        Me.lblUserLogged.TabIndex = 19
        Me.lblUserLogged.Text = "---"
        Me.lblUserLogged.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(1194, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 29)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "المستخدم:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.Gainsboro
        Me.TableLayoutPanel2.ColumnCount = 6
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 155.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 62.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 53.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 43.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.SuperMarquee1, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 32)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1290, 31)
        Me.TableLayoutPanel2.TabIndex = 20
        Me.TableLayoutPanel2.Visible = False
        '
        'NotifyIconHearingNotice
        '
        Me.NotifyIconHearingNotice.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Warning
        Me.NotifyIconHearingNotice.Icon = CType(resources.GetObject("NotifyIconHearingNotice.Icon"), System.Drawing.Icon)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(209, 30)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'SelectAllToolStripMenuItem1
        '
        Me.SelectAllToolStripMenuItem1.Name = "SelectAllToolStripMenuItem1"
        Me.SelectAllToolStripMenuItem1.Size = New System.Drawing.Size(174, 30)
        Me.SelectAllToolStripMenuItem1.Text = "Select &All"
        '
        'OptionsToolStripMenuItem1
        '
        Me.OptionsToolStripMenuItem1.Name = "OptionsToolStripMenuItem1"
        Me.OptionsToolStripMenuItem1.Size = New System.Drawing.Size(184, 30)
        Me.OptionsToolStripMenuItem1.Text = "&Options"
        '
        'MDIMain
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(1290, 509)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "MDIMain"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
