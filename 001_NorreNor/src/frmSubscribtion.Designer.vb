Partial Class frmSubscribtion
    Inherits NorreNor.BaseForm

    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents CtrSaveCancle1 As NorreNor.ctrSaveCancle
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TTip As System.Windows.Forms.ToolTip
    Friend WithEvents CtrOpenReport1 As NorreNor.ctrOpenReport
    Friend WithEvents ctrPartyName As NorreNor.ctrUsersLookup
    Friend WithEvents lblTitleLabel As System.Windows.Forms.Label
    Friend WithEvents grpLocationInfo As Guna.UI2.WinForms.Guna2GroupBox
    Friend WithEvents BunifuPages1 As Bunifu.UI.WinForms.BunifuPages
    Friend WithEvents TP_InvMaster As System.Windows.Forms.TabPage
    Friend WithEvents pnl_inv_top As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents TP_InvDetail As System.Windows.Forms.TabPage
    Friend WithEvents pnl_RightMenu As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents btn_I_Detail As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents btn_I_Home As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnCreateInvoice As Guna.UI.WinForms.GunaButton
    Friend WithEvents pnlIssue As System.Windows.Forms.Panel
    Friend WithEvents btnPost As Guna.UI.WinForms.GunaButton
    Friend WithEvents btn_I_Add_Payment As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents btn_I_Files As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents TP_Files As System.Windows.Forms.TabPage
    Friend WithEvents UC_FTP_Folders1 As NorreNor.UC_FTP_Folders
    Friend WithEvents btnAddAlert_Voucher As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents btn_I_DeleteInv As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents btn_I_ReceivedAll As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents btnUP_Folder As Bunifu.Framework.UI.BunifuImageButton
    Friend WithEvents SfToolTip1 As Syncfusion.Windows.Forms.SfToolTip
    Friend WithEvents chk_Active As Syncfusion.Windows.Forms.Tools.CheckBoxAdv
    Friend WithEvents chkOnline_FTP As Syncfusion.Windows.Forms.Tools.CheckBoxAdv
    Friend WithEvents chkOnline_DB As Syncfusion.Windows.Forms.Tools.CheckBoxAdv
    Friend WithEvents dtpDateEnd As Guna.UI.WinForms.GunaDateTimePicker
    Friend WithEvents CtrMyLabel2 As NorreNor.ctrMyLabel
    Friend WithEvents CtrMyLabel11 As NorreNor.ctrMyLabel
    Friend WithEvents CtrMyLabel10 As NorreNor.ctrMyLabel
    Friend WithEvents CtrMyLabel9 As NorreNor.ctrMyLabel
    Friend WithEvents CtrMyLabel12 As NorreNor.ctrMyLabel
    Friend WithEvents CtrMyLabel7 As NorreNor.ctrMyLabel
    Friend WithEvents CtrMyLabel6 As NorreNor.ctrMyLabel
    Friend WithEvents CtrMyLabel4 As NorreNor.ctrMyLabel
    Friend WithEvents CtrMyLabel3 As NorreNor.ctrMyLabel
    Friend WithEvents CtrMyLabel5 As NorreNor.ctrMyLabel
    Friend WithEvents txtsubscription_Code As NorreNor.ctrTextBox
    Friend WithEvents CtrMyLabel1 As NorreNor.ctrMyLabel
    Friend WithEvents dtpDateStart As Guna.UI.WinForms.GunaDateTimePicker
    Friend WithEvents CtrMyLabel8 As NorreNor.ctrMyLabel
    Friend WithEvents txtAmountBTD As NorreNor.ctrTextBox
    Friend WithEvents CtrMyLabel13 As NorreNor.ctrMyLabel
    Friend WithEvents txtConnString As NorreNor.ctrTextBox
    Friend WithEvents txtDBName As NorreNor.ctrTextBox
    Friend WithEvents txtdbs_Address As NorreNor.ctrTextBox
    Friend WithEvents txt_MaxStorage As NorreNor.ctrTextBox
    Friend WithEvents txt_MaxUser As NorreNor.ctrTextBox
    Friend WithEvents txtOfficeCode As NorreNor.ctrTextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtFTP_PWD As NorreNor.ctrTextBox
    Friend WithEvents txtFTP_usr As NorreNor.ctrTextBox
    Friend WithEvents txtFTP_address As NorreNor.ctrTextBox
    Friend WithEvents CtrMyLabel14 As NorreNor.ctrMyLabel
    Friend WithEvents txtCycle As NorreNor.ctrTextBox
    Private WithEvents dgvExecutionMethod As Syncfusion.WinForms.DataGrid.SfDataGrid

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim GridTextColumn1 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim GridCheckBoxColumn1 As Syncfusion.WinForms.DataGrid.GridCheckBoxColumn = New Syncfusion.WinForms.DataGrid.GridCheckBoxColumn()
        Dim GridCheckBoxColumn2 As Syncfusion.WinForms.DataGrid.GridCheckBoxColumn = New Syncfusion.WinForms.DataGrid.GridCheckBoxColumn()
        Dim GridCheckBoxColumn3 As Syncfusion.WinForms.DataGrid.GridCheckBoxColumn = New Syncfusion.WinForms.DataGrid.GridCheckBoxColumn()
        Dim GridCheckBoxColumn4 As Syncfusion.WinForms.DataGrid.GridCheckBoxColumn = New Syncfusion.WinForms.DataGrid.GridCheckBoxColumn()
        Dim GridCheckBoxColumn5 As Syncfusion.WinForms.DataGrid.GridCheckBoxColumn = New Syncfusion.WinForms.DataGrid.GridCheckBoxColumn()
        Dim GridCheckBoxColumn6 As Syncfusion.WinForms.DataGrid.GridCheckBoxColumn = New Syncfusion.WinForms.DataGrid.GridCheckBoxColumn()
        Dim GridCheckBoxColumn7 As Syncfusion.WinForms.DataGrid.GridCheckBoxColumn = New Syncfusion.WinForms.DataGrid.GridCheckBoxColumn()
        Dim GridCheckBoxColumn8 As Syncfusion.WinForms.DataGrid.GridCheckBoxColumn = New Syncfusion.WinForms.DataGrid.GridCheckBoxColumn()
        Dim GridCheckBoxColumn9 As Syncfusion.WinForms.DataGrid.GridCheckBoxColumn = New Syncfusion.WinForms.DataGrid.GridCheckBoxColumn()
        Dim GridCheckBoxColumn10 As Syncfusion.WinForms.DataGrid.GridCheckBoxColumn = New Syncfusion.WinForms.DataGrid.GridCheckBoxColumn()
        Me.components = New System.ComponentModel.Container()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.CtrSaveCancle1 = New NorreNor.ctrSaveCancle()
        Me.TTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.CtrOpenReport1 = New NorreNor.ctrOpenReport()
        Me.lblTitleLabel = New System.Windows.Forms.Label()
        Me.grpLocationInfo = New Guna.UI2.WinForms.Guna2GroupBox()
        Me.BunifuPages1 = New Bunifu.UI.WinForms.BunifuPages()
        Me.TP_InvMaster = New System.Windows.Forms.TabPage()
        Me.pnl_inv_top = New Guna.UI2.WinForms.Guna2Panel()
        Me.TP_InvDetail = New System.Windows.Forms.TabPage()
        Me.pnl_RightMenu = New Guna.UI2.WinForms.Guna2Panel()
        Me.btn_I_Detail = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.btn_I_Home = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnCreateInvoice = New Guna.UI.WinForms.GunaButton()
        Me.pnlIssue = New System.Windows.Forms.Panel()
        Me.btnPost = New Guna.UI.WinForms.GunaButton()
        Me.btn_I_Add_Payment = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.btn_I_Files = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.TP_Files = New System.Windows.Forms.TabPage()
        Me.UC_FTP_Folders1 = New UC_FTP_Folders()
        Me.btnAddAlert_Voucher = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.btn_I_DeleteInv = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.btn_I_ReceivedAll = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.btnUP_Folder = New Bunifu.Framework.UI.BunifuImageButton()
        Me.SfToolTip1 = New Syncfusion.Windows.Forms.SfToolTip(Me.components)
        Me.CtrMyLabel1 = New NorreNor.ctrMyLabel()
        Me.txtsubscription_Code = New NorreNor.ctrTextBox()
        Me.CtrMyLabel2 = New NorreNor.ctrMyLabel()
        Me.txtOfficeCode = New NorreNor.ctrTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ctrPartyName = New NorreNor.ctrUsersLookup()
        Me.chk_Active = New Syncfusion.Windows.Forms.Tools.CheckBoxAdv()
        Me.CtrMyLabel3 = New NorreNor.ctrMyLabel()
        Me.dtpDateStart = New Guna.UI.WinForms.GunaDateTimePicker()
        Me.CtrMyLabel4 = New NorreNor.ctrMyLabel()
        Me.dtpDateEnd = New Guna.UI.WinForms.GunaDateTimePicker()
        Me.CtrMyLabel5 = New NorreNor.ctrMyLabel()
        Me.txtAmountBTD = New NorreNor.ctrTextBox()
        Me.CtrMyLabel6 = New NorreNor.ctrMyLabel()
        Me.txt_MaxUser = New NorreNor.ctrTextBox()
        Me.CtrMyLabel7 = New NorreNor.ctrMyLabel()
        Me.txt_MaxStorage = New NorreNor.ctrTextBox()
        Me.CtrMyLabel8 = New NorreNor.ctrMyLabel()
        Me.txtDBName = New NorreNor.ctrTextBox()
        Me.CtrMyLabel9 = New NorreNor.ctrMyLabel()
        Me.txtdbs_Address = New NorreNor.ctrTextBox()
        Me.CtrMyLabel10 = New NorreNor.ctrMyLabel()
        Me.txtConnString = New NorreNor.ctrTextBox()
        Me.chkOnline_DB = New Syncfusion.Windows.Forms.Tools.CheckBoxAdv()
        Me.CtrMyLabel14 = New NorreNor.ctrMyLabel()
        Me.txtCycle = New NorreNor.ctrTextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CtrMyLabel11 = New NorreNor.ctrMyLabel()
        Me.txtFTP_address = New NorreNor.ctrTextBox()
        Me.CtrMyLabel12 = New NorreNor.ctrMyLabel()
        Me.txtFTP_usr = New NorreNor.ctrTextBox()
        Me.CtrMyLabel13 = New NorreNor.ctrMyLabel()
        Me.txtFTP_PWD = New NorreNor.ctrTextBox()
        Me.chkOnline_FTP = New Syncfusion.Windows.Forms.Tools.CheckBoxAdv()
        Me.dgvExecutionMethod = New Syncfusion.WinForms.DataGrid.SfDataGrid()
        Me.Panel1.SuspendLayout()
        Me.Guna2Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.grpLocationInfo.SuspendLayout()
        Me.BunifuPages1.SuspendLayout()
        Me.TP_InvMaster.SuspendLayout()
        Me.pnl_inv_top.SuspendLayout()
        Me.TP_InvDetail.SuspendLayout()
        Me.pnl_RightMenu.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pnlIssue.SuspendLayout()
        Me.TP_Files.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_RightMenu
        '
        Me.pnl_RightMenu.Controls.Add(Me.btn_I_Home)
        Me.pnl_RightMenu.Controls.Add(Me.btn_I_Detail)
        Me.pnl_RightMenu.Controls.Add(Me.btn_I_Files)
        Me.pnl_RightMenu.Controls.Add(Me.btn_I_Add_Payment)
        Me.pnl_RightMenu.Controls.Add(Me.btn_I_ReceivedAll)
        Me.pnl_RightMenu.Controls.Add(Me.btn_I_DeleteInv)
        Me.pnl_RightMenu.Controls.Add(Me.btnAddAlert_Voucher)
        Me.pnl_RightMenu.Controls.Add(Me.btnUP_Folder)
        Me.pnl_RightMenu.Controls.Add(Me.CtrOpenReport1)
        Me.pnl_RightMenu.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnl_RightMenu.Name = "pnl_RightMenu"
        Me.pnl_RightMenu.Size = New System.Drawing.Size(120, 583)
        Me.pnl_RightMenu.TabIndex = 1
        '
        'btn_I_Home
        '
        Me.btn_I_Home.Location = New System.Drawing.Point(26, 10)
        Me.btn_I_Home.Name = "btn_I_Home"
        Me.btn_I_Home.Size = New System.Drawing.Size(90, 30)
        Me.btn_I_Home.TabIndex = 0
        Me.btn_I_Home.Text = "الاشتراك"
        Me.btn_I_Home.ButtonMode = Guna.UI2.WinForms.Enums.ButtonMode.ToggleButton
        '
        'btn_I_Detail
        '
        Me.btn_I_Detail.Location = New System.Drawing.Point(26, 46)
        Me.btn_I_Detail.Name = "btn_I_Detail"
        Me.btn_I_Detail.Size = New System.Drawing.Size(90, 30)
        Me.btn_I_Detail.TabIndex = 1
        Me.btn_I_Detail.Text = "التفاصيل"
        Me.btn_I_Detail.ButtonMode = Guna.UI2.WinForms.Enums.ButtonMode.ToggleButton
        '
        'btn_I_Files
        '
        Me.btn_I_Files.Location = New System.Drawing.Point(26, 82)
        Me.btn_I_Files.Name = "btn_I_Files"
        Me.btn_I_Files.Size = New System.Drawing.Size(90, 30)
        Me.btn_I_Files.TabIndex = 2
        Me.btn_I_Files.Text = "الملفات"
        Me.btn_I_Files.ButtonMode = Guna.UI2.WinForms.Enums.ButtonMode.ToggleButton
        '
        'btn_I_Add_Payment
        '
        Me.btn_I_Add_Payment.Location = New System.Drawing.Point(26, 118)
        Me.btn_I_Add_Payment.Name = "btn_I_Add_Payment"
        Me.btn_I_Add_Payment.Size = New System.Drawing.Size(90, 30)
        Me.btn_I_Add_Payment.TabIndex = 3
        Me.btn_I_Add_Payment.Text = "دفعة"
        '
        'btn_I_ReceivedAll
        '
        Me.btn_I_ReceivedAll.Location = New System.Drawing.Point(26, 154)
        Me.btn_I_ReceivedAll.Name = "btn_I_ReceivedAll"
        Me.btn_I_ReceivedAll.Size = New System.Drawing.Size(90, 30)
        Me.btn_I_ReceivedAll.TabIndex = 4
        Me.btn_I_ReceivedAll.Text = "استلام الكل"
        '
        'btn_I_DeleteInv
        '
        Me.btn_I_DeleteInv.Location = New System.Drawing.Point(26, 190)
        Me.btn_I_DeleteInv.Name = "btn_I_DeleteInv"
        Me.btn_I_DeleteInv.Size = New System.Drawing.Size(90, 30)
        Me.btn_I_DeleteInv.TabIndex = 5
        Me.btn_I_DeleteInv.Text = "حذف"
        '
        'btnAddAlert_Voucher
        '
        Me.btnAddAlert_Voucher.Location = New System.Drawing.Point(26, 226)
        Me.btnAddAlert_Voucher.Name = "btnAddAlert_Voucher"
        Me.btnAddAlert_Voucher.Size = New System.Drawing.Size(90, 30)
        Me.btnAddAlert_Voucher.TabIndex = 6
        Me.btnAddAlert_Voucher.Text = "تنبيه"
        '
        'btnUP_Folder
        '
        Me.btnUP_Folder.Location = New System.Drawing.Point(2, 86)
        Me.btnUP_Folder.Name = "btnUP_Folder"
        Me.btnUP_Folder.Size = New System.Drawing.Size(22, 22)
        Me.btnUP_Folder.TabIndex = 10
        Me.btnUP_Folder.Visible = False
        '
        'CtrOpenReport1
        '
        Me.CtrOpenReport1.Location = New System.Drawing.Point(18, 302)
        Me.CtrOpenReport1.Name = "CtrOpenReport1"
        Me.CtrOpenReport1.Size = New System.Drawing.Size(84, 28)
        Me.CtrOpenReport1.TabIndex = 13
        '
        'BunifuPages1
        '
        Me.BunifuPages1.Controls.Add(Me.TP_InvMaster)
        Me.BunifuPages1.Controls.Add(Me.TP_InvDetail)
        Me.BunifuPages1.Controls.Add(Me.TP_Files)
        Me.BunifuPages1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BunifuPages1.Name = "BunifuPages1"
        Me.BunifuPages1.TabIndex = 0
        '
        'TP_InvMaster
        '
        Me.TP_InvMaster.Controls.Add(Me.grpLocationInfo)
        Me.TP_InvMaster.Controls.Add(Me.pnl_inv_top)
        Me.TP_InvMaster.Name = "TP_InvMaster"
        Me.TP_InvMaster.TabIndex = 0
        Me.TP_InvMaster.Text = "الاشتراك"
        Me.TP_InvMaster.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_InvMaster.UseVisualStyleBackColor = True
        '
        'TP_InvDetail
        '
        Me.TP_InvDetail.Controls.Add(Me.dgvExecutionMethod)
        Me.TP_InvDetail.Name = "TP_InvDetail"
        Me.TP_InvDetail.TabIndex = 1
        Me.TP_InvDetail.Text = "التفاصيل"
        Me.TP_InvDetail.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_InvDetail.UseVisualStyleBackColor = True
        '
        'TP_Files
        '
        Me.TP_Files.Controls.Add(Me.UC_FTP_Folders1)
        Me.TP_Files.Name = "TP_Files"
        Me.TP_Files.TabIndex = 2
        Me.TP_Files.Text = "الملفات"
        Me.TP_Files.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Files.UseVisualStyleBackColor = True
        '
        'UC_FTP_Folders1
        '
        Me.UC_FTP_Folders1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC_FTP_Folders1.Name = "UC_FTP_Folders1"
        Me.UC_FTP_Folders1.TabIndex = 0
        '
        'pnl_inv_top
        '
        Me.pnl_inv_top.Controls.Add(Me.lblTitleLabel)
        Me.pnl_inv_top.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl_inv_top.Name = "pnl_inv_top"
        Me.pnl_inv_top.Size = New System.Drawing.Size(1000, 40)
        Me.pnl_inv_top.TabIndex = 0
        '
        'lblTitleLabel
        '
        Me.lblTitleLabel.Location = New System.Drawing.Point(800, 10)
        Me.lblTitleLabel.Name = "lblTitleLabel"
        Me.lblTitleLabel.Size = New System.Drawing.Size(190, 20)
        Me.lblTitleLabel.TabIndex = 0
        Me.lblTitleLabel.Text = "اشتراك"
        Me.lblTitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grpLocationInfo
        '
        Me.grpLocationInfo.Controls.Add(Me.CtrMyLabel1)
        Me.grpLocationInfo.Controls.Add(Me.txtsubscription_Code)
        Me.grpLocationInfo.Controls.Add(Me.CtrMyLabel2)
        Me.grpLocationInfo.Controls.Add(Me.txtOfficeCode)
        Me.grpLocationInfo.Controls.Add(Me.Label2)
        Me.grpLocationInfo.Controls.Add(Me.ctrPartyName)
        Me.grpLocationInfo.Controls.Add(Me.chk_Active)
        Me.grpLocationInfo.Controls.Add(Me.CtrMyLabel3)
        Me.grpLocationInfo.Controls.Add(Me.dtpDateStart)
        Me.grpLocationInfo.Controls.Add(Me.CtrMyLabel4)
        Me.grpLocationInfo.Controls.Add(Me.dtpDateEnd)
        Me.grpLocationInfo.Controls.Add(Me.CtrMyLabel5)
        Me.grpLocationInfo.Controls.Add(Me.txtAmountBTD)
        Me.grpLocationInfo.Controls.Add(Me.CtrMyLabel6)
        Me.grpLocationInfo.Controls.Add(Me.txt_MaxUser)
        Me.grpLocationInfo.Controls.Add(Me.CtrMyLabel7)
        Me.grpLocationInfo.Controls.Add(Me.txt_MaxStorage)
        Me.grpLocationInfo.Controls.Add(Me.CtrMyLabel8)
        Me.grpLocationInfo.Controls.Add(Me.txtDBName)
        Me.grpLocationInfo.Controls.Add(Me.CtrMyLabel9)
        Me.grpLocationInfo.Controls.Add(Me.txtdbs_Address)
        Me.grpLocationInfo.Controls.Add(Me.CtrMyLabel10)
        Me.grpLocationInfo.Controls.Add(Me.txtConnString)
        Me.grpLocationInfo.Controls.Add(Me.chkOnline_DB)
        Me.grpLocationInfo.Controls.Add(Me.CtrMyLabel14)
        Me.grpLocationInfo.Controls.Add(Me.txtCycle)
        Me.grpLocationInfo.Controls.Add(Me.Panel1)
        Me.grpLocationInfo.Controls.Add(Me.Panel3)
        Me.grpLocationInfo.Controls.Add(Me.pnlIssue)
        Me.grpLocationInfo.Controls.Add(Me.Panel2)
        Me.grpLocationInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpLocationInfo.Name = "grpLocationInfo"
        Me.grpLocationInfo.TabIndex = 1
        Me.grpLocationInfo.Text = "معلومات الاشتراك"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btnCreateInvoice)
        Me.Panel3.Location = New System.Drawing.Point(774, 408)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(100, 30)
        Me.Panel3.TabIndex = 22
        '
        'btnCreateInvoice
        '
        Me.btnCreateInvoice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnCreateInvoice.Name = "btnCreateInvoice"
        Me.btnCreateInvoice.TabIndex = 0
        Me.btnCreateInvoice.Text = "إنشاء السند"
        '
        'pnlIssue
        '
        Me.pnlIssue.Controls.Add(Me.btnPost)
        Me.pnlIssue.Location = New System.Drawing.Point(664, 408)
        Me.pnlIssue.Name = "pnlIssue"
        Me.pnlIssue.Size = New System.Drawing.Size(100, 30)
        Me.pnlIssue.TabIndex = 23
        '
        'btnPost
        '
        Me.btnPost.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPost.Name = "btnPost"
        Me.btnPost.TabIndex = 0
        Me.btnPost.Text = "ترحيل"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.CtrSaveCancle1)
        Me.Panel2.Location = New System.Drawing.Point(120, 408)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(150, 32)
        Me.Panel2.TabIndex = 26
        '
        'CtrSaveCancle1
        '
        Me.CtrSaveCancle1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrSaveCancle1.Name = "CtrSaveCancle1"
        Me.CtrSaveCancle1.TabIndex = 0
        '
        'CtrMyLabel1
        '
        Me.CtrMyLabel1.Location = New System.Drawing.Point(880, 44)
        Me.CtrMyLabel1.Name = "CtrMyLabel1"
        Me.CtrMyLabel1.Size = New System.Drawing.Size(110, 22)
        Me.CtrMyLabel1.TabIndex = 1
        Me.CtrMyLabel1.strSetLabelText = "رقم الاشتراك:"
        '
        'txtsubscription_Code
        '
        Me.txtsubscription_Code.Location = New System.Drawing.Point(574, 40)
        Me.txtsubscription_Code.Name = "txtsubscription_Code"
        Me.txtsubscription_Code.Size = New System.Drawing.Size(300, 30)
        Me.txtsubscription_Code.TabIndex = 2
        '
        'CtrMyLabel2
        '
        Me.CtrMyLabel2.Location = New System.Drawing.Point(420, 44)
        Me.CtrMyLabel2.Name = "CtrMyLabel2"
        Me.CtrMyLabel2.Size = New System.Drawing.Size(110, 22)
        Me.CtrMyLabel2.TabIndex = 3
        Me.CtrMyLabel2.strSetLabelText = "رمز المكتب:"
        '
        'txtOfficeCode
        '
        Me.txtOfficeCode.Location = New System.Drawing.Point(120, 40)
        Me.txtOfficeCode.Name = "txtOfficeCode"
        Me.txtOfficeCode.Size = New System.Drawing.Size(294, 30)
        Me.txtOfficeCode.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(880, 84)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 22)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "العميل:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ctrPartyName
        '
        Me.ctrPartyName.Location = New System.Drawing.Point(574, 80)
        Me.ctrPartyName.Name = "ctrPartyName"
        Me.ctrPartyName.Size = New System.Drawing.Size(300, 30)
        Me.ctrPartyName.TabIndex = 6
        '
        'chk_Active
        '
        Me.chk_Active.Location = New System.Drawing.Point(120, 84)
        Me.chk_Active.Name = "chk_Active"
        Me.chk_Active.Size = New System.Drawing.Size(294, 22)
        Me.chk_Active.TabIndex = 7
        Me.chk_Active.Text = "فعال"
        Me.chk_Active.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        '
        'CtrMyLabel3
        '
        Me.CtrMyLabel3.Location = New System.Drawing.Point(880, 124)
        Me.CtrMyLabel3.Name = "CtrMyLabel3"
        Me.CtrMyLabel3.Size = New System.Drawing.Size(110, 22)
        Me.CtrMyLabel3.TabIndex = 8
        Me.CtrMyLabel3.strSetLabelText = "تاريخ البداية:"
        '
        'dtpDateStart
        '
        Me.dtpDateStart.Location = New System.Drawing.Point(574, 120)
        Me.dtpDateStart.Name = "dtpDateStart"
        Me.dtpDateStart.Size = New System.Drawing.Size(300, 30)
        Me.dtpDateStart.TabIndex = 9
        '
        'CtrMyLabel4
        '
        Me.CtrMyLabel4.Location = New System.Drawing.Point(420, 124)
        Me.CtrMyLabel4.Name = "CtrMyLabel4"
        Me.CtrMyLabel4.Size = New System.Drawing.Size(110, 22)
        Me.CtrMyLabel4.TabIndex = 10
        Me.CtrMyLabel4.strSetLabelText = "تاريخ النهاية:"
        '
        'dtpDateEnd
        '
        Me.dtpDateEnd.Location = New System.Drawing.Point(120, 120)
        Me.dtpDateEnd.Name = "dtpDateEnd"
        Me.dtpDateEnd.Size = New System.Drawing.Size(294, 30)
        Me.dtpDateEnd.TabIndex = 11
        '
        'CtrMyLabel5
        '
        Me.CtrMyLabel5.Location = New System.Drawing.Point(880, 164)
        Me.CtrMyLabel5.Name = "CtrMyLabel5"
        Me.CtrMyLabel5.Size = New System.Drawing.Size(110, 22)
        Me.CtrMyLabel5.TabIndex = 12
        Me.CtrMyLabel5.strSetLabelText = "المبلغ:"
        '
        'txtAmountBTD
        '
        Me.txtAmountBTD.Location = New System.Drawing.Point(574, 160)
        Me.txtAmountBTD.Name = "txtAmountBTD"
        Me.txtAmountBTD.Size = New System.Drawing.Size(300, 30)
        Me.txtAmountBTD.TabIndex = 13
        '
        'CtrMyLabel6
        '
        Me.CtrMyLabel6.Location = New System.Drawing.Point(420, 164)
        Me.CtrMyLabel6.Name = "CtrMyLabel6"
        Me.CtrMyLabel6.Size = New System.Drawing.Size(110, 22)
        Me.CtrMyLabel6.TabIndex = 14
        Me.CtrMyLabel6.strSetLabelText = "عدد المستخدمين:"
        '
        'txt_MaxUser
        '
        Me.txt_MaxUser.Location = New System.Drawing.Point(120, 160)
        Me.txt_MaxUser.Name = "txt_MaxUser"
        Me.txt_MaxUser.Size = New System.Drawing.Size(294, 30)
        Me.txt_MaxUser.TabIndex = 15
        '
        'CtrMyLabel7
        '
        Me.CtrMyLabel7.Location = New System.Drawing.Point(880, 204)
        Me.CtrMyLabel7.Name = "CtrMyLabel7"
        Me.CtrMyLabel7.Size = New System.Drawing.Size(110, 22)
        Me.CtrMyLabel7.TabIndex = 16
        Me.CtrMyLabel7.strSetLabelText = "المساحة القصوى:"
        '
        'txt_MaxStorage
        '
        Me.txt_MaxStorage.Location = New System.Drawing.Point(574, 200)
        Me.txt_MaxStorage.Name = "txt_MaxStorage"
        Me.txt_MaxStorage.Size = New System.Drawing.Size(300, 30)
        Me.txt_MaxStorage.TabIndex = 17
        '
        'CtrMyLabel8
        '
        Me.CtrMyLabel8.Location = New System.Drawing.Point(420, 204)
        Me.CtrMyLabel8.Name = "CtrMyLabel8"
        Me.CtrMyLabel8.Size = New System.Drawing.Size(110, 22)
        Me.CtrMyLabel8.TabIndex = 18
        Me.CtrMyLabel8.strSetLabelText = "قاعدة البيانات:"
        '
        'txtDBName
        '
        Me.txtDBName.Location = New System.Drawing.Point(120, 200)
        Me.txtDBName.Name = "txtDBName"
        Me.txtDBName.Size = New System.Drawing.Size(294, 30)
        Me.txtDBName.TabIndex = 19
        '
        'CtrMyLabel9
        '
        Me.CtrMyLabel9.Location = New System.Drawing.Point(880, 244)
        Me.CtrMyLabel9.Name = "CtrMyLabel9"
        Me.CtrMyLabel9.Size = New System.Drawing.Size(110, 22)
        Me.CtrMyLabel9.TabIndex = 20
        Me.CtrMyLabel9.strSetLabelText = "عنوان الخادم:"
        '
        'txtdbs_Address
        '
        Me.txtdbs_Address.Location = New System.Drawing.Point(574, 240)
        Me.txtdbs_Address.Name = "txtdbs_Address"
        Me.txtdbs_Address.Size = New System.Drawing.Size(300, 30)
        Me.txtdbs_Address.TabIndex = 21
        '
        'CtrMyLabel10
        '
        Me.CtrMyLabel10.Location = New System.Drawing.Point(420, 244)
        Me.CtrMyLabel10.Name = "CtrMyLabel10"
        Me.CtrMyLabel10.Size = New System.Drawing.Size(110, 22)
        Me.CtrMyLabel10.TabIndex = 22
        Me.CtrMyLabel10.strSetLabelText = "نص الاتصال:"
        '
        'txtConnString
        '
        Me.txtConnString.Location = New System.Drawing.Point(120, 240)
        Me.txtConnString.Name = "txtConnString"
        Me.txtConnString.Size = New System.Drawing.Size(294, 30)
        Me.txtConnString.TabIndex = 23
        '
        'chkOnline_DB
        '
        Me.chkOnline_DB.Location = New System.Drawing.Point(574, 284)
        Me.chkOnline_DB.Name = "chkOnline_DB"
        Me.chkOnline_DB.Size = New System.Drawing.Size(300, 22)
        Me.chkOnline_DB.TabIndex = 24
        Me.chkOnline_DB.Text = "قاعدة بيانات على الإنترنت"
        Me.chkOnline_DB.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        '
        'CtrMyLabel14
        '
        Me.CtrMyLabel14.Location = New System.Drawing.Point(420, 284)
        Me.CtrMyLabel14.Name = "CtrMyLabel14"
        Me.CtrMyLabel14.Size = New System.Drawing.Size(110, 22)
        Me.CtrMyLabel14.TabIndex = 32
        Me.CtrMyLabel14.strSetLabelText = "دورة الدفع (شهر):"
        '
        'txtCycle
        '
        Me.txtCycle.Location = New System.Drawing.Point(120, 280)
        Me.txtCycle.Name = "txtCycle"
        Me.txtCycle.Size = New System.Drawing.Size(294, 30)
        Me.txtCycle.TabIndex = 33
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(0, 320)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(995, 80)
        Me.Panel1.TabIndex = 40
        Me.Panel1.Controls.Add(Me.CtrMyLabel11)
        Me.Panel1.Controls.Add(Me.txtFTP_address)
        Me.Panel1.Controls.Add(Me.CtrMyLabel12)
        Me.Panel1.Controls.Add(Me.txtFTP_usr)
        Me.Panel1.Controls.Add(Me.CtrMyLabel13)
        Me.Panel1.Controls.Add(Me.txtFTP_PWD)
        Me.Panel1.Controls.Add(Me.chkOnline_FTP)
        '
        'CtrMyLabel11
        '
        Me.CtrMyLabel11.Location = New System.Drawing.Point(880, 8)
        Me.CtrMyLabel11.Name = "CtrMyLabel11"
        Me.CtrMyLabel11.Size = New System.Drawing.Size(110, 22)
        Me.CtrMyLabel11.TabIndex = 25
        Me.CtrMyLabel11.strSetLabelText = "عنوان FTP:"
        '
        'txtFTP_address
        '
        Me.txtFTP_address.Location = New System.Drawing.Point(574, 4)
        Me.txtFTP_address.Name = "txtFTP_address"
        Me.txtFTP_address.Size = New System.Drawing.Size(300, 30)
        Me.txtFTP_address.TabIndex = 26
        '
        'CtrMyLabel12
        '
        Me.CtrMyLabel12.Location = New System.Drawing.Point(420, 8)
        Me.CtrMyLabel12.Name = "CtrMyLabel12"
        Me.CtrMyLabel12.Size = New System.Drawing.Size(110, 22)
        Me.CtrMyLabel12.TabIndex = 27
        Me.CtrMyLabel12.strSetLabelText = "مستخدم FTP:"
        '
        'txtFTP_usr
        '
        Me.txtFTP_usr.Location = New System.Drawing.Point(120, 4)
        Me.txtFTP_usr.Name = "txtFTP_usr"
        Me.txtFTP_usr.Size = New System.Drawing.Size(294, 30)
        Me.txtFTP_usr.TabIndex = 28
        '
        'CtrMyLabel13
        '
        Me.CtrMyLabel13.Location = New System.Drawing.Point(880, 48)
        Me.CtrMyLabel13.Name = "CtrMyLabel13"
        Me.CtrMyLabel13.Size = New System.Drawing.Size(110, 22)
        Me.CtrMyLabel13.TabIndex = 29
        Me.CtrMyLabel13.strSetLabelText = "كلمة مرور FTP:"
        '
        'txtFTP_PWD
        '
        Me.txtFTP_PWD.Location = New System.Drawing.Point(574, 44)
        Me.txtFTP_PWD.Name = "txtFTP_PWD"
        Me.txtFTP_PWD.Size = New System.Drawing.Size(300, 30)
        Me.txtFTP_PWD.TabIndex = 30
        '
        'chkOnline_FTP
        '
        Me.chkOnline_FTP.Location = New System.Drawing.Point(120, 48)
        Me.chkOnline_FTP.Name = "chkOnline_FTP"
        Me.chkOnline_FTP.Size = New System.Drawing.Size(294, 22)
        Me.chkOnline_FTP.TabIndex = 31
        Me.chkOnline_FTP.Text = "FTP على الإنترنت"
        Me.chkOnline_FTP.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        '
        'dgvExecutionMethod
        '
        Me.dgvExecutionMethod.AllowEditing = True
        Me.dgvExecutionMethod.AutoGenerateColumns = False
        GridTextColumn1.HeaderText = "رقم الخطة"
        GridTextColumn1.MappingName = "intPlanCode"
        GridCheckBoxColumn1.FalseValue = 0L
        GridCheckBoxColumn1.HeaderText = "الأساسية"
        GridCheckBoxColumn1.MappingName = "intF_Base"
        GridCheckBoxColumn1.TrueValue = 1L
        GridCheckBoxColumn2.FalseValue = 0L
        GridCheckBoxColumn2.HeaderText = "الأعمال"
        GridCheckBoxColumn2.MappingName = "intF_Work"
        GridCheckBoxColumn2.TrueValue = 1L
        GridCheckBoxColumn3.FalseValue = 0L
        GridCheckBoxColumn3.HeaderText = "الحقول المخصصة"
        GridCheckBoxColumn3.MappingName = "intF_CustomField"
        GridCheckBoxColumn3.TrueValue = 1L
        GridCheckBoxColumn4.FalseValue = 0L
        GridCheckBoxColumn4.HeaderText = "الشركات"
        GridCheckBoxColumn4.MappingName = "intF_Company"
        GridCheckBoxColumn4.TrueValue = 1L
        GridCheckBoxColumn5.FalseValue = 0L
        GridCheckBoxColumn5.HeaderText = "الإيرادات"
        GridCheckBoxColumn5.MappingName = "intF_Income"
        GridCheckBoxColumn5.TrueValue = 1L
        GridCheckBoxColumn6.FalseValue = 0L
        GridCheckBoxColumn6.HeaderText = "المصروفات"
        GridCheckBoxColumn6.MappingName = "intF_Outcome"
        GridCheckBoxColumn6.TrueValue = 1L
        GridCheckBoxColumn7.FalseValue = 0L
        GridCheckBoxColumn7.HeaderText = "التحصيل"
        GridCheckBoxColumn7.MappingName = "intF_Collect"
        GridCheckBoxColumn7.TrueValue = 1L
        GridCheckBoxColumn8.FalseValue = 0L
        GridCheckBoxColumn8.HeaderText = "الرواتب"
        GridCheckBoxColumn8.MappingName = "intF_Payroll"
        GridCheckBoxColumn8.TrueValue = 1L
        GridCheckBoxColumn9.FalseValue = 0L
        GridCheckBoxColumn9.HeaderText = "المحاسبة"
        GridCheckBoxColumn9.MappingName = "intF_Accounting"
        GridCheckBoxColumn9.TrueValue = 1L
        GridCheckBoxColumn10.FalseValue = 0L
        GridCheckBoxColumn10.HeaderText = "البحث في المستندات"
        GridCheckBoxColumn10.MappingName = "intF_DocSearch"
        GridCheckBoxColumn10.TrueValue = 1L
        Me.dgvExecutionMethod.Columns.Add(GridTextColumn1)
        Me.dgvExecutionMethod.Columns.Add(GridCheckBoxColumn1)
        Me.dgvExecutionMethod.Columns.Add(GridCheckBoxColumn2)
        Me.dgvExecutionMethod.Columns.Add(GridCheckBoxColumn3)
        Me.dgvExecutionMethod.Columns.Add(GridCheckBoxColumn4)
        Me.dgvExecutionMethod.Columns.Add(GridCheckBoxColumn5)
        Me.dgvExecutionMethod.Columns.Add(GridCheckBoxColumn6)
        Me.dgvExecutionMethod.Columns.Add(GridCheckBoxColumn7)
        Me.dgvExecutionMethod.Columns.Add(GridCheckBoxColumn8)
        Me.dgvExecutionMethod.Columns.Add(GridCheckBoxColumn9)
        Me.dgvExecutionMethod.Columns.Add(GridCheckBoxColumn10)
        Me.dgvExecutionMethod.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvExecutionMethod.Name = "dgvExecutionMethod"
        Me.dgvExecutionMethod.TabIndex = 0
        '
        'TTip
        '
        Me.TTip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TTip.ToolTipTitle = "Help"
        '
        'frmSubscribtion
        '
        Me.ClientSize = New System.Drawing.Size(1150, 660)
        Me.Guna2Panel1.Controls.Add(Me.BunifuPages1)
        Me.Guna2Panel1.Controls.Add(Me.pnl_RightMenu)
        Me.Name = "frmSubscribtion"
        Me.strSetScreenName = "الاشتراكات"
        Me.Text = "الاشتراكات"
        Me.TP_Files.ResumeLayout(False)
        Me.pnlIssue.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.pnl_RightMenu.ResumeLayout(False)
        Me.TP_InvDetail.ResumeLayout(False)
        Me.pnl_inv_top.ResumeLayout(False)
        Me.TP_InvMaster.ResumeLayout(False)
        Me.BunifuPages1.ResumeLayout(False)
        Me.grpLocationInfo.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Guna2Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)


    End Sub

End Class
