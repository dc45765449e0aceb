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
    ' The clients page, as GalreniaDashBoard has it.
    Friend WithEvents tbClient As TabPage
    Friend WithEvents btn_DB_Client As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents UC_Client1 As UC_Client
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
    Friend WithEvents btnOpenReport As Guna.UI.WinForms.GunaImageButton
    Friend WithEvents btnClientMoneyReport As Guna.UI.WinForms.GunaImageButton

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BunifuCards1 = New Bunifu.Framework.UI.BunifuCards()
        Me.cboDashBoard_Case_Yers = New NorreNor.ctrComboBox()
        Me.btnUnlickCase = New Guna.UI.WinForms.GunaImageButton()
        Me.btnDeleteMyCase = New Guna.UI.WinForms.GunaImageButton()
        Me.btnOpenReport = New Guna.UI.WinForms.GunaImageButton()
        Me.btn_Cases_Case_AddCase = New Guna.UI.WinForms.GunaImageButton()
        Me.GunaLabel30 = New Guna.UI.WinForms.GunaLabel()
        Me.GIB_Cases_Setting = New Guna.UI.WinForms.GunaImageButton()
        Me.GunaCM_Cases = New Guna.UI.WinForms.GunaContextMenuStrip()
        Me.tsmLocations = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmCourtType = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmCourtDegree = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmJudges = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmJury = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmCaseSubjects = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmPartyCasesType = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmPartyTypeDef = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmCaseType = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmCaseStatus = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmAddCustomField = New System.Windows.Forms.ToolStripMenuItem()
        Me.GunaElipsePanel3 = New Guna.UI.WinForms.GunaElipsePanel()
        Me.Guna2PictureBox1 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_Cases_Closed = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel7 = New Guna.UI.WinForms.GunaLabel()
        Me.btn_Case_Srh_Closed = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.GunaElipsePanel1 = New Guna.UI.WinForms.GunaElipsePanel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_Cases_All = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel11 = New Guna.UI.WinForms.GunaLabel()
        Me.Guna2CirclePictureBox1 = New Guna.UI2.WinForms.Guna2CirclePictureBox()
        Me.btn_Case_Srh_All = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.GunaElipsePanel2 = New Guna.UI.WinForms.GunaElipsePanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_Cases_Openned = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel9 = New Guna.UI.WinForms.GunaLabel()
        Me.Guna2CirclePictureBox2 = New Guna.UI2.WinForms.Guna2CirclePictureBox()
        Me.btn_Case_Srh_Running = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.Guna2Panel8 = New Guna.UI2.WinForms.Guna2Panel()
        Me.FLP_Cases_Last = New System.Windows.Forms.FlowLayoutPanel()
        Me.GunaLabel53 = New Guna.UI.WinForms.GunaLabel()
        Me.BunifuCards19 = New Bunifu.Framework.UI.BunifuCards()
        Me.BunifuCards3 = New Bunifu.Framework.UI.BunifuCards()
        Me.FLP_Cases_results = New System.Windows.Forms.FlowLayoutPanel()
        Me.GunaLabel32 = New Guna.UI.WinForms.GunaLabel()
        Me.BunifuCards2 = New Bunifu.Framework.UI.BunifuCards()
        Me.GunaLabel31 = New Guna.UI.WinForms.GunaLabel()
        Me.FLPHearUndraft = New System.Windows.Forms.FlowLayoutPanel()
        Me.BunifuCards7 = New Bunifu.Framework.UI.BunifuCards()
        Me.FLP_Work_Last = New System.Windows.Forms.FlowLayoutPanel()
        Me.GunaLabel54 = New Guna.UI.WinForms.GunaLabel()
        Me.BunifuCards17 = New Bunifu.Framework.UI.BunifuCards()
        Me.BunifuCards4 = New Bunifu.Framework.UI.BunifuCards()
        Me.GIB_Work_Setting = New Guna.UI.WinForms.GunaImageButton()
        Me.btn_Works_Work_Add = New Guna.UI.WinForms.GunaImageButton()
        Me.GunaCM_Work = New Guna.UI.WinForms.GunaContextMenuStrip()
        Me.tsmDepartments = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmDepartment_Work = New System.Windows.Forms.ToolStripMenuItem()
        Me.GunaElipsePanel7 = New Guna.UI.WinForms.GunaElipsePanel()
        Me.TableLayoutPanel24 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_W_Warning = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel63 = New Guna.UI.WinForms.GunaLabel()
        Me.CPB_W_Warning = New Guna.UI2.WinForms.Guna2CircleProgressBar()
        Me.TableLayoutPanel12 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_W_Consult = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel18 = New Guna.UI.WinForms.GunaLabel()
        Me.TableLayoutPanel23 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_W_Bond = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel61 = New Guna.UI.WinForms.GunaLabel()
        Me.CPB_W_Bond = New Guna.UI2.WinForms.Guna2CircleProgressBar()
        Me.CPB_W_Consult = New Guna.UI2.WinForms.Guna2CircleProgressBar()
        Me.TableLayoutPanel21 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_W_Request = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel57 = New Guna.UI.WinForms.GunaLabel()
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_W_Warrent = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel16 = New Guna.UI.WinForms.GunaLabel()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_W_Meeting = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel19 = New Guna.UI.WinForms.GunaLabel()
        Me.CPB_W_Request = New Guna.UI2.WinForms.Guna2CircleProgressBar()
        Me.CPB_W_Meeting = New Guna.UI2.WinForms.Guna2CircleProgressBar()
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_W_LawTable = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel17 = New Guna.UI.WinForms.GunaLabel()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_W_Contract = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel15 = New Guna.UI.WinForms.GunaLabel()
        Me.CPB_W_LawTable = New Guna.UI2.WinForms.Guna2CircleProgressBar()
        Me.CPB_W_Contract = New Guna.UI2.WinForms.Guna2CircleProgressBar()
        Me.Guna2PictureBox2 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.CPB_W_Warrent = New Guna.UI2.WinForms.Guna2CircleProgressBar()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_W_Total = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel14 = New Guna.UI.WinForms.GunaLabel()
        Me.btn_Works_Work_Search_open = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.GunaLabel33 = New Guna.UI.WinForms.GunaLabel()
        Me.cboDashBoard_Work_Yers = New NorreNor.ctrComboBox()
        Me.BunifuCards18 = New Bunifu.Framework.UI.BunifuCards()
        Me.BunifuCards8 = New Bunifu.Framework.UI.BunifuCards()
        Me.FLP_Party_Last = New System.Windows.Forms.FlowLayoutPanel()
        Me.GunaLabel55 = New Guna.UI.WinForms.GunaLabel()
        Me.BunifuCards6 = New Bunifu.Framework.UI.BunifuCards()
        Me.GunaLabel52 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaElipsePanel8 = New Guna.UI.WinForms.GunaElipsePanel()
        Me.TableLayoutPanel14 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_Party_Comapny = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel39 = New Guna.UI.WinForms.GunaLabel()
        Me.Guna2CirclePictureBox6 = New Guna.UI2.WinForms.Guna2CirclePictureBox()
        Me.btn_Party_Search_Comp = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.GIB_Party_Company_Setting = New Guna.UI.WinForms.GunaImageButton()
        Me.GunaCM_Company = New Guna.UI.WinForms.GunaContextMenuStrip()
        Me.tsmCompanySe = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmCompanyEstablish = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmCompanyStatus = New System.Windows.Forms.ToolStripMenuItem()
        Me.BunifuCards5 = New Bunifu.Framework.UI.BunifuCards()
        Me.GunaLabel34 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaElipsePanel9 = New Guna.UI.WinForms.GunaElipsePanel()
        Me.TableLayoutPanel15 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_Party_Others = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel41 = New Guna.UI.WinForms.GunaLabel()
        Me.TableLayoutPanel16 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_Party_Client = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel43 = New Guna.UI.WinForms.GunaLabel()
        Me.CPB_P_Ag_lawyer = New Guna.UI2.WinForms.Guna2CircleProgressBar()
        Me.TableLayoutPanel19 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_Party_Ag_Lawyer = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel49 = New Guna.UI.WinForms.GunaLabel()
        Me.TableLayoutPanel17 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_Party_ofc_emp = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel45 = New Guna.UI.WinForms.GunaLabel()
        Me.TableLayoutPanel18 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_Party_Ofc_Lawyer = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel47 = New Guna.UI.WinForms.GunaLabel()
        Me.CPB_P_emp = New Guna.UI2.WinForms.Guna2CircleProgressBar()
        Me.CPB_P_ofc_lawyer = New Guna.UI2.WinForms.Guna2CircleProgressBar()
        Me.CPB_P_Others = New Guna.UI2.WinForms.Guna2CircleProgressBar()
        Me.CPB_P_Client = New Guna.UI2.WinForms.Guna2CircleProgressBar()
        Me.TableLayoutPanel20 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_Party_All = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel51 = New Guna.UI.WinForms.GunaLabel()
        Me.btn_Party_Search = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.Guna2CirclePictureBox7 = New Guna.UI2.WinForms.Guna2CirclePictureBox()
        Me.cboDashBoard_Party_Yers = New NorreNor.ctrComboBox()
        Me.BunifuCards10 = New Bunifu.Framework.UI.BunifuCards()
        Me.Guna2Panel1 = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2Panel7 = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2Panel2 = New Guna.UI2.WinForms.Guna2Panel()
        Me.TableLayoutPanel25 = New System.Windows.Forms.TableLayoutPanel()
        Me.Guna2Separator1 = New Guna.UI2.WinForms.Guna2Separator()
        Me.lbl_Money_Total = New System.Windows.Forms.Label()
        Me.lbl_Total_Inv_Desc = New System.Windows.Forms.Label()
        Me.CPBNot_In_Bills = New Guna.UI2.WinForms.Guna2CircleProgressBar()
        Me.TableLayoutPanel27 = New System.Windows.Forms.TableLayoutPanel()
        Me.Guna2Separator3 = New Guna.UI2.WinForms.Guna2Separator()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel26 = New System.Windows.Forms.TableLayoutPanel()
        Me.Guna2Separator2 = New Guna.UI2.WinForms.Guna2Separator()
        Me.lbl_Money_OutBill = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnAddBills = New Guna.UI.WinForms.GunaImageButton()
        Me.btnClientMoneyReport = New Guna.UI.WinForms.GunaImageButton()
        Me.GunaCM_BillsType = New Guna.UI.WinForms.GunaContextMenuStrip()
        Me.tsmAdd_INV = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmAdd_Buy_INV = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmAdd_Collect_INV = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmSubscription = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmAddRecievable = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmAddPayable = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmSearchRec = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmSearchMoneyAdv = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmTrustAccount = New System.Windows.Forms.ToolStripMenuItem()
        Me.GunaLabel68 = New Guna.UI.WinForms.GunaLabel()
        Me.GIB_Money_SettingMoney = New Guna.UI.WinForms.GunaImageButton()
        Me.GunaCM_Hour_Rate = New Guna.UI.WinForms.GunaContextMenuStrip()
        Me.tsmHourRate = New System.Windows.Forms.ToolStripMenuItem()
        Me.cboDashBoard_Money_Yers = New NorreNor.ctrComboBox()
        Me.Indicator_money = New IndicatorUpDown()
        Me.cboDashBoard_Money_Type = New NorreNor.ctrComboBox()
        Me.BunifuCards25 = New Bunifu.Framework.UI.BunifuCards()
        Me.BunifuCards16 = New Bunifu.Framework.UI.BunifuCards()
        Me.lblMoney_Header_Summary = New Guna.UI.WinForms.GunaLabel()
        Me.FLP_Money_Summary = New System.Windows.Forms.FlowLayoutPanel()
        Me.BunifuCards15 = New Bunifu.Framework.UI.BunifuCards()
        Me.FLP_Money_Invoices = New System.Windows.Forms.FlowLayoutPanel()
        Me.GunaLabel64 = New Guna.UI.WinForms.GunaLabel()
        Me.BunifuCards14 = New Bunifu.Framework.UI.BunifuCards()
        Me.FLP_Money_Payment = New System.Windows.Forms.FlowLayoutPanel()
        Me.GunaLabel58 = New Guna.UI.WinForms.GunaLabel()
        Me.lbl_Money_InBills = New System.Windows.Forms.Label()
        Me.BunifuCards21 = New Bunifu.Framework.UI.BunifuCards()
        Me.BunifuCards9 = New Bunifu.Framework.UI.BunifuCards()
        Me.Guna2Panel3 = New Guna.UI2.WinForms.Guna2Panel()
        Me.TableLayoutPanel32 = New System.Windows.Forms.TableLayoutPanel()
        Me.Guna2Separator8 = New Guna.UI2.WinForms.Guna2Separator()
        Me.lblOffice_NotPaid = New System.Windows.Forms.Label()
        Me.lblOffice_Desc_NotPaid = New System.Windows.Forms.Label()
        Me.Guna2Separator19 = New Guna.UI2.WinForms.Guna2Separator()
        Me.lblOffice_NotPaid_Count = New System.Windows.Forms.Label()
        Me.TableLayoutPanel41 = New System.Windows.Forms.TableLayoutPanel()
        Me.Guna2Separator20 = New Guna.UI2.WinForms.Guna2Separator()
        Me.lblOffice_Paid = New System.Windows.Forms.Label()
        Me.lblOffice_Desc_Paid = New System.Windows.Forms.Label()
        Me.Guna2Separator21 = New Guna.UI2.WinForms.Guna2Separator()
        Me.lblOffice_Paid_Count = New System.Windows.Forms.Label()
        Me.Indicator_Office_Main = New IndicatorUpDown()
        Me.TableLayoutPanel31 = New System.Windows.Forms.TableLayoutPanel()
        Me.Guna2Separator7 = New Guna.UI2.WinForms.Guna2Separator()
        Me.lblOffice_Total = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Guna2Separator18 = New Guna.UI2.WinForms.Guna2Separator()
        Me.lblOffice_Total_Count = New System.Windows.Forms.Label()
        Me.GCPB_Office_Main = New Guna.UI2.WinForms.Guna2CircleProgressBar()
        Me.GunaLabel35 = New Guna.UI.WinForms.GunaLabel()
        Me.GIB_Office_Setting = New Guna.UI.WinForms.GunaImageButton()
        Me.GunaCM_Office = New Guna.UI.WinForms.GunaContextMenuStrip()
        Me.tsmOfficeInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmOfficeExpens = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmBaseExpSearch = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmRewards = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmPunish = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmEmpLoan = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmCustdy = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmPayroll_Issue = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmPayrollPayment = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmpSalaryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ServicesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cboDashBoard_office_Yers = New NorreNor.ctrComboBox()
        Me.BunifuCards11 = New Bunifu.Framework.UI.BunifuCards()
        Me.FLP_Office_Summary = New System.Windows.Forms.FlowLayoutPanel()
        Me.lblOffice_Header_summary = New Guna.UI.WinForms.GunaLabel()
        Me.BunifuCards13 = New Bunifu.Framework.UI.BunifuCards()
        Me.FLP_Office_Last_Ten = New System.Windows.Forms.FlowLayoutPanel()
        Me.GunaLabel59 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaElipsePanel10 = New Guna.UI.WinForms.GunaElipsePanel()
        Me.Guna2CirclePictureBox5 = New Guna.UI2.WinForms.Guna2CirclePictureBox()
        Me.TableLayoutPanel42 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_Home_Files = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel13 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaAdvenceButton10 = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.GunaElipsePanel11 = New Guna.UI.WinForms.GunaElipsePanel()
        Me.TableLayoutPanel43 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_Home_Cases = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel21 = New Guna.UI.WinForms.GunaLabel()
        Me.Guna2CirclePictureBox8 = New Guna.UI2.WinForms.Guna2CirclePictureBox()
        Me.btn_Home_Srh_ThisMON = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.GunaElipsePanel5 = New Guna.UI.WinForms.GunaElipsePanel()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_Home_Work = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel27 = New Guna.UI.WinForms.GunaLabel()
        Me.Guna2CirclePictureBox4 = New Guna.UI2.WinForms.Guna2CirclePictureBox()
        Me.btn_Home_Srh_Wrk_ThisMON = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.GunaElipsePanel4 = New Guna.UI.WinForms.GunaElipsePanel()
        Me.TableLayoutPanel13 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_Home_Clients = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel29 = New Guna.UI.WinForms.GunaLabel()
        Me.Guna2CirclePictureBox3 = New Guna.UI2.WinForms.Guna2CirclePictureBox()
        Me.GunaAdvenceButton8 = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.GunaElipsePanel13 = New Guna.UI.WinForms.GunaElipsePanel()
        Me.GunaAdvenceButton13 = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.GunaAdvenceButton12 = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.btnShowFav = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.BC_Home_Balance = New Bunifu.Framework.UI.BunifuCards()
        Me.BC_Home_Cost = New Bunifu.Framework.UI.BunifuCards()
        Me.BC_Home_In_vs_out = New Bunifu.Framework.UI.BunifuCards()
        Me.BC_Home_Income = New Bunifu.Framework.UI.BunifuCards()
        Me.BFormDock = New Bunifu.UI.WinForms.BunifuFormDock(Me.components)
        Me.BunifuButton1 = New Bunifu.UI.WinForms.BunifuButton.BunifuButton()
        Me.BunifuCards12 = New Bunifu.Framework.UI.BunifuCards()
        Me.BunifuCards20 = New Bunifu.Framework.UI.BunifuCards()
        Me.BunifuCards23 = New Bunifu.Framework.UI.BunifuCards()
        Me.BunifuCards24 = New Bunifu.Framework.UI.BunifuCards()
        Me.BunifuCards26 = New Bunifu.Framework.UI.BunifuCards()
        Me.BunifuCards27 = New Bunifu.Framework.UI.BunifuCards()
        Me.BunifuPages1 = New Bunifu.UI.WinForms.BunifuPages()
        Me.CC_Balance_CUM_IN = New LiveCharts.WinForms.CartesianChart()
        Me.CC_Balance_CUM_Out = New LiveCharts.WinForms.CartesianChart()
        Me.CC_Balance_IN_Out = New LiveCharts.WinForms.CartesianChart()
        Me.CC_Cases_Summary = New LiveCharts.WinForms.CartesianChart()
        Me.CC_Home_Summary = New LiveCharts.WinForms.CartesianChart()
        Me.CC_Money_Cum = New LiveCharts.WinForms.CartesianChart()
        Me.CC_Money_OverDue = New LiveCharts.WinForms.CartesianChart()
        Me.CC_Office_Cum = New LiveCharts.WinForms.CartesianChart()
        Me.CC_Office_Summary = New LiveCharts.WinForms.CartesianChart()
        Me.CC_Summary_Party = New LiveCharts.WinForms.CartesianChart()
        Me.CC_Work_Summary = New LiveCharts.WinForms.CartesianChart()
        Me.CPB_Balance_Profit_Margin = New Guna.UI2.WinForms.Guna2CircleProgressBar()
        Me.CPB_Paid_NotPaid = New Guna.UI2.WinForms.Guna2CircleProgressBar()
        Me.FlowLayout1 = New Syncfusion.Windows.Forms.Tools.FlowLayout(Me.components)
        Me.GPBUserName = New Guna.UI.WinForms.GunaPictureBox()
        Me.Guna2CirclePictureBox10 = New Guna.UI2.WinForms.Guna2CirclePictureBox()
        Me.Guna2CirclePictureBox11 = New Guna.UI2.WinForms.Guna2CirclePictureBox()
        Me.Guna2CirclePictureBox9 = New Guna.UI2.WinForms.Guna2CirclePictureBox()
        Me.Guna2CircleProgressBar1_refersh = New Guna.UI2.WinForms.Guna2CircleProgressBar()
        Me.Guna2HtmlToolTip1 = New Guna.UI2.WinForms.Guna2HtmlToolTip(Me.components)
        Me.Guna2Panel4 = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2Panel5 = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2Panel6 = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2PictureBox3 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Guna2PictureBox4 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Guna2PictureBox5 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Guna2PictureBox6 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Guna2Separator10 = New Guna.UI2.WinForms.Guna2Separator()
        Me.Guna2Separator11 = New Guna.UI2.WinForms.Guna2Separator()
        Me.Guna2Separator12 = New Guna.UI2.WinForms.Guna2Separator()
        Me.Guna2Separator13 = New Guna.UI2.WinForms.Guna2Separator()
        Me.Guna2Separator14 = New Guna.UI2.WinForms.Guna2Separator()
        Me.Guna2Separator15 = New Guna.UI2.WinForms.Guna2Separator()
        Me.Guna2Separator17 = New Guna.UI2.WinForms.Guna2Separator()
        Me.Guna2Separator4 = New Guna.UI2.WinForms.Guna2Separator()
        Me.Guna2Separator5 = New Guna.UI2.WinForms.Guna2Separator()
        Me.Guna2Separator6 = New Guna.UI2.WinForms.Guna2Separator()
        Me.Guna2Separator9 = New Guna.UI2.WinForms.Guna2Separator()
        Me.Guna2ToggleSwitch1 = New Guna.UI2.WinForms.Guna2ToggleSwitch()
        Me.GunaAdvenceButton6 = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.GunaAnimateWindow1 = New Guna.UI.WinForms.GunaAnimateWindow(Me.components)
        Me.GunaCM_Opened_Forms = New Guna.UI.WinForms.GunaContextMenuStrip(Me.components)
        Me.GunaCM_Users = New Guna.UI.WinForms.GunaContextMenuStrip(Me.components)
        Me.GunaColorTransition1 = New Guna.UI.WinForms.GunaColorTransition(Me.components)
        Me.GunaControlBox1 = New Guna.UI.WinForms.GunaControlBox()
        Me.GunaControlBox2 = New Guna.UI.WinForms.GunaControlBox()
        Me.GunaControlBox3 = New Guna.UI.WinForms.GunaControlBox()
        Me.GunaElipse1 = New Guna.UI.WinForms.GunaElipse(Me.components)
        Me.GunaElipsePanel12 = New Guna.UI.WinForms.GunaElipsePanel()
        Me.GunaElipsePanel6 = New Guna.UI.WinForms.GunaElipsePanel()
        Me.GunaLabel1 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel10 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel12 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel20 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel22 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel23 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel24 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel25 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel26 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel28 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel36 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel38 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel40 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel44 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel6 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel8 = New Guna.UI.WinForms.GunaLabel()
        Me.Home_switch_Actual_Planned = New Guna.UI2.WinForms.Guna2ToggleSwitch()
        Me.IndicatorUpDown_Balance_IN = New IndicatorUpDown()
        Me.IndicatorUpDown_Balance_Out = New IndicatorUpDown()
        Me.IndicatorUpDown_Balance_profit = New IndicatorUpDown()
        Me.Indicator_Home_Balance = New IndicatorUpDown()
        Me.Indicator_Home_Cost = New IndicatorUpDown()
        Me.Indicator_Home_Income = New IndicatorUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.MySchdule1 = New MySchdule()
        Me.UC_Client1 = New UC_Client()
        Me.tbClient = New System.Windows.Forms.TabPage()
        Me.btn_DB_Client = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.NoOfNotifications1 = New Guna.UI2.WinForms.Guna2TileButton()
        Me.NoOfNotifications_reminder = New Guna.UI2.WinForms.Guna2TileButton()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.PBNotPaid = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.PB_Balance_Prec_IN = New Guna.UI2.WinForms.Guna2ProgressBar()
        Me.PB_Balance_Prec_Out = New Guna.UI2.WinForms.Guna2ProgressBar()
        Me.PieChart_Cases = New LiveCharts.WinForms.PieChart()
        Me.PieChart_Money = New LiveCharts.WinForms.PieChart()
        Me.Reset_CC_Balance_IN_Out = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Reset_CC_Cases_Summary = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Reset_CC_Money_Cum = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Reset_CC_Money_OverDue = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Reset_CC_Office_Cum = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Reset_CC_Office_Summary = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Reset_CC_Summary_Party = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Reset_CC_Work_Summary = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Reset_Home_Summary = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.StatusBarAdvPanel1 = New Syncfusion.Windows.Forms.Tools.StatusBarAdvPanel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel22 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel28 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel29 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel30 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel33 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel34 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel35 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel36 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel37 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel38 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel44 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel45 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel46 = New System.Windows.Forms.TableLayoutPanel()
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
        Me.cboDashBoard_Balance_Yers = New NorreNor.ctrComboBox()
        Me.imgReminder = New Guna.UI.WinForms.GunaCircleButton()
        Me.lblDateTodayValue = New Guna.UI.WinForms.GunaLabel()
        Me.lblUserName = New Guna.UI.WinForms.GunaLabel()
        Me.lbl_Balamce_prof_Margin = New System.Windows.Forms.Label()
        Me.lbl_Balamce_prof_Money = New System.Windows.Forms.Label()
        Me.lbl_Balance_Paid_IN = New System.Windows.Forms.Label()
        Me.lbl_Balance_Paid_Out = New System.Windows.Forms.Label()
        Me.lbl_Balance_Prec_Comp_IN = New System.Windows.Forms.Label()
        Me.lbl_Balance_Prec_Comp_Out = New System.Windows.Forms.Label()
        Me.lbl_Balance_Total_IN = New System.Windows.Forms.Label()
        Me.lbl_Balance_Total_Out = New System.Windows.Forms.Label()
        Me.lbl_Home_Balance = New System.Windows.Forms.Label()
        Me.lbl_Home_CUM_IN_OUT = New Guna.UI.WinForms.GunaLabel()
        Me.lbl_Home_Cost_Month = New System.Windows.Forms.Label()
        Me.lbl_Home_Cost_NotPaid = New System.Windows.Forms.Label()
        Me.lbl_Home_Cost_OverDue = New System.Windows.Forms.Label()
        Me.lbl_Home_Cost_Paid = New System.Windows.Forms.Label()
        Me.lbl_Home_Cost_Year = New System.Windows.Forms.Label()
        Me.lbl_Home_INV_InBills = New System.Windows.Forms.Label()
        Me.lbl_Home_INV_NotPaid = New System.Windows.Forms.Label()
        Me.lbl_Home_INV_OutBills = New System.Windows.Forms.Label()
        Me.lbl_Home_INV_OverDue = New System.Windows.Forms.Label()
        Me.lbl_Home_INV_Paid = New System.Windows.Forms.Label()
        Me.lbl_Money_NotPaid = New System.Windows.Forms.Label()
        Me.lbl_Money_OverDue = New System.Windows.Forms.Label()
        Me.lbl_Money_Paid = New System.Windows.Forms.Label()
        Me.lbl_balance_header_title = New Guna.UI.WinForms.GunaLabel()
        Me.pnlPartyRight = New Guna.UI2.WinForms.Guna2Panel()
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
        Me.tblMyBalance = New System.Windows.Forms.TableLayoutPanel()
        Me.tbl_Balance_Ind_IN = New System.Windows.Forms.TableLayoutPanel()
        Me.tbl_Balance_Ind_out = New System.Windows.Forms.TableLayoutPanel()
        Me.tsmClose = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmConnectionSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmLogFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmPrivilege = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmUsers = New System.Windows.Forms.ToolStripMenuItem()
        Me.BunifuCards1.SuspendLayout()
        Me.GunaCM_Cases.SuspendLayout()
        Me.GunaElipsePanel3.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.GunaElipsePanel1.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.GunaElipsePanel2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Guna2Panel8.SuspendLayout()
        Me.BunifuCards19.SuspendLayout()
        Me.BunifuCards3.SuspendLayout()
        Me.BunifuCards2.SuspendLayout()
        Me.BunifuCards7.SuspendLayout()
        Me.BunifuCards17.SuspendLayout()
        Me.BunifuCards4.SuspendLayout()
        Me.GunaCM_Work.SuspendLayout()
        Me.GunaElipsePanel7.SuspendLayout()
        Me.TableLayoutPanel24.SuspendLayout()
        Me.TableLayoutPanel12.SuspendLayout()
        Me.TableLayoutPanel23.SuspendLayout()
        Me.TableLayoutPanel21.SuspendLayout()
        Me.TableLayoutPanel11.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.TableLayoutPanel10.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.BunifuCards18.SuspendLayout()
        Me.BunifuCards8.SuspendLayout()
        Me.BunifuCards6.SuspendLayout()
        Me.GunaElipsePanel8.SuspendLayout()
        Me.TableLayoutPanel14.SuspendLayout()
        Me.GunaCM_Company.SuspendLayout()
        Me.BunifuCards5.SuspendLayout()
        Me.GunaElipsePanel9.SuspendLayout()
        Me.TableLayoutPanel15.SuspendLayout()
        Me.TableLayoutPanel16.SuspendLayout()
        Me.TableLayoutPanel19.SuspendLayout()
        Me.TableLayoutPanel17.SuspendLayout()
        Me.TableLayoutPanel18.SuspendLayout()
        Me.TableLayoutPanel20.SuspendLayout()
        Me.BunifuCards10.SuspendLayout()
        Me.Guna2Panel1.SuspendLayout()
        Me.Guna2Panel7.SuspendLayout()
        Me.Guna2Panel2.SuspendLayout()
        Me.TableLayoutPanel25.SuspendLayout()
        Me.TableLayoutPanel27.SuspendLayout()
        Me.TableLayoutPanel26.SuspendLayout()
        Me.GunaCM_BillsType.SuspendLayout()
        Me.GunaCM_Hour_Rate.SuspendLayout()
        Me.BunifuCards25.SuspendLayout()
        Me.BunifuCards16.SuspendLayout()
        Me.BunifuCards15.SuspendLayout()
        Me.BunifuCards14.SuspendLayout()
        Me.BunifuCards21.SuspendLayout()
        Me.BunifuCards9.SuspendLayout()
        Me.Guna2Panel3.SuspendLayout()
        Me.TableLayoutPanel32.SuspendLayout()
        Me.TableLayoutPanel41.SuspendLayout()
        Me.TableLayoutPanel31.SuspendLayout()
        Me.GunaCM_Office.SuspendLayout()
        Me.BunifuCards11.SuspendLayout()
        Me.BunifuCards13.SuspendLayout()
        Me.GunaElipsePanel10.SuspendLayout()
        Me.TableLayoutPanel42.SuspendLayout()
        Me.GunaElipsePanel11.SuspendLayout()
        Me.TableLayoutPanel43.SuspendLayout()
        Me.GunaElipsePanel5.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.GunaElipsePanel4.SuspendLayout()
        Me.TableLayoutPanel13.SuspendLayout()
        Me.GunaElipsePanel13.SuspendLayout()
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
        Me.GunaElipsePanel6.SuspendLayout()
        Me.GunaElipsePanel12.SuspendLayout()
        Me.TableLayoutPanel45.SuspendLayout()
        Me.BC_Home_Cost.SuspendLayout()
        Me.TableLayoutPanel44.SuspendLayout()
        Me.BC_Home_Income.SuspendLayout()
        Me.BC_Home_Balance.SuspendLayout()
        Me.TableLayoutPanel46.SuspendLayout()
        Me.BC_Home_In_vs_out.SuspendLayout()
        Me.BunifuCards23.SuspendLayout()
        Me.BunifuCards20.SuspendLayout()
        Me.BunifuCards24.SuspendLayout()
        Me.TableLayoutPanel28.SuspendLayout()
        Me.TableLayoutPanel29.SuspendLayout()
        Me.TableLayoutPanel30.SuspendLayout()
        Me.BunifuCards12.SuspendLayout()
        Me.Guna2Panel4.SuspendLayout()
        Me.TableLayoutPanel22.SuspendLayout()
        Me.TableLayoutPanel37.SuspendLayout()
        Me.TableLayoutPanel38.SuspendLayout()
        Me.tbl_Balance_Ind_out.SuspendLayout()
        Me.TableLayoutPanel35.SuspendLayout()
        Me.TableLayoutPanel34.SuspendLayout()
        Me.TableLayoutPanel36.SuspendLayout()
        Me.tbl_Balance_Ind_IN.SuspendLayout()
        Me.TableLayoutPanel33.SuspendLayout()
        Me.tblMyBalance.SuspendLayout()
        Me.Guna2Panel5.SuspendLayout()
        Me.Guna2Panel6.SuspendLayout()
        Me.BunifuCards26.SuspendLayout()
        Me.BunifuCards27.SuspendLayout()
        CType(Me.Guna2PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Guna2CirclePictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Guna2CirclePictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Guna2PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Guna2CirclePictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Guna2CirclePictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Guna2CirclePictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Guna2CirclePictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Guna2CirclePictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Guna2CirclePictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BunifuCards1
        '
        Me.BunifuCards1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BunifuCards1.BackColor = System.Drawing.Color.White
        Me.BunifuCards1.BorderRadius = 5
        Me.BunifuCards1.BottomSahddow = False
        Me.BunifuCards1.color = System.Drawing.Color.Tomato
        Me.BunifuCards1.Controls.Add(Me.cboDashBoard_Case_Yers)
        Me.BunifuCards1.Controls.Add(Me.btnUnlickCase)
        Me.BunifuCards1.Controls.Add(Me.btnDeleteMyCase)
        Me.BunifuCards1.Controls.Add(Me.btn_Cases_Case_AddCase)
        Me.BunifuCards1.Controls.Add(Me.GunaLabel30)
        Me.BunifuCards1.Controls.Add(Me.GIB_Cases_Setting)
        Me.BunifuCards1.Controls.Add(Me.GunaElipsePanel3)
        Me.BunifuCards1.Controls.Add(Me.GunaElipsePanel1)
        Me.BunifuCards1.Controls.Add(Me.GunaElipsePanel2)
        Me.BunifuCards1.LeftSahddow = False
        Me.BunifuCards1.Location = New System.Drawing.Point(474, 14)
        Me.BunifuCards1.Name = "BunifuCards1"
        Me.BunifuCards1.RightSahddow = False
        Me.BunifuCards1.ShadowDepth = 20
        Me.BunifuCards1.Size = New System.Drawing.Size(750, 155)
        Me.BunifuCards1.TabIndex = 3
        '
        'cboDashBoard_Case_Yers
        '
        Me.cboDashBoard_Case_Yers.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboDashBoard_Case_Yers.DataSource = Nothing
        Me.cboDashBoard_Case_Yers.DisplayMember = Nothing
        Me.cboDashBoard_Case_Yers.dtmNewspaperReportDateFrom = Nothing
        Me.cboDashBoard_Case_Yers.dtmNewsPaperReportDateTo = Nothing
        Me.cboDashBoard_Case_Yers.EnableSearch = False
        Me.cboDashBoard_Case_Yers.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cboDashBoard_Case_Yers.intAccountType = Nothing
        Me.cboDashBoard_Case_Yers.intAssessmentCategoryId = Nothing
        Me.cboDashBoard_Case_Yers.intCaseID = Nothing
        Me.cboDashBoard_Case_Yers.intCourtId = Nothing
        Me.cboDashBoard_Case_Yers.intCourtJudgmentType = Nothing
        Me.cboDashBoard_Case_Yers.intCourtLocation = -1
        Me.cboDashBoard_Case_Yers.intCourtType = Nothing
        Me.cboDashBoard_Case_Yers.intCourtTypeCode = Nothing
        Me.cboDashBoard_Case_Yers.intDepartmentCode = Nothing
        Me.cboDashBoard_Case_Yers.intDocumentTypeCode = Nothing
        Me.cboDashBoard_Case_Yers.intEventStatusCode = 0
        Me.cboDashBoard_Case_Yers.IntExcePartyTypCode = -1
        Me.cboDashBoard_Case_Yers.intIsWork = Nothing
        Me.cboDashBoard_Case_Yers.intNewsPaperReportClosed = Nothing
        Me.cboDashBoard_Case_Yers.intNpDocumentCategoryCode = Nothing
        Me.cboDashBoard_Case_Yers.intParaFirst = Nothing
        Me.cboDashBoard_Case_Yers.IntPartyCode = -1
        Me.cboDashBoard_Case_Yers.IntPartyTypCode = -1
        Me.cboDashBoard_Case_Yers.intPetitionTemplete = Nothing
        Me.cboDashBoard_Case_Yers.intPropertyTypeCode = Nothing
        Me.cboDashBoard_Case_Yers.intRegBook = 0
        Me.cboDashBoard_Case_Yers.KeepYellowIfReadOnly = False
        Me.cboDashBoard_Case_Yers.Location = New System.Drawing.Point(295, 9)
        Me.cboDashBoard_Case_Yers.LookupType = NorreNor.ctrComboBox.LookupEnum.DashBoardYearsOnly_Cases
        Me.cboDashBoard_Case_Yers.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboDashBoard_Case_Yers.Name = "cboDashBoard_Case_Yers"
        Me.cboDashBoard_Case_Yers.Required = False
        Me.cboDashBoard_Case_Yers.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboDashBoard_Case_Yers.SelectedText = ""
        Me.cboDashBoard_Case_Yers.SelectedValue = Nothing
        Me.cboDashBoard_Case_Yers.Size = New System.Drawing.Size(147, 31)
        Me.cboDashBoard_Case_Yers.TabIndex = 41
        Me.cboDashBoard_Case_Yers.ValueMember = Nothing
        '
        'btnUnlickCase
        '
        Me.btnUnlickCase.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUnlickCase.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnUnlickCase.ImageSize = New System.Drawing.Size(25, 25)
        Me.btnUnlickCase.Location = New System.Drawing.Point(481, 12)
        Me.btnUnlickCase.Name = "btnUnlickCase"
        Me.btnUnlickCase.OnHoverImageOffset = New System.Drawing.Point(0, 0)
        Me.btnUnlickCase.Size = New System.Drawing.Size(25, 25)
        Me.btnUnlickCase.TabIndex = 26
        '
        'btnOpenReport (the client's hearings report, as the cases page's twin UC_Cases has it)
        '
        Me.btnOpenReport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOpenReport.Location = New System.Drawing.Point(386, 12)
        Me.btnOpenReport.Name = "btnOpenReport"
        Me.btnOpenReport.Size = New System.Drawing.Size(25, 25)
        '
        'btnDeleteMyCase
        '
        Me.btnDeleteMyCase.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteMyCase.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnDeleteMyCase.ImageSize = New System.Drawing.Size(25, 25)
        Me.btnDeleteMyCase.Location = New System.Drawing.Point(447, 12)
        Me.btnDeleteMyCase.Name = "btnDeleteMyCase"
        Me.btnDeleteMyCase.OnHoverImageOffset = New System.Drawing.Point(0, 0)
        Me.btnDeleteMyCase.Size = New System.Drawing.Size(25, 25)
        Me.btnDeleteMyCase.TabIndex = 26
        '
        'btn_Cases_Case_AddCase (the new-case button, as the cases page of UC_Cases has it)
        '
        Me.btn_Cases_Case_AddCase.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Cases_Case_AddCase.ImageSize = New System.Drawing.Size(25, 25)
        Me.btn_Cases_Case_AddCase.Location = New System.Drawing.Point(549, 12)
        Me.btn_Cases_Case_AddCase.Name = "btn_Cases_Case_AddCase"
        Me.btn_Cases_Case_AddCase.Size = New System.Drawing.Size(25, 25)
        Me.btn_Cases_Case_AddCase.TabIndex = 27
        '
        'GunaLabel30
        '
        Me.GunaLabel30.AutoSize = True
        Me.GunaLabel30.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel30.ForeColor = System.Drawing.Color.Teal
        Me.GunaLabel30.Location = New System.Drawing.Point(611, 12)
        Me.GunaLabel30.Name = "GunaLabel30"
        Me.GunaLabel30.Size = New System.Drawing.Size(126, 25)
        Me.GunaLabel30.TabIndex = 25
        Me.GunaLabel30.Text = "ملخص القضايا"
        '
        'GIB_Cases_Setting
        '
        Me.GIB_Cases_Setting.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GIB_Cases_Setting.ContextMenuStrip = Me.GunaCM_Cases
        Me.GIB_Cases_Setting.DialogResult = System.Windows.Forms.DialogResult.None
        Me.GIB_Cases_Setting.ImageSize = New System.Drawing.Size(25, 25)
        Me.GIB_Cases_Setting.Location = New System.Drawing.Point(515, 12)
        Me.GIB_Cases_Setting.Name = "GIB_Cases_Setting"
        Me.GIB_Cases_Setting.OnHoverImageOffset = New System.Drawing.Point(0, 0)
        Me.GIB_Cases_Setting.Size = New System.Drawing.Size(25, 25)
        Me.GIB_Cases_Setting.TabIndex = 24
        '
        'GunaCM_Cases
        '
        Me.GunaCM_Cases.BackColor = System.Drawing.Color.White
        Me.GunaCM_Cases.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaCM_Cases.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.GunaCM_Cases.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmLocations, Me.tsmCourtType, Me.tsmCourtDegree, Me.tsmJudges, Me.tsmJury, Me.tsmCaseSubjects, Me.tsmPartyTypeDef, Me.tsmPartyCasesType, Me.tsmCaseType, Me.tsmCaseStatus, Me.tsmAddCustomField})
        Me.GunaCM_Cases.Name = "GunaCM_Users"
        Me.GunaCM_Cases.RenderStyle.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(184, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GunaCM_Cases.RenderStyle.BorderColor = System.Drawing.Color.Gainsboro
        Me.GunaCM_Cases.RenderStyle.ColorTable = Nothing
        Me.GunaCM_Cases.RenderStyle.RoundedEdges = True
        Me.GunaCM_Cases.RenderStyle.SelectionArrowColor = System.Drawing.Color.White
        Me.GunaCM_Cases.RenderStyle.SelectionBackColor = System.Drawing.Color.Gainsboro
        Me.GunaCM_Cases.RenderStyle.SelectionForeColor = System.Drawing.Color.Maroon
        Me.GunaCM_Cases.RenderStyle.SeparatorColor = System.Drawing.Color.Gainsboro
        Me.GunaCM_Cases.RenderStyle.TextRenderingHint = Guna.UI.WinForms.DrawingTextRenderingHint.ClearTypeGridFit
        Me.GunaCM_Cases.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GunaCM_Cases.Size = New System.Drawing.Size(167, 290)
        '
        'tsmLocations
        '
        Me.tsmLocations.Name = "tsmLocations"
        Me.tsmLocations.Size = New System.Drawing.Size(166, 26)
        Me.tsmLocations.Text = "مواقع المحاكم"
        Me.tsmLocations.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tsmCourtType
        '
        Me.tsmCourtType.Name = "tsmCourtType"
        Me.tsmCourtType.Size = New System.Drawing.Size(166, 26)
        Me.tsmCourtType.Text = "أنواع المحاكم"
        '
        'tsmCourtDegree
        '
        Me.tsmCourtDegree.Name = "tsmCourtDegree"
        Me.tsmCourtDegree.Size = New System.Drawing.Size(166, 26)
        Me.tsmCourtDegree.Text = "درجات المحاكم"
        '
        'tsmJudges
        '
        Me.tsmJudges.Name = "tsmJudges"
        Me.tsmJudges.Size = New System.Drawing.Size(166, 26)
        Me.tsmJudges.Text = "القضاة"
        '
        'tsmJury
        '
        Me.tsmJury.Name = "tsmJury"
        Me.tsmJury.Size = New System.Drawing.Size(166, 26)
        Me.tsmJury.Text = "الهيئات"
        '
        'tsmCaseSubjects
        '
        Me.tsmCaseSubjects.Name = "tsmCaseSubjects"
        Me.tsmCaseSubjects.Size = New System.Drawing.Size(166, 26)
        Me.tsmCaseSubjects.Text = "الموضوعات"
        '
        'tsmPartyCasesType
        '
        Me.tsmPartyCasesType.Name = "tsmPartyCasesType"
        Me.tsmPartyCasesType.Size = New System.Drawing.Size(166, 26)
        Me.tsmPartyCasesType.Text = "أطراف المحكمة"
        '
        'tsmPartyTypeDef
        '
        Me.tsmPartyTypeDef.Name = "tsmPartyTypeDef"
        Me.tsmPartyTypeDef.Size = New System.Drawing.Size(166, 26)
        Me.tsmPartyTypeDef.Text = "تعريف الأطراف"
        '
        'tsmCaseType
        '
        Me.tsmCaseType.Name = "tsmCaseType"
        Me.tsmCaseType.Size = New System.Drawing.Size(166, 26)
        Me.tsmCaseType.Text = "أنواع القضايا"
        '
        'tsmCaseStatus
        '
        Me.tsmCaseStatus.Name = "tsmCaseStatus"
        Me.tsmCaseStatus.Size = New System.Drawing.Size(166, 26)
        Me.tsmCaseStatus.Text = "حالات القضية"
        '
        'tsmAddCustomField
        '
        Me.tsmAddCustomField.Name = "tsmAddCustomField"
        Me.tsmAddCustomField.Size = New System.Drawing.Size(166, 26)
        Me.tsmAddCustomField.Text = "إضافة حقل مخصص"
        '
        'GunaElipsePanel3
        '
        Me.GunaElipsePanel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaElipsePanel3.BackColor = System.Drawing.Color.Transparent
        Me.GunaElipsePanel3.BaseColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(119, Byte), Integer))
        Me.GunaElipsePanel3.Controls.Add(Me.Guna2PictureBox1)
        Me.GunaElipsePanel3.Controls.Add(Me.TableLayoutPanel3)
        Me.GunaElipsePanel3.Controls.Add(Me.btn_Case_Srh_Closed)
        Me.GunaElipsePanel3.Location = New System.Drawing.Point(256, 46)
        Me.GunaElipsePanel3.Name = "GunaElipsePanel3"
        Me.GunaElipsePanel3.Size = New System.Drawing.Size(241, 101)
        Me.GunaElipsePanel3.TabIndex = 5
        '
        'Guna2PictureBox1
        '
        Me.Guna2PictureBox1.Location = New System.Drawing.Point(11, 7)
        Me.Guna2PictureBox1.Name = "Guna2PictureBox1"
        Me.Guna2PictureBox1.ShadowDecoration.Parent = Me.Guna2PictureBox1
        Me.Guna2PictureBox1.Size = New System.Drawing.Size(64, 65)
        Me.Guna2PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Guna2PictureBox1.TabIndex = 5
        Me.Guna2PictureBox1.TabStop = False
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.lbl_Cases_Closed, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.GunaLabel7, 0, 1)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(82, 17)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(155, 62)
        Me.TableLayoutPanel3.TabIndex = 4
        '
        'lbl_Cases_Closed
        '
        Me.lbl_Cases_Closed.AutoSize = True
        Me.lbl_Cases_Closed.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_Cases_Closed.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Cases_Closed.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Cases_Closed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_Cases_Closed.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Cases_Closed.Name = "lbl_Cases_Closed"
        Me.lbl_Cases_Closed.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Cases_Closed.Size = New System.Drawing.Size(149, 34)
        Me.lbl_Cases_Closed.TabIndex = 3
        Me.lbl_Cases_Closed.Text = "0"
        Me.lbl_Cases_Closed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GunaLabel7
        '
        Me.GunaLabel7.AutoSize = True
        Me.GunaLabel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel7.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GunaLabel7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GunaLabel7.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel7.Name = "GunaLabel7"
        Me.GunaLabel7.Size = New System.Drawing.Size(149, 28)
        Me.GunaLabel7.TabIndex = 2
        Me.GunaLabel7.Text = "القضايا المغلقة"
        Me.GunaLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_Case_Srh_Closed
        '
        Me.btn_Case_Srh_Closed.AnimationHoverSpeed = 0.07!
        Me.btn_Case_Srh_Closed.AnimationSpeed = 0.03!
        Me.btn_Case_Srh_Closed.BaseColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.btn_Case_Srh_Closed.BorderColor = System.Drawing.Color.Black
        Me.btn_Case_Srh_Closed.CheckedBaseColor = System.Drawing.Color.Gray
        Me.btn_Case_Srh_Closed.CheckedBorderColor = System.Drawing.Color.Black
        Me.btn_Case_Srh_Closed.CheckedForeColor = System.Drawing.Color.White
        Me.btn_Case_Srh_Closed.CheckedLineColor = System.Drawing.Color.DimGray
        Me.btn_Case_Srh_Closed.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btn_Case_Srh_Closed.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btn_Case_Srh_Closed.FocusedColor = System.Drawing.Color.Empty
        Me.btn_Case_Srh_Closed.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Case_Srh_Closed.ForeColor = System.Drawing.Color.White
        Me.btn_Case_Srh_Closed.ImageAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.btn_Case_Srh_Closed.ImageSize = New System.Drawing.Size(22, 22)
        Me.btn_Case_Srh_Closed.LineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btn_Case_Srh_Closed.Location = New System.Drawing.Point(0, 79)
        Me.btn_Case_Srh_Closed.Name = "btn_Case_Srh_Closed"
        Me.btn_Case_Srh_Closed.OnHoverBaseColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn_Case_Srh_Closed.OnHoverBorderColor = System.Drawing.Color.Black
        Me.btn_Case_Srh_Closed.OnHoverForeColor = System.Drawing.Color.White
        Me.btn_Case_Srh_Closed.OnHoverImage = Nothing
        Me.btn_Case_Srh_Closed.OnHoverLineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btn_Case_Srh_Closed.OnPressedColor = System.Drawing.Color.Black
        Me.btn_Case_Srh_Closed.Size = New System.Drawing.Size(241, 22)
        Me.btn_Case_Srh_Closed.TabIndex = 0
        Me.btn_Case_Srh_Closed.Text = "أظهر الجميع"
        Me.btn_Case_Srh_Closed.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GunaElipsePanel1
        '
        Me.GunaElipsePanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaElipsePanel1.BackColor = System.Drawing.Color.Transparent
        Me.GunaElipsePanel1.BaseColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.GunaElipsePanel1.Controls.Add(Me.TableLayoutPanel4)
        Me.GunaElipsePanel1.Controls.Add(Me.Guna2CirclePictureBox1)
        Me.GunaElipsePanel1.Controls.Add(Me.btn_Case_Srh_All)
        Me.GunaElipsePanel1.Location = New System.Drawing.Point(503, 46)
        Me.GunaElipsePanel1.Name = "GunaElipsePanel1"
        Me.GunaElipsePanel1.Size = New System.Drawing.Size(241, 101)
        Me.GunaElipsePanel1.TabIndex = 3
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.lbl_Cases_All, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.GunaLabel11, 0, 1)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(82, 17)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(155, 62)
        Me.TableLayoutPanel4.TabIndex = 4
        '
        'lbl_Cases_All
        '
        Me.lbl_Cases_All.AutoSize = True
        Me.lbl_Cases_All.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_Cases_All.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Cases_All.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Cases_All.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_Cases_All.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Cases_All.Name = "lbl_Cases_All"
        Me.lbl_Cases_All.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Cases_All.Size = New System.Drawing.Size(149, 34)
        Me.lbl_Cases_All.TabIndex = 3
        Me.lbl_Cases_All.Text = "0"
        Me.lbl_Cases_All.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GunaLabel11
        '
        Me.GunaLabel11.AutoSize = True
        Me.GunaLabel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel11.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GunaLabel11.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GunaLabel11.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel11.Name = "GunaLabel11"
        Me.GunaLabel11.Size = New System.Drawing.Size(149, 28)
        Me.GunaLabel11.TabIndex = 2
        Me.GunaLabel11.Text = "القضايا"
        Me.GunaLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Guna2CirclePictureBox1
        '
        Me.Guna2CirclePictureBox1.InitialImage = Nothing
        Me.Guna2CirclePictureBox1.Location = New System.Drawing.Point(12, 9)
        Me.Guna2CirclePictureBox1.Name = "Guna2CirclePictureBox1"
        Me.Guna2CirclePictureBox1.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.Guna2CirclePictureBox1.ShadowDecoration.Parent = Me.Guna2CirclePictureBox1
        Me.Guna2CirclePictureBox1.Size = New System.Drawing.Size(65, 64)
        Me.Guna2CirclePictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Guna2CirclePictureBox1.TabIndex = 1
        Me.Guna2CirclePictureBox1.TabStop = False
        '
        'btn_Case_Srh_All
        '
        Me.btn_Case_Srh_All.AnimationHoverSpeed = 0.07!
        Me.btn_Case_Srh_All.AnimationSpeed = 0.03!
        Me.btn_Case_Srh_All.BaseColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btn_Case_Srh_All.BorderColor = System.Drawing.Color.Black
        Me.btn_Case_Srh_All.CheckedBaseColor = System.Drawing.Color.Gray
        Me.btn_Case_Srh_All.CheckedBorderColor = System.Drawing.Color.Black
        Me.btn_Case_Srh_All.CheckedForeColor = System.Drawing.Color.White
        Me.btn_Case_Srh_All.CheckedLineColor = System.Drawing.Color.DimGray
        Me.btn_Case_Srh_All.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btn_Case_Srh_All.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btn_Case_Srh_All.FocusedColor = System.Drawing.Color.Empty
        Me.btn_Case_Srh_All.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Case_Srh_All.ForeColor = System.Drawing.Color.White
        Me.btn_Case_Srh_All.ImageAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.btn_Case_Srh_All.ImageSize = New System.Drawing.Size(22, 22)
        Me.btn_Case_Srh_All.LineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btn_Case_Srh_All.Location = New System.Drawing.Point(0, 79)
        Me.btn_Case_Srh_All.Name = "btn_Case_Srh_All"
        Me.btn_Case_Srh_All.OnHoverBaseColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn_Case_Srh_All.OnHoverBorderColor = System.Drawing.Color.Black
        Me.btn_Case_Srh_All.OnHoverForeColor = System.Drawing.Color.White
        Me.btn_Case_Srh_All.OnHoverImage = Nothing
        Me.btn_Case_Srh_All.OnHoverLineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btn_Case_Srh_All.OnPressedColor = System.Drawing.Color.Black
        Me.btn_Case_Srh_All.Size = New System.Drawing.Size(241, 22)
        Me.btn_Case_Srh_All.TabIndex = 0
        Me.btn_Case_Srh_All.Text = "بحث"
        Me.btn_Case_Srh_All.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GunaElipsePanel2
        '
        Me.GunaElipsePanel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaElipsePanel2.BackColor = System.Drawing.Color.Transparent
        Me.GunaElipsePanel2.BaseColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.GunaElipsePanel2.Controls.Add(Me.TableLayoutPanel2)
        Me.GunaElipsePanel2.Controls.Add(Me.Guna2CirclePictureBox2)
        Me.GunaElipsePanel2.Controls.Add(Me.btn_Case_Srh_Running)
        Me.GunaElipsePanel2.Location = New System.Drawing.Point(9, 46)
        Me.GunaElipsePanel2.Name = "GunaElipsePanel2"
        Me.GunaElipsePanel2.Size = New System.Drawing.Size(241, 101)
        Me.GunaElipsePanel2.TabIndex = 4
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.lbl_Cases_Openned, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.GunaLabel9, 0, 1)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(82, 17)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(155, 62)
        Me.TableLayoutPanel2.TabIndex = 4
        '
        'lbl_Cases_Openned
        '
        Me.lbl_Cases_Openned.AutoSize = True
        Me.lbl_Cases_Openned.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_Cases_Openned.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Cases_Openned.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Cases_Openned.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_Cases_Openned.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Cases_Openned.Name = "lbl_Cases_Openned"
        Me.lbl_Cases_Openned.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Cases_Openned.Size = New System.Drawing.Size(149, 34)
        Me.lbl_Cases_Openned.TabIndex = 3
        Me.lbl_Cases_Openned.Text = "0"
        Me.lbl_Cases_Openned.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GunaLabel9
        '
        Me.GunaLabel9.AutoSize = True
        Me.GunaLabel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel9.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GunaLabel9.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GunaLabel9.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel9.Name = "GunaLabel9"
        Me.GunaLabel9.Size = New System.Drawing.Size(149, 28)
        Me.GunaLabel9.TabIndex = 2
        Me.GunaLabel9.Text = "القضايا السارية"
        Me.GunaLabel9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Guna2CirclePictureBox2
        '
        Me.Guna2CirclePictureBox2.InitialImage = Nothing
        Me.Guna2CirclePictureBox2.Location = New System.Drawing.Point(12, 9)
        Me.Guna2CirclePictureBox2.Name = "Guna2CirclePictureBox2"
        Me.Guna2CirclePictureBox2.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.Guna2CirclePictureBox2.ShadowDecoration.Parent = Me.Guna2CirclePictureBox2
        Me.Guna2CirclePictureBox2.Size = New System.Drawing.Size(65, 64)
        Me.Guna2CirclePictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Guna2CirclePictureBox2.TabIndex = 1
        Me.Guna2CirclePictureBox2.TabStop = False
        '
        'btn_Case_Srh_Running
        '
        Me.btn_Case_Srh_Running.AnimationHoverSpeed = 0.07!
        Me.btn_Case_Srh_Running.AnimationSpeed = 0.03!
        Me.btn_Case_Srh_Running.BaseColor = System.Drawing.Color.FromArgb(CType(CType(73, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn_Case_Srh_Running.BorderColor = System.Drawing.Color.Black
        Me.btn_Case_Srh_Running.CheckedBaseColor = System.Drawing.Color.Gray
        Me.btn_Case_Srh_Running.CheckedBorderColor = System.Drawing.Color.Black
        Me.btn_Case_Srh_Running.CheckedForeColor = System.Drawing.Color.White
        Me.btn_Case_Srh_Running.CheckedLineColor = System.Drawing.Color.DimGray
        Me.btn_Case_Srh_Running.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btn_Case_Srh_Running.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btn_Case_Srh_Running.FocusedColor = System.Drawing.Color.Empty
        Me.btn_Case_Srh_Running.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Case_Srh_Running.ForeColor = System.Drawing.Color.White
        Me.btn_Case_Srh_Running.ImageAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.btn_Case_Srh_Running.ImageSize = New System.Drawing.Size(22, 22)
        Me.btn_Case_Srh_Running.LineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btn_Case_Srh_Running.Location = New System.Drawing.Point(0, 79)
        Me.btn_Case_Srh_Running.Name = "btn_Case_Srh_Running"
        Me.btn_Case_Srh_Running.OnHoverBaseColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn_Case_Srh_Running.OnHoverBorderColor = System.Drawing.Color.Black
        Me.btn_Case_Srh_Running.OnHoverForeColor = System.Drawing.Color.White
        Me.btn_Case_Srh_Running.OnHoverImage = Nothing
        Me.btn_Case_Srh_Running.OnHoverLineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btn_Case_Srh_Running.OnPressedColor = System.Drawing.Color.Black
        Me.btn_Case_Srh_Running.Size = New System.Drawing.Size(241, 22)
        Me.btn_Case_Srh_Running.TabIndex = 0
        Me.btn_Case_Srh_Running.Text = "أظهر الجميع"
        Me.btn_Case_Srh_Running.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Guna2Panel8
        '
        Me.Guna2Panel8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Guna2Panel8.BorderColor = System.Drawing.Color.Coral
        Me.Guna2Panel8.BorderRadius = 6
        Me.Guna2Panel8.BorderThickness = 1
        Me.Guna2Panel8.Controls.Add(Me.FLP_Cases_Last)
        Me.Guna2Panel8.Controls.Add(Me.GunaLabel53)
        Me.Guna2Panel8.Location = New System.Drawing.Point(1, 203)
        Me.Guna2Panel8.Name = "Guna2Panel8"
        Me.Guna2Panel8.ShadowDecoration.Parent = Me.Guna2Panel8
        Me.Guna2Panel8.Size = New System.Drawing.Size(459, 147)
        Me.Guna2Panel8.TabIndex = 39
        '
        'FLP_Cases_Last
        '
        Me.FLP_Cases_Last.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FLP_Cases_Last.AutoScroll = True
        Me.FLP_Cases_Last.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FLP_Cases_Last.Location = New System.Drawing.Point(4, 34)
        Me.FLP_Cases_Last.Name = "FLP_Cases_Last"
        Me.FLP_Cases_Last.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FLP_Cases_Last.Size = New System.Drawing.Size(447, 110)
        Me.FLP_Cases_Last.TabIndex = 30
        Me.FLP_Cases_Last.WrapContents = False
        '
        'GunaLabel53
        '
        Me.GunaLabel53.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaLabel53.AutoSize = True
        Me.GunaLabel53.Font = New System.Drawing.Font("Verdana", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel53.ForeColor = System.Drawing.Color.Teal
        Me.GunaLabel53.Location = New System.Drawing.Point(265, 8)
        Me.GunaLabel53.Name = "GunaLabel53"
        Me.GunaLabel53.Size = New System.Drawing.Size(186, 23)
        Me.GunaLabel53.TabIndex = 28
        Me.GunaLabel53.Text = "أخر خمسة قضايا تم تحديثها"
        '
        'BunifuCards19
        '
        Me.BunifuCards19.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BunifuCards19.BackColor = System.Drawing.Color.White
        Me.BunifuCards19.BorderRadius = 5
        Me.BunifuCards19.BottomSahddow = False
        Me.BunifuCards19.color = System.Drawing.Color.SlateGray
        Me.BunifuCards19.LeftSahddow = False
        Me.BunifuCards19.Location = New System.Drawing.Point(474, 177)
        Me.BunifuCards19.Name = "BunifuCards19"
        Me.BunifuCards19.RightSahddow = False
        Me.BunifuCards19.ShadowDepth = 20
        Me.BunifuCards19.Size = New System.Drawing.Size(750, 170)
        Me.BunifuCards19.TabIndex = 38
        '
        'BunifuCards3
        '
        Me.BunifuCards3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BunifuCards3.BackColor = System.Drawing.Color.White
        Me.BunifuCards3.BorderRadius = 5
        Me.BunifuCards3.BottomSahddow = False
        Me.BunifuCards3.color = System.Drawing.Color.DodgerBlue
        Me.BunifuCards3.Controls.Add(Me.FLP_Cases_results)
        Me.BunifuCards3.Controls.Add(Me.GunaLabel32)
        Me.BunifuCards3.LeftSahddow = False
        Me.BunifuCards3.Location = New System.Drawing.Point(0, 354)
        Me.BunifuCards3.Name = "BunifuCards3"
        Me.BunifuCards3.RightSahddow = False
        Me.BunifuCards3.ShadowDepth = 20
        Me.BunifuCards3.Size = New System.Drawing.Size(468, 229)
        Me.BunifuCards3.TabIndex = 41
        '
        'FLP_Cases_results
        '
        Me.FLP_Cases_results.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FLP_Cases_results.AutoScroll = True
        Me.FLP_Cases_results.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FLP_Cases_results.Location = New System.Drawing.Point(8, 36)
        Me.FLP_Cases_results.Name = "FLP_Cases_results"
        Me.FLP_Cases_results.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FLP_Cases_results.Size = New System.Drawing.Size(452, 190)
        Me.FLP_Cases_results.TabIndex = 29
        Me.FLP_Cases_results.WrapContents = False
        '
        'GunaLabel32
        '
        Me.GunaLabel32.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaLabel32.AutoSize = True
        Me.GunaLabel32.Font = New System.Drawing.Font("Verdana", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel32.ForeColor = System.Drawing.Color.Teal
        Me.GunaLabel32.Location = New System.Drawing.Point(230, 10)
        Me.GunaLabel32.Name = "GunaLabel32"
        Me.GunaLabel32.Size = New System.Drawing.Size(222, 23)
        Me.GunaLabel32.TabIndex = 27
        Me.GunaLabel32.Text = "نتائج أخر خمسة قضايا تم تحديثها"
        '
        'BunifuCards2
        '
        Me.BunifuCards2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BunifuCards2.BackColor = System.Drawing.Color.White
        Me.BunifuCards2.BorderRadius = 5
        Me.BunifuCards2.BottomSahddow = False
        Me.BunifuCards2.color = System.Drawing.Color.DarkGoldenrod
        Me.BunifuCards2.Controls.Add(Me.btnOpenReport)
        Me.BunifuCards2.Controls.Add(Me.GunaLabel31)
        Me.BunifuCards2.Controls.Add(Me.FLPHearUndraft)
        Me.BunifuCards2.LeftSahddow = False
        Me.BunifuCards2.Location = New System.Drawing.Point(475, 354)
        Me.BunifuCards2.Name = "BunifuCards2"
        Me.BunifuCards2.RightSahddow = False
        Me.BunifuCards2.ShadowDepth = 20
        Me.BunifuCards2.Size = New System.Drawing.Size(749, 229)
        Me.BunifuCards2.TabIndex = 40
        '
        'GunaLabel31
        '
        Me.GunaLabel31.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaLabel31.AutoSize = True
        Me.GunaLabel31.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel31.ForeColor = System.Drawing.Color.Teal
        Me.GunaLabel31.Location = New System.Drawing.Point(483, 12)
        Me.GunaLabel31.Name = "GunaLabel31"
        Me.GunaLabel31.Size = New System.Drawing.Size(259, 25)
        Me.GunaLabel31.TabIndex = 25
        Me.GunaLabel31.Text = "اخر خمسة  جلسات الغير مرحلة"
        Me.GunaLabel31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FLPHearUndraft
        '
        Me.FLPHearUndraft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FLPHearUndraft.AutoScroll = True
        Me.FLPHearUndraft.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FLPHearUndraft.Location = New System.Drawing.Point(114, 47)
        Me.FLPHearUndraft.Name = "FLPHearUndraft"
        Me.FLPHearUndraft.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FLPHearUndraft.Size = New System.Drawing.Size(632, 182)
        Me.FLPHearUndraft.TabIndex = 28
        Me.FLPHearUndraft.WrapContents = False
        Me.tbCases.Controls.Add(Me.BunifuCards3)
        Me.tbCases.Controls.Add(Me.BunifuCards2)
        Me.tbCases.Controls.Add(Me.Guna2Panel8)
        Me.tbCases.Controls.Add(Me.BunifuCards19)
        Me.tbCases.Controls.Add(Me.BunifuCards1)
        '
        'BunifuCards7
        '
        Me.BunifuCards7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BunifuCards7.BackColor = System.Drawing.Color.White
        Me.BunifuCards7.BorderRadius = 5
        Me.BunifuCards7.BottomSahddow = False
        Me.BunifuCards7.color = System.Drawing.Color.DodgerBlue
        Me.BunifuCards7.Controls.Add(Me.FLP_Work_Last)
        Me.BunifuCards7.Controls.Add(Me.GunaLabel54)
        Me.BunifuCards7.LeftSahddow = False
        Me.BunifuCards7.Location = New System.Drawing.Point(720, 389)
        Me.BunifuCards7.Name = "BunifuCards7"
        Me.BunifuCards7.RightSahddow = False
        Me.BunifuCards7.ShadowDepth = 20
        Me.BunifuCards7.Size = New System.Drawing.Size(509, 195)
        Me.BunifuCards7.TabIndex = 30
        '
        'FLP_Work_Last
        '
        Me.FLP_Work_Last.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FLP_Work_Last.AutoScroll = True
        Me.FLP_Work_Last.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FLP_Work_Last.Location = New System.Drawing.Point(5, 29)
        Me.FLP_Work_Last.Name = "FLP_Work_Last"
        Me.FLP_Work_Last.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FLP_Work_Last.Size = New System.Drawing.Size(504, 165)
        Me.FLP_Work_Last.TabIndex = 30
        Me.FLP_Work_Last.WrapContents = False
        '
        'GunaLabel54
        '
        Me.GunaLabel54.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaLabel54.AutoSize = True
        Me.GunaLabel54.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel54.ForeColor = System.Drawing.Color.Teal
        Me.GunaLabel54.Location = New System.Drawing.Point(314, 4)
        Me.GunaLabel54.Name = "GunaLabel54"
        Me.GunaLabel54.Size = New System.Drawing.Size(192, 23)
        Me.GunaLabel54.TabIndex = 27
        Me.GunaLabel54.Text = "اخر خمسة اعمال تم اضافتها"
        '
        'BunifuCards17
        '
        Me.BunifuCards17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BunifuCards17.BackColor = System.Drawing.Color.White
        Me.BunifuCards17.BorderRadius = 5
        Me.BunifuCards17.BottomSahddow = False
        Me.BunifuCards17.color = System.Drawing.Color.DarkSlateGray
        Me.BunifuCards17.LeftSahddow = False
        Me.BunifuCards17.Location = New System.Drawing.Point(365, 222)
        Me.BunifuCards17.Name = "BunifuCards17"
        Me.BunifuCards17.RightSahddow = False
        Me.BunifuCards17.ShadowDepth = 20
        Me.BunifuCards17.Size = New System.Drawing.Size(861, 161)
        Me.BunifuCards17.TabIndex = 29
        '
        'BunifuCards4
        '
        Me.BunifuCards4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BunifuCards4.BackColor = System.Drawing.Color.White
        Me.BunifuCards4.BorderRadius = 5
        Me.BunifuCards4.BottomSahddow = False
        Me.BunifuCards4.color = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.BunifuCards4.Controls.Add(Me.btn_Works_Work_Add)
        Me.BunifuCards4.Controls.Add(Me.GIB_Work_Setting)
        Me.BunifuCards4.Controls.Add(Me.GunaElipsePanel7)
        Me.BunifuCards4.Controls.Add(Me.GunaLabel33)
        Me.BunifuCards4.Controls.Add(Me.cboDashBoard_Work_Yers)
        Me.BunifuCards4.LeftSahddow = False
        Me.BunifuCards4.Location = New System.Drawing.Point(365, 3)
        Me.BunifuCards4.Name = "BunifuCards4"
        Me.BunifuCards4.RightSahddow = False
        Me.BunifuCards4.ShadowDepth = 20
        Me.BunifuCards4.Size = New System.Drawing.Size(864, 222)
        Me.BunifuCards4.TabIndex = 28
        '
        'GIB_Work_Setting
        '
        Me.GIB_Work_Setting.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GIB_Work_Setting.ContextMenuStrip = Me.GunaCM_Work
        Me.GIB_Work_Setting.DialogResult = System.Windows.Forms.DialogResult.None
        Me.GIB_Work_Setting.ImageSize = New System.Drawing.Size(25, 25)
        Me.GIB_Work_Setting.Location = New System.Drawing.Point(663, 9)
        Me.GIB_Work_Setting.Name = "GIB_Work_Setting"
        Me.GIB_Work_Setting.OnHoverImageOffset = New System.Drawing.Point(0, 0)
        Me.GIB_Work_Setting.Size = New System.Drawing.Size(25, 25)
        Me.GIB_Work_Setting.TabIndex = 28
        '
        'btn_Works_Work_Add
        '
        Me.btn_Works_Work_Add.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Works_Work_Add.Location = New System.Drawing.Point(700, 9)
        Me.btn_Works_Work_Add.Name = "btn_Works_Work_Add"
        Me.btn_Works_Work_Add.Size = New System.Drawing.Size(25, 25)
        Me.btn_Works_Work_Add.Text = "+"
        '
        'GunaCM_Work
        '
        Me.GunaCM_Work.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaCM_Work.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.GunaCM_Work.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmDepartments, Me.tsmDepartment_Work})
        Me.GunaCM_Work.Name = "GunaCM_Users"
        Me.GunaCM_Work.RenderStyle.ArrowColor = System.Drawing.Color.Maroon
        Me.GunaCM_Work.RenderStyle.BorderColor = System.Drawing.Color.Gainsboro
        Me.GunaCM_Work.RenderStyle.ColorTable = Nothing
        Me.GunaCM_Work.RenderStyle.RoundedEdges = True
        Me.GunaCM_Work.RenderStyle.SelectionArrowColor = System.Drawing.Color.White
        Me.GunaCM_Work.RenderStyle.SelectionBackColor = System.Drawing.Color.Thistle
        Me.GunaCM_Work.RenderStyle.SelectionForeColor = System.Drawing.Color.DarkSlateGray
        Me.GunaCM_Work.RenderStyle.SeparatorColor = System.Drawing.Color.Gainsboro
        Me.GunaCM_Work.RenderStyle.TextRenderingHint = Guna.UI.WinForms.DrawingTextRenderingHint.ClearTypeGridFit
        Me.GunaCM_Work.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GunaCM_Work.Size = New System.Drawing.Size(178, 56)
        '
        'tsmDepartments
        '
        Me.tsmDepartments.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmDepartments.Name = "tsmDepartments"
        Me.tsmDepartments.Size = New System.Drawing.Size(177, 26)
        Me.tsmDepartments.Text = "الدوائر الحكومية"
        '
        'tsmDepartment_Work
        '
        Me.tsmDepartment_Work.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmDepartment_Work.Name = "tsmDepartment_Work"
        Me.tsmDepartment_Work.Size = New System.Drawing.Size(177, 26)
        Me.tsmDepartment_Work.Text = "الإجراءات الحكومية"
        '
        'GunaElipsePanel7
        '
        Me.GunaElipsePanel7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaElipsePanel7.BackColor = System.Drawing.Color.Transparent
        Me.GunaElipsePanel7.BaseColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.GunaElipsePanel7.Controls.Add(Me.TableLayoutPanel24)
        Me.GunaElipsePanel7.Controls.Add(Me.CPB_W_Warning)
        Me.GunaElipsePanel7.Controls.Add(Me.TableLayoutPanel12)
        Me.GunaElipsePanel7.Controls.Add(Me.TableLayoutPanel23)
        Me.GunaElipsePanel7.Controls.Add(Me.CPB_W_Bond)
        Me.GunaElipsePanel7.Controls.Add(Me.CPB_W_Consult)
        Me.GunaElipsePanel7.Controls.Add(Me.TableLayoutPanel21)
        Me.GunaElipsePanel7.Controls.Add(Me.TableLayoutPanel11)
        Me.GunaElipsePanel7.Controls.Add(Me.TableLayoutPanel9)
        Me.GunaElipsePanel7.Controls.Add(Me.CPB_W_Request)
        Me.GunaElipsePanel7.Controls.Add(Me.CPB_W_Meeting)
        Me.GunaElipsePanel7.Controls.Add(Me.TableLayoutPanel10)
        Me.GunaElipsePanel7.Controls.Add(Me.TableLayoutPanel8)
        Me.GunaElipsePanel7.Controls.Add(Me.CPB_W_LawTable)
        Me.GunaElipsePanel7.Controls.Add(Me.CPB_W_Contract)
        Me.GunaElipsePanel7.Controls.Add(Me.Guna2PictureBox2)
        Me.GunaElipsePanel7.Controls.Add(Me.CPB_W_Warrent)
        Me.GunaElipsePanel7.Controls.Add(Me.TableLayoutPanel7)
        Me.GunaElipsePanel7.Controls.Add(Me.btn_Works_Work_Search_open)
        Me.GunaElipsePanel7.Location = New System.Drawing.Point(3, 42)
        Me.GunaElipsePanel7.Name = "GunaElipsePanel7"
        Me.GunaElipsePanel7.Size = New System.Drawing.Size(858, 171)
        Me.GunaElipsePanel7.TabIndex = 12
        '
        'TableLayoutPanel24
        '
        Me.TableLayoutPanel24.ColumnCount = 1
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel24.Controls.Add(Me.lbl_W_Warning, 0, 0)
        Me.TableLayoutPanel24.Controls.Add(Me.GunaLabel63, 0, 1)
        Me.TableLayoutPanel24.Location = New System.Drawing.Point(186, 6)
        Me.TableLayoutPanel24.Name = "TableLayoutPanel24"
        Me.TableLayoutPanel24.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel24.RowCount = 2
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel24.Size = New System.Drawing.Size(95, 62)
        Me.TableLayoutPanel24.TabIndex = 23
        '
        'lbl_W_Warning
        '
        Me.lbl_W_Warning.AutoSize = True
        Me.lbl_W_Warning.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_W_Warning.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_W_Warning.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_W_Warning.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_W_Warning.Location = New System.Drawing.Point(3, 0)
        Me.lbl_W_Warning.Name = "lbl_W_Warning"
        Me.lbl_W_Warning.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_W_Warning.Size = New System.Drawing.Size(89, 34)
        Me.lbl_W_Warning.TabIndex = 3
        Me.lbl_W_Warning.Text = "0"
        Me.lbl_W_Warning.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GunaLabel63
        '
        Me.GunaLabel63.AutoSize = True
        Me.GunaLabel63.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel63.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel63.ForeColor = System.Drawing.Color.White
        Me.GunaLabel63.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel63.Name = "GunaLabel63"
        Me.GunaLabel63.Size = New System.Drawing.Size(89, 28)
        Me.GunaLabel63.TabIndex = 11
        Me.GunaLabel63.Text = "إنذارات"
        Me.GunaLabel63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CPB_W_Warning
        '
        Me.CPB_W_Warning.Animated = True
        Me.CPB_W_Warning.AnimationSpeed = 0.4!
        Me.CPB_W_Warning.FillColor = System.Drawing.Color.SeaShell
        Me.CPB_W_Warning.FillThickness = 6
        Me.CPB_W_Warning.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.CPB_W_Warning.ForeColor = System.Drawing.Color.White
        Me.CPB_W_Warning.Location = New System.Drawing.Point(284, 13)
        Me.CPB_W_Warning.Name = "CPB_W_Warning"
        Me.CPB_W_Warning.ProgressColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.CPB_W_Warning.ProgressColor2 = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.CPB_W_Warning.ProgressEndCap = System.Drawing.Drawing2D.LineCap.RoundAnchor
        Me.CPB_W_Warning.ProgressThickness = 6
        Me.CPB_W_Warning.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CPB_W_Warning.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.CPB_W_Warning.ShadowDecoration.Parent = Me.CPB_W_Warning
        Me.CPB_W_Warning.ShowPercentage = True
        Me.CPB_W_Warning.Size = New System.Drawing.Size(58, 55)
        Me.CPB_W_Warning.TabIndex = 22
        Me.CPB_W_Warning.Value = 30
        '
        'TableLayoutPanel12
        '
        Me.TableLayoutPanel12.ColumnCount = 1
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel12.Controls.Add(Me.lbl_W_Consult, 0, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.GunaLabel18, 0, 1)
        Me.TableLayoutPanel12.Location = New System.Drawing.Point(179, 81)
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        Me.TableLayoutPanel12.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel12.RowCount = 2
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel12.Size = New System.Drawing.Size(95, 62)
        Me.TableLayoutPanel12.TabIndex = 19
        '
        'lbl_W_Consult
        '
        Me.lbl_W_Consult.AutoSize = True
        Me.lbl_W_Consult.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_W_Consult.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_W_Consult.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_W_Consult.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_W_Consult.Location = New System.Drawing.Point(3, 0)
        Me.lbl_W_Consult.Name = "lbl_W_Consult"
        Me.lbl_W_Consult.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_W_Consult.Size = New System.Drawing.Size(89, 34)
        Me.lbl_W_Consult.TabIndex = 3
        Me.lbl_W_Consult.Text = "0"
        Me.lbl_W_Consult.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GunaLabel18
        '
        Me.GunaLabel18.AutoSize = True
        Me.GunaLabel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel18.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel18.ForeColor = System.Drawing.Color.White
        Me.GunaLabel18.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel18.Name = "GunaLabel18"
        Me.GunaLabel18.Size = New System.Drawing.Size(89, 28)
        Me.GunaLabel18.TabIndex = 13
        Me.GunaLabel18.Tag = ""
        Me.GunaLabel18.Text = "إستشارات"
        Me.GunaLabel18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel23
        '
        Me.TableLayoutPanel23.ColumnCount = 1
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel23.Controls.Add(Me.lbl_W_Bond, 0, 0)
        Me.TableLayoutPanel23.Controls.Add(Me.GunaLabel61, 0, 1)
        Me.TableLayoutPanel23.Location = New System.Drawing.Point(3, 6)
        Me.TableLayoutPanel23.Name = "TableLayoutPanel23"
        Me.TableLayoutPanel23.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel23.RowCount = 2
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel23.Size = New System.Drawing.Size(95, 62)
        Me.TableLayoutPanel23.TabIndex = 23
        '
        'lbl_W_Bond
        '
        Me.lbl_W_Bond.AutoSize = True
        Me.lbl_W_Bond.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_W_Bond.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_W_Bond.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_W_Bond.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_W_Bond.Location = New System.Drawing.Point(3, 0)
        Me.lbl_W_Bond.Name = "lbl_W_Bond"
        Me.lbl_W_Bond.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_W_Bond.Size = New System.Drawing.Size(89, 34)
        Me.lbl_W_Bond.TabIndex = 3
        Me.lbl_W_Bond.Text = "0"
        Me.lbl_W_Bond.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GunaLabel61
        '
        Me.GunaLabel61.AutoSize = True
        Me.GunaLabel61.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel61.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel61.ForeColor = System.Drawing.Color.White
        Me.GunaLabel61.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel61.Name = "GunaLabel61"
        Me.GunaLabel61.Size = New System.Drawing.Size(89, 28)
        Me.GunaLabel61.TabIndex = 11
        Me.GunaLabel61.Text = "سندات"
        Me.GunaLabel61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CPB_W_Bond
        '
        Me.CPB_W_Bond.Animated = True
        Me.CPB_W_Bond.AnimationSpeed = 0.3!
        Me.CPB_W_Bond.FillColor = System.Drawing.Color.SeaShell
        Me.CPB_W_Bond.FillThickness = 6
        Me.CPB_W_Bond.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.CPB_W_Bond.ForeColor = System.Drawing.Color.White
        Me.CPB_W_Bond.Location = New System.Drawing.Point(113, 13)
        Me.CPB_W_Bond.Name = "CPB_W_Bond"
        Me.CPB_W_Bond.ProgressColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.CPB_W_Bond.ProgressColor2 = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.CPB_W_Bond.ProgressEndCap = System.Drawing.Drawing2D.LineCap.Square
        Me.CPB_W_Bond.ProgressThickness = 6
        Me.CPB_W_Bond.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CPB_W_Bond.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.CPB_W_Bond.ShadowDecoration.Parent = Me.CPB_W_Bond
        Me.CPB_W_Bond.ShowPercentage = True
        Me.CPB_W_Bond.Size = New System.Drawing.Size(58, 55)
        Me.CPB_W_Bond.TabIndex = 22
        Me.CPB_W_Bond.Value = 30
        '
        'CPB_W_Consult
        '
        Me.CPB_W_Consult.Animated = True
        Me.CPB_W_Consult.Backwards = True
        Me.CPB_W_Consult.FillColor = System.Drawing.Color.SeaShell
        Me.CPB_W_Consult.FillThickness = 6
        Me.CPB_W_Consult.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.CPB_W_Consult.ForeColor = System.Drawing.Color.White
        Me.CPB_W_Consult.Location = New System.Drawing.Point(284, 88)
        Me.CPB_W_Consult.Name = "CPB_W_Consult"
        Me.CPB_W_Consult.ProgressColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.CPB_W_Consult.ProgressColor2 = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.CPB_W_Consult.ProgressEndCap = System.Drawing.Drawing2D.LineCap.SquareAnchor
        Me.CPB_W_Consult.ProgressThickness = 6
        Me.CPB_W_Consult.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CPB_W_Consult.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.CPB_W_Consult.ShadowDecoration.Parent = Me.CPB_W_Consult
        Me.CPB_W_Consult.ShowPercentage = True
        Me.CPB_W_Consult.Size = New System.Drawing.Size(58, 55)
        Me.CPB_W_Consult.TabIndex = 7
        Me.CPB_W_Consult.Value = 44
        '
        'TableLayoutPanel21
        '
        Me.TableLayoutPanel21.ColumnCount = 1
        Me.TableLayoutPanel21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel21.Controls.Add(Me.lbl_W_Request, 0, 0)
        Me.TableLayoutPanel21.Controls.Add(Me.GunaLabel57, 0, 1)
        Me.TableLayoutPanel21.Location = New System.Drawing.Point(352, 81)
        Me.TableLayoutPanel21.Name = "TableLayoutPanel21"
        Me.TableLayoutPanel21.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel21.RowCount = 2
        Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel21.Size = New System.Drawing.Size(95, 62)
        Me.TableLayoutPanel21.TabIndex = 21
        '
        'lbl_W_Request
        '
        Me.lbl_W_Request.AutoSize = True
        Me.lbl_W_Request.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_W_Request.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_W_Request.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_W_Request.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_W_Request.Location = New System.Drawing.Point(3, 0)
        Me.lbl_W_Request.Name = "lbl_W_Request"
        Me.lbl_W_Request.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_W_Request.Size = New System.Drawing.Size(89, 34)
        Me.lbl_W_Request.TabIndex = 3
        Me.lbl_W_Request.Text = "0"
        Me.lbl_W_Request.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GunaLabel57
        '
        Me.GunaLabel57.AutoSize = True
        Me.GunaLabel57.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel57.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel57.ForeColor = System.Drawing.Color.White
        Me.GunaLabel57.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel57.Name = "GunaLabel57"
        Me.GunaLabel57.Size = New System.Drawing.Size(89, 28)
        Me.GunaLabel57.TabIndex = 11
        Me.GunaLabel57.Text = "طلبات"
        Me.GunaLabel57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.ColumnCount = 1
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel11.Controls.Add(Me.lbl_W_Warrent, 0, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.GunaLabel16, 0, 1)
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(355, 6)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel11.RowCount = 2
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(95, 62)
        Me.TableLayoutPanel11.TabIndex = 18
        '
        'lbl_W_Warrent
        '
        Me.lbl_W_Warrent.AutoSize = True
        Me.lbl_W_Warrent.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_W_Warrent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_W_Warrent.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_W_Warrent.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_W_Warrent.Location = New System.Drawing.Point(3, 0)
        Me.lbl_W_Warrent.Name = "lbl_W_Warrent"
        Me.lbl_W_Warrent.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_W_Warrent.Size = New System.Drawing.Size(89, 34)
        Me.lbl_W_Warrent.TabIndex = 3
        Me.lbl_W_Warrent.Text = "0"
        Me.lbl_W_Warrent.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GunaLabel16
        '
        Me.GunaLabel16.AutoSize = True
        Me.GunaLabel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel16.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel16.ForeColor = System.Drawing.Color.White
        Me.GunaLabel16.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel16.Name = "GunaLabel16"
        Me.GunaLabel16.Size = New System.Drawing.Size(89, 28)
        Me.GunaLabel16.TabIndex = 11
        Me.GunaLabel16.Text = "وكالات"
        Me.GunaLabel16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.ColumnCount = 1
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.lbl_W_Meeting, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.GunaLabel19, 0, 1)
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(6, 81)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel9.RowCount = 2
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(95, 62)
        Me.TableLayoutPanel9.TabIndex = 16
        '
        'lbl_W_Meeting
        '
        Me.lbl_W_Meeting.AutoSize = True
        Me.lbl_W_Meeting.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_W_Meeting.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_W_Meeting.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_W_Meeting.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_W_Meeting.Location = New System.Drawing.Point(3, 0)
        Me.lbl_W_Meeting.Name = "lbl_W_Meeting"
        Me.lbl_W_Meeting.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_W_Meeting.Size = New System.Drawing.Size(89, 34)
        Me.lbl_W_Meeting.TabIndex = 3
        Me.lbl_W_Meeting.Text = "0"
        Me.lbl_W_Meeting.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GunaLabel19
        '
        Me.GunaLabel19.AutoSize = True
        Me.GunaLabel19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel19.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel19.ForeColor = System.Drawing.Color.White
        Me.GunaLabel19.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel19.Name = "GunaLabel19"
        Me.GunaLabel19.Size = New System.Drawing.Size(89, 28)
        Me.GunaLabel19.TabIndex = 14
        Me.GunaLabel19.Text = "مقابلات"
        Me.GunaLabel19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CPB_W_Request
        '
        Me.CPB_W_Request.Animated = True
        Me.CPB_W_Request.AnimationSpeed = 0.5!
        Me.CPB_W_Request.Backwards = True
        Me.CPB_W_Request.FillColor = System.Drawing.Color.SeaShell
        Me.CPB_W_Request.FillThickness = 6
        Me.CPB_W_Request.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.CPB_W_Request.ForeColor = System.Drawing.Color.White
        Me.CPB_W_Request.Location = New System.Drawing.Point(457, 88)
        Me.CPB_W_Request.Name = "CPB_W_Request"
        Me.CPB_W_Request.ProgressColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.CPB_W_Request.ProgressColor2 = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.CPB_W_Request.ProgressEndCap = System.Drawing.Drawing2D.LineCap.ArrowAnchor
        Me.CPB_W_Request.ProgressThickness = 6
        Me.CPB_W_Request.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CPB_W_Request.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.CPB_W_Request.ShadowDecoration.Parent = Me.CPB_W_Request
        Me.CPB_W_Request.ShowPercentage = True
        Me.CPB_W_Request.Size = New System.Drawing.Size(58, 55)
        Me.CPB_W_Request.TabIndex = 20
        Me.CPB_W_Request.Value = 30
        '
        'CPB_W_Meeting
        '
        Me.CPB_W_Meeting.Animated = True
        Me.CPB_W_Meeting.AnimationSpeed = 0.7!
        Me.CPB_W_Meeting.Backwards = True
        Me.CPB_W_Meeting.FillColor = System.Drawing.Color.SeaShell
        Me.CPB_W_Meeting.FillThickness = 6
        Me.CPB_W_Meeting.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.CPB_W_Meeting.ForeColor = System.Drawing.Color.White
        Me.CPB_W_Meeting.Location = New System.Drawing.Point(111, 88)
        Me.CPB_W_Meeting.Name = "CPB_W_Meeting"
        Me.CPB_W_Meeting.ProgressColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.CPB_W_Meeting.ProgressColor2 = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.CPB_W_Meeting.ProgressEndCap = System.Drawing.Drawing2D.LineCap.DiamondAnchor
        Me.CPB_W_Meeting.ProgressThickness = 6
        Me.CPB_W_Meeting.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CPB_W_Meeting.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.CPB_W_Meeting.ShadowDecoration.Parent = Me.CPB_W_Meeting
        Me.CPB_W_Meeting.ShowPercentage = True
        Me.CPB_W_Meeting.Size = New System.Drawing.Size(58, 55)
        Me.CPB_W_Meeting.TabIndex = 9
        Me.CPB_W_Meeting.Value = 21
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.ColumnCount = 1
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel10.Controls.Add(Me.lbl_W_LawTable, 0, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.GunaLabel17, 0, 1)
        Me.TableLayoutPanel10.Location = New System.Drawing.Point(525, 81)
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel10.RowCount = 2
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(95, 62)
        Me.TableLayoutPanel10.TabIndex = 17
        '
        'lbl_W_LawTable
        '
        Me.lbl_W_LawTable.AutoSize = True
        Me.lbl_W_LawTable.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_W_LawTable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_W_LawTable.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_W_LawTable.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_W_LawTable.Location = New System.Drawing.Point(3, 0)
        Me.lbl_W_LawTable.Name = "lbl_W_LawTable"
        Me.lbl_W_LawTable.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_W_LawTable.Size = New System.Drawing.Size(89, 34)
        Me.lbl_W_LawTable.TabIndex = 3
        Me.lbl_W_LawTable.Text = "0"
        Me.lbl_W_LawTable.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GunaLabel17
        '
        Me.GunaLabel17.AutoSize = True
        Me.GunaLabel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel17.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel17.ForeColor = System.Drawing.Color.White
        Me.GunaLabel17.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel17.Name = "GunaLabel17"
        Me.GunaLabel17.Size = New System.Drawing.Size(89, 28)
        Me.GunaLabel17.TabIndex = 12
        Me.GunaLabel17.Text = "لوائح"
        Me.GunaLabel17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 1
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.lbl_W_Contract, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.GunaLabel15, 0, 1)
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(528, 6)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel8.RowCount = 2
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(95, 62)
        Me.TableLayoutPanel8.TabIndex = 15
        '
        'lbl_W_Contract
        '
        Me.lbl_W_Contract.AutoSize = True
        Me.lbl_W_Contract.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_W_Contract.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_W_Contract.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_W_Contract.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_W_Contract.Location = New System.Drawing.Point(3, 0)
        Me.lbl_W_Contract.Name = "lbl_W_Contract"
        Me.lbl_W_Contract.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_W_Contract.Size = New System.Drawing.Size(89, 34)
        Me.lbl_W_Contract.TabIndex = 3
        Me.lbl_W_Contract.Text = "0"
        Me.lbl_W_Contract.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GunaLabel15
        '
        Me.GunaLabel15.AutoSize = True
        Me.GunaLabel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel15.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel15.ForeColor = System.Drawing.Color.White
        Me.GunaLabel15.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel15.Name = "GunaLabel15"
        Me.GunaLabel15.Size = New System.Drawing.Size(89, 28)
        Me.GunaLabel15.TabIndex = 10
        Me.GunaLabel15.Text = "إتفاقيات"
        Me.GunaLabel15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CPB_W_LawTable
        '
        Me.CPB_W_LawTable.Animated = True
        Me.CPB_W_LawTable.AnimationSpeed = 0.4!
        Me.CPB_W_LawTable.Backwards = True
        Me.CPB_W_LawTable.FillColor = System.Drawing.Color.SeaShell
        Me.CPB_W_LawTable.FillThickness = 6
        Me.CPB_W_LawTable.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.CPB_W_LawTable.ForeColor = System.Drawing.Color.White
        Me.CPB_W_LawTable.Location = New System.Drawing.Point(630, 88)
        Me.CPB_W_LawTable.Name = "CPB_W_LawTable"
        Me.CPB_W_LawTable.ProgressColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.CPB_W_LawTable.ProgressColor2 = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.CPB_W_LawTable.ProgressEndCap = System.Drawing.Drawing2D.LineCap.Triangle
        Me.CPB_W_LawTable.ProgressThickness = 6
        Me.CPB_W_LawTable.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CPB_W_LawTable.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.CPB_W_LawTable.ShadowDecoration.Parent = Me.CPB_W_LawTable
        Me.CPB_W_LawTable.ShowPercentage = True
        Me.CPB_W_LawTable.Size = New System.Drawing.Size(58, 55)
        Me.CPB_W_LawTable.TabIndex = 8
        Me.CPB_W_LawTable.Value = 15
        '
        'CPB_W_Contract
        '
        Me.CPB_W_Contract.Animated = True
        Me.CPB_W_Contract.FillColor = System.Drawing.Color.SeaShell
        Me.CPB_W_Contract.FillThickness = 6
        Me.CPB_W_Contract.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.CPB_W_Contract.ForeColor = System.Drawing.Color.White
        Me.CPB_W_Contract.Location = New System.Drawing.Point(630, 13)
        Me.CPB_W_Contract.Name = "CPB_W_Contract"
        Me.CPB_W_Contract.ProgressColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.CPB_W_Contract.ProgressColor2 = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.CPB_W_Contract.ProgressEndCap = System.Drawing.Drawing2D.LineCap.Round
        Me.CPB_W_Contract.ProgressThickness = 6
        Me.CPB_W_Contract.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CPB_W_Contract.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.CPB_W_Contract.ShadowDecoration.Parent = Me.CPB_W_Contract
        Me.CPB_W_Contract.ShowPercentage = True
        Me.CPB_W_Contract.Size = New System.Drawing.Size(58, 55)
        Me.CPB_W_Contract.TabIndex = 8
        Me.CPB_W_Contract.Value = 34
        '
        'Guna2PictureBox2
        '
        Me.Guna2PictureBox2.Location = New System.Drawing.Point(783, 7)
        Me.Guna2PictureBox2.Name = "Guna2PictureBox2"
        Me.Guna2PictureBox2.ShadowDecoration.Parent = Me.Guna2PictureBox2
        Me.Guna2PictureBox2.Size = New System.Drawing.Size(64, 66)
        Me.Guna2PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Guna2PictureBox2.TabIndex = 5
        Me.Guna2PictureBox2.TabStop = False
        '
        'CPB_W_Warrent
        '
        Me.CPB_W_Warrent.Animated = True
        Me.CPB_W_Warrent.AnimationSpeed = 0.5!
        Me.CPB_W_Warrent.FillColor = System.Drawing.Color.SeaShell
        Me.CPB_W_Warrent.FillThickness = 6
        Me.CPB_W_Warrent.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.CPB_W_Warrent.ForeColor = System.Drawing.Color.White
        Me.CPB_W_Warrent.Location = New System.Drawing.Point(457, 13)
        Me.CPB_W_Warrent.Name = "CPB_W_Warrent"
        Me.CPB_W_Warrent.ProgressColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.CPB_W_Warrent.ProgressColor2 = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.CPB_W_Warrent.ProgressEndCap = System.Drawing.Drawing2D.LineCap.SquareAnchor
        Me.CPB_W_Warrent.ProgressThickness = 6
        Me.CPB_W_Warrent.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CPB_W_Warrent.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.CPB_W_Warrent.ShadowDecoration.Parent = Me.CPB_W_Warrent
        Me.CPB_W_Warrent.ShowPercentage = True
        Me.CPB_W_Warrent.Size = New System.Drawing.Size(58, 55)
        Me.CPB_W_Warrent.TabIndex = 6
        Me.CPB_W_Warrent.Value = 30
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 1
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.lbl_W_Total, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.GunaLabel14, 0, 1)
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(717, 81)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel7.RowCount = 2
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(130, 62)
        Me.TableLayoutPanel7.TabIndex = 4
        '
        'lbl_W_Total
        '
        Me.lbl_W_Total.AutoSize = True
        Me.lbl_W_Total.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_W_Total.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_W_Total.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_W_Total.Location = New System.Drawing.Point(3, 0)
        Me.lbl_W_Total.Name = "lbl_W_Total"
        Me.lbl_W_Total.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_W_Total.Size = New System.Drawing.Size(124, 34)
        Me.lbl_W_Total.TabIndex = 3
        Me.lbl_W_Total.Text = "0"
        Me.lbl_W_Total.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GunaLabel14
        '
        Me.GunaLabel14.AutoSize = True
        Me.GunaLabel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel14.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GunaLabel14.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GunaLabel14.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel14.Name = "GunaLabel14"
        Me.GunaLabel14.Size = New System.Drawing.Size(124, 28)
        Me.GunaLabel14.TabIndex = 2
        Me.GunaLabel14.Text = "اعمال محاماة"
        Me.GunaLabel14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_Works_Work_Search_open
        '
        Me.btn_Works_Work_Search_open.AnimationHoverSpeed = 0.07!
        Me.btn_Works_Work_Search_open.AnimationSpeed = 0.03!
        Me.btn_Works_Work_Search_open.BaseColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.btn_Works_Work_Search_open.BorderColor = System.Drawing.Color.Black
        Me.btn_Works_Work_Search_open.CheckedBaseColor = System.Drawing.Color.Gray
        Me.btn_Works_Work_Search_open.CheckedBorderColor = System.Drawing.Color.Black
        Me.btn_Works_Work_Search_open.CheckedForeColor = System.Drawing.Color.White
        Me.btn_Works_Work_Search_open.CheckedImage = Nothing
        Me.btn_Works_Work_Search_open.CheckedLineColor = System.Drawing.Color.DimGray
        Me.btn_Works_Work_Search_open.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btn_Works_Work_Search_open.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btn_Works_Work_Search_open.FocusedColor = System.Drawing.Color.Empty
        Me.btn_Works_Work_Search_open.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Works_Work_Search_open.ForeColor = System.Drawing.Color.White
        Me.btn_Works_Work_Search_open.Image = Nothing
        Me.btn_Works_Work_Search_open.ImageAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.btn_Works_Work_Search_open.ImageSize = New System.Drawing.Size(22, 22)
        Me.btn_Works_Work_Search_open.LineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btn_Works_Work_Search_open.Location = New System.Drawing.Point(0, 149)
        Me.btn_Works_Work_Search_open.Name = "btn_Works_Work_Search_open"
        Me.btn_Works_Work_Search_open.OnHoverBaseColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn_Works_Work_Search_open.OnHoverBorderColor = System.Drawing.Color.Black
        Me.btn_Works_Work_Search_open.OnHoverForeColor = System.Drawing.Color.White
        Me.btn_Works_Work_Search_open.OnHoverImage = Nothing
        Me.btn_Works_Work_Search_open.OnHoverLineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btn_Works_Work_Search_open.OnPressedColor = System.Drawing.Color.Black
        Me.btn_Works_Work_Search_open.Size = New System.Drawing.Size(858, 22)
        Me.btn_Works_Work_Search_open.TabIndex = 0
        Me.btn_Works_Work_Search_open.Text = "بحث"
        Me.btn_Works_Work_Search_open.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GunaLabel33
        '
        Me.GunaLabel33.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaLabel33.AutoSize = True
        Me.GunaLabel33.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel33.ForeColor = System.Drawing.Color.Teal
        Me.GunaLabel33.Location = New System.Drawing.Point(734, 9)
        Me.GunaLabel33.Name = "GunaLabel33"
        Me.GunaLabel33.Size = New System.Drawing.Size(126, 25)
        Me.GunaLabel33.TabIndex = 25
        Me.GunaLabel33.Text = "أعمال المحاماة"
        '
        'cboDashBoard_Work_Yers
        '
        Me.cboDashBoard_Work_Yers.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboDashBoard_Work_Yers.DataSource = Nothing
        Me.cboDashBoard_Work_Yers.DisplayMember = Nothing
        Me.cboDashBoard_Work_Yers.dtmNewspaperReportDateFrom = Nothing
        Me.cboDashBoard_Work_Yers.dtmNewsPaperReportDateTo = Nothing
        Me.cboDashBoard_Work_Yers.EnableSearch = False
        Me.cboDashBoard_Work_Yers.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cboDashBoard_Work_Yers.intAccountType = Nothing
        Me.cboDashBoard_Work_Yers.intAssessmentCategoryId = Nothing
        Me.cboDashBoard_Work_Yers.intCaseID = Nothing
        Me.cboDashBoard_Work_Yers.intCourtId = Nothing
        Me.cboDashBoard_Work_Yers.intCourtJudgmentType = Nothing
        Me.cboDashBoard_Work_Yers.intCourtLocation = CType(-1, Long)
        Me.cboDashBoard_Work_Yers.intCourtType = Nothing
        Me.cboDashBoard_Work_Yers.intCourtTypeCode = Nothing
        Me.cboDashBoard_Work_Yers.intDepartmentCode = Nothing
        Me.cboDashBoard_Work_Yers.intDocumentTypeCode = Nothing
        Me.cboDashBoard_Work_Yers.intEventStatusCode = CType(0, Long)
        Me.cboDashBoard_Work_Yers.IntExcePartyTypCode = CType(-1, Long)
        Me.cboDashBoard_Work_Yers.intIsWork = Nothing
        Me.cboDashBoard_Work_Yers.intNewsPaperReportClosed = Nothing
        Me.cboDashBoard_Work_Yers.intNpDocumentCategoryCode = Nothing
        Me.cboDashBoard_Work_Yers.intParaFirst = Nothing
        Me.cboDashBoard_Work_Yers.IntPartyCode = CType(-1, Long)
        Me.cboDashBoard_Work_Yers.IntPartyTypCode = CType(-1, Long)
        Me.cboDashBoard_Work_Yers.intPetitionTemplete = Nothing
        Me.cboDashBoard_Work_Yers.intPropertyTypeCode = Nothing
        Me.cboDashBoard_Work_Yers.intRegBook = CType(0, Long)
        Me.cboDashBoard_Work_Yers.KeepYellowIfReadOnly = False
        Me.cboDashBoard_Work_Yers.Location = New System.Drawing.Point(469, 7)
        Me.cboDashBoard_Work_Yers.LookupType = NorreNor.ctrComboBox.LookupEnum.DashBoardYearsOnly_Work
        Me.cboDashBoard_Work_Yers.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboDashBoard_Work_Yers.Name = "cboDashBoard_Work_Yers"
        Me.cboDashBoard_Work_Yers.Required = False
        Me.cboDashBoard_Work_Yers.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboDashBoard_Work_Yers.SelectedText = ""
        Me.cboDashBoard_Work_Yers.SelectedValue = Nothing
        Me.cboDashBoard_Work_Yers.Size = New System.Drawing.Size(147, 31)
        Me.cboDashBoard_Work_Yers.TabIndex = 41
        Me.cboDashBoard_Work_Yers.ValueMember = Nothing
        Me.tbWork.Controls.Add(Me.BunifuCards7)
        Me.tbWork.Controls.Add(Me.BunifuCards17)
        Me.tbWork.Controls.Add(Me.BunifuCards4)
        '
        'BunifuCards18
        '
        Me.BunifuCards18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BunifuCards18.BackColor = System.Drawing.Color.White
        Me.BunifuCards18.BorderRadius = 5
        Me.BunifuCards18.BottomSahddow = False
        Me.BunifuCards18.color = System.Drawing.Color.White
        Me.BunifuCards18.LeftSahddow = False
        Me.BunifuCards18.Location = New System.Drawing.Point(398, 206)
        Me.BunifuCards18.Name = "BunifuCards18"
        Me.BunifuCards18.RightSahddow = False
        Me.BunifuCards18.ShadowDepth = 20
        Me.BunifuCards18.Size = New System.Drawing.Size(826, 185)
        Me.BunifuCards18.TabIndex = 36
        '
        'BunifuCards8
        '
        Me.BunifuCards8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BunifuCards8.BackColor = System.Drawing.Color.White
        Me.BunifuCards8.BorderRadius = 5
        Me.BunifuCards8.BottomSahddow = False
        Me.BunifuCards8.color = System.Drawing.Color.DodgerBlue
        Me.BunifuCards8.Controls.Add(Me.FLP_Party_Last)
        Me.BunifuCards8.Controls.Add(Me.GunaLabel55)
        Me.BunifuCards8.LeftSahddow = False
        Me.BunifuCards8.Location = New System.Drawing.Point(401, 397)
        Me.BunifuCards8.Name = "BunifuCards8"
        Me.BunifuCards8.RightSahddow = False
        Me.BunifuCards8.ShadowDepth = 20
        Me.BunifuCards8.Size = New System.Drawing.Size(564, 175)
        Me.BunifuCards8.TabIndex = 35
        '
        'FLP_Party_Last
        '
        Me.FLP_Party_Last.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FLP_Party_Last.AutoScroll = True
        Me.FLP_Party_Last.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FLP_Party_Last.Location = New System.Drawing.Point(9, 37)
        Me.FLP_Party_Last.Name = "FLP_Party_Last"
        Me.FLP_Party_Last.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FLP_Party_Last.Size = New System.Drawing.Size(550, 136)
        Me.FLP_Party_Last.TabIndex = 31
        Me.FLP_Party_Last.WrapContents = False
        '
        'GunaLabel55
        '
        Me.GunaLabel55.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaLabel55.AutoSize = True
        Me.GunaLabel55.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel55.ForeColor = System.Drawing.Color.Teal
        Me.GunaLabel55.Location = New System.Drawing.Point(369, 10)
        Me.GunaLabel55.Name = "GunaLabel55"
        Me.GunaLabel55.Size = New System.Drawing.Size(188, 23)
        Me.GunaLabel55.TabIndex = 27
        Me.GunaLabel55.Text = "أخر عشرة أفراد تم أضافتهم"
        '
        'BunifuCards6
        '
        Me.BunifuCards6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BunifuCards6.BackColor = System.Drawing.Color.White
        Me.BunifuCards6.BorderRadius = 5
        Me.BunifuCards6.BottomSahddow = False
        Me.BunifuCards6.color = System.Drawing.Color.MediumSeaGreen
        Me.BunifuCards6.Controls.Add(Me.GunaLabel52)
        Me.BunifuCards6.Controls.Add(Me.GunaElipsePanel8)
        Me.BunifuCards6.Controls.Add(Me.GIB_Party_Company_Setting)
        Me.BunifuCards6.LeftSahddow = False
        Me.BunifuCards6.Location = New System.Drawing.Point(972, 397)
        Me.BunifuCards6.Name = "BunifuCards6"
        Me.BunifuCards6.RightSahddow = False
        Me.BunifuCards6.ShadowDepth = 20
        Me.BunifuCards6.Size = New System.Drawing.Size(257, 179)
        Me.BunifuCards6.TabIndex = 34
        '
        'GunaLabel52
        '
        Me.GunaLabel52.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaLabel52.AutoSize = True
        Me.GunaLabel52.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel52.ForeColor = System.Drawing.Color.Teal
        Me.GunaLabel52.Location = New System.Drawing.Point(107, 9)
        Me.GunaLabel52.Name = "GunaLabel52"
        Me.GunaLabel52.Size = New System.Drawing.Size(138, 25)
        Me.GunaLabel52.TabIndex = 26
        Me.GunaLabel52.Text = "ملخص الشركات"
        '
        'GunaElipsePanel8
        '
        Me.GunaElipsePanel8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaElipsePanel8.BackColor = System.Drawing.Color.Transparent
        Me.GunaElipsePanel8.BaseColor = System.Drawing.Color.MediumAquamarine
        Me.GunaElipsePanel8.Controls.Add(Me.TableLayoutPanel14)
        Me.GunaElipsePanel8.Controls.Add(Me.Guna2CirclePictureBox6)
        Me.GunaElipsePanel8.Controls.Add(Me.btn_Party_Search_Comp)
        Me.GunaElipsePanel8.Location = New System.Drawing.Point(9, 58)
        Me.GunaElipsePanel8.Name = "GunaElipsePanel8"
        Me.GunaElipsePanel8.Size = New System.Drawing.Size(241, 101)
        Me.GunaElipsePanel8.TabIndex = 27
        '
        'TableLayoutPanel14
        '
        Me.TableLayoutPanel14.ColumnCount = 1
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel14.Controls.Add(Me.lbl_Party_Comapny, 0, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.GunaLabel39, 0, 1)
        Me.TableLayoutPanel14.Location = New System.Drawing.Point(82, 17)
        Me.TableLayoutPanel14.Name = "TableLayoutPanel14"
        Me.TableLayoutPanel14.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel14.RowCount = 2
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel14.Size = New System.Drawing.Size(155, 62)
        Me.TableLayoutPanel14.TabIndex = 4
        '
        'lbl_Party_Comapny
        '
        Me.lbl_Party_Comapny.AutoSize = True
        Me.lbl_Party_Comapny.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Party_Comapny.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Party_Comapny.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_Party_Comapny.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Party_Comapny.Name = "lbl_Party_Comapny"
        Me.lbl_Party_Comapny.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Party_Comapny.Size = New System.Drawing.Size(149, 34)
        Me.lbl_Party_Comapny.TabIndex = 3
        Me.lbl_Party_Comapny.Text = "0"
        Me.lbl_Party_Comapny.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GunaLabel39
        '
        Me.GunaLabel39.AutoSize = True
        Me.GunaLabel39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel39.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GunaLabel39.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GunaLabel39.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel39.Name = "GunaLabel39"
        Me.GunaLabel39.Size = New System.Drawing.Size(149, 28)
        Me.GunaLabel39.TabIndex = 2
        Me.GunaLabel39.Text = "شركات"
        Me.GunaLabel39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Guna2CirclePictureBox6
        '
        Me.Guna2CirclePictureBox6.InitialImage = Nothing
        Me.Guna2CirclePictureBox6.Location = New System.Drawing.Point(12, 9)
        Me.Guna2CirclePictureBox6.Name = "Guna2CirclePictureBox6"
        Me.Guna2CirclePictureBox6.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.Guna2CirclePictureBox6.ShadowDecoration.Parent = Me.Guna2CirclePictureBox6
        Me.Guna2CirclePictureBox6.Size = New System.Drawing.Size(65, 64)
        Me.Guna2CirclePictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Guna2CirclePictureBox6.TabIndex = 1
        Me.Guna2CirclePictureBox6.TabStop = False
        '
        'btn_Party_Search_Comp
        '
        Me.btn_Party_Search_Comp.AnimationHoverSpeed = 0.07!
        Me.btn_Party_Search_Comp.AnimationSpeed = 0.03!
        Me.btn_Party_Search_Comp.BaseColor = System.Drawing.Color.MediumSeaGreen
        Me.btn_Party_Search_Comp.BorderColor = System.Drawing.Color.Black
        Me.btn_Party_Search_Comp.CheckedBaseColor = System.Drawing.Color.Gray
        Me.btn_Party_Search_Comp.CheckedBorderColor = System.Drawing.Color.Black
        Me.btn_Party_Search_Comp.CheckedForeColor = System.Drawing.Color.White
        Me.btn_Party_Search_Comp.CheckedLineColor = System.Drawing.Color.DimGray
        Me.btn_Party_Search_Comp.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btn_Party_Search_Comp.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btn_Party_Search_Comp.FocusedColor = System.Drawing.Color.Empty
        Me.btn_Party_Search_Comp.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Party_Search_Comp.ForeColor = System.Drawing.Color.White
        Me.btn_Party_Search_Comp.ImageAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.btn_Party_Search_Comp.ImageSize = New System.Drawing.Size(22, 22)
        Me.btn_Party_Search_Comp.LineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btn_Party_Search_Comp.Location = New System.Drawing.Point(0, 79)
        Me.btn_Party_Search_Comp.Name = "btn_Party_Search_Comp"
        Me.btn_Party_Search_Comp.OnHoverBaseColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn_Party_Search_Comp.OnHoverBorderColor = System.Drawing.Color.Black
        Me.btn_Party_Search_Comp.OnHoverForeColor = System.Drawing.Color.White
        Me.btn_Party_Search_Comp.OnHoverImage = Nothing
        Me.btn_Party_Search_Comp.OnHoverLineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btn_Party_Search_Comp.OnPressedColor = System.Drawing.Color.Black
        Me.btn_Party_Search_Comp.Size = New System.Drawing.Size(241, 22)
        Me.btn_Party_Search_Comp.TabIndex = 0
        Me.btn_Party_Search_Comp.Text = "اظهر الجميع"
        Me.btn_Party_Search_Comp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GIB_Party_Company_Setting
        '
        Me.GIB_Party_Company_Setting.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GIB_Party_Company_Setting.ContextMenuStrip = Me.GunaCM_Company
        Me.GIB_Party_Company_Setting.DialogResult = System.Windows.Forms.DialogResult.None
        Me.GIB_Party_Company_Setting.ImageSize = New System.Drawing.Size(25, 25)
        Me.GIB_Party_Company_Setting.Location = New System.Drawing.Point(45, 9)
        Me.GIB_Party_Company_Setting.Name = "GIB_Party_Company_Setting"
        Me.GIB_Party_Company_Setting.OnHoverImageOffset = New System.Drawing.Point(0, 0)
        Me.GIB_Party_Company_Setting.Size = New System.Drawing.Size(25, 25)
        Me.GIB_Party_Company_Setting.TabIndex = 28
        '
        'GunaCM_Company
        '
        Me.GunaCM_Company.BackColor = System.Drawing.Color.White
        Me.GunaCM_Company.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaCM_Company.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.GunaCM_Company.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmCompanySe, Me.tsmCompanyEstablish, Me.tsmCompanyStatus})
        Me.GunaCM_Company.Name = "GunaCM_Users"
        Me.GunaCM_Company.RenderStyle.ArrowColor = System.Drawing.Color.Maroon
        Me.GunaCM_Company.RenderStyle.BorderColor = System.Drawing.Color.Gainsboro
        Me.GunaCM_Company.RenderStyle.ColorTable = Nothing
        Me.GunaCM_Company.RenderStyle.RoundedEdges = True
        Me.GunaCM_Company.RenderStyle.SelectionArrowColor = System.Drawing.Color.White
        Me.GunaCM_Company.RenderStyle.SelectionBackColor = System.Drawing.Color.Thistle
        Me.GunaCM_Company.RenderStyle.SelectionForeColor = System.Drawing.Color.DarkSlateGray
        Me.GunaCM_Company.RenderStyle.SeparatorColor = System.Drawing.Color.Gainsboro
        Me.GunaCM_Company.RenderStyle.TextRenderingHint = Guna.UI.WinForms.DrawingTextRenderingHint.SystemDefault
        Me.GunaCM_Company.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GunaCM_Company.Size = New System.Drawing.Size(194, 82)
        '
        'tsmCompanySe
        '
        Me.tsmCompanySe.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmCompanySe.Name = "tsmCompanySe"
        Me.tsmCompanySe.Size = New System.Drawing.Size(193, 26)
        Me.tsmCompanySe.Text = "تعريف صفات الشركات"
        '
        'tsmCompanyEstablish
        '
        Me.tsmCompanyEstablish.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmCompanyEstablish.Name = "tsmCompanyEstablish"
        Me.tsmCompanyEstablish.Size = New System.Drawing.Size(193, 26)
        Me.tsmCompanyEstablish.Text = "تعريف المؤسسات"
        '
        'tsmCompanyStatus
        '
        Me.tsmCompanyStatus.Name = "tsmCompanyStatus"
        Me.tsmCompanyStatus.Size = New System.Drawing.Size(193, 26)
        Me.tsmCompanyStatus.Text = "تعريف حالات الشركة"
        '
        'BunifuCards5
        '
        Me.BunifuCards5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BunifuCards5.BackColor = System.Drawing.Color.White
        Me.BunifuCards5.BorderRadius = 5
        Me.BunifuCards5.BottomSahddow = False
        Me.BunifuCards5.color = System.Drawing.Color.DeepSkyBlue
        Me.BunifuCards5.Controls.Add(Me.GunaLabel34)
        Me.BunifuCards5.Controls.Add(Me.GunaElipsePanel9)
        Me.BunifuCards5.Controls.Add(Me.cboDashBoard_Party_Yers)
        Me.BunifuCards5.LeftSahddow = False
        Me.BunifuCards5.Location = New System.Drawing.Point(398, 3)
        Me.BunifuCards5.Name = "BunifuCards5"
        Me.BunifuCards5.RightSahddow = False
        Me.BunifuCards5.ShadowDepth = 20
        Me.BunifuCards5.Size = New System.Drawing.Size(829, 201)
        Me.BunifuCards5.TabIndex = 33
        '
        'GunaLabel34
        '
        Me.GunaLabel34.AutoSize = True
        Me.GunaLabel34.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel34.ForeColor = System.Drawing.Color.Teal
        Me.GunaLabel34.Location = New System.Drawing.Point(674, 9)
        Me.GunaLabel34.Name = "GunaLabel34"
        Me.GunaLabel34.Size = New System.Drawing.Size(149, 25)
        Me.GunaLabel34.TabIndex = 26
        Me.GunaLabel34.Text = "ملخص المشاركين"
        '
        'GunaElipsePanel9
        '
        Me.GunaElipsePanel9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaElipsePanel9.BackColor = System.Drawing.Color.Transparent
        Me.GunaElipsePanel9.BaseColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.GunaElipsePanel9.Controls.Add(Me.TableLayoutPanel15)
        Me.GunaElipsePanel9.Controls.Add(Me.TableLayoutPanel16)
        Me.GunaElipsePanel9.Controls.Add(Me.CPB_P_Ag_lawyer)
        Me.GunaElipsePanel9.Controls.Add(Me.TableLayoutPanel19)
        Me.GunaElipsePanel9.Controls.Add(Me.TableLayoutPanel17)
        Me.GunaElipsePanel9.Controls.Add(Me.TableLayoutPanel18)
        Me.GunaElipsePanel9.Controls.Add(Me.CPB_P_emp)
        Me.GunaElipsePanel9.Controls.Add(Me.CPB_P_ofc_lawyer)
        Me.GunaElipsePanel9.Controls.Add(Me.CPB_P_Others)
        Me.GunaElipsePanel9.Controls.Add(Me.CPB_P_Client)
        Me.GunaElipsePanel9.Controls.Add(Me.TableLayoutPanel20)
        Me.GunaElipsePanel9.Controls.Add(Me.btn_Party_Search)
        Me.GunaElipsePanel9.Controls.Add(Me.Guna2CirclePictureBox7)
        Me.GunaElipsePanel9.Location = New System.Drawing.Point(3, 41)
        Me.GunaElipsePanel9.Name = "GunaElipsePanel9"
        Me.GunaElipsePanel9.Size = New System.Drawing.Size(823, 156)
        Me.GunaElipsePanel9.TabIndex = 12
        '
        'TableLayoutPanel15
        '
        Me.TableLayoutPanel15.ColumnCount = 1
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel15.Controls.Add(Me.lbl_Party_Others, 0, 0)
        Me.TableLayoutPanel15.Controls.Add(Me.GunaLabel41, 0, 1)
        Me.TableLayoutPanel15.Location = New System.Drawing.Point(483, 70)
        Me.TableLayoutPanel15.Name = "TableLayoutPanel15"
        Me.TableLayoutPanel15.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel15.RowCount = 2
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel15.Size = New System.Drawing.Size(89, 62)
        Me.TableLayoutPanel15.TabIndex = 19
        '
        'lbl_Party_Others
        '
        Me.lbl_Party_Others.AutoSize = True
        Me.lbl_Party_Others.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_Party_Others.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Party_Others.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Party_Others.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_Party_Others.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Party_Others.Name = "lbl_Party_Others"
        Me.lbl_Party_Others.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Party_Others.Size = New System.Drawing.Size(83, 34)
        Me.lbl_Party_Others.TabIndex = 3
        Me.lbl_Party_Others.Text = "0"
        Me.lbl_Party_Others.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GunaLabel41
        '
        Me.GunaLabel41.AutoSize = True
        Me.GunaLabel41.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel41.Font = New System.Drawing.Font("Times New Roman", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GunaLabel41.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel41.Name = "GunaLabel41"
        Me.GunaLabel41.Size = New System.Drawing.Size(83, 28)
        Me.GunaLabel41.TabIndex = 13
        Me.GunaLabel41.Tag = ""
        Me.GunaLabel41.Text = "مشاركين"
        Me.GunaLabel41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel16
        '
        Me.TableLayoutPanel16.ColumnCount = 1
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel16.Controls.Add(Me.lbl_Party_Client, 0, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.GunaLabel43, 0, 1)
        Me.TableLayoutPanel16.Location = New System.Drawing.Point(578, 70)
        Me.TableLayoutPanel16.Name = "TableLayoutPanel16"
        Me.TableLayoutPanel16.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel16.RowCount = 2
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel16.Size = New System.Drawing.Size(89, 62)
        Me.TableLayoutPanel16.TabIndex = 18
        '
        'lbl_Party_Client
        '
        Me.lbl_Party_Client.AutoSize = True
        Me.lbl_Party_Client.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_Party_Client.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Party_Client.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Party_Client.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_Party_Client.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Party_Client.Name = "lbl_Party_Client"
        Me.lbl_Party_Client.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Party_Client.Size = New System.Drawing.Size(83, 34)
        Me.lbl_Party_Client.TabIndex = 3
        Me.lbl_Party_Client.Text = "0"
        Me.lbl_Party_Client.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GunaLabel43
        '
        Me.GunaLabel43.AutoSize = True
        Me.GunaLabel43.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel43.Font = New System.Drawing.Font("Times New Roman", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GunaLabel43.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel43.Name = "GunaLabel43"
        Me.GunaLabel43.Size = New System.Drawing.Size(83, 28)
        Me.GunaLabel43.TabIndex = 11
        Me.GunaLabel43.Text = "عملاء"
        Me.GunaLabel43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CPB_P_Ag_lawyer
        '
        Me.CPB_P_Ag_lawyer.Animated = True
        Me.CPB_P_Ag_lawyer.FillColor = System.Drawing.Color.SeaShell
        Me.CPB_P_Ag_lawyer.FillThickness = 6
        Me.CPB_P_Ag_lawyer.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.CPB_P_Ag_lawyer.ForeColor = System.Drawing.Color.White
        Me.CPB_P_Ag_lawyer.Location = New System.Drawing.Point(211, 12)
        Me.CPB_P_Ag_lawyer.Name = "CPB_P_Ag_lawyer"
        Me.CPB_P_Ag_lawyer.ProgressColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CPB_P_Ag_lawyer.ProgressColor2 = System.Drawing.Color.DarkSlateGray
        Me.CPB_P_Ag_lawyer.ProgressEndCap = System.Drawing.Drawing2D.LineCap.SquareAnchor
        Me.CPB_P_Ag_lawyer.ProgressThickness = 6
        Me.CPB_P_Ag_lawyer.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CPB_P_Ag_lawyer.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.CPB_P_Ag_lawyer.ShadowDecoration.Parent = Me.CPB_P_Ag_lawyer
        Me.CPB_P_Ag_lawyer.ShowPercentage = True
        Me.CPB_P_Ag_lawyer.Size = New System.Drawing.Size(58, 55)
        Me.CPB_P_Ag_lawyer.TabIndex = 8
        '
        'TableLayoutPanel19
        '
        Me.TableLayoutPanel19.ColumnCount = 1
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel19.Controls.Add(Me.lbl_Party_Ag_Lawyer, 0, 0)
        Me.TableLayoutPanel19.Controls.Add(Me.GunaLabel49, 0, 1)
        Me.TableLayoutPanel19.Location = New System.Drawing.Point(194, 70)
        Me.TableLayoutPanel19.Name = "TableLayoutPanel19"
        Me.TableLayoutPanel19.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel19.RowCount = 2
        Me.TableLayoutPanel19.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel19.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel19.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel19.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel19.Size = New System.Drawing.Size(89, 62)
        Me.TableLayoutPanel19.TabIndex = 15
        '
        'lbl_Party_Ag_Lawyer
        '
        Me.lbl_Party_Ag_Lawyer.AutoSize = True
        Me.lbl_Party_Ag_Lawyer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_Party_Ag_Lawyer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Party_Ag_Lawyer.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Party_Ag_Lawyer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_Party_Ag_Lawyer.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Party_Ag_Lawyer.Name = "lbl_Party_Ag_Lawyer"
        Me.lbl_Party_Ag_Lawyer.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Party_Ag_Lawyer.Size = New System.Drawing.Size(83, 34)
        Me.lbl_Party_Ag_Lawyer.TabIndex = 3
        Me.lbl_Party_Ag_Lawyer.Text = "0"
        Me.lbl_Party_Ag_Lawyer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GunaLabel49
        '
        Me.GunaLabel49.AutoSize = True
        Me.GunaLabel49.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel49.Font = New System.Drawing.Font("Times New Roman", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel49.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GunaLabel49.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel49.Name = "GunaLabel49"
        Me.GunaLabel49.Size = New System.Drawing.Size(83, 28)
        Me.GunaLabel49.TabIndex = 10
        Me.GunaLabel49.Tag = ""
        Me.GunaLabel49.Text = "محامي خصم"
        Me.GunaLabel49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel17
        '
        Me.TableLayoutPanel17.ColumnCount = 1
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel17.Controls.Add(Me.lbl_Party_ofc_emp, 0, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.GunaLabel45, 0, 1)
        Me.TableLayoutPanel17.Location = New System.Drawing.Point(6, 70)
        Me.TableLayoutPanel17.Name = "TableLayoutPanel17"
        Me.TableLayoutPanel17.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel17.RowCount = 2
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel17.Size = New System.Drawing.Size(89, 62)
        Me.TableLayoutPanel17.TabIndex = 17
        '
        'lbl_Party_ofc_emp
        '
        Me.lbl_Party_ofc_emp.AutoSize = True
        Me.lbl_Party_ofc_emp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_Party_ofc_emp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Party_ofc_emp.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Party_ofc_emp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_Party_ofc_emp.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Party_ofc_emp.Name = "lbl_Party_ofc_emp"
        Me.lbl_Party_ofc_emp.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Party_ofc_emp.Size = New System.Drawing.Size(83, 34)
        Me.lbl_Party_ofc_emp.TabIndex = 3
        Me.lbl_Party_ofc_emp.Text = "0"
        Me.lbl_Party_ofc_emp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GunaLabel45
        '
        Me.GunaLabel45.AutoSize = True
        Me.GunaLabel45.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel45.Font = New System.Drawing.Font("Times New Roman", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GunaLabel45.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel45.Name = "GunaLabel45"
        Me.GunaLabel45.Size = New System.Drawing.Size(83, 28)
        Me.GunaLabel45.TabIndex = 12
        Me.GunaLabel45.Text = "موظف مكتب"
        Me.GunaLabel45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel18
        '
        Me.TableLayoutPanel18.ColumnCount = 1
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel18.Controls.Add(Me.lbl_Party_Ofc_Lawyer, 0, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.GunaLabel47, 0, 1)
        Me.TableLayoutPanel18.Location = New System.Drawing.Point(100, 70)
        Me.TableLayoutPanel18.Name = "TableLayoutPanel18"
        Me.TableLayoutPanel18.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel18.RowCount = 2
        Me.TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel18.Size = New System.Drawing.Size(89, 62)
        Me.TableLayoutPanel18.TabIndex = 16
        '
        'lbl_Party_Ofc_Lawyer
        '
        Me.lbl_Party_Ofc_Lawyer.AutoSize = True
        Me.lbl_Party_Ofc_Lawyer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_Party_Ofc_Lawyer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Party_Ofc_Lawyer.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Party_Ofc_Lawyer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_Party_Ofc_Lawyer.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Party_Ofc_Lawyer.Name = "lbl_Party_Ofc_Lawyer"
        Me.lbl_Party_Ofc_Lawyer.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Party_Ofc_Lawyer.Size = New System.Drawing.Size(83, 34)
        Me.lbl_Party_Ofc_Lawyer.TabIndex = 3
        Me.lbl_Party_Ofc_Lawyer.Text = "0"
        Me.lbl_Party_Ofc_Lawyer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GunaLabel47
        '
        Me.GunaLabel47.AutoSize = True
        Me.GunaLabel47.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel47.Font = New System.Drawing.Font("Times New Roman", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel47.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GunaLabel47.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel47.Name = "GunaLabel47"
        Me.GunaLabel47.Size = New System.Drawing.Size(83, 28)
        Me.GunaLabel47.TabIndex = 14
        Me.GunaLabel47.Text = "محامي مكتب"
        Me.GunaLabel47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CPB_P_emp
        '
        Me.CPB_P_emp.Animated = True
        Me.CPB_P_emp.AnimationSpeed = CType(0.8!, Single)
        Me.CPB_P_emp.FillColor = System.Drawing.Color.SeaShell
        Me.CPB_P_emp.FillThickness = 6
        Me.CPB_P_emp.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.CPB_P_emp.ForeColor = System.Drawing.Color.White
        Me.CPB_P_emp.Location = New System.Drawing.Point(20, 12)
        Me.CPB_P_emp.Name = "CPB_P_emp"
        Me.CPB_P_emp.ProgressColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CPB_P_emp.ProgressColor2 = System.Drawing.Color.Teal
        Me.CPB_P_emp.ProgressEndCap = System.Drawing.Drawing2D.LineCap.ArrowAnchor
        Me.CPB_P_emp.ProgressThickness = 6
        Me.CPB_P_emp.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CPB_P_emp.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.CPB_P_emp.ShadowDecoration.Parent = Me.CPB_P_emp
        Me.CPB_P_emp.ShowPercentage = True
        Me.CPB_P_emp.Size = New System.Drawing.Size(58, 55)
        Me.CPB_P_emp.TabIndex = 8
        '
        'CPB_P_ofc_lawyer
        '
        Me.CPB_P_ofc_lawyer.Animated = True
        Me.CPB_P_ofc_lawyer.AnimationSpeed = CType(0.7!, Single)
        Me.CPB_P_ofc_lawyer.FillColor = System.Drawing.Color.SeaShell
        Me.CPB_P_ofc_lawyer.FillThickness = 6
        Me.CPB_P_ofc_lawyer.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.CPB_P_ofc_lawyer.ForeColor = System.Drawing.Color.White
        Me.CPB_P_ofc_lawyer.Location = New System.Drawing.Point(117, 12)
        Me.CPB_P_ofc_lawyer.Name = "CPB_P_ofc_lawyer"
        Me.CPB_P_ofc_lawyer.ProgressColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CPB_P_ofc_lawyer.ProgressColor2 = System.Drawing.Color.Teal
        Me.CPB_P_ofc_lawyer.ProgressEndCap = System.Drawing.Drawing2D.LineCap.Triangle
        Me.CPB_P_ofc_lawyer.ProgressThickness = 6
        Me.CPB_P_ofc_lawyer.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CPB_P_ofc_lawyer.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.CPB_P_ofc_lawyer.ShadowDecoration.Parent = Me.CPB_P_ofc_lawyer
        Me.CPB_P_ofc_lawyer.ShowPercentage = True
        Me.CPB_P_ofc_lawyer.Size = New System.Drawing.Size(58, 55)
        Me.CPB_P_ofc_lawyer.TabIndex = 9
        '
        'CPB_P_Others
        '
        Me.CPB_P_Others.Animated = True
        Me.CPB_P_Others.AnimationSpeed = CType(0.4!, Single)
        Me.CPB_P_Others.FillColor = System.Drawing.Color.SeaShell
        Me.CPB_P_Others.FillThickness = 6
        Me.CPB_P_Others.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.CPB_P_Others.ForeColor = System.Drawing.Color.White
        Me.CPB_P_Others.Location = New System.Drawing.Point(501, 12)
        Me.CPB_P_Others.Name = "CPB_P_Others"
        Me.CPB_P_Others.ProgressColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CPB_P_Others.ProgressColor2 = System.Drawing.Color.Teal
        Me.CPB_P_Others.ProgressEndCap = System.Drawing.Drawing2D.LineCap.DiamondAnchor
        Me.CPB_P_Others.ProgressThickness = 6
        Me.CPB_P_Others.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CPB_P_Others.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.CPB_P_Others.ShadowDecoration.Parent = Me.CPB_P_Others
        Me.CPB_P_Others.ShowPercentage = True
        Me.CPB_P_Others.Size = New System.Drawing.Size(58, 55)
        Me.CPB_P_Others.TabIndex = 7
        '
        'CPB_P_Client
        '
        Me.CPB_P_Client.Animated = True
        Me.CPB_P_Client.AnimationSpeed = CType(0.5!, Single)
        Me.CPB_P_Client.FillColor = System.Drawing.Color.SeaShell
        Me.CPB_P_Client.FillThickness = 6
        Me.CPB_P_Client.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.CPB_P_Client.ForeColor = System.Drawing.Color.White
        Me.CPB_P_Client.Location = New System.Drawing.Point(594, 12)
        Me.CPB_P_Client.Name = "CPB_P_Client"
        Me.CPB_P_Client.ProgressColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CPB_P_Client.ProgressColor2 = System.Drawing.Color.Teal
        Me.CPB_P_Client.ProgressEndCap = System.Drawing.Drawing2D.LineCap.RoundAnchor
        Me.CPB_P_Client.ProgressThickness = 6
        Me.CPB_P_Client.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CPB_P_Client.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.CPB_P_Client.ShadowDecoration.Parent = Me.CPB_P_Client
        Me.CPB_P_Client.ShowPercentage = True
        Me.CPB_P_Client.Size = New System.Drawing.Size(58, 55)
        Me.CPB_P_Client.TabIndex = 6
        '
        'TableLayoutPanel20
        '
        Me.TableLayoutPanel20.ColumnCount = 1
        Me.TableLayoutPanel20.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel20.Controls.Add(Me.lbl_Party_All, 0, 0)
        Me.TableLayoutPanel20.Controls.Add(Me.GunaLabel51, 0, 1)
        Me.TableLayoutPanel20.Location = New System.Drawing.Point(670, 69)
        Me.TableLayoutPanel20.Name = "TableLayoutPanel20"
        Me.TableLayoutPanel20.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel20.RowCount = 2
        Me.TableLayoutPanel20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel20.Size = New System.Drawing.Size(148, 62)
        Me.TableLayoutPanel20.TabIndex = 4
        '
        'lbl_Party_All
        '
        Me.lbl_Party_All.AutoSize = True
        Me.lbl_Party_All.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Party_All.Font = New System.Drawing.Font("Verdana", 17.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Party_All.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_Party_All.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Party_All.Name = "lbl_Party_All"
        Me.lbl_Party_All.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Party_All.Size = New System.Drawing.Size(142, 34)
        Me.lbl_Party_All.TabIndex = 3
        Me.lbl_Party_All.Text = "10000123"
        Me.lbl_Party_All.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GunaLabel51
        '
        Me.GunaLabel51.AutoSize = True
        Me.GunaLabel51.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel51.Font = New System.Drawing.Font("Times New Roman", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GunaLabel51.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GunaLabel51.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel51.Name = "GunaLabel51"
        Me.GunaLabel51.Size = New System.Drawing.Size(142, 28)
        Me.GunaLabel51.TabIndex = 2
        Me.GunaLabel51.Text = "جميع الافراد"
        Me.GunaLabel51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_Party_Search
        '
        Me.btn_Party_Search.AnimationHoverSpeed = 0.07!
        Me.btn_Party_Search.AnimationSpeed = 0.03!
        Me.btn_Party_Search.BaseColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.btn_Party_Search.BorderColor = System.Drawing.Color.Black
        Me.btn_Party_Search.CheckedBaseColor = System.Drawing.Color.Gray
        Me.btn_Party_Search.CheckedBorderColor = System.Drawing.Color.Black
        Me.btn_Party_Search.CheckedForeColor = System.Drawing.Color.White
        Me.btn_Party_Search.CheckedLineColor = System.Drawing.Color.DimGray
        Me.btn_Party_Search.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btn_Party_Search.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btn_Party_Search.FocusedColor = System.Drawing.Color.Empty
        Me.btn_Party_Search.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Party_Search.ForeColor = System.Drawing.Color.White
        Me.btn_Party_Search.ImageAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.btn_Party_Search.ImageSize = New System.Drawing.Size(22, 22)
        Me.btn_Party_Search.LineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btn_Party_Search.Location = New System.Drawing.Point(0, 134)
        Me.btn_Party_Search.Name = "btn_Party_Search"
        Me.btn_Party_Search.OnHoverBaseColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn_Party_Search.OnHoverBorderColor = System.Drawing.Color.Black
        Me.btn_Party_Search.OnHoverForeColor = System.Drawing.Color.White
        Me.btn_Party_Search.OnHoverImage = Nothing
        Me.btn_Party_Search.OnHoverLineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btn_Party_Search.OnPressedColor = System.Drawing.Color.Black
        Me.btn_Party_Search.Size = New System.Drawing.Size(823, 22)
        Me.btn_Party_Search.TabIndex = 0
        Me.btn_Party_Search.Text = "بحث"
        Me.btn_Party_Search.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Guna2CirclePictureBox7
        '
        Me.Guna2CirclePictureBox7.InitialImage = Nothing
        Me.Guna2CirclePictureBox7.Location = New System.Drawing.Point(753, 3)
        Me.Guna2CirclePictureBox7.Name = "Guna2CirclePictureBox7"
        Me.Guna2CirclePictureBox7.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.Guna2CirclePictureBox7.ShadowDecoration.Parent = Me.Guna2CirclePictureBox7
        Me.Guna2CirclePictureBox7.Size = New System.Drawing.Size(65, 64)
        Me.Guna2CirclePictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Guna2CirclePictureBox7.TabIndex = 5
        Me.Guna2CirclePictureBox7.TabStop = False
        '
        'cboDashBoard_Party_Yers
        '
        Me.cboDashBoard_Party_Yers.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboDashBoard_Party_Yers.DataSource = Nothing
        Me.cboDashBoard_Party_Yers.DisplayMember = Nothing
        Me.cboDashBoard_Party_Yers.dtmNewspaperReportDateFrom = Nothing
        Me.cboDashBoard_Party_Yers.dtmNewsPaperReportDateTo = Nothing
        Me.cboDashBoard_Party_Yers.EnableSearch = False
        Me.cboDashBoard_Party_Yers.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cboDashBoard_Party_Yers.intAccountType = Nothing
        Me.cboDashBoard_Party_Yers.intAssessmentCategoryId = Nothing
        Me.cboDashBoard_Party_Yers.intCaseID = Nothing
        Me.cboDashBoard_Party_Yers.intCourtId = Nothing
        Me.cboDashBoard_Party_Yers.intCourtJudgmentType = Nothing
        Me.cboDashBoard_Party_Yers.intCourtLocation = -1
        Me.cboDashBoard_Party_Yers.intCourtType = Nothing
        Me.cboDashBoard_Party_Yers.intCourtTypeCode = Nothing
        Me.cboDashBoard_Party_Yers.intDepartmentCode = Nothing
        Me.cboDashBoard_Party_Yers.intDocumentTypeCode = Nothing
        Me.cboDashBoard_Party_Yers.intEventStatusCode = 0
        Me.cboDashBoard_Party_Yers.IntExcePartyTypCode = -1
        Me.cboDashBoard_Party_Yers.intIsWork = Nothing
        Me.cboDashBoard_Party_Yers.intNewsPaperReportClosed = Nothing
        Me.cboDashBoard_Party_Yers.intNpDocumentCategoryCode = Nothing
        Me.cboDashBoard_Party_Yers.intParaFirst = Nothing
        Me.cboDashBoard_Party_Yers.IntPartyCode = -1
        Me.cboDashBoard_Party_Yers.IntPartyTypCode = -1
        Me.cboDashBoard_Party_Yers.intPetitionTemplete = Nothing
        Me.cboDashBoard_Party_Yers.intPropertyTypeCode = Nothing
        Me.cboDashBoard_Party_Yers.intRegBook = 0
        Me.cboDashBoard_Party_Yers.KeepYellowIfReadOnly = False
        Me.cboDashBoard_Party_Yers.Location = New System.Drawing.Point(485, 7)
        Me.cboDashBoard_Party_Yers.LookupType = NorreNor.ctrComboBox.LookupEnum.DashBoardYearsOnly_Party
        Me.cboDashBoard_Party_Yers.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboDashBoard_Party_Yers.Name = "cboDashBoard_Party_Yers"
        Me.cboDashBoard_Party_Yers.Required = False
        Me.cboDashBoard_Party_Yers.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboDashBoard_Party_Yers.SelectedText = ""
        Me.cboDashBoard_Party_Yers.SelectedValue = Nothing
        Me.cboDashBoard_Party_Yers.Size = New System.Drawing.Size(147, 31)
        Me.cboDashBoard_Party_Yers.TabIndex = 42
        Me.cboDashBoard_Party_Yers.ValueMember = Nothing
        Me.tbParty.Controls.Add(Me.BunifuCards18)
        Me.tbParty.Controls.Add(Me.BunifuCards8)
        Me.tbParty.Controls.Add(Me.BunifuCards6)
        Me.tbParty.Controls.Add(Me.BunifuCards5)
        '
        'BunifuCards10
        '
        Me.BunifuCards10.BackColor = System.Drawing.Color.White
        Me.BunifuCards10.BorderRadius = 5
        Me.BunifuCards10.BottomSahddow = False
        Me.BunifuCards10.color = System.Drawing.Color.MediumSeaGreen
        Me.BunifuCards10.Controls.Add(Me.Guna2Panel1)
        Me.BunifuCards10.Controls.Add(Me.Guna2Panel7)
        Me.BunifuCards10.Controls.Add(Me.Guna2Panel2)
        Me.BunifuCards10.Controls.Add(Me.btnAddBills)
        Me.BunifuCards10.Controls.Add(Me.btnClientMoneyReport)
        Me.BunifuCards10.Controls.Add(Me.GunaLabel68)
        Me.BunifuCards10.Controls.Add(Me.GIB_Money_SettingMoney)
        Me.BunifuCards10.Controls.Add(Me.cboDashBoard_Money_Yers)
        Me.BunifuCards10.Controls.Add(Me.Indicator_money)
        Me.BunifuCards10.Controls.Add(Me.cboDashBoard_Money_Type)
        Me.BunifuCards10.Dock = System.Windows.Forms.DockStyle.Top
        Me.BunifuCards10.LeftSahddow = False
        Me.BunifuCards10.Location = New System.Drawing.Point(0, 0)
        Me.BunifuCards10.Name = "BunifuCards10"
        Me.BunifuCards10.RightSahddow = False
        Me.BunifuCards10.ShadowDepth = 20
        Me.BunifuCards10.Size = New System.Drawing.Size(1312, 262)
        Me.BunifuCards10.TabIndex = 31
        '
        'Guna2Panel1
        '
        Me.Guna2Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Panel1.Location = New System.Drawing.Point(3, 15)
        Me.Guna2Panel1.Name = "Guna2Panel1"
        Me.Guna2Panel1.ShadowDecoration.Parent = Me.Guna2Panel1
        Me.Guna2Panel1.Size = New System.Drawing.Size(639, 242)
        Me.Guna2Panel1.TabIndex = 44
        '
        'Guna2Panel7
        '
        Me.Guna2Panel7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Panel7.Location = New System.Drawing.Point(667, 15)
        Me.Guna2Panel7.MaximumSize = New System.Drawing.Size(330, 242)
        Me.Guna2Panel7.Name = "Guna2Panel7"
        Me.Guna2Panel7.ShadowDecoration.Parent = Me.Guna2Panel7
        Me.Guna2Panel7.Size = New System.Drawing.Size(330, 242)
        Me.Guna2Panel7.TabIndex = 44
        '
        'Guna2Panel2
        '
        Me.Guna2Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Panel2.BorderColor = System.Drawing.Color.CornflowerBlue
        Me.Guna2Panel2.BorderRadius = 2
        Me.Guna2Panel2.BorderThickness = 1
        Me.Guna2Panel2.Controls.Add(Me.TableLayoutPanel25)
        Me.Guna2Panel2.Controls.Add(Me.CPBNot_In_Bills)
        Me.Guna2Panel2.Controls.Add(Me.TableLayoutPanel27)
        Me.Guna2Panel2.Controls.Add(Me.TableLayoutPanel26)
        Me.Guna2Panel2.Location = New System.Drawing.Point(1003, 79)
        Me.Guna2Panel2.Name = "Guna2Panel2"
        Me.Guna2Panel2.ShadowDecoration.Parent = Me.Guna2Panel2
        Me.Guna2Panel2.Size = New System.Drawing.Size(304, 178)
        Me.Guna2Panel2.TabIndex = 36
        '
        'TableLayoutPanel25
        '
        Me.TableLayoutPanel25.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel25.ColumnCount = 1
        Me.TableLayoutPanel25.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel25.Controls.Add(Me.Guna2Separator1, 0, 1)
        Me.TableLayoutPanel25.Controls.Add(Me.lbl_Money_Total, 0, 0)
        Me.TableLayoutPanel25.Controls.Add(Me.lbl_Total_Inv_Desc, 0, 2)
        Me.TableLayoutPanel25.Location = New System.Drawing.Point(4, 10)
        Me.TableLayoutPanel25.Name = "TableLayoutPanel25"
        Me.TableLayoutPanel25.RowCount = 3
        Me.TableLayoutPanel25.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 57.77778!))
        Me.TableLayoutPanel25.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel25.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 42.22222!))
        Me.TableLayoutPanel25.Size = New System.Drawing.Size(148, 50)
        Me.TableLayoutPanel25.TabIndex = 35
        '
        'Guna2Separator1
        '
        Me.Guna2Separator1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Guna2Separator1.FillThickness = 3
        Me.Guna2Separator1.Location = New System.Drawing.Point(3, 29)
        Me.Guna2Separator1.Name = "Guna2Separator1"
        Me.Guna2Separator1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Guna2Separator1.Size = New System.Drawing.Size(142, 1)
        Me.Guna2Separator1.TabIndex = 34
        '
        'lbl_Money_Total
        '
        Me.lbl_Money_Total.AutoSize = True
        Me.lbl_Money_Total.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_Money_Total.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Money_Total.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_Money_Total.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_Money_Total.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Money_Total.Name = "lbl_Money_Total"
        Me.lbl_Money_Total.Size = New System.Drawing.Size(142, 26)
        Me.lbl_Money_Total.TabIndex = 35
        Me.lbl_Money_Total.Text = "0 JOD"
        Me.lbl_Money_Total.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Total_Inv_Desc
        '
        Me.lbl_Total_Inv_Desc.AutoSize = True
        Me.lbl_Total_Inv_Desc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_Total_Inv_Desc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Total_Inv_Desc.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_Total_Inv_Desc.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_Total_Inv_Desc.Location = New System.Drawing.Point(3, 31)
        Me.lbl_Total_Inv_Desc.Name = "lbl_Total_Inv_Desc"
        Me.lbl_Total_Inv_Desc.Size = New System.Drawing.Size(142, 19)
        Me.lbl_Total_Inv_Desc.TabIndex = 35
        Me.lbl_Total_Inv_Desc.Text = "Total Income"
        Me.lbl_Total_Inv_Desc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CPBNot_In_Bills
        '
        Me.CPBNot_In_Bills.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CPBNot_In_Bills.Animated = True
        Me.CPBNot_In_Bills.AnimationSpeed = 0.5!
        Me.CPBNot_In_Bills.FillColor = System.Drawing.Color.OrangeRed
        Me.CPBNot_In_Bills.FillThickness = 10
        Me.CPBNot_In_Bills.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CPBNot_In_Bills.ForeColor = System.Drawing.Color.DarkGray
        Me.CPBNot_In_Bills.Location = New System.Drawing.Point(185, 8)
        Me.CPBNot_In_Bills.Name = "CPBNot_In_Bills"
        Me.CPBNot_In_Bills.ProgressColor = System.Drawing.Color.SeaGreen
        Me.CPBNot_In_Bills.ProgressColor2 = System.Drawing.Color.Green
        Me.CPBNot_In_Bills.ProgressEndCap = System.Drawing.Drawing2D.LineCap.DiamondAnchor
        Me.CPBNot_In_Bills.ProgressThickness = 10
        Me.CPBNot_In_Bills.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CPBNot_In_Bills.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.CPBNot_In_Bills.ShadowDecoration.Parent = Me.CPBNot_In_Bills
        Me.CPBNot_In_Bills.ShowPercentage = True
        Me.CPBNot_In_Bills.Size = New System.Drawing.Size(96, 90)
        Me.CPBNot_In_Bills.TabIndex = 32
        Me.CPBNot_In_Bills.Value = 40
        '
        'TableLayoutPanel27
        '
        Me.TableLayoutPanel27.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel27.ColumnCount = 1
        Me.TableLayoutPanel27.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel27.Controls.Add(Me.Guna2Separator3, 0, 1)
        Me.TableLayoutPanel27.Controls.Add(Me.Label4, 0, 2)
        Me.TableLayoutPanel27.Location = New System.Drawing.Point(4, 65)
        Me.TableLayoutPanel27.Name = "TableLayoutPanel27"
        Me.TableLayoutPanel27.RowCount = 3
        Me.TableLayoutPanel27.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 59.45946!))
        Me.TableLayoutPanel27.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel27.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.54054!))
        Me.TableLayoutPanel27.Size = New System.Drawing.Size(148, 50)
        Me.TableLayoutPanel27.TabIndex = 35
        '
        'Guna2Separator3
        '
        Me.Guna2Separator3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Guna2Separator3.FillThickness = 3
        Me.Guna2Separator3.Location = New System.Drawing.Point(3, 29)
        Me.Guna2Separator3.Name = "Guna2Separator3"
        Me.Guna2Separator3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Guna2Separator3.Size = New System.Drawing.Size(142, 1)
        Me.Guna2Separator3.TabIndex = 34
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.SeaGreen
        Me.Label4.Location = New System.Drawing.Point(3, 31)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(142, 19)
        Me.Label4.TabIndex = 35
        Me.Label4.Text = "Received"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel26
        '
        Me.TableLayoutPanel26.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel26.ColumnCount = 1
        Me.TableLayoutPanel26.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel26.Controls.Add(Me.Guna2Separator2, 0, 1)
        Me.TableLayoutPanel26.Controls.Add(Me.lbl_Money_OutBill, 0, 0)
        Me.TableLayoutPanel26.Controls.Add(Me.Label2, 0, 2)
        Me.TableLayoutPanel26.Location = New System.Drawing.Point(4, 121)
        Me.TableLayoutPanel26.Name = "TableLayoutPanel26"
        Me.TableLayoutPanel26.RowCount = 3
        Me.TableLayoutPanel26.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel26.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel26.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel26.Size = New System.Drawing.Size(148, 49)
        Me.TableLayoutPanel26.TabIndex = 35
        '
        'Guna2Separator2
        '
        Me.Guna2Separator2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Guna2Separator2.FillThickness = 3
        Me.Guna2Separator2.Location = New System.Drawing.Point(3, 25)
        Me.Guna2Separator2.Name = "Guna2Separator2"
        Me.Guna2Separator2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Guna2Separator2.Size = New System.Drawing.Size(142, 1)
        Me.Guna2Separator2.TabIndex = 34
        '
        'lbl_Money_OutBill
        '
        Me.lbl_Money_OutBill.AutoSize = True
        Me.lbl_Money_OutBill.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_Money_OutBill.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Money_OutBill.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_Money_OutBill.ForeColor = System.Drawing.Color.Sienna
        Me.lbl_Money_OutBill.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Money_OutBill.Name = "lbl_Money_OutBill"
        Me.lbl_Money_OutBill.Size = New System.Drawing.Size(142, 22)
        Me.lbl_Money_OutBill.TabIndex = 35
        Me.lbl_Money_OutBill.Text = "0 JOD"
        Me.lbl_Money_OutBill.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Sienna
        Me.Label2.Location = New System.Drawing.Point(3, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(142, 22)
        Me.Label2.TabIndex = 35
        Me.Label2.Text = "Balance"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnClientMoneyReport (the client's money report, frmClientMoneyReports)
        '
        Me.btnClientMoneyReport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClientMoneyReport.Location = New System.Drawing.Point(1103, 13)
        Me.btnClientMoneyReport.Name = "btnClientMoneyReport"
        Me.btnClientMoneyReport.Size = New System.Drawing.Size(29, 29)
        '
        'btnAddBills
        '
        Me.btnAddBills.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddBills.ContextMenuStrip = Me.GunaCM_BillsType
        Me.btnAddBills.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAddBills.ImageSize = New System.Drawing.Size(27, 27)
        Me.btnAddBills.Location = New System.Drawing.Point(1138, 13)
        Me.btnAddBills.Name = "btnAddBills"
        Me.btnAddBills.OnHoverImage = Nothing
        Me.btnAddBills.OnHoverImageOffset = New System.Drawing.Point(0, 0)
        Me.btnAddBills.Size = New System.Drawing.Size(29, 29)
        Me.btnAddBills.TabIndex = 23
        '
        'GunaCM_BillsType
        '
        Me.GunaCM_BillsType.BackColor = System.Drawing.Color.White
        Me.GunaCM_BillsType.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaCM_BillsType.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.GunaCM_BillsType.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmAdd_INV, Me.tsmAdd_Buy_INV, Me.tsmAdd_Collect_INV, Me.tsmSubscription, Me.tsmAddRecievable, Me.tsmAddPayable, Me.tsmSearchRec, Me.tsmSearchMoneyAdv, Me.tsmTrustAccount, Me.tsmBills, Me.tsmCaseMoney, Me.tsmGenMoney})
        Me.GunaCM_BillsType.Name = "GunaCM_Users"
        Me.GunaCM_BillsType.RenderStyle.ArrowColor = System.Drawing.Color.Maroon
        Me.GunaCM_BillsType.RenderStyle.BorderColor = System.Drawing.Color.Gainsboro
        Me.GunaCM_BillsType.RenderStyle.ColorTable = Nothing
        Me.GunaCM_BillsType.RenderStyle.RoundedEdges = True
        Me.GunaCM_BillsType.RenderStyle.SelectionArrowColor = System.Drawing.Color.White
        Me.GunaCM_BillsType.RenderStyle.SelectionBackColor = System.Drawing.Color.Thistle
        Me.GunaCM_BillsType.RenderStyle.SelectionForeColor = System.Drawing.Color.DarkSlateGray
        Me.GunaCM_BillsType.RenderStyle.SeparatorColor = System.Drawing.Color.Gainsboro
        Me.GunaCM_BillsType.RenderStyle.TextRenderingHint = Guna.UI.WinForms.DrawingTextRenderingHint.SystemDefault
        Me.GunaCM_BillsType.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GunaCM_BillsType.Size = New System.Drawing.Size(192, 134)
        '
        'tsmAdd_INV
        '
        Me.tsmAdd_INV.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tsmAdd_INV.Name = "tsmAdd_INV"
        Me.tsmAdd_INV.Size = New System.Drawing.Size(191, 26)
        Me.tsmAdd_INV.Text = "إنشاء فاتورة مبيعات"
        '
        'tsmAdd_Buy_INV
        '
        Me.tsmAdd_Buy_INV.Font = New System.Drawing.Font("Tahoma", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Strikeout), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmAdd_Buy_INV.Name = "tsmAdd_Buy_INV"
        Me.tsmAdd_Buy_INV.Size = New System.Drawing.Size(191, 26)
        Me.tsmAdd_Buy_INV.Text = "إنشاء فاتورة شراء"
        '
        'tsmAdd_Collect_INV
        '
        Me.tsmAdd_Collect_INV.Font = New System.Drawing.Font("Tahoma", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Strikeout), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmAdd_Collect_INV.Name = "tsmAdd_Collect_INV"
        Me.tsmAdd_Collect_INV.Size = New System.Drawing.Size(191, 26)
        Me.tsmAdd_Collect_INV.Text = "إشعار تحصيل"
        '
        'tsmSubscription
        '
        Me.tsmSubscription.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tsmSubscription.Name = "tsmSubscription"
        Me.tsmSubscription.Size = New System.Drawing.Size(191, 26)
        Me.tsmSubscription.Text = "الاشتراكات"
        '
        'tsmAddRecievable
        '
        Me.tsmAddRecievable.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tsmAddRecievable.Name = "tsmAddRecievable"
        Me.tsmAddRecievable.Size = New System.Drawing.Size(191, 26)
        Me.tsmAddRecievable.Text = "مقبوضات"
        '
        'tsmAddPayable
        '
        Me.tsmAddPayable.Enabled = False
        Me.tsmAddPayable.Font = New System.Drawing.Font("Tahoma", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Strikeout), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmAddPayable.Name = "tsmAddPayable"
        Me.tsmAddPayable.Size = New System.Drawing.Size(191, 26)
        Me.tsmAddPayable.Text = "مدفوعات"
        '
        'tsmSearchRec, tsmSearchMoneyAdv, tsmTrustAccount
        '
        Me.tsmSearchRec.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tsmSearchRec.Name = "tsmSearchRec"
        Me.tsmSearchRec.Size = New System.Drawing.Size(191, 26)
        Me.tsmSearchRec.Text = "بحث المدفوعات"
        Me.tsmSearchMoneyAdv.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tsmSearchMoneyAdv.Name = "tsmSearchMoneyAdv"
        Me.tsmSearchMoneyAdv.Size = New System.Drawing.Size(191, 26)
        Me.tsmSearchMoneyAdv.Text = "بحث المالية"
        Me.tsmTrustAccount.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tsmTrustAccount.Name = "tsmTrustAccount"
        Me.tsmTrustAccount.Size = New System.Drawing.Size(191, 26)
        Me.tsmTrustAccount.Text = "حساب الأمانات"
        '
        'GunaLabel68
        '
        Me.GunaLabel68.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaLabel68.AutoSize = True
        Me.GunaLabel68.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel68.ForeColor = System.Drawing.Color.Teal
        Me.GunaLabel68.Location = New System.Drawing.Point(1173, 13)
        Me.GunaLabel68.Name = "GunaLabel68"
        Me.GunaLabel68.Size = New System.Drawing.Size(128, 25)
        Me.GunaLabel68.TabIndex = 26
        Me.GunaLabel68.Text = "ملخص الفواتير"
        '
        'GIB_Money_SettingMoney
        '
        Me.GIB_Money_SettingMoney.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GIB_Money_SettingMoney.ContextMenuStrip = Me.GunaCM_Hour_Rate
        Me.GIB_Money_SettingMoney.DialogResult = System.Windows.Forms.DialogResult.None
        Me.GIB_Money_SettingMoney.ImageSize = New System.Drawing.Size(25, 25)
        Me.GIB_Money_SettingMoney.Location = New System.Drawing.Point(1107, 15)
        Me.GIB_Money_SettingMoney.Name = "GIB_Money_SettingMoney"
        Me.GIB_Money_SettingMoney.OnHoverImageOffset = New System.Drawing.Point(0, 0)
        Me.GIB_Money_SettingMoney.Size = New System.Drawing.Size(25, 25)
        Me.GIB_Money_SettingMoney.TabIndex = 28
        '
        'GunaCM_Hour_Rate
        '
        Me.GunaCM_Hour_Rate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaCM_Hour_Rate.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.GunaCM_Hour_Rate.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmHourRate, Me.tsmTaxes, Me.tsmCOA, Me.tsmFinYear, Me.tsmSearchGL})
        Me.GunaCM_Hour_Rate.Name = "GunaCM_Users"
        Me.GunaCM_Hour_Rate.RenderStyle.ArrowColor = System.Drawing.Color.Maroon
        Me.GunaCM_Hour_Rate.RenderStyle.BorderColor = System.Drawing.Color.Gainsboro
        Me.GunaCM_Hour_Rate.RenderStyle.ColorTable = Nothing
        Me.GunaCM_Hour_Rate.RenderStyle.RoundedEdges = True
        Me.GunaCM_Hour_Rate.RenderStyle.SelectionArrowColor = System.Drawing.Color.White
        Me.GunaCM_Hour_Rate.RenderStyle.SelectionBackColor = System.Drawing.Color.Thistle
        Me.GunaCM_Hour_Rate.RenderStyle.SelectionForeColor = System.Drawing.Color.DarkSlateGray
        Me.GunaCM_Hour_Rate.RenderStyle.SeparatorColor = System.Drawing.Color.Gainsboro
        Me.GunaCM_Hour_Rate.RenderStyle.TextRenderingHint = Guna.UI.WinForms.DrawingTextRenderingHint.SystemDefault
        Me.GunaCM_Hour_Rate.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GunaCM_Hour_Rate.Size = New System.Drawing.Size(186, 56)
        '
        'tsmHourRate
        '
        Me.tsmHourRate.BackColor = System.Drawing.Color.White
        Me.tsmHourRate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmHourRate.Name = "tsmHourRate"
        Me.tsmHourRate.ShowShortcutKeys = False
        Me.tsmHourRate.Size = New System.Drawing.Size(185, 26)
        Me.tsmHourRate.Text = "كلف الحساب بالساعة"
        '
        'cboDashBoard_Money_Yers
        '
        Me.cboDashBoard_Money_Yers.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboDashBoard_Money_Yers.DataSource = Nothing
        Me.cboDashBoard_Money_Yers.DisplayMember = Nothing
        Me.cboDashBoard_Money_Yers.dtmNewspaperReportDateFrom = Nothing
        Me.cboDashBoard_Money_Yers.dtmNewsPaperReportDateTo = Nothing
        Me.cboDashBoard_Money_Yers.EnableSearch = False
        Me.cboDashBoard_Money_Yers.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cboDashBoard_Money_Yers.intAccountType = Nothing
        Me.cboDashBoard_Money_Yers.intAssessmentCategoryId = Nothing
        Me.cboDashBoard_Money_Yers.intCaseID = Nothing
        Me.cboDashBoard_Money_Yers.intCourtId = Nothing
        Me.cboDashBoard_Money_Yers.intCourtJudgmentType = Nothing
        Me.cboDashBoard_Money_Yers.intCourtLocation = -1
        Me.cboDashBoard_Money_Yers.intCourtType = Nothing
        Me.cboDashBoard_Money_Yers.intCourtTypeCode = Nothing
        Me.cboDashBoard_Money_Yers.intDepartmentCode = Nothing
        Me.cboDashBoard_Money_Yers.intDocumentTypeCode = Nothing
        Me.cboDashBoard_Money_Yers.intEventStatusCode = 0
        Me.cboDashBoard_Money_Yers.IntExcePartyTypCode = -1
        Me.cboDashBoard_Money_Yers.intIsWork = Nothing
        Me.cboDashBoard_Money_Yers.intNewsPaperReportClosed = Nothing
        Me.cboDashBoard_Money_Yers.intNpDocumentCategoryCode = Nothing
        Me.cboDashBoard_Money_Yers.intParaFirst = Nothing
        Me.cboDashBoard_Money_Yers.IntPartyCode = -1
        Me.cboDashBoard_Money_Yers.IntPartyTypCode = -1
        Me.cboDashBoard_Money_Yers.intPetitionTemplete = Nothing
        Me.cboDashBoard_Money_Yers.intPropertyTypeCode = Nothing
        Me.cboDashBoard_Money_Yers.intRegBook = 0
        Me.cboDashBoard_Money_Yers.KeepYellowIfReadOnly = False
        Me.cboDashBoard_Money_Yers.Location = New System.Drawing.Point(1164, 44)
        Me.cboDashBoard_Money_Yers.LookupType = ctrComboBox.LookupEnum.DashBoardYearsOnly_Income
        Me.cboDashBoard_Money_Yers.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboDashBoard_Money_Yers.Name = "cboDashBoard_Money_Yers"
        Me.cboDashBoard_Money_Yers.Required = False
        Me.cboDashBoard_Money_Yers.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboDashBoard_Money_Yers.SelectedText = ""
        Me.cboDashBoard_Money_Yers.SelectedValue = Nothing
        Me.cboDashBoard_Money_Yers.Size = New System.Drawing.Size(144, 31)
        Me.cboDashBoard_Money_Yers.TabIndex = 40
        Me.cboDashBoard_Money_Yers.ValueMember = Nothing
        '
        'Indicator_money
        '
        Me.Indicator_money.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Indicator_money.BackColor = System.Drawing.Color.White
        Me.Indicator_money.Location = New System.Drawing.Point(1027, 47)
        Me.Indicator_money.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Indicator_money.Name = "Indicator_money"
        Me.Indicator_money.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Indicator_money.Size = New System.Drawing.Size(130, 27)
        Me.Indicator_money.TabIndex = 42
        '
        'cboDashBoard_Money_Type
        '
        Me.cboDashBoard_Money_Type.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboDashBoard_Money_Type.DataSource = Nothing
        Me.cboDashBoard_Money_Type.DisplayMember = Nothing
        Me.cboDashBoard_Money_Type.dtmNewspaperReportDateFrom = Nothing
        Me.cboDashBoard_Money_Type.dtmNewsPaperReportDateTo = Nothing
        Me.cboDashBoard_Money_Type.Enabled = False
        Me.cboDashBoard_Money_Type.EnableSearch = False
        Me.cboDashBoard_Money_Type.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cboDashBoard_Money_Type.intAccountType = Nothing
        Me.cboDashBoard_Money_Type.intAssessmentCategoryId = Nothing
        Me.cboDashBoard_Money_Type.intCaseID = Nothing
        Me.cboDashBoard_Money_Type.intCourtId = Nothing
        Me.cboDashBoard_Money_Type.intCourtJudgmentType = Nothing
        Me.cboDashBoard_Money_Type.intCourtLocation = -1
        Me.cboDashBoard_Money_Type.intCourtType = Nothing
        Me.cboDashBoard_Money_Type.intCourtTypeCode = Nothing
        Me.cboDashBoard_Money_Type.intDepartmentCode = Nothing
        Me.cboDashBoard_Money_Type.intDocumentTypeCode = Nothing
        Me.cboDashBoard_Money_Type.intEventStatusCode = 0
        Me.cboDashBoard_Money_Type.IntExcePartyTypCode = -1
        Me.cboDashBoard_Money_Type.intIsWork = Nothing
        Me.cboDashBoard_Money_Type.intNewsPaperReportClosed = Nothing
        Me.cboDashBoard_Money_Type.intNpDocumentCategoryCode = Nothing
        Me.cboDashBoard_Money_Type.intParaFirst = Nothing
        Me.cboDashBoard_Money_Type.IntPartyCode = -1
        Me.cboDashBoard_Money_Type.IntPartyTypCode = -1
        Me.cboDashBoard_Money_Type.intPetitionTemplete = Nothing
        Me.cboDashBoard_Money_Type.intPropertyTypeCode = Nothing
        Me.cboDashBoard_Money_Type.intRegBook = 0
        Me.cboDashBoard_Money_Type.KeepYellowIfReadOnly = False
        Me.cboDashBoard_Money_Type.Location = New System.Drawing.Point(1019, 44)
        Me.cboDashBoard_Money_Type.LookupType = ctrComboBox.LookupEnum.FeeType
        Me.cboDashBoard_Money_Type.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboDashBoard_Money_Type.Name = "cboDashBoard_Money_Type"
        Me.cboDashBoard_Money_Type.Required = False
        Me.cboDashBoard_Money_Type.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboDashBoard_Money_Type.SelectedText = ""
        Me.cboDashBoard_Money_Type.SelectedValue = Nothing
        Me.cboDashBoard_Money_Type.Size = New System.Drawing.Size(141, 31)
        Me.cboDashBoard_Money_Type.TabIndex = 40
        Me.cboDashBoard_Money_Type.ValueMember = Nothing
        Me.cboDashBoard_Money_Type.Visible = False
        '
        'BunifuCards25
        '
        Me.BunifuCards25.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BunifuCards25.BackColor = System.Drawing.Color.White
        Me.BunifuCards25.BorderRadius = 5
        Me.BunifuCards25.BottomSahddow = False
        Me.BunifuCards25.color = System.Drawing.Color.MediumPurple
        Me.BunifuCards25.LeftSahddow = False
        Me.BunifuCards25.Location = New System.Drawing.Point(3, 271)
        Me.BunifuCards25.Name = "BunifuCards25"
        Me.BunifuCards25.RightSahddow = False
        Me.BunifuCards25.ShadowDepth = 20
        Me.BunifuCards25.Size = New System.Drawing.Size(800, 261)
        Me.BunifuCards25.TabIndex = 43
        '
        'BunifuCards16
        '
        Me.BunifuCards16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BunifuCards16.BackColor = System.Drawing.Color.White
        Me.BunifuCards16.BorderRadius = 5
        Me.BunifuCards16.BottomSahddow = False
        Me.BunifuCards16.color = System.Drawing.Color.SeaGreen
        Me.BunifuCards16.Controls.Add(Me.lblMoney_Header_Summary)
        Me.BunifuCards16.Controls.Add(Me.FLP_Money_Summary)
        Me.BunifuCards16.LeftSahddow = False
        Me.BunifuCards16.Location = New System.Drawing.Point(819, 506)
        Me.BunifuCards16.Name = "BunifuCards16"
        Me.BunifuCards16.RightSahddow = False
        Me.BunifuCards16.ShadowDepth = 20
        Me.BunifuCards16.Size = New System.Drawing.Size(486, 25)
        Me.BunifuCards16.TabIndex = 43
        '
        'lblMoney_Header_Summary
        '
        Me.lblMoney_Header_Summary.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMoney_Header_Summary.AutoSize = True
        Me.lblMoney_Header_Summary.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblMoney_Header_Summary.ForeColor = System.Drawing.Color.Teal
        Me.lblMoney_Header_Summary.Location = New System.Drawing.Point(304, 3)
        Me.lblMoney_Header_Summary.Name = "lblMoney_Header_Summary"
        Me.lblMoney_Header_Summary.Size = New System.Drawing.Size(172, 17)
        Me.lblMoney_Header_Summary.TabIndex = 27
        Me.lblMoney_Header_Summary.Text = "ملخص السنوات \ الاشهر"
        '
        'FLP_Money_Summary
        '
        Me.FLP_Money_Summary.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FLP_Money_Summary.AutoScroll = True
        Me.FLP_Money_Summary.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FLP_Money_Summary.Location = New System.Drawing.Point(3, 29)
        Me.FLP_Money_Summary.Name = "FLP_Money_Summary"
        Me.FLP_Money_Summary.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FLP_Money_Summary.Size = New System.Drawing.Size(480, 0)
        Me.FLP_Money_Summary.TabIndex = 29
        Me.FLP_Money_Summary.WrapContents = False
        '
        'BunifuCards15
        '
        Me.BunifuCards15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BunifuCards15.BackColor = System.Drawing.Color.White
        Me.BunifuCards15.BorderRadius = 5
        Me.BunifuCards15.BottomSahddow = False
        Me.BunifuCards15.color = System.Drawing.Color.DeepSkyBlue
        Me.BunifuCards15.Controls.Add(Me.FLP_Money_Invoices)
        Me.BunifuCards15.Controls.Add(Me.GunaLabel64)
        Me.BunifuCards15.LeftSahddow = False
        Me.BunifuCards15.Location = New System.Drawing.Point(819, 401)
        Me.BunifuCards15.Name = "BunifuCards15"
        Me.BunifuCards15.RightSahddow = False
        Me.BunifuCards15.ShadowDepth = 20
        Me.BunifuCards15.Size = New System.Drawing.Size(486, 102)
        Me.BunifuCards15.TabIndex = 42
        '
        'FLP_Money_Invoices
        '
        Me.FLP_Money_Invoices.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FLP_Money_Invoices.AutoScroll = True
        Me.FLP_Money_Invoices.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FLP_Money_Invoices.Location = New System.Drawing.Point(3, 24)
        Me.FLP_Money_Invoices.Name = "FLP_Money_Invoices"
        Me.FLP_Money_Invoices.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FLP_Money_Invoices.Size = New System.Drawing.Size(480, 75)
        Me.FLP_Money_Invoices.TabIndex = 29
        Me.FLP_Money_Invoices.WrapContents = False
        '
        'GunaLabel64
        '
        Me.GunaLabel64.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaLabel64.AutoSize = True
        Me.GunaLabel64.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GunaLabel64.ForeColor = System.Drawing.Color.SteelBlue
        Me.GunaLabel64.Location = New System.Drawing.Point(306, 4)
        Me.GunaLabel64.Name = "GunaLabel64"
        Me.GunaLabel64.Size = New System.Drawing.Size(177, 17)
        Me.GunaLabel64.TabIndex = 27
        Me.GunaLabel64.Text = "أخر  خمسة فواتير مسجلة"
        '
        'BunifuCards14
        '
        Me.BunifuCards14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BunifuCards14.BackColor = System.Drawing.Color.White
        Me.BunifuCards14.BorderRadius = 5
        Me.BunifuCards14.BottomSahddow = False
        Me.BunifuCards14.color = System.Drawing.Color.Goldenrod
        Me.BunifuCards14.Controls.Add(Me.FLP_Money_Payment)
        Me.BunifuCards14.Controls.Add(Me.GunaLabel58)
        Me.BunifuCards14.LeftSahddow = False
        Me.BunifuCards14.Location = New System.Drawing.Point(819, 271)
        Me.BunifuCards14.Name = "BunifuCards14"
        Me.BunifuCards14.RightSahddow = False
        Me.BunifuCards14.ShadowDepth = 20
        Me.BunifuCards14.Size = New System.Drawing.Size(486, 126)
        Me.BunifuCards14.TabIndex = 41
        '
        'FLP_Money_Payment
        '
        Me.FLP_Money_Payment.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FLP_Money_Payment.AutoScroll = True
        Me.FLP_Money_Payment.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FLP_Money_Payment.Location = New System.Drawing.Point(3, 24)
        Me.FLP_Money_Payment.Name = "FLP_Money_Payment"
        Me.FLP_Money_Payment.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FLP_Money_Payment.Size = New System.Drawing.Size(480, 99)
        Me.FLP_Money_Payment.TabIndex = 29
        Me.FLP_Money_Payment.WrapContents = False
        '
        'GunaLabel58
        '
        Me.GunaLabel58.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaLabel58.AutoSize = True
        Me.GunaLabel58.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel58.ForeColor = System.Drawing.Color.Teal
        Me.GunaLabel58.Location = New System.Drawing.Point(283, 3)
        Me.GunaLabel58.Name = "GunaLabel58"
        Me.GunaLabel58.Size = New System.Drawing.Size(200, 17)
        Me.GunaLabel58.TabIndex = 27
        Me.GunaLabel58.Text = " أخر خمسة مقبوضات مسجلة"
        Me.GunaLabel58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Money_InBills
        '
        Me.lbl_Money_InBills.AutoSize = True
        Me.lbl_Money_InBills.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_Money_InBills.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Money_InBills.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Money_InBills.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lbl_Money_InBills.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Money_InBills.Name = "lbl_Money_InBills"
        Me.lbl_Money_InBills.Size = New System.Drawing.Size(131, 26)
        Me.lbl_Money_InBills.TabIndex = 35
        Me.lbl_Money_InBills.Text = "0"
        Me.lbl_Money_InBills.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tbMoney.Controls.Add(Me.BunifuCards16)
        Me.tbMoney.Controls.Add(Me.BunifuCards15)
        Me.tbMoney.Controls.Add(Me.BunifuCards14)
        Me.tbMoney.Controls.Add(Me.BunifuCards10)
        Me.tbMoney.Controls.Add(Me.BunifuCards25)
        '
        'BunifuCards21
        '
        Me.BunifuCards21.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BunifuCards21.BackColor = System.Drawing.Color.White
        Me.BunifuCards21.BorderRadius = 5
        Me.BunifuCards21.BottomSahddow = False
        Me.BunifuCards21.color = System.Drawing.Color.Brown
        Me.BunifuCards21.LeftSahddow = False
        Me.BunifuCards21.Location = New System.Drawing.Point(20, 389)
        Me.BunifuCards21.Name = "BunifuCards21"
        Me.BunifuCards21.RightSahddow = False
        Me.BunifuCards21.ShadowDepth = 20
        Me.BunifuCards21.Size = New System.Drawing.Size(1189, 194)
        Me.BunifuCards21.TabIndex = 40
        '
        'BunifuCards9
        '
        Me.BunifuCards9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BunifuCards9.BackColor = System.Drawing.Color.White
        Me.BunifuCards9.BorderRadius = 5
        Me.BunifuCards9.BottomSahddow = False
        Me.BunifuCards9.color = System.Drawing.Color.MediumSeaGreen
        Me.BunifuCards9.Controls.Add(Me.Guna2Panel3)
        Me.BunifuCards9.Controls.Add(Me.GunaLabel35)
        Me.BunifuCards9.Controls.Add(Me.GIB_Office_Setting)
        Me.BunifuCards9.Controls.Add(Me.cboDashBoard_office_Yers)
        Me.BunifuCards9.LeftSahddow = False
        Me.BunifuCards9.Location = New System.Drawing.Point(520, 3)
        Me.BunifuCards9.Name = "BunifuCards9"
        Me.BunifuCards9.RightSahddow = False
        Me.BunifuCards9.ShadowDepth = 20
        Me.BunifuCards9.Size = New System.Drawing.Size(692, 201)
        Me.BunifuCards9.TabIndex = 37
        '
        'Guna2Panel3
        '
        Me.Guna2Panel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Panel3.BorderColor = System.Drawing.Color.Silver
        Me.Guna2Panel3.BorderRadius = 4
        Me.Guna2Panel3.BorderThickness = 2
        Me.Guna2Panel3.Controls.Add(Me.TableLayoutPanel32)
        Me.Guna2Panel3.Controls.Add(Me.TableLayoutPanel41)
        Me.Guna2Panel3.Controls.Add(Me.Indicator_Office_Main)
        Me.Guna2Panel3.Controls.Add(Me.TableLayoutPanel31)
        Me.Guna2Panel3.Controls.Add(Me.GCPB_Office_Main)
        Me.Guna2Panel3.Location = New System.Drawing.Point(13, 47)
        Me.Guna2Panel3.Name = "Guna2Panel3"
        Me.Guna2Panel3.ShadowDecoration.Parent = Me.Guna2Panel3
        Me.Guna2Panel3.Size = New System.Drawing.Size(676, 151)
        Me.Guna2Panel3.TabIndex = 37
        '
        'TableLayoutPanel32
        '
        Me.TableLayoutPanel32.ColumnCount = 1
        Me.TableLayoutPanel32.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel32.Controls.Add(Me.Guna2Separator8, 0, 1)
        Me.TableLayoutPanel32.Controls.Add(Me.lblOffice_NotPaid, 0, 0)
        Me.TableLayoutPanel32.Controls.Add(Me.lblOffice_Desc_NotPaid, 0, 2)
        Me.TableLayoutPanel32.Controls.Add(Me.Guna2Separator19, 0, 3)
        Me.TableLayoutPanel32.Controls.Add(Me.lblOffice_NotPaid_Count, 0, 4)
        Me.TableLayoutPanel32.Location = New System.Drawing.Point(43, 27)
        Me.TableLayoutPanel32.Name = "TableLayoutPanel32"
        Me.TableLayoutPanel32.RowCount = 5
        Me.TableLayoutPanel32.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 68.42105!))
        Me.TableLayoutPanel32.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 31.57895!))
        Me.TableLayoutPanel32.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel32.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 13.0!))
        Me.TableLayoutPanel32.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel32.Size = New System.Drawing.Size(117, 105)
        Me.TableLayoutPanel32.TabIndex = 38
        '
        'Guna2Separator8
        '
        Me.Guna2Separator8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Guna2Separator8.FillThickness = 3
        Me.Guna2Separator8.Location = New System.Drawing.Point(3, 30)
        Me.Guna2Separator8.Name = "Guna2Separator8"
        Me.Guna2Separator8.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Guna2Separator8.Size = New System.Drawing.Size(111, 6)
        Me.Guna2Separator8.TabIndex = 34
        '
        'lblOffice_NotPaid
        '
        Me.lblOffice_NotPaid.AutoSize = True
        Me.lblOffice_NotPaid.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblOffice_NotPaid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOffice_NotPaid.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblOffice_NotPaid.ForeColor = System.Drawing.Color.Tomato
        Me.lblOffice_NotPaid.Location = New System.Drawing.Point(3, 0)
        Me.lblOffice_NotPaid.Name = "lblOffice_NotPaid"
        Me.lblOffice_NotPaid.Size = New System.Drawing.Size(111, 27)
        Me.lblOffice_NotPaid.TabIndex = 35
        Me.lblOffice_NotPaid.Text = "0"
        Me.lblOffice_NotPaid.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOffice_Desc_NotPaid
        '
        Me.lblOffice_Desc_NotPaid.AutoSize = True
        Me.lblOffice_Desc_NotPaid.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblOffice_Desc_NotPaid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOffice_Desc_NotPaid.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOffice_Desc_NotPaid.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblOffice_Desc_NotPaid.Location = New System.Drawing.Point(3, 39)
        Me.lblOffice_Desc_NotPaid.Name = "lblOffice_Desc_NotPaid"
        Me.lblOffice_Desc_NotPaid.Size = New System.Drawing.Size(111, 32)
        Me.lblOffice_Desc_NotPaid.TabIndex = 35
        Me.lblOffice_Desc_NotPaid.Text = "Balance"
        Me.lblOffice_Desc_NotPaid.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Guna2Separator19
        '
        Me.Guna2Separator19.FillThickness = 3
        Me.Guna2Separator19.Location = New System.Drawing.Point(3, 74)
        Me.Guna2Separator19.Name = "Guna2Separator19"
        Me.Guna2Separator19.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Guna2Separator19.Size = New System.Drawing.Size(111, 6)
        Me.Guna2Separator19.TabIndex = 36
        '
        'lblOffice_NotPaid_Count
        '
        Me.lblOffice_NotPaid_Count.AutoSize = True
        Me.lblOffice_NotPaid_Count.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOffice_NotPaid_Count.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOffice_NotPaid_Count.ForeColor = System.Drawing.Color.Tomato
        Me.lblOffice_NotPaid_Count.Location = New System.Drawing.Point(3, 84)
        Me.lblOffice_NotPaid_Count.Name = "lblOffice_NotPaid_Count"
        Me.lblOffice_NotPaid_Count.Size = New System.Drawing.Size(111, 21)
        Me.lblOffice_NotPaid_Count.TabIndex = 35
        Me.lblOffice_NotPaid_Count.Text = "0"
        Me.lblOffice_NotPaid_Count.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel41
        '
        Me.TableLayoutPanel41.ColumnCount = 1
        Me.TableLayoutPanel41.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel41.Controls.Add(Me.Guna2Separator20, 0, 1)
        Me.TableLayoutPanel41.Controls.Add(Me.lblOffice_Paid, 0, 0)
        Me.TableLayoutPanel41.Controls.Add(Me.lblOffice_Desc_Paid, 0, 2)
        Me.TableLayoutPanel41.Controls.Add(Me.Guna2Separator21, 0, 3)
        Me.TableLayoutPanel41.Controls.Add(Me.lblOffice_Paid_Count, 0, 4)
        Me.TableLayoutPanel41.Location = New System.Drawing.Point(201, 27)
        Me.TableLayoutPanel41.Name = "TableLayoutPanel41"
        Me.TableLayoutPanel41.RowCount = 5
        Me.TableLayoutPanel41.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 68.42105!))
        Me.TableLayoutPanel41.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 31.57895!))
        Me.TableLayoutPanel41.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel41.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 13.0!))
        Me.TableLayoutPanel41.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel41.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel41.Size = New System.Drawing.Size(117, 105)
        Me.TableLayoutPanel41.TabIndex = 37
        '
        'Guna2Separator20
        '
        Me.Guna2Separator20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Guna2Separator20.FillThickness = 3
        Me.Guna2Separator20.Location = New System.Drawing.Point(3, 30)
        Me.Guna2Separator20.Name = "Guna2Separator20"
        Me.Guna2Separator20.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Guna2Separator20.Size = New System.Drawing.Size(111, 6)
        Me.Guna2Separator20.TabIndex = 34
        '
        'lblOffice_Paid
        '
        Me.lblOffice_Paid.AutoSize = True
        Me.lblOffice_Paid.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblOffice_Paid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOffice_Paid.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblOffice_Paid.ForeColor = System.Drawing.Color.DarkCyan
        Me.lblOffice_Paid.Location = New System.Drawing.Point(3, 0)
        Me.lblOffice_Paid.Name = "lblOffice_Paid"
        Me.lblOffice_Paid.Size = New System.Drawing.Size(111, 27)
        Me.lblOffice_Paid.TabIndex = 35
        Me.lblOffice_Paid.Text = "0"
        Me.lblOffice_Paid.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOffice_Desc_Paid
        '
        Me.lblOffice_Desc_Paid.AutoSize = True
        Me.lblOffice_Desc_Paid.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblOffice_Desc_Paid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOffice_Desc_Paid.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOffice_Desc_Paid.ForeColor = System.Drawing.Color.DarkCyan
        Me.lblOffice_Desc_Paid.Location = New System.Drawing.Point(3, 39)
        Me.lblOffice_Desc_Paid.Name = "lblOffice_Desc_Paid"
        Me.lblOffice_Desc_Paid.Size = New System.Drawing.Size(111, 32)
        Me.lblOffice_Desc_Paid.TabIndex = 35
        Me.lblOffice_Desc_Paid.Text = "Paid"
        Me.lblOffice_Desc_Paid.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Guna2Separator21
        '
        Me.Guna2Separator21.FillThickness = 3
        Me.Guna2Separator21.Location = New System.Drawing.Point(3, 74)
        Me.Guna2Separator21.Name = "Guna2Separator21"
        Me.Guna2Separator21.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Guna2Separator21.Size = New System.Drawing.Size(111, 6)
        Me.Guna2Separator21.TabIndex = 36
        '
        'lblOffice_Paid_Count
        '
        Me.lblOffice_Paid_Count.AutoSize = True
        Me.lblOffice_Paid_Count.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOffice_Paid_Count.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOffice_Paid_Count.ForeColor = System.Drawing.Color.DarkCyan
        Me.lblOffice_Paid_Count.Location = New System.Drawing.Point(3, 84)
        Me.lblOffice_Paid_Count.Name = "lblOffice_Paid_Count"
        Me.lblOffice_Paid_Count.Size = New System.Drawing.Size(111, 21)
        Me.lblOffice_Paid_Count.TabIndex = 35
        Me.lblOffice_Paid_Count.Text = "0"
        Me.lblOffice_Paid_Count.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Indicator_Office_Main
        '
        Me.Indicator_Office_Main.BackColor = System.Drawing.Color.White
        Me.Indicator_Office_Main.Location = New System.Drawing.Point(384, 114)
        Me.Indicator_Office_Main.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Indicator_Office_Main.Name = "Indicator_Office_Main"
        Me.Indicator_Office_Main.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Indicator_Office_Main.Size = New System.Drawing.Size(130, 27)
        Me.Indicator_Office_Main.TabIndex = 36
        '
        'TableLayoutPanel31
        '
        Me.TableLayoutPanel31.ColumnCount = 1
        Me.TableLayoutPanel31.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel31.Controls.Add(Me.Guna2Separator7, 0, 1)
        Me.TableLayoutPanel31.Controls.Add(Me.lblOffice_Total, 0, 0)
        Me.TableLayoutPanel31.Controls.Add(Me.Label12, 0, 2)
        Me.TableLayoutPanel31.Controls.Add(Me.Guna2Separator18, 0, 3)
        Me.TableLayoutPanel31.Controls.Add(Me.lblOffice_Total_Count, 0, 4)
        Me.TableLayoutPanel31.Location = New System.Drawing.Point(553, 27)
        Me.TableLayoutPanel31.Name = "TableLayoutPanel31"
        Me.TableLayoutPanel31.RowCount = 5
        Me.TableLayoutPanel31.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 68.42105!))
        Me.TableLayoutPanel31.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 31.57895!))
        Me.TableLayoutPanel31.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel31.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 13.0!))
        Me.TableLayoutPanel31.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel31.Size = New System.Drawing.Size(117, 105)
        Me.TableLayoutPanel31.TabIndex = 35
        '
        'Guna2Separator7
        '
        Me.Guna2Separator7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Guna2Separator7.FillThickness = 3
        Me.Guna2Separator7.Location = New System.Drawing.Point(3, 30)
        Me.Guna2Separator7.Name = "Guna2Separator7"
        Me.Guna2Separator7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Guna2Separator7.Size = New System.Drawing.Size(111, 6)
        Me.Guna2Separator7.TabIndex = 34
        '
        'lblOffice_Total
        '
        Me.lblOffice_Total.AutoSize = True
        Me.lblOffice_Total.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblOffice_Total.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOffice_Total.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblOffice_Total.ForeColor = System.Drawing.Color.Black
        Me.lblOffice_Total.Location = New System.Drawing.Point(3, 0)
        Me.lblOffice_Total.Name = "lblOffice_Total"
        Me.lblOffice_Total.Size = New System.Drawing.Size(111, 27)
        Me.lblOffice_Total.TabIndex = 35
        Me.lblOffice_Total.Text = "0"
        Me.lblOffice_Total.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(3, 39)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(111, 32)
        Me.Label12.TabIndex = 35
        Me.Label12.Text = "Total"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Guna2Separator18
        '
        Me.Guna2Separator18.FillThickness = 3
        Me.Guna2Separator18.Location = New System.Drawing.Point(3, 74)
        Me.Guna2Separator18.Name = "Guna2Separator18"
        Me.Guna2Separator18.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Guna2Separator18.Size = New System.Drawing.Size(111, 6)
        Me.Guna2Separator18.TabIndex = 36
        '
        'lblOffice_Total_Count
        '
        Me.lblOffice_Total_Count.AutoSize = True
        Me.lblOffice_Total_Count.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOffice_Total_Count.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOffice_Total_Count.ForeColor = System.Drawing.Color.Black
        Me.lblOffice_Total_Count.Location = New System.Drawing.Point(3, 84)
        Me.lblOffice_Total_Count.Name = "lblOffice_Total_Count"
        Me.lblOffice_Total_Count.Size = New System.Drawing.Size(111, 21)
        Me.lblOffice_Total_Count.TabIndex = 35
        Me.lblOffice_Total_Count.Text = "0"
        Me.lblOffice_Total_Count.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GCPB_Office_Main
        '
        Me.GCPB_Office_Main.Animated = True
        Me.GCPB_Office_Main.FillColor = System.Drawing.Color.OrangeRed
        Me.GCPB_Office_Main.FillThickness = 10
        Me.GCPB_Office_Main.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GCPB_Office_Main.ForeColor = System.Drawing.Color.Gray
        Me.GCPB_Office_Main.Location = New System.Drawing.Point(396, 7)
        Me.GCPB_Office_Main.Name = "GCPB_Office_Main"
        Me.GCPB_Office_Main.ProgressColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GCPB_Office_Main.ProgressColor2 = System.Drawing.Color.Green
        Me.GCPB_Office_Main.ProgressEndCap = System.Drawing.Drawing2D.LineCap.ArrowAnchor
        Me.GCPB_Office_Main.ProgressThickness = 10
        Me.GCPB_Office_Main.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GCPB_Office_Main.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.GCPB_Office_Main.ShadowDecoration.Parent = Me.GCPB_Office_Main
        Me.GCPB_Office_Main.ShowPercentage = True
        Me.GCPB_Office_Main.Size = New System.Drawing.Size(102, 101)
        Me.GCPB_Office_Main.TabIndex = 32
        Me.GCPB_Office_Main.Value = 1
        '
        'GunaLabel35
        '
        Me.GunaLabel35.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaLabel35.AutoSize = True
        Me.GunaLabel35.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel35.ForeColor = System.Drawing.Color.Teal
        Me.GunaLabel35.Location = New System.Drawing.Point(566, 13)
        Me.GunaLabel35.Name = "GunaLabel35"
        Me.GunaLabel35.Size = New System.Drawing.Size(122, 25)
        Me.GunaLabel35.TabIndex = 26
        Me.GunaLabel35.Text = "ملخص المكتب"
        '
        'GIB_Office_Setting
        '
        Me.GIB_Office_Setting.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GIB_Office_Setting.ContextMenuStrip = Me.GunaCM_Office
        Me.GIB_Office_Setting.DialogResult = System.Windows.Forms.DialogResult.None
        Me.GIB_Office_Setting.ImageSize = New System.Drawing.Size(25, 25)
        Me.GIB_Office_Setting.Location = New System.Drawing.Point(500, 13)
        Me.GIB_Office_Setting.Name = "GIB_Office_Setting"
        Me.GIB_Office_Setting.OnHoverImageOffset = New System.Drawing.Point(0, 0)
        Me.GIB_Office_Setting.Size = New System.Drawing.Size(25, 25)
        Me.GIB_Office_Setting.TabIndex = 28
        '
        'GunaCM_Office
        '
        Me.GunaCM_Office.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaCM_Office.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.GunaCM_Office.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmOfficeInfo, Me.tsmOfficeExpens, Me.tsmBaseExpSearch, Me.tsmRewards, Me.tsmPunish, Me.tsmEmpLoan, Me.tsmCustdy, Me.tsmPayroll_Issue, Me.tsmPayrollPayment, Me.EmpSalaryToolStripMenuItem, Me.ServicesToolStripMenuItem})
        Me.GunaCM_Office.Name = "GunaCM_Users"
        Me.GunaCM_Office.RenderStyle.ArrowColor = System.Drawing.Color.Maroon
        Me.GunaCM_Office.RenderStyle.BorderColor = System.Drawing.Color.Gainsboro
        Me.GunaCM_Office.RenderStyle.ColorTable = Nothing
        Me.GunaCM_Office.RenderStyle.RoundedEdges = True
        Me.GunaCM_Office.RenderStyle.SelectionArrowColor = System.Drawing.Color.White
        Me.GunaCM_Office.RenderStyle.SelectionBackColor = System.Drawing.Color.Thistle
        Me.GunaCM_Office.RenderStyle.SelectionForeColor = System.Drawing.Color.DarkSlateGray
        Me.GunaCM_Office.RenderStyle.SeparatorColor = System.Drawing.Color.Gainsboro
        Me.GunaCM_Office.RenderStyle.TextRenderingHint = Guna.UI.WinForms.DrawingTextRenderingHint.ClearTypeGridFit
        Me.GunaCM_Office.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GunaCM_Office.Size = New System.Drawing.Size(163, 238)
        '
        'tsmOfficeInfo
        '
        Me.tsmOfficeInfo.BackColor = System.Drawing.Color.White
        Me.tsmOfficeInfo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmOfficeInfo.Name = "tsmOfficeInfo"
        Me.tsmOfficeInfo.Size = New System.Drawing.Size(162, 26)
        Me.tsmOfficeInfo.Text = "معلومات المكتب"
        Me.tsmOfficeExpens.Font = Me.tsmOfficeInfo.Font
        Me.tsmOfficeExpens.Name = "tsmOfficeExpens"
        Me.tsmOfficeExpens.Text = "مصروفات المكتب"
        Me.tsmBaseExpSearch.Font = Me.tsmOfficeInfo.Font
        Me.tsmBaseExpSearch.Name = "tsmBaseExpSearch"
        Me.tsmBaseExpSearch.Text = "بحث الدفعات و المصاريف"
        '
        'tsmRewards
        '
        Me.tsmRewards.BackColor = System.Drawing.Color.White
        Me.tsmRewards.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmRewards.Name = "tsmRewards"
        Me.tsmRewards.Size = New System.Drawing.Size(162, 26)
        Me.tsmRewards.Text = "المكافئات"
        '
        'tsmPunish
        '
        Me.tsmPunish.BackColor = System.Drawing.Color.White
        Me.tsmPunish.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmPunish.Name = "tsmPunish"
        Me.tsmPunish.Size = New System.Drawing.Size(162, 26)
        Me.tsmPunish.Text = "الخصومات"
        '
        'tsmEmpLoan
        '
        Me.tsmEmpLoan.BackColor = System.Drawing.Color.White
        Me.tsmEmpLoan.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmEmpLoan.Name = "tsmEmpLoan"
        Me.tsmEmpLoan.Size = New System.Drawing.Size(162, 26)
        Me.tsmEmpLoan.Text = "السلف المالية"
        '
        'tsmCustdy
        '
        Me.tsmCustdy.BackColor = System.Drawing.Color.White
        Me.tsmCustdy.Enabled = False
        Me.tsmCustdy.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Strikeout), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmCustdy.Name = "tsmCustdy"
        Me.tsmCustdy.Size = New System.Drawing.Size(162, 26)
        Me.tsmCustdy.Text = "العهد المالية"
        '
        'tsmPayroll_Issue
        '
        Me.tsmPayroll_Issue.BackColor = System.Drawing.Color.White
        Me.tsmPayroll_Issue.Enabled = False
        Me.tsmPayroll_Issue.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Strikeout), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmPayroll_Issue.Name = "tsmPayroll_Issue"
        Me.tsmPayroll_Issue.Size = New System.Drawing.Size(162, 26)
        Me.tsmPayroll_Issue.Text = "اصدار الرواتب"
        '
        'tsmPayrollPayment
        '
        Me.tsmPayrollPayment.BackColor = System.Drawing.Color.White
        Me.tsmPayrollPayment.Enabled = False
        Me.tsmPayrollPayment.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Strikeout), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmPayrollPayment.Name = "tsmPayrollPayment"
        Me.tsmPayrollPayment.Size = New System.Drawing.Size(162, 26)
        Me.tsmPayrollPayment.Text = "دفع الرواتب"
        '
        'EmpSalaryToolStripMenuItem
        '
        Me.EmpSalaryToolStripMenuItem.BackColor = System.Drawing.Color.White
        Me.EmpSalaryToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmpSalaryToolStripMenuItem.Name = "EmpSalaryToolStripMenuItem"
        Me.EmpSalaryToolStripMenuItem.Size = New System.Drawing.Size(162, 26)
        Me.EmpSalaryToolStripMenuItem.Text = "EmpSalary"
        '
        'ServicesToolStripMenuItem
        '
        Me.ServicesToolStripMenuItem.Name = "ServicesToolStripMenuItem"
        Me.ServicesToolStripMenuItem.Size = New System.Drawing.Size(162, 26)
        Me.ServicesToolStripMenuItem.Text = "Services"
        '
        'cboDashBoard_office_Yers
        '
        Me.cboDashBoard_office_Yers.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboDashBoard_office_Yers.DataSource = Nothing
        Me.cboDashBoard_office_Yers.DisplayMember = Nothing
        Me.cboDashBoard_office_Yers.dtmNewspaperReportDateFrom = Nothing
        Me.cboDashBoard_office_Yers.dtmNewsPaperReportDateTo = Nothing
        Me.cboDashBoard_office_Yers.EnableSearch = False
        Me.cboDashBoard_office_Yers.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cboDashBoard_office_Yers.intAccountType = Nothing
        Me.cboDashBoard_office_Yers.intAssessmentCategoryId = Nothing
        Me.cboDashBoard_office_Yers.intCaseID = Nothing
        Me.cboDashBoard_office_Yers.intCourtId = Nothing
        Me.cboDashBoard_office_Yers.intCourtJudgmentType = Nothing
        Me.cboDashBoard_office_Yers.intCourtLocation = -1
        Me.cboDashBoard_office_Yers.intCourtType = Nothing
        Me.cboDashBoard_office_Yers.intCourtTypeCode = Nothing
        Me.cboDashBoard_office_Yers.intDepartmentCode = Nothing
        Me.cboDashBoard_office_Yers.intDocumentTypeCode = Nothing
        Me.cboDashBoard_office_Yers.intEventStatusCode = CType(0, Long)
        Me.cboDashBoard_office_Yers.IntExcePartyTypCode = -1
        Me.cboDashBoard_office_Yers.intIsWork = Nothing
        Me.cboDashBoard_office_Yers.intNewsPaperReportClosed = Nothing
        Me.cboDashBoard_office_Yers.intNpDocumentCategoryCode = Nothing
        Me.cboDashBoard_office_Yers.intParaFirst = Nothing
        Me.cboDashBoard_office_Yers.IntPartyCode = -1
        Me.cboDashBoard_office_Yers.IntPartyTypCode = -1
        Me.cboDashBoard_office_Yers.intPetitionTemplete = Nothing
        Me.cboDashBoard_office_Yers.intPropertyTypeCode = Nothing
        Me.cboDashBoard_office_Yers.intRegBook = CType(0, Long)
        Me.cboDashBoard_office_Yers.KeepYellowIfReadOnly = False
        Me.cboDashBoard_office_Yers.Location = New System.Drawing.Point(311, 10)
        Me.cboDashBoard_office_Yers.LookupType = NorreNor.ctrComboBox.LookupEnum.DashBoardYears
        Me.cboDashBoard_office_Yers.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboDashBoard_office_Yers.Name = "cboDashBoard_office_Yers"
        Me.cboDashBoard_office_Yers.Required = False
        Me.cboDashBoard_office_Yers.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboDashBoard_office_Yers.SelectedText = ""
        Me.cboDashBoard_office_Yers.SelectedValue = Nothing
        Me.cboDashBoard_office_Yers.Size = New System.Drawing.Size(147, 31)
        Me.cboDashBoard_office_Yers.TabIndex = 39
        Me.cboDashBoard_office_Yers.ValueMember = Nothing
        '
        'BunifuCards11
        '
        Me.BunifuCards11.BackColor = System.Drawing.Color.White
        Me.BunifuCards11.BorderRadius = 5
        Me.BunifuCards11.BottomSahddow = False
        Me.BunifuCards11.color = System.Drawing.Color.Purple
        Me.BunifuCards11.Controls.Add(Me.FLP_Office_Summary)
        Me.BunifuCards11.Controls.Add(Me.lblOffice_Header_summary)
        Me.BunifuCards11.LeftSahddow = False
        Me.BunifuCards11.Location = New System.Drawing.Point(25, 172)
        Me.BunifuCards11.Name = "BunifuCards11"
        Me.BunifuCards11.RightSahddow = False
        Me.BunifuCards11.ShadowDepth = 20
        Me.BunifuCards11.Size = New System.Drawing.Size(484, 224)
        Me.BunifuCards11.TabIndex = 38
        '
        'FLP_Office_Summary
        '
        Me.FLP_Office_Summary.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FLP_Office_Summary.AutoScroll = True
        Me.FLP_Office_Summary.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FLP_Office_Summary.Location = New System.Drawing.Point(3, 42)
        Me.FLP_Office_Summary.Name = "FLP_Office_Summary"
        Me.FLP_Office_Summary.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FLP_Office_Summary.Size = New System.Drawing.Size(476, 169)
        Me.FLP_Office_Summary.TabIndex = 29
        Me.FLP_Office_Summary.WrapContents = False
        '
        'lblOffice_Header_summary
        '
        Me.lblOffice_Header_summary.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOffice_Header_summary.AutoSize = True
        Me.lblOffice_Header_summary.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOffice_Header_summary.ForeColor = System.Drawing.Color.Teal
        Me.lblOffice_Header_summary.Location = New System.Drawing.Point(350, 14)
        Me.lblOffice_Header_summary.Name = "lblOffice_Header_summary"
        Me.lblOffice_Header_summary.Size = New System.Drawing.Size(113, 25)
        Me.lblOffice_Header_summary.TabIndex = 27
        Me.lblOffice_Header_summary.Tag = "مجاميع اخرخمسة سنين"
        '
        'BunifuCards13
        '
        Me.BunifuCards13.BackColor = System.Drawing.Color.White
        Me.BunifuCards13.BorderRadius = 5
        Me.BunifuCards13.BottomSahddow = False
        Me.BunifuCards13.color = System.Drawing.Color.DodgerBlue
        Me.BunifuCards13.Controls.Add(Me.FLP_Office_Last_Ten)
        Me.BunifuCards13.Controls.Add(Me.GunaLabel59)
        Me.BunifuCards13.LeftSahddow = False
        Me.BunifuCards13.Location = New System.Drawing.Point(25, 3)
        Me.BunifuCards13.Name = "BunifuCards13"
        Me.BunifuCards13.RightSahddow = False
        Me.BunifuCards13.ShadowDepth = 20
        Me.BunifuCards13.Size = New System.Drawing.Size(479, 158)
        Me.BunifuCards13.TabIndex = 39
        '
        'FLP_Office_Last_Ten
        '
        Me.FLP_Office_Last_Ten.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FLP_Office_Last_Ten.AutoScroll = True
        Me.FLP_Office_Last_Ten.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FLP_Office_Last_Ten.Location = New System.Drawing.Point(3, 47)
        Me.FLP_Office_Last_Ten.Name = "FLP_Office_Last_Ten"
        Me.FLP_Office_Last_Ten.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FLP_Office_Last_Ten.Size = New System.Drawing.Size(471, 107)
        Me.FLP_Office_Last_Ten.TabIndex = 29
        Me.FLP_Office_Last_Ten.WrapContents = False
        '
        'GunaLabel59
        '
        Me.GunaLabel59.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaLabel59.AutoSize = True
        Me.GunaLabel59.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel59.ForeColor = System.Drawing.Color.Teal
        Me.GunaLabel59.Location = New System.Drawing.Point(350, 16)
        Me.GunaLabel59.Name = "GunaLabel59"
        Me.GunaLabel59.Size = New System.Drawing.Size(113, 25)
        Me.GunaLabel59.TabIndex = 27
        Me.GunaLabel59.Tag = " أخر عشرة مصاريف"
        Me.tbOffice.Controls.Add(Me.BunifuCards21)
        Me.tbOffice.Controls.Add(Me.BunifuCards9)
        Me.tbOffice.Controls.Add(Me.BunifuCards11)
        Me.tbOffice.Controls.Add(Me.BunifuCards13)
        '
        'GunaElipsePanel10
        '
        Me.GunaElipsePanel10.BackColor = System.Drawing.Color.Transparent
        Me.GunaElipsePanel10.BaseColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(119, Byte), Integer))
        Me.GunaElipsePanel10.Controls.Add(Me.Guna2CirclePictureBox5)
        Me.GunaElipsePanel10.Controls.Add(Me.TableLayoutPanel42)
        Me.GunaElipsePanel10.Controls.Add(Me.GunaAdvenceButton10)
        Me.GunaElipsePanel10.Location = New System.Drawing.Point(15, 9)
        Me.GunaElipsePanel10.Name = "GunaElipsePanel10"
        Me.GunaElipsePanel10.Size = New System.Drawing.Size(288, 129)
        Me.GunaElipsePanel10.TabIndex = 20
        '
        'Guna2CirclePictureBox5
        '
        Me.Guna2CirclePictureBox5.InitialImage = Nothing
        Me.Guna2CirclePictureBox5.Location = New System.Drawing.Point(11, 11)
        Me.Guna2CirclePictureBox5.Name = "Guna2CirclePictureBox5"
        Me.Guna2CirclePictureBox5.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.Guna2CirclePictureBox5.ShadowDecoration.Parent = Me.Guna2CirclePictureBox5
        Me.Guna2CirclePictureBox5.Size = New System.Drawing.Size(65, 64)
        Me.Guna2CirclePictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Guna2CirclePictureBox5.TabIndex = 28
        Me.Guna2CirclePictureBox5.TabStop = False
        '
        'TableLayoutPanel42
        '
        Me.TableLayoutPanel42.ColumnCount = 1
        Me.TableLayoutPanel42.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel42.Controls.Add(Me.lbl_Home_Files, 0, 0)
        Me.TableLayoutPanel42.Controls.Add(Me.GunaLabel13, 0, 1)
        Me.TableLayoutPanel42.Location = New System.Drawing.Point(82, 17)
        Me.TableLayoutPanel42.Name = "TableLayoutPanel42"
        Me.TableLayoutPanel42.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel42.RowCount = 2
        Me.TableLayoutPanel42.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel42.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel42.Size = New System.Drawing.Size(155, 58)
        Me.TableLayoutPanel42.TabIndex = 4
        '
        'lbl_Home_Files
        '
        Me.lbl_Home_Files.AutoSize = True
        Me.lbl_Home_Files.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Home_Files.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Home_Files.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_Home_Files.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Home_Files.Name = "lbl_Home_Files"
        Me.lbl_Home_Files.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Home_Files.Size = New System.Drawing.Size(149, 31)
        Me.lbl_Home_Files.TabIndex = 3
        Me.lbl_Home_Files.Text = "0"
        Me.lbl_Home_Files.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GunaLabel13
        '
        Me.GunaLabel13.AutoSize = True
        Me.GunaLabel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel13.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GunaLabel13.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GunaLabel13.Location = New System.Drawing.Point(3, 31)
        Me.GunaLabel13.Name = "GunaLabel13"
        Me.GunaLabel13.Size = New System.Drawing.Size(149, 27)
        Me.GunaLabel13.TabIndex = 2
        Me.GunaLabel13.Text = "عدد الملفات المخزنة"
        Me.GunaLabel13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GunaAdvenceButton10
        '
        Me.GunaAdvenceButton10.AnimationHoverSpeed = 0.07!
        Me.GunaAdvenceButton10.AnimationSpeed = 0.03!
        Me.GunaAdvenceButton10.BaseColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.GunaAdvenceButton10.BorderColor = System.Drawing.Color.Black
        Me.GunaAdvenceButton10.CheckedBaseColor = System.Drawing.Color.Gray
        Me.GunaAdvenceButton10.CheckedBorderColor = System.Drawing.Color.Black
        Me.GunaAdvenceButton10.CheckedForeColor = System.Drawing.Color.White
        Me.GunaAdvenceButton10.CheckedLineColor = System.Drawing.Color.DimGray
        Me.GunaAdvenceButton10.DialogResult = System.Windows.Forms.DialogResult.None
        Me.GunaAdvenceButton10.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GunaAdvenceButton10.FocusedColor = System.Drawing.Color.Empty
        Me.GunaAdvenceButton10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaAdvenceButton10.ForeColor = System.Drawing.Color.White
        Me.GunaAdvenceButton10.ImageAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.GunaAdvenceButton10.ImageSize = New System.Drawing.Size(22, 22)
        Me.GunaAdvenceButton10.LineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.GunaAdvenceButton10.Location = New System.Drawing.Point(0, 107)
        Me.GunaAdvenceButton10.Name = "GunaAdvenceButton10"
        Me.GunaAdvenceButton10.OnHoverBaseColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GunaAdvenceButton10.OnHoverBorderColor = System.Drawing.Color.Black
        Me.GunaAdvenceButton10.OnHoverForeColor = System.Drawing.Color.White
        Me.GunaAdvenceButton10.OnHoverImage = Nothing
        Me.GunaAdvenceButton10.OnHoverLineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.GunaAdvenceButton10.OnPressedColor = System.Drawing.Color.Black
        Me.GunaAdvenceButton10.Size = New System.Drawing.Size(288, 22)
        Me.GunaAdvenceButton10.TabIndex = 0
        Me.GunaAdvenceButton10.Text = "اظهر الجميع"
        Me.GunaAdvenceButton10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.GunaAdvenceButton10.Visible = False
        '
        'GunaElipsePanel11
        '
        Me.GunaElipsePanel11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaElipsePanel11.BackColor = System.Drawing.Color.Transparent
        Me.GunaElipsePanel11.BaseColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.GunaElipsePanel11.Controls.Add(Me.TableLayoutPanel43)
        Me.GunaElipsePanel11.Controls.Add(Me.Guna2CirclePictureBox8)
        Me.GunaElipsePanel11.Controls.Add(Me.btn_Home_Srh_ThisMON)
        Me.GunaElipsePanel11.Location = New System.Drawing.Point(998, 34)
        Me.GunaElipsePanel11.Name = "GunaElipsePanel11"
        Me.GunaElipsePanel11.Size = New System.Drawing.Size(241, 101)
        Me.GunaElipsePanel11.TabIndex = 19
        '
        'TableLayoutPanel43
        '
        Me.TableLayoutPanel43.ColumnCount = 1
        Me.TableLayoutPanel43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel43.Controls.Add(Me.lbl_Home_Cases, 0, 0)
        Me.TableLayoutPanel43.Controls.Add(Me.GunaLabel21, 0, 1)
        Me.TableLayoutPanel43.Location = New System.Drawing.Point(82, 14)
        Me.TableLayoutPanel43.Name = "TableLayoutPanel43"
        Me.TableLayoutPanel43.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel43.RowCount = 2
        Me.TableLayoutPanel43.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel43.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel43.Size = New System.Drawing.Size(155, 62)
        Me.TableLayoutPanel43.TabIndex = 4
        '
        'lbl_Home_Cases
        '
        Me.lbl_Home_Cases.AutoSize = True
        Me.lbl_Home_Cases.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_Home_Cases.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Home_Cases.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Home_Cases.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_Home_Cases.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Home_Cases.Name = "lbl_Home_Cases"
        Me.lbl_Home_Cases.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Home_Cases.Size = New System.Drawing.Size(149, 34)
        Me.lbl_Home_Cases.TabIndex = 3
        Me.lbl_Home_Cases.Text = "0"
        Me.lbl_Home_Cases.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GunaLabel21
        '
        Me.GunaLabel21.AutoSize = True
        Me.GunaLabel21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel21.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GunaLabel21.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GunaLabel21.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel21.Name = "GunaLabel21"
        Me.GunaLabel21.Size = New System.Drawing.Size(149, 28)
        Me.GunaLabel21.TabIndex = 2
        Me.GunaLabel21.Text = "قضايا هذا الشهر"
        Me.GunaLabel21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Guna2CirclePictureBox8
        '
        Me.Guna2CirclePictureBox8.InitialImage = Nothing
        Me.Guna2CirclePictureBox8.Location = New System.Drawing.Point(12, 9)
        Me.Guna2CirclePictureBox8.Name = "Guna2CirclePictureBox8"
        Me.Guna2CirclePictureBox8.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.Guna2CirclePictureBox8.ShadowDecoration.Parent = Me.Guna2CirclePictureBox8
        Me.Guna2CirclePictureBox8.Size = New System.Drawing.Size(65, 64)
        Me.Guna2CirclePictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Guna2CirclePictureBox8.TabIndex = 1
        Me.Guna2CirclePictureBox8.TabStop = False
        '
        'btn_Home_Srh_ThisMON
        '
        Me.btn_Home_Srh_ThisMON.AnimationHoverSpeed = 0.07!
        Me.btn_Home_Srh_ThisMON.AnimationSpeed = 0.03!
        Me.btn_Home_Srh_ThisMON.BaseColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btn_Home_Srh_ThisMON.BorderColor = System.Drawing.Color.Black
        Me.btn_Home_Srh_ThisMON.CheckedBaseColor = System.Drawing.Color.Gray
        Me.btn_Home_Srh_ThisMON.CheckedBorderColor = System.Drawing.Color.Black
        Me.btn_Home_Srh_ThisMON.CheckedForeColor = System.Drawing.Color.White
        Me.btn_Home_Srh_ThisMON.CheckedLineColor = System.Drawing.Color.DimGray
        Me.btn_Home_Srh_ThisMON.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btn_Home_Srh_ThisMON.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btn_Home_Srh_ThisMON.FocusedColor = System.Drawing.Color.Empty
        Me.btn_Home_Srh_ThisMON.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Home_Srh_ThisMON.ForeColor = System.Drawing.Color.White
        Me.btn_Home_Srh_ThisMON.ImageAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.btn_Home_Srh_ThisMON.ImageSize = New System.Drawing.Size(22, 22)
        Me.btn_Home_Srh_ThisMON.LineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btn_Home_Srh_ThisMON.Location = New System.Drawing.Point(0, 79)
        Me.btn_Home_Srh_ThisMON.Name = "btn_Home_Srh_ThisMON"
        Me.btn_Home_Srh_ThisMON.OnHoverBaseColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn_Home_Srh_ThisMON.OnHoverBorderColor = System.Drawing.Color.Black
        Me.btn_Home_Srh_ThisMON.OnHoverForeColor = System.Drawing.Color.White
        Me.btn_Home_Srh_ThisMON.OnHoverImage = Nothing
        Me.btn_Home_Srh_ThisMON.OnHoverLineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btn_Home_Srh_ThisMON.OnPressedColor = System.Drawing.Color.Black
        Me.btn_Home_Srh_ThisMON.Size = New System.Drawing.Size(241, 22)
        Me.btn_Home_Srh_ThisMON.TabIndex = 0
        Me.btn_Home_Srh_ThisMON.Text = "أظهر الجميع"
        Me.btn_Home_Srh_ThisMON.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GunaElipsePanel5
        '
        Me.GunaElipsePanel5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaElipsePanel5.BackColor = System.Drawing.Color.Transparent
        Me.GunaElipsePanel5.BaseColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.GunaElipsePanel5.Controls.Add(Me.TableLayoutPanel5)
        Me.GunaElipsePanel5.Controls.Add(Me.Guna2CirclePictureBox4)
        Me.GunaElipsePanel5.Controls.Add(Me.btn_Home_Srh_Wrk_ThisMON)
        Me.GunaElipsePanel5.Location = New System.Drawing.Point(700, 34)
        Me.GunaElipsePanel5.Name = "GunaElipsePanel5"
        Me.GunaElipsePanel5.Size = New System.Drawing.Size(270, 101)
        Me.GunaElipsePanel5.TabIndex = 18
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 1
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.lbl_Home_Work, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.GunaLabel27, 0, 1)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(82, 14)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel5.RowCount = 2
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(155, 62)
        Me.TableLayoutPanel5.TabIndex = 4
        '
        'lbl_Home_Work
        '
        Me.lbl_Home_Work.AutoSize = True
        Me.lbl_Home_Work.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_Home_Work.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Home_Work.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Home_Work.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_Home_Work.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Home_Work.Name = "lbl_Home_Work"
        Me.lbl_Home_Work.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Home_Work.Size = New System.Drawing.Size(149, 34)
        Me.lbl_Home_Work.TabIndex = 3
        Me.lbl_Home_Work.Text = "0"
        Me.lbl_Home_Work.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GunaLabel27
        '
        Me.GunaLabel27.AutoSize = True
        Me.GunaLabel27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel27.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GunaLabel27.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GunaLabel27.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel27.Name = "GunaLabel27"
        Me.GunaLabel27.Size = New System.Drawing.Size(149, 28)
        Me.GunaLabel27.TabIndex = 2
        Me.GunaLabel27.Text = "أعمال هذا الشهر"
        Me.GunaLabel27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Guna2CirclePictureBox4
        '
        Me.Guna2CirclePictureBox4.InitialImage = Nothing
        Me.Guna2CirclePictureBox4.Location = New System.Drawing.Point(12, 9)
        Me.Guna2CirclePictureBox4.Name = "Guna2CirclePictureBox4"
        Me.Guna2CirclePictureBox4.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.Guna2CirclePictureBox4.ShadowDecoration.Parent = Me.Guna2CirclePictureBox4
        Me.Guna2CirclePictureBox4.Size = New System.Drawing.Size(65, 64)
        Me.Guna2CirclePictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Guna2CirclePictureBox4.TabIndex = 1
        Me.Guna2CirclePictureBox4.TabStop = False
        '
        'btn_Home_Srh_Wrk_ThisMON
        '
        Me.btn_Home_Srh_Wrk_ThisMON.AnimationHoverSpeed = 0.07!
        Me.btn_Home_Srh_Wrk_ThisMON.AnimationSpeed = 0.03!
        Me.btn_Home_Srh_Wrk_ThisMON.BaseColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.btn_Home_Srh_Wrk_ThisMON.BorderColor = System.Drawing.Color.Black
        Me.btn_Home_Srh_Wrk_ThisMON.CheckedBaseColor = System.Drawing.Color.Gray
        Me.btn_Home_Srh_Wrk_ThisMON.CheckedBorderColor = System.Drawing.Color.Black
        Me.btn_Home_Srh_Wrk_ThisMON.CheckedForeColor = System.Drawing.Color.White
        Me.btn_Home_Srh_Wrk_ThisMON.CheckedLineColor = System.Drawing.Color.DimGray
        Me.btn_Home_Srh_Wrk_ThisMON.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btn_Home_Srh_Wrk_ThisMON.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btn_Home_Srh_Wrk_ThisMON.FocusedColor = System.Drawing.Color.Empty
        Me.btn_Home_Srh_Wrk_ThisMON.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Home_Srh_Wrk_ThisMON.ForeColor = System.Drawing.Color.White
        Me.btn_Home_Srh_Wrk_ThisMON.ImageAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.btn_Home_Srh_Wrk_ThisMON.ImageSize = New System.Drawing.Size(22, 22)
        Me.btn_Home_Srh_Wrk_ThisMON.LineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btn_Home_Srh_Wrk_ThisMON.Location = New System.Drawing.Point(0, 79)
        Me.btn_Home_Srh_Wrk_ThisMON.Name = "btn_Home_Srh_Wrk_ThisMON"
        Me.btn_Home_Srh_Wrk_ThisMON.OnHoverBaseColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn_Home_Srh_Wrk_ThisMON.OnHoverBorderColor = System.Drawing.Color.Black
        Me.btn_Home_Srh_Wrk_ThisMON.OnHoverForeColor = System.Drawing.Color.White
        Me.btn_Home_Srh_Wrk_ThisMON.OnHoverImage = Nothing
        Me.btn_Home_Srh_Wrk_ThisMON.OnHoverLineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btn_Home_Srh_Wrk_ThisMON.OnPressedColor = System.Drawing.Color.Black
        Me.btn_Home_Srh_Wrk_ThisMON.Size = New System.Drawing.Size(270, 22)
        Me.btn_Home_Srh_Wrk_ThisMON.TabIndex = 0
        Me.btn_Home_Srh_Wrk_ThisMON.Text = "أظهر الجميع"
        Me.btn_Home_Srh_Wrk_ThisMON.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GunaElipsePanel4
        '
        Me.GunaElipsePanel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaElipsePanel4.BackColor = System.Drawing.Color.Transparent
        Me.GunaElipsePanel4.BaseColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.GunaElipsePanel4.Controls.Add(Me.TableLayoutPanel13)
        Me.GunaElipsePanel4.Controls.Add(Me.Guna2CirclePictureBox3)
        Me.GunaElipsePanel4.Controls.Add(Me.GunaAdvenceButton8)
        Me.GunaElipsePanel4.Location = New System.Drawing.Point(406, 34)
        Me.GunaElipsePanel4.Name = "GunaElipsePanel4"
        Me.GunaElipsePanel4.Size = New System.Drawing.Size(270, 101)
        Me.GunaElipsePanel4.TabIndex = 17
        '
        'TableLayoutPanel13
        '
        Me.TableLayoutPanel13.ColumnCount = 1
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel13.Controls.Add(Me.lbl_Home_Clients, 0, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.GunaLabel29, 0, 1)
        Me.TableLayoutPanel13.Location = New System.Drawing.Point(82, 14)
        Me.TableLayoutPanel13.Name = "TableLayoutPanel13"
        Me.TableLayoutPanel13.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel13.RowCount = 2
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel13.Size = New System.Drawing.Size(155, 62)
        Me.TableLayoutPanel13.TabIndex = 4
        '
        'lbl_Home_Clients
        '
        Me.lbl_Home_Clients.AutoSize = True
        Me.lbl_Home_Clients.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_Home_Clients.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Home_Clients.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Home_Clients.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_Home_Clients.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Home_Clients.Name = "lbl_Home_Clients"
        Me.lbl_Home_Clients.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Home_Clients.Size = New System.Drawing.Size(149, 34)
        Me.lbl_Home_Clients.TabIndex = 3
        Me.lbl_Home_Clients.Text = "0"
        Me.lbl_Home_Clients.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GunaLabel29
        '
        Me.GunaLabel29.AutoSize = True
        Me.GunaLabel29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel29.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GunaLabel29.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GunaLabel29.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel29.Name = "GunaLabel29"
        Me.GunaLabel29.Size = New System.Drawing.Size(149, 28)
        Me.GunaLabel29.TabIndex = 2
        Me.GunaLabel29.Text = "عملاء جدد"
        Me.GunaLabel29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Guna2CirclePictureBox3
        '
        Me.Guna2CirclePictureBox3.InitialImage = Nothing
        Me.Guna2CirclePictureBox3.Location = New System.Drawing.Point(12, 9)
        Me.Guna2CirclePictureBox3.Name = "Guna2CirclePictureBox3"
        Me.Guna2CirclePictureBox3.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.Guna2CirclePictureBox3.ShadowDecoration.Parent = Me.Guna2CirclePictureBox3
        Me.Guna2CirclePictureBox3.Size = New System.Drawing.Size(65, 64)
        Me.Guna2CirclePictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Guna2CirclePictureBox3.TabIndex = 1
        Me.Guna2CirclePictureBox3.TabStop = False
        '
        'GunaAdvenceButton8
        '
        Me.GunaAdvenceButton8.AnimationHoverSpeed = 0.07!
        Me.GunaAdvenceButton8.AnimationSpeed = 0.03!
        Me.GunaAdvenceButton8.BaseColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.GunaAdvenceButton8.BorderColor = System.Drawing.Color.Black
        Me.GunaAdvenceButton8.CheckedBaseColor = System.Drawing.Color.Gray
        Me.GunaAdvenceButton8.CheckedBorderColor = System.Drawing.Color.Black
        Me.GunaAdvenceButton8.CheckedForeColor = System.Drawing.Color.White
        Me.GunaAdvenceButton8.CheckedLineColor = System.Drawing.Color.DimGray
        Me.GunaAdvenceButton8.DialogResult = System.Windows.Forms.DialogResult.None
        Me.GunaAdvenceButton8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GunaAdvenceButton8.FocusedColor = System.Drawing.Color.Empty
        Me.GunaAdvenceButton8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaAdvenceButton8.ForeColor = System.Drawing.Color.White
        Me.GunaAdvenceButton8.ImageAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.GunaAdvenceButton8.ImageSize = New System.Drawing.Size(22, 22)
        Me.GunaAdvenceButton8.LineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.GunaAdvenceButton8.Location = New System.Drawing.Point(0, 79)
        Me.GunaAdvenceButton8.Name = "GunaAdvenceButton8"
        Me.GunaAdvenceButton8.OnHoverBaseColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GunaAdvenceButton8.OnHoverBorderColor = System.Drawing.Color.Black
        Me.GunaAdvenceButton8.OnHoverForeColor = System.Drawing.Color.White
        Me.GunaAdvenceButton8.OnHoverImage = Nothing
        Me.GunaAdvenceButton8.OnHoverLineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.GunaAdvenceButton8.OnPressedColor = System.Drawing.Color.Black
        Me.GunaAdvenceButton8.Size = New System.Drawing.Size(270, 22)
        Me.GunaAdvenceButton8.TabIndex = 0
        Me.GunaAdvenceButton8.Text = "أظهر الجميع"
        Me.GunaAdvenceButton8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GunaElipsePanel13
        '
        Me.GunaElipsePanel13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaElipsePanel13.BackColor = System.Drawing.Color.Transparent
        Me.GunaElipsePanel13.BaseColor = System.Drawing.Color.Silver
        Me.GunaElipsePanel13.Controls.Add(Me.GunaAdvenceButton13)
        Me.GunaElipsePanel13.Location = New System.Drawing.Point(998, 355)
        Me.GunaElipsePanel13.Name = "GunaElipsePanel13"
        Me.GunaElipsePanel13.Size = New System.Drawing.Size(243, 101)
        Me.GunaElipsePanel13.TabIndex = 22
        '
        'GunaAdvenceButton13
        '
        Me.GunaAdvenceButton13.AnimationHoverSpeed = 0.07!
        Me.GunaAdvenceButton13.AnimationSpeed = 0.03!
        Me.GunaAdvenceButton13.BaseColor = System.Drawing.Color.DarkGray
        Me.GunaAdvenceButton13.BorderColor = System.Drawing.Color.Black
        Me.GunaAdvenceButton13.CheckedBaseColor = System.Drawing.Color.Gray
        Me.GunaAdvenceButton13.CheckedBorderColor = System.Drawing.Color.Black
        Me.GunaAdvenceButton13.CheckedForeColor = System.Drawing.Color.White
        Me.GunaAdvenceButton13.CheckedLineColor = System.Drawing.Color.DimGray
        Me.GunaAdvenceButton13.DialogResult = System.Windows.Forms.DialogResult.None
        Me.GunaAdvenceButton13.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GunaAdvenceButton13.FocusedColor = System.Drawing.Color.Empty
        Me.GunaAdvenceButton13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaAdvenceButton13.ForeColor = System.Drawing.Color.White
        Me.GunaAdvenceButton13.ImageAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.GunaAdvenceButton13.ImageSize = New System.Drawing.Size(22, 22)
        Me.GunaAdvenceButton13.LineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.GunaAdvenceButton13.Location = New System.Drawing.Point(0, 79)
        Me.GunaAdvenceButton13.Name = "GunaAdvenceButton13"
        Me.GunaAdvenceButton13.OnHoverBaseColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GunaAdvenceButton13.OnHoverBorderColor = System.Drawing.Color.Black
        Me.GunaAdvenceButton13.OnHoverForeColor = System.Drawing.Color.White
        Me.GunaAdvenceButton13.OnHoverImage = Nothing
        Me.GunaAdvenceButton13.OnHoverLineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.GunaAdvenceButton13.OnPressedColor = System.Drawing.Color.Black
        Me.GunaAdvenceButton13.Size = New System.Drawing.Size(243, 22)
        Me.GunaAdvenceButton13.TabIndex = 0
        Me.GunaAdvenceButton13.Text = "Disabled"
        Me.GunaAdvenceButton13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GunaAdvenceButton12
        '
        Me.GunaAdvenceButton12.AnimationHoverSpeed = 0.07!
        Me.GunaAdvenceButton12.AnimationSpeed = 0.03!
        Me.GunaAdvenceButton12.BaseColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(76, Byte), Integer))
        Me.GunaAdvenceButton12.BorderColor = System.Drawing.Color.Black
        Me.GunaAdvenceButton12.CheckedBaseColor = System.Drawing.Color.Gray
        Me.GunaAdvenceButton12.CheckedBorderColor = System.Drawing.Color.Black
        Me.GunaAdvenceButton12.CheckedForeColor = System.Drawing.Color.White
        Me.GunaAdvenceButton12.CheckedLineColor = System.Drawing.Color.DimGray
        Me.GunaAdvenceButton12.DialogResult = System.Windows.Forms.DialogResult.None
        Me.GunaAdvenceButton12.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GunaAdvenceButton12.FocusedColor = System.Drawing.Color.Empty
        Me.GunaAdvenceButton12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaAdvenceButton12.ForeColor = System.Drawing.Color.White
        Me.GunaAdvenceButton12.ImageAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.GunaAdvenceButton12.ImageSize = New System.Drawing.Size(22, 22)
        Me.GunaAdvenceButton12.LineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.GunaAdvenceButton12.Location = New System.Drawing.Point(0, 79)
        Me.GunaAdvenceButton12.Name = "GunaAdvenceButton12"
        Me.GunaAdvenceButton12.OnHoverBaseColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GunaAdvenceButton12.OnHoverBorderColor = System.Drawing.Color.Black
        Me.GunaAdvenceButton12.OnHoverForeColor = System.Drawing.Color.White
        Me.GunaAdvenceButton12.OnHoverImage = Nothing
        Me.GunaAdvenceButton12.OnHoverLineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.GunaAdvenceButton12.OnPressedColor = System.Drawing.Color.Black
        Me.GunaAdvenceButton12.Size = New System.Drawing.Size(243, 22)
        Me.GunaAdvenceButton12.TabIndex = 0
        Me.GunaAdvenceButton12.Text = "Disabled"
        Me.GunaAdvenceButton12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.btnShowFav.Location = New System.Drawing.Point(406, 150)
        Me.btnShowFav.Name = "btnShowFav"
        Me.btnShowFav.Size = New System.Drawing.Size(270, 40)
        Me.btnShowFav.Text = "المفضل لدي"
        Me.tbHome.Controls.Add(Me.btnShowFav)
        Me.tbHome.Controls.Add(Me.GunaElipsePanel13)
        Me.tbHome.Controls.Add(Me.GunaElipsePanel10)
        Me.tbHome.Controls.Add(Me.GunaElipsePanel11)
        Me.tbHome.Controls.Add(Me.GunaElipsePanel5)
        Me.tbHome.Controls.Add(Me.GunaElipsePanel4)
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
        Me.pnl_gu_header.Controls.Add(Me.Guna2PictureBox4)
        Me.pnl_gu_header.Controls.Add(Me.Guna2PictureBox5)
        Me.pnl_gu_header.Controls.Add(Me.Guna2PictureBox6)
        '
        'Guna2PictureBox4
        '
        Me.Guna2PictureBox4.Location = New System.Drawing.Point(824, 8)
        Me.Guna2PictureBox4.Name = "Guna2PictureBox4"
        Me.Guna2PictureBox4.Size = New System.Drawing.Size(30, 30)
        '
        'Guna2PictureBox5
        '
        Me.Guna2PictureBox5.Location = New System.Drawing.Point(858, 8)
        Me.Guna2PictureBox5.Name = "Guna2PictureBox5"
        Me.Guna2PictureBox5.Size = New System.Drawing.Size(30, 30)
        '
        'Guna2PictureBox6
        '
        Me.Guna2PictureBox6.Location = New System.Drawing.Point(892, 8)
        Me.Guna2PictureBox6.Name = "Guna2PictureBox6"
        Me.Guna2PictureBox6.Size = New System.Drawing.Size(30, 30)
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
        Me.pnl_gu_Header_2nd.Controls.Add(Me.GunaLabel1)
        Me.pnl_gu_Header_2nd.Controls.Add(Me.BunifuButton1)
        '
        'GunaLabel1
        '
        Me.GunaLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel1.Name = "GunaLabel1"
        Me.GunaLabel1.Text = "Dashboard"
        Me.GunaLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GunaLabel1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        '
        'BunifuButton1
        '
        Me.BunifuButton1.Dock = System.Windows.Forms.DockStyle.Left
        Me.BunifuButton1.Name = "BunifuButton1"
        Me.BunifuButton1.Size = New System.Drawing.Size(100, 28)
        Me.BunifuButton1.Text = "BunifuButton1"
        Me.BunifuButton1.Visible = False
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
        Me.pnl_gu_right_Menu.Controls.Add(Me.btn_DB_Client)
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
        'btn_DB_Client
        '
        Me.btn_DB_Client.Location = New System.Drawing.Point(10, 586)
        Me.btn_DB_Client.Name = "btn_DB_Client"
        Me.btn_DB_Client.Size = New System.Drawing.Size(64, 64)
        Me.btn_DB_Client.Text = "Clients"
        Me.btn_DB_Client.Font = New System.Drawing.Font("Tahoma", 8.25!)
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
        Me.tbClient.Controls.Add(Me.UC_Client1)
        '
        'UC_Client1
        '
        Me.UC_Client1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC_Client1.Name = "UC_Client1"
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
        Me.tbHome.Controls.Add(Me.GunaElipsePanel6)
        Me.tbHome.Controls.Add(Me.GunaElipsePanel12)
        Me.tbHome.Controls.Add(Me.BC_Home_Cost)
        Me.tbHome.Controls.Add(Me.BC_Home_Income)
        Me.tbHome.Controls.Add(Me.BC_Home_Balance)
        Me.tbHome.Controls.Add(Me.BC_Home_In_vs_out)
        Me.GunaElipsePanel13.Location = New System.Drawing.Point(998, 575)
        '
        'GunaElipsePanel6
        '
        Me.GunaElipsePanel6.Location = New System.Drawing.Point(998, 141)
        Me.GunaElipsePanel6.Name = "GunaElipsePanel6"
        Me.GunaElipsePanel6.Size = New System.Drawing.Size(243, 101)
        Me.GunaElipsePanel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GunaElipsePanel6.Controls.Add(Me.GunaLabel8)
        Me.GunaElipsePanel6.Controls.Add(Me.GunaAdvenceButton6)
        '
        'GunaLabel8
        '
        Me.GunaLabel8.Location = New System.Drawing.Point(80, 20)
        Me.GunaLabel8.Name = "GunaLabel8"
        Me.GunaLabel8.Size = New System.Drawing.Size(155, 40)
        Me.GunaLabel8.Text = "مهمات اليوم"
        Me.GunaLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GunaAdvenceButton6
        '
        Me.GunaAdvenceButton6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GunaAdvenceButton6.Name = "GunaAdvenceButton6"
        Me.GunaAdvenceButton6.Size = New System.Drawing.Size(243, 22)
        Me.GunaAdvenceButton6.Text = "أظهر الجميع"
        '
        'GunaElipsePanel12
        '
        Me.GunaElipsePanel12.Location = New System.Drawing.Point(998, 250)
        Me.GunaElipsePanel12.Name = "GunaElipsePanel12"
        Me.GunaElipsePanel12.Size = New System.Drawing.Size(243, 320)
        Me.GunaElipsePanel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GunaElipsePanel12.Controls.Add(Me.Guna2CirclePictureBox10)
        Me.GunaElipsePanel12.Controls.Add(Me.TableLayoutPanel45)
        Me.GunaElipsePanel12.Controls.Add(Me.GunaAdvenceButton12)
        '
        'Guna2CirclePictureBox10
        '
        Me.Guna2CirclePictureBox10.Location = New System.Drawing.Point(8, 8)
        Me.Guna2CirclePictureBox10.Name = "Guna2CirclePictureBox10"
        Me.Guna2CirclePictureBox10.Size = New System.Drawing.Size(40, 40)
        '
        'TableLayoutPanel45
        '
        Me.TableLayoutPanel45.Location = New System.Drawing.Point(8, 52)
        Me.TableLayoutPanel45.Name = "TableLayoutPanel45"
        Me.TableLayoutPanel45.Size = New System.Drawing.Size(228, 236)
        Me.TableLayoutPanel45.ColumnCount = 2
        Me.TableLayoutPanel45.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel45.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel45.RowCount = 5
        Me.TableLayoutPanel45.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel45.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel45.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel45.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel45.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel45.Controls.Add(Me.lbl_Home_INV_Paid, 0, 0)
        Me.TableLayoutPanel45.Controls.Add(Me.Label19, 1, 0)
        Me.TableLayoutPanel45.Controls.Add(Me.lbl_Home_INV_NotPaid, 0, 1)
        Me.TableLayoutPanel45.Controls.Add(Me.Label23, 1, 1)
        Me.TableLayoutPanel45.Controls.Add(Me.lbl_Home_INV_OverDue, 0, 2)
        Me.TableLayoutPanel45.Controls.Add(Me.Label27, 1, 2)
        Me.TableLayoutPanel45.Controls.Add(Me.lbl_Home_INV_InBills, 0, 3)
        Me.TableLayoutPanel45.Controls.Add(Me.Label30, 1, 3)
        Me.TableLayoutPanel45.Controls.Add(Me.lbl_Home_INV_OutBills, 0, 4)
        Me.TableLayoutPanel45.Controls.Add(Me.Label31, 1, 4)
        '
        'lbl_Home_INV_Paid
        '
        Me.lbl_Home_INV_Paid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Home_INV_Paid.Name = "lbl_Home_INV_Paid"
        Me.lbl_Home_INV_Paid.Text = "0"
        Me.lbl_Home_INV_Paid.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Home_INV_Paid.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        '
        'Label19
        '
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "Paid"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Home_INV_NotPaid
        '
        Me.lbl_Home_INV_NotPaid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Home_INV_NotPaid.Name = "lbl_Home_INV_NotPaid"
        Me.lbl_Home_INV_NotPaid.Text = "0"
        Me.lbl_Home_INV_NotPaid.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Home_INV_NotPaid.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        '
        'Label23
        '
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "Not Paid"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Home_INV_OverDue
        '
        Me.lbl_Home_INV_OverDue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Home_INV_OverDue.Name = "lbl_Home_INV_OverDue"
        Me.lbl_Home_INV_OverDue.Text = "0"
        Me.lbl_Home_INV_OverDue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Home_INV_OverDue.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        '
        'Label27
        '
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label27.Name = "Label27"
        Me.Label27.Text = "Overdue"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Home_INV_InBills
        '
        Me.lbl_Home_INV_InBills.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Home_INV_InBills.Name = "lbl_Home_INV_InBills"
        Me.lbl_Home_INV_InBills.Text = "0"
        Me.lbl_Home_INV_InBills.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Home_INV_InBills.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        '
        'Label30
        '
        Me.Label30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label30.Name = "Label30"
        Me.Label30.Text = "In Bills"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Home_INV_OutBills
        '
        Me.lbl_Home_INV_OutBills.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Home_INV_OutBills.Name = "lbl_Home_INV_OutBills"
        Me.lbl_Home_INV_OutBills.Text = "0"
        Me.lbl_Home_INV_OutBills.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Home_INV_OutBills.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        '
        'Label31
        '
        Me.Label31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label31.Name = "Label31"
        Me.Label31.Text = "Out Bills"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GunaAdvenceButton12
        '
        Me.GunaAdvenceButton12.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GunaAdvenceButton12.Name = "GunaAdvenceButton12"
        Me.GunaAdvenceButton12.Size = New System.Drawing.Size(243, 22)
        Me.GunaAdvenceButton12.Text = "الفواتير"
        '
        'BC_Home_Cost
        '
        Me.BC_Home_Cost.Location = New System.Drawing.Point(15, 150)
        Me.BC_Home_Cost.Name = "BC_Home_Cost"
        Me.BC_Home_Cost.Size = New System.Drawing.Size(380, 175)
        Me.BC_Home_Cost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BC_Home_Cost.Controls.Add(Me.GunaLabel22)
        Me.BC_Home_Cost.Controls.Add(Me.Guna2CirclePictureBox9)
        Me.BC_Home_Cost.Controls.Add(Me.Indicator_Home_Cost)
        Me.BC_Home_Cost.Controls.Add(Me.Label3)
        Me.BC_Home_Cost.Controls.Add(Me.lbl_Home_Cost_Year)
        Me.BC_Home_Cost.Controls.Add(Me.Label5)
        Me.BC_Home_Cost.Controls.Add(Me.lbl_Home_Cost_Month)
        Me.BC_Home_Cost.Controls.Add(Me.TableLayoutPanel44)
        '
        'GunaLabel22
        '
        Me.GunaLabel22.Location = New System.Drawing.Point(200, 6)
        Me.GunaLabel22.Name = "GunaLabel22"
        Me.GunaLabel22.Size = New System.Drawing.Size(170, 22)
        Me.GunaLabel22.Text = "Costs"
        Me.GunaLabel22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GunaLabel22.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        '
        'Guna2CirclePictureBox9
        '
        Me.Guna2CirclePictureBox9.Location = New System.Drawing.Point(8, 6)
        Me.Guna2CirclePictureBox9.Name = "Guna2CirclePictureBox9"
        Me.Guna2CirclePictureBox9.Size = New System.Drawing.Size(30, 30)
        '
        'Indicator_Home_Cost
        '
        Me.Indicator_Home_Cost.Location = New System.Drawing.Point(44, 8)
        Me.Indicator_Home_Cost.Name = "Indicator_Home_Cost"
        Me.Indicator_Home_Cost.Size = New System.Drawing.Size(84, 22)
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(200, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 18)
        Me.Label3.Text = "Year:"
        '
        'lbl_Home_Cost_Year
        '
        Me.lbl_Home_Cost_Year.Location = New System.Drawing.Point(252, 32)
        Me.lbl_Home_Cost_Year.Name = "lbl_Home_Cost_Year"
        Me.lbl_Home_Cost_Year.Size = New System.Drawing.Size(50, 18)
        Me.lbl_Home_Cost_Year.Text = "0"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(300, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 18)
        Me.Label5.Text = "Month:"
        '
        'lbl_Home_Cost_Month
        '
        Me.lbl_Home_Cost_Month.Location = New System.Drawing.Point(350, 32)
        Me.lbl_Home_Cost_Month.Name = "lbl_Home_Cost_Month"
        Me.lbl_Home_Cost_Month.Size = New System.Drawing.Size(26, 18)
        Me.lbl_Home_Cost_Month.Text = "0"
        '
        'TableLayoutPanel44
        '
        Me.TableLayoutPanel44.Location = New System.Drawing.Point(8, 56)
        Me.TableLayoutPanel44.Name = "TableLayoutPanel44"
        Me.TableLayoutPanel44.Size = New System.Drawing.Size(364, 110)
        Me.TableLayoutPanel44.ColumnCount = 2
        Me.TableLayoutPanel44.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel44.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel44.RowCount = 3
        Me.TableLayoutPanel44.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33!))
        Me.TableLayoutPanel44.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33!))
        Me.TableLayoutPanel44.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33!))
        Me.TableLayoutPanel44.Controls.Add(Me.lbl_Home_Cost_Paid, 0, 0)
        Me.TableLayoutPanel44.Controls.Add(Me.Label7, 1, 0)
        Me.TableLayoutPanel44.Controls.Add(Me.lbl_Home_Cost_NotPaid, 0, 1)
        Me.TableLayoutPanel44.Controls.Add(Me.Label16, 1, 1)
        Me.TableLayoutPanel44.Controls.Add(Me.lbl_Home_Cost_OverDue, 0, 2)
        Me.TableLayoutPanel44.Controls.Add(Me.Label9, 1, 2)
        '
        'lbl_Home_Cost_Paid
        '
        Me.lbl_Home_Cost_Paid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Home_Cost_Paid.Name = "lbl_Home_Cost_Paid"
        Me.lbl_Home_Cost_Paid.Text = "0"
        Me.lbl_Home_Cost_Paid.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Home_Cost_Paid.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Paid"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Home_Cost_NotPaid
        '
        Me.lbl_Home_Cost_NotPaid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Home_Cost_NotPaid.Name = "lbl_Home_Cost_NotPaid"
        Me.lbl_Home_Cost_NotPaid.Text = "0"
        Me.lbl_Home_Cost_NotPaid.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Home_Cost_NotPaid.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        '
        'Label16
        '
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "Not Paid"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Home_Cost_OverDue
        '
        Me.lbl_Home_Cost_OverDue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Home_Cost_OverDue.Name = "lbl_Home_Cost_OverDue"
        Me.lbl_Home_Cost_OverDue.Text = "0"
        Me.lbl_Home_Cost_OverDue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Home_Cost_OverDue.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Overdue"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BC_Home_Income
        '
        Me.BC_Home_Income.Location = New System.Drawing.Point(406, 150)
        Me.BC_Home_Income.Name = "BC_Home_Income"
        Me.BC_Home_Income.Size = New System.Drawing.Size(270, 175)
        Me.BC_Home_Income.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BC_Home_Income.Controls.Add(Me.GunaLabel23)
        Me.BC_Home_Income.Controls.Add(Me.Indicator_Home_Income)
        '
        'GunaLabel23
        '
        Me.GunaLabel23.Location = New System.Drawing.Point(90, 6)
        Me.GunaLabel23.Name = "GunaLabel23"
        Me.GunaLabel23.Size = New System.Drawing.Size(170, 22)
        Me.GunaLabel23.Text = "Income"
        Me.GunaLabel23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GunaLabel23.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        '
        'Indicator_Home_Income
        '
        Me.Indicator_Home_Income.Location = New System.Drawing.Point(10, 60)
        Me.Indicator_Home_Income.Name = "Indicator_Home_Income"
        Me.Indicator_Home_Income.Size = New System.Drawing.Size(120, 24)
        '
        'BC_Home_Balance
        '
        Me.BC_Home_Balance.Location = New System.Drawing.Point(700, 150)
        Me.BC_Home_Balance.Name = "BC_Home_Balance"
        Me.BC_Home_Balance.Size = New System.Drawing.Size(270, 175)
        Me.BC_Home_Balance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BC_Home_Balance.Controls.Add(Me.GunaLabel24)
        Me.BC_Home_Balance.Controls.Add(Me.Guna2CirclePictureBox11)
        Me.BC_Home_Balance.Controls.Add(Me.TableLayoutPanel46)
        Me.BC_Home_Balance.Controls.Add(Me.Indicator_Home_Balance)
        '
        'GunaLabel24
        '
        Me.GunaLabel24.Location = New System.Drawing.Point(90, 6)
        Me.GunaLabel24.Name = "GunaLabel24"
        Me.GunaLabel24.Size = New System.Drawing.Size(170, 22)
        Me.GunaLabel24.Text = "Balance"
        Me.GunaLabel24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GunaLabel24.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        '
        'Guna2CirclePictureBox11
        '
        Me.Guna2CirclePictureBox11.Location = New System.Drawing.Point(8, 6)
        Me.Guna2CirclePictureBox11.Name = "Guna2CirclePictureBox11"
        Me.Guna2CirclePictureBox11.Size = New System.Drawing.Size(30, 30)
        '
        'TableLayoutPanel46
        '
        Me.TableLayoutPanel46.Location = New System.Drawing.Point(10, 50)
        Me.TableLayoutPanel46.Name = "TableLayoutPanel46"
        Me.TableLayoutPanel46.Size = New System.Drawing.Size(250, 40)
        Me.TableLayoutPanel46.ColumnCount = 1
        Me.TableLayoutPanel46.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel46.RowCount = 1
        Me.TableLayoutPanel46.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel46.Controls.Add(Me.lbl_Home_Balance, 0, 0)
        '
        'lbl_Home_Balance
        '
        Me.lbl_Home_Balance.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Home_Balance.Name = "lbl_Home_Balance"
        Me.lbl_Home_Balance.Text = "0"
        Me.lbl_Home_Balance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Home_Balance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        '
        'Indicator_Home_Balance
        '
        Me.Indicator_Home_Balance.Location = New System.Drawing.Point(10, 100)
        Me.Indicator_Home_Balance.Name = "Indicator_Home_Balance"
        Me.Indicator_Home_Balance.Size = New System.Drawing.Size(120, 24)
        '
        'BC_Home_In_vs_out
        '
        Me.BC_Home_In_vs_out.Location = New System.Drawing.Point(15, 335)
        Me.BC_Home_In_vs_out.Name = "BC_Home_In_vs_out"
        Me.BC_Home_In_vs_out.Size = New System.Drawing.Size(955, 300)
        Me.BC_Home_In_vs_out.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BC_Home_In_vs_out.Controls.Add(Me.Home_switch_Actual_Planned)
        '
        'Home_switch_Actual_Planned
        '
        Me.Home_switch_Actual_Planned.Location = New System.Drawing.Point(40, 30)
        Me.Home_switch_Actual_Planned.Name = "Home_switch_Actual_Planned"
        Me.Home_switch_Actual_Planned.Size = New System.Drawing.Size(44, 20)
        Me.BC_Home_In_vs_out.Controls.Add(Me.Reset_Home_Summary)
        Me.BC_Home_In_vs_out.Controls.Add(Me.CC_Home_Summary)
        Me.BC_Home_In_vs_out.Controls.Add(Me.lbl_Home_CUM_IN_OUT)
        '
        'Reset_Home_Summary
        '
        Me.Reset_Home_Summary.Location = New System.Drawing.Point(6, 30)
        Me.Reset_Home_Summary.Name = "Reset_Home_Summary"
        Me.Reset_Home_Summary.Size = New System.Drawing.Size(20, 20)
        Me.Reset_Home_Summary.BackColor = System.Drawing.Color.Gainsboro
        Me.Reset_Home_Summary.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'CC_Home_Summary
        '
        Me.CC_Home_Summary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CC_Home_Summary.Name = "CC_Home_Summary"
        '
        'lbl_Home_CUM_IN_OUT
        '
        Me.lbl_Home_CUM_IN_OUT.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl_Home_CUM_IN_OUT.Name = "lbl_Home_CUM_IN_OUT"
        Me.lbl_Home_CUM_IN_OUT.Size = New System.Drawing.Size(100, 24)
        Me.lbl_Home_CUM_IN_OUT.Text = "Income / Costs (cumulative)"
        Me.lbl_Home_CUM_IN_OUT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_Home_CUM_IN_OUT.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        '
        'BunifuCards23
        '
        Me.tbCases.Controls.Add(Me.BunifuCards23)
        Me.BunifuCards23.Location = New System.Drawing.Point(1, 14)
        Me.BunifuCards23.Name = "BunifuCards23"
        Me.BunifuCards23.Size = New System.Drawing.Size(459, 183)
        Me.BunifuCards23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BunifuCards23.Controls.Add(Me.PieChart_Cases)
        Me.BunifuCards23.Controls.Add(Me.GunaLabel44)
        '
        'PieChart_Cases
        '
        Me.PieChart_Cases.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PieChart_Cases.Name = "PieChart_Cases"
        '
        'GunaLabel44
        '
        Me.GunaLabel44.Dock = System.Windows.Forms.DockStyle.Top
        Me.GunaLabel44.Name = "GunaLabel44"
        Me.GunaLabel44.Size = New System.Drawing.Size(100, 24)
        Me.GunaLabel44.Text = "Cases by status"
        Me.GunaLabel44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GunaLabel44.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BunifuCards23.Controls.Add(Me.GunaLabel40)
        '
        'GunaLabel40
        '
        Me.GunaLabel40.Location = New System.Drawing.Point(6, 160)
        Me.GunaLabel40.Name = "GunaLabel40"
        Me.GunaLabel40.Size = New System.Drawing.Size(120, 18)
        Me.GunaLabel40.Text = ""
        Me.BunifuCards19.Controls.Add(Me.Reset_CC_Cases_Summary)
        Me.BunifuCards19.Controls.Add(Me.CC_Cases_Summary)
        Me.BunifuCards19.Controls.Add(Me.GunaLabel10)
        '
        'Reset_CC_Cases_Summary
        '
        Me.Reset_CC_Cases_Summary.Location = New System.Drawing.Point(6, 30)
        Me.Reset_CC_Cases_Summary.Name = "Reset_CC_Cases_Summary"
        Me.Reset_CC_Cases_Summary.Size = New System.Drawing.Size(20, 20)
        Me.Reset_CC_Cases_Summary.BackColor = System.Drawing.Color.Gainsboro
        Me.Reset_CC_Cases_Summary.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'CC_Cases_Summary
        '
        Me.CC_Cases_Summary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CC_Cases_Summary.Name = "CC_Cases_Summary"
        '
        'GunaLabel10
        '
        Me.GunaLabel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.GunaLabel10.Name = "GunaLabel10"
        Me.GunaLabel10.Size = New System.Drawing.Size(100, 24)
        Me.GunaLabel10.Text = "Cases summary"
        Me.GunaLabel10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GunaLabel10.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BunifuCards17.Controls.Add(Me.Reset_CC_Work_Summary)
        Me.BunifuCards17.Controls.Add(Me.CC_Work_Summary)
        Me.BunifuCards17.Controls.Add(Me.GunaLabel6)
        '
        'Reset_CC_Work_Summary
        '
        Me.Reset_CC_Work_Summary.Location = New System.Drawing.Point(6, 30)
        Me.Reset_CC_Work_Summary.Name = "Reset_CC_Work_Summary"
        Me.Reset_CC_Work_Summary.Size = New System.Drawing.Size(20, 20)
        Me.Reset_CC_Work_Summary.BackColor = System.Drawing.Color.Gainsboro
        Me.Reset_CC_Work_Summary.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'CC_Work_Summary
        '
        Me.CC_Work_Summary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CC_Work_Summary.Name = "CC_Work_Summary"
        '
        'GunaLabel6
        '
        Me.GunaLabel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.GunaLabel6.Name = "GunaLabel6"
        Me.GunaLabel6.Size = New System.Drawing.Size(100, 24)
        Me.GunaLabel6.Text = "Work summary"
        Me.GunaLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GunaLabel6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BunifuCards18.Controls.Add(Me.Reset_CC_Summary_Party)
        Me.BunifuCards18.Controls.Add(Me.CC_Summary_Party)
        '
        'Reset_CC_Summary_Party
        '
        Me.Reset_CC_Summary_Party.Location = New System.Drawing.Point(6, 30)
        Me.Reset_CC_Summary_Party.Name = "Reset_CC_Summary_Party"
        Me.Reset_CC_Summary_Party.Size = New System.Drawing.Size(20, 20)
        Me.Reset_CC_Summary_Party.BackColor = System.Drawing.Color.Gainsboro
        Me.Reset_CC_Summary_Party.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'CC_Summary_Party
        '
        Me.CC_Summary_Party.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CC_Summary_Party.Name = "CC_Summary_Party"
        Me.tbParty.Controls.Add(Me.pnlPartyRight)
        '
        'pnlPartyRight
        '
        Me.pnlPartyRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlPartyRight.Name = "pnlPartyRight"
        Me.pnlPartyRight.Size = New System.Drawing.Size(6, 600)
        Me.lblOffice_Header_summary.Text = "ملخص السنوات \ الاشهر"
        Me.GunaLabel59.Text = "أخر عشرة مصاريف مسجلة"
        Me.BunifuCards21.Controls.Add(Me.Reset_CC_Office_Summary)
        Me.BunifuCards21.Controls.Add(Me.CC_Office_Summary)
        Me.BunifuCards21.Controls.Add(Me.GunaLabel20)
        '
        'Reset_CC_Office_Summary
        '
        Me.Reset_CC_Office_Summary.Location = New System.Drawing.Point(6, 30)
        Me.Reset_CC_Office_Summary.Name = "Reset_CC_Office_Summary"
        Me.Reset_CC_Office_Summary.Size = New System.Drawing.Size(20, 20)
        Me.Reset_CC_Office_Summary.BackColor = System.Drawing.Color.Gainsboro
        Me.Reset_CC_Office_Summary.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'CC_Office_Summary
        '
        Me.CC_Office_Summary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CC_Office_Summary.Name = "CC_Office_Summary"
        '
        'GunaLabel20
        '
        Me.GunaLabel20.Dock = System.Windows.Forms.DockStyle.Top
        Me.GunaLabel20.Name = "GunaLabel20"
        Me.GunaLabel20.Size = New System.Drawing.Size(100, 24)
        Me.GunaLabel20.Text = "Office summary"
        Me.GunaLabel20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GunaLabel20.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        '
        'BunifuCards20
        '
        Me.tbOffice.Controls.Add(Me.BunifuCards20)
        Me.BunifuCards20.Location = New System.Drawing.Point(520, 208)
        Me.BunifuCards20.Name = "BunifuCards20"
        Me.BunifuCards20.Size = New System.Drawing.Size(689, 178)
        Me.BunifuCards20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BunifuCards20.Controls.Add(Me.Reset_CC_Office_Cum)
        Me.BunifuCards20.Controls.Add(Me.CC_Office_Cum)
        Me.BunifuCards20.Controls.Add(Me.GunaLabel12)
        '
        'Reset_CC_Office_Cum
        '
        Me.Reset_CC_Office_Cum.Location = New System.Drawing.Point(6, 30)
        Me.Reset_CC_Office_Cum.Name = "Reset_CC_Office_Cum"
        Me.Reset_CC_Office_Cum.Size = New System.Drawing.Size(20, 20)
        Me.Reset_CC_Office_Cum.BackColor = System.Drawing.Color.Gainsboro
        Me.Reset_CC_Office_Cum.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'CC_Office_Cum
        '
        Me.CC_Office_Cum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CC_Office_Cum.Name = "CC_Office_Cum"
        '
        'GunaLabel12
        '
        Me.GunaLabel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.GunaLabel12.Name = "GunaLabel12"
        Me.GunaLabel12.Size = New System.Drawing.Size(100, 24)
        Me.GunaLabel12.Text = "Office cumulative"
        Me.GunaLabel12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GunaLabel12.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        '
        'BunifuCards24
        '
        Me.Guna2Panel1.Controls.Add(Me.BunifuCards24)
        Me.BunifuCards24.Name = "BunifuCards24"
        Me.BunifuCards24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BunifuCards24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BunifuCards24.Controls.Add(Me.Reset_CC_Money_OverDue)
        Me.BunifuCards24.Controls.Add(Me.CC_Money_OverDue)
        Me.BunifuCards24.Controls.Add(Me.GunaLabel25)
        '
        'Reset_CC_Money_OverDue
        '
        Me.Reset_CC_Money_OverDue.Location = New System.Drawing.Point(6, 30)
        Me.Reset_CC_Money_OverDue.Name = "Reset_CC_Money_OverDue"
        Me.Reset_CC_Money_OverDue.Size = New System.Drawing.Size(20, 20)
        Me.Reset_CC_Money_OverDue.BackColor = System.Drawing.Color.Gainsboro
        Me.Reset_CC_Money_OverDue.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'CC_Money_OverDue
        '
        Me.CC_Money_OverDue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CC_Money_OverDue.Name = "CC_Money_OverDue"
        '
        'GunaLabel25
        '
        Me.GunaLabel25.Dock = System.Windows.Forms.DockStyle.Top
        Me.GunaLabel25.Name = "GunaLabel25"
        Me.GunaLabel25.Size = New System.Drawing.Size(100, 24)
        Me.GunaLabel25.Text = "Overdue"
        Me.GunaLabel25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GunaLabel25.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BunifuCards25.Controls.Add(Me.Reset_CC_Money_Cum)
        Me.BunifuCards25.Controls.Add(Me.CC_Money_Cum)
        Me.BunifuCards25.Controls.Add(Me.GunaLabel26)
        '
        'Reset_CC_Money_Cum
        '
        Me.Reset_CC_Money_Cum.Location = New System.Drawing.Point(6, 30)
        Me.Reset_CC_Money_Cum.Name = "Reset_CC_Money_Cum"
        Me.Reset_CC_Money_Cum.Size = New System.Drawing.Size(20, 20)
        Me.Reset_CC_Money_Cum.BackColor = System.Drawing.Color.Gainsboro
        Me.Reset_CC_Money_Cum.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'CC_Money_Cum
        '
        Me.CC_Money_Cum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CC_Money_Cum.Name = "CC_Money_Cum"
        '
        'GunaLabel26
        '
        Me.GunaLabel26.Dock = System.Windows.Forms.DockStyle.Top
        Me.GunaLabel26.Name = "GunaLabel26"
        Me.GunaLabel26.Size = New System.Drawing.Size(100, 24)
        Me.GunaLabel26.Text = "Money cumulative"
        Me.GunaLabel26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GunaLabel26.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Guna2Panel7.Controls.Add(Me.PieChart_Money)
        '
        'PieChart_Money
        '
        Me.PieChart_Money.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PieChart_Money.Name = "PieChart_Money"
        Me.tbMoney.Controls.Add(Me.TableLayoutPanel28)
        Me.tbMoney.Controls.Add(Me.TableLayoutPanel29)
        Me.tbMoney.Controls.Add(Me.TableLayoutPanel30)
        Me.tbMoney.Controls.Add(Me.CPB_Paid_NotPaid)
        Me.tbMoney.Controls.Add(Me.PBNotPaid)
        '
        'TableLayoutPanel28
        '
        Me.TableLayoutPanel28.Location = New System.Drawing.Point(3, 545)
        Me.TableLayoutPanel28.Name = "TableLayoutPanel28"
        Me.TableLayoutPanel28.Size = New System.Drawing.Size(148, 50)
        Me.TableLayoutPanel28.ColumnCount = 1
        Me.TableLayoutPanel28.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel28.RowCount = 3
        Me.TableLayoutPanel28.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 57.78!))
        Me.TableLayoutPanel28.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel28.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 42.22!))
        Me.TableLayoutPanel28.Controls.Add(Me.lbl_Money_Paid, 0, 0)
        Me.TableLayoutPanel28.Controls.Add(Me.Guna2Separator4, 0, 1)
        Me.TableLayoutPanel28.Controls.Add(Me.Label6, 0, 2)
        '
        'Guna2Separator4
        '
        Me.Guna2Separator4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Guna2Separator4.Name = "Guna2Separator4"
        Me.Guna2Separator4.FillThickness = 3
        '
        'lbl_Money_Paid
        '
        Me.lbl_Money_Paid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Money_Paid.Name = "lbl_Money_Paid"
        Me.lbl_Money_Paid.Text = "0"
        Me.lbl_Money_Paid.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Money_Paid.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Paid"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel29
        '
        Me.TableLayoutPanel29.Location = New System.Drawing.Point(160, 545)
        Me.TableLayoutPanel29.Name = "TableLayoutPanel29"
        Me.TableLayoutPanel29.Size = New System.Drawing.Size(148, 50)
        Me.TableLayoutPanel29.ColumnCount = 1
        Me.TableLayoutPanel29.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel29.RowCount = 3
        Me.TableLayoutPanel29.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 57.78!))
        Me.TableLayoutPanel29.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel29.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 42.22!))
        Me.TableLayoutPanel29.Controls.Add(Me.lbl_Money_OverDue, 0, 0)
        Me.TableLayoutPanel29.Controls.Add(Me.Guna2Separator5, 0, 1)
        Me.TableLayoutPanel29.Controls.Add(Me.Label8, 0, 2)
        '
        'Guna2Separator5
        '
        Me.Guna2Separator5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Guna2Separator5.Name = "Guna2Separator5"
        Me.Guna2Separator5.FillThickness = 3
        '
        'lbl_Money_OverDue
        '
        Me.lbl_Money_OverDue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Money_OverDue.Name = "lbl_Money_OverDue"
        Me.lbl_Money_OverDue.Text = "0"
        Me.lbl_Money_OverDue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Money_OverDue.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        '
        'Label8
        '
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Overdue"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel30
        '
        Me.TableLayoutPanel30.Location = New System.Drawing.Point(317, 545)
        Me.TableLayoutPanel30.Name = "TableLayoutPanel30"
        Me.TableLayoutPanel30.Size = New System.Drawing.Size(148, 50)
        Me.TableLayoutPanel30.ColumnCount = 1
        Me.TableLayoutPanel30.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel30.RowCount = 3
        Me.TableLayoutPanel30.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 57.78!))
        Me.TableLayoutPanel30.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel30.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 42.22!))
        Me.TableLayoutPanel30.Controls.Add(Me.lbl_Money_NotPaid, 0, 0)
        Me.TableLayoutPanel30.Controls.Add(Me.Guna2Separator6, 0, 1)
        Me.TableLayoutPanel30.Controls.Add(Me.Label10, 0, 2)
        '
        'Guna2Separator6
        '
        Me.Guna2Separator6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Guna2Separator6.Name = "Guna2Separator6"
        Me.Guna2Separator6.FillThickness = 3
        '
        'lbl_Money_NotPaid
        '
        Me.lbl_Money_NotPaid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Money_NotPaid.Name = "lbl_Money_NotPaid"
        Me.lbl_Money_NotPaid.Text = "0"
        Me.lbl_Money_NotPaid.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Money_NotPaid.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        '
        'Label10
        '
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Not Paid"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CPB_Paid_NotPaid
        '
        Me.CPB_Paid_NotPaid.Location = New System.Drawing.Point(480, 540)
        Me.CPB_Paid_NotPaid.Name = "CPB_Paid_NotPaid"
        Me.CPB_Paid_NotPaid.Size = New System.Drawing.Size(60, 60)
        '
        'PBNotPaid
        '
        Me.PBNotPaid.Location = New System.Drawing.Point(550, 555)
        Me.PBNotPaid.Name = "PBNotPaid"
        Me.PBNotPaid.Size = New System.Drawing.Size(30, 30)
        Me.TableLayoutPanel27.Controls.Add(Me.lbl_Money_InBills, 0, 0)
        '
        'lbl_Money_InBills
        '
        Me.lbl_Money_InBills.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Money_InBills.Name = "lbl_Money_InBills"
        Me.lbl_Money_InBills.Text = "0"
        Me.lbl_Money_InBills.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Money_InBills.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.tbBalance.Controls.Add(Me.Guna2Panel5)
        Me.tbBalance.Controls.Add(Me.Guna2Panel6)
        Me.tbBalance.Controls.Add(Me.BunifuCards12)
        '
        'BunifuCards12
        '
        Me.BunifuCards12.Location = New System.Drawing.Point(6, 6)
        Me.BunifuCards12.Name = "BunifuCards12"
        Me.BunifuCards12.Size = New System.Drawing.Size(1220, 262)
        Me.BunifuCards12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BunifuCards12.Controls.Add(Me.GunaLabel36)
        Me.BunifuCards12.Controls.Add(Me.lbl_balance_header_title)
        Me.BunifuCards12.Controls.Add(Me.cboDashBoard_Balance_Yers)
        Me.BunifuCards12.Controls.Add(Me.Guna2ToggleSwitch1)
        Me.BunifuCards12.Controls.Add(Me.Guna2Panel4)
        '
        'lbl_balance_header_title
        '
        Me.lbl_balance_header_title.Location = New System.Drawing.Point(700, 8)
        Me.lbl_balance_header_title.Name = "lbl_balance_header_title"
        Me.lbl_balance_header_title.Size = New System.Drawing.Size(510, 25)
        Me.lbl_balance_header_title.Text = "ملخص الميزانية - عرض الكلف و الإيرادات المسجلة"
        Me.lbl_balance_header_title.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_balance_header_title.ForeColor = System.Drawing.Color.Teal
        Me.lbl_balance_header_title.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        '
        'cboDashBoard_Balance_Yers
        '
        Me.cboDashBoard_Balance_Yers.Location = New System.Drawing.Point(520, 6)
        Me.cboDashBoard_Balance_Yers.Name = "cboDashBoard_Balance_Yers"
        Me.cboDashBoard_Balance_Yers.Size = New System.Drawing.Size(147, 31)
        Me.cboDashBoard_Balance_Yers.LookupType = NorreNor.ctrComboBox.LookupEnum.DashBoardYears
        '
        'Guna2ToggleSwitch1
        '
        Me.Guna2ToggleSwitch1.Location = New System.Drawing.Point(470, 10)
        Me.Guna2ToggleSwitch1.Name = "Guna2ToggleSwitch1"
        Me.Guna2ToggleSwitch1.Size = New System.Drawing.Size(40, 20)
        '
        'GunaLabel36
        '
        Me.GunaLabel36.Location = New System.Drawing.Point(330, 10)
        Me.GunaLabel36.Name = "GunaLabel36"
        Me.GunaLabel36.Size = New System.Drawing.Size(130, 20)
        Me.GunaLabel36.Text = "Actual only"
        '
        'Guna2Panel4
        '
        Me.Guna2Panel4.Location = New System.Drawing.Point(6, 44)
        Me.Guna2Panel4.Name = "Guna2Panel4"
        Me.Guna2Panel4.Size = New System.Drawing.Size(1208, 212)
        Me.Guna2Panel4.Controls.Add(Me.TableLayoutPanel22)
        Me.Guna2Panel4.Controls.Add(Me.TableLayoutPanel37)
        Me.Guna2Panel4.Controls.Add(Me.TableLayoutPanel38)
        Me.Guna2Panel4.Controls.Add(Me.PB_Balance_Prec_Out)
        Me.Guna2Panel4.Controls.Add(Me.tbl_Balance_Ind_out)
        Me.Guna2Panel4.Controls.Add(Me.Guna2Separator17)
        Me.Guna2Panel4.Controls.Add(Me.TableLayoutPanel35)
        Me.Guna2Panel4.Controls.Add(Me.TableLayoutPanel34)
        Me.Guna2Panel4.Controls.Add(Me.TableLayoutPanel36)
        Me.Guna2Panel4.Controls.Add(Me.PB_Balance_Prec_IN)
        Me.Guna2Panel4.Controls.Add(Me.tbl_Balance_Ind_IN)
        Me.Guna2Panel4.Controls.Add(Me.Guna2Separator9)
        Me.Guna2Panel4.Controls.Add(Me.Label32)
        Me.Guna2Panel4.Controls.Add(Me.CPB_Balance_Profit_Margin)
        Me.Guna2Panel4.Controls.Add(Me.TableLayoutPanel33)
        Me.Guna2Panel4.Controls.Add(Me.tblMyBalance)
        '
        'TableLayoutPanel22
        '
        Me.TableLayoutPanel22.Location = New System.Drawing.Point(1040, 10)
        Me.TableLayoutPanel22.Name = "TableLayoutPanel22"
        Me.TableLayoutPanel22.Size = New System.Drawing.Size(160, 50)
        Me.TableLayoutPanel22.ColumnCount = 1
        Me.TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel22.RowCount = 3
        Me.TableLayoutPanel22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 57.78!))
        Me.TableLayoutPanel22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 42.22!))
        Me.TableLayoutPanel22.Controls.Add(Me.lbl_Balance_Total_Out, 0, 0)
        Me.TableLayoutPanel22.Controls.Add(Me.Guna2Separator10, 0, 1)
        Me.TableLayoutPanel22.Controls.Add(Me.Label18, 0, 2)
        '
        'Guna2Separator10
        '
        Me.Guna2Separator10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Guna2Separator10.Name = "Guna2Separator10"
        Me.Guna2Separator10.FillThickness = 3
        '
        'lbl_Balance_Total_Out
        '
        Me.lbl_Balance_Total_Out.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Balance_Total_Out.Name = "lbl_Balance_Total_Out"
        Me.lbl_Balance_Total_Out.Text = "0"
        Me.lbl_Balance_Total_Out.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Balance_Total_Out.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        '
        'Label18
        '
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "Total costs"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel37
        '
        Me.TableLayoutPanel37.Location = New System.Drawing.Point(870, 10)
        Me.TableLayoutPanel37.Name = "TableLayoutPanel37"
        Me.TableLayoutPanel37.Size = New System.Drawing.Size(160, 50)
        Me.TableLayoutPanel37.ColumnCount = 1
        Me.TableLayoutPanel37.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel37.RowCount = 3
        Me.TableLayoutPanel37.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 57.78!))
        Me.TableLayoutPanel37.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel37.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 42.22!))
        Me.TableLayoutPanel37.Controls.Add(Me.lbl_Balance_Paid_Out, 0, 0)
        Me.TableLayoutPanel37.Controls.Add(Me.Guna2Separator14, 0, 1)
        Me.TableLayoutPanel37.Controls.Add(Me.Label26, 0, 2)
        '
        'Guna2Separator14
        '
        Me.Guna2Separator14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Guna2Separator14.Name = "Guna2Separator14"
        Me.Guna2Separator14.FillThickness = 3
        '
        'lbl_Balance_Paid_Out
        '
        Me.lbl_Balance_Paid_Out.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Balance_Paid_Out.Name = "lbl_Balance_Paid_Out"
        Me.lbl_Balance_Paid_Out.Text = "0"
        Me.lbl_Balance_Paid_Out.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Balance_Paid_Out.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        '
        'Label26
        '
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label26.Name = "Label26"
        Me.Label26.Text = "Costs paid"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel38
        '
        Me.TableLayoutPanel38.Location = New System.Drawing.Point(1040, 70)
        Me.TableLayoutPanel38.Name = "TableLayoutPanel38"
        Me.TableLayoutPanel38.Size = New System.Drawing.Size(160, 50)
        Me.TableLayoutPanel38.ColumnCount = 1
        Me.TableLayoutPanel38.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel38.RowCount = 3
        Me.TableLayoutPanel38.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 57.78!))
        Me.TableLayoutPanel38.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel38.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 42.22!))
        Me.TableLayoutPanel38.Controls.Add(Me.lbl_Balance_Prec_Comp_Out, 0, 0)
        Me.TableLayoutPanel38.Controls.Add(Me.Guna2Separator15, 0, 1)
        Me.TableLayoutPanel38.Controls.Add(Me.Label28, 0, 2)
        '
        'Guna2Separator15
        '
        Me.Guna2Separator15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Guna2Separator15.Name = "Guna2Separator15"
        Me.Guna2Separator15.FillThickness = 3
        '
        'lbl_Balance_Prec_Comp_Out
        '
        Me.lbl_Balance_Prec_Comp_Out.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Balance_Prec_Comp_Out.Name = "lbl_Balance_Prec_Comp_Out"
        Me.lbl_Balance_Prec_Comp_Out.Text = "0"
        Me.lbl_Balance_Prec_Comp_Out.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Balance_Prec_Comp_Out.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        '
        'Label28
        '
        Me.Label28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label28.Name = "Label28"
        Me.Label28.Text = "Costs not paid"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PB_Balance_Prec_Out
        '
        Me.PB_Balance_Prec_Out.Location = New System.Drawing.Point(870, 85)
        Me.PB_Balance_Prec_Out.Name = "PB_Balance_Prec_Out"
        Me.PB_Balance_Prec_Out.Size = New System.Drawing.Size(160, 20)
        '
        'tbl_Balance_Ind_out
        '
        Me.tbl_Balance_Ind_out.Location = New System.Drawing.Point(870, 130)
        Me.tbl_Balance_Ind_out.Name = "tbl_Balance_Ind_out"
        Me.tbl_Balance_Ind_out.Size = New System.Drawing.Size(330, 30)
        Me.tbl_Balance_Ind_out.ColumnCount = 1
        Me.tbl_Balance_Ind_out.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tbl_Balance_Ind_out.RowCount = 1
        Me.tbl_Balance_Ind_out.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tbl_Balance_Ind_out.Controls.Add(Me.IndicatorUpDown_Balance_Out, 0, 0)
        '
        'IndicatorUpDown_Balance_Out
        '
        Me.IndicatorUpDown_Balance_Out.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IndicatorUpDown_Balance_Out.Name = "IndicatorUpDown_Balance_Out"
        '
        'Guna2Separator17
        '
        Me.Guna2Separator17.Location = New System.Drawing.Point(850, 10)
        Me.Guna2Separator17.Name = "Guna2Separator17"
        Me.Guna2Separator17.Size = New System.Drawing.Size(10, 190)
        Me.Guna2Separator17.FillThickness = 2
        '
        'TableLayoutPanel35
        '
        Me.TableLayoutPanel35.Location = New System.Drawing.Point(640, 10)
        Me.TableLayoutPanel35.Name = "TableLayoutPanel35"
        Me.TableLayoutPanel35.Size = New System.Drawing.Size(160, 50)
        Me.TableLayoutPanel35.ColumnCount = 1
        Me.TableLayoutPanel35.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel35.RowCount = 3
        Me.TableLayoutPanel35.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 57.78!))
        Me.TableLayoutPanel35.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel35.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 42.22!))
        Me.TableLayoutPanel35.Controls.Add(Me.lbl_Balance_Total_IN, 0, 0)
        Me.TableLayoutPanel35.Controls.Add(Me.Guna2Separator12, 0, 1)
        Me.TableLayoutPanel35.Controls.Add(Me.Label22, 0, 2)
        '
        'Guna2Separator12
        '
        Me.Guna2Separator12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Guna2Separator12.Name = "Guna2Separator12"
        Me.Guna2Separator12.FillThickness = 3
        '
        'lbl_Balance_Total_IN
        '
        Me.lbl_Balance_Total_IN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Balance_Total_IN.Name = "lbl_Balance_Total_IN"
        Me.lbl_Balance_Total_IN.Text = "0"
        Me.lbl_Balance_Total_IN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Balance_Total_IN.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        '
        'Label22
        '
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "Total revenue"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel34
        '
        Me.TableLayoutPanel34.Location = New System.Drawing.Point(470, 10)
        Me.TableLayoutPanel34.Name = "TableLayoutPanel34"
        Me.TableLayoutPanel34.Size = New System.Drawing.Size(160, 50)
        Me.TableLayoutPanel34.ColumnCount = 1
        Me.TableLayoutPanel34.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel34.RowCount = 3
        Me.TableLayoutPanel34.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 57.78!))
        Me.TableLayoutPanel34.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel34.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 42.22!))
        Me.TableLayoutPanel34.Controls.Add(Me.lbl_Balance_Paid_IN, 0, 0)
        Me.TableLayoutPanel34.Controls.Add(Me.Guna2Separator11, 0, 1)
        Me.TableLayoutPanel34.Controls.Add(Me.Label20, 0, 2)
        '
        'Guna2Separator11
        '
        Me.Guna2Separator11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Guna2Separator11.Name = "Guna2Separator11"
        Me.Guna2Separator11.FillThickness = 3
        '
        'lbl_Balance_Paid_IN
        '
        Me.lbl_Balance_Paid_IN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Balance_Paid_IN.Name = "lbl_Balance_Paid_IN"
        Me.lbl_Balance_Paid_IN.Text = "0"
        Me.lbl_Balance_Paid_IN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Balance_Paid_IN.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        '
        'Label20
        '
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "Revenue received"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel36
        '
        Me.TableLayoutPanel36.Location = New System.Drawing.Point(640, 70)
        Me.TableLayoutPanel36.Name = "TableLayoutPanel36"
        Me.TableLayoutPanel36.Size = New System.Drawing.Size(160, 50)
        Me.TableLayoutPanel36.ColumnCount = 1
        Me.TableLayoutPanel36.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel36.RowCount = 3
        Me.TableLayoutPanel36.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 57.78!))
        Me.TableLayoutPanel36.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel36.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 42.22!))
        Me.TableLayoutPanel36.Controls.Add(Me.lbl_Balance_Prec_Comp_IN, 0, 0)
        Me.TableLayoutPanel36.Controls.Add(Me.Guna2Separator13, 0, 1)
        Me.TableLayoutPanel36.Controls.Add(Me.Label24, 0, 2)
        '
        'Guna2Separator13
        '
        Me.Guna2Separator13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Guna2Separator13.Name = "Guna2Separator13"
        Me.Guna2Separator13.FillThickness = 3
        '
        'lbl_Balance_Prec_Comp_IN
        '
        Me.lbl_Balance_Prec_Comp_IN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Balance_Prec_Comp_IN.Name = "lbl_Balance_Prec_Comp_IN"
        Me.lbl_Balance_Prec_Comp_IN.Text = "0"
        Me.lbl_Balance_Prec_Comp_IN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Balance_Prec_Comp_IN.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        '
        'Label24
        '
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "Revenue not received"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PB_Balance_Prec_IN
        '
        Me.PB_Balance_Prec_IN.Location = New System.Drawing.Point(470, 85)
        Me.PB_Balance_Prec_IN.Name = "PB_Balance_Prec_IN"
        Me.PB_Balance_Prec_IN.Size = New System.Drawing.Size(160, 20)
        '
        'tbl_Balance_Ind_IN
        '
        Me.tbl_Balance_Ind_IN.Location = New System.Drawing.Point(470, 130)
        Me.tbl_Balance_Ind_IN.Name = "tbl_Balance_Ind_IN"
        Me.tbl_Balance_Ind_IN.Size = New System.Drawing.Size(330, 30)
        Me.tbl_Balance_Ind_IN.ColumnCount = 1
        Me.tbl_Balance_Ind_IN.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tbl_Balance_Ind_IN.RowCount = 1
        Me.tbl_Balance_Ind_IN.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tbl_Balance_Ind_IN.Controls.Add(Me.IndicatorUpDown_Balance_IN, 0, 0)
        '
        'IndicatorUpDown_Balance_IN
        '
        Me.IndicatorUpDown_Balance_IN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IndicatorUpDown_Balance_IN.Name = "IndicatorUpDown_Balance_IN"
        '
        'Guna2Separator9
        '
        Me.Guna2Separator9.Location = New System.Drawing.Point(450, 10)
        Me.Guna2Separator9.Name = "Guna2Separator9"
        Me.Guna2Separator9.Size = New System.Drawing.Size(10, 190)
        Me.Guna2Separator9.FillThickness = 2
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(250, 10)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(190, 20)
        Me.Label32.Text = "Profit"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        '
        'CPB_Balance_Profit_Margin
        '
        Me.CPB_Balance_Profit_Margin.Location = New System.Drawing.Point(20, 10)
        Me.CPB_Balance_Profit_Margin.Name = "CPB_Balance_Profit_Margin"
        Me.CPB_Balance_Profit_Margin.Size = New System.Drawing.Size(100, 100)
        '
        'TableLayoutPanel33
        '
        Me.TableLayoutPanel33.Location = New System.Drawing.Point(130, 40)
        Me.TableLayoutPanel33.Name = "TableLayoutPanel33"
        Me.TableLayoutPanel33.Size = New System.Drawing.Size(310, 70)
        Me.TableLayoutPanel33.ColumnCount = 2
        Me.TableLayoutPanel33.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel33.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel33.RowCount = 2
        Me.TableLayoutPanel33.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel33.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel33.Controls.Add(Me.lbl_Balamce_prof_Money, 0, 0)
        Me.TableLayoutPanel33.Controls.Add(Me.Label1, 1, 0)
        Me.TableLayoutPanel33.Controls.Add(Me.lbl_Balamce_prof_Margin, 0, 1)
        '
        'lbl_Balamce_prof_Money
        '
        Me.lbl_Balamce_prof_Money.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Balamce_prof_Money.Name = "lbl_Balamce_prof_Money"
        Me.lbl_Balamce_prof_Money.Text = "0"
        Me.lbl_Balamce_prof_Money.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Balamce_prof_Money.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Net"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Balamce_prof_Margin
        '
        Me.lbl_Balamce_prof_Margin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Balamce_prof_Margin.Name = "lbl_Balamce_prof_Margin"
        Me.lbl_Balamce_prof_Margin.Text = "0 %"
        Me.lbl_Balamce_prof_Margin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Balamce_prof_Margin.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        '
        'tblMyBalance
        '
        Me.tblMyBalance.Location = New System.Drawing.Point(130, 130)
        Me.tblMyBalance.Name = "tblMyBalance"
        Me.tblMyBalance.Size = New System.Drawing.Size(310, 30)
        Me.tblMyBalance.ColumnCount = 1
        Me.tblMyBalance.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblMyBalance.RowCount = 1
        Me.tblMyBalance.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblMyBalance.Controls.Add(Me.IndicatorUpDown_Balance_profit, 0, 0)
        '
        'IndicatorUpDown_Balance_profit
        '
        Me.IndicatorUpDown_Balance_profit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IndicatorUpDown_Balance_profit.Name = "IndicatorUpDown_Balance_profit"
        '
        'Guna2Panel5
        '
        Me.Guna2Panel5.Location = New System.Drawing.Point(6, 274)
        Me.Guna2Panel5.Name = "Guna2Panel5"
        Me.Guna2Panel5.Size = New System.Drawing.Size(600, 330)
        Me.Guna2Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Guna2Panel5.Controls.Add(Me.Reset_CC_Balance_IN_Out)
        Me.Guna2Panel5.Controls.Add(Me.CC_Balance_IN_Out)
        '
        'Reset_CC_Balance_IN_Out
        '
        Me.Reset_CC_Balance_IN_Out.Location = New System.Drawing.Point(6, 30)
        Me.Reset_CC_Balance_IN_Out.Name = "Reset_CC_Balance_IN_Out"
        Me.Reset_CC_Balance_IN_Out.Size = New System.Drawing.Size(20, 20)
        Me.Reset_CC_Balance_IN_Out.BackColor = System.Drawing.Color.Gainsboro
        Me.Reset_CC_Balance_IN_Out.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'CC_Balance_IN_Out
        '
        Me.CC_Balance_IN_Out.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CC_Balance_IN_Out.Name = "CC_Balance_IN_Out"
        '
        'Guna2Panel6
        '
        Me.Guna2Panel6.Location = New System.Drawing.Point(612, 274)
        Me.Guna2Panel6.Name = "Guna2Panel6"
        Me.Guna2Panel6.Size = New System.Drawing.Size(614, 330)
        Me.Guna2Panel6.Controls.Add(Me.BunifuCards26)
        Me.Guna2Panel6.Controls.Add(Me.BunifuCards27)
        '
        'BunifuCards26
        '
        Me.BunifuCards26.Name = "BunifuCards26"
        Me.BunifuCards26.Size = New System.Drawing.Size(614, 165)
        Me.BunifuCards26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BunifuCards26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BunifuCards26.Controls.Add(Me.CC_Balance_CUM_IN)
        Me.BunifuCards26.Controls.Add(Me.GunaLabel28)
        '
        'CC_Balance_CUM_IN
        '
        Me.CC_Balance_CUM_IN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CC_Balance_CUM_IN.Name = "CC_Balance_CUM_IN"
        '
        'GunaLabel28
        '
        Me.GunaLabel28.Dock = System.Windows.Forms.DockStyle.Top
        Me.GunaLabel28.Name = "GunaLabel28"
        Me.GunaLabel28.Size = New System.Drawing.Size(100, 24)
        Me.GunaLabel28.Text = "Revenue cumulative"
        Me.GunaLabel28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GunaLabel28.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        '
        'BunifuCards27
        '
        Me.BunifuCards27.Name = "BunifuCards27"
        Me.BunifuCards27.Size = New System.Drawing.Size(614, 165)
        Me.BunifuCards27.Dock = System.Windows.Forms.DockStyle.Top
        Me.BunifuCards27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BunifuCards27.Controls.Add(Me.CC_Balance_CUM_Out)
        Me.BunifuCards27.Controls.Add(Me.GunaLabel38)
        '
        'CC_Balance_CUM_Out
        '
        Me.CC_Balance_CUM_Out.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CC_Balance_CUM_Out.Name = "CC_Balance_CUM_Out"
        '
        'GunaLabel38
        '
        Me.GunaLabel38.Dock = System.Windows.Forms.DockStyle.Top
        Me.GunaLabel38.Name = "GunaLabel38"
        Me.GunaLabel38.Size = New System.Drawing.Size(100, 24)
        Me.GunaLabel38.Text = "Costs cumulative"
        Me.GunaLabel38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GunaLabel38.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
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
        '
        'MajorDashBoard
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
        Me.Name = "MajorDashBoard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dashboard"
        Me.BunifuCards27.ResumeLayout(False)
        Me.BunifuCards26.ResumeLayout(False)
        Me.Guna2Panel6.ResumeLayout(False)
        Me.Guna2Panel5.ResumeLayout(False)
        Me.tblMyBalance.ResumeLayout(False)
        Me.TableLayoutPanel33.ResumeLayout(False)
        Me.tbl_Balance_Ind_IN.ResumeLayout(False)
        Me.TableLayoutPanel36.ResumeLayout(False)
        Me.TableLayoutPanel34.ResumeLayout(False)
        Me.TableLayoutPanel35.ResumeLayout(False)
        Me.tbl_Balance_Ind_out.ResumeLayout(False)
        Me.TableLayoutPanel38.ResumeLayout(False)
        Me.TableLayoutPanel37.ResumeLayout(False)
        Me.TableLayoutPanel22.ResumeLayout(False)
        Me.Guna2Panel4.ResumeLayout(False)
        Me.BunifuCards12.ResumeLayout(False)
        Me.TableLayoutPanel30.ResumeLayout(False)
        Me.TableLayoutPanel29.ResumeLayout(False)
        Me.TableLayoutPanel28.ResumeLayout(False)
        Me.BunifuCards24.ResumeLayout(False)
        Me.BunifuCards20.ResumeLayout(False)
        Me.BunifuCards23.ResumeLayout(False)
        Me.BC_Home_In_vs_out.ResumeLayout(False)
        Me.TableLayoutPanel46.ResumeLayout(False)
        Me.BC_Home_Balance.ResumeLayout(False)
        Me.BC_Home_Income.ResumeLayout(False)
        Me.TableLayoutPanel44.ResumeLayout(False)
        Me.BC_Home_Cost.ResumeLayout(False)
        Me.TableLayoutPanel45.ResumeLayout(False)
        Me.GunaElipsePanel12.ResumeLayout(False)
        Me.GunaElipsePanel6.ResumeLayout(False)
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
        Me.BunifuCards1.ResumeLayout(False)
        Me.BunifuCards1.PerformLayout()
        Me.GunaCM_Cases.ResumeLayout(False)
        Me.GunaElipsePanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.GunaElipsePanel1.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.GunaElipsePanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.Guna2Panel8.ResumeLayout(False)
        Me.Guna2Panel8.PerformLayout()
        Me.BunifuCards19.ResumeLayout(False)
        Me.BunifuCards3.ResumeLayout(False)
        Me.BunifuCards3.PerformLayout()
        Me.BunifuCards2.ResumeLayout(False)
        Me.BunifuCards2.PerformLayout()
        Me.BunifuCards7.ResumeLayout(False)
        Me.BunifuCards7.PerformLayout()
        Me.BunifuCards17.ResumeLayout(False)
        Me.BunifuCards4.ResumeLayout(False)
        Me.BunifuCards4.PerformLayout()
        Me.GunaCM_Work.ResumeLayout(False)
        Me.GunaElipsePanel7.ResumeLayout(False)
        Me.TableLayoutPanel24.ResumeLayout(False)
        Me.TableLayoutPanel24.PerformLayout()
        Me.TableLayoutPanel12.ResumeLayout(False)
        Me.TableLayoutPanel12.PerformLayout()
        Me.TableLayoutPanel23.ResumeLayout(False)
        Me.TableLayoutPanel23.PerformLayout()
        Me.TableLayoutPanel21.ResumeLayout(False)
        Me.TableLayoutPanel21.PerformLayout()
        Me.TableLayoutPanel11.ResumeLayout(False)
        Me.TableLayoutPanel11.PerformLayout()
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel9.PerformLayout()
        Me.TableLayoutPanel10.ResumeLayout(False)
        Me.TableLayoutPanel10.PerformLayout()
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.BunifuCards18.ResumeLayout(False)
        Me.BunifuCards8.ResumeLayout(False)
        Me.BunifuCards8.PerformLayout()
        Me.BunifuCards6.ResumeLayout(False)
        Me.BunifuCards6.PerformLayout()
        Me.GunaElipsePanel8.ResumeLayout(False)
        Me.TableLayoutPanel14.ResumeLayout(False)
        Me.TableLayoutPanel14.PerformLayout()
        Me.GunaCM_Company.ResumeLayout(False)
        Me.BunifuCards5.ResumeLayout(False)
        Me.BunifuCards5.PerformLayout()
        Me.GunaElipsePanel9.ResumeLayout(False)
        Me.TableLayoutPanel15.ResumeLayout(False)
        Me.TableLayoutPanel15.PerformLayout()
        Me.TableLayoutPanel16.ResumeLayout(False)
        Me.TableLayoutPanel16.PerformLayout()
        Me.TableLayoutPanel19.ResumeLayout(False)
        Me.TableLayoutPanel19.PerformLayout()
        Me.TableLayoutPanel17.ResumeLayout(False)
        Me.TableLayoutPanel17.PerformLayout()
        Me.TableLayoutPanel18.ResumeLayout(False)
        Me.TableLayoutPanel18.PerformLayout()
        Me.TableLayoutPanel20.ResumeLayout(False)
        Me.TableLayoutPanel20.PerformLayout()
        Me.BunifuCards10.ResumeLayout(False)
        Me.BunifuCards10.PerformLayout()
        Me.Guna2Panel1.ResumeLayout(False)
        Me.Guna2Panel7.ResumeLayout(False)
        Me.Guna2Panel2.ResumeLayout(False)
        Me.TableLayoutPanel25.ResumeLayout(False)
        Me.TableLayoutPanel25.PerformLayout()
        Me.TableLayoutPanel27.ResumeLayout(False)
        Me.TableLayoutPanel27.PerformLayout()
        Me.TableLayoutPanel26.ResumeLayout(False)
        Me.TableLayoutPanel26.PerformLayout()
        Me.GunaCM_BillsType.ResumeLayout(False)
        Me.GunaCM_Hour_Rate.ResumeLayout(False)
        Me.BunifuCards25.ResumeLayout(False)
        Me.BunifuCards16.ResumeLayout(False)
        Me.BunifuCards16.PerformLayout()
        Me.BunifuCards15.ResumeLayout(False)
        Me.BunifuCards15.PerformLayout()
        Me.BunifuCards14.ResumeLayout(False)
        Me.BunifuCards14.PerformLayout()
        Me.BunifuCards21.ResumeLayout(False)
        Me.BunifuCards21.PerformLayout()
        Me.BunifuCards9.ResumeLayout(False)
        Me.BunifuCards9.PerformLayout()
        Me.Guna2Panel3.ResumeLayout(False)
        Me.Guna2Panel3.PerformLayout()
        Me.TableLayoutPanel32.ResumeLayout(False)
        Me.TableLayoutPanel32.PerformLayout()
        Me.TableLayoutPanel41.ResumeLayout(False)
        Me.TableLayoutPanel41.PerformLayout()
        Me.TableLayoutPanel31.ResumeLayout(False)
        Me.TableLayoutPanel31.PerformLayout()
        Me.GunaCM_Office.ResumeLayout(False)
        Me.BunifuCards11.ResumeLayout(False)
        Me.BunifuCards11.PerformLayout()
        Me.BunifuCards13.ResumeLayout(False)
        Me.BunifuCards13.PerformLayout()
        Me.GunaElipsePanel10.ResumeLayout(False)
        Me.TableLayoutPanel42.ResumeLayout(False)
        Me.TableLayoutPanel42.PerformLayout()
        Me.GunaElipsePanel11.ResumeLayout(False)
        Me.TableLayoutPanel43.ResumeLayout(False)
        Me.TableLayoutPanel43.PerformLayout()
        Me.GunaElipsePanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.GunaElipsePanel4.ResumeLayout(False)
        Me.TableLayoutPanel13.ResumeLayout(False)
        Me.TableLayoutPanel13.PerformLayout()
        Me.GunaElipsePanel13.ResumeLayout(False)
        CType(Me.Guna2PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Guna2CirclePictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Guna2CirclePictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Guna2PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Guna2CirclePictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Guna2CirclePictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Guna2CirclePictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Guna2CirclePictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Guna2CirclePictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Guna2CirclePictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub
End Class
