<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmClientReports
    Inherits BaseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmClientReports))
        Dim StateProperties1 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties2 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties3 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties4 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Me.CtrOpenReportSelectedHearing = New NorreNor.ctrOpenReport()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.grpHearing = New System.Windows.Forms.GroupBox()
        Me.CtrCounterHearing = New NorreNor.ctrRowCounter()
        Me.dgvHearing = New NorreNor.ctrDataGridView(Me.components)
        Me.dtmFromDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dtmTimeDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strHearingReason = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strHearingType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strUserName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grpCases = New System.Windows.Forms.GroupBox()
        Me.chkActive = New System.Windows.Forms.CheckBox()
        Me.dgvCases = New NorreNor.ctrDataGridView(Me.components)
        Me.chk = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.strCaseName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strCaseTypeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strCaseStatusName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dtmCaseDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strPlaintiffAttParty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CtrRowCounter1 = New NorreNor.ctrRowCounter()
        Me.grpClient = New System.Windows.Forms.GroupBox()
        Me.pnlMybnt = New System.Windows.Forms.Panel()
        Me.btnSearch = New Guna.UI.WinForms.GunaButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNoOfHearing = New NorreNor.ctrTextBox()
        Me.ctrPartyName = New NorreNor.ctrUsersLookup()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel2.SuspendLayout()
        Me.grpHearing.SuspendLayout()
        CType(Me.dgvHearing, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCases.SuspendLayout()
        CType(Me.dgvCases, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpClient.SuspendLayout()
        Me.pnlMybnt.SuspendLayout()
        Me.SuspendLayout()
        '
        'Guna2Panel1
        '
        Me.Guna2Panel1.ShadowDecoration.Parent = Me.Guna2Panel1
        Me.Guna2Panel1.Size = New System.Drawing.Size(841, 618)
        '
        'CtrOpenReportSelectedHearing
        '
        Me.CtrOpenReportSelectedHearing.intCourtType = Nothing
        Me.CtrOpenReportSelectedHearing.intLocation = Nothing
        Me.CtrOpenReportSelectedHearing.intRegBook = Nothing
        Me.CtrOpenReportSelectedHearing.Location = New System.Drawing.Point(37, 17)
        Me.CtrOpenReportSelectedHearing.lstBaseData = Nothing
        Me.CtrOpenReportSelectedHearing.lstBaseDataTwo = Nothing
        Me.CtrOpenReportSelectedHearing.lstBasicMoneyData = Nothing
        Me.CtrOpenReportSelectedHearing.lstCaseResultData = Nothing
        Me.CtrOpenReportSelectedHearing.lstClassData = Nothing
        Me.CtrOpenReportSelectedHearing.lstCompanyCommData = Nothing
        Me.CtrOpenReportSelectedHearing.lstCompanyContactData = Nothing
        Me.CtrOpenReportSelectedHearing.lstCompanyData = Nothing
        Me.CtrOpenReportSelectedHearing.lstCompanyMGTData = Nothing
        Me.CtrOpenReportSelectedHearing.lstCompanyShareData = Nothing
        Me.CtrOpenReportSelectedHearing.lstContractData = Nothing
        Me.CtrOpenReportSelectedHearing.lstContractMoneyData = Nothing
        Me.CtrOpenReportSelectedHearing.lstContractPartyData = Nothing
        Me.CtrOpenReportSelectedHearing.lstCustomBasicAndExpensData = Nothing
        Me.CtrOpenReportSelectedHearing.lstExpensMoneyData = Nothing
        Me.CtrOpenReportSelectedHearing.lstHearingData = Nothing
        Me.CtrOpenReportSelectedHearing.lstInvoicesData = Nothing
        Me.CtrOpenReportSelectedHearing.lstInvoicesDetailData = Nothing
        Me.CtrOpenReportSelectedHearing.lstMoneyData = Nothing
        Me.CtrOpenReportSelectedHearing.lstNoteData = Nothing
        Me.CtrOpenReportSelectedHearing.lstParticipantData = Nothing
        Me.CtrOpenReportSelectedHearing.lstPartyData = Nothing
        Me.CtrOpenReportSelectedHearing.lstRelatedData = Nothing
        Me.CtrOpenReportSelectedHearing.lstWarningData = Nothing
        Me.CtrOpenReportSelectedHearing.MajorFourmEnmType = Common.Globals.MajorFourmEnm.Client
        Me.CtrOpenReportSelectedHearing.Margin = New System.Windows.Forms.Padding(0)
        Me.CtrOpenReportSelectedHearing.MyObjData = Nothing
        Me.CtrOpenReportSelectedHearing.Name = "CtrOpenReportSelectedHearing"
        Me.CtrOpenReportSelectedHearing.ScreenLookupType = NorreNor.ctrOpenReport.LookupEnum.NONE
        Me.CtrOpenReportSelectedHearing.Size = New System.Drawing.Size(85, 32)
        Me.CtrOpenReportSelectedHearing.strButtonText = "طباعة"
        Me.CtrOpenReportSelectedHearing.strReportName = Nothing
        Me.CtrOpenReportSelectedHearing.TabIndex = 9
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.grpHearing)
        Me.Panel2.Controls.Add(Me.grpCases)
        Me.Panel2.Controls.Add(Me.grpClient)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 42)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(1)
        Me.Panel2.Size = New System.Drawing.Size(841, 618)
        Me.Panel2.TabIndex = 0
        '
        'grpHearing
        '
        Me.grpHearing.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpHearing.Controls.Add(Me.CtrCounterHearing)
        Me.grpHearing.Controls.Add(Me.dgvHearing)
        Me.grpHearing.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpHearing.Location = New System.Drawing.Point(1, 320)
        Me.grpHearing.Name = "grpHearing"
        Me.grpHearing.Size = New System.Drawing.Size(837, 295)
        Me.grpHearing.TabIndex = 12
        Me.grpHearing.TabStop = False
        Me.grpHearing.Tag = "شىه"
        Me.grpHearing.Text = "الجلسات و الاجراءات"
        '
        'CtrCounterHearing
        '
        Me.CtrCounterHearing.BackColor = System.Drawing.Color.White
        Me.CtrCounterHearing.CountableGrid = Nothing
        Me.CtrCounterHearing.Location = New System.Drawing.Point(594, 269)
        Me.CtrCounterHearing.Margin = New System.Windows.Forms.Padding(4)
        Me.CtrCounterHearing.Name = "CtrCounterHearing"
        Me.CtrCounterHearing.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CtrCounterHearing.Size = New System.Drawing.Size(221, 20)
        Me.CtrCounterHearing.strRowNumber = 0
        Me.CtrCounterHearing.strTotalRowNumber = "0"
        Me.CtrCounterHearing.TabIndex = 14
        '
        'dgvHearing
        '
        Me.dgvHearing.AllowCustomTheming = False
        Me.dgvHearing.AllowUserToAddRows = False
        Me.dgvHearing.AllowUserToDeleteRows = False
        Me.dgvHearing.AllowUserToResizeRows = False
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.Black
        Me.dgvHearing.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle16
        Me.dgvHearing.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvHearing.BackgroundColor = System.Drawing.Color.White
        Me.dgvHearing.blnGridHaveSelectedItem = False
        Me.dgvHearing.blnIsModle = False
        Me.dgvHearing.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvHearing.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dgvHearing.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.DodgerBlue
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Segoe UI Semibold", 11.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvHearing.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.dgvHearing.ColumnHeadersHeight = 40
        Me.dgvHearing.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dtmFromDate, Me.dtmTimeDate, Me.strHearingReason, Me.strHearingType, Me.strUserName})
        Me.dgvHearing.CurrentTheme.AlternatingRowsStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvHearing.CurrentTheme.AlternatingRowsStyle.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.dgvHearing.CurrentTheme.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Black
        Me.dgvHearing.CurrentTheme.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvHearing.CurrentTheme.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.dgvHearing.CurrentTheme.BackColor = System.Drawing.Color.White
        Me.dgvHearing.CurrentTheme.GridColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvHearing.CurrentTheme.HeaderStyle.BackColor = System.Drawing.Color.DodgerBlue
        Me.dgvHearing.CurrentTheme.HeaderStyle.Font = New System.Drawing.Font("Segoe UI Semibold", 11.75!, System.Drawing.FontStyle.Bold)
        Me.dgvHearing.CurrentTheme.HeaderStyle.ForeColor = System.Drawing.Color.White
        Me.dgvHearing.CurrentTheme.Name = Nothing
        Me.dgvHearing.CurrentTheme.RowsStyle.BackColor = System.Drawing.Color.White
        Me.dgvHearing.CurrentTheme.RowsStyle.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.dgvHearing.CurrentTheme.RowsStyle.ForeColor = System.Drawing.Color.Black
        Me.dgvHearing.CurrentTheme.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvHearing.CurrentTheme.RowsStyle.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvHearing.DefaultCellStyle = DataGridViewCellStyle18
        Me.dgvHearing.EnableHeadersVisualStyles = False
        Me.dgvHearing.GridColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvHearing.HeaderBackColor = System.Drawing.Color.DodgerBlue
        Me.dgvHearing.HeaderBgColor = System.Drawing.Color.Empty
        Me.dgvHearing.HeaderForeColor = System.Drawing.Color.White
        Me.dgvHearing.intCourtId = Nothing
        Me.dgvHearing.Location = New System.Drawing.Point(3, 22)
        Me.dgvHearing.MultiSelect = False
        Me.dgvHearing.Name = "dgvHearing"
        Me.dgvHearing.objParentForm = Nothing
        Me.dgvHearing.objScreenParam = Nothing
        Me.dgvHearing.objScreenTypeEnum = Common.Globals.ScreenTypeEnum.AllitemsGridScreen
        Me.dgvHearing.ReadOnly = True
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.Color.IndianRed
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvHearing.RowHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.dgvHearing.RowHeadersVisible = False
        Me.dgvHearing.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvHearing.RowTemplate.Height = 40
        Me.dgvHearing.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvHearing.Size = New System.Drawing.Size(823, 241)
        Me.dgvHearing.strLogicalName = Nothing
        Me.dgvHearing.TabIndex = 1
        Me.dgvHearing.Theme = Bunifu.UI.WinForms.BunifuDataGridView.PresetThemes.Light
        '
        'dtmFromDate
        '
        Me.dtmFromDate.DataPropertyName = "dtmFromDate"
        Me.dtmFromDate.HeaderText = "التاريخ"
        Me.dtmFromDate.MinimumWidth = 50
        Me.dtmFromDate.Name = "dtmFromDate"
        Me.dtmFromDate.ReadOnly = True
        Me.dtmFromDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'dtmTimeDate
        '
        Me.dtmTimeDate.DataPropertyName = "dtmTimeDate"
        DataGridViewCellStyle1.Format = "HH:mm"
        Me.dtmTimeDate.DefaultCellStyle = DataGridViewCellStyle1
        Me.dtmTimeDate.HeaderText = "الوقت"
        Me.dtmTimeDate.MinimumWidth = 40
        Me.dtmTimeDate.Name = "dtmTimeDate"
        Me.dtmTimeDate.ReadOnly = True
        Me.dtmTimeDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'strHearingReason
        '
        Me.strHearingReason.DataPropertyName = "strHearingReason"
        Me.strHearingReason.FillWeight = 200.0!
        Me.strHearingReason.HeaderText = "السبب"
        Me.strHearingReason.MinimumWidth = 100
        Me.strHearingReason.Name = "strHearingReason"
        Me.strHearingReason.ReadOnly = True
        Me.strHearingReason.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'strHearingType
        '
        Me.strHearingType.DataPropertyName = "strHearingType"
        Me.strHearingType.HeaderText = "النوع"
        Me.strHearingType.Name = "strHearingType"
        Me.strHearingType.ReadOnly = True
        '
        'strUserName
        '
        Me.strUserName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.strUserName.DataPropertyName = "strUserName"
        Me.strUserName.HeaderText = "الحضور"
        Me.strUserName.MinimumWidth = 75
        Me.strUserName.Name = "strUserName"
        Me.strUserName.ReadOnly = True
        Me.strUserName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'grpCases
        '
        Me.grpCases.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpCases.Controls.Add(Me.chkActive)
        Me.grpCases.Controls.Add(Me.dgvCases)
        Me.grpCases.Controls.Add(Me.CtrRowCounter1)
        Me.grpCases.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCases.Location = New System.Drawing.Point(1, 62)
        Me.grpCases.Name = "grpCases"
        Me.grpCases.Size = New System.Drawing.Size(837, 553)
        Me.grpCases.TabIndex = 4
        Me.grpCases.TabStop = False
        Me.grpCases.Text = "القضايا "
        '
        'chkActive
        '
        Me.chkActive.AutoSize = True
        Me.chkActive.Location = New System.Drawing.Point(730, 18)
        Me.chkActive.Name = "chkActive"
        Me.chkActive.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkActive.Size = New System.Drawing.Size(92, 20)
        Me.chkActive.TabIndex = 23
        Me.chkActive.Text = "اختيار الكل"
        Me.chkActive.UseVisualStyleBackColor = True
        '
        'dgvCases
        '
        Me.dgvCases.AllowCustomTheming = False
        Me.dgvCases.AllowUserToAddRows = False
        Me.dgvCases.AllowUserToDeleteRows = False
        Me.dgvCases.AllowUserToResizeRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        Me.dgvCases.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvCases.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvCases.BackgroundColor = System.Drawing.Color.White
        Me.dgvCases.blnGridHaveSelectedItem = False
        Me.dgvCases.blnIsModle = False
        Me.dgvCases.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvCases.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dgvCases.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.DodgerBlue
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI Semibold", 11.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCases.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvCases.ColumnHeadersHeight = 40
        Me.dgvCases.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.chk, Me.strCaseName, Me.strCaseTypeName, Me.strCaseStatusName, Me.dtmCaseDate, Me.strPlaintiffAttParty})
        Me.dgvCases.CurrentTheme.AlternatingRowsStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvCases.CurrentTheme.AlternatingRowsStyle.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.dgvCases.CurrentTheme.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Black
        Me.dgvCases.CurrentTheme.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvCases.CurrentTheme.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.dgvCases.CurrentTheme.BackColor = System.Drawing.Color.White
        Me.dgvCases.CurrentTheme.GridColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvCases.CurrentTheme.HeaderStyle.BackColor = System.Drawing.Color.DodgerBlue
        Me.dgvCases.CurrentTheme.HeaderStyle.Font = New System.Drawing.Font("Segoe UI Semibold", 11.75!, System.Drawing.FontStyle.Bold)
        Me.dgvCases.CurrentTheme.HeaderStyle.ForeColor = System.Drawing.Color.White
        Me.dgvCases.CurrentTheme.Name = Nothing
        Me.dgvCases.CurrentTheme.RowsStyle.BackColor = System.Drawing.Color.White
        Me.dgvCases.CurrentTheme.RowsStyle.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.dgvCases.CurrentTheme.RowsStyle.ForeColor = System.Drawing.Color.Black
        Me.dgvCases.CurrentTheme.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvCases.CurrentTheme.RowsStyle.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCases.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgvCases.EnableHeadersVisualStyles = False
        Me.dgvCases.GridColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvCases.HeaderBackColor = System.Drawing.Color.DodgerBlue
        Me.dgvCases.HeaderBgColor = System.Drawing.Color.Empty
        Me.dgvCases.HeaderForeColor = System.Drawing.Color.White
        Me.dgvCases.intCourtId = Nothing
        Me.dgvCases.Location = New System.Drawing.Point(6, 40)
        Me.dgvCases.MultiSelect = False
        Me.dgvCases.Name = "dgvCases"
        Me.dgvCases.objParentForm = Nothing
        Me.dgvCases.objScreenParam = Nothing
        Me.dgvCases.objScreenTypeEnum = Common.Globals.ScreenTypeEnum.AllitemsGridScreen
        Me.dgvCases.ReadOnly = True
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.IndianRed
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCases.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dgvCases.RowHeadersVisible = False
        Me.dgvCases.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvCases.RowTemplate.Height = 40
        Me.dgvCases.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCases.Size = New System.Drawing.Size(820, 178)
        Me.dgvCases.strLogicalName = Nothing
        Me.dgvCases.TabIndex = 2
        Me.dgvCases.Theme = Bunifu.UI.WinForms.BunifuDataGridView.PresetThemes.Light
        '
        'chk
        '
        Me.chk.DataPropertyName = "intSelectedRow"
        Me.chk.FalseValue = "False"
        Me.chk.FillWeight = 25.0!
        Me.chk.HeaderText = "#"
        Me.chk.Name = "chk"
        Me.chk.ReadOnly = True
        Me.chk.TrueValue = "True"
        '
        'strCaseName
        '
        Me.strCaseName.DataPropertyName = "strCaseName"
        Me.strCaseName.HeaderText = "القضية"
        Me.strCaseName.Name = "strCaseName"
        Me.strCaseName.ReadOnly = True
        Me.strCaseName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'strCaseTypeName
        '
        Me.strCaseTypeName.DataPropertyName = "strCaseTypeName"
        Me.strCaseTypeName.HeaderText = "نوع القضية"
        Me.strCaseTypeName.Name = "strCaseTypeName"
        Me.strCaseTypeName.ReadOnly = True
        Me.strCaseTypeName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'strCaseStatusName
        '
        Me.strCaseStatusName.DataPropertyName = "strCaseStatusName"
        Me.strCaseStatusName.HeaderText = "حالة القضية"
        Me.strCaseStatusName.Name = "strCaseStatusName"
        Me.strCaseStatusName.ReadOnly = True
        Me.strCaseStatusName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'dtmCaseDate
        '
        Me.dtmCaseDate.DataPropertyName = "dtmCaseDate"
        Me.dtmCaseDate.HeaderText = "تاريخ القضية"
        Me.dtmCaseDate.Name = "dtmCaseDate"
        Me.dtmCaseDate.ReadOnly = True
        '
        'strPlaintiffAttParty
        '
        Me.strPlaintiffAttParty.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.strPlaintiffAttParty.DataPropertyName = "strPlaintiffAttParty"
        Me.strPlaintiffAttParty.HeaderText = "الخصم"
        Me.strPlaintiffAttParty.Name = "strPlaintiffAttParty"
        Me.strPlaintiffAttParty.ReadOnly = True
        '
        'CtrRowCounter1
        '
        Me.CtrRowCounter1.BackColor = System.Drawing.Color.White
        Me.CtrRowCounter1.CountableGrid = Nothing
        Me.CtrRowCounter1.Location = New System.Drawing.Point(699, 224)
        Me.CtrRowCounter1.Name = "CtrRowCounter1"
        Me.CtrRowCounter1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CtrRowCounter1.Size = New System.Drawing.Size(127, 16)
        Me.CtrRowCounter1.strRowNumber = 0
        Me.CtrRowCounter1.strTotalRowNumber = "0"
        Me.CtrRowCounter1.TabIndex = 22
        '
        'grpClient
        '
        Me.grpClient.Controls.Add(Me.pnlMybnt)
        Me.grpClient.Controls.Add(Me.CtrOpenReportSelectedHearing)
        Me.grpClient.Controls.Add(Me.Label1)
        Me.grpClient.Controls.Add(Me.txtNoOfHearing)
        Me.grpClient.Controls.Add(Me.ctrPartyName)
        Me.grpClient.Controls.Add(Me.Label4)
        Me.grpClient.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpClient.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpClient.Location = New System.Drawing.Point(1, 1)
        Me.grpClient.Name = "grpClient"
        Me.grpClient.Size = New System.Drawing.Size(837, 61)
        Me.grpClient.TabIndex = 3
        Me.grpClient.TabStop = False
        Me.grpClient.Text = "الموكل"
        '
        'pnlMybnt
        '
        Me.pnlMybnt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlMybnt.BackColor = System.Drawing.Color.White
        Me.pnlMybnt.Controls.Add(Me.btnSearch)
        Me.pnlMybnt.Location = New System.Drawing.Point(138, 17)
        Me.pnlMybnt.Name = "pnlMybnt"
        Me.pnlMybnt.Size = New System.Drawing.Size(85, 33)
        Me.pnlMybnt.TabIndex = 72
        '
        'btnSearch
        '
        Me.btnSearch.Animated = True
        Me.btnSearch.AnimationHoverSpeed = 0.07!
        Me.btnSearch.AnimationSpeed = 0.03!
        Me.btnSearch.BackColor = System.Drawing.Color.Transparent
        Me.btnSearch.BaseColor = System.Drawing.Color.White
        Me.btnSearch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.btnSearch.BorderSize = 1
        Me.btnSearch.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSearch.FocusedColor = System.Drawing.Color.Empty
        Me.btnSearch.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.ImageSize = New System.Drawing.Size(20, 20)
        Me.btnSearch.Location = New System.Drawing.Point(0, 0)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.OnHoverBaseColor = System.Drawing.Color.White
        Me.btnSearch.OnHoverBorderColor = System.Drawing.Color.DarkGoldenrod
        Me.btnSearch.OnHoverForeColor = System.Drawing.Color.DarkGoldenrod
        Me.btnSearch.OnHoverImage = Nothing
        Me.btnSearch.OnPressedColor = System.Drawing.Color.Black
        Me.btnSearch.Radius = 2
        Me.btnSearch.Size = New System.Drawing.Size(85, 33)
        Me.btnSearch.TabIndex = 72
        Me.btnSearch.Text = "بحث"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(221, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 16)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "جلسة\إجراء"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNoOfHearing
        '
        Me.txtNoOfHearing.AcceptsReturn = False
        Me.txtNoOfHearing.AcceptsTab = True
        Me.txtNoOfHearing.AnimationSpeed = 200
        Me.txtNoOfHearing.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtNoOfHearing.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtNoOfHearing.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.txtNoOfHearing.BackgroundImage = CType(resources.GetObject("txtNoOfHearing.BackgroundImage"), System.Drawing.Image)
        Me.txtNoOfHearing.blnApplyLanguageOnFocus = True
        Me.txtNoOfHearing.blnInputParmeter = False
        Me.txtNoOfHearing.blnSkipEnter = False
        Me.txtNoOfHearing.blnUseArabicLanguage = True
        Me.txtNoOfHearing.BorderColorActive = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.txtNoOfHearing.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtNoOfHearing.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNoOfHearing.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtNoOfHearing.BorderRadius = 2
        Me.txtNoOfHearing.BorderThickness = 1
        Me.txtNoOfHearing.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtNoOfHearing.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNoOfHearing.dblRangeEnd = Nothing
        Me.txtNoOfHearing.dblRangeStart = Nothing
        Me.txtNoOfHearing.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtNoOfHearing.DefaultText = ""
        Me.txtNoOfHearing.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtNoOfHearing.FillColor = System.Drawing.Color.White
        Me.txtNoOfHearing.ForeColor = System.Drawing.Color.Black
        Me.txtNoOfHearing.HideSelection = True
        Me.txtNoOfHearing.IconLeft = Nothing
        Me.txtNoOfHearing.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNoOfHearing.IconPadding = 10
        Me.txtNoOfHearing.IconRight = Nothing
        Me.txtNoOfHearing.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNoOfHearing.Lines = New String(-1) {}
        Me.txtNoOfHearing.Location = New System.Drawing.Point(308, 22)
        Me.txtNoOfHearing.MaxLength = 32767
        Me.txtNoOfHearing.MinimumSize = New System.Drawing.Size(0, 25)
        Me.txtNoOfHearing.Modified = False
        Me.txtNoOfHearing.Multiline = False
        Me.txtNoOfHearing.Name = "txtNoOfHearing"
        StateProperties1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        StateProperties1.FillColor = System.Drawing.Color.Empty
        StateProperties1.ForeColor = System.Drawing.Color.Empty
        StateProperties1.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtNoOfHearing.OnActiveState = StateProperties1
        StateProperties2.BorderColor = System.Drawing.Color.Empty
        StateProperties2.FillColor = System.Drawing.Color.White
        StateProperties2.ForeColor = System.Drawing.Color.Empty
        StateProperties2.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtNoOfHearing.OnDisabledState = StateProperties2
        StateProperties3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties3.FillColor = System.Drawing.Color.Empty
        StateProperties3.ForeColor = System.Drawing.Color.Empty
        StateProperties3.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtNoOfHearing.OnHoverState = StateProperties3
        StateProperties4.BorderColor = System.Drawing.Color.Silver
        StateProperties4.FillColor = System.Drawing.Color.White
        StateProperties4.ForeColor = System.Drawing.Color.Black
        StateProperties4.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtNoOfHearing.OnIdleState = StateProperties4
        Me.txtNoOfHearing.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtNoOfHearing.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtNoOfHearing.PlaceholderText = "عدد"
        Me.txtNoOfHearing.ReadOnly = False
        Me.txtNoOfHearing.Required = True
        Me.txtNoOfHearing.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtNoOfHearing.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtNoOfHearing.SelectedText = ""
        Me.txtNoOfHearing.SelectionLength = 0
        Me.txtNoOfHearing.SelectionStart = 0
        Me.txtNoOfHearing.ShortcutsEnabled = True
        Me.txtNoOfHearing.Size = New System.Drawing.Size(49, 29)
        Me.txtNoOfHearing.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtNoOfHearing.TabIndex = 11
        Me.txtNoOfHearing.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtNoOfHearing.TextMarginBottom = 0
        Me.txtNoOfHearing.TextMarginLeft = 5
        Me.txtNoOfHearing.TextMarginTop = 0
        Me.txtNoOfHearing.TextPlaceholder = "عدد"
        Me.txtNoOfHearing.UseSystemPasswordChar = False
        Me.txtNoOfHearing.WordWrap = True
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
        Me.ctrPartyName.dtmBirthDate = Nothing
        Me.ctrPartyName.dtmLastUpdateDate = Nothing
        Me.ctrPartyName.FullNameFieldIsRequired = False
        Me.ctrPartyName.intAddressCode = CType(0, Long)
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
        Me.ctrPartyName.intReplaceNationCode = Nothing
        Me.ctrPartyName.KeepYellowIfReadOnly = False
        Me.ctrPartyName.Location = New System.Drawing.Point(453, 18)
        Me.ctrPartyName.Lookup = NorreNor.ctrUsersLookup.LookupEnum.Participant
        Me.ctrPartyName.lstCustomPartyData = Nothing
        Me.ctrPartyName.lstCustomPaticipantData = Nothing
        Me.ctrPartyName.Margin = New System.Windows.Forms.Padding(2)
        Me.ctrPartyName.Name = "ctrPartyName"
        Me.ctrPartyName.objCustomPaticipantData = Nothing
        Me.ctrPartyName.Required = False
        Me.ctrPartyName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ctrPartyName.ScreenParticipantType = Common.Globals.ParticipantType.SingleLookup
        Me.ctrPartyName.Size = New System.Drawing.Size(365, 37)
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
        Me.ctrPartyName.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(363, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 16)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "إحضار  أخر"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'frmClientReports
        '
        Me.AccessibleDescription = "testdescrip"
        Me.AccessibleName = "TESTnAME"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(841, 660)
        Me.Controls.Add(Me.Panel2)
        Me.intDEFPageSize = 5
        Me.KeyPreview = True
        Me.Name = "frmClientReports"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.strSetScreenName = "تقرير الجلسات و الاجراءات للموكل"
        Me.Text = "تقرير الجلسات و الاجراءات للموكل"
        Me.Controls.SetChildIndex(Me.Guna2Panel1, 0)
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        Me.Panel2.ResumeLayout(False)
        Me.grpHearing.ResumeLayout(False)
        CType(Me.dgvHearing, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCases.ResumeLayout(False)
        Me.grpCases.PerformLayout()
        CType(Me.dgvCases, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpClient.ResumeLayout(False)
        Me.grpClient.PerformLayout()
        Me.pnlMybnt.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TTip As System.Windows.Forms.ToolTip
    Friend WithEvents grpClient As System.Windows.Forms.GroupBox
    Friend WithEvents ctrPartyName As NorreNor.ctrUsersLookup
    Friend WithEvents grpCases As System.Windows.Forms.GroupBox
    Friend WithEvents dgvCases As NorreNor.ctrDataGridView
    Friend WithEvents grpHearing As System.Windows.Forms.GroupBox
    Friend WithEvents dgvHearing As NorreNor.ctrDataGridView
    Friend WithEvents CtrOpenReportSelectedHearing As NorreNor.ctrOpenReport
    Friend WithEvents CtrCounterHearing As NorreNor.ctrRowCounter
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtNoOfHearing As NorreNor.ctrTextBox
    Friend WithEvents CtrRowCounter1 As NorreNor.ctrRowCounter
    Friend WithEvents dtmFromDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtmTimeDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents strHearingReason As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents strHearingType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents strUserName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chk As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents strCaseName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents strCaseTypeName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents strCaseStatusName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtmCaseDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents strPlaintiffAttParty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkActive As System.Windows.Forms.CheckBox
    Friend WithEvents pnlMybnt As System.Windows.Forms.Panel
    Friend WithEvents btnSearch As Guna.UI.WinForms.GunaButton
End Class
