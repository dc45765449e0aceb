Imports Guna.UI.WinForms
Imports Bunifu.Framework.UI

Partial Class MajorDashBoard
    Inherits System.Windows.Forms.Form

    Friend WithEvents Guna2CirclePictureBox2 As Guna.UI2.WinForms.Guna2CirclePictureBox
    Friend WithEvents btn_Case_Srh_Running As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents BunifuCards2 As Bunifu.Framework.UI.BunifuCards
    Friend WithEvents GunaElipsePanel6 As Guna.UI.WinForms.GunaElipsePanel
    Friend WithEvents GunaAdvenceButton6 As GunaAdvenceButton
    Friend WithEvents GunaElipsePanel5 As Guna.UI.WinForms.GunaElipsePanel
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents lbl_Home_Work As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel27 As GunaLabel
    Friend WithEvents Guna2CirclePictureBox4 As Guna.UI2.WinForms.Guna2CirclePictureBox
    Friend WithEvents btn_Home_Srh_Wrk_ThisMON As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents GunaElipsePanel4 As Guna.UI.WinForms.GunaElipsePanel
    Friend WithEvents TableLayoutPanel13 As TableLayoutPanel
    Friend WithEvents lbl_Home_Clients As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel29 As GunaLabel
    Friend WithEvents Guna2CirclePictureBox3 As Guna.UI2.WinForms.Guna2CirclePictureBox
    Friend WithEvents GunaAdvenceButton8 As GunaAdvenceButton
    Friend WithEvents GunaCM_Cases As Guna.UI.WinForms.GunaContextMenuStrip
    Friend WithEvents tsmLocations As ToolStripMenuItem
    Friend WithEvents tsmCourtType As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmCourtDegree As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmJudges As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmJury As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmCaseSubjects As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmPartyCasesType As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmPartyTypeDef As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmCaseType As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmCaseStatus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GunaLabel30 As GunaLabel
    Friend WithEvents GIB_Cases_Setting As GunaImageButton
    Friend WithEvents BunifuCards3 As BunifuCards
    Friend WithEvents GunaLabel32 As GunaLabel
    Friend WithEvents GunaLabel31 As GunaLabel
    Friend WithEvents Guna2HtmlToolTip1 As Guna.UI2.WinForms.Guna2HtmlToolTip
    Friend WithEvents GunaCM_Opened_Forms As Guna.UI.WinForms.GunaContextMenuStrip

    Friend WithEvents tsmClose As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents btnDataBase As Guna.UI.WinForms.GunaImageButton
    Friend WithEvents GunaElipsePanel7 As GunaElipsePanel
    Friend WithEvents TableLayoutPanel12 As TableLayoutPanel
    Friend WithEvents lbl_W_Consult As GunaLabel
    Friend WithEvents GunaLabel18 As GunaLabel
    Friend WithEvents TableLayoutPanel11 As TableLayoutPanel
    Friend WithEvents lbl_W_Warrent As GunaLabel
    Friend WithEvents GunaLabel16 As GunaLabel
    Friend WithEvents TableLayoutPanel10 As TableLayoutPanel
    Friend WithEvents lbl_W_LawTable As GunaLabel
    Friend WithEvents GunaLabel17 As GunaLabel
    Friend WithEvents TableLayoutPanel9 As TableLayoutPanel
    Friend WithEvents lbl_W_Meeting As GunaLabel
    Friend WithEvents GunaLabel19 As GunaLabel
    Friend WithEvents TableLayoutPanel8 As TableLayoutPanel
    Friend WithEvents lbl_W_Contract As GunaLabel
    Friend WithEvents GunaLabel15 As GunaLabel
End Class
