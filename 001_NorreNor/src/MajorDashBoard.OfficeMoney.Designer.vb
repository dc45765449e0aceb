Partial Class MajorDashBoard
    Inherits System.Windows.Forms.Form

    Friend WithEvents TableLayoutPanel20 As TableLayoutPanel
    Friend WithEvents lbl_Party_All As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel51 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents btn_Party_Search As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents GunaLabel53 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents Guna2Panel1 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents BunifuCards7 As Bunifu.Framework.UI.BunifuCards
    Friend WithEvents GunaLabel54 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents TableLayoutPanel24 As TableLayoutPanel
    Friend WithEvents lbl_W_Warning As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel63 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents CPB_W_Warning As Guna.UI2.WinForms.Guna2CircleProgressBar
    Friend WithEvents TableLayoutPanel23 As TableLayoutPanel
    Friend WithEvents lbl_W_Bond As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel61 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents CPB_W_Bond As Guna.UI2.WinForms.Guna2CircleProgressBar
    Friend WithEvents TableLayoutPanel21 As TableLayoutPanel
    Friend WithEvents lbl_W_Request As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel57 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents CPB_W_Request As Guna.UI2.WinForms.Guna2CircleProgressBar
    Friend WithEvents BunifuCards8 As Bunifu.Framework.UI.BunifuCards
    Friend WithEvents GunaLabel55 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents FLPHearUndraft As FlowLayoutPanel
    Friend WithEvents FlowLayout1 As Syncfusion.Windows.Forms.Tools.FlowLayout
    Friend WithEvents BunifuCards9 As Bunifu.Framework.UI.BunifuCards
    Friend WithEvents GIB_Office_Setting As Guna.UI.WinForms.GunaImageButton
    Friend WithEvents GunaCM_Office As Guna.UI.WinForms.GunaContextMenuStrip
    Friend WithEvents tsmOfficeInfo As ToolStripMenuItem
    Friend WithEvents tsmOfficeExpens As ToolStripMenuItem
    Friend WithEvents tsmBaseExpSearch As ToolStripMenuItem
    Friend WithEvents BunifuCards10 As Bunifu.Framework.UI.BunifuCards
    Friend WithEvents GIB_Money_SettingMoney As Guna.UI.WinForms.GunaImageButton
    Friend WithEvents GunaLabel68 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaCM_Hour_Rate As Guna.UI.WinForms.GunaContextMenuStrip
    Friend WithEvents tsmHourRate As ToolStripMenuItem
    Friend WithEvents tsmTaxes As New ToolStripMenuItem With {.Name = "tsmTaxes", .Text = "ضرائب"}
    Friend WithEvents tsmCOA As New ToolStripMenuItem With {.Name = "tsmCOA", .Text = "الشجرة المحاسبية"}
    Friend WithEvents tsmFinYear As New ToolStripMenuItem With {.Name = "tsmFinYear", .Text = "السنة المالية"}
    Friend WithEvents tsmSearchGL As New ToolStripMenuItem With {.Name = "tsmSearchGL", .Text = "بحث القيود"}
    Friend WithEvents tsmBills As New ToolStripMenuItem With {.Name = "tsmBills", .Text = "المصاريف"}
    Friend WithEvents tsmCaseMoney As New ToolStripMenuItem With {.Name = "tsmCaseMoney", .Text = "مالية القضايا"}
    Friend WithEvents tsmGenMoney As New ToolStripMenuItem With {.Name = "tsmGenMoney", .Text = "مالية افراد و الشركات"}
    Friend WithEvents Guna2Panel2 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents TableLayoutPanel25 As TableLayoutPanel
    Friend WithEvents Guna2Separator1 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents lbl_Money_Total As Label
    Friend WithEvents lbl_Total_Inv_Desc As Label
    Friend WithEvents CPBNot_In_Bills As Guna.UI2.WinForms.Guna2CircleProgressBar
    Friend WithEvents TableLayoutPanel27 As TableLayoutPanel
    Friend WithEvents Guna2Separator3 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents lbl_Money_InBills As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents TableLayoutPanel26 As TableLayoutPanel
    Friend WithEvents Guna2Separator2 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents lbl_Money_OutBill As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents TableLayoutPanel30 As TableLayoutPanel
    Friend WithEvents Guna2Separator6 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents lbl_Money_NotPaid As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents TableLayoutPanel29 As TableLayoutPanel
    Friend WithEvents Guna2Separator5 As Guna.UI2.WinForms.Guna2Separator
End Class
