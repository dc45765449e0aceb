Partial Class frmCInvoiceMaster
    Inherits BaseForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCInvoiceMaster))
        Dim StateProperties37 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties38 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties39 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties40 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties41 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties42 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties43 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties44 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties45 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties46 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties47 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties48 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties49 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties50 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties51 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties52 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties53 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties54 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties55 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties56 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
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
        Me.strInvoiceNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strInvoiceName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dblInvoiceFee = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.intDiscountAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dblValueAfterDiscount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.blnIsPaid = New System.Windows.Forms.DataGridViewCheckBoxColumn()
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
        Me.pnl_IsPaid = New Guna.UI2.WinForms.Guna2Panel()
        Me.CtrMyLabel6 = New NorreNor.ctrMyLabel()
        Me.chkIsPaid = New Bunifu.Framework.UI.BunifuCheckbox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.dtpPayDate = New NorreNor.ctrDateTime()
        Me.CtrMyLabel7 = New NorreNor.ctrMyLabel()
        Me.CtrMyLabel5 = New NorreNor.ctrMyLabel()
        Me.txtAmountAfterDiscount = New NorreNor.ctrTextBox()
        Me.CtrMyLabel2 = New NorreNor.ctrMyLabel()
        Me.txtCInvoiceNo = New NorreNor.ctrTextBox()
        Me.CtrMyLabel1 = New NorreNor.ctrMyLabel()
        Me.CtrMyLabel4 = New NorreNor.ctrMyLabel()
        Me.txtInvoiceName = New NorreNor.ctrTextBox()
        Me.txtDiscount = New NorreNor.ctrTextBox()
        Me.txtAmount = New NorreNor.ctrTextBox()
        Me.CtrMyLabel8 = New NorreNor.ctrMyLabel()
        Me.dtpDate = New Guna.UI.WinForms.GunaDateTimePicker()
        Me.CtrMyLabel9 = New NorreNor.ctrMyLabel()
        Me.CtrSaveCancle1 = New NorreNor.ctrSaveCancle()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.pnl_btnsrh = New System.Windows.Forms.Panel()
        Me.btnSearch = New Guna.UI.WinForms.GunaButton()
        Me.pnlGetNew = New System.Windows.Forms.Panel()
        Me.btnGetCase = New Guna.UI.WinForms.GunaButton()
        Me.ctrPartyName = New NorreNor.ctrUsersLookup()
        Me.txtInvNo = New NorreNor.ctrTextBox()
        Me.lblNOinv = New System.Windows.Forms.Label()
        Me.btnClearParty = New VIBlend.WinForms.Controls.vButton()
        Me.label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel2.SuspendLayout()
        Me.grpLocation.SuspendLayout()
        Me.tblinnergrp.SuspendLayout()
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tblPager.SuspendLayout()
        Me.grpLocationInfo.SuspendLayout()
        Me.tblNotes.SuspendLayout()
        Me.pnl_IsPaid.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.pnl_btnsrh.SuspendLayout()
        Me.pnlGetNew.SuspendLayout()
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
        Me.CtrOpenReport1.MajorFourmEnmType = Common.Globals.MajorFourmEnm.frmCInvoiceMaster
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
        Me.Panel2.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 42)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(1)
        Me.Panel2.Size = New System.Drawing.Size(897, 625)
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
        Me.grpLocation.Size = New System.Drawing.Size(893, 335)
        Me.grpLocation.TabIndex = 0
        Me.grpLocation.TabStop = False
        Me.TTip.SetToolTip(Me.grpLocation, "انقر لإدخال محتوى الفاتورة")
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
        Me.dgvExecutionMethod.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.strInvoiceNo, Me.strInvoiceName, Me.dblInvoiceFee, Me.intDiscountAmount, Me.dblValueAfterDiscount, Me.blnIsPaid, Me.dtmLastUpdateDate, Me.strLastUpdatedBy})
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
        Me.TTip.SetToolTip(Me.dgvExecutionMethod, "انقر لإدخال محتوى الفاتورة")
        '
        'strInvoiceNo
        '
        Me.strInvoiceNo.DataPropertyName = "strInvoiceNo"
        Me.strInvoiceNo.HeaderText = "رقم "
        Me.strInvoiceNo.Name = "strInvoiceNo"
        Me.strInvoiceNo.ReadOnly = True
        '
        'strInvoiceName
        '
        Me.strInvoiceName.DataPropertyName = "strInvoiceName"
        Me.strInvoiceName.HeaderText = "الإسم"
        Me.strInvoiceName.Name = "strInvoiceName"
        Me.strInvoiceName.ReadOnly = True
        '
        'dblInvoiceFee
        '
        Me.dblInvoiceFee.DataPropertyName = "dblInvoiceFee"
        Me.dblInvoiceFee.HeaderText = "القيمة"
        Me.dblInvoiceFee.Name = "dblInvoiceFee"
        Me.dblInvoiceFee.ReadOnly = True
        Me.dblInvoiceFee.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'intDiscountAmount
        '
        Me.intDiscountAmount.DataPropertyName = "intDiscountAmount"
        Me.intDiscountAmount.HeaderText = "% الخصم"
        Me.intDiscountAmount.Name = "intDiscountAmount"
        Me.intDiscountAmount.ReadOnly = True
        Me.intDiscountAmount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'dblValueAfterDiscount
        '
        Me.dblValueAfterDiscount.DataPropertyName = "dblValueAfterDiscount"
        Me.dblValueAfterDiscount.HeaderText = "بعد الخصم"
        Me.dblValueAfterDiscount.Name = "dblValueAfterDiscount"
        Me.dblValueAfterDiscount.ReadOnly = True
        '
        'blnIsPaid
        '
        Me.blnIsPaid.DataPropertyName = "blnIsPaid"
        Me.blnIsPaid.FalseValue = ""
        Me.blnIsPaid.HeaderText = "مدفوعة"
        Me.blnIsPaid.Name = "blnIsPaid"
        Me.blnIsPaid.ReadOnly = True
        Me.blnIsPaid.TrueValue = ""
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
        Me.CtrEditDeleteAdd1.MajorFourmEnmType = Common.Globals.MajorFourmEnm.frmCInvoiceMaster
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
        Me.grpLocationInfo.Controls.Add(Me.pnl_IsPaid)
        Me.grpLocationInfo.Controls.Add(Me.TableLayoutPanel4)
        Me.grpLocationInfo.Controls.Add(Me.CtrSaveCancle1)
        Me.grpLocationInfo.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.grpLocationInfo.CustomBorderThickness = New System.Windows.Forms.Padding(0, 32, 0, 0)
        Me.grpLocationInfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grpLocationInfo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpLocationInfo.ForeColor = System.Drawing.Color.White
        Me.grpLocationInfo.Location = New System.Drawing.Point(1, 411)
        Me.grpLocationInfo.Name = "grpLocationInfo"
        Me.grpLocationInfo.ShadowDecoration.Parent = Me.grpLocationInfo
        Me.grpLocationInfo.Size = New System.Drawing.Size(893, 211)
        Me.grpLocationInfo.TabIndex = 16
        Me.grpLocationInfo.Text = "معلومات الفاتورة"
        Me.grpLocationInfo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tblNotes
        '
        Me.tblNotes.ColumnCount = 2
        Me.tblNotes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.545455!))
        Me.tblNotes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 90.45454!))
        Me.tblNotes.Controls.Add(Me.txtExpNote, 1, 0)
        Me.tblNotes.Controls.Add(Me.CtrMyLabel3, 0, 0)
        Me.tblNotes.Location = New System.Drawing.Point(223, 104)
        Me.tblNotes.Name = "tblNotes"
        Me.tblNotes.RowCount = 1
        Me.tblNotes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblNotes.Size = New System.Drawing.Size(663, 56)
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
        Me.txtExpNote.BackgroundImage = CType(resources.GetObject("txtExpNote.BackgroundImage"), System.Drawing.Image)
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
        'pnl_IsPaid
        '
        Me.pnl_IsPaid.BorderColor = System.Drawing.Color.OrangeRed
        Me.pnl_IsPaid.BorderThickness = 2
        Me.pnl_IsPaid.Controls.Add(Me.CtrMyLabel6)
        Me.pnl_IsPaid.Controls.Add(Me.chkIsPaid)
        Me.pnl_IsPaid.Location = New System.Drawing.Point(10, 104)
        Me.pnl_IsPaid.Name = "pnl_IsPaid"
        Me.pnl_IsPaid.ShadowDecoration.Parent = Me.pnl_IsPaid
        Me.pnl_IsPaid.Size = New System.Drawing.Size(129, 64)
        Me.pnl_IsPaid.TabIndex = 43
        '
        'CtrMyLabel6
        '
        Me.CtrMyLabel6.BackColor = System.Drawing.Color.White
        Me.CtrMyLabel6.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtrMyLabel6.Location = New System.Drawing.Point(30, 19)
        Me.CtrMyLabel6.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel6.Name = "CtrMyLabel6"
        Me.CtrMyLabel6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CtrMyLabel6.Size = New System.Drawing.Size(84, 22)
        Me.CtrMyLabel6.strSetLabelName = Nothing
        Me.CtrMyLabel6.strSetLabelText = " غير مدفوعة"
        Me.CtrMyLabel6.TabIndex = 66
        '
        'chkIsPaid
        '
        Me.chkIsPaid.BackColor = System.Drawing.Color.IndianRed
        Me.chkIsPaid.ChechedOffColor = System.Drawing.Color.IndianRed
        Me.chkIsPaid.Checked = False
        Me.chkIsPaid.CheckedOnColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(117, Byte), Integer))
        Me.chkIsPaid.ForeColor = System.Drawing.Color.White
        Me.chkIsPaid.Location = New System.Drawing.Point(8, 21)
        Me.chkIsPaid.Name = "chkIsPaid"
        Me.chkIsPaid.Size = New System.Drawing.Size(20, 20)
        Me.chkIsPaid.TabIndex = 65
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel4.ColumnCount = 8
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 19.23077!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 80.76923!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 51.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 128.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 131.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 135.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.dtpPayDate, 7, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.CtrMyLabel7, 2, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.CtrMyLabel5, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.txtAmountAfterDiscount, 5, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.CtrMyLabel2, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.txtCInvoiceNo, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.CtrMyLabel1, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.CtrMyLabel4, 4, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.txtInvoiceName, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.txtDiscount, 3, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.txtAmount, 3, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.CtrMyLabel8, 4, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.dtpDate, 5, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.CtrMyLabel9, 6, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(11, 40)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(2)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(866, 60)
        Me.TableLayoutPanel4.TabIndex = 42
        '
        'dtpPayDate
        '
        Me.dtpPayDate.BorderRadius = 1
        Me.dtpPayDate.BorderThickness = 1
        Me.dtpPayDate.CheckedState.Parent = Me.dtpPayDate
        Me.dtpPayDate.CustomFormat = "'----'"
        Me.dtpPayDate.FillColor = System.Drawing.Color.White
        Me.dtpPayDate.ForeColor = System.Drawing.Color.Black
        Me.dtpPayDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpPayDate.HoverState.Parent = Me.dtpPayDate
        Me.dtpPayDate.KeepYellowIfReadOnly = False
        Me.dtpPayDate.Location = New System.Drawing.Point(3, 3)
        Me.dtpPayDate.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.dtpPayDate.MinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.dtpPayDate.Name = "dtpPayDate"
        Me.dtpPayDate.RelatedToScreenOperation = True
        Me.dtpPayDate.Required = False
        Me.dtpPayDate.ShadowDecoration.Parent = Me.dtpPayDate
        Me.dtpPayDate.ShowCheckBox = True
        Me.dtpPayDate.Size = New System.Drawing.Size(129, 24)
        Me.dtpPayDate.TabIndex = 70
        Me.dtpPayDate.value = New Date(2021, 2, 1, 11, 53, 3, 393)
        Me.dtpPayDate.value = New Date(2021, 2, 1, 11, 53, 3, 393)
        '
        'CtrMyLabel7
        '
        Me.CtrMyLabel7.BackColor = System.Drawing.Color.White
        Me.CtrMyLabel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel7.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtrMyLabel7.Location = New System.Drawing.Point(530, 31)
        Me.CtrMyLabel7.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel7.Name = "CtrMyLabel7"
        Me.CtrMyLabel7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CtrMyLabel7.Size = New System.Drawing.Size(49, 28)
        Me.CtrMyLabel7.strSetLabelName = Nothing
        Me.CtrMyLabel7.strSetLabelText = "خصم:"
        Me.CtrMyLabel7.TabIndex = 70
        Me.CtrMyLabel7.Visible = False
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
        Me.TTip.SetToolTip(Me.CtrMyLabel5, "القيمة تحتسب بطريقة أوتوماتيكية")
        '
        'txtAmountAfterDiscount
        '
        Me.txtAmountAfterDiscount.AcceptsReturn = False
        Me.txtAmountAfterDiscount.AcceptsTab = True
        Me.txtAmountAfterDiscount.AnimationSpeed = 200
        Me.txtAmountAfterDiscount.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtAmountAfterDiscount.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtAmountAfterDiscount.BackColor = System.Drawing.Color.White
        Me.txtAmountAfterDiscount.BackgroundImage = CType(resources.GetObject("txtAmountAfterDiscount.BackgroundImage"), System.Drawing.Image)
        Me.txtAmountAfterDiscount.blnApplyLanguageOnFocus = True
        Me.txtAmountAfterDiscount.blnInputParmeter = False
        Me.txtAmountAfterDiscount.blnSkipEnter = False
        Me.txtAmountAfterDiscount.blnUseArabicLanguage = True
        Me.txtAmountAfterDiscount.BorderColorActive = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.txtAmountAfterDiscount.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtAmountAfterDiscount.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAmountAfterDiscount.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtAmountAfterDiscount.BorderRadius = 2
        Me.txtAmountAfterDiscount.BorderThickness = 1
        Me.txtAmountAfterDiscount.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtAmountAfterDiscount.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAmountAfterDiscount.dblRangeEnd = CType(Nothing, Decimal?)
        Me.txtAmountAfterDiscount.dblRangeStart = CType(Nothing, Decimal?)
        Me.txtAmountAfterDiscount.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtAmountAfterDiscount.DefaultText = "0"
        Me.txtAmountAfterDiscount.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Money
        Me.txtAmountAfterDiscount.FillColor = System.Drawing.Color.White
        Me.txtAmountAfterDiscount.ForeColor = System.Drawing.Color.Black
        Me.txtAmountAfterDiscount.HideSelection = True
        Me.txtAmountAfterDiscount.IconLeft = Nothing
        Me.txtAmountAfterDiscount.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAmountAfterDiscount.IconPadding = 10
        Me.txtAmountAfterDiscount.IconRight = Nothing
        Me.txtAmountAfterDiscount.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAmountAfterDiscount.Lines = New String() {"0"}
        Me.txtAmountAfterDiscount.Location = New System.Drawing.Point(212, 32)
        Me.txtAmountAfterDiscount.Margin = New System.Windows.Forms.Padding(2, 2, 2, 0)
        Me.txtAmountAfterDiscount.MaxLength = 32767
        Me.txtAmountAfterDiscount.MinimumSize = New System.Drawing.Size(2, 25)
        Me.txtAmountAfterDiscount.Modified = False
        Me.txtAmountAfterDiscount.Multiline = False
        Me.txtAmountAfterDiscount.Name = "txtAmountAfterDiscount"
        StateProperties41.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        StateProperties41.FillColor = System.Drawing.Color.Empty
        StateProperties41.ForeColor = System.Drawing.Color.Empty
        StateProperties41.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtAmountAfterDiscount.OnActiveState = StateProperties41
        StateProperties42.BorderColor = System.Drawing.Color.Empty
        StateProperties42.FillColor = System.Drawing.Color.White
        StateProperties42.ForeColor = System.Drawing.Color.Empty
        StateProperties42.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtAmountAfterDiscount.OnDisabledState = StateProperties42
        StateProperties43.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties43.FillColor = System.Drawing.Color.Empty
        StateProperties43.ForeColor = System.Drawing.Color.Empty
        StateProperties43.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtAmountAfterDiscount.OnHoverState = StateProperties43
        StateProperties44.BorderColor = System.Drawing.Color.Silver
        StateProperties44.FillColor = System.Drawing.Color.White
        StateProperties44.ForeColor = System.Drawing.Color.Black
        StateProperties44.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtAmountAfterDiscount.OnIdleState = StateProperties44
        Me.txtAmountAfterDiscount.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAmountAfterDiscount.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtAmountAfterDiscount.PlaceholderText = "أدخل معلومة"
        Me.txtAmountAfterDiscount.ReadOnly = False
        Me.txtAmountAfterDiscount.Required = False
        Me.txtAmountAfterDiscount.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtAmountAfterDiscount.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtAmountAfterDiscount.SelectedText = ""
        Me.txtAmountAfterDiscount.SelectionLength = 0
        Me.txtAmountAfterDiscount.SelectionStart = 1
        Me.txtAmountAfterDiscount.ShortcutsEnabled = True
        Me.txtAmountAfterDiscount.Size = New System.Drawing.Size(127, 28)
        Me.txtAmountAfterDiscount.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtAmountAfterDiscount.TabIndex = 70
        Me.txtAmountAfterDiscount.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtAmountAfterDiscount.TextMarginBottom = 0
        Me.txtAmountAfterDiscount.TextMarginLeft = 5
        Me.txtAmountAfterDiscount.TextMarginTop = 0
        Me.txtAmountAfterDiscount.TextPlaceholder = "أدخل معلومة"
        Me.txtAmountAfterDiscount.UseSystemPasswordChar = False
        Me.txtAmountAfterDiscount.Visible = False
        Me.txtAmountAfterDiscount.WordWrap = True
        '
        'CtrMyLabel2
        '
        Me.CtrMyLabel2.BackColor = System.Drawing.Color.White
        Me.CtrMyLabel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel2.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtrMyLabel2.Location = New System.Drawing.Point(812, 31)
        Me.CtrMyLabel2.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel2.Name = "CtrMyLabel2"
        Me.CtrMyLabel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CtrMyLabel2.Size = New System.Drawing.Size(53, 28)
        Me.CtrMyLabel2.strSetLabelName = Nothing
        Me.CtrMyLabel2.strSetLabelText = "الإسم:"
        Me.CtrMyLabel2.TabIndex = 68
        '
        'txtCInvoiceNo
        '
        Me.txtCInvoiceNo.AcceptsReturn = False
        Me.txtCInvoiceNo.AcceptsTab = True
        Me.txtCInvoiceNo.AnimationSpeed = 200
        Me.txtCInvoiceNo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtCInvoiceNo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtCInvoiceNo.BackColor = System.Drawing.Color.White
        Me.txtCInvoiceNo.BackgroundImage = CType(resources.GetObject("txtCInvoiceNo.BackgroundImage"), System.Drawing.Image)
        Me.txtCInvoiceNo.blnApplyLanguageOnFocus = True
        Me.txtCInvoiceNo.blnInputParmeter = False
        Me.txtCInvoiceNo.blnSkipEnter = False
        Me.txtCInvoiceNo.blnUseArabicLanguage = True
        Me.txtCInvoiceNo.BorderColorActive = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.txtCInvoiceNo.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtCInvoiceNo.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtCInvoiceNo.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtCInvoiceNo.BorderRadius = 2
        Me.txtCInvoiceNo.BorderThickness = 1
        Me.txtCInvoiceNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtCInvoiceNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCInvoiceNo.dblRangeEnd = CType(Nothing, Decimal?)
        Me.txtCInvoiceNo.dblRangeStart = CType(Nothing, Decimal?)
        Me.txtCInvoiceNo.DefaultFont = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtCInvoiceNo.DefaultText = ""
        Me.txtCInvoiceNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCInvoiceNo.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtCInvoiceNo.FillColor = System.Drawing.Color.White
        Me.txtCInvoiceNo.ForeColor = System.Drawing.Color.Black
        Me.txtCInvoiceNo.HideSelection = True
        Me.txtCInvoiceNo.IconLeft = Nothing
        Me.txtCInvoiceNo.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCInvoiceNo.IconPadding = 10
        Me.txtCInvoiceNo.IconRight = Nothing
        Me.txtCInvoiceNo.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCInvoiceNo.Lines = New String(-1) {}
        Me.txtCInvoiceNo.Location = New System.Drawing.Point(583, 3)
        Me.txtCInvoiceNo.MaxLength = 32767
        Me.txtCInvoiceNo.MinimumSize = New System.Drawing.Size(2, 25)
        Me.txtCInvoiceNo.Modified = False
        Me.txtCInvoiceNo.Multiline = False
        Me.txtCInvoiceNo.Name = "txtCInvoiceNo"
        StateProperties45.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        StateProperties45.FillColor = System.Drawing.Color.Empty
        StateProperties45.ForeColor = System.Drawing.Color.Empty
        StateProperties45.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtCInvoiceNo.OnActiveState = StateProperties45
        StateProperties46.BorderColor = System.Drawing.Color.Empty
        StateProperties46.FillColor = System.Drawing.Color.White
        StateProperties46.ForeColor = System.Drawing.Color.Empty
        StateProperties46.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtCInvoiceNo.OnDisabledState = StateProperties46
        StateProperties47.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties47.FillColor = System.Drawing.Color.Empty
        StateProperties47.ForeColor = System.Drawing.Color.Empty
        StateProperties47.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtCInvoiceNo.OnHoverState = StateProperties47
        StateProperties48.BorderColor = System.Drawing.Color.Silver
        StateProperties48.FillColor = System.Drawing.Color.White
        StateProperties48.ForeColor = System.Drawing.Color.Black
        StateProperties48.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtCInvoiceNo.OnIdleState = StateProperties48
        Me.txtCInvoiceNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtCInvoiceNo.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtCInvoiceNo.PlaceholderText = "ينشأ تلقائيا"
        Me.txtCInvoiceNo.ReadOnly = False
        Me.txtCInvoiceNo.Required = True
        Me.txtCInvoiceNo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtCInvoiceNo.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtCInvoiceNo.SelectedText = ""
        Me.txtCInvoiceNo.SelectionLength = 0
        Me.txtCInvoiceNo.SelectionStart = 0
        Me.txtCInvoiceNo.ShortcutsEnabled = True
        Me.txtCInvoiceNo.Size = New System.Drawing.Size(225, 25)
        Me.txtCInvoiceNo.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtCInvoiceNo.TabIndex = 0
        Me.txtCInvoiceNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtCInvoiceNo.TextMarginBottom = 0
        Me.txtCInvoiceNo.TextMarginLeft = 5
        Me.txtCInvoiceNo.TextMarginTop = 0
        Me.txtCInvoiceNo.TextPlaceholder = "ينشأ تلقائيا"
        Me.txtCInvoiceNo.UseSystemPasswordChar = False
        Me.txtCInvoiceNo.WordWrap = True
        '
        'CtrMyLabel1
        '
        Me.CtrMyLabel1.BackColor = System.Drawing.Color.White
        Me.CtrMyLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel1.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtrMyLabel1.Location = New System.Drawing.Point(812, 1)
        Me.CtrMyLabel1.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel1.Name = "CtrMyLabel1"
        Me.CtrMyLabel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CtrMyLabel1.Size = New System.Drawing.Size(53, 28)
        Me.CtrMyLabel1.strSetLabelName = Nothing
        Me.CtrMyLabel1.strSetLabelText = "رقم:"
        Me.CtrMyLabel1.TabIndex = 67
        '
        'CtrMyLabel4
        '
        Me.CtrMyLabel4.BackColor = System.Drawing.Color.White
        Me.CtrMyLabel4.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtrMyLabel4.Location = New System.Drawing.Point(342, 31)
        Me.CtrMyLabel4.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel4.Name = "CtrMyLabel4"
        Me.CtrMyLabel4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CtrMyLabel4.Size = New System.Drawing.Size(58, 28)
        Me.CtrMyLabel4.strSetLabelName = Nothing
        Me.CtrMyLabel4.strSetLabelText = "بعد الخصم:"
        Me.CtrMyLabel4.TabIndex = 70
        Me.TTip.SetToolTip(Me.CtrMyLabel4, "القيمة تحتسب بطريقة أوتوماتيكية")
        Me.CtrMyLabel4.Visible = False
        '
        'txtInvoiceName
        '
        Me.txtInvoiceName.AcceptsReturn = False
        Me.txtInvoiceName.AcceptsTab = True
        Me.txtInvoiceName.AnimationSpeed = 200
        Me.txtInvoiceName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtInvoiceName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtInvoiceName.BackColor = System.Drawing.Color.White
        Me.txtInvoiceName.BackgroundImage = CType(resources.GetObject("txtInvoiceName.BackgroundImage"), System.Drawing.Image)
        Me.txtInvoiceName.blnApplyLanguageOnFocus = True
        Me.txtInvoiceName.blnInputParmeter = False
        Me.txtInvoiceName.blnSkipEnter = False
        Me.txtInvoiceName.blnUseArabicLanguage = True
        Me.txtInvoiceName.BorderColorActive = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.txtInvoiceName.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtInvoiceName.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtInvoiceName.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtInvoiceName.BorderRadius = 2
        Me.txtInvoiceName.BorderThickness = 1
        Me.txtInvoiceName.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtInvoiceName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtInvoiceName.dblRangeEnd = CType(Nothing, Decimal?)
        Me.txtInvoiceName.dblRangeStart = CType(Nothing, Decimal?)
        Me.txtInvoiceName.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtInvoiceName.DefaultText = ""
        Me.txtInvoiceName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtInvoiceName.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtInvoiceName.FillColor = System.Drawing.Color.White
        Me.txtInvoiceName.ForeColor = System.Drawing.Color.Black
        Me.txtInvoiceName.HideSelection = True
        Me.txtInvoiceName.IconLeft = Nothing
        Me.txtInvoiceName.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtInvoiceName.IconPadding = 10
        Me.txtInvoiceName.IconRight = Nothing
        Me.txtInvoiceName.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtInvoiceName.Lines = New String(-1) {}
        Me.txtInvoiceName.Location = New System.Drawing.Point(582, 32)
        Me.txtInvoiceName.Margin = New System.Windows.Forms.Padding(2, 2, 2, 0)
        Me.txtInvoiceName.MaxLength = 32767
        Me.txtInvoiceName.MinimumSize = New System.Drawing.Size(2, 25)
        Me.txtInvoiceName.Modified = False
        Me.txtInvoiceName.Multiline = False
        Me.txtInvoiceName.Name = "txtInvoiceName"
        StateProperties49.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        StateProperties49.FillColor = System.Drawing.Color.Empty
        StateProperties49.ForeColor = System.Drawing.Color.Empty
        StateProperties49.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtInvoiceName.OnActiveState = StateProperties49
        StateProperties50.BorderColor = System.Drawing.Color.Empty
        StateProperties50.FillColor = System.Drawing.Color.White
        StateProperties50.ForeColor = System.Drawing.Color.Empty
        StateProperties50.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtInvoiceName.OnDisabledState = StateProperties50
        StateProperties51.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties51.FillColor = System.Drawing.Color.Empty
        StateProperties51.ForeColor = System.Drawing.Color.Empty
        StateProperties51.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtInvoiceName.OnHoverState = StateProperties51
        StateProperties52.BorderColor = System.Drawing.Color.Silver
        StateProperties52.FillColor = System.Drawing.Color.White
        StateProperties52.ForeColor = System.Drawing.Color.Black
        StateProperties52.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtInvoiceName.OnIdleState = StateProperties52
        Me.txtInvoiceName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtInvoiceName.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtInvoiceName.PlaceholderText = "أدخل معلومة"
        Me.txtInvoiceName.ReadOnly = False
        Me.txtInvoiceName.Required = False
        Me.txtInvoiceName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtInvoiceName.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtInvoiceName.SelectedText = ""
        Me.txtInvoiceName.SelectionLength = 0
        Me.txtInvoiceName.SelectionStart = 0
        Me.txtInvoiceName.ShortcutsEnabled = True
        Me.txtInvoiceName.Size = New System.Drawing.Size(227, 28)
        Me.txtInvoiceName.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtInvoiceName.TabIndex = 40
        Me.txtInvoiceName.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtInvoiceName.TextMarginBottom = 0
        Me.txtInvoiceName.TextMarginLeft = 5
        Me.txtInvoiceName.TextMarginTop = 0
        Me.txtInvoiceName.TextPlaceholder = "أدخل معلومة"
        Me.txtInvoiceName.UseSystemPasswordChar = False
        Me.txtInvoiceName.WordWrap = True
        '
        'txtDiscount
        '
        Me.txtDiscount.AcceptsReturn = False
        Me.txtDiscount.AcceptsTab = True
        Me.txtDiscount.AnimationSpeed = 200
        Me.txtDiscount.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtDiscount.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtDiscount.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtDiscount.BackgroundImage = CType(resources.GetObject("txtDiscount.BackgroundImage"), System.Drawing.Image)
        Me.txtDiscount.blnApplyLanguageOnFocus = True
        Me.txtDiscount.blnInputParmeter = False
        Me.txtDiscount.blnSkipEnter = False
        Me.txtDiscount.blnUseArabicLanguage = True
        Me.txtDiscount.BorderColorActive = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.txtDiscount.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtDiscount.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtDiscount.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtDiscount.BorderRadius = 2
        Me.txtDiscount.BorderThickness = 1
        Me.txtDiscount.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtDiscount.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDiscount.dblRangeEnd = CType(Nothing, Decimal?)
        Me.txtDiscount.dblRangeStart = CType(Nothing, Decimal?)
        Me.txtDiscount.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtDiscount.DefaultText = "0"
        Me.txtDiscount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDiscount.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Numeric
        Me.txtDiscount.FillColor = System.Drawing.Color.White
        Me.txtDiscount.ForeColor = System.Drawing.Color.Black
        Me.txtDiscount.HideSelection = True
        Me.txtDiscount.IconLeft = Nothing
        Me.txtDiscount.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDiscount.IconPadding = 10
        Me.txtDiscount.IconRight = Nothing
        Me.txtDiscount.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDiscount.Lines = New String() {"0"}
        Me.txtDiscount.Location = New System.Drawing.Point(403, 32)
        Me.txtDiscount.Margin = New System.Windows.Forms.Padding(2, 2, 2, 0)
        Me.txtDiscount.MaxLength = 32767
        Me.txtDiscount.MinimumSize = New System.Drawing.Size(2, 25)
        Me.txtDiscount.Modified = False
        Me.txtDiscount.Multiline = False
        Me.txtDiscount.Name = "txtDiscount"
        StateProperties53.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        StateProperties53.FillColor = System.Drawing.Color.Empty
        StateProperties53.ForeColor = System.Drawing.Color.Empty
        StateProperties53.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtDiscount.OnActiveState = StateProperties53
        StateProperties54.BorderColor = System.Drawing.Color.Empty
        StateProperties54.FillColor = System.Drawing.Color.White
        StateProperties54.ForeColor = System.Drawing.Color.Empty
        StateProperties54.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtDiscount.OnDisabledState = StateProperties54
        StateProperties55.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties55.FillColor = System.Drawing.Color.Empty
        StateProperties55.ForeColor = System.Drawing.Color.Empty
        StateProperties55.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtDiscount.OnHoverState = StateProperties55
        StateProperties56.BorderColor = System.Drawing.Color.Silver
        StateProperties56.FillColor = System.Drawing.Color.White
        StateProperties56.ForeColor = System.Drawing.Color.Black
        StateProperties56.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtDiscount.OnIdleState = StateProperties56
        Me.txtDiscount.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtDiscount.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtDiscount.PlaceholderText = "أدخل معلومة"
        Me.txtDiscount.ReadOnly = False
        Me.txtDiscount.Required = False
        Me.txtDiscount.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtDiscount.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtDiscount.SelectedText = ""
        Me.txtDiscount.SelectionLength = 0
        Me.txtDiscount.SelectionStart = 1
        Me.txtDiscount.ShortcutsEnabled = True
        Me.txtDiscount.Size = New System.Drawing.Size(124, 28)
        Me.txtDiscount.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtDiscount.TabIndex = 69
        Me.txtDiscount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDiscount.TextMarginBottom = 0
        Me.txtDiscount.TextMarginLeft = 5
        Me.txtDiscount.TextMarginTop = 0
        Me.txtDiscount.TextPlaceholder = "أدخل معلومة"
        Me.txtDiscount.UseSystemPasswordChar = False
        Me.txtDiscount.Visible = False
        Me.txtDiscount.WordWrap = True
        '
        'txtAmount
        '
        Me.txtAmount.AcceptsReturn = False
        Me.txtAmount.AcceptsTab = True
        Me.txtAmount.AnimationSpeed = 200
        Me.txtAmount.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtAmount.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtAmount.BackColor = System.Drawing.Color.White
        Me.txtAmount.BackgroundImage = CType(resources.GetObject("txtAmount.BackgroundImage"), System.Drawing.Image)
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
        'CtrMyLabel8
        '
        Me.CtrMyLabel8.BackColor = System.Drawing.Color.White
        Me.CtrMyLabel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel8.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtrMyLabel8.Location = New System.Drawing.Point(342, 1)
        Me.CtrMyLabel8.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel8.Name = "CtrMyLabel8"
        Me.CtrMyLabel8.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CtrMyLabel8.Size = New System.Drawing.Size(58, 28)
        Me.CtrMyLabel8.strSetLabelName = Nothing
        Me.CtrMyLabel8.strSetLabelText = "تاريخ:"
        Me.CtrMyLabel8.TabIndex = 70
        '
        'dtpDate
        '
        Me.dtpDate.BaseColor = System.Drawing.Color.White
        Me.dtpDate.BorderColor = System.Drawing.Color.DodgerBlue
        Me.dtpDate.BorderSize = 1
        Me.dtpDate.CustomFormat = "yyyy/MM/dd"
        Me.dtpDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtpDate.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.dtpDate.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtpDate.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDate.ForeColor = System.Drawing.Color.Black
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate.Location = New System.Drawing.Point(213, 3)
        Me.dtpDate.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.dtpDate.MinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.OnHoverBaseColor = System.Drawing.Color.White
        Me.dtpDate.OnHoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtpDate.OnHoverForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtpDate.OnPressedColor = System.Drawing.Color.Black
        Me.dtpDate.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.dtpDate.Size = New System.Drawing.Size(125, 24)
        Me.dtpDate.TabIndex = 66
        Me.dtpDate.Text = "2020/11/03"
        Me.dtpDate.Value = New Date(2020, 11, 3, 11, 32, 35, 35)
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
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel2.ColumnCount = 5
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 17.26908!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 82.73093!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 89.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 294.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.pnl_btnsrh, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.pnlGetNew, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.ctrPartyName, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtInvNo, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lblNOinv, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.btnClearParty, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.label10, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label8, 4, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.CtrOpenReport1, 4, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(1, 1)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(2)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.30303!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(893, 75)
        Me.TableLayoutPanel2.TabIndex = 30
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
        'pnlGetNew
        '
        Me.pnlGetNew.BackColor = System.Drawing.Color.White
        Me.pnlGetNew.Controls.Add(Me.btnGetCase)
        Me.pnlGetNew.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGetNew.Location = New System.Drawing.Point(298, 3)
        Me.pnlGetNew.Name = "pnlGetNew"
        Me.pnlGetNew.Size = New System.Drawing.Size(83, 34)
        Me.pnlGetNew.TabIndex = 35
        '
        'btnGetCase
        '
        Me.btnGetCase.AnimationHoverSpeed = 0.07!
        Me.btnGetCase.AnimationSpeed = 0.03!
        Me.btnGetCase.BaseColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnGetCase.BorderColor = System.Drawing.Color.Black
        Me.btnGetCase.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnGetCase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnGetCase.FocusedColor = System.Drawing.Color.Empty
        Me.btnGetCase.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGetCase.ForeColor = System.Drawing.Color.White
        Me.btnGetCase.Image = Nothing
        Me.btnGetCase.ImageSize = New System.Drawing.Size(20, 20)
        Me.btnGetCase.Location = New System.Drawing.Point(0, 0)
        Me.btnGetCase.Name = "btnGetCase"
        Me.btnGetCase.OnHoverBaseColor = System.Drawing.Color.Navy
        Me.btnGetCase.OnHoverBorderColor = System.Drawing.Color.Black
        Me.btnGetCase.OnHoverForeColor = System.Drawing.Color.White
        Me.btnGetCase.OnHoverImage = Nothing
        Me.btnGetCase.OnPressedColor = System.Drawing.Color.Black
        Me.btnGetCase.Size = New System.Drawing.Size(83, 34)
        Me.btnGetCase.TabIndex = 72
        Me.btnGetCase.Text = "إحضار"
        Me.btnGetCase.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ctrPartyName
        '
        Me.ctrPartyName.AllowSearch = False
        Me.ctrPartyName.BackColor = System.Drawing.SystemColors.Control
        Me.ctrPartyName.blnAddMode = False
        Me.ctrPartyName.blnAddressRequired = False
        Me.ctrPartyName.blnClickSearchInParticipantForm = False
        Me.ctrPartyName.blnNationalNoRequired = False
        Me.ctrPartyName.blnOpenManageUsersFormAsAdmin = False
        Me.ctrPartyName.blnOpenManageUsersWithAddEdit = True
        Me.ctrPartyName.blnRemoveOrganizationTabFromfrmParticipant = False
        Me.ctrPartyName.blnReplaceParticipantMode = False
        Me.ctrPartyName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ctrPartyName.dtmBirthDate = CType(Nothing, Date?)
        Me.ctrPartyName.dtmLastUpdateDate = CType(Nothing, Date?)
        Me.ctrPartyName.FullNameFieldIsRequired = False
        Me.ctrPartyName.intAddressCode = CType(0, Long)
        Me.ctrPartyName.intCityCode = CType(Nothing, Long?)
        Me.ctrPartyName.intCourtCodeForUserSearch = CType(Nothing, Long?)
        Me.ctrPartyName.intDocumentTypeCode = CType(Nothing, Long?)
        Me.ctrPartyName.intIsPerson = CType(Nothing, Long?)
        Me.ctrPartyName.intIsPrimary = CType(Nothing, Long?)
        Me.ctrPartyName.intJudgmentTypeAllowObjection = CType(Nothing, Long?)
        Me.ctrPartyName.intLoginId = CType(0, Integer)
        Me.ctrPartyName.intNationCode = CType(Nothing, Long?)
        Me.ctrPartyName.intParticipantId = CType(Nothing, Long?)
        Me.ctrPartyName.intParticipantIdForParticipantForm = CType(Nothing, Long?)
        Me.ctrPartyName.intParticipantIsPerson = CType(Nothing, Long?)
        Me.ctrPartyName.intPrimaryParticipantId = CType(Nothing, Long?)
        Me.ctrPartyName.intReplaceNationCode = CType(Nothing, Long?)
        Me.ctrPartyName.KeepYellowIfReadOnly = False
        Me.ctrPartyName.Location = New System.Drawing.Point(419, 4)
        Me.ctrPartyName.Lookup = NorreNor.ctrUsersLookup.LookupEnum.Participant
        Me.ctrPartyName.lstCustomPartyData = Nothing
        Me.ctrPartyName.lstCustomPaticipantData = Nothing
        Me.ctrPartyName.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrPartyName.Name = "ctrPartyName"
        Me.ctrPartyName.objCustomPaticipantData = Nothing
        Me.ctrPartyName.Required = False
        Me.ctrPartyName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ctrPartyName.ScreenParticipantType = Common.Globals.ParticipantType.Customer
        Me.ctrPartyName.Size = New System.Drawing.Size(388, 32)
        Me.ctrPartyName.strCity = Nothing
        Me.ctrPartyName.strLoginName = Nothing
        Me.ctrPartyName.strMotherName = Nothing
        Me.ctrPartyName.strNationalID = Nothing
        Me.ctrPartyName.strNationality = Nothing
        Me.ctrPartyName.strOccupation = Nothing
        Me.ctrPartyName.strParticipantAddress = Nothing
        Me.ctrPartyName.strParticipantEmail = Nothing
        Me.ctrPartyName.strParticipantMobile = Nothing
        Me.ctrPartyName.strParticipantPhone = Nothing
        Me.ctrPartyName.strPartyNationalNo = Nothing
        Me.ctrPartyName.strPoBox = Nothing
        Me.ctrPartyName.strUserFamilyName = Nothing
        Me.ctrPartyName.strUserFirstName = Nothing
        Me.ctrPartyName.strUserSecondName = Nothing
        Me.ctrPartyName.strUserThirdName = Nothing
        Me.ctrPartyName.TabIndex = 36
        '
        'txtInvNo
        '
        Me.txtInvNo.AcceptsReturn = False
        Me.txtInvNo.AcceptsTab = True
        Me.txtInvNo.AnimationSpeed = 200
        Me.txtInvNo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtInvNo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtInvNo.BackColor = System.Drawing.Color.White
        Me.txtInvNo.BackgroundImage = CType(resources.GetObject("txtInvNo.BackgroundImage"), System.Drawing.Image)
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
        Me.lblNOinv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNOinv.AutoSize = True
        Me.lblNOinv.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblNOinv.Location = New System.Drawing.Point(814, 40)
        Me.lblNOinv.Name = "lblNOinv"
        Me.lblNOinv.Size = New System.Drawing.Size(76, 35)
        Me.lblNOinv.TabIndex = 42
        Me.lblNOinv.Text = "رقم :"
        Me.lblNOinv.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnClearParty
        '
        Me.btnClearParty.AllowAnimations = True
        Me.btnClearParty.BackColor = System.Drawing.Color.Transparent
        Me.btnClearParty.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearParty.Location = New System.Drawing.Point(394, 3)
        Me.btnClearParty.Name = "btnClearParty"
        Me.btnClearParty.RoundedCornersMask = CType(15, Byte)
        Me.btnClearParty.Size = New System.Drawing.Size(18, 18)
        Me.btnClearParty.TabIndex = 37
        Me.btnClearParty.Text = "X"
        Me.btnClearParty.UseVisualStyleBackColor = False
        Me.btnClearParty.VIBlendTheme = VIBlend.Utilities.VIBLEND_THEME.OFFICEWHITE
        Me.btnClearParty.Visible = False
        '
        'label10
        '
        Me.label10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.label10.AutoSize = True
        Me.label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.label10.Location = New System.Drawing.Point(814, 0)
        Me.label10.Name = "label10"
        Me.label10.Size = New System.Drawing.Size(76, 40)
        Me.label10.TabIndex = 38
        Me.label10.Text = "المعني:"
        Me.label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.Location = New System.Drawing.Point(3, 40)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(289, 35)
        Me.Label8.TabIndex = 43
        Me.Label8.Text = "انقر على الجدول لإدخال محتوى الفاتورة"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(406, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 25)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "ÊÝÚíá:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TTip
        '
        Me.TTip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TTip.ToolTipTitle = "Help"
        '
        'frmCInvoiceMaster
        '
        Me.AccessibleDescription = "testdescrip"
        Me.AccessibleName = "TESTnAME"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(897, 667)
        Me.Controls.Add(Me.Panel2)
        Me.intDEFPageSize = 5
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmCInvoiceMaster"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.strSetScreenName = "الفواتير"
        Me.Text = "الفواتير"
        Me.Controls.SetChildIndex(Me.Guna2Panel1, 0)
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        Me.Panel2.ResumeLayout(False)
        Me.grpLocation.ResumeLayout(False)
        Me.tblinnergrp.ResumeLayout(False)
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tblPager.ResumeLayout(False)
        Me.tblPager.PerformLayout()
        Me.grpLocationInfo.ResumeLayout(False)
        Me.tblNotes.ResumeLayout(False)
        Me.pnl_IsPaid.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.pnl_btnsrh.ResumeLayout(False)
        Me.pnlGetNew.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
