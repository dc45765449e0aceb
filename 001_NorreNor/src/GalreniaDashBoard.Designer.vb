Partial Class GalreniaDashBoard
    Inherits System.Windows.Forms.Form

    Friend WithEvents GunaAnimateWindow1 As Guna.UI.WinForms.GunaAnimateWindow
    Friend WithEvents btn_Refresh As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents Guna2CircleProgressBar1_refersh As Guna.UI2.WinForms.Guna2CircleProgressBar
    Friend WithEvents pnl_gu_Header_2nd As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents GunaElipse1 As Guna.UI.WinForms.GunaElipse
    Friend WithEvents pnl_gu_right_Menu As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents btn_DB_Balance As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents btn_DB_Money As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents btn_DB_Office As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents btn_DB_Parties As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents btn_DB_Work As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents btn_DB_Cases As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents btn_DB_Calender As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents btn_DB_Home As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents pnl_gu_header As Guna.UI2.WinForms.Guna2Panel

    Friend WithEvents btnFormCollection As Guna.UI.WinForms.GunaImageButton
    Friend WithEvents btnInbox As Guna.UI.WinForms.GunaImageButton
    Friend WithEvents btnAdminSetting As Guna.UI.WinForms.GunaImageButton
    Friend WithEvents pnl_gu_controlBox As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents GunaControlBox1 As Guna.UI.WinForms.GunaControlBox
    Friend WithEvents GunaControlBox3 As Guna.UI.WinForms.GunaControlBox
    Friend WithEvents GunaControlBox2 As Guna.UI.WinForms.GunaControlBox
    Friend WithEvents GPBUserName As Guna.UI.WinForms.GunaPictureBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents lblUserName As Guna.UI.WinForms.GunaLabel
    Friend WithEvents lblDateTodayValue As Guna.UI.WinForms.GunaLabel
    Friend WithEvents BFormDock As Bunifu.UI.WinForms.BunifuFormDock
    Friend WithEvents BunifuPages1 As Bunifu.UI.WinForms.BunifuPages
    Friend WithEvents tbCases As TabPage
    Friend WithEvents tbWork As TabPage
    Friend WithEvents tbParty As TabPage
    Friend WithEvents tbOffice As TabPage
    Friend WithEvents tbMoney As TabPage
    Friend WithEvents tbBalance As TabPage
    Friend WithEvents Guna2HtmlToolTip1 As Guna.UI2.WinForms.Guna2HtmlToolTip
    Friend WithEvents GunaCM_Opened_Forms As Guna.UI.WinForms.GunaContextMenuStrip
    Friend WithEvents tsmClose As ToolStripMenuItem
    Friend WithEvents btnDataBase As Guna.UI.WinForms.GunaImageButton
    Friend WithEvents Timer1 As Timer
    Friend WithEvents StatusBarAdvPanel1 As Syncfusion.Windows.Forms.Tools.StatusBarAdvPanel
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents NoOfNotifications1 As Guna.UI2.WinForms.Guna2TileButton
    Friend WithEvents NoOfNotifications_reminder As Guna.UI2.WinForms.Guna2TileButton
    Friend WithEvents btnLicense As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents NotifyIcon1 As NotifyIcon
    Friend WithEvents GunaColorTransition1 As Guna.UI.WinForms.GunaColorTransition
    Friend WithEvents Timer_Fake As Timer
    Friend WithEvents tbSchedule As TabPage
    Friend WithEvents GunaLabel1 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents imgReminder As Guna.UI.WinForms.GunaCircleButton


    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BFormDock = New Bunifu.UI.WinForms.BunifuFormDock(Me.components)
        Me.BunifuPages1 = New Bunifu.UI.WinForms.BunifuPages()
        Me.GPBUserName = New Guna.UI.WinForms.GunaPictureBox()
        Me.Guna2CircleProgressBar1_refersh = New Guna.UI2.WinForms.Guna2CircleProgressBar()
        Me.Guna2HtmlToolTip1 = New Guna.UI2.WinForms.Guna2HtmlToolTip(Me.components)
        Me.Guna2PictureBox3 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.GunaAnimateWindow1 = New Guna.UI.WinForms.GunaAnimateWindow(Me.components)
        Me.GunaCM_Opened_Forms = New Guna.UI.WinForms.GunaContextMenuStrip(Me.components)
        Me.GunaCM_Users = New Guna.UI.WinForms.GunaContextMenuStrip(Me.components)
        Me.GunaColorTransition1 = New Guna.UI.WinForms.GunaColorTransition(Me.components)
        Me.GunaControlBox1 = New Guna.UI.WinForms.GunaControlBox()
        Me.GunaControlBox2 = New Guna.UI.WinForms.GunaControlBox()
        Me.GunaControlBox3 = New Guna.UI.WinForms.GunaControlBox()
        Me.GunaElipse1 = New Guna.UI.WinForms.GunaElipse(Me.components)
        Me.GunaLabel1 = New Guna.UI.WinForms.GunaLabel()
        Me.MySchdule1 = New MySchdule()
        Me.NoOfNotifications1 = New Guna.UI2.WinForms.Guna2TileButton()
        Me.NoOfNotifications_reminder = New Guna.UI2.WinForms.Guna2TileButton()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.StatusBarAdvPanel1 = New Syncfusion.Windows.Forms.Tools.StatusBarAdvPanel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Fake = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnAdminSetting = New Guna.UI.WinForms.GunaImageButton()
        Me.btnDataBase = New Guna.UI.WinForms.GunaImageButton()
        Me.btnFaceBook = New Guna.UI2.WinForms.Guna2ImageButton()
        Me.btnFormCollection = New Guna.UI.WinForms.GunaImageButton()
        Me.btnInbox = New Guna.UI.WinForms.GunaImageButton()
        Me.btnLicense = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.btn_DB_Balance = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.btn_DB_Calender = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.btn_DB_Cases = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.btn_DB_Home = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.btn_DB_Money = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.btn_DB_Office = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.btn_DB_Parties = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.btn_DB_Work = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.btn_Refresh = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.imgReminder = New Guna.UI.WinForms.GunaCircleButton()
        Me.lblDateTodayValue = New Guna.UI.WinForms.GunaLabel()
        Me.lblUserName = New Guna.UI.WinForms.GunaLabel()
        Me.pnl_gu_Header_2nd = New Guna.UI2.WinForms.Guna2Panel()
        Me.pnl_gu_controlBox = New Guna.UI2.WinForms.Guna2Panel()
        Me.pnl_gu_header = New Guna.UI2.WinForms.Guna2Panel()
        Me.pnl_gu_right_Menu = New Guna.UI2.WinForms.Guna2Panel()
        Me.tbBalance = New System.Windows.Forms.TabPage()
        Me.tbCases = New System.Windows.Forms.TabPage()
        Me.tbHome = New System.Windows.Forms.TabPage()
        Me.tbMoney = New System.Windows.Forms.TabPage()
        Me.tbOffice = New System.Windows.Forms.TabPage()
        Me.tbParty = New System.Windows.Forms.TabPage()
        Me.tbSchedule = New System.Windows.Forms.TabPage()
        Me.tbWork = New System.Windows.Forms.TabPage()
        Me.tsmClose = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmConnectionSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmLogFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmPrivilege = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmUsers = New System.Windows.Forms.ToolStripMenuItem()
        Me.UC_Main1 = New UC_Main()
        Me.UC_Cases1 = New UC_Cases()
        Me.UC_Work1 = New UC_Work()
        Me.UC_Party1 = New UC_Party()
        Me.UC_Client1 = New UC_Client()
        Me.UC_Office_V21 = New UC_Office_V2()
        Me.UC_Income1 = New UC_Income()
        Me.UC_ProfitLoss1 = New UC_ProfitLoss()
        Me.tbClient = New System.Windows.Forms.TabPage()
        Me.btn_DB_Client = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.btnUP_Work = New Bunifu.Framework.UI.BunifuImageButton()
        Me.btnUP_Accounting = New Bunifu.Framework.UI.BunifuImageButton()
        Me.btnUP_FIN = New Bunifu.Framework.UI.BunifuImageButton()
        Me.btnUP_ClientDash = New Bunifu.Framework.UI.BunifuImageButton()
        Me.btnUP_Schdule = New Bunifu.Framework.UI.BunifuImageButton()
        Me.btnUp_DocSearch = New Bunifu.Framework.UI.BunifuImageButton()
        Me.btnUP_FOUT = New Bunifu.Framework.UI.BunifuImageButton()
        Me.btn_DT_Search = New Guna.UI.WinForms.GunaImageButton()
        Me.swh_AllowPopUps = New Syncfusion.Windows.Forms.Tools.ToggleButton()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SfButton1 = New Syncfusion.WinForms.Controls.SfButton()
        Me.GunaImageButton1 = New Guna.UI.WinForms.GunaImageButton()
        Me.SfToolTip1 = New Syncfusion.Windows.Forms.SfToolTip(Me.components)
        Me.GunaCM_Google = New Guna.UI.WinForms.GunaContextMenuStrip(Me.components)
        Me.tsmSignIN_google = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmSignOut_Google = New System.Windows.Forms.ToolStripMenuItem()
        Me.pnl_gu_header.SuspendLayout()
        Me.pnl_gu_controlBox.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.pnl_gu_Header_2nd.SuspendLayout()
        Me.pnl_gu_right_Menu.SuspendLayout()
        Me.BunifuPages1.SuspendLayout()
        Me.tbHome.SuspendLayout()
        Me.tbCases.SuspendLayout()
        Me.tbWork.SuspendLayout()
        Me.tbParty.SuspendLayout()
        Me.tbOffice.SuspendLayout()
        Me.tbMoney.SuspendLayout()
        Me.tbBalance.SuspendLayout()
        Me.tbSchedule.SuspendLayout()
        Me.tbClient.SuspendLayout()
        Me.GunaCM_Users.SuspendLayout()
        Me.GunaCM_Opened_Forms.SuspendLayout()
        Me.GunaCM_Google.SuspendLayout()
        CType(Me.btnUP_Work, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnUP_Accounting, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnUP_FIN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnUP_ClientDash, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnUP_Schdule, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnUp_DocSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnUP_FOUT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.swh_AllowPopUps, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl_gu_header
        '
        Me.pnl_gu_header.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl_gu_header.Name = "pnl_gu_header"
        Me.pnl_gu_header.Size = New System.Drawing.Size(1330, 46)
        Me.pnl_gu_header.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.pnl_gu_header.ForeColor = System.Drawing.Color.White
        Me.pnl_gu_header.Controls.Add(Me.pnl_gu_controlBox)
        Me.pnl_gu_header.Controls.Add(Me.btnLicense)
        Me.pnl_gu_header.Controls.Add(Me.btnAdminSetting)
        Me.pnl_gu_header.Controls.Add(Me.btnDataBase)
        Me.pnl_gu_header.Controls.Add(Me.btnInbox)
        Me.pnl_gu_header.Controls.Add(Me.NoOfNotifications1)
        Me.pnl_gu_header.Controls.Add(Me.imgReminder)
        Me.pnl_gu_header.Controls.Add(Me.NoOfNotifications_reminder)
        Me.pnl_gu_header.Controls.Add(Me.btnFormCollection)
        Me.pnl_gu_header.Controls.Add(Me.btn_Refresh)
        Me.pnl_gu_header.Controls.Add(Me.Guna2CircleProgressBar1_refersh)
        Me.pnl_gu_header.Controls.Add(Me.btnFaceBook)
        Me.pnl_gu_header.Controls.Add(Me.Guna2PictureBox3)
        Me.pnl_gu_header.Controls.Add(Me.TableLayoutPanel1)
        Me.pnl_gu_header.Controls.Add(Me.GPBUserName)
        '
        'pnl_gu_controlBox
        '
        Me.pnl_gu_controlBox.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnl_gu_controlBox.Name = "pnl_gu_controlBox"
        Me.pnl_gu_controlBox.Size = New System.Drawing.Size(120, 46)
        Me.pnl_gu_controlBox.Controls.Add(Me.GunaControlBox1)
        Me.pnl_gu_controlBox.Controls.Add(Me.GunaControlBox2)
        Me.pnl_gu_controlBox.Controls.Add(Me.GunaControlBox3)
        '
        'GunaControlBox1
        '
        Me.GunaControlBox1.Location = New System.Drawing.Point(4, 8)
        Me.GunaControlBox1.Name = "GunaControlBox1"
        Me.GunaControlBox1.Size = New System.Drawing.Size(34, 30)
        Me.GunaControlBox1.Text = "X"
        '
        'GunaControlBox2
        '
        Me.GunaControlBox2.Location = New System.Drawing.Point(42, 8)
        Me.GunaControlBox2.Name = "GunaControlBox2"
        Me.GunaControlBox2.Size = New System.Drawing.Size(34, 30)
        Me.GunaControlBox2.Text = "□"
        '
        'GunaControlBox3
        '
        Me.GunaControlBox3.Location = New System.Drawing.Point(80, 8)
        Me.GunaControlBox3.Name = "GunaControlBox3"
        Me.GunaControlBox3.Size = New System.Drawing.Size(34, 30)
        Me.GunaControlBox3.Text = "_"
        '
        'btnLicense
        '
        Me.btnLicense.Location = New System.Drawing.Point(130, 8)
        Me.btnLicense.Name = "btnLicense"
        Me.btnLicense.Size = New System.Drawing.Size(70, 30)
        Me.btnLicense.Text = "Licence"
        '
        'btnAdminSetting
        '
        Me.btnAdminSetting.Location = New System.Drawing.Point(204, 8)
        Me.btnAdminSetting.Name = "btnAdminSetting"
        Me.btnAdminSetting.Size = New System.Drawing.Size(70, 30)
        Me.btnAdminSetting.Text = "Settings"
        Me.btnAdminSetting.ContextMenuStrip = Me.GunaCM_Users
        '
        'btnDataBase
        '
        Me.btnDataBase.Location = New System.Drawing.Point(278, 8)
        Me.btnDataBase.Name = "btnDataBase"
        Me.btnDataBase.Size = New System.Drawing.Size(74, 30)
        Me.btnDataBase.Text = "Database"
        '
        'btnInbox
        '
        Me.btnInbox.Location = New System.Drawing.Point(356, 8)
        Me.btnInbox.Name = "btnInbox"
        Me.btnInbox.Size = New System.Drawing.Size(60, 30)
        Me.btnInbox.Text = "Inbox"
        '
        'NoOfNotifications1
        '
        Me.NoOfNotifications1.Location = New System.Drawing.Point(420, 8)
        Me.NoOfNotifications1.Name = "NoOfNotifications1"
        Me.NoOfNotifications1.Size = New System.Drawing.Size(34, 30)
        Me.NoOfNotifications1.Text = "0"
        '
        'imgReminder
        '
        Me.imgReminder.Location = New System.Drawing.Point(458, 8)
        Me.imgReminder.Name = "imgReminder"
        Me.imgReminder.Size = New System.Drawing.Size(80, 30)
        Me.imgReminder.Text = "Reminders"
        '
        'NoOfNotifications_reminder
        '
        Me.NoOfNotifications_reminder.Location = New System.Drawing.Point(542, 8)
        Me.NoOfNotifications_reminder.Name = "NoOfNotifications_reminder"
        Me.NoOfNotifications_reminder.Size = New System.Drawing.Size(34, 30)
        Me.NoOfNotifications_reminder.Text = "0"
        '
        'btnFormCollection
        '
        Me.btnFormCollection.Location = New System.Drawing.Point(580, 8)
        Me.btnFormCollection.Name = "btnFormCollection"
        Me.btnFormCollection.Size = New System.Drawing.Size(70, 30)
        Me.btnFormCollection.Text = "Windows"
        Me.btnFormCollection.ContextMenuStrip = Me.GunaCM_Opened_Forms
        '
        'btn_Refresh
        '
        Me.btn_Refresh.Location = New System.Drawing.Point(654, 8)
        Me.btn_Refresh.Name = "btn_Refresh"
        Me.btn_Refresh.Size = New System.Drawing.Size(64, 30)
        Me.btn_Refresh.Text = "Refresh"
        '
        'Guna2CircleProgressBar1_refersh
        '
        Me.Guna2CircleProgressBar1_refersh.Location = New System.Drawing.Point(722, 8)
        Me.Guna2CircleProgressBar1_refersh.Name = "Guna2CircleProgressBar1_refersh"
        Me.Guna2CircleProgressBar1_refersh.Size = New System.Drawing.Size(30, 30)
        Me.Guna2CircleProgressBar1_refersh.Visible = False
        '
        'btnFaceBook
        '
        Me.btnFaceBook.Location = New System.Drawing.Point(756, 8)
        Me.btnFaceBook.Name = "btnFaceBook"
        Me.btnFaceBook.Size = New System.Drawing.Size(30, 30)
        Me.btnFaceBook.Text = "f"
        '
        'Guna2PictureBox3
        '
        Me.Guna2PictureBox3.Location = New System.Drawing.Point(790, 8)
        Me.Guna2PictureBox3.Name = "Guna2PictureBox3"
        Me.Guna2PictureBox3.Size = New System.Drawing.Size(30, 30)
        Me.Guna2PictureBox3.BackColor = System.Drawing.Color.Firebrick
        Me.Guna2PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'GPBUserName
        '
        Me.GPBUserName.Dock = System.Windows.Forms.DockStyle.Right
        Me.GPBUserName.Name = "GPBUserName"
        Me.GPBUserName.Size = New System.Drawing.Size(46, 46)
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(230, 46)
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblUserName, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblDateTodayValue, 0, 1)
        '
        'lblUserName
        '
        Me.lblUserName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.Text = "---"
        Me.lblUserName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblUserName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblUserName.ForeColor = System.Drawing.Color.White
        '
        'lblDateTodayValue
        '
        Me.lblDateTodayValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDateTodayValue.Name = "lblDateTodayValue"
        Me.lblDateTodayValue.Text = "---"
        Me.lblDateTodayValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDateTodayValue.ForeColor = System.Drawing.Color.White
        '
        'pnl_gu_Header_2nd
        '
        Me.pnl_gu_Header_2nd.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl_gu_Header_2nd.Name = "pnl_gu_Header_2nd"
        Me.pnl_gu_Header_2nd.Size = New System.Drawing.Size(1330, 28)
        Me.pnl_gu_Header_2nd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnl_gu_Header_2nd.Controls.Add(Me.btnUP_Work)
        Me.pnl_gu_Header_2nd.Controls.Add(Me.btnUP_Accounting)
        Me.pnl_gu_Header_2nd.Controls.Add(Me.btnUP_FIN)
        Me.pnl_gu_Header_2nd.Controls.Add(Me.btnUP_FOUT)
        Me.pnl_gu_Header_2nd.Controls.Add(Me.btnUP_ClientDash)
        Me.pnl_gu_Header_2nd.Controls.Add(Me.btnUP_Schdule)
        Me.pnl_gu_Header_2nd.Controls.Add(Me.btnUp_DocSearch)
        Me.pnl_gu_Header_2nd.Controls.Add(Me.btn_DT_Search)
        Me.pnl_gu_Header_2nd.Controls.Add(Me.swh_AllowPopUps)
        Me.pnl_gu_Header_2nd.Controls.Add(Me.Button1)
        Me.pnl_gu_Header_2nd.Controls.Add(Me.SfButton1)
        Me.pnl_gu_Header_2nd.Controls.Add(Me.GunaLabel1)
        '
        'GunaLabel1
        '
        Me.GunaLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel1.Name = "GunaLabel1"
        Me.GunaLabel1.Text = "Dashboard"
        Me.GunaLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GunaLabel1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        '
        'pnl_gu_right_Menu
        '
        Me.pnl_gu_right_Menu.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnl_gu_right_Menu.Name = "pnl_gu_right_Menu"
        Me.pnl_gu_right_Menu.Size = New System.Drawing.Size(84, 600)
        Me.pnl_gu_right_Menu.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.pnl_gu_right_Menu.Controls.Add(Me.btn_DB_Home)
        Me.pnl_gu_right_Menu.Controls.Add(Me.btn_DB_Cases)
        Me.pnl_gu_right_Menu.Controls.Add(Me.btn_DB_Work)
        Me.pnl_gu_right_Menu.Controls.Add(Me.btn_DB_Parties)
        Me.pnl_gu_right_Menu.Controls.Add(Me.btn_DB_Office)
        Me.pnl_gu_right_Menu.Controls.Add(Me.btn_DB_Money)
        Me.pnl_gu_right_Menu.Controls.Add(Me.btn_DB_Balance)
        Me.pnl_gu_right_Menu.Controls.Add(Me.btn_DB_Calender)
        '
        'btn_DB_Home
        '
        Me.btn_DB_Home.Location = New System.Drawing.Point(10, 10)
        Me.btn_DB_Home.Name = "btn_DB_Home"
        Me.btn_DB_Home.Size = New System.Drawing.Size(64, 64)
        Me.btn_DB_Home.Text = "Home"
        Me.btn_DB_Home.ButtonMode = Guna.UI2.WinForms.Enums.ButtonMode.ToggleButton
        Me.btn_DB_Home.Font = New System.Drawing.Font("Tahoma", 8.25!)
        '
        'btn_DB_Cases
        '
        Me.btn_DB_Cases.Location = New System.Drawing.Point(10, 82)
        Me.btn_DB_Cases.Name = "btn_DB_Cases"
        Me.btn_DB_Cases.Size = New System.Drawing.Size(64, 64)
        Me.btn_DB_Cases.Text = "Cases"
        Me.btn_DB_Cases.Font = New System.Drawing.Font("Tahoma", 8.25!)
        '
        'btn_DB_Work
        '
        Me.btn_DB_Work.Location = New System.Drawing.Point(10, 154)
        Me.btn_DB_Work.Name = "btn_DB_Work"
        Me.btn_DB_Work.Size = New System.Drawing.Size(64, 64)
        Me.btn_DB_Work.Text = "Work"
        Me.btn_DB_Work.Font = New System.Drawing.Font("Tahoma", 8.25!)
        '
        'btn_DB_Parties
        '
        Me.btn_DB_Parties.Location = New System.Drawing.Point(10, 226)
        Me.btn_DB_Parties.Name = "btn_DB_Parties"
        Me.btn_DB_Parties.Size = New System.Drawing.Size(64, 64)
        Me.btn_DB_Parties.Text = "Parties"
        Me.btn_DB_Parties.ButtonMode = Guna.UI2.WinForms.Enums.ButtonMode.ToggleButton
        Me.btn_DB_Parties.Font = New System.Drawing.Font("Tahoma", 8.25!)
        '
        'btn_DB_Office
        '
        Me.btn_DB_Office.Location = New System.Drawing.Point(10, 298)
        Me.btn_DB_Office.Name = "btn_DB_Office"
        Me.btn_DB_Office.Size = New System.Drawing.Size(64, 64)
        Me.btn_DB_Office.Text = "Office"
        Me.btn_DB_Office.ButtonMode = Guna.UI2.WinForms.Enums.ButtonMode.ToggleButton
        Me.btn_DB_Office.Font = New System.Drawing.Font("Tahoma", 8.25!)
        '
        'btn_DB_Money
        '
        Me.btn_DB_Money.Location = New System.Drawing.Point(10, 370)
        Me.btn_DB_Money.Name = "btn_DB_Money"
        Me.btn_DB_Money.Size = New System.Drawing.Size(64, 64)
        Me.btn_DB_Money.Text = "Money"
        Me.btn_DB_Money.ButtonMode = Guna.UI2.WinForms.Enums.ButtonMode.ToggleButton
        Me.btn_DB_Money.Font = New System.Drawing.Font("Tahoma", 8.25!)
        '
        'btn_DB_Balance
        '
        Me.btn_DB_Balance.Location = New System.Drawing.Point(10, 442)
        Me.btn_DB_Balance.Name = "btn_DB_Balance"
        Me.btn_DB_Balance.Size = New System.Drawing.Size(64, 64)
        Me.btn_DB_Balance.Text = "Balance"
        Me.btn_DB_Balance.ButtonMode = Guna.UI2.WinForms.Enums.ButtonMode.ToggleButton
        Me.btn_DB_Balance.Font = New System.Drawing.Font("Tahoma", 8.25!)
        '
        'btn_DB_Calender
        '
        Me.btn_DB_Calender.Location = New System.Drawing.Point(10, 514)
        Me.btn_DB_Calender.Name = "btn_DB_Calender"
        Me.btn_DB_Calender.Size = New System.Drawing.Size(64, 64)
        Me.btn_DB_Calender.Text = "Schedule"
        Me.btn_DB_Calender.Font = New System.Drawing.Font("Tahoma", 8.25!)
        '
        'StatusBarAdvPanel1
        '
        Me.StatusBarAdvPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.StatusBarAdvPanel1.Name = "StatusBarAdvPanel1"
        Me.StatusBarAdvPanel1.Size = New System.Drawing.Size(1330, 22)
        Me.StatusBarAdvPanel1.Text = ""
        Me.StatusBarAdvPanel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BunifuPages1
        '
        Me.BunifuPages1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BunifuPages1.Name = "BunifuPages1"
        Me.BunifuPages1.Size = New System.Drawing.Size(1246, 700)
        Me.BunifuPages1.TabPages.Add(Me.tbHome)
        Me.BunifuPages1.TabPages.Add(Me.tbCases)
        Me.BunifuPages1.TabPages.Add(Me.tbWork)
        Me.BunifuPages1.TabPages.Add(Me.tbParty)
        Me.BunifuPages1.TabPages.Add(Me.tbOffice)
        Me.BunifuPages1.TabPages.Add(Me.tbMoney)
        Me.BunifuPages1.TabPages.Add(Me.tbBalance)
        Me.BunifuPages1.TabPages.Add(Me.tbSchedule)
        '
        'tbHome
        '
        Me.tbHome.Location = New System.Drawing.Point(4, 22)
        Me.tbHome.Name = "tbHome"
        Me.tbHome.Size = New System.Drawing.Size(1238, 674)
        Me.tbHome.Text = "Home"
        Me.tbHome.AutoScroll = True
        Me.tbHome.BackColor = System.Drawing.Color.White
        Me.tbHome.UseVisualStyleBackColor = False
        '
        'tbCases
        '
        Me.tbCases.Location = New System.Drawing.Point(4, 22)
        Me.tbCases.Name = "tbCases"
        Me.tbCases.Size = New System.Drawing.Size(1238, 674)
        Me.tbCases.Text = "Cases"
        Me.tbCases.AutoScroll = True
        Me.tbCases.BackColor = System.Drawing.Color.White
        Me.tbCases.UseVisualStyleBackColor = False
        '
        'tbWork
        '
        Me.tbWork.Location = New System.Drawing.Point(4, 22)
        Me.tbWork.Name = "tbWork"
        Me.tbWork.Size = New System.Drawing.Size(1238, 674)
        Me.tbWork.Text = "Work"
        Me.tbWork.AutoScroll = True
        Me.tbWork.BackColor = System.Drawing.Color.White
        Me.tbWork.UseVisualStyleBackColor = False
        '
        'tbParty
        '
        Me.tbParty.Location = New System.Drawing.Point(4, 22)
        Me.tbParty.Name = "tbParty"
        Me.tbParty.Size = New System.Drawing.Size(1238, 674)
        Me.tbParty.Text = "Parties"
        Me.tbParty.AutoScroll = True
        Me.tbParty.BackColor = System.Drawing.Color.White
        Me.tbParty.UseVisualStyleBackColor = False
        '
        'tbOffice
        '
        Me.tbOffice.Location = New System.Drawing.Point(4, 22)
        Me.tbOffice.Name = "tbOffice"
        Me.tbOffice.Size = New System.Drawing.Size(1238, 674)
        Me.tbOffice.Text = "Office"
        Me.tbOffice.AutoScroll = True
        Me.tbOffice.BackColor = System.Drawing.Color.White
        Me.tbOffice.UseVisualStyleBackColor = False
        '
        'tbMoney
        '
        Me.tbMoney.Location = New System.Drawing.Point(4, 22)
        Me.tbMoney.Name = "tbMoney"
        Me.tbMoney.Size = New System.Drawing.Size(1238, 674)
        Me.tbMoney.Text = "Money"
        Me.tbMoney.AutoScroll = True
        Me.tbMoney.BackColor = System.Drawing.Color.White
        Me.tbMoney.UseVisualStyleBackColor = False
        '
        'tbBalance
        '
        Me.tbBalance.Location = New System.Drawing.Point(4, 22)
        Me.tbBalance.Name = "tbBalance"
        Me.tbBalance.Size = New System.Drawing.Size(1238, 674)
        Me.tbBalance.Text = "Balance"
        Me.tbBalance.AutoScroll = True
        Me.tbBalance.BackColor = System.Drawing.Color.White
        Me.tbBalance.UseVisualStyleBackColor = False
        '
        'tbSchedule
        '
        Me.tbSchedule.Location = New System.Drawing.Point(4, 22)
        Me.tbSchedule.Name = "tbSchedule"
        Me.tbSchedule.Size = New System.Drawing.Size(1238, 674)
        Me.tbSchedule.Text = "Schedule"
        Me.tbSchedule.AutoScroll = True
        Me.tbSchedule.BackColor = System.Drawing.Color.White
        Me.tbSchedule.UseVisualStyleBackColor = False
        Me.tbSchedule.Controls.Add(Me.MySchdule1)
        '
        'MySchdule1
        '
        Me.MySchdule1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MySchdule1.Name = "MySchdule1"
        '
        'GunaCM_Users
        '
        Me.GunaCM_Users.Name = "GunaCM_Users"
        Me.GunaCM_Users.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmUsers, Me.tsmPrivilege, Me.tsmLogFile, Me.tsmConnectionSetting})
        Me.GunaCM_Users.Size = New System.Drawing.Size(180, 100)
        '
        'tsmUsers
        '
        Me.tsmUsers.Name = "tsmUsers"
        Me.tsmUsers.Size = New System.Drawing.Size(180, 22)
        Me.tsmUsers.Text = "Users"
        '
        'tsmPrivilege
        '
        Me.tsmPrivilege.Name = "tsmPrivilege"
        Me.tsmPrivilege.Size = New System.Drawing.Size(180, 22)
        Me.tsmPrivilege.Text = "Privileges"
        '
        'tsmLogFile
        '
        Me.tsmLogFile.Name = "tsmLogFile"
        Me.tsmLogFile.Size = New System.Drawing.Size(180, 22)
        Me.tsmLogFile.Text = "Log File"
        '
        'tsmConnectionSetting
        '
        Me.tsmConnectionSetting.Name = "tsmConnectionSetting"
        Me.tsmConnectionSetting.Size = New System.Drawing.Size(180, 22)
        Me.tsmConnectionSetting.Text = "Connection Setting"
        '
        'tsmClose
        '
        Me.tsmClose.Name = "tsmClose"
        Me.tsmClose.Size = New System.Drawing.Size(180, 22)
        Me.tsmClose.Text = "Close All"
        '
        'GunaCM_Opened_Forms
        '
        Me.GunaCM_Opened_Forms.Name = "GunaCM_Opened_Forms"
        Me.GunaCM_Opened_Forms.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmClose})
        Me.GunaCM_Opened_Forms.Size = New System.Drawing.Size(180, 26)
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Timer_Fake
        '
        Me.Timer_Fake.Interval = 1000
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Text = ""
        Me.pnl_gu_header.Controls.Add(Me.GunaImageButton1)
        '
        'GunaImageButton1
        '
        Me.GunaImageButton1.Location = New System.Drawing.Point(824, 8)
        Me.GunaImageButton1.Name = "GunaImageButton1"
        Me.GunaImageButton1.Size = New System.Drawing.Size(64, 30)
        Me.GunaImageButton1.Text = "Google"
        Me.GunaImageButton1.ContextMenuStrip = Me.GunaCM_Google
        '
        'btnUP_Work
        '
        Me.btnUP_Work.BackColor = System.Drawing.Color.Gainsboro
        Me.btnUP_Work.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUP_Work.Location = New System.Drawing.Point(4, 4)
        Me.btnUP_Work.Name = "btnUP_Work"
        Me.btnUP_Work.Size = New System.Drawing.Size(20, 20)
        Me.btnUP_Work.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btnUP_Work.TabStop = False
        '
        'btnUP_Accounting
        '
        Me.btnUP_Accounting.BackColor = System.Drawing.Color.Gainsboro
        Me.btnUP_Accounting.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUP_Accounting.Location = New System.Drawing.Point(28, 4)
        Me.btnUP_Accounting.Name = "btnUP_Accounting"
        Me.btnUP_Accounting.Size = New System.Drawing.Size(20, 20)
        Me.btnUP_Accounting.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btnUP_Accounting.TabStop = False
        '
        'btnUP_FIN
        '
        Me.btnUP_FIN.BackColor = System.Drawing.Color.Gainsboro
        Me.btnUP_FIN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUP_FIN.Location = New System.Drawing.Point(52, 4)
        Me.btnUP_FIN.Name = "btnUP_FIN"
        Me.btnUP_FIN.Size = New System.Drawing.Size(20, 20)
        Me.btnUP_FIN.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btnUP_FIN.TabStop = False
        '
        'btnUP_FOUT
        '
        Me.btnUP_FOUT.BackColor = System.Drawing.Color.Gainsboro
        Me.btnUP_FOUT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUP_FOUT.Location = New System.Drawing.Point(76, 4)
        Me.btnUP_FOUT.Name = "btnUP_FOUT"
        Me.btnUP_FOUT.Size = New System.Drawing.Size(20, 20)
        Me.btnUP_FOUT.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btnUP_FOUT.TabStop = False
        '
        'btnUP_ClientDash
        '
        Me.btnUP_ClientDash.BackColor = System.Drawing.Color.Gainsboro
        Me.btnUP_ClientDash.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUP_ClientDash.Location = New System.Drawing.Point(100, 4)
        Me.btnUP_ClientDash.Name = "btnUP_ClientDash"
        Me.btnUP_ClientDash.Size = New System.Drawing.Size(20, 20)
        Me.btnUP_ClientDash.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btnUP_ClientDash.TabStop = False
        '
        'btnUP_Schdule
        '
        Me.btnUP_Schdule.BackColor = System.Drawing.Color.Gainsboro
        Me.btnUP_Schdule.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUP_Schdule.Location = New System.Drawing.Point(124, 4)
        Me.btnUP_Schdule.Name = "btnUP_Schdule"
        Me.btnUP_Schdule.Size = New System.Drawing.Size(20, 20)
        Me.btnUP_Schdule.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btnUP_Schdule.TabStop = False
        '
        'btnUp_DocSearch
        '
        Me.btnUp_DocSearch.BackColor = System.Drawing.Color.Gainsboro
        Me.btnUp_DocSearch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUp_DocSearch.Location = New System.Drawing.Point(148, 4)
        Me.btnUp_DocSearch.Name = "btnUp_DocSearch"
        Me.btnUp_DocSearch.Size = New System.Drawing.Size(20, 20)
        Me.btnUp_DocSearch.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btnUp_DocSearch.TabStop = False
        '
        'btn_DT_Search
        '
        Me.btn_DT_Search.Location = New System.Drawing.Point(172, 2)
        Me.btn_DT_Search.Name = "btn_DT_Search"
        Me.btn_DT_Search.Size = New System.Drawing.Size(60, 24)
        Me.btn_DT_Search.Text = "Search"
        '
        'swh_AllowPopUps
        '
        Me.swh_AllowPopUps.Location = New System.Drawing.Point(236, 2)
        Me.swh_AllowPopUps.Name = "swh_AllowPopUps"
        Me.swh_AllowPopUps.Size = New System.Drawing.Size(100, 24)
        Me.swh_AllowPopUps.Text = "Allow pop-ups"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(340, 2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 24)
        Me.Button1.Text = "Button1"
        Me.Button1.Visible = False
        '
        'SfButton1
        '
        Me.SfButton1.Location = New System.Drawing.Point(419, 2)
        Me.SfButton1.Name = "SfButton1"
        Me.SfButton1.Size = New System.Drawing.Size(75, 24)
        Me.SfButton1.Text = "SfButton1"
        Me.SfButton1.Visible = False
        Me.pnl_gu_right_Menu.Controls.Add(Me.btn_DB_Client)
        '
        'btn_DB_Client
        '
        Me.btn_DB_Client.Location = New System.Drawing.Point(10, 586)
        Me.btn_DB_Client.Name = "btn_DB_Client"
        Me.btn_DB_Client.Size = New System.Drawing.Size(64, 64)
        Me.btn_DB_Client.Text = "Clients"
        Me.btn_DB_Client.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.BunifuPages1.TabPages.Add(Me.tbClient)
        '
        'tbClient
        '
        Me.tbClient.Location = New System.Drawing.Point(4, 22)
        Me.tbClient.Name = "tbClient"
        Me.tbClient.Size = New System.Drawing.Size(1238, 674)
        Me.tbClient.Text = "Clients"
        Me.tbClient.AutoScroll = True
        Me.tbClient.BackColor = System.Drawing.Color.White
        Me.tbClient.UseVisualStyleBackColor = False
        Me.tbHome.Controls.Add(Me.UC_Main1)
        '
        'UC_Main1
        '
        Me.UC_Main1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC_Main1.Name = "UC_Main1"
        Me.tbCases.Controls.Add(Me.UC_Cases1)
        '
        'UC_Cases1
        '
        Me.UC_Cases1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC_Cases1.Name = "UC_Cases1"
        Me.tbWork.Controls.Add(Me.UC_Work1)
        '
        'UC_Work1
        '
        Me.UC_Work1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC_Work1.Name = "UC_Work1"
        Me.tbParty.Controls.Add(Me.UC_Party1)
        '
        'UC_Party1
        '
        Me.UC_Party1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC_Party1.Name = "UC_Party1"
        Me.tbOffice.Controls.Add(Me.UC_Office_V21)
        '
        'UC_Office_V21
        '
        Me.UC_Office_V21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC_Office_V21.Name = "UC_Office_V21"
        Me.tbMoney.Controls.Add(Me.UC_Income1)
        '
        'UC_Income1
        '
        Me.UC_Income1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC_Income1.Name = "UC_Income1"
        Me.tbBalance.Controls.Add(Me.UC_ProfitLoss1)
        '
        'UC_ProfitLoss1
        '
        Me.UC_ProfitLoss1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC_ProfitLoss1.Name = "UC_ProfitLoss1"
        Me.tbClient.Controls.Add(Me.UC_Client1)
        '
        'UC_Client1
        '
        Me.UC_Client1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC_Client1.Name = "UC_Client1"
        '
        'GunaCM_Google
        '
        Me.GunaCM_Google.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmSignIN_google, Me.tsmSignOut_Google})
        Me.GunaCM_Google.Name = "GunaCM_Google"
        Me.GunaCM_Google.Size = New System.Drawing.Size(180, 48)
        '
        'tsmSignIN_google
        '
        Me.tsmSignIN_google.Name = "tsmSignIN_google"
        Me.tsmSignIN_google.Size = New System.Drawing.Size(180, 22)
        Me.tsmSignIN_google.Text = "Sign in to Google"
        '
        'tsmSignOut_Google
        '
        Me.tsmSignOut_Google.Name = "tsmSignOut_Google"
        Me.tsmSignOut_Google.Size = New System.Drawing.Size(180, 22)
        Me.tsmSignOut_Google.Text = "Sign out of Google"
        '
        'GalreniaDashBoard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1340, 800)
        Me.Controls.Add(Me.BunifuPages1)
        Me.Controls.Add(Me.pnl_gu_right_Menu)
        Me.Controls.Add(Me.StatusBarAdvPanel1)
        Me.Controls.Add(Me.pnl_gu_Header_2nd)
        Me.Controls.Add(Me.pnl_gu_header)
        Me.Name = "GalreniaDashBoard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dashboard"
        Me.GunaCM_Google.ResumeLayout(False)
        Me.GunaCM_Opened_Forms.ResumeLayout(False)
        Me.GunaCM_Users.ResumeLayout(False)
        Me.tbClient.ResumeLayout(False)
        Me.tbSchedule.ResumeLayout(False)
        Me.tbBalance.ResumeLayout(False)
        Me.tbMoney.ResumeLayout(False)
        Me.tbOffice.ResumeLayout(False)
        Me.tbParty.ResumeLayout(False)
        Me.tbWork.ResumeLayout(False)
        Me.tbCases.ResumeLayout(False)
        Me.tbHome.ResumeLayout(False)
        Me.BunifuPages1.ResumeLayout(False)
        Me.pnl_gu_right_Menu.ResumeLayout(False)
        Me.pnl_gu_Header_2nd.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.pnl_gu_controlBox.ResumeLayout(False)
        Me.pnl_gu_header.ResumeLayout(False)
        CType(Me.btnUP_Work, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnUP_Accounting, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnUP_FIN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnUP_ClientDash, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnUP_Schdule, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnUp_DocSearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnUP_FOUT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.swh_AllowPopUps, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
