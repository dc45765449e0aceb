Partial Class frmCase
    Inherits NorreNor.BaseForm

    Friend WithEvents pnl_btn_link_3 As Panel
    Friend WithEvents GunaAdvenceButton3 As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents pnl_status_color As Guna.UI.WinForms.GunaPanel
    Friend WithEvents CtrScreenOpener1 As ctrScreenOpener
    Friend WithEvents txtLinkedCase As ctrTextBox
    Friend WithEvents pnl_link_case As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents btn_C_File As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents btn_C_Results As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents btn_C_Subjects As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents btn_C_Hear As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents btn_C_Jury As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents btn_C_Party As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents btn_C_Note As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents btn_C_Related As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents btn_C_Home As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents Guna2Panel2 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents CtrLabel13 As ctrLabel
    Friend WithEvents lblCaseOrder As ctrLabel
    Friend WithEvents CtrLabel12 As ctrLabel
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents txtPrevCaseResult As ctrTextBox
    Friend WithEvents Panel5 As Panel
    Friend WithEvents btnAddHearingOpr As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents Panel3 As Panel
    Friend WithEvents btnaddHearing As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents Guna2Panel3 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents CtrLabel14 As ctrLabel
    Friend WithEvents chkExeclusive As Guna.UI.WinForms.GunaMediumCheckBox
    Friend WithEvents btnSave As Guna.UI.WinForms.GunaButton
    Friend WithEvents tb_Works As TabPage
    Friend WithEvents BunifuCards1 As Bunifu.Framework.UI.BunifuCards
    Friend WithEvents CtrLabel10 As ctrLabel
    Friend WithEvents CtrCaseWork1 As ctrCaseWork
    Friend WithEvents btn_C_Work As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents tblCaseHeader As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents CtrOpnerStatus As ctrScreenOpener
    Friend WithEvents txtOfficeCode As ctrTextBox
    Friend WithEvents CtrLabel1 As ctrLabel
    Friend WithEvents CtrLabel3 As ctrLabel
    Friend WithEvents txtCaseGroup As ctrTextBox
    Friend WithEvents GunaPanel2 As Guna.UI.WinForms.GunaPanel
    Friend WithEvents Label2 As Label
    Friend WithEvents tb_Case_Custom As TabPage
    Friend WithEvents btn_C_EngCust As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents CtrCustomField1 As ctrCustomField
    Friend WithEvents UC_ALert_View_Vertical1 As UC_ALert_View_Vertical
    Friend WithEvents UC_ShowMoneySummary1 As UC_ShowMoneySummary
    Friend WithEvents UC_FTP_Folders1 As UC_FTP_Folders
    Friend WithEvents txtCaseValue As ctrTextBox
    Friend WithEvents CtrLabel15 As ctrLabel

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pnl_btn_link_3 = New System.Windows.Forms.Panel()
        Me.GunaAdvenceButton3 = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.pnl_status_color = New Guna.UI.WinForms.GunaPanel()
        Me.CtrScreenOpener1 = New ctrScreenOpener()
        Me.txtLinkedCase = New ctrTextBox()
        Me.pnl_link_case = New Guna.UI2.WinForms.Guna2Panel()
        Me.btn_C_File = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.btn_C_Results = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.btn_C_Subjects = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.btn_C_Hear = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.btn_C_Jury = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.btn_C_Party = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.btn_C_Note = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.btn_C_Related = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.btn_C_Home = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.Guna2Panel2 = New Guna.UI2.WinForms.Guna2Panel()
        Me.CtrLabel13 = New ctrLabel()
        Me.lblCaseOrder = New ctrLabel()
        Me.CtrLabel12 = New ctrLabel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtPrevCaseResult = New ctrTextBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btnAddHearingOpr = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnaddHearing = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.Guna2Panel3 = New Guna.UI2.WinForms.Guna2Panel()
        Me.CtrLabel14 = New ctrLabel()
        Me.chkExeclusive = New Guna.UI.WinForms.GunaMediumCheckBox()
        Me.btnSave = New Guna.UI.WinForms.GunaButton()
        Me.tb_Works = New System.Windows.Forms.TabPage()
        Me.BunifuCards1 = New Bunifu.Framework.UI.BunifuCards()
        Me.CtrLabel10 = New ctrLabel()
        Me.CtrCaseWork1 = New ctrCaseWork()
        Me.btn_C_Work = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.tblCaseHeader = New Guna.UI2.WinForms.Guna2Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.CtrOpnerStatus = New ctrScreenOpener()
        Me.txtOfficeCode = New ctrTextBox()
        Me.CtrLabel1 = New ctrLabel()
        Me.CtrLabel3 = New ctrLabel()
        Me.txtCaseGroup = New ctrTextBox()
        Me.GunaPanel2 = New Guna.UI.WinForms.GunaPanel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tb_Case_Custom = New System.Windows.Forms.TabPage()
        Me.btn_C_EngCust = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.CtrCustomField1 = New ctrCustomField()
        Me.UC_ALert_View_Vertical1 = New UC_ALert_View_Vertical()
        Me.UC_ShowMoneySummary1 = New UC_ShowMoneySummary()
        Me.UC_FTP_Folders1 = New UC_FTP_Folders()
        Me.txtCaseValue = New ctrTextBox()
        Me.CtrLabel15 = New ctrLabel()
        Me.pnlSaveCase = New System.Windows.Forms.Panel()
        Me.CtrOpenReport1 = New ctrOpenReport()
        Me.CtrCaseWarning2 = New ctrCaseWarning()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtHNote = New ctrTextBox()
        Me.grpHearing = New System.Windows.Forms.GroupBox()
        Me.CtrRowCounterHearing = New ctrRowCounter()
        Me.dgvExecutionMethod = New ctrDataGridView(Me.components)
        Me.CtrNotes1 = New ctrNotes()
        Me.cboCaseStatus = New ctrComboBox()
        Me.CtrLabel5 = New ctrLabel()
        Me.CtrLabel2 = New ctrLabel()
        Me.CtrOpenReport2 = New ctrOpenReport()
        Me.cboCaseType = New ctrComboBox()
        Me.CtrLabel11 = New ctrLabel()
        Me.lblUpdatedBy = New ctrLabel()
        Me.CtrLabel4 = New ctrLabel()
        Me.CtrCaseResults1 = New ctrCaseResults()
        Me.CtrCaseClassAssign2 = New ctrCaseClassAssign()
        Me.CtrRelatedCases2 = New ctrRelatedCases()
        Me.CtrCaseClassAssign1 = New ctrCaseClassAssign()
        Me.CtrRelatedCases1 = New ctrRelatedCases()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.pnlGetLink = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.CtrLabel9 = New ctrLabel()
        Me.CtrLabel8 = New ctrLabel()
        Me.pnlGetNew = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.CtrLabel6 = New ctrLabel()
        Me.CtrLabel7 = New ctrLabel()
        Me.dtmFromDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dtmTimeDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strHearingReason = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strHearingType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strUserName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblCaseMoney = New ctrLabel()
        Me.txtCaseMoneyRecord = New ctrTextBox()
        Me.CtrCaseParties1 = New ctrCaseParties()
        Me.CtrPanelAssign2 = New ctrPanelAssign()
        Me.ctrCaseNoCreate = New CaseSRH()
        Me.pnl_case_leftMenu = New Guna.UI2.WinForms.Guna2Panel()
        Me.BunifuPages1 = New Bunifu.UI.WinForms.BunifuPages()
        Me.tb_cases = New System.Windows.Forms.TabPage()
        Me.tb_Case_Link = New System.Windows.Forms.TabPage()
        Me.tb_Parties = New System.Windows.Forms.TabPage()
        Me.tb_Jury = New System.Windows.Forms.TabPage()
        Me.tb_Case_Subject = New System.Windows.Forms.TabPage()
        Me.tb_Case_Notes = New System.Windows.Forms.TabPage()
        Me.tb_Case_Warning = New System.Windows.Forms.TabPage()
        Me.tb_Hearing = New System.Windows.Forms.TabPage()
        Me.tb_Case_Results = New System.Windows.Forms.TabPage()
        Me.tb_Case_Files = New System.Windows.Forms.TabPage()
        Me.ItemPanel = New System.Windows.Forms.Panel()
        Me.btnGetCase = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.GunaAdvenceButton1 = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.GunaAdvenceButton2 = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.dtpCaseDate = New Guna.UI.WinForms.GunaDateTimePicker()
        Me.btnUP_Custom = New Bunifu.Framework.UI.BunifuImageButton()
        Me.btnUP_Folder = New Bunifu.Framework.UI.BunifuImageButton()
        Me.btnUP_work = New Bunifu.Framework.UI.BunifuImageButton()
        Me.SfButton2 = New Syncfusion.WinForms.Controls.SfButton()
        Me.SfButton4 = New Syncfusion.WinForms.Controls.SfButton()
        Me.SfButton3 = New Syncfusion.WinForms.Controls.SfButton()
        Me.SfButton1 = New Syncfusion.WinForms.Controls.SfButton()
        Me.CtrTextBox1 = New ctrTextBox()
        Me.CtrLabel16 = New ctrLabel()
        Me.BunifuCards2 = New Bunifu.Framework.UI.BunifuCards()
        Me.BunifuCards3 = New Bunifu.Framework.UI.BunifuCards()
        Me.txtCaseStatusDesc = New ctrTextBox()
        Me.SfToolTip1 = New Syncfusion.Windows.Forms.SfToolTip(Me.components)
        Me.btnUP_Inv = New Bunifu.Framework.UI.BunifuImageButton()
        Me.UC_Fav1 = New UC_Fav()
        Me.pnl_btn_link_3.SuspendLayout()
        Me.pnl_link_case.SuspendLayout()
        Me.Guna2Panel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Guna2Panel3.SuspendLayout()
        Me.tb_Works.SuspendLayout()
        Me.BunifuCards1.SuspendLayout()
        Me.tblCaseHeader.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GunaPanel2.SuspendLayout()
        Me.tb_Case_Custom.SuspendLayout()
        Me.pnlSaveCase.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.grpHearing.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.pnlGetLink.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.pnlGetNew.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.pnl_case_leftMenu.SuspendLayout()
        Me.BunifuPages1.SuspendLayout()
        Me.tb_cases.SuspendLayout()
        Me.tb_Case_Link.SuspendLayout()
        Me.tb_Parties.SuspendLayout()
        Me.tb_Jury.SuspendLayout()
        Me.tb_Case_Subject.SuspendLayout()
        Me.tb_Case_Notes.SuspendLayout()
        Me.tb_Case_Warning.SuspendLayout()
        Me.tb_Hearing.SuspendLayout()
        Me.tb_Case_Results.SuspendLayout()
        Me.tb_Case_Files.SuspendLayout()
        Me.ItemPanel.SuspendLayout()
        Me.BunifuCards2.SuspendLayout()
        Me.BunifuCards3.SuspendLayout()
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl_case_leftMenu
        '
        Me.pnl_case_leftMenu.Controls.Add(Me.btn_C_Home)
        Me.pnl_case_leftMenu.Controls.Add(Me.btn_C_Work)
        Me.pnl_case_leftMenu.Controls.Add(Me.btn_C_Related)
        Me.pnl_case_leftMenu.Controls.Add(Me.btn_C_Party)
        Me.pnl_case_leftMenu.Controls.Add(Me.btn_C_Jury)
        Me.pnl_case_leftMenu.Controls.Add(Me.btn_C_Subjects)
        Me.pnl_case_leftMenu.Controls.Add(Me.btn_C_Note)
        Me.pnl_case_leftMenu.Controls.Add(Me.btn_C_Hear)
        Me.pnl_case_leftMenu.Controls.Add(Me.btn_C_Results)
        Me.pnl_case_leftMenu.Controls.Add(Me.btn_C_File)
        Me.pnl_case_leftMenu.Controls.Add(Me.btn_C_EngCust)
        Me.pnl_case_leftMenu.Controls.Add(Me.btnUP_work)
        Me.pnl_case_leftMenu.Controls.Add(Me.btnUP_Folder)
        Me.pnl_case_leftMenu.Controls.Add(Me.btnUP_Custom)
        Me.pnl_case_leftMenu.Controls.Add(Me.btnUP_Inv)
        Me.pnl_case_leftMenu.Controls.Add(Me.pnlSaveCase)
        Me.pnl_case_leftMenu.Controls.Add(Me.CtrOpenReport1)
        Me.pnl_case_leftMenu.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnl_case_leftMenu.Name = "pnl_case_leftMenu"
        Me.pnl_case_leftMenu.Size = New System.Drawing.Size(120, 583)
        Me.pnl_case_leftMenu.TabIndex = 2
        '
        'btn_C_Home
        '
        Me.btn_C_Home.Location = New System.Drawing.Point(26, 10)
        Me.btn_C_Home.Name = "btn_C_Home"
        Me.btn_C_Home.Size = New System.Drawing.Size(90, 30)
        Me.btn_C_Home.TabIndex = 0
        Me.btn_C_Home.Text = "القضية"
        Me.btn_C_Home.ButtonMode = Guna.UI2.WinForms.Enums.ButtonMode.ToggleButton
        '
        'btn_C_Work
        '
        Me.btn_C_Work.Location = New System.Drawing.Point(26, 46)
        Me.btn_C_Work.Name = "btn_C_Work"
        Me.btn_C_Work.Size = New System.Drawing.Size(90, 30)
        Me.btn_C_Work.TabIndex = 1
        Me.btn_C_Work.Text = "الأعمال"
        Me.btn_C_Work.ButtonMode = Guna.UI2.WinForms.Enums.ButtonMode.ToggleButton
        '
        'btn_C_Related
        '
        Me.btn_C_Related.Location = New System.Drawing.Point(26, 82)
        Me.btn_C_Related.Name = "btn_C_Related"
        Me.btn_C_Related.Size = New System.Drawing.Size(90, 30)
        Me.btn_C_Related.TabIndex = 2
        Me.btn_C_Related.Text = "القضايا المرتبطة"
        Me.btn_C_Related.ButtonMode = Guna.UI2.WinForms.Enums.ButtonMode.ToggleButton
        '
        'btn_C_Party
        '
        Me.btn_C_Party.Location = New System.Drawing.Point(26, 118)
        Me.btn_C_Party.Name = "btn_C_Party"
        Me.btn_C_Party.Size = New System.Drawing.Size(90, 30)
        Me.btn_C_Party.TabIndex = 3
        Me.btn_C_Party.Text = "الأطراف"
        Me.btn_C_Party.ButtonMode = Guna.UI2.WinForms.Enums.ButtonMode.ToggleButton
        '
        'btn_C_Jury
        '
        Me.btn_C_Jury.Location = New System.Drawing.Point(26, 154)
        Me.btn_C_Jury.Name = "btn_C_Jury"
        Me.btn_C_Jury.Size = New System.Drawing.Size(90, 30)
        Me.btn_C_Jury.TabIndex = 4
        Me.btn_C_Jury.Text = "الهيئة"
        Me.btn_C_Jury.ButtonMode = Guna.UI2.WinForms.Enums.ButtonMode.ToggleButton
        '
        'btn_C_Subjects
        '
        Me.btn_C_Subjects.Location = New System.Drawing.Point(26, 190)
        Me.btn_C_Subjects.Name = "btn_C_Subjects"
        Me.btn_C_Subjects.Size = New System.Drawing.Size(90, 30)
        Me.btn_C_Subjects.TabIndex = 5
        Me.btn_C_Subjects.Text = "المواضيع"
        Me.btn_C_Subjects.ButtonMode = Guna.UI2.WinForms.Enums.ButtonMode.ToggleButton
        '
        'btn_C_Note
        '
        Me.btn_C_Note.Location = New System.Drawing.Point(26, 226)
        Me.btn_C_Note.Name = "btn_C_Note"
        Me.btn_C_Note.Size = New System.Drawing.Size(90, 30)
        Me.btn_C_Note.TabIndex = 6
        Me.btn_C_Note.Text = "الملاحظات"
        Me.btn_C_Note.ButtonMode = Guna.UI2.WinForms.Enums.ButtonMode.ToggleButton
        '
        'btn_C_Hear
        '
        Me.btn_C_Hear.Location = New System.Drawing.Point(26, 262)
        Me.btn_C_Hear.Name = "btn_C_Hear"
        Me.btn_C_Hear.Size = New System.Drawing.Size(90, 30)
        Me.btn_C_Hear.TabIndex = 7
        Me.btn_C_Hear.Text = "الجلسات"
        Me.btn_C_Hear.ButtonMode = Guna.UI2.WinForms.Enums.ButtonMode.ToggleButton
        '
        'btn_C_Results
        '
        Me.btn_C_Results.Location = New System.Drawing.Point(26, 298)
        Me.btn_C_Results.Name = "btn_C_Results"
        Me.btn_C_Results.Size = New System.Drawing.Size(90, 30)
        Me.btn_C_Results.TabIndex = 8
        Me.btn_C_Results.Text = "النتائج"
        Me.btn_C_Results.ButtonMode = Guna.UI2.WinForms.Enums.ButtonMode.ToggleButton
        '
        'btn_C_File
        '
        Me.btn_C_File.Location = New System.Drawing.Point(26, 334)
        Me.btn_C_File.Name = "btn_C_File"
        Me.btn_C_File.Size = New System.Drawing.Size(90, 30)
        Me.btn_C_File.TabIndex = 9
        Me.btn_C_File.Text = "الملفات"
        Me.btn_C_File.ButtonMode = Guna.UI2.WinForms.Enums.ButtonMode.ToggleButton
        '
        'btn_C_EngCust
        '
        Me.btn_C_EngCust.Location = New System.Drawing.Point(26, 370)
        Me.btn_C_EngCust.Name = "btn_C_EngCust"
        Me.btn_C_EngCust.Size = New System.Drawing.Size(90, 30)
        Me.btn_C_EngCust.TabIndex = 10
        Me.btn_C_EngCust.Text = "حقول إضافية"
        Me.btn_C_EngCust.ButtonMode = Guna.UI2.WinForms.Enums.ButtonMode.ToggleButton
        '
        'btnUP_work
        '
        Me.btnUP_work.Location = New System.Drawing.Point(2, 50)
        Me.btnUP_work.Name = "btnUP_work"
        Me.btnUP_work.Size = New System.Drawing.Size(22, 22)
        Me.btnUP_work.TabIndex = 21
        Me.btnUP_work.Visible = False
        '
        'btnUP_Folder
        '
        Me.btnUP_Folder.Location = New System.Drawing.Point(2, 338)
        Me.btnUP_Folder.Name = "btnUP_Folder"
        Me.btnUP_Folder.Size = New System.Drawing.Size(22, 22)
        Me.btnUP_Folder.TabIndex = 29
        Me.btnUP_Folder.Visible = False
        '
        'btnUP_Custom
        '
        Me.btnUP_Custom.Location = New System.Drawing.Point(2, 374)
        Me.btnUP_Custom.Name = "btnUP_Custom"
        Me.btnUP_Custom.Size = New System.Drawing.Size(22, 22)
        Me.btnUP_Custom.TabIndex = 30
        Me.btnUP_Custom.Visible = False
        '
        'btnUP_Inv
        '
        Me.btnUP_Inv.Location = New System.Drawing.Point(2, 410)
        Me.btnUP_Inv.Name = "btnUP_Inv"
        Me.btnUP_Inv.Size = New System.Drawing.Size(22, 22)
        Me.btnUP_Inv.TabIndex = 40
        Me.btnUP_Inv.Visible = False
        '
        'pnlSaveCase
        '
        Me.pnlSaveCase.Controls.Add(Me.btnSave)
        Me.pnlSaveCase.Location = New System.Drawing.Point(10, 450)
        Me.pnlSaveCase.Name = "pnlSaveCase"
        Me.pnlSaveCase.Size = New System.Drawing.Size(100, 32)
        Me.pnlSaveCase.TabIndex = 41
        '
        'btnSave
        '
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSave.Name = "btnSave"
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "حفظ"
        '
        'CtrOpenReport1
        '
        Me.CtrOpenReport1.Location = New System.Drawing.Point(18, 490)
        Me.CtrOpenReport1.Name = "CtrOpenReport1"
        Me.CtrOpenReport1.Size = New System.Drawing.Size(84, 28)
        Me.CtrOpenReport1.TabIndex = 42
        '
        'tblCaseHeader
        '
        Me.tblCaseHeader.Controls.Add(Me.Panel9)
        Me.tblCaseHeader.Controls.Add(Me.Panel1)
        Me.tblCaseHeader.Controls.Add(Me.ctrCaseNoCreate)
        Me.tblCaseHeader.Controls.Add(Me.pnlGetNew)
        Me.tblCaseHeader.Controls.Add(Me.UC_Fav1)
        Me.tblCaseHeader.Controls.Add(Me.TableLayoutPanel1)
        Me.tblCaseHeader.Controls.Add(Me.UC_ALert_View_Vertical1)
        Me.tblCaseHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.tblCaseHeader.Name = "tblCaseHeader"
        Me.tblCaseHeader.Size = New System.Drawing.Size(1030, 100)
        Me.tblCaseHeader.TabIndex = 1
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.TableLayoutPanel3)
        Me.Panel9.Location = New System.Drawing.Point(770, 4)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(260, 20)
        Me.Panel9.TabIndex = 0
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.Controls.Add(Me.CtrLabel7, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.CtrLabel6, 1, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'CtrLabel6
        '
        Me.CtrLabel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrLabel6.Name = "CtrLabel6"
        Me.CtrLabel6.TabIndex = 1
        Me.CtrLabel6.Text = "نوع المحكمة"
        '
        'CtrLabel7
        '
        Me.CtrLabel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrLabel7.Name = "CtrLabel7"
        Me.CtrLabel7.TabIndex = 0
        Me.CtrLabel7.Text = "الموقع"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel1.Location = New System.Drawing.Point(510, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(260, 20)
        Me.Panel1.TabIndex = 1
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.Controls.Add(Me.CtrLabel9, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.CtrLabel8, 1, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'CtrLabel8
        '
        Me.CtrLabel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrLabel8.Name = "CtrLabel8"
        Me.CtrLabel8.TabIndex = 1
        Me.CtrLabel8.Text = "الرقم"
        '
        'CtrLabel9
        '
        Me.CtrLabel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrLabel9.Name = "CtrLabel9"
        Me.CtrLabel9.TabIndex = 0
        Me.CtrLabel9.Text = "السنة"
        '
        'ctrCaseNoCreate
        '
        Me.ctrCaseNoCreate.Location = New System.Drawing.Point(510, 26)
        Me.ctrCaseNoCreate.Name = "ctrCaseNoCreate"
        Me.ctrCaseNoCreate.Size = New System.Drawing.Size(520, 40)
        Me.ctrCaseNoCreate.TabIndex = 2
        '
        'pnlGetNew
        '
        Me.pnlGetNew.Controls.Add(Me.btnGetCase)
        Me.pnlGetNew.Location = New System.Drawing.Point(420, 32)
        Me.pnlGetNew.Name = "pnlGetNew"
        Me.pnlGetNew.Size = New System.Drawing.Size(82, 28)
        Me.pnlGetNew.TabIndex = 3
        '
        'btnGetCase
        '
        Me.btnGetCase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnGetCase.Name = "btnGetCase"
        Me.btnGetCase.TabIndex = 0
        Me.btnGetCase.Text = "إحضار"
        '
        'UC_Fav1
        '
        Me.UC_Fav1.Location = New System.Drawing.Point(420, 66)
        Me.UC_Fav1.Name = "UC_Fav1"
        Me.UC_Fav1.Size = New System.Drawing.Size(60, 27)
        Me.UC_Fav1.TabIndex = 4
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.Controls.Add(Me.txtCaseGroup, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CtrLabel3, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtOfficeCode, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CtrLabel1, 3, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(510, 68)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(520, 30)
        Me.TableLayoutPanel1.TabIndex = 5
        '
        'CtrLabel1
        '
        Me.CtrLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrLabel1.Name = "CtrLabel1"
        Me.CtrLabel1.TabIndex = 3
        Me.CtrLabel1.Text = "رقم المكتب:"
        '
        'txtOfficeCode
        '
        Me.txtOfficeCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtOfficeCode.Name = "txtOfficeCode"
        Me.txtOfficeCode.TabIndex = 2
        '
        'CtrLabel3
        '
        Me.CtrLabel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrLabel3.Name = "CtrLabel3"
        Me.CtrLabel3.TabIndex = 1
        Me.CtrLabel3.Text = "المجموعة:"
        '
        'txtCaseGroup
        '
        Me.txtCaseGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCaseGroup.Name = "txtCaseGroup"
        Me.txtCaseGroup.TabIndex = 0
        '
        'UC_ALert_View_Vertical1
        '
        Me.UC_ALert_View_Vertical1.Location = New System.Drawing.Point(5, 4)
        Me.UC_ALert_View_Vertical1.Name = "UC_ALert_View_Vertical1"
        Me.UC_ALert_View_Vertical1.Size = New System.Drawing.Size(400, 55)
        Me.UC_ALert_View_Vertical1.TabIndex = 6
        '
        'BunifuPages1
        '
        Me.BunifuPages1.Controls.Add(Me.tb_cases)
        Me.BunifuPages1.Controls.Add(Me.tb_Works)
        Me.BunifuPages1.Controls.Add(Me.tb_Case_Link)
        Me.BunifuPages1.Controls.Add(Me.tb_Parties)
        Me.BunifuPages1.Controls.Add(Me.tb_Jury)
        Me.BunifuPages1.Controls.Add(Me.tb_Case_Subject)
        Me.BunifuPages1.Controls.Add(Me.tb_Case_Notes)
        Me.BunifuPages1.Controls.Add(Me.tb_Case_Warning)
        Me.BunifuPages1.Controls.Add(Me.tb_Hearing)
        Me.BunifuPages1.Controls.Add(Me.tb_Case_Results)
        Me.BunifuPages1.Controls.Add(Me.tb_Case_Files)
        Me.BunifuPages1.Controls.Add(Me.tb_Case_Custom)
        Me.BunifuPages1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BunifuPages1.Name = "BunifuPages1"
        Me.BunifuPages1.TabIndex = 0
        '
        'tb_cases
        '
        Me.tb_cases.Controls.Add(Me.ItemPanel)
        Me.tb_cases.Controls.Add(Me.Panel4)
        Me.tb_cases.Controls.Add(Me.UC_ShowMoneySummary1)
        Me.tb_cases.Controls.Add(Me.BunifuCards3)
        Me.tb_cases.Controls.Add(Me.BunifuCards2)
        Me.tb_cases.Controls.Add(Me.GunaPanel2)
        Me.tb_cases.Name = "tb_cases"
        Me.tb_cases.TabIndex = 0
        Me.tb_cases.Text = "القضية"
        Me.tb_cases.Padding = New System.Windows.Forms.Padding(3)
        Me.tb_cases.UseVisualStyleBackColor = True
        '
        'tb_Works
        '
        Me.tb_Works.Controls.Add(Me.BunifuCards1)
        Me.tb_Works.Name = "tb_Works"
        Me.tb_Works.TabIndex = 1
        Me.tb_Works.Text = "الأعمال"
        Me.tb_Works.Padding = New System.Windows.Forms.Padding(3)
        Me.tb_Works.UseVisualStyleBackColor = True
        '
        'tb_Case_Link
        '
        Me.tb_Case_Link.Controls.Add(Me.CtrRelatedCases1)
        Me.tb_Case_Link.Controls.Add(Me.CtrRelatedCases2)
        Me.tb_Case_Link.Name = "tb_Case_Link"
        Me.tb_Case_Link.TabIndex = 2
        Me.tb_Case_Link.Text = "القضايا المرتبطة"
        Me.tb_Case_Link.Padding = New System.Windows.Forms.Padding(3)
        Me.tb_Case_Link.UseVisualStyleBackColor = True
        '
        'tb_Parties
        '
        Me.tb_Parties.Controls.Add(Me.CtrCaseParties1)
        Me.tb_Parties.Name = "tb_Parties"
        Me.tb_Parties.TabIndex = 3
        Me.tb_Parties.Text = "الأطراف"
        Me.tb_Parties.Padding = New System.Windows.Forms.Padding(3)
        Me.tb_Parties.UseVisualStyleBackColor = True
        '
        'tb_Jury
        '
        Me.tb_Jury.Controls.Add(Me.CtrPanelAssign2)
        Me.tb_Jury.Name = "tb_Jury"
        Me.tb_Jury.TabIndex = 4
        Me.tb_Jury.Text = "الهيئة"
        Me.tb_Jury.Padding = New System.Windows.Forms.Padding(3)
        Me.tb_Jury.UseVisualStyleBackColor = True
        '
        'tb_Case_Subject
        '
        Me.tb_Case_Subject.Controls.Add(Me.CtrCaseClassAssign1)
        Me.tb_Case_Subject.Controls.Add(Me.CtrCaseClassAssign2)
        Me.tb_Case_Subject.Name = "tb_Case_Subject"
        Me.tb_Case_Subject.TabIndex = 5
        Me.tb_Case_Subject.Text = "المواضيع"
        Me.tb_Case_Subject.Padding = New System.Windows.Forms.Padding(3)
        Me.tb_Case_Subject.UseVisualStyleBackColor = True
        '
        'tb_Case_Notes
        '
        Me.tb_Case_Notes.Controls.Add(Me.CtrNotes1)
        Me.tb_Case_Notes.Name = "tb_Case_Notes"
        Me.tb_Case_Notes.TabIndex = 6
        Me.tb_Case_Notes.Text = "الملاحظات"
        Me.tb_Case_Notes.Padding = New System.Windows.Forms.Padding(3)
        Me.tb_Case_Notes.UseVisualStyleBackColor = True
        '
        'tb_Case_Warning
        '
        Me.tb_Case_Warning.Controls.Add(Me.CtrCaseWarning2)
        Me.tb_Case_Warning.Name = "tb_Case_Warning"
        Me.tb_Case_Warning.TabIndex = 7
        Me.tb_Case_Warning.Text = "التنبيهات"
        Me.tb_Case_Warning.Padding = New System.Windows.Forms.Padding(3)
        Me.tb_Case_Warning.UseVisualStyleBackColor = True
        '
        'tb_Hearing
        '
        Me.tb_Hearing.Controls.Add(Me.grpHearing)
        Me.tb_Hearing.Name = "tb_Hearing"
        Me.tb_Hearing.TabIndex = 8
        Me.tb_Hearing.Text = "الجلسات"
        Me.tb_Hearing.Padding = New System.Windows.Forms.Padding(3)
        Me.tb_Hearing.UseVisualStyleBackColor = True
        '
        'tb_Case_Results
        '
        Me.tb_Case_Results.Controls.Add(Me.CtrCaseResults1)
        Me.tb_Case_Results.Name = "tb_Case_Results"
        Me.tb_Case_Results.TabIndex = 9
        Me.tb_Case_Results.Text = "النتائج"
        Me.tb_Case_Results.Padding = New System.Windows.Forms.Padding(3)
        Me.tb_Case_Results.UseVisualStyleBackColor = True
        '
        'tb_Case_Files
        '
        Me.tb_Case_Files.Controls.Add(Me.UC_FTP_Folders1)
        Me.tb_Case_Files.Name = "tb_Case_Files"
        Me.tb_Case_Files.TabIndex = 10
        Me.tb_Case_Files.Text = "الملفات"
        Me.tb_Case_Files.Padding = New System.Windows.Forms.Padding(3)
        Me.tb_Case_Files.UseVisualStyleBackColor = True
        '
        'tb_Case_Custom
        '
        Me.tb_Case_Custom.Controls.Add(Me.CtrCustomField1)
        Me.tb_Case_Custom.Name = "tb_Case_Custom"
        Me.tb_Case_Custom.TabIndex = 11
        Me.tb_Case_Custom.Text = "حقول إضافية"
        Me.tb_Case_Custom.Padding = New System.Windows.Forms.Padding(3)
        Me.tb_Case_Custom.UseVisualStyleBackColor = True
        '
        'CtrRelatedCases1
        '
        Me.CtrRelatedCases1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrRelatedCases1.Name = "CtrRelatedCases1"
        Me.CtrRelatedCases1.TabIndex = 0
        '
        'CtrRelatedCases2
        '
        Me.CtrRelatedCases2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CtrRelatedCases2.Name = "CtrRelatedCases2"
        Me.CtrRelatedCases2.Size = New System.Drawing.Size(1000, 150)
        Me.CtrRelatedCases2.TabIndex = 1
        Me.CtrRelatedCases2.Visible = False
        '
        'CtrCaseParties1
        '
        Me.CtrCaseParties1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrCaseParties1.Name = "CtrCaseParties1"
        Me.CtrCaseParties1.TabIndex = 0
        '
        'CtrPanelAssign2
        '
        Me.CtrPanelAssign2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrPanelAssign2.Name = "CtrPanelAssign2"
        Me.CtrPanelAssign2.TabIndex = 0
        '
        'CtrCaseClassAssign1
        '
        Me.CtrCaseClassAssign1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrCaseClassAssign1.Name = "CtrCaseClassAssign1"
        Me.CtrCaseClassAssign1.TabIndex = 0
        '
        'CtrCaseClassAssign2
        '
        Me.CtrCaseClassAssign2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CtrCaseClassAssign2.Name = "CtrCaseClassAssign2"
        Me.CtrCaseClassAssign2.Size = New System.Drawing.Size(1000, 150)
        Me.CtrCaseClassAssign2.TabIndex = 1
        Me.CtrCaseClassAssign2.Visible = False
        '
        'CtrNotes1
        '
        Me.CtrNotes1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrNotes1.Name = "CtrNotes1"
        Me.CtrNotes1.TabIndex = 0
        '
        'CtrCaseWarning2
        '
        Me.CtrCaseWarning2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrCaseWarning2.Name = "CtrCaseWarning2"
        Me.CtrCaseWarning2.TabIndex = 0
        '
        'CtrCaseResults1
        '
        Me.CtrCaseResults1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrCaseResults1.Name = "CtrCaseResults1"
        Me.CtrCaseResults1.TabIndex = 0
        '
        'UC_FTP_Folders1
        '
        Me.UC_FTP_Folders1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC_FTP_Folders1.Name = "UC_FTP_Folders1"
        Me.UC_FTP_Folders1.TabIndex = 0
        '
        'CtrCustomField1
        '
        Me.CtrCustomField1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrCustomField1.Name = "CtrCustomField1"
        Me.CtrCustomField1.TabIndex = 0
        '
        'BunifuCards1
        '
        Me.BunifuCards1.Controls.Add(Me.CtrCaseWork1)
        Me.BunifuCards1.Controls.Add(Me.CtrLabel10)
        Me.BunifuCards1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BunifuCards1.Name = "BunifuCards1"
        Me.BunifuCards1.TabIndex = 0
        '
        'CtrCaseWork1
        '
        Me.CtrCaseWork1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrCaseWork1.Name = "CtrCaseWork1"
        Me.CtrCaseWork1.TabIndex = 0
        '
        'CtrLabel10
        '
        Me.CtrLabel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.CtrLabel10.Name = "CtrLabel10"
        Me.CtrLabel10.Size = New System.Drawing.Size(1000, 24)
        Me.CtrLabel10.TabIndex = 1
        Me.CtrLabel10.Text = "الأعمال"
        '
        'GunaPanel2
        '
        Me.GunaPanel2.Controls.Add(Me.Label2)
        Me.GunaPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GunaPanel2.Name = "GunaPanel2"
        Me.GunaPanel2.Size = New System.Drawing.Size(1000, 30)
        Me.GunaPanel2.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "بيانات القضية"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BunifuCards2
        '
        Me.BunifuCards2.Controls.Add(Me.CtrLabel5)
        Me.BunifuCards2.Controls.Add(Me.cboCaseStatus)
        Me.BunifuCards2.Controls.Add(Me.CtrLabel2)
        Me.BunifuCards2.Controls.Add(Me.cboCaseType)
        Me.BunifuCards2.Controls.Add(Me.CtrLabel4)
        Me.BunifuCards2.Controls.Add(Me.dtpCaseDate)
        Me.BunifuCards2.Controls.Add(Me.lblCaseMoney)
        Me.BunifuCards2.Controls.Add(Me.txtCaseMoneyRecord)
        Me.BunifuCards2.Controls.Add(Me.CtrLabel15)
        Me.BunifuCards2.Controls.Add(Me.txtCaseValue)
        Me.BunifuCards2.Controls.Add(Me.CtrLabel16)
        Me.BunifuCards2.Controls.Add(Me.CtrTextBox1)
        Me.BunifuCards2.Controls.Add(Me.CtrLabel12)
        Me.BunifuCards2.Controls.Add(Me.txtPrevCaseResult)
        Me.BunifuCards2.Controls.Add(Me.pnl_status_color)
        Me.BunifuCards2.Controls.Add(Me.CtrOpnerStatus)
        Me.BunifuCards2.Controls.Add(Me.txtCaseStatusDesc)
        Me.BunifuCards2.Location = New System.Drawing.Point(500, 36)
        Me.BunifuCards2.Name = "BunifuCards2"
        Me.BunifuCards2.Size = New System.Drawing.Size(500, 330)
        Me.BunifuCards2.TabIndex = 1
        '
        'CtrLabel5
        '
        Me.CtrLabel5.Location = New System.Drawing.Point(390, 14)
        Me.CtrLabel5.Name = "CtrLabel5"
        Me.CtrLabel5.Size = New System.Drawing.Size(105, 20)
        Me.CtrLabel5.TabIndex = 1
        Me.CtrLabel5.Text = "حالة القضية:"
        '
        'cboCaseStatus
        '
        Me.cboCaseStatus.Location = New System.Drawing.Point(126, 10)
        Me.cboCaseStatus.LookupType = NorreNor.ctrComboBox.LookupEnum.CaseStatus
        Me.cboCaseStatus.Name = "cboCaseStatus"
        Me.cboCaseStatus.Size = New System.Drawing.Size(260, 30)
        Me.cboCaseStatus.TabIndex = 0
        '
        'pnl_status_color
        '
        Me.pnl_status_color.Location = New System.Drawing.Point(376, 44)
        Me.pnl_status_color.Name = "pnl_status_color"
        Me.pnl_status_color.Size = New System.Drawing.Size(10, 30)
        Me.pnl_status_color.TabIndex = 20
        '
        'CtrOpnerStatus
        '
        Me.CtrOpnerStatus.Location = New System.Drawing.Point(344, 48)
        Me.CtrOpnerStatus.Name = "CtrOpnerStatus"
        Me.CtrOpnerStatus.Size = New System.Drawing.Size(28, 22)
        Me.CtrOpnerStatus.TabIndex = 21
        '
        'txtCaseStatusDesc
        '
        Me.txtCaseStatusDesc.Location = New System.Drawing.Point(6, 44)
        Me.txtCaseStatusDesc.Name = "txtCaseStatusDesc"
        Me.txtCaseStatusDesc.Size = New System.Drawing.Size(334, 30)
        Me.txtCaseStatusDesc.TabIndex = 22
        Me.txtCaseStatusDesc.Text = "---"
        '
        'CtrLabel2
        '
        Me.CtrLabel2.Location = New System.Drawing.Point(390, 88)
        Me.CtrLabel2.Name = "CtrLabel2"
        Me.CtrLabel2.Size = New System.Drawing.Size(105, 20)
        Me.CtrLabel2.TabIndex = 3
        Me.CtrLabel2.Text = "نوع القضية:"
        '
        'cboCaseType
        '
        Me.cboCaseType.Location = New System.Drawing.Point(6, 84)
        Me.cboCaseType.LookupType = NorreNor.ctrComboBox.LookupEnum.CaseType
        Me.cboCaseType.Name = "cboCaseType"
        Me.cboCaseType.Size = New System.Drawing.Size(380, 30)
        Me.cboCaseType.TabIndex = 2
        '
        'CtrLabel4
        '
        Me.CtrLabel4.Location = New System.Drawing.Point(390, 128)
        Me.CtrLabel4.Name = "CtrLabel4"
        Me.CtrLabel4.Size = New System.Drawing.Size(105, 20)
        Me.CtrLabel4.TabIndex = 5
        Me.CtrLabel4.Text = "تاريخ القضية:"
        '
        'dtpCaseDate
        '
        Me.dtpCaseDate.Location = New System.Drawing.Point(6, 124)
        Me.dtpCaseDate.Name = "dtpCaseDate"
        Me.dtpCaseDate.Size = New System.Drawing.Size(380, 30)
        Me.dtpCaseDate.TabIndex = 4
        '
        'lblCaseMoney
        '
        Me.lblCaseMoney.Location = New System.Drawing.Point(390, 168)
        Me.lblCaseMoney.Name = "lblCaseMoney"
        Me.lblCaseMoney.Size = New System.Drawing.Size(105, 20)
        Me.lblCaseMoney.TabIndex = 7
        Me.lblCaseMoney.Text = "الرقم المالي:"
        '
        'txtCaseMoneyRecord
        '
        Me.txtCaseMoneyRecord.Location = New System.Drawing.Point(6, 164)
        Me.txtCaseMoneyRecord.Name = "txtCaseMoneyRecord"
        Me.txtCaseMoneyRecord.Size = New System.Drawing.Size(380, 30)
        Me.txtCaseMoneyRecord.TabIndex = 6
        '
        'CtrLabel15
        '
        Me.CtrLabel15.Location = New System.Drawing.Point(390, 208)
        Me.CtrLabel15.Name = "CtrLabel15"
        Me.CtrLabel15.Size = New System.Drawing.Size(105, 20)
        Me.CtrLabel15.TabIndex = 9
        Me.CtrLabel15.Text = "قيمة القضية:"
        '
        'txtCaseValue
        '
        Me.txtCaseValue.Location = New System.Drawing.Point(6, 204)
        Me.txtCaseValue.Name = "txtCaseValue"
        Me.txtCaseValue.Size = New System.Drawing.Size(380, 30)
        Me.txtCaseValue.TabIndex = 8
        '
        'CtrLabel16
        '
        Me.CtrLabel16.Location = New System.Drawing.Point(390, 248)
        Me.CtrLabel16.Name = "CtrLabel16"
        Me.CtrLabel16.Size = New System.Drawing.Size(105, 20)
        Me.CtrLabel16.TabIndex = 11
        Me.CtrLabel16.Text = "عنوان القضية:"
        '
        'CtrTextBox1
        '
        Me.CtrTextBox1.Location = New System.Drawing.Point(6, 244)
        Me.CtrTextBox1.Name = "CtrTextBox1"
        Me.CtrTextBox1.Size = New System.Drawing.Size(380, 30)
        Me.CtrTextBox1.TabIndex = 10
        '
        'CtrLabel12
        '
        Me.CtrLabel12.Location = New System.Drawing.Point(390, 288)
        Me.CtrLabel12.Name = "CtrLabel12"
        Me.CtrLabel12.Size = New System.Drawing.Size(105, 20)
        Me.CtrLabel12.TabIndex = 13
        Me.CtrLabel12.Text = "النتيجة السابقة:"
        '
        'txtPrevCaseResult
        '
        Me.txtPrevCaseResult.Location = New System.Drawing.Point(6, 284)
        Me.txtPrevCaseResult.Name = "txtPrevCaseResult"
        Me.txtPrevCaseResult.Size = New System.Drawing.Size(380, 30)
        Me.txtPrevCaseResult.TabIndex = 12
        '
        'BunifuCards3
        '
        Me.BunifuCards3.Controls.Add(Me.Guna2Panel2)
        Me.BunifuCards3.Controls.Add(Me.Guna2Panel3)
        Me.BunifuCards3.Controls.Add(Me.CtrLabel11)
        Me.BunifuCards3.Controls.Add(Me.lblUpdatedBy)
        Me.BunifuCards3.Controls.Add(Me.pnl_link_case)
        Me.BunifuCards3.Location = New System.Drawing.Point(6, 36)
        Me.BunifuCards3.Name = "BunifuCards3"
        Me.BunifuCards3.Size = New System.Drawing.Size(488, 330)
        Me.BunifuCards3.TabIndex = 2
        '
        'Guna2Panel2
        '
        Me.Guna2Panel2.Controls.Add(Me.lblCaseOrder)
        Me.Guna2Panel2.Controls.Add(Me.CtrLabel13)
        Me.Guna2Panel2.Location = New System.Drawing.Point(6, 10)
        Me.Guna2Panel2.Name = "Guna2Panel2"
        Me.Guna2Panel2.Size = New System.Drawing.Size(476, 32)
        Me.Guna2Panel2.TabIndex = 0
        '
        'CtrLabel13
        '
        Me.CtrLabel13.Location = New System.Drawing.Point(360, 6)
        Me.CtrLabel13.Name = "CtrLabel13"
        Me.CtrLabel13.Size = New System.Drawing.Size(110, 20)
        Me.CtrLabel13.TabIndex = 1
        Me.CtrLabel13.Text = "ترتيب القضية:"
        '
        'lblCaseOrder
        '
        Me.lblCaseOrder.Location = New System.Drawing.Point(250, 6)
        Me.lblCaseOrder.Name = "lblCaseOrder"
        Me.lblCaseOrder.Size = New System.Drawing.Size(100, 20)
        Me.lblCaseOrder.TabIndex = 0
        Me.lblCaseOrder.Text = "0"
        '
        'Guna2Panel3
        '
        Me.Guna2Panel3.Controls.Add(Me.chkExeclusive)
        Me.Guna2Panel3.Controls.Add(Me.CtrLabel14)
        Me.Guna2Panel3.Location = New System.Drawing.Point(6, 48)
        Me.Guna2Panel3.Name = "Guna2Panel3"
        Me.Guna2Panel3.Size = New System.Drawing.Size(476, 32)
        Me.Guna2Panel3.TabIndex = 1
        '
        'CtrLabel14
        '
        Me.CtrLabel14.Location = New System.Drawing.Point(360, 6)
        Me.CtrLabel14.Name = "CtrLabel14"
        Me.CtrLabel14.Size = New System.Drawing.Size(110, 20)
        Me.CtrLabel14.TabIndex = 1
        Me.CtrLabel14.Text = "قضية حصرية:"
        '
        'chkExeclusive
        '
        Me.chkExeclusive.Location = New System.Drawing.Point(150, 4)
        Me.chkExeclusive.Name = "chkExeclusive"
        Me.chkExeclusive.Size = New System.Drawing.Size(200, 24)
        Me.chkExeclusive.TabIndex = 0
        Me.chkExeclusive.Text = ""
        '
        'CtrLabel11
        '
        Me.CtrLabel11.Location = New System.Drawing.Point(376, 92)
        Me.CtrLabel11.Name = "CtrLabel11"
        Me.CtrLabel11.Size = New System.Drawing.Size(106, 20)
        Me.CtrLabel11.TabIndex = 2
        Me.CtrLabel11.Text = "آخر تعديل:"
        '
        'lblUpdatedBy
        '
        Me.lblUpdatedBy.Location = New System.Drawing.Point(6, 92)
        Me.lblUpdatedBy.Name = "lblUpdatedBy"
        Me.lblUpdatedBy.Size = New System.Drawing.Size(364, 20)
        Me.lblUpdatedBy.TabIndex = 3
        Me.lblUpdatedBy.Text = ""
        '
        'pnl_link_case
        '
        Me.pnl_link_case.Controls.Add(Me.pnlGetLink)
        Me.pnl_link_case.Controls.Add(Me.CtrScreenOpener1)
        Me.pnl_link_case.Controls.Add(Me.txtLinkedCase)
        Me.pnl_link_case.Controls.Add(Me.pnl_btn_link_3)
        Me.pnl_link_case.Location = New System.Drawing.Point(6, 124)
        Me.pnl_link_case.Name = "pnl_link_case"
        Me.pnl_link_case.Size = New System.Drawing.Size(476, 46)
        Me.pnl_link_case.TabIndex = 4
        '
        'pnlGetLink
        '
        Me.pnlGetLink.Controls.Add(Me.GunaAdvenceButton1)
        Me.pnlGetLink.Location = New System.Drawing.Point(38, 9)
        Me.pnlGetLink.Name = "pnlGetLink"
        Me.pnlGetLink.Size = New System.Drawing.Size(68, 26)
        Me.pnlGetLink.TabIndex = 0
        '
        'GunaAdvenceButton1
        '
        Me.GunaAdvenceButton1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaAdvenceButton1.Name = "GunaAdvenceButton1"
        Me.GunaAdvenceButton1.TabIndex = 0
        Me.GunaAdvenceButton1.Text = "إحضار"
        '
        'CtrScreenOpener1
        '
        Me.CtrScreenOpener1.Location = New System.Drawing.Point(109, 8)
        Me.CtrScreenOpener1.Name = "CtrScreenOpener1"
        Me.CtrScreenOpener1.Size = New System.Drawing.Size(47, 33)
        Me.CtrScreenOpener1.TabIndex = 1
        '
        'txtLinkedCase
        '
        Me.txtLinkedCase.Location = New System.Drawing.Point(172, 6)
        Me.txtLinkedCase.Name = "txtLinkedCase"
        Me.txtLinkedCase.Size = New System.Drawing.Size(220, 35)
        Me.txtLinkedCase.TabIndex = 2
        '
        'pnl_btn_link_3
        '
        Me.pnl_btn_link_3.Controls.Add(Me.GunaAdvenceButton3)
        Me.pnl_btn_link_3.Location = New System.Drawing.Point(395, 11)
        Me.pnl_btn_link_3.Name = "pnl_btn_link_3"
        Me.pnl_btn_link_3.Size = New System.Drawing.Size(68, 26)
        Me.pnl_btn_link_3.TabIndex = 3
        '
        'GunaAdvenceButton3
        '
        Me.GunaAdvenceButton3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaAdvenceButton3.Name = "GunaAdvenceButton3"
        Me.GunaAdvenceButton3.TabIndex = 0
        Me.GunaAdvenceButton3.Text = "ربط"
        '
        'UC_ShowMoneySummary1
        '
        Me.UC_ShowMoneySummary1.Location = New System.Drawing.Point(500, 372)
        Me.UC_ShowMoneySummary1.Name = "UC_ShowMoneySummary1"
        Me.UC_ShowMoneySummary1.Size = New System.Drawing.Size(503, 101)
        Me.UC_ShowMoneySummary1.TabIndex = 3
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.GunaAdvenceButton2)
        Me.Panel4.Location = New System.Drawing.Point(410, 380)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(82, 28)
        Me.Panel4.TabIndex = 4
        Me.Panel4.Visible = False
        'hidden: its fetch button repeats btnGetCase, whose caption it cannot follow
        '
        'GunaAdvenceButton2
        '
        Me.GunaAdvenceButton2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaAdvenceButton2.Name = "GunaAdvenceButton2"
        Me.GunaAdvenceButton2.TabIndex = 0
        Me.GunaAdvenceButton2.Text = "إحضار"
        '
        'ItemPanel
        '
        Me.ItemPanel.Controls.Add(Me.SfButton1)
        Me.ItemPanel.Controls.Add(Me.SfButton2)
        Me.ItemPanel.Controls.Add(Me.SfButton3)
        Me.ItemPanel.Controls.Add(Me.SfButton4)
        Me.ItemPanel.Location = New System.Drawing.Point(6, 372)
        Me.ItemPanel.Name = "ItemPanel"
        Me.ItemPanel.Size = New System.Drawing.Size(400, 40)
        Me.ItemPanel.TabIndex = 5
        Me.ItemPanel.Visible = False
        'hidden: no code uses these buttons
        '
        'SfButton1
        '
        Me.SfButton1.Location = New System.Drawing.Point(6, 4)
        Me.SfButton1.Name = "SfButton1"
        Me.SfButton1.Size = New System.Drawing.Size(92, 30)
        Me.SfButton1.TabIndex = 0
        '
        'SfButton2
        '
        Me.SfButton2.Location = New System.Drawing.Point(104, 4)
        Me.SfButton2.Name = "SfButton2"
        Me.SfButton2.Size = New System.Drawing.Size(92, 30)
        Me.SfButton2.TabIndex = 1
        '
        'SfButton3
        '
        Me.SfButton3.Location = New System.Drawing.Point(202, 4)
        Me.SfButton3.Name = "SfButton3"
        Me.SfButton3.Size = New System.Drawing.Size(92, 30)
        Me.SfButton3.TabIndex = 2
        '
        'SfButton4
        '
        Me.SfButton4.Location = New System.Drawing.Point(300, 4)
        Me.SfButton4.Name = "SfButton4"
        Me.SfButton4.Size = New System.Drawing.Size(92, 30)
        Me.SfButton4.TabIndex = 3
        '
        'grpHearing
        '
        Me.grpHearing.Controls.Add(Me.dgvExecutionMethod)
        Me.grpHearing.Controls.Add(Me.TableLayoutPanel5)
        Me.grpHearing.Controls.Add(Me.Panel3)
        Me.grpHearing.Controls.Add(Me.Panel5)
        Me.grpHearing.Controls.Add(Me.CtrOpenReport2)
        Me.grpHearing.Controls.Add(Me.CtrRowCounterHearing)
        Me.grpHearing.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpHearing.Name = "grpHearing"
        Me.grpHearing.TabIndex = 0
        Me.grpHearing.Text = "الجلسات"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btnaddHearing)
        Me.Panel3.Location = New System.Drawing.Point(880, 20)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(120, 30)
        Me.Panel3.TabIndex = 1
        '
        'btnaddHearing
        '
        Me.btnaddHearing.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnaddHearing.Name = "btnaddHearing"
        Me.btnaddHearing.TabIndex = 0
        Me.btnaddHearing.Text = "إضافة جلسة (F1)"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.btnAddHearingOpr)
        Me.Panel5.Location = New System.Drawing.Point(750, 20)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(120, 30)
        Me.Panel5.TabIndex = 2
        '
        'btnAddHearingOpr
        '
        Me.btnAddHearingOpr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAddHearingOpr.Name = "btnAddHearingOpr"
        Me.btnAddHearingOpr.TabIndex = 0
        Me.btnAddHearingOpr.Text = "إضافة إجراء (F2)"
        '
        'CtrOpenReport2
        '
        Me.CtrOpenReport2.Location = New System.Drawing.Point(660, 22)
        Me.CtrOpenReport2.Name = "CtrOpenReport2"
        Me.CtrOpenReport2.Size = New System.Drawing.Size(84, 28)
        Me.CtrOpenReport2.TabIndex = 3
        '
        'CtrRowCounterHearing
        '
        Me.CtrRowCounterHearing.Location = New System.Drawing.Point(6, 20)
        Me.CtrRowCounterHearing.Name = "CtrRowCounterHearing"
        Me.CtrRowCounterHearing.Size = New System.Drawing.Size(187, 31)
        Me.CtrRowCounterHearing.TabIndex = 4
        '
        'dgvExecutionMethod
        '
        Me.dgvExecutionMethod.Location = New System.Drawing.Point(6, 56)
        Me.dgvExecutionMethod.Name = "dgvExecutionMethod"
        Me.dgvExecutionMethod.Size = New System.Drawing.Size(994, 320)
        Me.dgvExecutionMethod.TabIndex = 5
        Me.dgvExecutionMethod.AllowUserToAddRows = False
        Me.dgvExecutionMethod.AllowUserToDeleteRows = False
        Me.dgvExecutionMethod.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvExecutionMethod.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvExecutionMethod.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dtmFromDate, Me.dtmTimeDate, Me.strHearingReason, Me.strHearingType, Me.strUserName})
        Me.dgvExecutionMethod.ReadOnly = True
        Me.dgvExecutionMethod.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'dtmFromDate
        '
        Me.dtmFromDate.Name = "dtmFromDate"
        Me.dtmFromDate.DataPropertyName = "dtmFromDate"
        Me.dtmFromDate.HeaderText = "التاريخ"
        Me.dtmFromDate.ReadOnly = True
        '
        'dtmTimeDate
        '
        DataGridViewCellStyle1.Format = "HH:mm"
        Me.dtmTimeDate.Name = "dtmTimeDate"
        Me.dtmTimeDate.DataPropertyName = "dtmTimeDate"
        Me.dtmTimeDate.HeaderText = "الوقت"
        Me.dtmTimeDate.ReadOnly = True
        Me.dtmTimeDate.DefaultCellStyle = DataGridViewCellStyle1
        '
        'strHearingReason
        '
        Me.strHearingReason.Name = "strHearingReason"
        Me.strHearingReason.DataPropertyName = "strHearingReason"
        Me.strHearingReason.HeaderText = "السبب"
        Me.strHearingReason.ReadOnly = True
        Me.strHearingReason.FillWeight = 200.0!
        '
        'strHearingType
        '
        Me.strHearingType.Name = "strHearingType"
        Me.strHearingType.DataPropertyName = "strHearingType"
        Me.strHearingType.HeaderText = "النوع"
        Me.strHearingType.ReadOnly = True
        '
        'strUserName
        '
        Me.strUserName.Name = "strUserName"
        Me.strUserName.DataPropertyName = "strUserName"
        Me.strUserName.HeaderText = "الحضور"
        Me.strUserName.ReadOnly = True
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 88.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.0!))
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel5.Controls.Add(Me.txtHNote, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label1, 1, 0)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(6, 382)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(994, 60)
        Me.TableLayoutPanel5.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "ملاحظات:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtHNote
        '
        Me.txtHNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHNote.Name = "txtHNote"
        Me.txtHNote.TabIndex = 0
        '
        'ToolTip1
        '
        '
        'SfToolTip1
        '
        '
        'frmCase
        '
        Me.ClientSize = New System.Drawing.Size(1150, 625)
        Me.Guna2Panel1.Controls.Add(Me.BunifuPages1)
        Me.Guna2Panel1.Controls.Add(Me.tblCaseHeader)
        Me.Guna2Panel1.Controls.Add(Me.pnl_case_leftMenu)
        Me.Name = "frmCase"
        Me.Text = " انشاء/تعديل قضية"
        Me.BunifuCards3.ResumeLayout(False)
        Me.BunifuCards2.ResumeLayout(False)
        Me.ItemPanel.ResumeLayout(False)
        Me.tb_Case_Files.ResumeLayout(False)
        Me.tb_Case_Results.ResumeLayout(False)
        Me.tb_Hearing.ResumeLayout(False)
        Me.tb_Case_Warning.ResumeLayout(False)
        Me.tb_Case_Notes.ResumeLayout(False)
        Me.tb_Case_Subject.ResumeLayout(False)
        Me.tb_Jury.ResumeLayout(False)
        Me.tb_Parties.ResumeLayout(False)
        Me.tb_Case_Link.ResumeLayout(False)
        Me.tb_cases.ResumeLayout(False)
        Me.BunifuPages1.ResumeLayout(False)
        Me.pnl_case_leftMenu.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.pnlGetNew.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.pnlGetLink.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.grpHearing.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.pnlSaveCase.ResumeLayout(False)
        Me.tb_Case_Custom.ResumeLayout(False)
        Me.GunaPanel2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.tblCaseHeader.ResumeLayout(False)
        Me.BunifuCards1.ResumeLayout(False)
        Me.tb_Works.ResumeLayout(False)
        Me.Guna2Panel3.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Guna2Panel2.ResumeLayout(False)
        Me.pnl_link_case.ResumeLayout(False)
        Me.pnl_btn_link_3.ResumeLayout(False)
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
