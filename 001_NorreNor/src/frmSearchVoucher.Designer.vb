Partial Class frmSearchVoucher
    Inherits NorreNor.BaseForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridTextColumn1 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim GridTextColumn2 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim GridCheckBoxColumn1 As Syncfusion.WinForms.DataGrid.GridCheckBoxColumn = New Syncfusion.WinForms.DataGrid.GridCheckBoxColumn()
        Dim GridTextColumn3 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim GridDateTimeColumn1 As Syncfusion.WinForms.DataGrid.GridDateTimeColumn = New Syncfusion.WinForms.DataGrid.GridDateTimeColumn()
        Dim GridTextColumn4 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim GridTextColumn5 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim GridNumericColumn1 As Syncfusion.WinForms.DataGrid.GridNumericColumn = New Syncfusion.WinForms.DataGrid.GridNumericColumn()
        Dim GridNumericColumn2 As Syncfusion.WinForms.DataGrid.GridNumericColumn = New Syncfusion.WinForms.DataGrid.GridNumericColumn()
        Dim GridTextColumn6 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim GridTextColumn7 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim GridTextColumn8 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSearchVoucher))
        Dim stateProperties1 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim stateProperties2 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim stateProperties3 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim stateProperties4 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Me.dgvExecutionMethod = New Syncfusion.WinForms.DataGrid.SfDataGrid()
        Me.CtrOpenReport3 = New NorreNor.ctrOpenReport()
        Me.CtrOpenReport2 = New NorreNor.ctrOpenReport()
        Me.Panel2 = New Guna.UI2.WinForms.Guna2Panel()
        Me.pnlFooter = New System.Windows.Forms.Panel()
        Me.pnlBody = New System.Windows.Forms.Panel()
        Me.pnlHeader = New System.Windows.Forms.Panel()
        Me.cboPageSize = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.ProgressBarAdv1 = New Syncfusion.Windows.Forms.Tools.ProgressBarAdv()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblCount = New System.Windows.Forms.Label()
        Me.CtrScreenOpener1 = New NorreNor.ctrScreenOpener()
        Me.btnOpen = New Guna.UI.WinForms.GunaTileButton()
        Me.txtMoneyRelatedTo = New NorreNor.ctrTextBox()
        Me.cboRelatedCategory = New NorreNor.ctrComboBox()
        Me.CtrMyLabel4 = New NorreNor.ctrMyLabel()
        Me.switchOnlySelected = New Guna.UI.WinForms.GunaGoogleSwitch()
        Me.GPD_PrintExcel = New Guna.UI.WinForms.GunaPictureBox()
        Me.GPB_PrintPDF = New Guna.UI.WinForms.GunaPictureBox()
        Me.cboVStatus = New NorreNor.ctrComboBox()
        Me.cboVType = New NorreNor.ctrComboBox()
        Me.pnlMybnt = New System.Windows.Forms.Panel()
        Me.btnGetCase = New Guna.UI.WinForms.GunaButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CtrOpenReport1 = New NorreNor.ctrOpenReport()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.CtrLabel3 = New NorreNor.ctrLabel()
        Me.dtpFrm = New NorreNor.ctrDateTime()
        Me.CtrLabel2 = New NorreNor.ctrLabel()
        Me.dtpTo = New NorreNor.ctrDateTime()
        Me.ctrPartyName = New NorreNor.ctrUsersLookup()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.pnlBody.SuspendLayout()
        Me.pnlHeader.SuspendLayout()
        CType(Me.cboPageSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBarAdv1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GPD_PrintExcel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GPB_PrintPDF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMybnt.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Guna2Panel1
        '
        Me.Guna2Panel1.ShadowDecoration.Parent = Me.Guna2Panel1
        Me.Guna2Panel1.Size = New System.Drawing.Size(1248, 505)
        '
        'dgvExecutionMethod
        '
        Me.dgvExecutionMethod.AccessibleName = "Table"
        Me.dgvExecutionMethod.AllowDraggingColumns = True
        Me.dgvExecutionMethod.AllowEditing = False
        Me.dgvExecutionMethod.AllowFiltering = True
        Me.dgvExecutionMethod.AllowResizingColumns = True
        Me.dgvExecutionMethod.AutoGenerateColumns = False
        Me.dgvExecutionMethod.AutoSizeColumnsMode = Syncfusion.WinForms.DataGrid.Enums.AutoSizeColumnsMode.Fill
        GridTextColumn1.AllowDragging = True
        GridTextColumn1.AllowEditing = False
        GridTextColumn1.AllowFiltering = True
        GridTextColumn1.AllowResizing = True
        GridTextColumn1.HeaderText = "السنة"
        GridTextColumn1.MappingName = "intYear"
        GridTextColumn2.AllowDragging = True
        GridTextColumn2.AllowEditing = False
        GridTextColumn2.AllowFiltering = True
        GridTextColumn2.AllowResizing = True
        GridTextColumn2.HeaderText = "الشهر"
        GridTextColumn2.MappingName = "strMonthName"
        GridCheckBoxColumn1.AllowDragging = True
        GridCheckBoxColumn1.AllowEditing = False
        GridCheckBoxColumn1.AllowFiltering = True
        GridCheckBoxColumn1.AllowResizing = True
        GridCheckBoxColumn1.FalseValue = "False"
        GridCheckBoxColumn1.HeaderStyle.BackColor = System.Drawing.SystemColors.Info
        GridCheckBoxColumn1.HeaderText = "Posted"
        GridCheckBoxColumn1.MappingName = "blnPosted"
        GridCheckBoxColumn1.TrueValue = "True"
        GridTextColumn3.AllowDragging = True
        GridTextColumn3.AllowEditing = False
        GridTextColumn3.AllowFiltering = True
        GridTextColumn3.AllowGrouping = False
        GridTextColumn3.AllowResizing = True
        GridTextColumn3.HeaderStyle.BackColor = System.Drawing.SystemColors.Info
        GridTextColumn3.HeaderText = "كم يوم تبقى"
        GridTextColumn3.MappingName = "strReminderDesc"
        GridDateTimeColumn1.AllowDragging = True
        GridDateTimeColumn1.AllowEditing = False
        GridDateTimeColumn1.AllowFiltering = True
        GridDateTimeColumn1.AllowGrouping = False
        GridDateTimeColumn1.AllowResizing = True
        GridDateTimeColumn1.Format = "yyyy/MM/dd"
        GridDateTimeColumn1.HeaderStyle.BackColor = System.Drawing.SystemColors.Info
        GridDateTimeColumn1.HeaderText = "الاستحقاق"
        GridDateTimeColumn1.MappingName = "dtmVoucherDueDate"
        GridDateTimeColumn1.MaxDateTime = New Date(9999, 12, 31, 23, 59, 59, 999)
        GridTextColumn4.AllowDragging = True
        GridTextColumn4.AllowEditing = False
        GridTextColumn4.AllowFiltering = True
        GridTextColumn4.AllowResizing = True
        GridTextColumn4.HeaderStyle.BackColor = System.Drawing.Color.AntiqueWhite
        GridTextColumn4.HeaderStyle.FilterIconColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        GridTextColumn4.HeaderStyle.TextColor = System.Drawing.Color.Black
        GridTextColumn4.HeaderText = "الحالة"
        GridTextColumn4.MappingName = "strVoucherStatus"
        GridTextColumn5.AllowDragging = True
        GridTextColumn5.AllowEditing = False
        GridTextColumn5.AllowFiltering = True
        GridTextColumn5.AllowResizing = True
        GridTextColumn5.HeaderStyle.BackColor = System.Drawing.Color.AntiqueWhite
        GridTextColumn5.HeaderText = "النوع"
        GridTextColumn5.MappingName = "strVoucherType"
        GridNumericColumn1.AllowDragging = True
        GridNumericColumn1.AllowEditing = False
        GridNumericColumn1.AllowFiltering = True
        GridNumericColumn1.AllowGrouping = False
        GridNumericColumn1.AllowResizing = True
        GridNumericColumn1.FormatMode = Syncfusion.WinForms.Input.Enums.FormatMode.Currency
        GridNumericColumn1.HeaderStyle.BackColor = System.Drawing.Color.PowderBlue
        GridNumericColumn1.HeaderText = "الاجمالي"
        GridNumericColumn1.MappingName = "dblAmountATD"
        GridNumericColumn2.AllowDragging = True
        GridNumericColumn2.AllowEditing = False
        GridNumericColumn2.AllowFiltering = True
        GridNumericColumn2.AllowGrouping = False
        GridNumericColumn2.AllowResizing = True
        GridNumericColumn2.FormatMode = Syncfusion.WinForms.Input.Enums.FormatMode.Currency
        GridNumericColumn2.HeaderStyle.BackColor = System.Drawing.Color.MistyRose
        GridNumericColumn2.HeaderText = "Balance"
        GridNumericColumn2.MappingName = "dblBalance"
        GridNumericColumn2.NullDisplayText = "0"
        GridTextColumn6.AllowDragging = True
        GridTextColumn6.AllowEditing = False
        GridTextColumn6.AllowFiltering = True
        GridTextColumn6.AllowResizing = True
        GridTextColumn6.HeaderStyle.BackColor = System.Drawing.Color.WhiteSmoke
        GridTextColumn6.HeaderText = "المعني"
        GridTextColumn6.MappingName = "strPartyName"
        GridTextColumn7.AllowDragging = True
        GridTextColumn7.AllowEditing = False
        GridTextColumn7.AllowFiltering = True
        GridTextColumn7.AllowResizing = True
        GridTextColumn7.HeaderText = "مرتبطة ب"
        GridTextColumn7.MappingName = "strtRelated_Name"
        GridTextColumn8.AllowDragging = True
        GridTextColumn8.AllowEditing = False
        GridTextColumn8.AllowFiltering = True
        GridTextColumn8.AllowGrouping = False
        GridTextColumn8.AllowResizing = True
        GridTextColumn8.HeaderStyle.BackColor = System.Drawing.Color.WhiteSmoke
        GridTextColumn8.HeaderStyle.Font.Bold = True
        GridTextColumn8.HeaderStyle.Font.Facename = "Times New Roman"
        GridTextColumn8.HeaderText = "الفاتورة"
        GridTextColumn8.MappingName = "strVoucherNo"
        Me.dgvExecutionMethod.Columns.Add(GridTextColumn1)
        Me.dgvExecutionMethod.Columns.Add(GridTextColumn2)
        Me.dgvExecutionMethod.Columns.Add(GridCheckBoxColumn1)
        Me.dgvExecutionMethod.Columns.Add(GridTextColumn3)
        Me.dgvExecutionMethod.Columns.Add(GridDateTimeColumn1)
        Me.dgvExecutionMethod.Columns.Add(GridTextColumn4)
        Me.dgvExecutionMethod.Columns.Add(GridTextColumn5)
        Me.dgvExecutionMethod.Columns.Add(GridNumericColumn1)
        Me.dgvExecutionMethod.Columns.Add(GridNumericColumn2)
        Me.dgvExecutionMethod.Columns.Add(GridTextColumn6)
        Me.dgvExecutionMethod.Columns.Add(GridTextColumn7)
        Me.dgvExecutionMethod.Columns.Add(GridTextColumn8)
        Me.dgvExecutionMethod.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvExecutionMethod.EnableDataVirtualization = True
        Me.dgvExecutionMethod.ExpanderColumnWidth = 30.0R
        Me.dgvExecutionMethod.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvExecutionMethod.HeaderRowHeight = 35
        Me.dgvExecutionMethod.Location = New System.Drawing.Point(0, 0)
        Me.dgvExecutionMethod.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.dgvExecutionMethod.Name = "dgvExecutionMethod"
        Me.dgvExecutionMethod.NavigationMode = Syncfusion.WinForms.DataGrid.Enums.NavigationMode.Row
        Me.dgvExecutionMethod.NewItemPlaceholderPosition = Syncfusion.Data.NewItemPlaceholderPosition.AtBeginning
        Me.dgvExecutionMethod.RowHeight = 21
        Me.dgvExecutionMethod.ShowBusyIndicator = True
        Me.dgvExecutionMethod.ShowGroupDropArea = True
        Me.dgvExecutionMethod.Size = New System.Drawing.Size(1244, 373)
        Me.dgvExecutionMethod.Style.RowHeaderStyle.SelectionMarkerColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dgvExecutionMethod.TabIndex = 3
        Me.dgvExecutionMethod.Text = "dgvExecutionMethod"
        '
        'CtrOpenReport3
        '
        Me.CtrOpenReport3.Enabled = False
        Me.CtrOpenReport3.intCourtType = Nothing
        Me.CtrOpenReport3.intLocation = Nothing
        Me.CtrOpenReport3.intRegBook = Nothing
        Me.CtrOpenReport3.Location = New System.Drawing.Point(15, 66)
        Me.CtrOpenReport3.lstBaseData = Nothing
        Me.CtrOpenReport3.lstBaseDataTwo = Nothing
        Me.CtrOpenReport3.lstBasicMoneyData = Nothing
        Me.CtrOpenReport3.lstCaseResultData = Nothing
        Me.CtrOpenReport3.lstClassData = Nothing
        Me.CtrOpenReport3.lstCompanyCommData = Nothing
        Me.CtrOpenReport3.lstCompanyContactData = Nothing
        Me.CtrOpenReport3.lstCompanyData = Nothing
        Me.CtrOpenReport3.lstCompanyMGTData = Nothing
        Me.CtrOpenReport3.lstCompanyShareData = Nothing
        Me.CtrOpenReport3.lstContractData = Nothing
        Me.CtrOpenReport3.lstContractMoneyData = Nothing
        Me.CtrOpenReport3.lstContractPartyData = Nothing
        Me.CtrOpenReport3.lstCustomBasicAndExpensData = Nothing
        Me.CtrOpenReport3.lstExpensMoneyData = Nothing
        Me.CtrOpenReport3.lstHearingData = Nothing
        Me.CtrOpenReport3.lstInvoicesData = Nothing
        Me.CtrOpenReport3.lstInvoicesDetailData = Nothing
        Me.CtrOpenReport3.lstMoneyData = Nothing
        Me.CtrOpenReport3.lstNoteData = Nothing
        Me.CtrOpenReport3.lstParticipantData = Nothing
        Me.CtrOpenReport3.lstPartyData = Nothing
        Me.CtrOpenReport3.lstPayReceiveData = Nothing
        Me.CtrOpenReport3.lstRelatedData = Nothing
        Me.CtrOpenReport3.lstWarningData = Nothing
        Me.CtrOpenReport3.MajorFourmEnmType = Common.Globals.MajorFourmEnm.NavVoucher
        Me.CtrOpenReport3.Margin = New System.Windows.Forms.Padding(0)
        Me.CtrOpenReport3.MyObjData = Nothing
        Me.CtrOpenReport3.Name = "CtrOpenReport3"
        Me.CtrOpenReport3.ScreenLookupType = NorreNor.ctrOpenReport.LookupEnum.NONE
        Me.CtrOpenReport3.Size = New System.Drawing.Size(174, 24)
        Me.CtrOpenReport3.strButtonText = "طباعة- سنوي ملخص"
        Me.CtrOpenReport3.strReportName = Nothing
        Me.CtrOpenReport3.TabIndex = 23
        Me.CtrOpenReport3.Visible = False
        '
        'CtrOpenReport2
        '
        Me.CtrOpenReport2.Enabled = False
        Me.CtrOpenReport2.intCourtType = Nothing
        Me.CtrOpenReport2.intLocation = Nothing
        Me.CtrOpenReport2.intRegBook = Nothing
        Me.CtrOpenReport2.Location = New System.Drawing.Point(43, 66)
        Me.CtrOpenReport2.lstBaseData = Nothing
        Me.CtrOpenReport2.lstBaseDataTwo = Nothing
        Me.CtrOpenReport2.lstBasicMoneyData = Nothing
        Me.CtrOpenReport2.lstCaseResultData = Nothing
        Me.CtrOpenReport2.lstClassData = Nothing
        Me.CtrOpenReport2.lstCompanyCommData = Nothing
        Me.CtrOpenReport2.lstCompanyContactData = Nothing
        Me.CtrOpenReport2.lstCompanyData = Nothing
        Me.CtrOpenReport2.lstCompanyMGTData = Nothing
        Me.CtrOpenReport2.lstCompanyShareData = Nothing
        Me.CtrOpenReport2.lstContractData = Nothing
        Me.CtrOpenReport2.lstContractMoneyData = Nothing
        Me.CtrOpenReport2.lstContractPartyData = Nothing
        Me.CtrOpenReport2.lstCustomBasicAndExpensData = Nothing
        Me.CtrOpenReport2.lstExpensMoneyData = Nothing
        Me.CtrOpenReport2.lstHearingData = Nothing
        Me.CtrOpenReport2.lstInvoicesData = Nothing
        Me.CtrOpenReport2.lstInvoicesDetailData = Nothing
        Me.CtrOpenReport2.lstMoneyData = Nothing
        Me.CtrOpenReport2.lstNoteData = Nothing
        Me.CtrOpenReport2.lstParticipantData = Nothing
        Me.CtrOpenReport2.lstPartyData = Nothing
        Me.CtrOpenReport2.lstPayReceiveData = Nothing
        Me.CtrOpenReport2.lstRelatedData = Nothing
        Me.CtrOpenReport2.lstWarningData = Nothing
        Me.CtrOpenReport2.MajorFourmEnmType = Common.Globals.MajorFourmEnm.NavVoucher
        Me.CtrOpenReport2.Margin = New System.Windows.Forms.Padding(0)
        Me.CtrOpenReport2.MyObjData = Nothing
        Me.CtrOpenReport2.Name = "CtrOpenReport2"
        Me.CtrOpenReport2.ScreenLookupType = NorreNor.ctrOpenReport.LookupEnum.NONE
        Me.CtrOpenReport2.Size = New System.Drawing.Size(174, 24)
        Me.CtrOpenReport2.strButtonText = "طباعة- سنوي مفصل"
        Me.CtrOpenReport2.strReportName = Nothing
        Me.CtrOpenReport2.TabIndex = 22
        Me.CtrOpenReport2.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.Panel2.BorderRadius = 4
        Me.Panel2.BorderThickness = 1
        Me.Panel2.Controls.Add(Me.pnlFooter)
        Me.Panel2.Controls.Add(Me.pnlBody)
        Me.Panel2.Controls.Add(Me.pnlHeader)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 42)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel2.ShadowDecoration.Parent = Me.Panel2
        Me.Panel2.Size = New System.Drawing.Size(1248, 505)
        Me.Panel2.TabIndex = 0
        '
        'pnlFooter
        '
        Me.pnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlFooter.Location = New System.Drawing.Point(2, 501)
        Me.pnlFooter.Name = "pnlFooter"
        Me.pnlFooter.Size = New System.Drawing.Size(1244, 2)
        Me.pnlFooter.TabIndex = 4
        '
        'pnlBody
        '
        Me.pnlBody.BackColor = System.Drawing.Color.White
        Me.pnlBody.Controls.Add(Me.dgvExecutionMethod)
        Me.pnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody.Location = New System.Drawing.Point(2, 130)
        Me.pnlBody.Name = "pnlBody"
        Me.pnlBody.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.pnlBody.Size = New System.Drawing.Size(1244, 373)
        Me.pnlBody.TabIndex = 3
        '
        'pnlHeader
        '
        Me.pnlHeader.BackColor = System.Drawing.Color.White
        Me.pnlHeader.Controls.Add(Me.cboPageSize)
        Me.pnlHeader.Controls.Add(Me.ProgressBarAdv1)
        Me.pnlHeader.Controls.Add(Me.Label5)
        Me.pnlHeader.Controls.Add(Me.lblCount)
        Me.pnlHeader.Controls.Add(Me.CtrScreenOpener1)
        Me.pnlHeader.Controls.Add(Me.btnOpen)
        Me.pnlHeader.Controls.Add(Me.txtMoneyRelatedTo)
        Me.pnlHeader.Controls.Add(Me.cboRelatedCategory)
        Me.pnlHeader.Controls.Add(Me.CtrMyLabel4)
        Me.pnlHeader.Controls.Add(Me.switchOnlySelected)
        Me.pnlHeader.Controls.Add(Me.GPD_PrintExcel)
        Me.pnlHeader.Controls.Add(Me.GPB_PrintPDF)
        Me.pnlHeader.Controls.Add(Me.cboVStatus)
        Me.pnlHeader.Controls.Add(Me.cboVType)
        Me.pnlHeader.Controls.Add(Me.pnlMybnt)
        Me.pnlHeader.Controls.Add(Me.Label6)
        Me.pnlHeader.Controls.Add(Me.Label3)
        Me.pnlHeader.Controls.Add(Me.Label4)
        Me.pnlHeader.Controls.Add(Me.Label1)
        Me.pnlHeader.Controls.Add(Me.CtrOpenReport1)
        Me.pnlHeader.Controls.Add(Me.CtrOpenReport3)
        Me.pnlHeader.Controls.Add(Me.CtrOpenReport2)
        Me.pnlHeader.Controls.Add(Me.TableLayoutPanel2)
        Me.pnlHeader.Controls.Add(Me.ctrPartyName)
        Me.pnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHeader.Location = New System.Drawing.Point(2, 2)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.Size = New System.Drawing.Size(1244, 128)
        Me.pnlHeader.TabIndex = 2
        '
        'cboPageSize
        '
        Me.cboPageSize.DropDownPosition = Syncfusion.WinForms.Core.Enums.PopupRelativeAlignment.Far
        Me.cboPageSize.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cboPageSize.Location = New System.Drawing.Point(314, 104)
        Me.cboPageSize.Name = "cboPageSize"
        Me.cboPageSize.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboPageSize.Size = New System.Drawing.Size(142, 19)
        Me.cboPageSize.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cboPageSize.TabIndex = 97
        Me.cboPageSize.Visible = False
        '
        'ProgressBarAdv1
        '
        Me.ProgressBarAdv1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ProgressBarAdv1.BackgroundStyle = Syncfusion.Windows.Forms.Tools.ProgressBarBackgroundStyles.Flat
        Me.ProgressBarAdv1.BackMultipleColors = New System.Drawing.Color() {System.Drawing.Color.Empty}
        Me.ProgressBarAdv1.BackSegments = False
        Me.ProgressBarAdv1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(147, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.ProgressBarAdv1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ProgressBarAdv1.CustomText = Nothing
        Me.ProgressBarAdv1.CustomWaitingRender = False
        Me.ProgressBarAdv1.ForegroundImage = Nothing
        Me.ProgressBarAdv1.Location = New System.Drawing.Point(485, 96)
        Me.ProgressBarAdv1.MultipleColors = New System.Drawing.Color() {System.Drawing.Color.Empty}
        Me.ProgressBarAdv1.Name = "ProgressBarAdv1"
        Me.ProgressBarAdv1.ProgressStyle = Syncfusion.Windows.Forms.Tools.ProgressBarStyles.WinMedia9
        Me.ProgressBarAdv1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ProgressBarAdv1.SegmentWidth = 12
        Me.ProgressBarAdv1.Size = New System.Drawing.Size(398, 24)
        Me.ProgressBarAdv1.TabIndex = 95
        Me.ProgressBarAdv1.Text = "ProgressBarAdv1"
        Me.ProgressBarAdv1.ThemeName = "Gradient"
        Me.ProgressBarAdv1.ThemesEnabled = True
        Me.ProgressBarAdv1.Visible = False
        Me.ProgressBarAdv1.WaitingGradientWidth = 400
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(252, 108)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 13)
        Me.Label5.TabIndex = 94
        Me.Label5.Text = ":Page Size"
        Me.Label5.Visible = False
        '
        'lblCount
        '
        Me.lblCount.AutoSize = True
        Me.lblCount.Location = New System.Drawing.Point(10, 110)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(88, 13)
        Me.lblCount.TabIndex = 94
        Me.lblCount.Text = "No of Records: 0"
        '
        'CtrScreenOpener1
        '
        Me.CtrScreenOpener1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CtrScreenOpener1.BackColor = System.Drawing.Color.Black
        Me.CtrScreenOpener1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.CtrScreenOpener1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CtrScreenOpener1.intCaseID = Nothing
        Me.CtrScreenOpener1.intCourtType = Nothing
        Me.CtrScreenOpener1.intLocation = Nothing
        Me.CtrScreenOpener1.intPartyCode = Nothing
        Me.CtrScreenOpener1.intRegBook = Nothing
        Me.CtrScreenOpener1.intRelatedCategory = Nothing
        Me.CtrScreenOpener1.intRelatedCode = Nothing
        Me.CtrScreenOpener1.Location = New System.Drawing.Point(384, 44)
        Me.CtrScreenOpener1.lstBaseData = Nothing
        Me.CtrScreenOpener1.lstBaseDataThree = Nothing
        Me.CtrScreenOpener1.lstBaseDataTwo = Nothing
        Me.CtrScreenOpener1.Margin = New System.Windows.Forms.Padding(0)
        Me.CtrScreenOpener1.MyObjData = Nothing
        Me.CtrScreenOpener1.Name = "CtrScreenOpener1"
        Me.CtrScreenOpener1.ScreenLookupType = NorreNor.ctrScreenOpener.LookupEnum.NONE
        Me.CtrScreenOpener1.ScreenParticipantType = Common.Globals.ParticipantType.MoneyRelatedTo
        Me.CtrScreenOpener1.ShowRelatedParty = False
        Me.CtrScreenOpener1.Size = New System.Drawing.Size(36, 29)
        Me.CtrScreenOpener1.strButtonText = Nothing
        Me.CtrScreenOpener1.TabIndex = 93
        '
        'btnOpen
        '
        Me.btnOpen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOpen.AnimationHoverSpeed = 0.07!
        Me.btnOpen.AnimationSpeed = 0.03!
        Me.btnOpen.BaseColor = System.Drawing.Color.White
        Me.btnOpen.BorderColor = System.Drawing.Color.Black
        Me.btnOpen.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnOpen.FocusedColor = System.Drawing.Color.Empty
        Me.btnOpen.Font = New System.Drawing.Font("Segoe UI Light", 15.75!)
        Me.btnOpen.ForeColor = System.Drawing.Color.White
        Me.btnOpen.Image = CType(resources.GetObject("btnOpen.Image"), System.Drawing.Image)
        Me.btnOpen.ImageSize = New System.Drawing.Size(36, 36)
        Me.btnOpen.Location = New System.Drawing.Point(351, 44)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.OnHoverBaseColor = System.Drawing.Color.White
        Me.btnOpen.OnHoverBorderColor = System.Drawing.Color.Black
        Me.btnOpen.OnHoverForeColor = System.Drawing.Color.White
        Me.btnOpen.OnHoverImage = Nothing
        Me.btnOpen.OnPressedColor = System.Drawing.Color.Black
        Me.btnOpen.Size = New System.Drawing.Size(30, 34)
        Me.btnOpen.TabIndex = 92
        Me.btnOpen.Visible = False
        '
        'txtMoneyRelatedTo
        '
        Me.txtMoneyRelatedTo.AcceptsReturn = False
        Me.txtMoneyRelatedTo.AcceptsTab = False
        Me.txtMoneyRelatedTo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMoneyRelatedTo.AnimationSpeed = 200
        Me.txtMoneyRelatedTo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtMoneyRelatedTo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtMoneyRelatedTo.BackColor = System.Drawing.Color.White
        Me.txtMoneyRelatedTo.BackgroundImage = CType(resources.GetObject("txtMoneyRelatedTo.BackgroundImage"), System.Drawing.Image)
        Me.txtMoneyRelatedTo.blnApplyLanguageOnFocus = True
        Me.txtMoneyRelatedTo.blnInputParmeter = False
        Me.txtMoneyRelatedTo.blnSkipEnter = False
        Me.txtMoneyRelatedTo.blnUseArabicLanguage = True
        Me.txtMoneyRelatedTo.BorderColorActive = System.Drawing.Color.DodgerBlue
        Me.txtMoneyRelatedTo.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtMoneyRelatedTo.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtMoneyRelatedTo.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtMoneyRelatedTo.BorderRadius = 1
        Me.txtMoneyRelatedTo.BorderThickness = 1
        Me.txtMoneyRelatedTo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtMoneyRelatedTo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMoneyRelatedTo.dblRangeEnd = Nothing
        Me.txtMoneyRelatedTo.dblRangeStart = Nothing
        Me.txtMoneyRelatedTo.DefaultFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMoneyRelatedTo.DefaultText = ""
        Me.txtMoneyRelatedTo.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtMoneyRelatedTo.FillColor = System.Drawing.Color.White
        Me.txtMoneyRelatedTo.ForeColor = System.Drawing.Color.Black
        Me.txtMoneyRelatedTo.HideSelection = True
        Me.txtMoneyRelatedTo.IconLeft = Nothing
        Me.txtMoneyRelatedTo.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMoneyRelatedTo.IconPadding = 10
        Me.txtMoneyRelatedTo.IconRight = Nothing
        Me.txtMoneyRelatedTo.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMoneyRelatedTo.Lines = New String(-1) {}
        Me.txtMoneyRelatedTo.Location = New System.Drawing.Point(422, 44)
        Me.txtMoneyRelatedTo.Margin = New System.Windows.Forms.Padding(2, 2, 2, 0)
        Me.txtMoneyRelatedTo.MaxLength = 32767
        Me.txtMoneyRelatedTo.MinimumSize = New System.Drawing.Size(100, 25)
        Me.txtMoneyRelatedTo.Modified = False
        Me.txtMoneyRelatedTo.Multiline = False
        Me.txtMoneyRelatedTo.Name = "txtMoneyRelatedTo"
        stateProperties1.BorderColor = System.Drawing.Color.DodgerBlue
        stateProperties1.FillColor = System.Drawing.Color.Empty
        stateProperties1.ForeColor = System.Drawing.Color.Empty
        stateProperties1.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtMoneyRelatedTo.OnActiveState = stateProperties1
        stateProperties2.BorderColor = System.Drawing.Color.Empty
        stateProperties2.FillColor = System.Drawing.Color.White
        stateProperties2.ForeColor = System.Drawing.Color.Empty
        stateProperties2.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtMoneyRelatedTo.OnDisabledState = stateProperties2
        stateProperties3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        stateProperties3.FillColor = System.Drawing.Color.Empty
        stateProperties3.ForeColor = System.Drawing.Color.Empty
        stateProperties3.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtMoneyRelatedTo.OnHoverState = stateProperties3
        stateProperties4.BorderColor = System.Drawing.Color.Silver
        stateProperties4.FillColor = System.Drawing.Color.White
        stateProperties4.ForeColor = System.Drawing.Color.Empty
        stateProperties4.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtMoneyRelatedTo.OnIdleState = stateProperties4
        Me.txtMoneyRelatedTo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtMoneyRelatedTo.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtMoneyRelatedTo.PlaceholderText = "---"
        Me.txtMoneyRelatedTo.ReadOnly = True
        Me.txtMoneyRelatedTo.Required = False
        Me.txtMoneyRelatedTo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtMoneyRelatedTo.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtMoneyRelatedTo.SelectedText = ""
        Me.txtMoneyRelatedTo.SelectionLength = 0
        Me.txtMoneyRelatedTo.SelectionStart = 0
        Me.txtMoneyRelatedTo.ShortcutsEnabled = True
        Me.txtMoneyRelatedTo.Size = New System.Drawing.Size(211, 29)
        Me.txtMoneyRelatedTo.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtMoneyRelatedTo.TabIndex = 91
        Me.txtMoneyRelatedTo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtMoneyRelatedTo.TextMarginBottom = 0
        Me.txtMoneyRelatedTo.TextMarginLeft = 5
        Me.txtMoneyRelatedTo.TextMarginTop = 0
        Me.txtMoneyRelatedTo.TextPlaceholder = "---"
        Me.txtMoneyRelatedTo.UseSystemPasswordChar = False
        Me.txtMoneyRelatedTo.WordWrap = True
        '
        'cboRelatedCategory
        '
        Me.cboRelatedCategory.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboRelatedCategory.DataSource = Nothing
        Me.cboRelatedCategory.DisplayMember = Nothing
        Me.cboRelatedCategory.dtmNewspaperReportDateFrom = Nothing
        Me.cboRelatedCategory.dtmNewsPaperReportDateTo = Nothing
        Me.cboRelatedCategory.EnableSearch = False
        Me.cboRelatedCategory.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cboRelatedCategory.intAccountType = Nothing
        Me.cboRelatedCategory.intAssessmentCategoryId = Nothing
        Me.cboRelatedCategory.intCaseID = Nothing
        Me.cboRelatedCategory.intCourtId = Nothing
        Me.cboRelatedCategory.intCourtJudgmentType = Nothing
        Me.cboRelatedCategory.intCourtLocation = -1
        Me.cboRelatedCategory.intCourtType = Nothing
        Me.cboRelatedCategory.intCourtTypeCode = Nothing
        Me.cboRelatedCategory.intDepartmentCode = Nothing
        Me.cboRelatedCategory.intDocumentTypeCode = Nothing
        Me.cboRelatedCategory.intEventStatusCode = 0
        Me.cboRelatedCategory.IntExcePartyTypCode = -1
        Me.cboRelatedCategory.intIsWork = Nothing
        Me.cboRelatedCategory.intNewsPaperReportClosed = Nothing
        Me.cboRelatedCategory.intNpDocumentCategoryCode = Nothing
        Me.cboRelatedCategory.intParaFirst = Nothing
        Me.cboRelatedCategory.IntPartyCode = -1
        Me.cboRelatedCategory.IntPartyTypCode = -1
        Me.cboRelatedCategory.intPetitionTemplete = Nothing
        Me.cboRelatedCategory.intPropertyTypeCode = Nothing
        Me.cboRelatedCategory.intRegBook = 0
        Me.cboRelatedCategory.KeepYellowIfReadOnly = False
        Me.cboRelatedCategory.Location = New System.Drawing.Point(648, 43)
        Me.cboRelatedCategory.LookupType = NorreNor.ctrComboBox.LookupEnum.RelatedCategory_CaseWork
        Me.cboRelatedCategory.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboRelatedCategory.Name = "cboRelatedCategory"
        Me.cboRelatedCategory.Required = True
        Me.cboRelatedCategory.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboRelatedCategory.SelectedText = ""
        Me.cboRelatedCategory.SelectedValue = Nothing
        Me.cboRelatedCategory.Size = New System.Drawing.Size(137, 32)
        Me.cboRelatedCategory.TabIndex = 89
        Me.cboRelatedCategory.ValueMember = Nothing
        '
        'CtrMyLabel4
        '
        Me.CtrMyLabel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CtrMyLabel4.BackColor = System.Drawing.Color.White
        Me.CtrMyLabel4.Location = New System.Drawing.Point(784, 45)
        Me.CtrMyLabel4.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.CtrMyLabel4.Name = "CtrMyLabel4"
        Me.CtrMyLabel4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CtrMyLabel4.Size = New System.Drawing.Size(63, 26)
        Me.CtrMyLabel4.strSetLabelName = Nothing
        Me.CtrMyLabel4.strSetLabelText = "مرتبط ب:"
        Me.CtrMyLabel4.TabIndex = 90
        Me.CtrMyLabel4.Tag = "سس"
        '
        'switchOnlySelected
        '
        Me.switchOnlySelected.BaseColor = System.Drawing.SystemColors.Control
        Me.switchOnlySelected.CheckedOffColor = System.Drawing.Color.DarkGray
        Me.switchOnlySelected.CheckedOnColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.switchOnlySelected.FillColor = System.Drawing.Color.White
        Me.switchOnlySelected.Location = New System.Drawing.Point(6, 63)
        Me.switchOnlySelected.Name = "switchOnlySelected"
        Me.switchOnlySelected.Size = New System.Drawing.Size(38, 20)
        Me.switchOnlySelected.TabIndex = 84
        Me.switchOnlySelected.Visible = False
        '
        'GPD_PrintExcel
        '
        Me.GPD_PrintExcel.BaseColor = System.Drawing.Color.White
        Me.GPD_PrintExcel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GPD_PrintExcel.Image = CType(resources.GetObject("GPD_PrintExcel.Image"), System.Drawing.Image)
        Me.GPD_PrintExcel.Location = New System.Drawing.Point(10, 7)
        Me.GPD_PrintExcel.Name = "GPD_PrintExcel"
        Me.GPD_PrintExcel.Size = New System.Drawing.Size(52, 50)
        Me.GPD_PrintExcel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.GPD_PrintExcel.TabIndex = 83
        Me.GPD_PrintExcel.TabStop = False
        '
        'GPB_PrintPDF
        '
        Me.GPB_PrintPDF.BaseColor = System.Drawing.Color.White
        Me.GPB_PrintPDF.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GPB_PrintPDF.Image = CType(resources.GetObject("GPB_PrintPDF.Image"), System.Drawing.Image)
        Me.GPB_PrintPDF.Location = New System.Drawing.Point(68, 7)
        Me.GPB_PrintPDF.Name = "GPB_PrintPDF"
        Me.GPB_PrintPDF.Size = New System.Drawing.Size(52, 50)
        Me.GPB_PrintPDF.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.GPB_PrintPDF.TabIndex = 83
        Me.GPB_PrintPDF.TabStop = False
        '
        'cboVStatus
        '
        Me.cboVStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboVStatus.DataSource = Nothing
        Me.cboVStatus.DisplayMember = Nothing
        Me.cboVStatus.dtmNewspaperReportDateFrom = Nothing
        Me.cboVStatus.dtmNewsPaperReportDateTo = Nothing
        Me.cboVStatus.EnableSearch = False
        Me.cboVStatus.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cboVStatus.intAccountType = Nothing
        Me.cboVStatus.intAssessmentCategoryId = Nothing
        Me.cboVStatus.intCaseID = Nothing
        Me.cboVStatus.intCourtId = Nothing
        Me.cboVStatus.intCourtJudgmentType = Nothing
        Me.cboVStatus.intCourtLocation = -1
        Me.cboVStatus.intCourtType = Nothing
        Me.cboVStatus.intCourtTypeCode = Nothing
        Me.cboVStatus.intDepartmentCode = Nothing
        Me.cboVStatus.intDocumentTypeCode = Nothing
        Me.cboVStatus.intEventStatusCode = 0
        Me.cboVStatus.IntExcePartyTypCode = -1
        Me.cboVStatus.intIsWork = Nothing
        Me.cboVStatus.intNewsPaperReportClosed = Nothing
        Me.cboVStatus.intNpDocumentCategoryCode = Nothing
        Me.cboVStatus.intParaFirst = Nothing
        Me.cboVStatus.IntPartyCode = -1
        Me.cboVStatus.IntPartyTypCode = -1
        Me.cboVStatus.intPetitionTemplete = Nothing
        Me.cboVStatus.intPropertyTypeCode = Nothing
        Me.cboVStatus.intRegBook = 0
        Me.cboVStatus.KeepYellowIfReadOnly = False
        Me.cboVStatus.Location = New System.Drawing.Point(859, 43)
        Me.cboVStatus.LookupType = NorreNor.ctrComboBox.LookupEnum.VoucherStatus
        Me.cboVStatus.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboVStatus.Name = "cboVStatus"
        Me.cboVStatus.Required = True
        Me.cboVStatus.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboVStatus.SelectedText = ""
        Me.cboVStatus.SelectedValue = Nothing
        Me.cboVStatus.Size = New System.Drawing.Size(123, 32)
        Me.cboVStatus.TabIndex = 82
        Me.cboVStatus.ValueMember = Nothing
        '
        'cboVType
        '
        Me.cboVType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboVType.DataSource = Nothing
        Me.cboVType.DisplayMember = Nothing
        Me.cboVType.dtmNewspaperReportDateFrom = Nothing
        Me.cboVType.dtmNewsPaperReportDateTo = Nothing
        Me.cboVType.EnableSearch = False
        Me.cboVType.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cboVType.intAccountType = Nothing
        Me.cboVType.intAssessmentCategoryId = Nothing
        Me.cboVType.intCaseID = Nothing
        Me.cboVType.intCourtId = Nothing
        Me.cboVType.intCourtJudgmentType = Nothing
        Me.cboVType.intCourtLocation = -1
        Me.cboVType.intCourtType = Nothing
        Me.cboVType.intCourtTypeCode = Nothing
        Me.cboVType.intDepartmentCode = Nothing
        Me.cboVType.intDocumentTypeCode = Nothing
        Me.cboVType.intEventStatusCode = 0
        Me.cboVType.IntExcePartyTypCode = -1
        Me.cboVType.intIsWork = Nothing
        Me.cboVType.intNewsPaperReportClosed = Nothing
        Me.cboVType.intNpDocumentCategoryCode = Nothing
        Me.cboVType.intParaFirst = Nothing
        Me.cboVType.IntPartyCode = -1
        Me.cboVType.IntPartyTypCode = -1
        Me.cboVType.intPetitionTemplete = Nothing
        Me.cboVType.intPropertyTypeCode = Nothing
        Me.cboVType.intRegBook = 0
        Me.cboVType.KeepYellowIfReadOnly = False
        Me.cboVType.Location = New System.Drawing.Point(1033, 43)
        Me.cboVType.LookupType = NorreNor.ctrComboBox.LookupEnum.VoucherType
        Me.cboVType.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboVType.Name = "cboVType"
        Me.cboVType.Required = True
        Me.cboVType.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboVType.SelectedText = ""
        Me.cboVType.SelectedValue = Nothing
        Me.cboVType.Size = New System.Drawing.Size(146, 32)
        Me.cboVType.TabIndex = 81
        Me.cboVType.ValueMember = Nothing
        '
        'pnlMybnt
        '
        Me.pnlMybnt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlMybnt.BackColor = System.Drawing.Color.White
        Me.pnlMybnt.Controls.Add(Me.btnGetCase)
        Me.pnlMybnt.Location = New System.Drawing.Point(1114, 90)
        Me.pnlMybnt.Name = "pnlMybnt"
        Me.pnlMybnt.Size = New System.Drawing.Size(65, 28)
        Me.pnlMybnt.TabIndex = 77
        '
        'btnGetCase
        '
        Me.btnGetCase.Animated = True
        Me.btnGetCase.AnimationHoverSpeed = 0.07!
        Me.btnGetCase.AnimationSpeed = 0.03!
        Me.btnGetCase.BackColor = System.Drawing.Color.Transparent
        Me.btnGetCase.BaseColor = System.Drawing.Color.White
        Me.btnGetCase.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.btnGetCase.BorderSize = 1
        Me.btnGetCase.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnGetCase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnGetCase.FocusedColor = System.Drawing.Color.Empty
        Me.btnGetCase.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGetCase.ForeColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.btnGetCase.Image = CType(resources.GetObject("btnGetCase.Image"), System.Drawing.Image)
        Me.btnGetCase.ImageSize = New System.Drawing.Size(20, 20)
        Me.btnGetCase.Location = New System.Drawing.Point(0, 0)
        Me.btnGetCase.Name = "btnGetCase"
        Me.btnGetCase.OnHoverBaseColor = System.Drawing.Color.White
        Me.btnGetCase.OnHoverBorderColor = System.Drawing.Color.DarkGoldenrod
        Me.btnGetCase.OnHoverForeColor = System.Drawing.Color.DarkRed
        Me.btnGetCase.OnHoverImage = Nothing
        Me.btnGetCase.OnPressedColor = System.Drawing.Color.Black
        Me.btnGetCase.Radius = 2
        Me.btnGetCase.Size = New System.Drawing.Size(65, 28)
        Me.btnGetCase.TabIndex = 72
        Me.btnGetCase.Text = "بحث"
        Me.btnGetCase.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(1180, 19)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 13)
        Me.Label6.TabIndex = 76
        Me.Label6.Text = "المعني:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(53, 66)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 13)
        Me.Label3.TabIndex = 75
        Me.Label3.Text = "المختار فقط:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.Visible = False
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(1183, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 13)
        Me.Label4.TabIndex = 75
        Me.Label4.Text = "نوعها:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(987, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 72
        Me.Label1.Text = "حالتها:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CtrOpenReport1
        '
        Me.CtrOpenReport1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CtrOpenReport1.Enabled = False
        Me.CtrOpenReport1.intCourtType = Nothing
        Me.CtrOpenReport1.intLocation = Nothing
        Me.CtrOpenReport1.intRegBook = Nothing
        Me.CtrOpenReport1.Location = New System.Drawing.Point(281, 66)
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
        Me.CtrOpenReport1.lstPayReceiveData = Nothing
        Me.CtrOpenReport1.lstRelatedData = Nothing
        Me.CtrOpenReport1.lstWarningData = Nothing
        Me.CtrOpenReport1.MajorFourmEnmType = Common.Globals.MajorFourmEnm.NavVoucher
        Me.CtrOpenReport1.Margin = New System.Windows.Forms.Padding(0)
        Me.CtrOpenReport1.MyObjData = Nothing
        Me.CtrOpenReport1.Name = "CtrOpenReport1"
        Me.CtrOpenReport1.ScreenLookupType = NorreNor.ctrOpenReport.LookupEnum.NONE
        Me.CtrOpenReport1.Size = New System.Drawing.Size(81, 24)
        Me.CtrOpenReport1.strButtonText = "طباعة"
        Me.CtrOpenReport1.strReportName = Nothing
        Me.CtrOpenReport1.TabIndex = 71
        Me.CtrOpenReport1.Visible = False
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.46784!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 79.53217!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 46.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 181.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.CtrLabel3, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.dtpFrm, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.CtrLabel2, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.dtpTo, 3, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(422, 7)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.67797!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(397, 30)
        Me.TableLayoutPanel2.TabIndex = 56
        '
        'CtrLabel3
        '
        Me.CtrLabel3.AutoSize = True
        Me.CtrLabel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrLabel3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtrLabel3.Location = New System.Drawing.Point(366, 0)
        Me.CtrLabel3.Name = "CtrLabel3"
        Me.CtrLabel3.Required = False
        Me.CtrLabel3.Size = New System.Drawing.Size(28, 30)
        Me.CtrLabel3.TabIndex = 12
        Me.CtrLabel3.Text = " من:"
        Me.CtrLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TTip.SetToolTip(Me.CtrLabel3, "تاريخ الاستحقاق")
        '
        'dtpFrm
        '
        Me.dtpFrm.BorderRadius = 1
        Me.dtpFrm.BorderThickness = 1
        Me.dtpFrm.CheckedState.Parent = Me.dtpFrm
        Me.dtpFrm.CustomFormat = "'----'"
        Me.dtpFrm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtpFrm.FillColor = System.Drawing.Color.White
        Me.dtpFrm.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.dtpFrm.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFrm.HoverState.Parent = Me.dtpFrm
        Me.dtpFrm.KeepYellowIfReadOnly = False
        Me.dtpFrm.Location = New System.Drawing.Point(231, 3)
        Me.dtpFrm.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.dtpFrm.MinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.dtpFrm.Name = "dtpFrm"
        Me.dtpFrm.RelatedToScreenOperation = True
        Me.dtpFrm.Required = False
        Me.dtpFrm.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.dtpFrm.ShadowDecoration.Parent = Me.dtpFrm
        Me.dtpFrm.ShowCheckBox = True
        Me.dtpFrm.Size = New System.Drawing.Size(129, 24)
        Me.dtpFrm.TabIndex = 11
        Me.TTip.SetToolTip(Me.dtpFrm, "تاريخ الاستحقاق")
        Me.dtpFrm.value = New Date(2011, 10, 7, 0, 0, 0, 0)
        Me.dtpFrm.value = New Date(2011, 10, 7, 0, 0, 0, 0)
        '
        'CtrLabel2
        '
        Me.CtrLabel2.AutoSize = True
        Me.CtrLabel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrLabel2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtrLabel2.Location = New System.Drawing.Point(185, 0)
        Me.CtrLabel2.Name = "CtrLabel2"
        Me.CtrLabel2.Required = False
        Me.CtrLabel2.Size = New System.Drawing.Size(40, 30)
        Me.CtrLabel2.TabIndex = 13
        Me.CtrLabel2.Text = " إلى:"
        Me.CtrLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpTo
        '
        Me.dtpTo.BorderRadius = 1
        Me.dtpTo.BorderThickness = 1
        Me.dtpTo.CheckedState.Parent = Me.dtpTo
        Me.dtpTo.CustomFormat = "'----'"
        Me.dtpTo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtpTo.FillColor = System.Drawing.Color.White
        Me.dtpTo.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.dtpTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTo.HoverState.Parent = Me.dtpTo
        Me.dtpTo.KeepYellowIfReadOnly = False
        Me.dtpTo.Location = New System.Drawing.Point(3, 3)
        Me.dtpTo.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.dtpTo.MinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.RelatedToScreenOperation = True
        Me.dtpTo.Required = False
        Me.dtpTo.ShadowDecoration.Parent = Me.dtpTo
        Me.dtpTo.ShowCheckBox = True
        Me.dtpTo.Size = New System.Drawing.Size(176, 24)
        Me.dtpTo.TabIndex = 10
        Me.TTip.SetToolTip(Me.dtpTo, "تاريخ الاستحقاق")
        Me.dtpTo.value = New Date(2011, 10, 7, 0, 0, 0, 0)
        Me.dtpTo.value = New Date(2011, 10, 7, 0, 0, 0, 0)
        '
        'ctrPartyName
        '
        Me.ctrPartyName.AllowSearch = False
        Me.ctrPartyName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ctrPartyName.BackColor = System.Drawing.SystemColors.Control
        Me.ctrPartyName.blnAddMode = False
        Me.ctrPartyName.blnAddressRequired = False
        Me.ctrPartyName.blnClickSearchInParticipantForm = False
        Me.ctrPartyName.blnNationalNoRequired = False
        Me.ctrPartyName.blnOpenManageUsersFormAsAdmin = False
        Me.ctrPartyName.blnOpenManageUsersWithAddEdit = True
        Me.ctrPartyName.blnRemoveOrganizationTabFromfrmParticipant = False
        Me.ctrPartyName.blnReplaceParticipantMode = False
        Me.ctrPartyName.dtmBirthDate = Nothing
        Me.ctrPartyName.dtmLastUpdateDate = Nothing
        Me.ctrPartyName.FullNameFieldIsRequired = False
        Me.ctrPartyName.intAddressCode = 0
        Me.ctrPartyName.intCityCode = Nothing
        Me.ctrPartyName.intCourtCodeForUserSearch = Nothing
        Me.ctrPartyName.intDocumentTypeCode = Nothing
        Me.ctrPartyName.intIsPerson = Nothing
        Me.ctrPartyName.intIsPrimary = Nothing
        Me.ctrPartyName.intJudgmentTypeAllowObjection = Nothing
        Me.ctrPartyName.intLoginId = 0
        Me.ctrPartyName.intNationCode = Nothing
        Me.ctrPartyName.intParticipantId = Nothing
        Me.ctrPartyName.intParticipantIdForParticipantForm = Nothing
        Me.ctrPartyName.intParticipantIsPerson = Nothing
        Me.ctrPartyName.intPrimaryParticipantId = Nothing
        Me.ctrPartyName.intRelatedCategory = Nothing
        Me.ctrPartyName.intRelatedCode = Nothing
        Me.ctrPartyName.intReplaceNationCode = Nothing
        Me.ctrPartyName.KeepYellowIfReadOnly = False
        Me.ctrPartyName.Location = New System.Drawing.Point(823, 11)
        Me.ctrPartyName.Lookup = NorreNor.ctrUsersLookup.LookupEnum.Participant
        Me.ctrPartyName.lstCustomPartyData = Nothing
        Me.ctrPartyName.lstCustomPaticipantData = Nothing
        Me.ctrPartyName.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrPartyName.Name = "ctrPartyName"
        Me.ctrPartyName.objCustomPaticipantData = Nothing
        Me.ctrPartyName.Required = False
        Me.ctrPartyName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ctrPartyName.ScreenParticipantType = Common.Globals.ParticipantType.MoneyRelatedTo
        Me.ctrPartyName.ShowRelatedParty = False
        Me.ctrPartyName.Size = New System.Drawing.Size(356, 28)
        Me.ctrPartyName.strAddress = Nothing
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
        Me.ctrPartyName.TabIndex = 1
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
        'frmSearchVoucher
        '
        Me.AccessibleDescription = "testdescrip"
        Me.AccessibleName = "TESTnAME"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(1248, 547)
        Me.Controls.Add(Me.Panel2)
        Me.intDEFPageSize = 5
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmSearchVoucher"
        Me.strSetScreenName = "بحث الفواتير - سندات القبض و الصرف"
        Me.Text = "بحث الفواتير - سندات القبض و الصرف"
        Me.Controls.SetChildIndex(Me.Guna2Panel1, 0)
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.pnlBody.ResumeLayout(False)
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlHeader.PerformLayout()
        CType(Me.cboPageSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBarAdv1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GPD_PrintExcel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GPB_PrintPDF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMybnt.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
