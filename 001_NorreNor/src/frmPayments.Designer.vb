Partial Class frmPayments
    Inherits BaseForm

    Friend WithEvents Panel2 As Panel
    Friend WithEvents CtrSaveCancle1 As ctrSaveCancle
    Friend WithEvents grpLocation As GroupBox
    Friend WithEvents Label2 As Label
    Friend WithEvents CtrEditDeleteAdd1 As CtrEditDeleteAdd
    Friend WithEvents dgvExecutionMethod As ctrDataGridView
    Friend WithEvents TTip As ToolTip
    Friend WithEvents txtAmount As ctrTextBox
    Friend WithEvents lblNOinv As Label
    Friend WithEvents txtInvNo As ctrTextBox
    Friend WithEvents pnl_btnsrh As Panel
    Friend WithEvents tblinnergrp As TableLayoutPanel
    Friend WithEvents btnSearch As Guna.UI.WinForms.GunaButton
    Friend WithEvents tblPager As TableLayoutPanel
    Friend WithEvents CtrRowCounter1 As ctrRowCounter
    Friend WithEvents btnFirst As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnPre As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents lblPageNo As Label
    Friend WithEvents btnNext As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnLast As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents grpLocationInfo As Guna.UI2.WinForms.Guna2GroupBox
    Friend WithEvents CtrMyLabel5 As ctrMyLabel
    Friend WithEvents CtrMyLabel9 As ctrMyLabel
    Friend WithEvents tblNotes As TableLayoutPanel
    Friend WithEvents txtExpNote As ctrTextBox
    Friend WithEvents CtrMyLabel3 As ctrMyLabel
    Friend WithEvents CtrMyLabel10 As ctrMyLabel
    Friend WithEvents pnl_paymentHeader As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents CtrMyLabel1 As ctrMyLabel
    Friend WithEvents lblInvbalanceLabel As Label
    Friend WithEvents lblInvBalanceAmount As Label
    Friend WithEvents cboAccount As ctrComboBox
    Friend WithEvents txtPaymentNO As ctrTextBox
    Friend WithEvents txtRefNo As ctrTextBox
    Friend WithEvents ctrPaymentNoLabel As ctrMyLabel
    Friend WithEvents CtrMyLabel2 As ctrMyLabel
    Friend WithEvents CtrMyLabel7 As ctrMyLabel
    Friend WithEvents cboUserID As ctrComboBox
    Friend WithEvents BunifuPages1 As Bunifu.UI.WinForms.BunifuPages
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents pnl_P_Right As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents lblInvItems As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents pnlIssue As Panel
    Friend WithEvents btnSaveAndIssue As Guna.UI.WinForms.GunaButton
    Friend WithEvents dtpPayDate As Guna.UI.WinForms.GunaDateTimePicker
    Friend WithEvents cboPaymentType As ctrComboBox
    Friend WithEvents lblPartyName As Label
    Friend WithEvents lblPartyNameLabel As Label
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents lblTotal As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel2 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents CtrOpenReport1 As ctrOpenReport
    Friend WithEvents UC_FTP_Folders1 As UC_FTP_Folders
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents strPaymentNo As DataGridViewTextBoxColumn
    Friend WithEvents dblAmount As DataGridViewTextBoxColumn

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim StateProperties37 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties38 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties39 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties40 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties57 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties58 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties59 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties60 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties61 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties62 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties63 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties64 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Me.CtrOpenReport1 = New NorreNor.ctrOpenReport()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.grpLocation = New System.Windows.Forms.GroupBox()
        Me.tblinnergrp = New System.Windows.Forms.TableLayoutPanel()
        Me.dgvExecutionMethod = New NorreNor.ctrDataGridView(Me.components)
        Me.dtmLastUpdateDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strLastUpdatedBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CtrEditDeleteAdd1 = New NorreNor.CtrEditDeleteAdd()
        Me.tblPager = New System.Windows.Forms.TableLayoutPanel()
        Me.CtrRowCounter1 = New NorreNor.ctrRowCounter()
        Me.btnFirst = New Guna.UI2.WinForms.Guna2Button()
        Me.btnPre = New Guna.UI2.WinForms.Guna2Button()
        Me.lblPageNo = New System.Windows.Forms.Label()
        Me.btnNext = New Guna.UI2.WinForms.Guna2Button()
        Me.btnLast = New Guna.UI2.WinForms.Guna2Button()
        Me.grpLocationInfo = New Guna.UI2.WinForms.Guna2GroupBox()
        Me.tblNotes = New System.Windows.Forms.TableLayoutPanel()
        Me.txtExpNote = New NorreNor.ctrTextBox()
        Me.CtrMyLabel3 = New NorreNor.ctrMyLabel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.CtrMyLabel5 = New NorreNor.ctrMyLabel()
        Me.txtAmount = New NorreNor.ctrTextBox()
        Me.CtrMyLabel9 = New NorreNor.ctrMyLabel()
        Me.CtrSaveCancle1 = New NorreNor.ctrSaveCancle()
        Me.pnl_btnsrh = New System.Windows.Forms.Panel()
        Me.btnSearch = New Guna.UI.WinForms.GunaButton()
        Me.txtInvNo = New NorreNor.ctrTextBox()
        Me.lblNOinv = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.BunifuPages1 = New Bunifu.UI.WinForms.BunifuPages()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.pnl_P_Right = New Guna.UI2.WinForms.Guna2Panel()
        Me.pnlIssue = New System.Windows.Forms.Panel()
        Me.btnSaveAndIssue = New Guna.UI.WinForms.GunaButton()
        Me.UC_FTP_Folders1 = New NorreNor.UC_FTP_Folders()
        Me.pnl_paymentHeader = New Guna.UI2.WinForms.Guna2Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblInvItems = New System.Windows.Forms.Label()
        Me.lblPartyNameLabel = New System.Windows.Forms.Label()
        Me.lblPartyName = New System.Windows.Forms.Label()
        Me.lblInvbalanceLabel = New System.Windows.Forms.Label()
        Me.lblInvBalanceAmount = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblTotal = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel2 = New Guna.UI.WinForms.GunaLabel()
        Me.ctrPaymentNoLabel = New NorreNor.ctrMyLabel()
        Me.txtPaymentNO = New NorreNor.ctrTextBox()
        Me.CtrMyLabel1 = New NorreNor.ctrMyLabel()
        Me.cboPaymentType = New NorreNor.ctrComboBox()
        Me.dtpPayDate = New Guna.UI.WinForms.GunaDateTimePicker()
        Me.CtrMyLabel2 = New NorreNor.ctrMyLabel()
        Me.cboAccount = New NorreNor.ctrComboBox()
        Me.CtrMyLabel7 = New NorreNor.ctrMyLabel()
        Me.txtRefNo = New NorreNor.ctrTextBox()
        Me.CtrMyLabel10 = New NorreNor.ctrMyLabel()
        Me.cboUserID = New NorreNor.ctrComboBox()
        Me.strPaymentNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dblAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strPaymentType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dtmPayDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.مصدر = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.intPStatus = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.BunifuPages1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.pnl_P_Right.SuspendLayout()
        Me.pnlIssue.SuspendLayout()
        Me.pnl_paymentHeader.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Guna2Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.grpLocation.SuspendLayout()
        Me.tblinnergrp.SuspendLayout()
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tblPager.SuspendLayout()
        Me.grpLocationInfo.SuspendLayout()
        Me.tblNotes.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.pnl_btnsrh.SuspendLayout()
        Me.SuspendLayout()
        '
        'Guna2Panel1
        '
        Me.Guna2Panel1.ShadowDecoration.Parent = Me.Guna2Panel1
        Me.Guna2Panel1.Size = New System.Drawing.Size(897, 625)
        '
        'CtrOpenReport1
        '
        Me.CtrOpenReport1.Dock = System.Windows.Forms.DockStyle.Right
        Me.CtrOpenReport1.Enabled = False
        Me.CtrOpenReport1.intCourtType = CType(Nothing, Long?)
        Me.CtrOpenReport1.intLocation = CType(Nothing, Long?)
        Me.CtrOpenReport1.intRegBook = CType(Nothing, Long?)
        Me.CtrOpenReport1.Location = New System.Drawing.Point(0, 0)
        Me.CtrOpenReport1.lstBaseData = Nothing
        Me.CtrOpenReport1.lstBaseDataTwo = Nothing
        Me.CtrOpenReport1.lstBasicMoneyData = Nothing
        Me.CtrOpenReport1.lstCaseResultData = Nothing
        Me.CtrOpenReport1.lstClassData = Nothing
        Me.CtrOpenReport1.lstCompanyCommData = Nothing
        Me.CtrOpenReport1.lstCompanyContactData = Nothing
        Me.CtrOpenReport1.lstCompanyData = Nothing
        Me.CtrOpenReport1.lstCompanyMGTData = Nothing
        Me.CtrOpenReport1.lstCompanyShareData = Nothing
        Me.CtrOpenReport1.lstContractData = Nothing
        Me.CtrOpenReport1.lstContractMoneyData = Nothing
        Me.CtrOpenReport1.lstContractPartyData = Nothing
        Me.CtrOpenReport1.lstCustomBasicAndExpensData = Nothing
        Me.CtrOpenReport1.lstExpensMoneyData = Nothing
        Me.CtrOpenReport1.lstHearingData = Nothing
        Me.CtrOpenReport1.lstInvoicesData = Nothing
        Me.CtrOpenReport1.lstInvoicesDetailData = Nothing
        Me.CtrOpenReport1.lstMoneyData = Nothing
        Me.CtrOpenReport1.lstNoteData = Nothing
        Me.CtrOpenReport1.lstParticipantData = Nothing
        Me.CtrOpenReport1.lstPartyData = Nothing
        Me.CtrOpenReport1.lstRelatedData = Nothing
        Me.CtrOpenReport1.lstWarningData = Nothing
        Me.CtrOpenReport1.Margin = New System.Windows.Forms.Padding(0)
        Me.CtrOpenReport1.MyObjData = Nothing
        Me.CtrOpenReport1.Name = "CtrOpenReport1"
        Me.CtrOpenReport1.ScreenLookupType = NorreNor.ctrOpenReport.LookupEnum.NONE
        Me.CtrOpenReport1.Size = New System.Drawing.Size(83, 40)
        Me.CtrOpenReport1.strButtonText = "طباعة"
        Me.CtrOpenReport1.strReportName = Nothing
        Me.CtrOpenReport1.TabIndex = 22
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.grpLocation)
        Me.Panel2.Controls.Add(Me.grpLocationInfo)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(1)
        Me.Panel2.Size = New System.Drawing.Size(770, 500)
        Me.Panel2.TabIndex = 0
        '
        'grpLocation
        '
        Me.grpLocation.BackColor = System.Drawing.Color.White
        Me.grpLocation.Controls.Add(Me.tblinnergrp)
        Me.grpLocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpLocation.Location = New System.Drawing.Point(1, 76)
        Me.grpLocation.Name = "grpLocation"
        Me.grpLocation.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.grpLocation.Size = New System.Drawing.Size(766, 285)
        Me.grpLocation.TabIndex = 0
        Me.grpLocation.TabStop = False
        '
        'tblinnergrp
        '
        Me.tblinnergrp.BackColor = System.Drawing.Color.White
        Me.tblinnergrp.ColumnCount = 2
        Me.tblinnergrp.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 91.52416!))
        Me.tblinnergrp.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.475837!))
        Me.tblinnergrp.Controls.Add(Me.dgvExecutionMethod, 0, 0)
        Me.tblinnergrp.Controls.Add(Me.CtrEditDeleteAdd1, 1, 0)
        Me.tblinnergrp.Controls.Add(Me.tblPager, 0, 1)
        Me.tblinnergrp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblinnergrp.Location = New System.Drawing.Point(3, 16)
        Me.tblinnergrp.Margin = New System.Windows.Forms.Padding(2)
        Me.tblinnergrp.Name = "tblinnergrp"
        Me.tblinnergrp.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tblinnergrp.RowCount = 2
        Me.tblinnergrp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 89.37729!))
        Me.tblinnergrp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.62271!))
        Me.tblinnergrp.Size = New System.Drawing.Size(887, 316)
        Me.tblinnergrp.TabIndex = 15
        '
        'dgvExecutionMethod
        '
        Me.dgvExecutionMethod.AllowCustomTheming = True
        Me.dgvExecutionMethod.AllowUserToAddRows = False
        Me.dgvExecutionMethod.AllowUserToDeleteRows = False
        Me.dgvExecutionMethod.AllowUserToResizeRows = False
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        Me.dgvExecutionMethod.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvExecutionMethod.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvExecutionMethod.BackgroundColor = System.Drawing.Color.White
        Me.dgvExecutionMethod.blnGridHaveSelectedItem = False
        Me.dgvExecutionMethod.blnIsModle = False
        Me.dgvExecutionMethod.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvExecutionMethod.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dgvExecutionMethod.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.DodgerBlue
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Segoe UI Semibold", 11.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.OrangeRed
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvExecutionMethod.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dgvExecutionMethod.ColumnHeadersHeight = 30
        Me.dgvExecutionMethod.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.strPaymentNo, Me.dblAmount, Me.strPaymentType, Me.dtmPayDate, Me.مصدر, Me.intPStatus, Me.dtmLastUpdateDate, Me.strLastUpdatedBy})
        Me.dgvExecutionMethod.AutoGenerateColumns = False
        Me.dgvExecutionMethod.CurrentTheme.AlternatingRowsStyle.BackColor = System.Drawing.Color.White
        Me.dgvExecutionMethod.CurrentTheme.AlternatingRowsStyle.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.dgvExecutionMethod.CurrentTheme.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Black
        Me.dgvExecutionMethod.CurrentTheme.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvExecutionMethod.CurrentTheme.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.dgvExecutionMethod.CurrentTheme.BackColor = System.Drawing.Color.White
        Me.dgvExecutionMethod.CurrentTheme.GridColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvExecutionMethod.CurrentTheme.HeaderStyle.BackColor = System.Drawing.Color.DodgerBlue
        Me.dgvExecutionMethod.CurrentTheme.HeaderStyle.Font = New System.Drawing.Font("Segoe UI Semibold", 11.75!, System.Drawing.FontStyle.Bold)
        Me.dgvExecutionMethod.CurrentTheme.HeaderStyle.ForeColor = System.Drawing.Color.White
        Me.dgvExecutionMethod.CurrentTheme.Name = Nothing
        Me.dgvExecutionMethod.CurrentTheme.RowsStyle.BackColor = System.Drawing.Color.White
        Me.dgvExecutionMethod.CurrentTheme.RowsStyle.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.dgvExecutionMethod.CurrentTheme.RowsStyle.ForeColor = System.Drawing.Color.Black
        Me.dgvExecutionMethod.CurrentTheme.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvExecutionMethod.CurrentTheme.RowsStyle.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvExecutionMethod.DefaultCellStyle = DataGridViewCellStyle9
        Me.dgvExecutionMethod.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvExecutionMethod.EnableHeadersVisualStyles = False
        Me.dgvExecutionMethod.GridColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvExecutionMethod.HeaderBackColor = System.Drawing.Color.DodgerBlue
        Me.dgvExecutionMethod.HeaderBgColor = System.Drawing.Color.Empty
        Me.dgvExecutionMethod.HeaderForeColor = System.Drawing.Color.White
        Me.dgvExecutionMethod.intCourtId = CType(Nothing, Long?)
        Me.dgvExecutionMethod.Location = New System.Drawing.Point(79, 3)
        Me.dgvExecutionMethod.MultiSelect = False
        Me.dgvExecutionMethod.Name = "dgvExecutionMethod"
        Me.dgvExecutionMethod.objParentForm = Nothing
        Me.dgvExecutionMethod.objScreenParam = Nothing
        Me.dgvExecutionMethod.objScreenTypeEnum = Common.Globals.ScreenTypeEnum.Master
        Me.dgvExecutionMethod.ReadOnly = True
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.IndianRed
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvExecutionMethod.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvExecutionMethod.RowHeadersVisible = False
        Me.dgvExecutionMethod.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvExecutionMethod.RowTemplate.Height = 40
        Me.dgvExecutionMethod.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvExecutionMethod.Size = New System.Drawing.Size(805, 276)
        Me.dgvExecutionMethod.strLogicalName = Nothing
        Me.dgvExecutionMethod.TabIndex = 10
        Me.dgvExecutionMethod.Theme = Bunifu.UI.WinForms.BunifuDataGridView.PresetThemes.[Default]
        '
        'strPaymentNo
        '
        Me.strPaymentNo.DataPropertyName = "strPaymentNo"
        Me.strPaymentNo.HeaderText = "رقم الدفعة"
        Me.strPaymentNo.Name = "strPaymentNo"
        Me.strPaymentNo.ReadOnly = True
        '
        'dblAmount
        '
        Me.dblAmount.DataPropertyName = "dblAmount"
        Me.dblAmount.HeaderText = "القيمة"
        Me.dblAmount.Name = "dblAmount"
        Me.dblAmount.ReadOnly = True
        '
        'strPaymentType
        '
        Me.strPaymentType.DataPropertyName = "strPaymentType"
        Me.strPaymentType.HeaderText = "طريقة الدفع"
        Me.strPaymentType.Name = "strPaymentType"
        Me.strPaymentType.ReadOnly = True
        '
        'dtmPayDate
        '
        Me.dtmPayDate.DataPropertyName = "dtmPayDate"
        Me.dtmPayDate.HeaderText = "تاريخ الدفع"
        Me.dtmPayDate.Name = "dtmPayDate"
        Me.dtmPayDate.ReadOnly = True
        '
        'مصدر
        '
        Me.مصدر.DataPropertyName = "blnPosted"
        Me.مصدر.HeaderText = "مصدر"
        Me.مصدر.Name = "مصدر"
        Me.مصدر.ReadOnly = True
        '
        'intPStatus
        '
        Me.intPStatus.DataPropertyName = "intPStatus"
        Me.intPStatus.HeaderText = "محذوف"
        Me.intPStatus.Name = "intPStatus"
        Me.intPStatus.ReadOnly = True
        '
        'dtmLastUpdateDate
        '
        Me.dtmLastUpdateDate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dtmLastUpdateDate.DataPropertyName = "dtmLastUpdateDate"
        DataGridViewCellStyle11.Format = "yyyy/MM/dd"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.dtmLastUpdateDate.DefaultCellStyle = DataGridViewCellStyle11
        Me.dtmLastUpdateDate.HeaderText = "تاريخ التعديل"
        Me.dtmLastUpdateDate.Name = "dtmLastUpdateDate"
        Me.dtmLastUpdateDate.ReadOnly = True
        Me.dtmLastUpdateDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'strLastUpdatedBy
        '
        Me.strLastUpdatedBy.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.strLastUpdatedBy.DataPropertyName = "strLastUpdatedBy"
        Me.strLastUpdatedBy.HeaderText = "تعديل بواسطة"
        Me.strLastUpdatedBy.Name = "strLastUpdatedBy"
        Me.strLastUpdatedBy.ReadOnly = True
        Me.strLastUpdatedBy.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'CtrEditDeleteAdd1
        '
        Me.CtrEditDeleteAdd1.BackColor = System.Drawing.SystemColors.Control
        Me.CtrEditDeleteAdd1.btnAddEnabled = True
        Me.CtrEditDeleteAdd1.btnAddVisible = True
        Me.CtrEditDeleteAdd1.btnDeleteEnabled = True
        Me.CtrEditDeleteAdd1.btnDeleteVisible = True
        Me.CtrEditDeleteAdd1.btnSearchEnabled = False
        Me.CtrEditDeleteAdd1.btnSearchVisible = False
        Me.CtrEditDeleteAdd1.btnSelectEnabled = False
        Me.CtrEditDeleteAdd1.btnSelectVisible = False
        Me.CtrEditDeleteAdd1.btnUpdateEnabled = True
        Me.CtrEditDeleteAdd1.btnUpdateVisible = True
        Me.CtrEditDeleteAdd1.enmStatusMsg = NorreNor.CtrEditDeleteAdd.StatusEnum.None
        Me.CtrEditDeleteAdd1.Location = New System.Drawing.Point(8, 4)
        Me.CtrEditDeleteAdd1.Margin = New System.Windows.Forms.Padding(4)
        Me.CtrEditDeleteAdd1.Name = "CtrEditDeleteAdd1"
        Me.CtrEditDeleteAdd1.Size = New System.Drawing.Size(64, 87)
        Me.CtrEditDeleteAdd1.TabIndex = 0
        '
        'tblPager
        '
        Me.tblPager.ColumnCount = 9
        Me.tblPager.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblPager.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.tblPager.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblPager.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblPager.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.tblPager.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.tblPager.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.tblPager.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblPager.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblPager.Controls.Add(Me.CtrRowCounter1, 0, 0)
        Me.tblPager.Controls.Add(Me.btnFirst, 8, 0)
        Me.tblPager.Controls.Add(Me.btnPre, 7, 0)
        Me.tblPager.Controls.Add(Me.lblPageNo, 5, 0)
        Me.tblPager.Controls.Add(Me.btnNext, 3, 0)
        Me.tblPager.Controls.Add(Me.btnLast, 2, 0)
        Me.tblPager.Location = New System.Drawing.Point(492, 285)
        Me.tblPager.Name = "tblPager"
        Me.tblPager.RowCount = 1
        Me.tblPager.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblPager.Size = New System.Drawing.Size(392, 24)
        Me.tblPager.TabIndex = 18
        '
        'CtrRowCounter1
        '
        Me.CtrRowCounter1.BackColor = System.Drawing.Color.White
        Me.CtrRowCounter1.CountableGrid = Nothing
        Me.CtrRowCounter1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrRowCounter1.Location = New System.Drawing.Point(265, 4)
        Me.CtrRowCounter1.Margin = New System.Windows.Forms.Padding(4)
        Me.CtrRowCounter1.Name = "CtrRowCounter1"
        Me.CtrRowCounter1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CtrRowCounter1.Size = New System.Drawing.Size(123, 16)
        Me.CtrRowCounter1.strRowNumber = 0
        Me.CtrRowCounter1.strTotalRowNumber = "0"
        Me.CtrRowCounter1.TabIndex = 4
        '
        'btnFirst
        '
        Me.btnFirst.BorderRadius = 5
        Me.btnFirst.CheckedState.Parent = Me.btnFirst
        Me.btnFirst.CustomImages.Parent = Me.btnFirst
        Me.btnFirst.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnFirst.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFirst.ForeColor = System.Drawing.Color.White
        Me.btnFirst.HoverState.FillColor = System.Drawing.Color.Khaki
        Me.btnFirst.HoverState.ForeColor = System.Drawing.Color.Black
        Me.btnFirst.HoverState.Parent = Me.btnFirst
        Me.btnFirst.Location = New System.Drawing.Point(3, 3)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.ShadowDecoration.Parent = Me.btnFirst
        Me.btnFirst.Size = New System.Drawing.Size(36, 18)
        Me.btnFirst.TabIndex = 19
        Me.btnFirst.Text = "<<"
        '
        'btnPre
        '
        Me.btnPre.BorderRadius = 5
        Me.btnPre.CheckedState.Parent = Me.btnPre
        Me.btnPre.CustomImages.Parent = Me.btnPre
        Me.btnPre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPre.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPre.ForeColor = System.Drawing.Color.White
        Me.btnPre.HoverState.FillColor = System.Drawing.Color.Khaki
        Me.btnPre.HoverState.ForeColor = System.Drawing.Color.Black
        Me.btnPre.HoverState.Parent = Me.btnPre
        Me.btnPre.Location = New System.Drawing.Point(45, 3)
        Me.btnPre.Name = "btnPre"
        Me.btnPre.ShadowDecoration.Parent = Me.btnPre
        Me.btnPre.Size = New System.Drawing.Size(31, 18)
        Me.btnPre.TabIndex = 18
        Me.btnPre.Text = "<"
        '
        'lblPageNo
        '
        Me.lblPageNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.lblPageNo.AutoSize = True
        Me.lblPageNo.Location = New System.Drawing.Point(115, 0)
        Me.lblPageNo.Name = "lblPageNo"
        Me.lblPageNo.Size = New System.Drawing.Size(13, 24)
        Me.lblPageNo.TabIndex = 13
        Me.lblPageNo.Text = "1"
        Me.lblPageNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnNext
        '
        Me.btnNext.BorderRadius = 5
        Me.btnNext.CheckedState.Parent = Me.btnNext
        Me.btnNext.CustomImages.Parent = Me.btnNext
        Me.btnNext.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnNext.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.ForeColor = System.Drawing.Color.White
        Me.btnNext.HoverState.FillColor = System.Drawing.Color.Khaki
        Me.btnNext.HoverState.ForeColor = System.Drawing.Color.Black
        Me.btnNext.HoverState.Parent = Me.btnNext
        Me.btnNext.Location = New System.Drawing.Point(167, 3)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.ShadowDecoration.Parent = Me.btnNext
        Me.btnNext.Size = New System.Drawing.Size(40, 18)
        Me.btnNext.TabIndex = 17
        Me.btnNext.Text = ">"
        '
        'btnLast
        '
        Me.btnLast.BorderRadius = 5
        Me.btnLast.CheckedState.Parent = Me.btnLast
        Me.btnLast.CustomImages.Parent = Me.btnLast
        Me.btnLast.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnLast.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLast.ForeColor = System.Drawing.Color.White
        Me.btnLast.HoverState.FillColor = System.Drawing.Color.Khaki
        Me.btnLast.HoverState.ForeColor = System.Drawing.Color.Black
        Me.btnLast.HoverState.Parent = Me.btnLast
        Me.btnLast.Location = New System.Drawing.Point(213, 3)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.ShadowDecoration.Parent = Me.btnLast
        Me.btnLast.Size = New System.Drawing.Size(40, 18)
        Me.btnLast.TabIndex = 18
        Me.btnLast.Text = ">>"
        '
        'grpLocationInfo
        '
        Me.grpLocationInfo.BorderColor = System.Drawing.Color.DodgerBlue
        Me.grpLocationInfo.BorderRadius = 1
        Me.grpLocationInfo.Controls.Add(Me.tblNotes)
        Me.grpLocationInfo.Controls.Add(Me.TableLayoutPanel4)
        Me.TableLayoutPanel4.Controls.Add(Me.ctrPaymentNoLabel, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.txtPaymentNO, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.CtrMyLabel1, 4, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.cboPaymentType, 5, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.dtpPayDate, 7, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.CtrMyLabel2, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.cboAccount, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.CtrMyLabel7, 2, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.txtRefNo, 3, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.CtrMyLabel10, 4, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.cboUserID, 5, 1)
        Me.TableLayoutPanel4.ForeColor = System.Drawing.Color.Black
        Me.tblNotes.ForeColor = System.Drawing.Color.Black
        Me.grpLocationInfo.Controls.Add(Me.CtrSaveCancle1)
        Me.grpLocationInfo.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.grpLocationInfo.CustomBorderThickness = New System.Windows.Forms.Padding(0, 32, 0, 0)
        Me.grpLocationInfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grpLocationInfo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpLocationInfo.ForeColor = System.Drawing.Color.White
        Me.grpLocationInfo.Location = New System.Drawing.Point(1, 411)
        Me.grpLocationInfo.Name = "grpLocationInfo"
        Me.grpLocationInfo.ShadowDecoration.Parent = Me.grpLocationInfo
        Me.grpLocationInfo.Size = New System.Drawing.Size(766, 211)
        Me.grpLocationInfo.TabIndex = 16
        Me.grpLocationInfo.Text = "معلومات الدفعة"
        Me.grpLocationInfo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tblNotes
        '
        Me.tblNotes.ColumnCount = 2
        Me.tblNotes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.545455!))
        Me.tblNotes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 90.45454!))
        Me.tblNotes.Controls.Add(Me.txtExpNote, 1, 0)
        Me.tblNotes.Controls.Add(Me.CtrMyLabel3, 0, 0)
        Me.tblNotes.Location = New System.Drawing.Point(8, 104)
        Me.tblNotes.Name = "tblNotes"
        Me.tblNotes.RowCount = 1
        Me.tblNotes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblNotes.Size = New System.Drawing.Size(750, 56)
        Me.tblNotes.TabIndex = 76
        '
        'txtExpNote
        '
        Me.txtExpNote.AcceptsReturn = False
        Me.txtExpNote.AcceptsTab = True
        Me.txtExpNote.AnimationSpeed = 200
        Me.txtExpNote.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtExpNote.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtExpNote.BackColor = System.Drawing.SystemColors.Control
        Me.txtExpNote.blnApplyLanguageOnFocus = True
        Me.txtExpNote.blnInputParmeter = False
        Me.txtExpNote.blnSkipEnter = False
        Me.txtExpNote.blnUseArabicLanguage = True
        Me.txtExpNote.BorderColorActive = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.txtExpNote.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtExpNote.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtExpNote.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtExpNote.BorderRadius = 2
        Me.txtExpNote.BorderThickness = 1
        Me.txtExpNote.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtExpNote.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtExpNote.dblRangeEnd = CType(Nothing, Decimal?)
        Me.txtExpNote.dblRangeStart = CType(Nothing, Decimal?)
        Me.txtExpNote.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtExpNote.DefaultText = ""
        Me.txtExpNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtExpNote.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtExpNote.FillColor = System.Drawing.Color.White
        Me.txtExpNote.ForeColor = System.Drawing.Color.Black
        Me.txtExpNote.HideSelection = True
        Me.txtExpNote.IconLeft = Nothing
        Me.txtExpNote.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtExpNote.IconPadding = 10
        Me.txtExpNote.IconRight = Nothing
        Me.txtExpNote.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtExpNote.Lines = New String(-1) {}
        Me.txtExpNote.Location = New System.Drawing.Point(3, 3)
        Me.txtExpNote.MaxLength = 32767
        Me.txtExpNote.MinimumSize = New System.Drawing.Size(2, 25)
        Me.txtExpNote.Modified = False
        Me.txtExpNote.Multiline = True
        Me.txtExpNote.Name = "txtExpNote"
        StateProperties37.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        StateProperties37.FillColor = System.Drawing.Color.Empty
        StateProperties37.ForeColor = System.Drawing.Color.Empty
        StateProperties37.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtExpNote.OnActiveState = StateProperties37
        StateProperties38.BorderColor = System.Drawing.Color.Empty
        StateProperties38.FillColor = System.Drawing.Color.White
        StateProperties38.ForeColor = System.Drawing.Color.Empty
        StateProperties38.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtExpNote.OnDisabledState = StateProperties38
        StateProperties39.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties39.FillColor = System.Drawing.Color.Empty
        StateProperties39.ForeColor = System.Drawing.Color.Empty
        StateProperties39.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtExpNote.OnHoverState = StateProperties39
        StateProperties40.BorderColor = System.Drawing.Color.Silver
        StateProperties40.FillColor = System.Drawing.Color.White
        StateProperties40.ForeColor = System.Drawing.Color.Black
        StateProperties40.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtExpNote.OnIdleState = StateProperties40
        Me.txtExpNote.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtExpNote.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtExpNote.PlaceholderText = "أدخل ملاحظة"
        Me.txtExpNote.ReadOnly = False
        Me.txtExpNote.Required = False
        Me.txtExpNote.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtExpNote.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtExpNote.SelectedText = ""
        Me.txtExpNote.SelectionLength = 0
        Me.txtExpNote.SelectionStart = 0
        Me.txtExpNote.ShortcutsEnabled = True
        Me.txtExpNote.Size = New System.Drawing.Size(594, 50)
        Me.txtExpNote.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtExpNote.TabIndex = 9
        Me.txtExpNote.Tag = ""
        Me.txtExpNote.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtExpNote.TextMarginBottom = 0
        Me.txtExpNote.TextMarginLeft = 5
        Me.txtExpNote.TextMarginTop = 0
        Me.txtExpNote.TextPlaceholder = "أدخل ملاحظة"
        Me.txtExpNote.UseSystemPasswordChar = False
        Me.txtExpNote.WordWrap = True
        '
        'CtrMyLabel3
        '
        Me.CtrMyLabel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CtrMyLabel3.BackColor = System.Drawing.Color.White
        Me.CtrMyLabel3.Location = New System.Drawing.Point(601, 1)
        Me.CtrMyLabel3.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel3.Name = "CtrMyLabel3"
        Me.CtrMyLabel3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CtrMyLabel3.Size = New System.Drawing.Size(60, 26)
        Me.CtrMyLabel3.strSetLabelName = Nothing
        Me.CtrMyLabel3.strSetLabelText = "ملاحظات:"
        Me.CtrMyLabel3.TabIndex = 74
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel4.ColumnCount = 8
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel4.Controls.Add(Me.CtrMyLabel5, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.txtAmount, 3, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.CtrMyLabel9, 6, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(8, 40)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(2)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(750, 60)
        Me.TableLayoutPanel4.TabIndex = 42
        '
        'CtrMyLabel5
        '
        Me.CtrMyLabel5.BackColor = System.Drawing.Color.White
        Me.CtrMyLabel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel5.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtrMyLabel5.Location = New System.Drawing.Point(530, 1)
        Me.CtrMyLabel5.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel5.Name = "CtrMyLabel5"
        Me.CtrMyLabel5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CtrMyLabel5.Size = New System.Drawing.Size(49, 28)
        Me.CtrMyLabel5.strSetLabelName = Nothing
        Me.CtrMyLabel5.strSetLabelText = "القيمة:"
        Me.CtrMyLabel5.TabIndex = 70
        '
        'txtAmount
        '
        Me.txtAmount.AcceptsReturn = False
        Me.txtAmount.AcceptsTab = True
        Me.txtAmount.AnimationSpeed = 200
        Me.txtAmount.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtAmount.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtAmount.BackColor = System.Drawing.Color.White
        Me.txtAmount.blnApplyLanguageOnFocus = True
        Me.txtAmount.blnInputParmeter = False
        Me.txtAmount.blnSkipEnter = False
        Me.txtAmount.blnUseArabicLanguage = True
        Me.txtAmount.BorderColorActive = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.txtAmount.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtAmount.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAmount.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtAmount.BorderRadius = 2
        Me.txtAmount.BorderThickness = 1
        Me.txtAmount.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtAmount.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAmount.dblRangeEnd = CType(Nothing, Decimal?)
        Me.txtAmount.dblRangeStart = CType(Nothing, Decimal?)
        Me.txtAmount.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtAmount.DefaultText = ""
        Me.txtAmount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAmount.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Money
        Me.txtAmount.FillColor = System.Drawing.Color.White
        Me.txtAmount.ForeColor = System.Drawing.Color.Black
        Me.txtAmount.HideSelection = True
        Me.txtAmount.IconLeft = Nothing
        Me.txtAmount.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAmount.IconPadding = 10
        Me.txtAmount.IconRight = Nothing
        Me.txtAmount.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAmount.Lines = New String(-1) {}
        Me.txtAmount.Location = New System.Drawing.Point(403, 2)
        Me.txtAmount.Margin = New System.Windows.Forms.Padding(2, 2, 2, 0)
        Me.txtAmount.MaxLength = 32767
        Me.txtAmount.MinimumSize = New System.Drawing.Size(2, 25)
        Me.txtAmount.Modified = False
        Me.txtAmount.Multiline = False
        Me.txtAmount.Name = "txtAmount"
        StateProperties57.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        StateProperties57.FillColor = System.Drawing.Color.Empty
        StateProperties57.ForeColor = System.Drawing.Color.Empty
        StateProperties57.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtAmount.OnActiveState = StateProperties57
        StateProperties58.BorderColor = System.Drawing.Color.Empty
        StateProperties58.FillColor = System.Drawing.Color.White
        StateProperties58.ForeColor = System.Drawing.Color.Empty
        StateProperties58.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtAmount.OnDisabledState = StateProperties58
        StateProperties59.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties59.FillColor = System.Drawing.Color.Empty
        StateProperties59.ForeColor = System.Drawing.Color.Empty
        StateProperties59.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtAmount.OnHoverState = StateProperties59
        StateProperties60.BorderColor = System.Drawing.Color.Silver
        StateProperties60.FillColor = System.Drawing.Color.White
        StateProperties60.ForeColor = System.Drawing.Color.Black
        StateProperties60.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtAmount.OnIdleState = StateProperties60
        Me.txtAmount.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAmount.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtAmount.PlaceholderText = "تحتسب تلقائيا"
        Me.txtAmount.ReadOnly = False
        Me.txtAmount.Required = False
        Me.txtAmount.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtAmount.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtAmount.SelectedText = ""
        Me.txtAmount.SelectionLength = 0
        Me.txtAmount.SelectionStart = 0
        Me.txtAmount.ShortcutsEnabled = True
        Me.txtAmount.Size = New System.Drawing.Size(124, 28)
        Me.txtAmount.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtAmount.TabIndex = 33
        Me.txtAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtAmount.TextMarginBottom = 0
        Me.txtAmount.TextMarginLeft = 5
        Me.txtAmount.TextMarginTop = 0
        Me.txtAmount.TextPlaceholder = "تحتسب تلقائيا"
        Me.txtAmount.UseSystemPasswordChar = False
        Me.txtAmount.WordWrap = True
        '
        'CtrMyLabel9
        '
        Me.CtrMyLabel9.BackColor = System.Drawing.Color.White
        Me.CtrMyLabel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel9.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtrMyLabel9.Location = New System.Drawing.Point(136, 1)
        Me.CtrMyLabel9.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel9.Name = "CtrMyLabel9"
        Me.CtrMyLabel9.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CtrMyLabel9.Size = New System.Drawing.Size(73, 28)
        Me.CtrMyLabel9.strSetLabelName = Nothing
        Me.CtrMyLabel9.strSetLabelText = "تاريخ الدفع:"
        Me.CtrMyLabel9.TabIndex = 70
        '
        'CtrSaveCancle1
        '
        Me.CtrSaveCancle1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CtrSaveCancle1.btnSaveEnable = True
        Me.CtrSaveCancle1.btnSaveVisible = True
        Me.CtrSaveCancle1.Location = New System.Drawing.Point(436, 167)
        Me.CtrSaveCancle1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CtrSaveCancle1.Name = "CtrSaveCancle1"
        Me.CtrSaveCancle1.Size = New System.Drawing.Size(135, 39)
        Me.CtrSaveCancle1.TabIndex = 1
        '
        'pnl_btnsrh
        '
        Me.pnl_btnsrh.BackColor = System.Drawing.Color.White
        Me.pnl_btnsrh.Controls.Add(Me.btnSearch)
        Me.pnl_btnsrh.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_btnsrh.Location = New System.Drawing.Point(298, 43)
        Me.pnl_btnsrh.Name = "pnl_btnsrh"
        Me.pnl_btnsrh.Size = New System.Drawing.Size(83, 29)
        Me.pnl_btnsrh.TabIndex = 43
        '
        'btnSearch
        '
        Me.btnSearch.AnimationHoverSpeed = 0.07!
        Me.btnSearch.AnimationSpeed = 0.03!
        Me.btnSearch.BaseColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnSearch.BorderColor = System.Drawing.Color.Black
        Me.btnSearch.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSearch.FocusedColor = System.Drawing.Color.Empty
        Me.btnSearch.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearch.ForeColor = System.Drawing.Color.White
        Me.btnSearch.Image = Nothing
        Me.btnSearch.ImageSize = New System.Drawing.Size(20, 20)
        Me.btnSearch.Location = New System.Drawing.Point(0, 0)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.OnHoverBaseColor = System.Drawing.Color.Navy
        Me.btnSearch.OnHoverBorderColor = System.Drawing.Color.Black
        Me.btnSearch.OnHoverForeColor = System.Drawing.Color.White
        Me.btnSearch.OnHoverImage = Nothing
        Me.btnSearch.OnPressedColor = System.Drawing.Color.Black
        Me.btnSearch.Size = New System.Drawing.Size(83, 29)
        Me.btnSearch.TabIndex = 73
        Me.btnSearch.Text = "بحث"
        Me.btnSearch.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtInvNo
        '
        Me.txtInvNo.AcceptsReturn = False
        Me.txtInvNo.AcceptsTab = True
        Me.txtInvNo.AnimationSpeed = 200
        Me.txtInvNo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtInvNo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtInvNo.BackColor = System.Drawing.Color.White
        Me.txtInvNo.blnApplyLanguageOnFocus = True
        Me.txtInvNo.blnInputParmeter = False
        Me.txtInvNo.blnSkipEnter = False
        Me.txtInvNo.blnUseArabicLanguage = True
        Me.txtInvNo.BorderColorActive = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.txtInvNo.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtInvNo.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtInvNo.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtInvNo.BorderRadius = 2
        Me.txtInvNo.BorderThickness = 1
        Me.txtInvNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtInvNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtInvNo.dblRangeEnd = CType(Nothing, Decimal?)
        Me.txtInvNo.dblRangeStart = CType(Nothing, Decimal?)
        Me.txtInvNo.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtInvNo.DefaultText = ""
        Me.txtInvNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtInvNo.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtInvNo.FillColor = System.Drawing.Color.White
        Me.txtInvNo.ForeColor = System.Drawing.Color.Black
        Me.txtInvNo.HideSelection = True
        Me.txtInvNo.IconLeft = Nothing
        Me.txtInvNo.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtInvNo.IconPadding = 10
        Me.txtInvNo.IconRight = Nothing
        Me.txtInvNo.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtInvNo.Lines = New String(-1) {}
        Me.txtInvNo.Location = New System.Drawing.Point(417, 42)
        Me.txtInvNo.Margin = New System.Windows.Forms.Padding(2, 2, 2, 0)
        Me.txtInvNo.MaxLength = 32767
        Me.txtInvNo.MinimumSize = New System.Drawing.Size(2, 25)
        Me.txtInvNo.Modified = False
        Me.txtInvNo.Multiline = False
        Me.txtInvNo.Name = "txtInvNo"
        StateProperties61.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        StateProperties61.FillColor = System.Drawing.Color.Empty
        StateProperties61.ForeColor = System.Drawing.Color.Empty
        StateProperties61.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtInvNo.OnActiveState = StateProperties61
        StateProperties62.BorderColor = System.Drawing.Color.Empty
        StateProperties62.FillColor = System.Drawing.Color.White
        StateProperties62.ForeColor = System.Drawing.Color.Empty
        StateProperties62.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtInvNo.OnDisabledState = StateProperties62
        StateProperties63.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties63.FillColor = System.Drawing.Color.Empty
        StateProperties63.ForeColor = System.Drawing.Color.Empty
        StateProperties63.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtInvNo.OnHoverState = StateProperties63
        StateProperties64.BorderColor = System.Drawing.Color.Silver
        StateProperties64.FillColor = System.Drawing.Color.White
        StateProperties64.ForeColor = System.Drawing.Color.Black
        StateProperties64.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtInvNo.OnIdleState = StateProperties64
        Me.txtInvNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtInvNo.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtInvNo.PlaceholderText = "أدخل معلومة"
        Me.txtInvNo.ReadOnly = False
        Me.txtInvNo.Required = False
        Me.txtInvNo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtInvNo.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtInvNo.SelectedText = ""
        Me.txtInvNo.SelectionLength = 0
        Me.txtInvNo.SelectionStart = 0
        Me.txtInvNo.ShortcutsEnabled = True
        Me.txtInvNo.Size = New System.Drawing.Size(392, 33)
        Me.txtInvNo.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtInvNo.TabIndex = 41
        Me.txtInvNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtInvNo.TextMarginBottom = 0
        Me.txtInvNo.TextMarginLeft = 5
        Me.txtInvNo.TextMarginTop = 0
        Me.txtInvNo.TextPlaceholder = "أدخل معلومة"
        Me.txtInvNo.UseSystemPasswordChar = False
        Me.txtInvNo.WordWrap = True
        '
        'lblNOinv
        '
        Me.lblNOinv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNOinv.AutoSize = True
        Me.lblNOinv.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblNOinv.Location = New System.Drawing.Point(814, 40)
        Me.lblNOinv.Name = "lblNOinv"
        Me.lblNOinv.Size = New System.Drawing.Size(76, 35)
        Me.lblNOinv.TabIndex = 42
        Me.lblNOinv.Text = "رقم :"
        Me.lblNOinv.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(406, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 25)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "ÊÝÚíá:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BunifuPages1
        '
        Me.BunifuPages1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BunifuPages1.Name = "BunifuPages1"
        Me.BunifuPages1.TabIndex = 0
        Me.BunifuPages1.Controls.Add(Me.TabPage1)
        Me.BunifuPages1.Controls.Add(Me.TabPage2)
        '
        'TabPage1
        '
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "الدفعات"
        Me.TabPage1.UseVisualStyleBackColor = True
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Controls.Add(Me.pnl_paymentHeader)
        '
        'TabPage2
        '
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "الملفات"
        Me.TabPage2.UseVisualStyleBackColor = True
        Me.TabPage2.Controls.Add(Me.UC_FTP_Folders1)
        '
        'pnl_P_Right
        '
        Me.pnl_P_Right.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnl_P_Right.Name = "pnl_P_Right"
        Me.pnl_P_Right.Size = New System.Drawing.Size(120, 583)
        Me.pnl_P_Right.TabIndex = 1
        Me.pnl_P_Right.Controls.Add(Me.pnlIssue)
        '
        'pnlIssue
        '
        Me.pnlIssue.Location = New System.Drawing.Point(10, 10)
        Me.pnlIssue.Name = "pnlIssue"
        Me.pnlIssue.Size = New System.Drawing.Size(100, 30)
        Me.pnlIssue.TabIndex = 0
        Me.pnlIssue.Controls.Add(Me.btnSaveAndIssue)
        '
        'btnSaveAndIssue
        '
        Me.btnSaveAndIssue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSaveAndIssue.Name = "btnSaveAndIssue"
        Me.btnSaveAndIssue.TabIndex = 0
        Me.btnSaveAndIssue.Text = "حفظ وإصدار"
        '
        'UC_FTP_Folders1
        '
        Me.UC_FTP_Folders1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC_FTP_Folders1.Name = "UC_FTP_Folders1"
        Me.UC_FTP_Folders1.TabIndex = 0
        '
        'pnl_paymentHeader
        '
        Me.pnl_paymentHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl_paymentHeader.Name = "pnl_paymentHeader"
        Me.pnl_paymentHeader.Size = New System.Drawing.Size(770, 84)
        Me.pnl_paymentHeader.TabIndex = 1
        Me.pnl_paymentHeader.Controls.Add(Me.lblNOinv)
        Me.pnl_paymentHeader.Controls.Add(Me.txtInvNo)
        Me.pnl_paymentHeader.Controls.Add(Me.pnl_btnsrh)
        Me.pnl_paymentHeader.Controls.Add(Me.Label3)
        Me.pnl_paymentHeader.Controls.Add(Me.lblInvItems)
        Me.pnl_paymentHeader.Controls.Add(Me.lblPartyNameLabel)
        Me.pnl_paymentHeader.Controls.Add(Me.lblPartyName)
        Me.pnl_paymentHeader.Controls.Add(Me.lblInvbalanceLabel)
        Me.pnl_paymentHeader.Controls.Add(Me.lblInvBalanceAmount)
        Me.pnl_paymentHeader.Controls.Add(Me.CtrOpenReport1)
        Me.pnl_paymentHeader.Controls.Add(Me.Label2)
        Me.pnl_paymentHeader.Controls.Add(Me.TableLayoutPanel1)
        '
        'lblNOinv
        '
        Me.lblNOinv.AutoSize = False
        Me.lblNOinv.Dock = System.Windows.Forms.DockStyle.None
        Me.lblNOinv.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNOinv.Location = New System.Drawing.Point(660, 12)
        Me.lblNOinv.Name = "lblNOinv"
        Me.lblNOinv.Size = New System.Drawing.Size(100, 22)
        Me.lblNOinv.Text = "رقم السند:"
        Me.lblNOinv.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtInvNo
        '
        Me.txtInvNo.Dock = System.Windows.Forms.DockStyle.None
        Me.txtInvNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtInvNo.Location = New System.Drawing.Point(455, 8)
        Me.txtInvNo.Name = "txtInvNo"
        Me.txtInvNo.Size = New System.Drawing.Size(200, 30)
        Me.txtInvNo.TabIndex = 1
        '
        'pnl_btnsrh
        '
        Me.pnl_btnsrh.Dock = System.Windows.Forms.DockStyle.None
        Me.pnl_btnsrh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnl_btnsrh.Location = New System.Drawing.Point(367, 8)
        Me.pnl_btnsrh.Name = "pnl_btnsrh"
        Me.pnl_btnsrh.Size = New System.Drawing.Size(83, 30)
        Me.pnl_btnsrh.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(250, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 22)
        Me.Label3.Text = "عدد البنود:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblInvItems
        '
        Me.lblInvItems.Location = New System.Drawing.Point(190, 12)
        Me.lblInvItems.Name = "lblInvItems"
        Me.lblInvItems.Size = New System.Drawing.Size(56, 22)
        Me.lblInvItems.Text = "0"
        Me.lblInvItems.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPartyNameLabel
        '
        Me.lblPartyNameLabel.Location = New System.Drawing.Point(660, 50)
        Me.lblPartyNameLabel.Name = "lblPartyNameLabel"
        Me.lblPartyNameLabel.Size = New System.Drawing.Size(100, 22)
        Me.lblPartyNameLabel.Text = "الطرف:"
        Me.lblPartyNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPartyName
        '
        Me.lblPartyName.Location = New System.Drawing.Point(455, 50)
        Me.lblPartyName.Name = "lblPartyName"
        Me.lblPartyName.Size = New System.Drawing.Size(200, 22)
        Me.lblPartyName.Text = ""
        Me.lblPartyName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblInvbalanceLabel
        '
        Me.lblInvbalanceLabel.Location = New System.Drawing.Point(360, 50)
        Me.lblInvbalanceLabel.Name = "lblInvbalanceLabel"
        Me.lblInvbalanceLabel.Size = New System.Drawing.Size(90, 22)
        Me.lblInvbalanceLabel.Text = "المتبقي:"
        Me.lblInvbalanceLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblInvBalanceAmount
        '
        Me.lblInvBalanceAmount.Location = New System.Drawing.Point(270, 50)
        Me.lblInvBalanceAmount.Name = "lblInvBalanceAmount"
        Me.lblInvBalanceAmount.Size = New System.Drawing.Size(84, 22)
        Me.lblInvBalanceAmount.Text = "0"
        Me.lblInvBalanceAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CtrOpenReport1
        '
        Me.CtrOpenReport1.Dock = System.Windows.Forms.DockStyle.None
        Me.CtrOpenReport1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CtrOpenReport1.Location = New System.Drawing.Point(10, 8)
        Me.CtrOpenReport1.Name = "CtrOpenReport1"
        Me.CtrOpenReport1.Size = New System.Drawing.Size(83, 40)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(100, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 22)
        Me.Label2.Text = ""
        Me.Label2.Visible = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(10, 46)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(250, 30)
        Me.TableLayoutPanel1.TabIndex = 5
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblTotal, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GunaLabel2, 1, 0)
        '
        'lblTotal
        '
        Me.lblTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Text = "0"
        '
        'GunaLabel2
        '
        Me.GunaLabel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel2.Name = "GunaLabel2"
        Me.GunaLabel2.Text = "المجموع:"
        Me.GunaLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ctrPaymentNoLabel
        '
        Me.ctrPaymentNoLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ctrPaymentNoLabel.Name = "ctrPaymentNoLabel"
        Me.ctrPaymentNoLabel.strSetLabelText = "رقم الدفعة:"
        Me.ctrPaymentNoLabel.ForeColor = System.Drawing.Color.Black
        '
        'txtPaymentNO
        '
        Me.txtPaymentNO.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPaymentNO.Name = "txtPaymentNO"
        '
        'CtrMyLabel1
        '
        Me.CtrMyLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel1.Name = "CtrMyLabel1"
        Me.CtrMyLabel1.strSetLabelText = "طريقة الدفع:"
        Me.CtrMyLabel1.ForeColor = System.Drawing.Color.Black
        '
        'cboPaymentType
        '
        Me.cboPaymentType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboPaymentType.Name = "cboPaymentType"
        Me.cboPaymentType.LookupType = NorreNor.ctrComboBox.LookupEnum.PaymentType
        '
        'dtpPayDate
        '
        Me.dtpPayDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtpPayDate.Name = "dtpPayDate"
        '
        'CtrMyLabel2
        '
        Me.CtrMyLabel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel2.Name = "CtrMyLabel2"
        Me.CtrMyLabel2.strSetLabelText = "الحساب:"
        Me.CtrMyLabel2.ForeColor = System.Drawing.Color.Black
        '
        'cboAccount
        '
        Me.cboAccount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboAccount.Name = "cboAccount"
        '
        'CtrMyLabel7
        '
        Me.CtrMyLabel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel7.Name = "CtrMyLabel7"
        Me.CtrMyLabel7.strSetLabelText = "رقم المرجع:"
        Me.CtrMyLabel7.ForeColor = System.Drawing.Color.Black
        '
        'txtRefNo
        '
        Me.txtRefNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRefNo.Name = "txtRefNo"
        '
        'CtrMyLabel10
        '
        Me.CtrMyLabel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel10.Name = "CtrMyLabel10"
        Me.CtrMyLabel10.strSetLabelText = "المستلم:"
        Me.CtrMyLabel10.ForeColor = System.Drawing.Color.Black
        '
        'cboUserID
        '
        Me.cboUserID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboUserID.Name = "cboUserID"
        Me.cboUserID.LookupType = NorreNor.ctrComboBox.LookupEnum.Users
        '
        'TTip
        '
        Me.TTip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TTip.ToolTipTitle = "Help"
        '
        'frmPayments
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(897, 667)
        Me.Guna2Panel1.Controls.Add(Me.BunifuPages1)
        Me.Guna2Panel1.Controls.Add(Me.pnl_P_Right)
        Me.intDEFPageSize = 5
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmPayments"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.strSetScreenName = "الدفعات"
        Me.Text = "الدفعات"
        Me.Controls.SetChildIndex(Me.Guna2Panel1, 0)
        Me.Panel2.ResumeLayout(False)
        Me.grpLocation.ResumeLayout(False)
        Me.tblinnergrp.ResumeLayout(False)
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tblPager.ResumeLayout(False)
        Me.tblPager.PerformLayout()
        Me.grpLocationInfo.ResumeLayout(False)
        Me.tblNotes.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.pnl_btnsrh.ResumeLayout(False)
        Me.BunifuPages1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.pnl_P_Right.ResumeLayout(False)
        Me.pnlIssue.ResumeLayout(False)
        Me.pnl_paymentHeader.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Guna2Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)


    End Sub

End Class
