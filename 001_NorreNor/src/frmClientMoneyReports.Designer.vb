<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmClientMoneyReports
    Inherits NorreNor.BaseForm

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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CtrOpenReportSelectedHearing = New NorreNor.ctrOpenReport()
        Me.CtrOpenReportMoney = New NorreNor.ctrOpenReport()
        Me.CtrExitHelp1 = New NorreNor.CtrExitHelp()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.CtrCounterHearing = New NorreNor.ctrRowCounter()
        Me.grpHearing = New System.Windows.Forms.GroupBox()
        Me.dgvHearing = New NorreNor.ctrDataGridView(Me.components)
        Me.dtmFromDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dtmTimeDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strHearingReason = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strUserName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grpCases = New System.Windows.Forms.GroupBox()
        Me.chkActive = New VIBlend.WinForms.Controls.vCheckBox()
        Me.dgvCases = New NorreNor.ctrDataGridView(Me.components)
        Me.chk = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.strCaseName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strCaseTypeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strCaseStatusName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dtmCaseDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CtrRowCounter1 = New NorreNor.ctrRowCounter()
        Me.grpClient = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtNoOfHearing = New NorreNor.ctrTextBox()
        Me.btnSearch = New VIBlend.WinForms.Controls.vButton()
        Me.ctrPartyName = New NorreNor.ctrUsersLookup()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.grpHearing.SuspendLayout()
        CType(Me.dgvHearing, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCases.SuspendLayout()
        CType(Me.dgvCases, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpClient.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(186, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.CtrOpenReportSelectedHearing)
        Me.Panel1.Controls.Add(Me.CtrOpenReportMoney)
        Me.Panel1.Controls.Add(Me.CtrExitHelp1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 568)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(1)
        Me.Panel1.Size = New System.Drawing.Size(644, 32)
        Me.Panel1.TabIndex = 1
        '
        'CtrOpenReportSelectedHearing
        '
        Me.CtrOpenReportSelectedHearing.intCourtType = Nothing
        Me.CtrOpenReportSelectedHearing.intLocation = Nothing
        Me.CtrOpenReportSelectedHearing.intRegBook = Nothing
        Me.CtrOpenReportSelectedHearing.Location = New System.Drawing.Point(469, 2)
        Me.CtrOpenReportSelectedHearing.lstBaseData = Nothing
        Me.CtrOpenReportSelectedHearing.lstBaseDataTwo = Nothing
        Me.CtrOpenReportSelectedHearing.lstBasicMoneyData = Nothing
        Me.CtrOpenReportSelectedHearing.lstCaseResultData = Nothing
        Me.CtrOpenReportSelectedHearing.lstClassData = Nothing
        Me.CtrOpenReportSelectedHearing.lstContractData = Nothing
        Me.CtrOpenReportSelectedHearing.lstContractMoneyData = Nothing
        Me.CtrOpenReportSelectedHearing.lstContractPartyData = Nothing
        Me.CtrOpenReportSelectedHearing.lstCustomBasicAndExpensData = Nothing
        Me.CtrOpenReportSelectedHearing.lstExpensMoneyData = Nothing
        Me.CtrOpenReportSelectedHearing.lstHearingData = Nothing
        Me.CtrOpenReportSelectedHearing.lstNoteData = Nothing
        Me.CtrOpenReportSelectedHearing.lstParticipantData = Nothing
        Me.CtrOpenReportSelectedHearing.lstPartyData = Nothing
        Me.CtrOpenReportSelectedHearing.lstRelatedData = Nothing
        Me.CtrOpenReportSelectedHearing.lstWarningData = Nothing
        Me.CtrOpenReportSelectedHearing.Margin = New System.Windows.Forms.Padding(0)
        Me.CtrOpenReportSelectedHearing.MyObjData = Nothing
        Me.CtrOpenReportSelectedHearing.Name = "CtrOpenReportSelectedHearing"
        Me.CtrOpenReportSelectedHearing.ScreenLookupType = NorreNor.ctrOpenReport.LookupEnum.NONE
        Me.CtrOpenReportSelectedHearing.Size = New System.Drawing.Size(165, 26)
        Me.CtrOpenReportSelectedHearing.strButtonText = "طباعة القضية المختارة و جلساتها"
        Me.CtrOpenReportSelectedHearing.strReportName = Nothing
        Me.CtrOpenReportSelectedHearing.TabIndex = 9
        '
        'CtrOpenReportMoney
        '
        Me.CtrOpenReportMoney.Location = New System.Drawing.Point(300, 2)
        Me.CtrOpenReportMoney.Margin = New System.Windows.Forms.Padding(0)
        Me.CtrOpenReportMoney.Name = "CtrOpenReportMoney"
        Me.CtrOpenReportMoney.Size = New System.Drawing.Size(165, 26)
        Me.CtrOpenReportMoney.strButtonText = "طباعة فواتير الموكل"
        Me.CtrOpenReportMoney.TabIndex = 10
        '
        'CtrExitHelp1
        '
        Me.CtrExitHelp1.BackColor = System.Drawing.Color.Transparent
        Me.CtrExitHelp1.btnHelpVisible = True
        Me.CtrExitHelp1.Location = New System.Drawing.Point(1, 0)
        Me.CtrExitHelp1.Name = "CtrExitHelp1"
        Me.CtrExitHelp1.Size = New System.Drawing.Size(64, 30)
        Me.CtrExitHelp1.strScreenHelpUrl = Nothing
        Me.CtrExitHelp1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.CtrCounterHearing)
        Me.Panel2.Controls.Add(Me.grpHearing)
        Me.Panel2.Controls.Add(Me.grpCases)
        Me.Panel2.Controls.Add(Me.grpClient)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 35)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(1)
        Me.Panel2.Size = New System.Drawing.Size(644, 533)
        Me.Panel2.TabIndex = 0
        '
        'CtrCounterHearing
        '
        Me.CtrCounterHearing.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.CtrCounterHearing.CountableGrid = Nothing
        Me.CtrCounterHearing.Location = New System.Drawing.Point(488, 511)
        Me.CtrCounterHearing.Name = "CtrCounterHearing"
        Me.CtrCounterHearing.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CtrCounterHearing.Size = New System.Drawing.Size(141, 21)
        Me.CtrCounterHearing.strRowNumber = 0
        Me.CtrCounterHearing.strTotalRowNumber = "0"
        Me.CtrCounterHearing.TabIndex = 14
        '
        'grpHearing
        '
        Me.grpHearing.Controls.Add(Me.dgvHearing)
        Me.grpHearing.Location = New System.Drawing.Point(12, 295)
        Me.grpHearing.Name = "grpHearing"
        Me.grpHearing.Size = New System.Drawing.Size(617, 215)
        Me.grpHearing.TabIndex = 12
        Me.grpHearing.TabStop = False
        Me.grpHearing.Text = "الجلسات"
        '
        'dgvHearing
        '
        Me.dgvHearing.AllowUserToAddRows = False
        Me.dgvHearing.AllowUserToDeleteRows = False
        Me.dgvHearing.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.dgvHearing.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvHearing.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.dgvHearing.blnGridHaveSelectedItem = False
        Me.dgvHearing.blnIsModle = False
        Me.dgvHearing.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvHearing.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvHearing.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvHearing.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dtmFromDate, Me.dtmTimeDate, Me.strHearingReason, Me.strUserName})
        Me.dgvHearing.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvHearing.EnableHeadersVisualStyles = False
        Me.dgvHearing.intCourtId = Nothing
        Me.dgvHearing.Location = New System.Drawing.Point(3, 16)
        Me.dgvHearing.MultiSelect = False
        Me.dgvHearing.Name = "dgvHearing"
        Me.dgvHearing.objParentForm = Nothing
        Me.dgvHearing.objScreenParam = Nothing
        Me.dgvHearing.objScreenTypeEnum = Common.Globals.ScreenTypeEnum.Filing
        Me.dgvHearing.ReadOnly = True
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.IndianRed
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvHearing.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvHearing.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvHearing.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvHearing.Size = New System.Drawing.Size(611, 196)
        Me.dgvHearing.strLogicalName = Nothing
        Me.dgvHearing.TabIndex = 1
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
        DataGridViewCellStyle8.Format = "HH:mm"
        Me.dtmTimeDate.DefaultCellStyle = DataGridViewCellStyle8
        Me.dtmTimeDate.HeaderText = "الوقت"
        Me.dtmTimeDate.MinimumWidth = 40
        Me.dtmTimeDate.Name = "dtmTimeDate"
        Me.dtmTimeDate.ReadOnly = True
        Me.dtmTimeDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.dtmTimeDate.Width = 65
        '
        'strHearingReason
        '
        Me.strHearingReason.DataPropertyName = "strHearingReason"
        Me.strHearingReason.FillWeight = 200.0!
        Me.strHearingReason.HeaderText = "سبب الجلسة"
        Me.strHearingReason.MinimumWidth = 100
        Me.strHearingReason.Name = "strHearingReason"
        Me.strHearingReason.ReadOnly = True
        Me.strHearingReason.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.strHearingReason.Width = 250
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
        Me.grpCases.Controls.Add(Me.chkActive)
        Me.grpCases.Controls.Add(Me.dgvCases)
        Me.grpCases.Controls.Add(Me.CtrRowCounter1)
        Me.grpCases.Location = New System.Drawing.Point(16, 76)
        Me.grpCases.Name = "grpCases"
        Me.grpCases.Size = New System.Drawing.Size(612, 214)
        Me.grpCases.TabIndex = 4
        Me.grpCases.TabStop = False
        Me.grpCases.Text = "القضايا "
        '
        'chkActive
        '
        Me.chkActive.BackColor = System.Drawing.Color.Transparent
        Me.chkActive.Location = New System.Drawing.Point(522, 15)
        Me.chkActive.Name = "chkActive"
        Me.chkActive.Size = New System.Drawing.Size(81, 19)
        Me.chkActive.TabIndex = 21
        Me.chkActive.TabStop = False
        Me.chkActive.Tag = ""
        Me.chkActive.Text = "اختيار الكل"
        Me.TTip.SetToolTip(Me.chkActive, "أنقر خانة الاختيار لتفعيل او عدم تفعيل الموقع في شاشات النظام المختلفة")
        Me.chkActive.UseVisualStyleBackColor = False
        Me.chkActive.VIBlendTheme = VIBlend.Utilities.VIBLEND_THEME.ONENOTETABS
        '
        'dgvCases
        '
        Me.dgvCases.AllowUserToAddRows = False
        Me.dgvCases.AllowUserToDeleteRows = False
        Me.dgvCases.AllowUserToResizeRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.dgvCases.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvCases.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.dgvCases.blnGridHaveSelectedItem = False
        Me.dgvCases.blnIsModle = False
        Me.dgvCases.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCases.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvCases.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvCases.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.chk, Me.strCaseName, Me.strCaseTypeName, Me.strCaseStatusName, Me.dtmCaseDate})
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCases.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgvCases.EnableHeadersVisualStyles = False
        Me.dgvCases.intCourtId = Nothing
        Me.dgvCases.Location = New System.Drawing.Point(3, 39)
        Me.dgvCases.MultiSelect = False
        Me.dgvCases.Name = "dgvCases"
        Me.dgvCases.objParentForm = Nothing
        Me.dgvCases.objScreenParam = Nothing
        Me.dgvCases.objScreenTypeEnum = Common.Globals.ScreenTypeEnum.Filing
        Me.dgvCases.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.IndianRed
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCases.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvCases.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvCases.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCases.Size = New System.Drawing.Size(606, 166)
        Me.dgvCases.strLogicalName = Nothing
        Me.dgvCases.TabIndex = 2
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
        Me.chk.Width = 25
        '
        'strCaseName
        '
        Me.strCaseName.DataPropertyName = "strCaseName"
        Me.strCaseName.HeaderText = "القضية"
        Me.strCaseName.Name = "strCaseName"
        Me.strCaseName.ReadOnly = True
        Me.strCaseName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.strCaseName.Width = 225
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
        Me.dtmCaseDate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dtmCaseDate.DataPropertyName = "dtmCaseDate"
        Me.dtmCaseDate.HeaderText = "تاريخ القضية"
        Me.dtmCaseDate.Name = "dtmCaseDate"
        Me.dtmCaseDate.ReadOnly = True
        '
        'CtrRowCounter1
        '
        Me.CtrRowCounter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.CtrRowCounter1.CountableGrid = Nothing
        Me.CtrRowCounter1.Location = New System.Drawing.Point(7, 14)
        Me.CtrRowCounter1.Name = "CtrRowCounter1"
        Me.CtrRowCounter1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CtrRowCounter1.Size = New System.Drawing.Size(124, 21)
        Me.CtrRowCounter1.strRowNumber = 0
        Me.CtrRowCounter1.strTotalRowNumber = "0"
        Me.CtrRowCounter1.TabIndex = 22
        '
        'grpClient
        '
        Me.grpClient.Controls.Add(Me.Label4)
        Me.grpClient.Controls.Add(Me.txtNoOfHearing)
        Me.grpClient.Controls.Add(Me.btnSearch)
        Me.grpClient.Controls.Add(Me.ctrPartyName)
        Me.grpClient.Location = New System.Drawing.Point(24, 4)
        Me.grpClient.Name = "grpClient"
        Me.grpClient.Size = New System.Drawing.Size(601, 72)
        Me.grpClient.TabIndex = 3
        Me.grpClient.TabStop = False
        Me.grpClient.Text = "الموكل"
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(487, 49)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(109, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "عدد الجلسات لا يتجاوز:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNoOfHearing
        '
        Me.txtNoOfHearing.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.txtNoOfHearing.blnApplyLanguageOnFocus = True
        Me.txtNoOfHearing.blnInputParmeter = False
        Me.txtNoOfHearing.blnSkipEnter = False
        Me.txtNoOfHearing.blnUseArabicLanguage = True
        Me.txtNoOfHearing.dblRangeEnd = Nothing
        Me.txtNoOfHearing.dblRangeStart = Nothing
        Me.txtNoOfHearing.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtNoOfHearing.Location = New System.Drawing.Point(415, 46)
        Me.txtNoOfHearing.MaxLength = 9
        Me.txtNoOfHearing.Name = "txtNoOfHearing"
        Me.txtNoOfHearing.Required = True
        Me.txtNoOfHearing.Size = New System.Drawing.Size(72, 20)
        Me.txtNoOfHearing.TabIndex = 11
        '
        'btnSearch
        '
        Me.btnSearch.AllowAnimations = True
        Me.btnSearch.BackColor = System.Drawing.Color.Transparent
        Me.btnSearch.Location = New System.Drawing.Point(162, 21)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.RoundedCornersMask = CType(15, Byte)
        Me.btnSearch.Size = New System.Drawing.Size(61, 24)
        Me.btnSearch.TabIndex = 10
        Me.btnSearch.Text = "بحث"
        Me.btnSearch.UseVisualStyleBackColor = False
        Me.btnSearch.VIBlendTheme = VIBlend.Utilities.VIBLEND_THEME.ONENOTETABS
        '
        'ctrPartyName
        '
        Me.ctrPartyName.AllowSearch = False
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
        Me.ctrPartyName.Location = New System.Drawing.Point(230, 19)
        Me.ctrPartyName.Lookup = NorreNor.ctrUsersLookup.LookupEnum.Participant
        Me.ctrPartyName.lstCustomPartyData = Nothing
        Me.ctrPartyName.lstCustomPaticipantData = Nothing
        Me.ctrPartyName.Name = "ctrPartyName"
        Me.ctrPartyName.objCustomPaticipantData = Nothing
        Me.ctrPartyName.Required = False
        Me.ctrPartyName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ctrPartyName.ScreenParticipantType = Common.Globals.ParticipantType.freeSearch
        Me.ctrPartyName.Size = New System.Drawing.Size(365, 26)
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
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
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
        Me.ClientSize = New System.Drawing.Size(644, 600)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.KeyPreview = True
        Me.Name = "frmClientReports"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.strSetScreenName = "تقرير جلسات الموكل"
        Me.Text = "تقرير جلسات الموكل"
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.grpHearing.ResumeLayout(False)
        CType(Me.dgvHearing, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCases.ResumeLayout(False)
        CType(Me.dgvCases, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpClient.ResumeLayout(False)
        Me.grpClient.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CtrExitHelp1 As NorreNor.CtrExitHelp
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TTip As System.Windows.Forms.ToolTip
    Friend WithEvents grpClient As System.Windows.Forms.GroupBox
    Friend WithEvents ctrPartyName As NorreNor.ctrUsersLookup
    Friend WithEvents btnSearch As VIBlend.WinForms.Controls.vButton
    Friend WithEvents grpCases As System.Windows.Forms.GroupBox
    Friend WithEvents dgvCases As NorreNor.ctrDataGridView
    Friend WithEvents grpHearing As System.Windows.Forms.GroupBox
    Friend WithEvents dgvHearing As NorreNor.ctrDataGridView
    Friend WithEvents CtrOpenReportSelectedHearing As NorreNor.ctrOpenReport
    Friend WithEvents CtrOpenReportMoney As NorreNor.ctrOpenReport
    Friend WithEvents CtrCounterHearing As NorreNor.ctrRowCounter
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtNoOfHearing As NorreNor.ctrTextBox
    Friend WithEvents dtmFromDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtmTimeDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents strHearingReason As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents strUserName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chk As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents strCaseName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents strCaseTypeName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents strCaseStatusName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtmCaseDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkActive As VIBlend.WinForms.Controls.vCheckBox
    Friend WithEvents CtrRowCounter1 As NorreNor.ctrRowCounter
End Class
