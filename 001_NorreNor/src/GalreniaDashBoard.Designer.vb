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

End Class
