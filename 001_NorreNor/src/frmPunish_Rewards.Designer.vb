<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPunish_Rewards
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tabMain = New System.Windows.Forms.TabControl()
        Me.tpItems = New System.Windows.Forms.TabPage()
        Me.grpLocation = New System.Windows.Forms.GroupBox()
        Me.dtmIssueDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dblAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strTheReason = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.intIsPosted = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgvExecutionMethod = New NorreNor.ctrDataGridView(Me.components)
        Me.CtrEditDeleteAdd1 = New NorreNor.CtrEditDeleteAdd()
        Me.tblPager = New System.Windows.Forms.TableLayoutPanel()
        Me.CtrRowCounter1 = New NorreNor.ctrRowCounter()
        Me.btnLast = New Guna.UI2.WinForms.Guna2Button()
        Me.btnNext = New Guna.UI2.WinForms.Guna2Button()
        Me.lblPageNo = New System.Windows.Forms.Label()
        Me.btnPre = New Guna.UI2.WinForms.Guna2Button()
        Me.btnFirst = New Guna.UI2.WinForms.Guna2Button()
        Me.grpLocationInfo = New Guna.UI2.WinForms.Guna2GroupBox()
        Me.tblFields = New System.Windows.Forms.TableLayoutPanel()
        Me.CtrMyLabel1 = New NorreNor.ctrMyLabel()
        Me.cboEmployee = New NorreNor.ctrComboBox()
        Me.CtrMyLabel2 = New NorreNor.ctrMyLabel()
        Me.txtAmount = New NorreNor.ctrTextBox()
        Me.CtrMyLabel3 = New NorreNor.ctrMyLabel()
        Me.dtpIssueDate = New NorreNor.ctrDateTime()
        Me.CtrMyLabel4 = New NorreNor.ctrMyLabel()
        Me.txtReason = New NorreNor.ctrTextBox()
        Me.chkIsPosted = New System.Windows.Forms.CheckBox()
        Me.CtrSaveCancle1 = New NorreNor.ctrSaveCancle()
        Me.tpKinds = New System.Windows.Forms.TabPage()
        Me.strIncentiveName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strIncentive_Type_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dblIncentive_Value = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.intActive = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgvKinds = New NorreNor.ctrDataGridView(Me.components)
        Me.tblKinds = New System.Windows.Forms.TableLayoutPanel()
        Me.CtrMyLabel5 = New NorreNor.ctrMyLabel()
        Me.txtKindName = New NorreNor.ctrTextBox()
        Me.CtrMyLabel6 = New NorreNor.ctrMyLabel()
        Me.cboKindType = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.CtrMyLabel7 = New NorreNor.ctrMyLabel()
        Me.txtKindValue = New NorreNor.ctrTextBox()
        Me.chkKindActive = New System.Windows.Forms.CheckBox()
        Me.btnAddKind = New Guna.UI.WinForms.GunaButton()
        Me.btnDeleteKind = New Guna.UI.WinForms.GunaButton()
        Me.Guna2Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabMain
        '
        Me.tabMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabMain.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tabMain.RightToLeftLayout = True
        Me.tabMain.Name = "tabMain"
        Me.Guna2Panel1.Controls.Add(Me.tabMain)
        '
        'tpItems
        '
        Me.tpItems.Text = "المكافئات"
        Me.tpItems.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tpItems.Name = "tpItems"
        Me.tabMain.Controls.Add(Me.tpItems)
        '
        'grpLocation
        '
        Me.grpLocation.BackColor = System.Drawing.Color.White
        Me.grpLocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpLocation.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.grpLocation.Text = "القائمة"
        Me.grpLocation.Name = "grpLocation"
        Me.tpItems.Controls.Add(Me.grpLocation)
        '
        'dtmIssueDate
        '
        Me.dtmIssueDate.DataPropertyName = "dtmIssueDate"
        Me.dtmIssueDate.FillWeight = 20!
        Me.dtmIssueDate.HeaderText = "التاريخ"
        Me.dtmIssueDate.Name = "dtmIssueDate"
        Me.dtmIssueDate.ReadOnly = True
        Me.dtmIssueDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'dblAmount
        '
        Me.dblAmount.DataPropertyName = "dblAmount"
        Me.dblAmount.FillWeight = 20!
        Me.dblAmount.HeaderText = "المبلغ"
        Me.dblAmount.Name = "dblAmount"
        Me.dblAmount.ReadOnly = True
        Me.dblAmount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'strTheReason
        '
        Me.strTheReason.DataPropertyName = "strTheReason"
        Me.strTheReason.FillWeight = 50!
        Me.strTheReason.HeaderText = "السبب"
        Me.strTheReason.Name = "strTheReason"
        Me.strTheReason.ReadOnly = True
        Me.strTheReason.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'intIsPosted
        '
        Me.intIsPosted.DataPropertyName = "intIsPosted"
        Me.intIsPosted.FillWeight = 10!
        Me.intIsPosted.HeaderText = "مرحل"
        Me.intIsPosted.Name = "intIsPosted"
        Me.intIsPosted.ReadOnly = True
        Me.intIsPosted.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.intIsPosted.TrueValue = "1"
        Me.intIsPosted.FalseValue = "0"
        '
        'dgvExecutionMethod
        '
        Me.dgvExecutionMethod.AllowUserToAddRows = False
        Me.dgvExecutionMethod.AllowUserToDeleteRows = False
        Me.dgvExecutionMethod.AllowUserToResizeRows = False
        Me.dgvExecutionMethod.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvExecutionMethod.BackgroundColor = System.Drawing.Color.White
        Me.dgvExecutionMethod.ColumnHeadersHeight = 40
        Me.dgvExecutionMethod.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dtmIssueDate, Me.dblAmount, Me.strTheReason, Me.intIsPosted})
        Me.dgvExecutionMethod.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvExecutionMethod.MultiSelect = False
        Me.dgvExecutionMethod.ReadOnly = True
        Me.dgvExecutionMethod.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.dgvExecutionMethod.RowHeadersVisible = False
        Me.dgvExecutionMethod.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvExecutionMethod.Name = "dgvExecutionMethod"
        Me.grpLocation.Controls.Add(Me.dgvExecutionMethod)
        '
        'CtrEditDeleteAdd1
        '
        Me.CtrEditDeleteAdd1.btnSearchVisible = False
        Me.CtrEditDeleteAdd1.btnSelectVisible = False
        Me.CtrEditDeleteAdd1.Dock = System.Windows.Forms.DockStyle.Right
        Me.CtrEditDeleteAdd1.MajorFourmEnmType = Common.Globals.MajorFourmEnm.Master
        Me.CtrEditDeleteAdd1.Size = New System.Drawing.Size(90, 150)
        Me.CtrEditDeleteAdd1.Name = "CtrEditDeleteAdd1"
        Me.grpLocation.Controls.Add(Me.CtrEditDeleteAdd1)
        '
        'tblPager
        '
        Me.tblPager.ColumnCount = 6
        Me.tblPager.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tblPager.RowCount = 1
        Me.tblPager.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tblPager.Size = New System.Drawing.Size(400, 28)
        Me.tblPager.Name = "tblPager"
        '
        'CtrRowCounter1
        '
        Me.CtrRowCounter1.Size = New System.Drawing.Size(150, 22)
        Me.CtrRowCounter1.Name = "CtrRowCounter1"
        Me.tblPager.Controls.Add(Me.CtrRowCounter1, 0, 0)
        '
        'btnLast
        '
        Me.btnLast.BorderRadius = 5
        Me.btnLast.Size = New System.Drawing.Size(40, 22)
        Me.btnLast.Text = ">>"
        Me.btnLast.Name = "btnLast"
        Me.tblPager.Controls.Add(Me.btnLast, 1, 0)
        '
        'btnNext
        '
        Me.btnNext.BorderRadius = 5
        Me.btnNext.Size = New System.Drawing.Size(40, 22)
        Me.btnNext.Text = ">"
        Me.btnNext.Name = "btnNext"
        Me.tblPager.Controls.Add(Me.btnNext, 2, 0)
        '
        'lblPageNo
        '
        Me.lblPageNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPageNo.Text = "1"
        Me.lblPageNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPageNo.Size = New System.Drawing.Size(60, 22)
        Me.lblPageNo.Name = "lblPageNo"
        Me.tblPager.Controls.Add(Me.lblPageNo, 3, 0)
        '
        'btnPre
        '
        Me.btnPre.BorderRadius = 5
        Me.btnPre.Size = New System.Drawing.Size(40, 22)
        Me.btnPre.Text = "<"
        Me.btnPre.Name = "btnPre"
        Me.tblPager.Controls.Add(Me.btnPre, 4, 0)
        '
        'btnFirst
        '
        Me.btnFirst.BorderRadius = 5
        Me.btnFirst.Size = New System.Drawing.Size(40, 22)
        Me.btnFirst.Text = "<<"
        Me.btnFirst.Name = "btnFirst"
        Me.tblPager.Controls.Add(Me.btnFirst, 5, 0)
        Me.grpLocation.Controls.Add(Me.tblPager)
        '
        'grpLocationInfo
        '
        Me.grpLocationInfo.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.grpLocationInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpLocationInfo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.grpLocationInfo.Size = New System.Drawing.Size(800, 192)
        Me.grpLocationInfo.Text = "المعلومات"
        Me.grpLocationInfo.Name = "grpLocationInfo"
        Me.tpItems.Controls.Add(Me.grpLocationInfo)
        '
        'tblFields
        '
        Me.tblFields.ColumnCount = 4
        Me.tblFields.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblFields.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tblFields.RowCount = 3
        Me.tblFields.Size = New System.Drawing.Size(700, 106)
        Me.tblFields.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15!))
        Me.tblFields.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35!))
        Me.tblFields.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15!))
        Me.tblFields.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35!))
        Me.tblFields.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblFields.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblFields.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblFields.Name = "tblFields"
        '
        'CtrMyLabel1
        '
        Me.CtrMyLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel1.strSetLabelText = "الموظف:"
        Me.CtrMyLabel1.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel1.Name = "CtrMyLabel1"
        Me.tblFields.Controls.Add(Me.CtrMyLabel1, 0, 0)
        '
        'cboEmployee
        '
        Me.cboEmployee.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboEmployee.Size = New System.Drawing.Size(200, 28)
        Me.cboEmployee.LookupType = NorreNor.ctrComboBox.LookupEnum.UsersAll
        Me.cboEmployee.Required = True
        Me.cboEmployee.EnableSearch = False
        Me.cboEmployee.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboEmployee.Name = "cboEmployee"
        Me.tblFields.Controls.Add(Me.cboEmployee, 1, 0)
        '
        'CtrMyLabel2
        '
        Me.CtrMyLabel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel2.strSetLabelText = "المبلغ:"
        Me.CtrMyLabel2.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel2.Name = "CtrMyLabel2"
        Me.tblFields.Controls.Add(Me.CtrMyLabel2, 2, 0)
        '
        'txtAmount
        '
        Me.txtAmount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAmount.Size = New System.Drawing.Size(200, 28)
        Me.txtAmount.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Money
        Me.txtAmount.Required = True
        Me.txtAmount.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtAmount.Name = "txtAmount"
        Me.tblFields.Controls.Add(Me.txtAmount, 3, 0)
        '
        'CtrMyLabel3
        '
        Me.CtrMyLabel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel3.strSetLabelText = "التاريخ:"
        Me.CtrMyLabel3.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel3.Name = "CtrMyLabel3"
        Me.tblFields.Controls.Add(Me.CtrMyLabel3, 0, 1)
        '
        'dtpIssueDate
        '
        Me.dtpIssueDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtpIssueDate.Size = New System.Drawing.Size(200, 28)
        Me.dtpIssueDate.Name = "dtpIssueDate"
        Me.tblFields.Controls.Add(Me.dtpIssueDate, 1, 1)
        '
        'CtrMyLabel4
        '
        Me.CtrMyLabel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel4.strSetLabelText = "السبب:"
        Me.CtrMyLabel4.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel4.Name = "CtrMyLabel4"
        Me.tblFields.Controls.Add(Me.CtrMyLabel4, 2, 1)
        '
        'txtReason
        '
        Me.txtReason.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtReason.Size = New System.Drawing.Size(200, 28)
        Me.txtReason.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtReason.Name = "txtReason"
        Me.tblFields.Controls.Add(Me.txtReason, 3, 1)
        '
        'chkIsPosted
        '
        Me.chkIsPosted.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkIsPosted.Text = "مرحل"
        Me.chkIsPosted.Size = New System.Drawing.Size(150, 28)
        Me.chkIsPosted.Name = "chkIsPosted"
        Me.tblFields.Controls.Add(Me.chkIsPosted, 0, 2)
        Me.tblFields.SetColumnSpan(Me.chkIsPosted, 2)
        Me.grpLocationInfo.Controls.Add(Me.tblFields)
        '
        'CtrSaveCancle1
        '
        Me.CtrSaveCancle1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CtrSaveCancle1.Size = New System.Drawing.Size(150, 36)
        Me.CtrSaveCancle1.Name = "CtrSaveCancle1"
        Me.grpLocationInfo.Controls.Add(Me.CtrSaveCancle1)
        '
        'tpKinds
        '
        Me.tpKinds.Text = "أنواع الحوافز"
        Me.tpKinds.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tpKinds.Name = "tpKinds"
        Me.tabMain.Controls.Add(Me.tpKinds)
        '
        'strIncentiveName
        '
        Me.strIncentiveName.DataPropertyName = "strIncentiveName"
        Me.strIncentiveName.FillWeight = 40!
        Me.strIncentiveName.HeaderText = "الاسم"
        Me.strIncentiveName.Name = "strIncentiveName"
        Me.strIncentiveName.ReadOnly = True
        Me.strIncentiveName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'strIncentive_Type_Name
        '
        Me.strIncentive_Type_Name.DataPropertyName = "strIncentive_Type_Name"
        Me.strIncentive_Type_Name.FillWeight = 25!
        Me.strIncentive_Type_Name.HeaderText = "طريقة الحساب"
        Me.strIncentive_Type_Name.Name = "strIncentive_Type_Name"
        Me.strIncentive_Type_Name.ReadOnly = True
        Me.strIncentive_Type_Name.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'dblIncentive_Value
        '
        Me.dblIncentive_Value.DataPropertyName = "dblIncentive_Value"
        Me.dblIncentive_Value.FillWeight = 20!
        Me.dblIncentive_Value.HeaderText = "القيمة"
        Me.dblIncentive_Value.Name = "dblIncentive_Value"
        Me.dblIncentive_Value.ReadOnly = True
        Me.dblIncentive_Value.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'intActive
        '
        Me.intActive.DataPropertyName = "intActive"
        Me.intActive.FillWeight = 15!
        Me.intActive.HeaderText = "فعال"
        Me.intActive.Name = "intActive"
        Me.intActive.ReadOnly = True
        Me.intActive.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.intActive.TrueValue = "1"
        Me.intActive.FalseValue = "0"
        '
        'dgvKinds
        '
        Me.dgvKinds.AllowUserToAddRows = False
        Me.dgvKinds.AllowUserToDeleteRows = False
        Me.dgvKinds.AllowUserToResizeRows = False
        Me.dgvKinds.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvKinds.BackgroundColor = System.Drawing.Color.White
        Me.dgvKinds.ColumnHeadersHeight = 40
        Me.dgvKinds.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.strIncentiveName, Me.strIncentive_Type_Name, Me.dblIncentive_Value, Me.intActive})
        Me.dgvKinds.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvKinds.MultiSelect = False
        Me.dgvKinds.ReadOnly = True
        Me.dgvKinds.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.dgvKinds.RowHeadersVisible = False
        Me.dgvKinds.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvKinds.Name = "dgvKinds"
        Me.tpKinds.Controls.Add(Me.dgvKinds)
        '
        'tblKinds
        '
        Me.tblKinds.ColumnCount = 4
        Me.tblKinds.Dock = System.Windows.Forms.DockStyle.Top
        Me.tblKinds.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tblKinds.RowCount = 3
        Me.tblKinds.Size = New System.Drawing.Size(700, 106)
        Me.tblKinds.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15!))
        Me.tblKinds.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35!))
        Me.tblKinds.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15!))
        Me.tblKinds.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35!))
        Me.tblKinds.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblKinds.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblKinds.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblKinds.Name = "tblKinds"
        '
        'CtrMyLabel5
        '
        Me.CtrMyLabel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel5.strSetLabelText = "الاسم:"
        Me.CtrMyLabel5.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel5.Name = "CtrMyLabel5"
        Me.tblKinds.Controls.Add(Me.CtrMyLabel5, 0, 0)
        '
        'txtKindName
        '
        Me.txtKindName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtKindName.Size = New System.Drawing.Size(200, 28)
        Me.txtKindName.Required = True
        Me.txtKindName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtKindName.Name = "txtKindName"
        Me.tblKinds.Controls.Add(Me.txtKindName, 1, 0)
        '
        'CtrMyLabel6
        '
        Me.CtrMyLabel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel6.strSetLabelText = "طريقة الحساب:"
        Me.CtrMyLabel6.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel6.Name = "CtrMyLabel6"
        Me.tblKinds.Controls.Add(Me.CtrMyLabel6, 2, 0)
        '
        'cboKindType
        '
        Me.cboKindType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboKindType.Size = New System.Drawing.Size(200, 28)
        Me.cboKindType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKindType.ItemHeight = 22
        Me.cboKindType.Name = "cboKindType"
        Me.tblKinds.Controls.Add(Me.cboKindType, 3, 0)
        '
        'CtrMyLabel7
        '
        Me.CtrMyLabel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel7.strSetLabelText = "القيمة:"
        Me.CtrMyLabel7.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel7.Name = "CtrMyLabel7"
        Me.tblKinds.Controls.Add(Me.CtrMyLabel7, 0, 1)
        '
        'txtKindValue
        '
        Me.txtKindValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtKindValue.Size = New System.Drawing.Size(200, 28)
        Me.txtKindValue.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Money
        Me.txtKindValue.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtKindValue.Name = "txtKindValue"
        Me.tblKinds.Controls.Add(Me.txtKindValue, 1, 1)
        '
        'chkKindActive
        '
        Me.chkKindActive.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkKindActive.Text = "فعال"
        Me.chkKindActive.Checked = True
        Me.chkKindActive.Size = New System.Drawing.Size(150, 28)
        Me.chkKindActive.Name = "chkKindActive"
        Me.tblKinds.Controls.Add(Me.chkKindActive, 2, 1)
        Me.tblKinds.SetColumnSpan(Me.chkKindActive, 2)
        '
        'btnAddKind
        '
        Me.btnAddKind.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAddKind.Text = "إضافة"
        Me.btnAddKind.Size = New System.Drawing.Size(150, 28)
        Me.btnAddKind.Name = "btnAddKind"
        Me.tblKinds.Controls.Add(Me.btnAddKind, 0, 2)
        Me.tblKinds.SetColumnSpan(Me.btnAddKind, 2)
        '
        'btnDeleteKind
        '
        Me.btnDeleteKind.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDeleteKind.Text = "حذف"
        Me.btnDeleteKind.Size = New System.Drawing.Size(150, 28)
        Me.btnDeleteKind.Name = "btnDeleteKind"
        Me.tblKinds.Controls.Add(Me.btnDeleteKind, 2, 2)
        Me.tblKinds.SetColumnSpan(Me.btnDeleteKind, 2)
        Me.tpKinds.Controls.Add(Me.tblKinds)
        '
        'frmPunish_Rewards
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(860, 620)
        Me.Name = "frmPunish_Rewards"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.strSetScreenName = "المكافئات و الخصومات"
        Me.Text = "المكافئات و الخصومات"
        Me.Guna2Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tabMain As System.Windows.Forms.TabControl
    Friend WithEvents tpItems As System.Windows.Forms.TabPage
    Friend WithEvents grpLocation As System.Windows.Forms.GroupBox
    Friend WithEvents dtmIssueDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dblAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents strTheReason As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents intIsPosted As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgvExecutionMethod As NorreNor.ctrDataGridView
    Friend WithEvents CtrEditDeleteAdd1 As NorreNor.CtrEditDeleteAdd
    Friend WithEvents tblPager As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CtrRowCounter1 As NorreNor.ctrRowCounter
    Friend WithEvents btnLast As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnNext As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents lblPageNo As System.Windows.Forms.Label
    Friend WithEvents btnPre As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnFirst As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents grpLocationInfo As Guna.UI2.WinForms.Guna2GroupBox
    Friend WithEvents tblFields As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CtrMyLabel1 As NorreNor.ctrMyLabel
    Friend WithEvents cboEmployee As NorreNor.ctrComboBox
    Friend WithEvents CtrMyLabel2 As NorreNor.ctrMyLabel
    Friend WithEvents txtAmount As NorreNor.ctrTextBox
    Friend WithEvents CtrMyLabel3 As NorreNor.ctrMyLabel
    Friend WithEvents dtpIssueDate As NorreNor.ctrDateTime
    Friend WithEvents CtrMyLabel4 As NorreNor.ctrMyLabel
    Friend WithEvents txtReason As NorreNor.ctrTextBox
    Friend WithEvents chkIsPosted As System.Windows.Forms.CheckBox
    Friend WithEvents CtrSaveCancle1 As NorreNor.ctrSaveCancle
    Friend WithEvents tpKinds As System.Windows.Forms.TabPage
    Friend WithEvents strIncentiveName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents strIncentive_Type_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dblIncentive_Value As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents intActive As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgvKinds As NorreNor.ctrDataGridView
    Friend WithEvents tblKinds As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CtrMyLabel5 As NorreNor.ctrMyLabel
    Friend WithEvents txtKindName As NorreNor.ctrTextBox
    Friend WithEvents CtrMyLabel6 As NorreNor.ctrMyLabel
    Friend WithEvents cboKindType As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents CtrMyLabel7 As NorreNor.ctrMyLabel
    Friend WithEvents txtKindValue As NorreNor.ctrTextBox
    Friend WithEvents chkKindActive As System.Windows.Forms.CheckBox
    Friend WithEvents btnAddKind As Guna.UI.WinForms.GunaButton
    Friend WithEvents btnDeleteKind As Guna.UI.WinForms.GunaButton
End Class
