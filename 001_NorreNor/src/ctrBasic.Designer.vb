<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctrBasic
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtBaseDesc = New NorreNor.ctrTextBox()
        Me.grpLocation = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblPageNo = New System.Windows.Forms.Label()
        Me.btnNext = New VIBlend.WinForms.Controls.vButton()
        Me.CtrRowCounter1 = New NorreNor.ctrRowCounter()
        Me.btnPre = New VIBlend.WinForms.Controls.vButton()
        Me.btnLast = New VIBlend.WinForms.Controls.vButton()
        Me.btnFirst = New VIBlend.WinForms.Controls.vButton()
        Me.btnCalc = New VIBlend.WinForms.Controls.vButton()
        Me.dgvExecutionMethod = New NorreNor.ctrDataGridView(Me.components)
        Me.strBase = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dblBaseAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strBasePaidType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.blnIsPaid = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dtmBaseDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dtmBaseReceiveDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CtrEditDeleteAdd1 = New NorreNor.CtrEditDeleteAdd()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.grpLocationInfo = New VIBlend.WinForms.Controls.vGroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtBaseName = New NorreNor.ctrTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtAmount = New NorreNor.ctrTextBox()
        Me.cboBasePaidType = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.dtpBaseReceiveDate = New NorreNor.ctrDateTime()
        Me.CtrSaveCancle1 = New NorreNor.ctrSaveCancle()
        Me.chkIsPaid = New VIBlend.WinForms.Controls.vCheckBox()
        Me.dtpBaseDate = New NorreNor.ctrDateTime()
        Me.Label1 = New System.Windows.Forms.Label()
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
        Me.txtBaseRemain = New NorreNor.ctrTextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.grpLocation.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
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
        Me.Panel1.Location = New System.Drawing.Point(261, 58)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(771, 86)
        Me.Panel1.TabIndex = 1
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.67315!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 88.32684!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtBaseDesc, 1, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 58.33333!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 86.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(771, 86)
        Me.TableLayoutPanel2.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(686, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 86)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "ملاحظة:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtBaseDesc
        '
        Me.txtBaseDesc.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.txtBaseDesc.blnApplyLanguageOnFocus = True
        Me.txtBaseDesc.blnInputParmeter = False
        Me.txtBaseDesc.blnSkipEnter = False
        Me.txtBaseDesc.blnUseArabicLanguage = True
        Me.txtBaseDesc.dblRangeEnd = Nothing
        Me.txtBaseDesc.dblRangeStart = Nothing
        Me.txtBaseDesc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBaseDesc.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtBaseDesc.Location = New System.Drawing.Point(4, 4)
        Me.txtBaseDesc.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtBaseDesc.MaxLength = 4000
        Me.txtBaseDesc.Multiline = True
        Me.txtBaseDesc.Name = "txtBaseDesc"
        Me.txtBaseDesc.Required = False
        Me.txtBaseDesc.Size = New System.Drawing.Size(674, 78)
        Me.txtBaseDesc.TabIndex = 6
        Me.txtBaseDesc.Tag = ""
        Me.txtBaseDesc.Text = "I’m indestructible" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Determinatio" & _
    "n that is incorruptible" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fr" & _
    "om the other side, a terror to behold" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "Annihilation will be unavoidable"
        '
        'grpLocation
        '
        Me.grpLocation.Controls.Add(Me.TableLayoutPanel4)
        Me.grpLocation.Controls.Add(Me.btnCalc)
        Me.grpLocation.Controls.Add(Me.dgvExecutionMethod)
        Me.grpLocation.Controls.Add(Me.CtrEditDeleteAdd1)
        Me.grpLocation.Location = New System.Drawing.Point(9, 38)
        Me.grpLocation.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpLocation.Name = "grpLocation"
        Me.grpLocation.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpLocation.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.grpLocation.Size = New System.Drawing.Size(1036, 330)
        Me.grpLocation.TabIndex = 2
        Me.grpLocation.TabStop = False
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 7
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 81.38297!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 18.61702!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 54.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 42.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 81.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 42.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 92.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.lblPageNo, 4, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.btnNext, 3, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.CtrRowCounter1, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.btnPre, 5, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.btnLast, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.btnFirst, 6, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(410, 282)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(620, 39)
        Me.TableLayoutPanel4.TabIndex = 15
        '
        'lblPageNo
        '
        Me.lblPageNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.lblPageNo.AutoSize = True
        Me.lblPageNo.Location = New System.Drawing.Point(167, 0)
        Me.lblPageNo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPageNo.Name = "lblPageNo"
        Me.lblPageNo.Size = New System.Drawing.Size(18, 39)
        Me.lblPageNo.TabIndex = 13
        Me.lblPageNo.Text = "1"
        Me.lblPageNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnNext
        '
        Me.btnNext.AllowAnimations = True
        Me.btnNext.BackColor = System.Drawing.Color.Transparent
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNext.Location = New System.Drawing.Point(224, 4)
        Me.btnNext.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.RoundedCornersMask = CType(15, Byte)
        Me.btnNext.Size = New System.Drawing.Size(30, 29)
        Me.btnNext.TabIndex = 11
        Me.btnNext.Text = ">"
        Me.btnNext.UseVisualStyleBackColor = False
        Me.btnNext.VIBlendTheme = CType(10, VIBlend.Utilities.VIBLEND_THEME)
        '
        'CtrRowCounter1
        '
        Me.CtrRowCounter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.CtrRowCounter1.CountableGrid = Nothing
        Me.CtrRowCounter1.Location = New System.Drawing.Point(402, 6)
        Me.CtrRowCounter1.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.CtrRowCounter1.Name = "CtrRowCounter1"
        Me.CtrRowCounter1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CtrRowCounter1.Size = New System.Drawing.Size(212, 27)
        Me.CtrRowCounter1.strRowNumber = 0
        Me.CtrRowCounter1.strTotalRowNumber = "0"
        Me.CtrRowCounter1.TabIndex = 2
        '
        'btnPre
        '
        Me.btnPre.AllowAnimations = True
        Me.btnPre.BackColor = System.Drawing.Color.Transparent
        Me.btnPre.Location = New System.Drawing.Point(101, 4)
        Me.btnPre.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnPre.Name = "btnPre"
        Me.btnPre.RoundedCornersMask = CType(15, Byte)
        Me.btnPre.Size = New System.Drawing.Size(30, 29)
        Me.btnPre.TabIndex = 12
        Me.btnPre.Text = "<"
        Me.btnPre.UseVisualStyleBackColor = False
        Me.btnPre.VIBlendTheme = CType(10, VIBlend.Utilities.VIBLEND_THEME)
        '
        'btnLast
        '
        Me.btnLast.AllowAnimations = True
        Me.btnLast.BackColor = System.Drawing.Color.Transparent
        Me.btnLast.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLast.Location = New System.Drawing.Point(269, 4)
        Me.btnLast.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.RoundedCornersMask = CType(15, Byte)
        Me.btnLast.Size = New System.Drawing.Size(39, 29)
        Me.btnLast.TabIndex = 14
        Me.btnLast.Text = ">>"
        Me.btnLast.UseVisualStyleBackColor = False
        Me.btnLast.VIBlendTheme = CType(10, VIBlend.Utilities.VIBLEND_THEME)
        '
        'btnFirst
        '
        Me.btnFirst.AllowAnimations = True
        Me.btnFirst.BackColor = System.Drawing.Color.Transparent
        Me.btnFirst.Location = New System.Drawing.Point(50, 4)
        Me.btnFirst.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.RoundedCornersMask = CType(15, Byte)
        Me.btnFirst.Size = New System.Drawing.Size(39, 29)
        Me.btnFirst.TabIndex = 15
        Me.btnFirst.Text = "<<"
        Me.btnFirst.UseVisualStyleBackColor = False
        Me.btnFirst.VIBlendTheme = CType(10, VIBlend.Utilities.VIBLEND_THEME)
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
        Me.btnCalc.Location = New System.Drawing.Point(20, 218)
        Me.btnCalc.Margin = New System.Windows.Forms.Padding(0)
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.PressedTextColor = System.Drawing.Color.Transparent
        Me.btnCalc.RoundedCornersMask = CType(15, Byte)
        Me.btnCalc.Size = New System.Drawing.Size(51, 56)
        Me.btnCalc.TabIndex = 9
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
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.dgvExecutionMethod.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle12
        Me.dgvExecutionMethod.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.dgvExecutionMethod.blnGridHaveSelectedItem = False
        Me.dgvExecutionMethod.blnIsModle = False
        Me.dgvExecutionMethod.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvExecutionMethod.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.dgvExecutionMethod.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvExecutionMethod.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.strBase, Me.dblBaseAmount, Me.strBasePaidType, Me.blnIsPaid, Me.dtmBaseDate, Me.dtmBaseReceiveDate})
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvExecutionMethod.DefaultCellStyle = DataGridViewCellStyle14
        Me.dgvExecutionMethod.EnableHeadersVisualStyles = False
        Me.dgvExecutionMethod.intCourtId = Nothing
        Me.dgvExecutionMethod.Location = New System.Drawing.Point(108, 15)
        Me.dgvExecutionMethod.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dgvExecutionMethod.MultiSelect = False
        Me.dgvExecutionMethod.Name = "dgvExecutionMethod"
        Me.dgvExecutionMethod.objParentForm = Nothing
        Me.dgvExecutionMethod.objScreenParam = Nothing
        Me.dgvExecutionMethod.objScreenTypeEnum = Common.Globals.ScreenTypeEnum.GridScreen_2
        Me.dgvExecutionMethod.ReadOnly = True
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.Color.IndianRed
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvExecutionMethod.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.dgvExecutionMethod.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvExecutionMethod.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvExecutionMethod.Size = New System.Drawing.Size(922, 259)
        Me.dgvExecutionMethod.strLogicalName = Nothing
        Me.dgvExecutionMethod.TabIndex = 0
        '
        'strBase
        '
        Me.strBase.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.strBase.DataPropertyName = "strBase"
        Me.strBase.HeaderText = "اسم الدفعة"
        Me.strBase.Name = "strBase"
        Me.strBase.ReadOnly = True
        Me.strBase.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'dblBaseAmount
        '
        Me.dblBaseAmount.DataPropertyName = "dblBaseAmount"
        Me.dblBaseAmount.HeaderText = "القيمة"
        Me.dblBaseAmount.Name = "dblBaseAmount"
        Me.dblBaseAmount.ReadOnly = True
        Me.dblBaseAmount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'strBasePaidType
        '
        Me.strBasePaidType.DataPropertyName = "strBasePaidType"
        Me.strBasePaidType.HeaderText = "نوعها"
        Me.strBasePaidType.Name = "strBasePaidType"
        Me.strBasePaidType.ReadOnly = True
        Me.strBasePaidType.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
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
        'dtmBaseDate
        '
        Me.dtmBaseDate.DataPropertyName = "dtmBaseDate"
        Me.dtmBaseDate.HeaderText = "التاريخ"
        Me.dtmBaseDate.Name = "dtmBaseDate"
        Me.dtmBaseDate.ReadOnly = True
        Me.dtmBaseDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.dtmBaseDate.Visible = False
        '
        'dtmBaseReceiveDate
        '
        Me.dtmBaseReceiveDate.DataPropertyName = "dtmBaseReceiveDate"
        Me.dtmBaseReceiveDate.HeaderText = "تاريخ الاستحقاق"
        Me.dtmBaseReceiveDate.Name = "dtmBaseReceiveDate"
        Me.dtmBaseReceiveDate.ReadOnly = True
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
        Me.CtrEditDeleteAdd1.MajorFourmEnmType = Common.Globals.MajorFourmEnm.CountryCls
        Me.CtrEditDeleteAdd1.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.CtrEditDeleteAdd1.Name = "CtrEditDeleteAdd1"
        Me.CtrEditDeleteAdd1.Size = New System.Drawing.Size(93, 127)
        Me.CtrEditDeleteAdd1.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.Brown
        Me.Label7.Location = New System.Drawing.Point(110, 0)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(128, 35)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = " الأتعاب الغير مسجلة:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label7, "وهي الأتعاب التي لم يتم تسجيلها كدفعة")
        '
        'Label6
        '
        Me.Label6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.Brown
        Me.Label6.Location = New System.Drawing.Point(602, 0)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(139, 35)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = " الدفعات المقبوضة:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label6, "و هي الدفعات التي تم قبضها")
        '
        'grpLocationInfo
        '
        Me.grpLocationInfo.BackColor = System.Drawing.Color.Transparent
        Me.grpLocationInfo.Controls.Add(Me.Label3)
        Me.grpLocationInfo.Controls.Add(Me.Panel2)
        Me.grpLocationInfo.Controls.Add(Me.Panel1)
        Me.grpLocationInfo.Controls.Add(Me.CtrSaveCancle1)
        Me.grpLocationInfo.Controls.Add(Me.chkIsPaid)
        Me.grpLocationInfo.Controls.Add(Me.dtpBaseDate)
        Me.grpLocationInfo.Controls.Add(Me.Label1)
        Me.grpLocationInfo.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.grpLocationInfo.Location = New System.Drawing.Point(2, 373)
        Me.grpLocationInfo.Margin = New System.Windows.Forms.Padding(0)
        Me.grpLocationInfo.Name = "grpLocationInfo"
        Me.grpLocationInfo.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpLocationInfo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.grpLocationInfo.Size = New System.Drawing.Size(1044, 202)
        Me.grpLocationInfo.TabIndex = 3
        Me.grpLocationInfo.TabStop = False
        Me.grpLocationInfo.Text = "معلومات  الدفعات"
        Me.grpLocationInfo.UseThemeBorderColor = True
        Me.grpLocationInfo.VIBlendTheme = CType(4, VIBlend.Utilities.VIBLEND_THEME)
        '
        'Label3
        '
        Me.Label3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Brown
        Me.Label3.Location = New System.Drawing.Point(176, 66)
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
        Me.Panel2.Location = New System.Drawing.Point(9, 20)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1026, 35)
        Me.Panel2.TabIndex = 2
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 8
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 26.89076!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 73.10925!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 62.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 117.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 54.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 146.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 128.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 182.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtBaseName, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtAmount, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cboBasePaidType, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label12, 6, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.dtpBaseReceiveDate, 7, 0)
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
        'Label4
        '
        Me.Label4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(940, 0)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 35)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "اسم الدفعة:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBaseName
        '
        Me.txtBaseName.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.txtBaseName.blnApplyLanguageOnFocus = True
        Me.txtBaseName.blnInputParmeter = False
        Me.txtBaseName.blnSkipEnter = False
        Me.txtBaseName.blnUseArabicLanguage = True
        Me.txtBaseName.dblRangeEnd = Nothing
        Me.txtBaseName.dblRangeStart = Nothing
        Me.txtBaseName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBaseName.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtBaseName.Location = New System.Drawing.Point(693, 3)
        Me.txtBaseName.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.txtBaseName.MaxLength = 245
        Me.txtBaseName.Name = "txtBaseName"
        Me.txtBaseName.Required = False
        Me.txtBaseName.Size = New System.Drawing.Size(240, 24)
        Me.txtBaseName.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(632, 0)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 35)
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
        Me.txtAmount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAmount.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Money
        Me.txtAmount.Location = New System.Drawing.Point(514, 3)
        Me.txtAmount.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.txtAmount.MaxLength = 18
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Required = False
        Me.txtAmount.Size = New System.Drawing.Size(111, 24)
        Me.txtAmount.TabIndex = 2
        Me.txtAmount.Text = "1234567"
        '
        'cboBasePaidType
        '
        Me.cboBasePaidType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBasePaidType.FormattingEnabled = True
        Me.cboBasePaidType.Location = New System.Drawing.Point(332, 4)
        Me.cboBasePaidType.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboBasePaidType.Name = "cboBasePaidType"
        Me.cboBasePaidType.Size = New System.Drawing.Size(121, 25)
        Me.cboBasePaidType.TabIndex = 3
        '
        'Label12
        '
        Me.Label12.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(187, 0)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(120, 35)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "تاريخ الاستحقاق:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(461, 0)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(46, 35)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "نوعها:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpBaseReceiveDate
        '
        Me.dtpBaseReceiveDate.CustomFormat = "yyyy/MM/dd"
        Me.dtpBaseReceiveDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpBaseReceiveDate.KeepYellowIfReadOnly = False
        Me.dtpBaseReceiveDate.Location = New System.Drawing.Point(29, 3)
        Me.dtpBaseReceiveDate.Margin = New System.Windows.Forms.Padding(4, 3, 0, 0)
        Me.dtpBaseReceiveDate.Name = "dtpBaseReceiveDate"
        Me.dtpBaseReceiveDate.RelatedToScreenOperation = True
        Me.dtpBaseReceiveDate.Required = True
        Me.dtpBaseReceiveDate.Size = New System.Drawing.Size(150, 24)
        Me.dtpBaseReceiveDate.TabIndex = 25
        Me.dtpBaseReceiveDate.value = New Date(2012, 10, 15, 0, 0, 0, 0)
        Me.dtpBaseReceiveDate.Value = New Date(2012, 10, 15, 0, 0, 0, 0)
        '
        'CtrSaveCancle1
        '
        Me.CtrSaveCancle1.btnSaveEnable = True
        Me.CtrSaveCancle1.btnSaveVisible = True
        Me.CtrSaveCancle1.Location = New System.Drawing.Point(477, 149)
        Me.CtrSaveCancle1.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.CtrSaveCancle1.Name = "CtrSaveCancle1"
        Me.CtrSaveCancle1.Size = New System.Drawing.Size(195, 38)
        Me.CtrSaveCancle1.TabIndex = 7
        '
        'chkIsPaid
        '
        Me.chkIsPaid.BackColor = System.Drawing.Color.Transparent
        Me.chkIsPaid.Location = New System.Drawing.Point(132, 66)
        Me.chkIsPaid.Margin = New System.Windows.Forms.Padding(4, 7, 4, 4)
        Me.chkIsPaid.Name = "chkIsPaid"
        Me.chkIsPaid.Size = New System.Drawing.Size(39, 19)
        Me.chkIsPaid.TabIndex = 5
        Me.chkIsPaid.TabStop = False
        Me.chkIsPaid.Tag = ""
        Me.chkIsPaid.UseVisualStyleBackColor = False
        Me.chkIsPaid.VIBlendTheme = CType(6, VIBlend.Utilities.VIBLEND_THEME)
        '
        'dtpBaseDate
        '
        Me.dtpBaseDate.CustomFormat = "yyyy/MM/dd"
        Me.dtpBaseDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpBaseDate.KeepYellowIfReadOnly = False
        Me.dtpBaseDate.Location = New System.Drawing.Point(20, 143)
        Me.dtpBaseDate.Margin = New System.Windows.Forms.Padding(4, 3, 0, 0)
        Me.dtpBaseDate.Name = "dtpBaseDate"
        Me.dtpBaseDate.RelatedToScreenOperation = True
        Me.dtpBaseDate.Required = True
        Me.dtpBaseDate.Size = New System.Drawing.Size(140, 24)
        Me.dtpBaseDate.TabIndex = 4
        Me.dtpBaseDate.value = New Date(2011, 11, 15, 0, 0, 0, 0)
        Me.dtpBaseDate.Value = New Date(2011, 11, 15, 0, 0, 0, 0)
        Me.dtpBaseDate.Visible = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(207, 149)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 17)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "التاريخ:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Visible = False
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
        Me.CtrDateTime1.Value = New Date(2011, 11, 15, 0, 0, 0, 0)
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
        Me.tblOrginalAmount.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 57.89473!))
        Me.tblOrginalAmount.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 42.10526!))
        Me.tblOrginalAmount.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 147.0!))
        Me.tblOrginalAmount.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 118.0!))
        Me.tblOrginalAmount.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 118.0!))
        Me.tblOrginalAmount.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblOrginalAmount.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 136.0!))
        Me.tblOrginalAmount.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 105.0!))
        Me.tblOrginalAmount.Controls.Add(Me.Label10, 0, 0)
        Me.tblOrginalAmount.Controls.Add(Me.txtOrginal, 1, 0)
        Me.tblOrginalAmount.Controls.Add(Me.txtPaid, 3, 0)
        Me.tblOrginalAmount.Controls.Add(Me.Label6, 2, 0)
        Me.tblOrginalAmount.Controls.Add(Me.Label7, 6, 0)
        Me.tblOrginalAmount.Controls.Add(Me.Label11, 4, 0)
        Me.tblOrginalAmount.Controls.Add(Me.txtNotpaid, 5, 0)
        Me.tblOrginalAmount.Controls.Add(Me.txtBaseRemain, 7, 0)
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
        Me.Label10.Location = New System.Drawing.Point(869, 0)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(157, 35)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "الأتعاب المتفق عليها:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label10, "المبلغ الذي تم الاتفاق علية بين المحامي و الموكل (و يمكن تعديله)")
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
        Me.txtOrginal.Location = New System.Drawing.Point(748, 3)
        Me.txtOrginal.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.txtOrginal.MaxLength = 245
        Me.txtOrginal.Name = "txtOrginal"
        Me.txtOrginal.Required = False
        Me.txtOrginal.Size = New System.Drawing.Size(114, 27)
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
        Me.txtPaid.Location = New System.Drawing.Point(485, 3)
        Me.txtPaid.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.txtPaid.MaxLength = 245
        Me.txtPaid.Name = "txtPaid"
        Me.txtPaid.Required = False
        Me.txtPaid.Size = New System.Drawing.Size(110, 27)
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
        Me.Label11.Location = New System.Drawing.Point(366, 0)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(110, 35)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = " الدفعات الغير المقبوضة:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label11, "و هي الدفعات التي لم يتم قبضها بعد")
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
        Me.txtNotpaid.Location = New System.Drawing.Point(247, 3)
        Me.txtNotpaid.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.txtNotpaid.MaxLength = 245
        Me.txtNotpaid.Name = "txtNotpaid"
        Me.txtNotpaid.Required = False
        Me.txtNotpaid.Size = New System.Drawing.Size(112, 27)
        Me.txtNotpaid.TabIndex = 11
        Me.txtNotpaid.Text = "0"
        '
        'txtBaseRemain
        '
        Me.txtBaseRemain.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.txtBaseRemain.blnApplyLanguageOnFocus = True
        Me.txtBaseRemain.blnInputParmeter = False
        Me.txtBaseRemain.blnSkipEnter = False
        Me.txtBaseRemain.blnUseArabicLanguage = True
        Me.txtBaseRemain.dblRangeEnd = Nothing
        Me.txtBaseRemain.dblRangeStart = Nothing
        Me.txtBaseRemain.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Money
        Me.txtBaseRemain.Location = New System.Drawing.Point(6, 3)
        Me.txtBaseRemain.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.txtBaseRemain.MaxLength = 245
        Me.txtBaseRemain.Name = "txtBaseRemain"
        Me.txtBaseRemain.Required = False
        Me.txtBaseRemain.Size = New System.Drawing.Size(97, 27)
        Me.txtBaseRemain.TabIndex = 10
        Me.txtBaseRemain.Text = "0"
        '
        'ctrBasic
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.grpLocationInfo)
        Me.Controls.Add(Me.grpLocation)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "ctrBasic"
        Me.Size = New System.Drawing.Size(1050, 569)
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.grpLocation.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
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
    Friend WithEvents CtrSaveCancle1 As ctrSaveCancle
    Friend WithEvents grpLocation As System.Windows.Forms.GroupBox
    Friend WithEvents dgvExecutionMethod As NorreNor.ctrDataGridView
    Friend WithEvents CtrEditDeleteAdd1 As NorreNor.CtrEditDeleteAdd
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtBaseName As NorreNor.ctrTextBox
    Friend WithEvents txtBaseDesc As NorreNor.ctrTextBox
    Friend WithEvents grpLocationInfo As VIBlend.WinForms.Controls.vGroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkIsPaid As VIBlend.WinForms.Controls.vCheckBox
    Friend WithEvents dtpBaseDate As NorreNor.ctrDateTime
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtBaseRemain As NorreNor.ctrTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtPaid As NorreNor.ctrTextBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CtrDateTime1 As NorreNor.ctrDateTime
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents tblOrginalAmount As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtOrginal As NorreNor.ctrTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtAmount As NorreNor.ctrTextBox
    Friend WithEvents cboBasePaidType As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtNotpaid As NorreNor.ctrTextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents dtpBaseReceiveDate As NorreNor.ctrDateTime
    Friend WithEvents btnCalc As VIBlend.WinForms.Controls.vButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblPageNo As System.Windows.Forms.Label
    Friend WithEvents btnNext As VIBlend.WinForms.Controls.vButton
    Friend WithEvents CtrRowCounter1 As NorreNor.ctrRowCounter
    Friend WithEvents btnPre As VIBlend.WinForms.Controls.vButton
    Friend WithEvents btnLast As VIBlend.WinForms.Controls.vButton
    Friend WithEvents btnFirst As VIBlend.WinForms.Controls.vButton
    Friend WithEvents strBase As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dblBaseAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents strBasePaidType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents blnIsPaid As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dtmBaseDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtmBaseReceiveDate As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
