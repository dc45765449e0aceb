<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ctrClientMoney
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtExpDesc = New NorreNor.ctrTextBox()
        Me.grpLocation = New System.Windows.Forms.GroupBox()
        Me.btnCalc = New VIBlend.WinForms.Controls.vButton()
        Me.dgvExecutionMethod = New NorreNor.ctrDataGridView(Me.components)
        Me.strExp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dblExpAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strExpPaidType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.blnIsPaid = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dtmExpDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dtmExpReceiveDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CtrEditDeleteAdd1 = New NorreNor.CtrEditDeleteAdd()
        Me.CtrRowCounter1 = New NorreNor.ctrRowCounter()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.grpLocationInfo = New VIBlend.WinForms.Controls.vGroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtpExpReceiveDate = New NorreNor.ctrDateTime()
        Me.txtExpName = New NorreNor.ctrTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtAmount = New NorreNor.ctrTextBox()
        Me.cboExpPaidType = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CtrSaveCancle1 = New NorreNor.ctrSaveCancle()
        Me.dtpExpDate = New NorreNor.ctrDateTime()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkIsPaid = New VIBlend.WinForms.Controls.vCheckBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.CtrDateTime1 = New NorreNor.ctrDateTime()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.tblOrginalAmount = New System.Windows.Forms.TableLayoutPanel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtOrginal = New NorreNor.ctrTextBox()
        Me.txtPaid = New NorreNor.ctrTextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtNotpaid = New NorreNor.ctrTextBox()
        Me.txtExpRemain = New NorreNor.ctrTextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.grpLocation.SuspendLayout()
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpLocationInfo.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.tblOrginalAmount.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel1.Location = New System.Drawing.Point(264, 60)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(764, 77)
        Me.Panel1.TabIndex = 1
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.01965!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 89.98035!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtExpDesc, 1, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 58.33333!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 77.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(764, 77)
        Me.TableLayoutPanel2.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(692, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 77)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "ملاحظة:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtExpDesc
        '
        Me.txtExpDesc.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.txtExpDesc.blnApplyLanguageOnFocus = True
        Me.txtExpDesc.blnInputParmeter = False
        Me.txtExpDesc.blnSkipEnter = False
        Me.txtExpDesc.blnUseArabicLanguage = True
        Me.txtExpDesc.dblRangeEnd = Nothing
        Me.txtExpDesc.dblRangeStart = Nothing
        Me.txtExpDesc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtExpDesc.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtExpDesc.Location = New System.Drawing.Point(4, 4)
        Me.txtExpDesc.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtExpDesc.MaxLength = 4000
        Me.txtExpDesc.Multiline = True
        Me.txtExpDesc.Name = "txtExpDesc"
        Me.txtExpDesc.Required = False
        Me.txtExpDesc.Size = New System.Drawing.Size(680, 69)
        Me.txtExpDesc.TabIndex = 6
        Me.txtExpDesc.Tag = ""
        '
        'grpLocation
        '
        Me.grpLocation.Controls.Add(Me.btnCalc)
        Me.grpLocation.Controls.Add(Me.dgvExecutionMethod)
        Me.grpLocation.Controls.Add(Me.CtrEditDeleteAdd1)
        Me.grpLocation.Controls.Add(Me.CtrRowCounter1)
        Me.grpLocation.Location = New System.Drawing.Point(9, 38)
        Me.grpLocation.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpLocation.Name = "grpLocation"
        Me.grpLocation.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpLocation.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.grpLocation.Size = New System.Drawing.Size(1036, 304)
        Me.grpLocation.TabIndex = 2
        Me.grpLocation.TabStop = False
        '
        'btnCalc
        '
        Me.btnCalc.AllowAnimations = True
        Me.btnCalc.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalc.BackColor = System.Drawing.Color.Transparent
        Me.btnCalc.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnCalc.ForeColor = System.Drawing.Color.Transparent
        Me.btnCalc.HighlightTextColor = System.Drawing.Color.Transparent
        Me.btnCalc.Image = My.Resources.Resources.calculator2
        Me.btnCalc.Location = New System.Drawing.Point(20, 203)
        Me.btnCalc.Margin = New System.Windows.Forms.Padding(0)
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.PressedTextColor = System.Drawing.Color.Transparent
        Me.btnCalc.RoundedCornersMask = CType(15, Byte)
        Me.btnCalc.Size = New System.Drawing.Size(51, 75)
        Me.btnCalc.TabIndex = 10
        Me.btnCalc.TextAbsolutePosition = New System.Drawing.Point(0, 0)
        Me.btnCalc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCalc.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(Me.btnCalc, "الحاسب")
        Me.btnCalc.UseMnemonic = False
        Me.btnCalc.UseThemeTextColor = False
        Me.btnCalc.UseVisualStyleBackColor = False
        Me.btnCalc.VIBlendTheme = CType(0, VIBlend.Utilities.VIBLEND_THEME)
        '
        'dgvExecutionMethod
        '
        Me.dgvExecutionMethod.AllowUserToAddRows = False
        Me.dgvExecutionMethod.AllowUserToDeleteRows = False
        Me.dgvExecutionMethod.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.dgvExecutionMethod.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvExecutionMethod.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.dgvExecutionMethod.blnGridHaveSelectedItem = False
        Me.dgvExecutionMethod.blnIsModle = False
        Me.dgvExecutionMethod.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvExecutionMethod.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvExecutionMethod.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvExecutionMethod.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.strExp, Me.dblExpAmount, Me.strExpPaidType, Me.blnIsPaid, Me.dtmExpDate, Me.dtmExpReceiveDate})
        Me.dgvExecutionMethod.EnableHeadersVisualStyles = False
        Me.dgvExecutionMethod.intCourtId = Nothing
        Me.dgvExecutionMethod.Location = New System.Drawing.Point(108, 12)
        Me.dgvExecutionMethod.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dgvExecutionMethod.MultiSelect = False
        Me.dgvExecutionMethod.Name = "dgvExecutionMethod"
        Me.dgvExecutionMethod.objParentForm = Nothing
        Me.dgvExecutionMethod.objScreenParam = Nothing
        Me.dgvExecutionMethod.objScreenTypeEnum = Common.Globals.ScreenTypeEnum.Major
        Me.dgvExecutionMethod.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.IndianRed
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvExecutionMethod.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvExecutionMethod.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvExecutionMethod.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvExecutionMethod.Size = New System.Drawing.Size(922, 263)
        Me.dgvExecutionMethod.strLogicalName = Nothing
        Me.dgvExecutionMethod.TabIndex = 0
        '
        'strExp
        '
        Me.strExp.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.strExp.DataPropertyName = "strExp"
        Me.strExp.HeaderText = "المصروف"
        Me.strExp.Name = "strExp"
        Me.strExp.ReadOnly = True
        Me.strExp.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'dblExpAmount
        '
        Me.dblExpAmount.DataPropertyName = "dblExpAmount"
        Me.dblExpAmount.HeaderText = "القيمة"
        Me.dblExpAmount.Name = "dblExpAmount"
        Me.dblExpAmount.ReadOnly = True
        Me.dblExpAmount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'strExpPaidType
        '
        Me.strExpPaidType.DataPropertyName = "strExpPaidType"
        Me.strExpPaidType.HeaderText = "نوعها"
        Me.strExpPaidType.Name = "strExpPaidType"
        Me.strExpPaidType.ReadOnly = True
        Me.strExpPaidType.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'blnIsPaid
        '
        Me.blnIsPaid.DataPropertyName = "blnIsPaid"
        Me.blnIsPaid.FalseValue = "0"
        Me.blnIsPaid.HeaderText = "تم قبضة"
        Me.blnIsPaid.Name = "blnIsPaid"
        Me.blnIsPaid.ReadOnly = True
        Me.blnIsPaid.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.blnIsPaid.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.blnIsPaid.TrueValue = "1"
        '
        'dtmExpDate
        '
        Me.dtmExpDate.DataPropertyName = "dtmBaseDate"
        Me.dtmExpDate.HeaderText = "التاريخ"
        Me.dtmExpDate.Name = "dtmExpDate"
        Me.dtmExpDate.ReadOnly = True
        Me.dtmExpDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.dtmExpDate.Visible = False
        '
        'dtmExpReceiveDate
        '
        Me.dtmExpReceiveDate.DataPropertyName = "dtmExpReceiveDate"
        Me.dtmExpReceiveDate.HeaderText = "الاستحقاق"
        Me.dtmExpReceiveDate.Name = "dtmExpReceiveDate"
        Me.dtmExpReceiveDate.ReadOnly = True
        '
        'CtrEditDeleteAdd1
        '
        Me.CtrEditDeleteAdd1.btnAddEnabled = True
        Me.CtrEditDeleteAdd1.btnAddVisible = True
        Me.CtrEditDeleteAdd1.btnDeleteEnabled = True
        Me.CtrEditDeleteAdd1.btnDeleteVisible = True
        Me.CtrEditDeleteAdd1.btnSearchEnabled = True
        Me.CtrEditDeleteAdd1.btnSearchVisible = True
        Me.CtrEditDeleteAdd1.btnSelectEnabled = True
        Me.CtrEditDeleteAdd1.btnSelectVisible = True
        Me.CtrEditDeleteAdd1.btnUpdateEnabled = True
        Me.CtrEditDeleteAdd1.btnUpdateVisible = True
        Me.CtrEditDeleteAdd1.Location = New System.Drawing.Point(6, 19)
        Me.CtrEditDeleteAdd1.MajorFourmEnmType = Common.Globals.MajorFourmEnm.Court
        Me.CtrEditDeleteAdd1.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.CtrEditDeleteAdd1.Name = "CtrEditDeleteAdd1"
        Me.CtrEditDeleteAdd1.Size = New System.Drawing.Size(93, 127)
        Me.CtrEditDeleteAdd1.TabIndex = 0
        '
        'CtrRowCounter1
        '
        Me.CtrRowCounter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.CtrRowCounter1.CountableGrid = Nothing
        Me.CtrRowCounter1.Location = New System.Drawing.Point(819, 272)
        Me.CtrRowCounter1.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.CtrRowCounter1.Name = "CtrRowCounter1"
        Me.CtrRowCounter1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CtrRowCounter1.Size = New System.Drawing.Size(212, 31)
        Me.CtrRowCounter1.strRowNumber = 0
        Me.CtrRowCounter1.strTotalRowNumber = "0"
        Me.CtrRowCounter1.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.Brown
        Me.Label7.Location = New System.Drawing.Point(101, 0)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(66, 35)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "المصروفات الغير مسجلة"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label7.Visible = False
        '
        'Label6
        '
        Me.Label6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.Brown
        Me.Label6.Location = New System.Drawing.Point(569, 0)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(162, 35)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "المصروفات المقبوضة:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grpLocationInfo
        '
        Me.grpLocationInfo.BackColor = System.Drawing.Color.Transparent
        Me.grpLocationInfo.Controls.Add(Me.Label3)
        Me.grpLocationInfo.Controls.Add(Me.Panel2)
        Me.grpLocationInfo.Controls.Add(Me.Panel1)
        Me.grpLocationInfo.Controls.Add(Me.CtrSaveCancle1)
        Me.grpLocationInfo.Controls.Add(Me.dtpExpDate)
        Me.grpLocationInfo.Controls.Add(Me.Label1)
        Me.grpLocationInfo.Controls.Add(Me.chkIsPaid)
        Me.grpLocationInfo.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.grpLocationInfo.Location = New System.Drawing.Point(2, 346)
        Me.grpLocationInfo.Margin = New System.Windows.Forms.Padding(0)
        Me.grpLocationInfo.Name = "grpLocationInfo"
        Me.grpLocationInfo.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpLocationInfo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.grpLocationInfo.Size = New System.Drawing.Size(1044, 197)
        Me.grpLocationInfo.TabIndex = 3
        Me.grpLocationInfo.TabStop = False
        Me.grpLocationInfo.Text = "معلومات المصروف"
        Me.grpLocationInfo.UseThemeBorderColor = True
        Me.grpLocationInfo.VIBlendTheme = VIBlend.Utilities.VIBLEND_THEME.OFFICE2007BLACK
        '
        'Label3
        '
        Me.Label3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Brown
        Me.Label3.Location = New System.Drawing.Point(171, 60)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 17)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "تم القبض:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel2.Location = New System.Drawing.Point(3, 20)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1026, 35)
        Me.Panel2.TabIndex = 2
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 8
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 21.59091!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 78.40909!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 58.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 117.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 54.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 156.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 93.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 189.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label12, 6, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.dtpExpReceiveDate, 7, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtExpName, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtAmount, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cboExpPaidType, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 4, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 58.33333!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1026, 35)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'Label12
        '
        Me.Label12.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(194, 0)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(85, 35)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "الاستحقاق:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(953, 0)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 35)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "المصروف:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpExpReceiveDate
        '
        Me.dtpExpReceiveDate.CustomFormat = "yyyy/MM/dd"
        Me.dtpExpReceiveDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpExpReceiveDate.KeepYellowIfReadOnly = False
        Me.dtpExpReceiveDate.Location = New System.Drawing.Point(40, 3)
        Me.dtpExpReceiveDate.Margin = New System.Windows.Forms.Padding(4, 3, 0, 0)
        Me.dtpExpReceiveDate.Name = "dtpExpReceiveDate"
        Me.dtpExpReceiveDate.RelatedToScreenOperation = True
        Me.dtpExpReceiveDate.Required = True
        Me.dtpExpReceiveDate.Size = New System.Drawing.Size(146, 24)
        Me.dtpExpReceiveDate.TabIndex = 27
        Me.dtpExpReceiveDate.value = New Date(2011, 11, 15, 0, 0, 0, 0)
        Me.dtpExpReceiveDate.value = New Date(2011, 11, 15, 0, 0, 0, 0)
        '
        'txtExpName
        '
        Me.txtExpName.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.txtExpName.blnApplyLanguageOnFocus = True
        Me.txtExpName.blnInputParmeter = False
        Me.txtExpName.blnSkipEnter = False
        Me.txtExpName.blnUseArabicLanguage = True
        Me.txtExpName.dblRangeEnd = Nothing
        Me.txtExpName.dblRangeStart = Nothing
        Me.txtExpName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtExpName.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtExpName.Location = New System.Drawing.Point(671, 3)
        Me.txtExpName.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.txtExpName.MaxLength = 245
        Me.txtExpName.Name = "txtExpName"
        Me.txtExpName.Required = False
        Me.txtExpName.Size = New System.Drawing.Size(275, 24)
        Me.txtExpName.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(614, 0)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 35)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "القيمة:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAmount
        '
        Me.txtAmount.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.txtAmount.blnApplyLanguageOnFocus = True
        Me.txtAmount.blnInputParmeter = False
        Me.txtAmount.blnSkipEnter = False
        Me.txtAmount.blnUseArabicLanguage = True
        Me.txtAmount.dblRangeEnd = Nothing
        Me.txtAmount.dblRangeStart = Nothing
        Me.txtAmount.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Money
        Me.txtAmount.Location = New System.Drawing.Point(498, 3)
        Me.txtAmount.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.txtAmount.MaxLength = 18
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Required = False
        Me.txtAmount.Size = New System.Drawing.Size(109, 24)
        Me.txtAmount.TabIndex = 2
        '
        'cboExpPaidType
        '
        Me.cboExpPaidType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboExpPaidType.FormattingEnabled = True
        Me.cboExpPaidType.Location = New System.Drawing.Point(290, 4)
        Me.cboExpPaidType.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboExpPaidType.Name = "cboExpPaidType"
        Me.cboExpPaidType.Size = New System.Drawing.Size(145, 25)
        Me.cboExpPaidType.TabIndex = 3
        '
        'Label9
        '
        Me.Label9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(443, 0)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(46, 35)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "نوعها:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CtrSaveCancle1
        '
        Me.CtrSaveCancle1.btnSaveEnable = True
        Me.CtrSaveCancle1.btnSaveVisible = True
        Me.CtrSaveCancle1.Location = New System.Drawing.Point(477, 140)
        Me.CtrSaveCancle1.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.CtrSaveCancle1.Name = "CtrSaveCancle1"
        Me.CtrSaveCancle1.Size = New System.Drawing.Size(195, 38)
        Me.CtrSaveCancle1.TabIndex = 7
        '
        'dtpExpDate
        '
        Me.dtpExpDate.CustomFormat = "yyyy/MM/dd"
        Me.dtpExpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpExpDate.KeepYellowIfReadOnly = False
        Me.dtpExpDate.Location = New System.Drawing.Point(27, 113)
        Me.dtpExpDate.Margin = New System.Windows.Forms.Padding(4, 3, 0, 0)
        Me.dtpExpDate.Name = "dtpExpDate"
        Me.dtpExpDate.RelatedToScreenOperation = True
        Me.dtpExpDate.Required = True
        Me.dtpExpDate.Size = New System.Drawing.Size(139, 24)
        Me.dtpExpDate.TabIndex = 4
        Me.dtpExpDate.value = New Date(2011, 11, 15, 0, 0, 0, 0)
        Me.dtpExpDate.value = New Date(2011, 11, 15, 0, 0, 0, 0)
        Me.dtpExpDate.Visible = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(190, 118)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 17)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "التاريخ:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Visible = False
        '
        'chkIsPaid
        '
        Me.chkIsPaid.BackColor = System.Drawing.Color.Transparent
        Me.chkIsPaid.Location = New System.Drawing.Point(112, 61)
        Me.chkIsPaid.Margin = New System.Windows.Forms.Padding(4, 7, 4, 4)
        Me.chkIsPaid.Name = "chkIsPaid"
        Me.chkIsPaid.Size = New System.Drawing.Size(52, 19)
        Me.chkIsPaid.TabIndex = 5
        Me.chkIsPaid.TabStop = False
        Me.chkIsPaid.Tag = ""
        Me.chkIsPaid.UseVisualStyleBackColor = False
        Me.chkIsPaid.VIBlendTheme = VIBlend.Utilities.VIBLEND_THEME.OFFICE2007BLUE
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 6
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 17.67554!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 82.32446!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 42.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 58.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.CtrDateTime1, 3, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'CtrDateTime1
        '
        Me.CtrDateTime1.CustomFormat = "yyyy/MM/dd"
        Me.CtrDateTime1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.CtrDateTime1.KeepYellowIfReadOnly = False
        Me.CtrDateTime1.Location = New System.Drawing.Point(0, 5)
        Me.CtrDateTime1.Margin = New System.Windows.Forms.Padding(2, 5, 2, 2)
        Me.CtrDateTime1.Name = "CtrDateTime1"
        Me.CtrDateTime1.RelatedToScreenOperation = True
        Me.CtrDateTime1.Required = True
        Me.CtrDateTime1.Size = New System.Drawing.Size(106, 27)
        Me.CtrDateTime1.TabIndex = 22
        Me.CtrDateTime1.value = New Date(2011, 11, 15, 0, 0, 0, 0)
        Me.CtrDateTime1.value = New Date(2011, 11, 15, 0, 0, 0, 0)
        '
        'Label8
        '
        Me.Label8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.Location = New System.Drawing.Point(207, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(36, 502)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "التاريخ:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.tblOrginalAmount)
        Me.Panel3.Location = New System.Drawing.Point(9, 6)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1030, 35)
        Me.Panel3.TabIndex = 4
        '
        'tblOrginalAmount
        '
        Me.tblOrginalAmount.ColumnCount = 8
        Me.tblOrginalAmount.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 62.62626!))
        Me.tblOrginalAmount.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 37.37374!))
        Me.tblOrginalAmount.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 170.0!))
        Me.tblOrginalAmount.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 106.0!))
        Me.tblOrginalAmount.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 190.0!))
        Me.tblOrginalAmount.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 98.0!))
        Me.tblOrginalAmount.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 74.0!))
        Me.tblOrginalAmount.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 96.0!))
        Me.tblOrginalAmount.Controls.Add(Me.Label10, 0, 0)
        Me.tblOrginalAmount.Controls.Add(Me.txtOrginal, 1, 0)
        Me.tblOrginalAmount.Controls.Add(Me.txtPaid, 3, 0)
        Me.tblOrginalAmount.Controls.Add(Me.Label6, 2, 0)
        Me.tblOrginalAmount.Controls.Add(Me.Label7, 6, 0)
        Me.tblOrginalAmount.Controls.Add(Me.Label11, 4, 0)
        Me.tblOrginalAmount.Controls.Add(Me.txtNotpaid, 5, 0)
        Me.tblOrginalAmount.Controls.Add(Me.txtExpRemain, 7, 0)
        Me.tblOrginalAmount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblOrginalAmount.Location = New System.Drawing.Point(0, 0)
        Me.tblOrginalAmount.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tblOrginalAmount.Name = "tblOrginalAmount"
        Me.tblOrginalAmount.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tblOrginalAmount.RowCount = 1
        Me.tblOrginalAmount.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 58.33333!))
        Me.tblOrginalAmount.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tblOrginalAmount.Size = New System.Drawing.Size(1030, 35)
        Me.tblOrginalAmount.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.Label10.Location = New System.Drawing.Point(849, 0)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(177, 35)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "المبلغ client القضية:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtOrginal
        '
        Me.txtOrginal.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.txtOrginal.blnApplyLanguageOnFocus = True
        Me.txtOrginal.blnInputParmeter = False
        Me.txtOrginal.blnSkipEnter = False
        Me.txtOrginal.blnUseArabicLanguage = True
        Me.txtOrginal.dblRangeEnd = Nothing
        Me.txtOrginal.dblRangeStart = Nothing
        Me.txtOrginal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtOrginal.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Money
        Me.txtOrginal.Location = New System.Drawing.Point(738, 3)
        Me.txtOrginal.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.txtOrginal.MaxLength = 245
        Me.txtOrginal.Name = "txtOrginal"
        Me.txtOrginal.ReadOnly = True
        Me.txtOrginal.Required = False
        Me.txtOrginal.Size = New System.Drawing.Size(104, 27)
        Me.txtOrginal.TabIndex = 4
        Me.txtOrginal.Text = "0"
        '
        'txtPaid
        '
        Me.txtPaid.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.txtPaid.blnApplyLanguageOnFocus = True
        Me.txtPaid.blnInputParmeter = False
        Me.txtPaid.blnSkipEnter = False
        Me.txtPaid.blnUseArabicLanguage = True
        Me.txtPaid.dblRangeEnd = Nothing
        Me.txtPaid.dblRangeStart = Nothing
        Me.txtPaid.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Money
        Me.txtPaid.Location = New System.Drawing.Point(471, 3)
        Me.txtPaid.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.txtPaid.MaxLength = 245
        Me.txtPaid.Name = "txtPaid"
        Me.txtPaid.Required = False
        Me.txtPaid.Size = New System.Drawing.Size(91, 27)
        Me.txtPaid.TabIndex = 6
        Me.txtPaid.Text = "0"
        '
        'Label11
        '
        Me.Label11.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.Label11.ForeColor = System.Drawing.Color.Brown
        Me.Label11.Location = New System.Drawing.Point(273, 0)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(182, 35)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "المصروفات الغير مقبوضة"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtNotpaid
        '
        Me.txtNotpaid.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.txtNotpaid.blnApplyLanguageOnFocus = True
        Me.txtNotpaid.blnInputParmeter = False
        Me.txtNotpaid.blnSkipEnter = False
        Me.txtNotpaid.blnUseArabicLanguage = True
        Me.txtNotpaid.dblRangeEnd = Nothing
        Me.txtNotpaid.dblRangeStart = Nothing
        Me.txtNotpaid.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Money
        Me.txtNotpaid.Location = New System.Drawing.Point(181, 3)
        Me.txtNotpaid.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.txtNotpaid.MaxLength = 245
        Me.txtNotpaid.Name = "txtNotpaid"
        Me.txtNotpaid.Required = False
        Me.txtNotpaid.Size = New System.Drawing.Size(85, 27)
        Me.txtNotpaid.TabIndex = 11
        Me.txtNotpaid.Text = "0"
        '
        'txtExpRemain
        '
        Me.txtExpRemain.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.txtExpRemain.blnApplyLanguageOnFocus = True
        Me.txtExpRemain.blnInputParmeter = False
        Me.txtExpRemain.blnSkipEnter = False
        Me.txtExpRemain.blnUseArabicLanguage = True
        Me.txtExpRemain.dblRangeEnd = Nothing
        Me.txtExpRemain.dblRangeStart = Nothing
        Me.txtExpRemain.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Money
        Me.txtExpRemain.Location = New System.Drawing.Point(18, 3)
        Me.txtExpRemain.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.txtExpRemain.MaxLength = 245
        Me.txtExpRemain.Name = "txtExpRemain"
        Me.txtExpRemain.Required = False
        Me.txtExpRemain.Size = New System.Drawing.Size(76, 27)
        Me.txtExpRemain.TabIndex = 10
        Me.txtExpRemain.Text = "0"
        Me.txtExpRemain.Visible = False
        '
        'ctrClientMoney
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.grpLocationInfo)
        Me.Controls.Add(Me.grpLocation)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "ctrClientMoney"
        Me.Size = New System.Drawing.Size(1050, 533)
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.grpLocation.ResumeLayout(False)
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpLocationInfo.ResumeLayout(False)
        Me.grpLocationInfo.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.tblOrginalAmount.ResumeLayout(False)
        Me.tblOrginalAmount.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtrSaveCancle1 As NorreNor.ctrSaveCancle
    Friend WithEvents grpLocation As System.Windows.Forms.GroupBox
    Friend WithEvents dgvExecutionMethod As NorreNor.ctrDataGridView
    Friend WithEvents CtrEditDeleteAdd1 As NorreNor.CtrEditDeleteAdd
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtExpName As NorreNor.ctrTextBox
    Friend WithEvents txtExpDesc As NorreNor.ctrTextBox
    Friend WithEvents grpLocationInfo As VIBlend.WinForms.Controls.vGroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkIsPaid As VIBlend.WinForms.Controls.vCheckBox
    Friend WithEvents dtpExpDate As ctrDateTime
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtExpRemain As ctrTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtPaid As NorreNor.ctrTextBox
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents CtrDateTime1 As ctrDateTime
    Friend WithEvents Label8 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents tblOrginalAmount As TableLayoutPanel
    Friend WithEvents Label10 As Label
    Friend WithEvents txtOrginal As NorreNor.ctrTextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtAmount As ctrTextBox
    Friend WithEvents cboExpPaidType As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txtNotpaid As NorreNor.ctrTextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents dtpExpReceiveDate As ctrDateTime
    Friend WithEvents strExp As DataGridViewTextBoxColumn
    Friend WithEvents dblExpAmount As DataGridViewTextBoxColumn
    Friend WithEvents strExpPaidType As DataGridViewTextBoxColumn
    Friend WithEvents blnIsPaid As DataGridViewCheckBoxColumn
    Friend WithEvents dtmExpDate As DataGridViewTextBoxColumn
    Friend WithEvents dtmExpReceiveDate As DataGridViewTextBoxColumn
    Friend WithEvents btnCalc As VIBlend.WinForms.Controls.vButton
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents CtrRowCounter1 As NorreNor.ctrRowCounter
End Class
