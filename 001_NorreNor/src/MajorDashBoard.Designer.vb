Partial Class MajorDashBoard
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
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblUserName As Guna.UI.WinForms.GunaLabel
    Friend WithEvents lblDateTodayValue As Guna.UI.WinForms.GunaLabel
    Friend WithEvents BFormDock As Bunifu.UI.WinForms.BunifuFormDock
    Friend WithEvents GunaCM_Users As Guna.UI.WinForms.GunaContextMenuStrip
    Friend WithEvents tsmUsers As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmPrivilege As System.Windows.Forms.ToolStripMenuItem


    Friend WithEvents BunifuPages1 As Bunifu.UI.WinForms.BunifuPages
    Friend WithEvents tbHome As TabPage
    Friend WithEvents tbCases As TabPage
    Friend WithEvents tbWork As TabPage
    Friend WithEvents tbParty As TabPage
    Friend WithEvents tbOffice As TabPage
    Friend WithEvents tbMoney As TabPage
    Friend WithEvents tbBalance As TabPage
    Friend WithEvents BunifuCards1 As Bunifu.Framework.UI.BunifuCards
    Friend WithEvents GunaElipsePanel3 As Guna.UI.WinForms.GunaElipsePanel
    Friend WithEvents Guna2PictureBox1 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents lbl_Cases_Closed As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel7 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents btn_Case_Srh_Closed As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents GunaElipsePanel1 As Guna.UI.WinForms.GunaElipsePanel
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents lbl_Cases_All As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel11 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents Guna2CirclePictureBox1 As Guna.UI2.WinForms.Guna2CirclePictureBox
    Friend WithEvents btn_Case_Srh_All As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents GunaElipsePanel2 As Guna.UI.WinForms.GunaElipsePanel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents lbl_Cases_Openned As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel9 As Guna.UI.WinForms.GunaLabel
End Class
