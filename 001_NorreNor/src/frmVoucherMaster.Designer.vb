Partial Class frmVoucherMaster
    Inherits NorreNor.BaseForm

    Friend WithEvents Panel2 As Panel
    Friend WithEvents CtrSaveCancle1 As ctrSaveCancle
    Friend WithEvents Label2 As Label
    Friend WithEvents txtCInvoiceNo As ctrTextBox
    Friend WithEvents TTip As ToolTip
    Friend WithEvents txtAmountBTD As ctrTextBox
    Friend WithEvents CtrOpenReport1 As ctrOpenReport
    Friend WithEvents ctrPartyName As ctrUsersLookup
    Friend WithEvents lblTitleLabel As Label
    Friend WithEvents lblNOinv As Label
    Friend WithEvents txtInvNo As ctrTextBox
    Friend WithEvents pnl_btnsrh As Panel
    Friend WithEvents btnSearch As Guna.UI.WinForms.GunaButton
    Friend WithEvents grpLocationInfo As Guna.UI2.WinForms.Guna2GroupBox
    Friend WithEvents CtrMyLabel1 As ctrMyLabel
    Friend WithEvents dtpDate As Guna.UI.WinForms.GunaDateTimePicker
    Friend WithEvents txtDiscount As ctrTextBox
    Friend WithEvents CtrMyLabel8 As ctrMyLabel
    Friend WithEvents CtrMyLabel5 As ctrMyLabel
    Friend WithEvents txtDiscountAmount As ctrTextBox
    Friend WithEvents tblNotes As TableLayoutPanel
    Friend WithEvents txtExpNote As ctrTextBox
    Friend WithEvents CtrMyLabel3 As ctrMyLabel
    Friend WithEvents BunifuPages1 As Bunifu.UI.WinForms.BunifuPages
    Friend WithEvents TP_InvMaster As TabPage
    Friend WithEvents pnl_inv_top As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents lblNo_Of_Payments As Label
    Friend WithEvents lblRemainbalance_Cust As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents TP_InvDetail As TabPage
    Friend WithEvents pnl_RightMenu As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Label6 As Label
    Friend WithEvents CtrMyLabel11 As ctrMyLabel
    Friend WithEvents cboTax As ctrComboBox
    Friend WithEvents CtrMyLabel12 As ctrMyLabel
    Friend WithEvents txtFinalAmount As ctrTextBox
    Friend WithEvents dtpDueDate As Guna.UI.WinForms.GunaDateTimePicker
    Friend WithEvents btn_I_Detail As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents btn_I_Home As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents CtrMyLabel9 As ctrMyLabel
    Friend WithEvents CtrMyLabel6 As ctrMyLabel
    Friend WithEvents pnlReceived As Panel
    Friend WithEvents btnReceivedAll As Guna.UI.WinForms.GunaButton
    Friend WithEvents CtrVoucherDetail1 As ctrVoucherDetail
    Friend WithEvents pnlCreatINV As Panel
    Friend WithEvents btnCreateInvoice As Guna.UI.WinForms.GunaButton
    Friend WithEvents lblStatus As Label
    Friend WithEvents pnlIssue As Panel
    Friend WithEvents btnPost As Guna.UI.WinForms.GunaButton
    Friend WithEvents pnlDiscountTax As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents txtTaxAmount As ctrTextBox
    Friend WithEvents pnlDelete As Panel
    Friend WithEvents btnDeleteInv As Guna.UI.WinForms.GunaButton
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents picIssued As PictureBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.CtrSaveCancle1 = New NorreNor.ctrSaveCancle()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCInvoiceNo = New NorreNor.ctrTextBox()
        Me.TTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtAmountBTD = New NorreNor.ctrTextBox()
        Me.CtrOpenReport1 = New NorreNor.ctrOpenReport()
        Me.lblTitleLabel = New System.Windows.Forms.Label()
        Me.lblNOinv = New System.Windows.Forms.Label()
        Me.txtInvNo = New NorreNor.ctrTextBox()
        Me.pnl_btnsrh = New System.Windows.Forms.Panel()
        Me.btnSearch = New Guna.UI.WinForms.GunaButton()
        Me.grpLocationInfo = New Guna.UI2.WinForms.Guna2GroupBox()
        Me.CtrMyLabel1 = New NorreNor.ctrMyLabel()
        Me.dtpDate = New Guna.UI.WinForms.GunaDateTimePicker()
        Me.CtrMyLabel8 = New ctrMyLabel()
        Me.CtrMyLabel5 = New ctrMyLabel()
        Me.tblNotes = New System.Windows.Forms.TableLayoutPanel()
        Me.txtExpNote = New ctrTextBox()
        Me.CtrMyLabel3 = New ctrMyLabel()
        Me.BunifuPages1 = New Bunifu.UI.WinForms.BunifuPages()
        Me.TP_InvMaster = New System.Windows.Forms.TabPage()
        Me.pnl_inv_top = New Guna.UI2.WinForms.Guna2Panel()
        Me.lblNo_Of_Payments = New System.Windows.Forms.Label()
        Me.lblRemainbalance_Cust = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TP_InvDetail = New System.Windows.Forms.TabPage()
        Me.pnl_RightMenu = New Guna.UI2.WinForms.Guna2Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CtrMyLabel11 = New ctrMyLabel()
        Me.CtrMyLabel12 = New ctrMyLabel()
        Me.txtFinalAmount = New ctrTextBox()
        Me.dtpDueDate = New Guna.UI.WinForms.GunaDateTimePicker()
        Me.btn_I_Detail = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.btn_I_Home = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.pnlReceived = New System.Windows.Forms.Panel()
        Me.btnReceivedAll = New Guna.UI.WinForms.GunaButton()
        Me.CtrVoucherDetail1 = New ctrVoucherDetail()
        Me.pnlCreatINV = New System.Windows.Forms.Panel()
        Me.btnCreateInvoice = New Guna.UI.WinForms.GunaButton()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.pnlIssue = New System.Windows.Forms.Panel()
        Me.btnPost = New Guna.UI.WinForms.GunaButton()
        Me.pnlDiscountTax = New Guna.UI2.WinForms.Guna2Panel()
        Me.pnlDelete = New System.Windows.Forms.Panel()
        Me.btnDeleteInv = New Guna.UI.WinForms.GunaButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.picIssued = New System.Windows.Forms.PictureBox()
        Me.cboCashAccount = New ctrComboBox()
        Me.btn_I_Add_Payment = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.btn_I_Files = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.TP_Files = New System.Windows.Forms.TabPage()
        Me.CtrMyLabel2 = New ctrMyLabel()
        Me.UC_FTP_Folders1 = New UC_FTP_Folders()
        Me.cboRelatedCategory = New ctrComboBox()
        Me.CtrMyLabel4 = New ctrMyLabel()
        Me.btnOpen = New Guna.UI.WinForms.GunaTileButton()
        Me.txtMoneyRelatedTo = New ctrTextBox()
        Me.btnAddAlert_Voucher = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.btn_I_DeleteInv = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.btn_I_ReceivedAll = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.btnUP_Folder = New Bunifu.Framework.UI.BunifuImageButton()
        Me.SfToolTip1 = New Syncfusion.Windows.Forms.SfToolTip(Me.components)
        Me.btnUP_FIN = New Bunifu.Framework.UI.BunifuImageButton()
        Me.UC_Fav1 = New UC_Fav()
        Me.ctrPartyName = New NorreNor.ctrUsersLookup()
        Me.pnlRelated = New System.Windows.Forms.Panel()
        Me.CtrMyLabel6 = New NorreNor.ctrMyLabel()
        Me.cboDiscType = New NorreNor.ctrComboBox()
        Me.txtDiscount = New NorreNor.ctrTextBox()
        Me.txtDiscountAmount = New NorreNor.ctrTextBox()
        Me.CtrMyLabel9 = New NorreNor.ctrMyLabel()
        Me.cboTax = New NorreNor.ctrComboBox()
        Me.txtTaxAmount = New NorreNor.ctrTextBox()
        Me.pnlRelated.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnl_btnsrh.SuspendLayout()
        Me.grpLocationInfo.SuspendLayout()
        Me.tblNotes.SuspendLayout()
        Me.BunifuPages1.SuspendLayout()
        Me.TP_InvMaster.SuspendLayout()
        Me.pnl_inv_top.SuspendLayout()
        Me.TP_InvDetail.SuspendLayout()
        Me.pnl_RightMenu.SuspendLayout()
        Me.pnlReceived.SuspendLayout()
        Me.pnlCreatINV.SuspendLayout()
        Me.pnlIssue.SuspendLayout()
        Me.pnlDiscountTax.SuspendLayout()
        Me.pnlDelete.SuspendLayout()
        Me.TP_Files.SuspendLayout()
        CType(Me.picIssued, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.pnl_RightMenu.Controls.Add(Me.btnUP_FIN)
        Me.pnl_RightMenu.Controls.Add(Me.UC_Fav1)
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
        Me.btn_I_Home.Text = "السند"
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
        'btnUP_FIN
        '
        Me.btnUP_FIN.Location = New System.Drawing.Point(2, 122)
        Me.btnUP_FIN.Name = "btnUP_FIN"
        Me.btnUP_FIN.Size = New System.Drawing.Size(22, 22)
        Me.btnUP_FIN.TabIndex = 11
        Me.btnUP_FIN.Visible = False
        '
        'UC_Fav1
        '
        Me.UC_Fav1.Location = New System.Drawing.Point(30, 268)
        Me.UC_Fav1.Name = "UC_Fav1"
        Me.UC_Fav1.Size = New System.Drawing.Size(60, 27)
        Me.UC_Fav1.TabIndex = 12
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
        Me.TP_InvMaster.Text = "السند"
        Me.TP_InvMaster.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_InvMaster.UseVisualStyleBackColor = True
        '
        'TP_InvDetail
        '
        Me.TP_InvDetail.Controls.Add(Me.CtrVoucherDetail1)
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
        'CtrVoucherDetail1
        '
        Me.CtrVoucherDetail1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrVoucherDetail1.Name = "CtrVoucherDetail1"
        Me.CtrVoucherDetail1.TabIndex = 0
        '
        'UC_FTP_Folders1
        '
        Me.UC_FTP_Folders1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC_FTP_Folders1.Name = "UC_FTP_Folders1"
        Me.UC_FTP_Folders1.Save_Upload_Directly = True
        Me.UC_FTP_Folders1.TabIndex = 0
        '
        'pnl_inv_top
        '
        Me.pnl_inv_top.Controls.Add(Me.lblTitleLabel)
        Me.pnl_inv_top.Controls.Add(Me.lblStatus)
        Me.pnl_inv_top.Controls.Add(Me.picIssued)
        Me.pnl_inv_top.Controls.Add(Me.Label1)
        Me.pnl_inv_top.Controls.Add(Me.lblNo_Of_Payments)
        Me.pnl_inv_top.Controls.Add(Me.Label6)
        Me.pnl_inv_top.Controls.Add(Me.lblRemainbalance_Cust)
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
        Me.lblTitleLabel.Text = "سند"
        Me.lblTitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(640, 10)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(150, 20)
        Me.lblStatus.TabIndex = 1
        Me.lblStatus.Text = ""
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picIssued
        '
        Me.picIssued.Location = New System.Drawing.Point(600, 6)
        Me.picIssued.Name = "picIssued"
        Me.picIssued.Size = New System.Drawing.Size(30, 30)
        Me.picIssued.TabIndex = 2
        Me.picIssued.Visible = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(480, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "عدد الدفعات:"
        '
        'lblNo_Of_Payments
        '
        Me.lblNo_Of_Payments.Location = New System.Drawing.Point(420, 10)
        Me.lblNo_Of_Payments.Name = "lblNo_Of_Payments"
        Me.lblNo_Of_Payments.Size = New System.Drawing.Size(56, 20)
        Me.lblNo_Of_Payments.TabIndex = 4
        Me.lblNo_Of_Payments.Text = "0"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(300, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 20)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "المتبقي:"
        '
        'lblRemainbalance_Cust
        '
        Me.lblRemainbalance_Cust.Location = New System.Drawing.Point(200, 10)
        Me.lblRemainbalance_Cust.Name = "lblRemainbalance_Cust"
        Me.lblRemainbalance_Cust.Size = New System.Drawing.Size(96, 20)
        Me.lblRemainbalance_Cust.TabIndex = 6
        Me.lblRemainbalance_Cust.Text = "0"
        '
        'grpLocationInfo
        '
        Me.grpLocationInfo.Controls.Add(Me.CtrMyLabel1)
        Me.grpLocationInfo.Controls.Add(Me.dtpDate)
        Me.grpLocationInfo.Controls.Add(Me.lblNOinv)
        Me.grpLocationInfo.Controls.Add(Me.txtInvNo)
        Me.grpLocationInfo.Controls.Add(Me.pnl_btnsrh)
        Me.grpLocationInfo.Controls.Add(Me.Label2)
        Me.grpLocationInfo.Controls.Add(Me.txtCInvoiceNo)
        Me.grpLocationInfo.Controls.Add(Me.CtrMyLabel8)
        Me.grpLocationInfo.Controls.Add(Me.dtpDueDate)
        Me.grpLocationInfo.Controls.Add(Me.CtrMyLabel5)
        Me.grpLocationInfo.Controls.Add(Me.cboCashAccount)
        Me.grpLocationInfo.Controls.Add(Me.pnlRelated)
        Me.grpLocationInfo.Controls.Add(Me.Label3)
        Me.grpLocationInfo.Controls.Add(Me.ctrPartyName)
        Me.grpLocationInfo.Controls.Add(Me.pnlDiscountTax)
        Me.grpLocationInfo.Controls.Add(Me.tblNotes)
        Me.grpLocationInfo.Controls.Add(Me.pnlCreatINV)
        Me.grpLocationInfo.Controls.Add(Me.pnlIssue)
        Me.grpLocationInfo.Controls.Add(Me.pnlReceived)
        Me.grpLocationInfo.Controls.Add(Me.pnlDelete)
        Me.grpLocationInfo.Controls.Add(Me.Panel2)
        Me.grpLocationInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpLocationInfo.Name = "grpLocationInfo"
        Me.grpLocationInfo.TabIndex = 1
        Me.grpLocationInfo.Text = "معلومات السند"
        '
        'lblNOinv
        '
        Me.lblNOinv.Location = New System.Drawing.Point(880, 44)
        Me.lblNOinv.Name = "lblNOinv"
        Me.lblNOinv.Size = New System.Drawing.Size(110, 22)
        Me.lblNOinv.TabIndex = 1
        Me.lblNOinv.Text = "رقم السند:"
        Me.lblNOinv.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtInvNo
        '
        Me.txtInvNo.Location = New System.Drawing.Point(674, 40)
        Me.txtInvNo.Name = "txtInvNo"
        Me.txtInvNo.Size = New System.Drawing.Size(200, 30)
        Me.txtInvNo.TabIndex = 0
        '
        'pnl_btnsrh
        '
        Me.pnl_btnsrh.Controls.Add(Me.btnSearch)
        Me.pnl_btnsrh.Location = New System.Drawing.Point(584, 40)
        Me.pnl_btnsrh.Name = "pnl_btnsrh"
        Me.pnl_btnsrh.Size = New System.Drawing.Size(82, 30)
        Me.pnl_btnsrh.TabIndex = 2
        '
        'btnSearch
        '
        Me.btnSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.TabIndex = 0
        Me.btnSearch.Text = "بحث"
        '
        'CtrMyLabel1
        '
        Me.CtrMyLabel1.Location = New System.Drawing.Point(420, 44)
        Me.CtrMyLabel1.Name = "CtrMyLabel1"
        Me.CtrMyLabel1.Size = New System.Drawing.Size(110, 22)
        Me.CtrMyLabel1.TabIndex = 4
        Me.CtrMyLabel1.strSetLabelText = "التاريخ:"
        '
        'dtpDate
        '
        Me.dtpDate.Location = New System.Drawing.Point(174, 40)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(240, 30)
        Me.dtpDate.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(880, 84)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 22)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "رقم الفاتورة:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCInvoiceNo
        '
        Me.txtCInvoiceNo.Location = New System.Drawing.Point(674, 80)
        Me.txtCInvoiceNo.Name = "txtCInvoiceNo"
        Me.txtCInvoiceNo.Size = New System.Drawing.Size(200, 30)
        Me.txtCInvoiceNo.TabIndex = 5
        '
        'CtrMyLabel8
        '
        Me.CtrMyLabel8.Location = New System.Drawing.Point(420, 84)
        Me.CtrMyLabel8.Name = "CtrMyLabel8"
        Me.CtrMyLabel8.Size = New System.Drawing.Size(110, 22)
        Me.CtrMyLabel8.TabIndex = 8
        Me.CtrMyLabel8.strSetLabelText = "تاريخ الاستحقاق:"
        '
        'dtpDueDate
        '
        Me.dtpDueDate.Location = New System.Drawing.Point(174, 80)
        Me.dtpDueDate.Name = "dtpDueDate"
        Me.dtpDueDate.Size = New System.Drawing.Size(240, 30)
        Me.dtpDueDate.TabIndex = 7
        '
        'CtrMyLabel5
        '
        Me.CtrMyLabel5.Location = New System.Drawing.Point(880, 124)
        Me.CtrMyLabel5.Name = "CtrMyLabel5"
        Me.CtrMyLabel5.Size = New System.Drawing.Size(110, 22)
        Me.CtrMyLabel5.TabIndex = 10
        Me.CtrMyLabel5.strSetLabelText = "الحساب:"
        '
        'cboCashAccount
        '
        Me.cboCashAccount.Location = New System.Drawing.Point(574, 120)
        Me.cboCashAccount.Name = "cboCashAccount"
        Me.cboCashAccount.Size = New System.Drawing.Size(300, 30)
        Me.cboCashAccount.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(420, 124)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 22)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "الطرف:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '
        'CtrMyLabel2
        '
        Me.CtrMyLabel2.Location = New System.Drawing.Point(880, 8)
        Me.CtrMyLabel2.Name = "CtrMyLabel2"
        Me.CtrMyLabel2.Size = New System.Drawing.Size(110, 22)
        Me.CtrMyLabel2.TabIndex = 16
        Me.CtrMyLabel2.strSetLabelText = "مرتبط بـ:"
        '
        'cboRelatedCategory
        '
        Me.cboRelatedCategory.Location = New System.Drawing.Point(574, 4)
        Me.cboRelatedCategory.Name = "cboRelatedCategory"
        Me.cboRelatedCategory.Size = New System.Drawing.Size(300, 30)
        Me.cboRelatedCategory.TabIndex = 15
        '
        'CtrMyLabel4
        '
        Me.CtrMyLabel4.Location = New System.Drawing.Point(420, 8)
        Me.CtrMyLabel4.Name = "CtrMyLabel4"
        Me.CtrMyLabel4.Size = New System.Drawing.Size(110, 22)
        Me.CtrMyLabel4.TabIndex = 18
        Me.CtrMyLabel4.strSetLabelText = "المعني:"
        '
        'txtMoneyRelatedTo
        '
        Me.txtMoneyRelatedTo.Location = New System.Drawing.Point(154, 4)
        Me.txtMoneyRelatedTo.Name = "txtMoneyRelatedTo"
        Me.txtMoneyRelatedTo.Size = New System.Drawing.Size(260, 30)
        Me.txtMoneyRelatedTo.TabIndex = 17
        '
        'btnOpen
        '
        Me.btnOpen.Location = New System.Drawing.Point(120, 4)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(34, 30)
        Me.btnOpen.TabIndex = 19
        Me.btnOpen.Text = ". . ."
        '
        'pnlDiscountTax
        '
        Me.pnlDiscountTax.Controls.Add(Me.CtrMyLabel11)
        Me.pnlDiscountTax.Controls.Add(Me.txtAmountBTD)
        Me.pnlDiscountTax.Controls.Add(Me.CtrMyLabel12)
        Me.pnlDiscountTax.Controls.Add(Me.txtFinalAmount)
        Me.pnlDiscountTax.Controls.Add(Me.CtrMyLabel6)
        Me.pnlDiscountTax.Controls.Add(Me.cboDiscType)
        Me.pnlDiscountTax.Controls.Add(Me.txtDiscount)
        Me.pnlDiscountTax.Controls.Add(Me.Label4)
        Me.pnlDiscountTax.Controls.Add(Me.txtDiscountAmount)
        Me.pnlDiscountTax.Controls.Add(Me.CtrMyLabel9)
        Me.pnlDiscountTax.Controls.Add(Me.cboTax)
        Me.pnlDiscountTax.Controls.Add(Me.txtTaxAmount)
        Me.pnlDiscountTax.Location = New System.Drawing.Point(120, 200)
        Me.pnlDiscountTax.Name = "pnlDiscountTax"
        Me.pnlDiscountTax.Size = New System.Drawing.Size(870, 110)
        Me.pnlDiscountTax.TabIndex = 20
        '
        'CtrMyLabel11
        '
        Me.CtrMyLabel11.Location = New System.Drawing.Point(760, 7)
        Me.CtrMyLabel11.Name = "CtrMyLabel11"
        Me.CtrMyLabel11.Size = New System.Drawing.Size(110, 22)
        Me.CtrMyLabel11.TabIndex = 1
        Me.CtrMyLabel11.strSetLabelText = "المبلغ:"
        '
        'txtAmountBTD
        '
        Me.txtAmountBTD.Location = New System.Drawing.Point(554, 3)
        Me.txtAmountBTD.Name = "txtAmountBTD"
        Me.txtAmountBTD.Size = New System.Drawing.Size(200, 30)
        Me.txtAmountBTD.TabIndex = 0
        Me.txtAmountBTD.Text = "0"
        '
        'CtrMyLabel12
        '
        Me.CtrMyLabel12.Location = New System.Drawing.Point(300, 7)
        Me.CtrMyLabel12.Name = "CtrMyLabel12"
        Me.CtrMyLabel12.Size = New System.Drawing.Size(110, 22)
        Me.CtrMyLabel12.TabIndex = 3
        Me.CtrMyLabel12.strSetLabelText = "المبلغ النهائي:"
        '
        'txtFinalAmount
        '
        Me.txtFinalAmount.Location = New System.Drawing.Point(94, 3)
        Me.txtFinalAmount.Name = "txtFinalAmount"
        Me.txtFinalAmount.Size = New System.Drawing.Size(200, 30)
        Me.txtFinalAmount.TabIndex = 2
        Me.txtFinalAmount.Text = "0"
        Me.txtFinalAmount.ReadOnly = True
        '
        'tblNotes
        '
        Me.tblNotes.ColumnCount = 2
        Me.tblNotes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 87.0!))
        Me.tblNotes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.0!))
        Me.tblNotes.RowCount = 1
        Me.tblNotes.Controls.Add(Me.txtExpNote, 0, 0)
        Me.tblNotes.Controls.Add(Me.CtrMyLabel3, 1, 0)
        Me.tblNotes.Location = New System.Drawing.Point(120, 318)
        Me.tblNotes.Name = "tblNotes"
        Me.tblNotes.Size = New System.Drawing.Size(870, 70)
        Me.tblNotes.TabIndex = 21
        '
        'CtrMyLabel3
        '
        Me.CtrMyLabel3.Name = "CtrMyLabel3"
        Me.CtrMyLabel3.Size = New System.Drawing.Size(100, 22)
        Me.CtrMyLabel3.TabIndex = 1
        Me.CtrMyLabel3.strSetLabelText = "ملاحظات:"
        Me.CtrMyLabel3.Anchor = System.Windows.Forms.AnchorStyles.Right
        '
        'txtExpNote
        '
        Me.txtExpNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtExpNote.Name = "txtExpNote"
        Me.txtExpNote.TabIndex = 0
        Me.txtExpNote.Multiline = True
        '
        'pnlCreatINV
        '
        Me.pnlCreatINV.Controls.Add(Me.btnCreateInvoice)
        Me.pnlCreatINV.Location = New System.Drawing.Point(774, 398)
        Me.pnlCreatINV.Name = "pnlCreatINV"
        Me.pnlCreatINV.Size = New System.Drawing.Size(100, 30)
        Me.pnlCreatINV.TabIndex = 22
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
        Me.pnlIssue.Location = New System.Drawing.Point(664, 398)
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
        'pnlReceived
        '
        Me.pnlReceived.Controls.Add(Me.btnReceivedAll)
        Me.pnlReceived.Location = New System.Drawing.Point(554, 398)
        Me.pnlReceived.Name = "pnlReceived"
        Me.pnlReceived.Size = New System.Drawing.Size(100, 30)
        Me.pnlReceived.TabIndex = 24
        '
        'btnReceivedAll
        '
        Me.btnReceivedAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnReceivedAll.Name = "btnReceivedAll"
        Me.btnReceivedAll.TabIndex = 0
        Me.btnReceivedAll.Text = "استلام الكل"
        '
        'pnlDelete
        '
        Me.pnlDelete.Controls.Add(Me.btnDeleteInv)
        Me.pnlDelete.Location = New System.Drawing.Point(444, 398)
        Me.pnlDelete.Name = "pnlDelete"
        Me.pnlDelete.Size = New System.Drawing.Size(100, 30)
        Me.pnlDelete.TabIndex = 25
        '
        'btnDeleteInv
        '
        Me.btnDeleteInv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDeleteInv.Name = "btnDeleteInv"
        Me.btnDeleteInv.TabIndex = 0
        Me.btnDeleteInv.Text = "حذف السند"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.CtrSaveCancle1)
        Me.Panel2.Location = New System.Drawing.Point(120, 398)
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
        'ctrPartyName
        '
        Me.ctrPartyName.Location = New System.Drawing.Point(120, 120)
        Me.ctrPartyName.Name = "ctrPartyName"
        Me.ctrPartyName.Size = New System.Drawing.Size(294, 30)
        Me.ctrPartyName.TabIndex = 9
        '
        'pnlRelated
        '
        Me.pnlRelated.Controls.Add(Me.CtrMyLabel2)
        Me.pnlRelated.Controls.Add(Me.cboRelatedCategory)
        Me.pnlRelated.Controls.Add(Me.CtrMyLabel4)
        Me.pnlRelated.Controls.Add(Me.txtMoneyRelatedTo)
        Me.pnlRelated.Controls.Add(Me.btnOpen)
        Me.pnlRelated.Location = New System.Drawing.Point(0, 156)
        Me.pnlRelated.Name = "pnlRelated"
        Me.pnlRelated.Size = New System.Drawing.Size(995, 40)
        Me.pnlRelated.TabIndex = 19
        '
        'CtrMyLabel6
        '
        Me.CtrMyLabel6.Location = New System.Drawing.Point(760, 47)
        Me.CtrMyLabel6.Name = "CtrMyLabel6"
        Me.CtrMyLabel6.Size = New System.Drawing.Size(110, 22)
        Me.CtrMyLabel6.TabIndex = 5
        Me.CtrMyLabel6.strSetLabelText = "الخصم:"
        '
        'cboDiscType
        '
        Me.cboDiscType.Location = New System.Drawing.Point(594, 43)
        Me.cboDiscType.Name = "cboDiscType"
        Me.cboDiscType.Size = New System.Drawing.Size(160, 30)
        Me.cboDiscType.TabIndex = 4
        '
        'txtDiscount
        '
        Me.txtDiscount.Location = New System.Drawing.Point(490, 43)
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Size = New System.Drawing.Size(100, 30)
        Me.txtDiscount.TabIndex = 6
        Me.txtDiscount.Text = "0"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(466, 47)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(22, 22)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "%"
        '
        'txtDiscountAmount
        '
        Me.txtDiscountAmount.Location = New System.Drawing.Point(94, 43)
        Me.txtDiscountAmount.Name = "txtDiscountAmount"
        Me.txtDiscountAmount.Size = New System.Drawing.Size(200, 30)
        Me.txtDiscountAmount.TabIndex = 8
        Me.txtDiscountAmount.Text = "0"
        '
        'CtrMyLabel9
        '
        Me.CtrMyLabel9.Location = New System.Drawing.Point(760, 81)
        Me.CtrMyLabel9.Name = "CtrMyLabel9"
        Me.CtrMyLabel9.Size = New System.Drawing.Size(110, 22)
        Me.CtrMyLabel9.TabIndex = 10
        Me.CtrMyLabel9.strSetLabelText = "الضريبة:"
        '
        'cboTax
        '
        Me.cboTax.Location = New System.Drawing.Point(554, 77)
        Me.cboTax.Name = "cboTax"
        Me.cboTax.Size = New System.Drawing.Size(200, 30)
        Me.cboTax.TabIndex = 9
        '
        'txtTaxAmount
        '
        Me.txtTaxAmount.Location = New System.Drawing.Point(94, 77)
        Me.txtTaxAmount.Name = "txtTaxAmount"
        Me.txtTaxAmount.Size = New System.Drawing.Size(200, 30)
        Me.txtTaxAmount.TabIndex = 11
        Me.txtTaxAmount.Text = "0"
        Me.txtTaxAmount.ReadOnly = True
        '
        'TTip
        '
        Me.TTip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TTip.ToolTipTitle = "Help"
        '
        'frmVoucherMaster
        '
        Me.ClientSize = New System.Drawing.Size(1150, 699)
        Me.Guna2Panel1.Controls.Add(Me.BunifuPages1)
        Me.Guna2Panel1.Controls.Add(Me.pnl_RightMenu)
        Me.Name = "frmVoucherMaster"
        Me.strSetScreenName = "السندات"
        Me.Text = "السندات"
        Me.TP_Files.ResumeLayout(False)
        Me.pnlDelete.ResumeLayout(False)
        Me.pnlRelated.ResumeLayout(False)
        Me.pnlDiscountTax.ResumeLayout(False)
        Me.pnlIssue.ResumeLayout(False)
        Me.pnlCreatINV.ResumeLayout(False)
        Me.pnlReceived.ResumeLayout(False)
        Me.pnl_RightMenu.ResumeLayout(False)
        Me.TP_InvDetail.ResumeLayout(False)
        Me.pnl_inv_top.ResumeLayout(False)
        Me.TP_InvMaster.ResumeLayout(False)
        Me.BunifuPages1.ResumeLayout(False)
        Me.tblNotes.ResumeLayout(False)
        Me.grpLocationInfo.ResumeLayout(False)
        Me.pnl_btnsrh.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.picIssued, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)


    End Sub

End Class
