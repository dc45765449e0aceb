<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmpSalary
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
        Me.tblEmployee = New System.Windows.Forms.TableLayoutPanel()
        Me.CtrMyLabel1 = New NorreNor.ctrMyLabel()
        Me.cboEmployee = New NorreNor.ctrComboBox()
        Me.tpSalary = New System.Windows.Forms.TabPage()
        Me.tblSalary = New System.Windows.Forms.TableLayoutPanel()
        Me.CtrMyLabel2 = New NorreNor.ctrMyLabel()
        Me.txtMainSal = New NorreNor.ctrTextBox()
        Me.CtrMyLabel3 = New NorreNor.ctrMyLabel()
        Me.txtSocialSal = New NorreNor.ctrTextBox()
        Me.CtrMyLabel4 = New NorreNor.ctrMyLabel()
        Me.txtNetSal = New NorreNor.ctrTextBox()
        Me.CtrMyLabel5 = New NorreNor.ctrMyLabel()
        Me.txtSocialSecNo = New NorreNor.ctrTextBox()
        Me.chkSalActive = New System.Windows.Forms.CheckBox()
        Me.CtrSaveCancle1 = New NorreNor.ctrSaveCancle()
        Me.tpServices = New System.Windows.Forms.TabPage()
        Me.strServiceName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strCalculate_Type = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dblValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dtmEffectiveDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvServices = New NorreNor.ctrDataGridView(Me.components)
        Me.tblServices = New System.Windows.Forms.TableLayoutPanel()
        Me.CtrMyLabel6 = New NorreNor.ctrMyLabel()
        Me.cboIncentive = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.btnAddIncentive = New Guna.UI.WinForms.GunaButton()
        Me.CtrMyLabel7 = New NorreNor.ctrMyLabel()
        Me.cboCut = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.btnAddCut = New Guna.UI.WinForms.GunaButton()
        Me.btnDeleteService = New Guna.UI.WinForms.GunaButton()
        Me.tpLoans = New System.Windows.Forms.TabPage()
        Me.dtmIssueDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dblAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strTheReason = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.intNoofPayments = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strStatus_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvLoans = New NorreNor.ctrDataGridView(Me.components)
        Me.ddtmPayDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ddblAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dintIsPaid = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgvLoanDetail = New NorreNor.ctrDataGridView(Me.components)
        Me.tblLoan = New System.Windows.Forms.TableLayoutPanel()
        Me.CtrMyLabel8 = New NorreNor.ctrMyLabel()
        Me.txtLoanAmount = New NorreNor.ctrTextBox()
        Me.CtrMyLabel9 = New NorreNor.ctrMyLabel()
        Me.txtLoanReason = New NorreNor.ctrTextBox()
        Me.CtrMyLabel10 = New NorreNor.ctrMyLabel()
        Me.dtpLoanIssue = New NorreNor.ctrDateTime()
        Me.CtrMyLabel11 = New NorreNor.ctrMyLabel()
        Me.dtpLoanStart = New NorreNor.ctrDateTime()
        Me.CtrMyLabel12 = New NorreNor.ctrMyLabel()
        Me.txtNoofPayments = New NorreNor.ctrTextBox()
        Me.btnAddLoan = New Guna.UI.WinForms.GunaButton()
        Me.btnDeleteLoan = New Guna.UI.WinForms.GunaButton()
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
        'tblEmployee
        '
        Me.tblEmployee.ColumnCount = 2
        Me.tblEmployee.Dock = System.Windows.Forms.DockStyle.Top
        Me.tblEmployee.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tblEmployee.RowCount = 1
        Me.tblEmployee.Size = New System.Drawing.Size(700, 38)
        Me.tblEmployee.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15!))
        Me.tblEmployee.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35!))
        Me.tblEmployee.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblEmployee.Name = "tblEmployee"
        '
        'CtrMyLabel1
        '
        Me.CtrMyLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel1.strSetLabelText = "الموظف:"
        Me.CtrMyLabel1.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel1.Name = "CtrMyLabel1"
        Me.tblEmployee.Controls.Add(Me.CtrMyLabel1, 0, 0)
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
        Me.tblEmployee.Controls.Add(Me.cboEmployee, 1, 0)
        Me.Guna2Panel1.Controls.Add(Me.tblEmployee)
        '
        'tpSalary
        '
        Me.tpSalary.Text = "الراتب"
        Me.tpSalary.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tpSalary.Name = "tpSalary"
        Me.tabMain.Controls.Add(Me.tpSalary)
        '
        'tblSalary
        '
        Me.tblSalary.ColumnCount = 4
        Me.tblSalary.Dock = System.Windows.Forms.DockStyle.Top
        Me.tblSalary.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tblSalary.RowCount = 3
        Me.tblSalary.Size = New System.Drawing.Size(700, 106)
        Me.tblSalary.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15!))
        Me.tblSalary.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35!))
        Me.tblSalary.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15!))
        Me.tblSalary.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35!))
        Me.tblSalary.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblSalary.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblSalary.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblSalary.Name = "tblSalary"
        '
        'CtrMyLabel2
        '
        Me.CtrMyLabel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel2.strSetLabelText = "الراتب الأساسي:"
        Me.CtrMyLabel2.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel2.Name = "CtrMyLabel2"
        Me.tblSalary.Controls.Add(Me.CtrMyLabel2, 0, 0)
        '
        'txtMainSal
        '
        Me.txtMainSal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMainSal.Size = New System.Drawing.Size(200, 28)
        Me.txtMainSal.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Money
        Me.txtMainSal.Required = True
        Me.txtMainSal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtMainSal.Name = "txtMainSal"
        Me.tblSalary.Controls.Add(Me.txtMainSal, 1, 0)
        '
        'CtrMyLabel3
        '
        Me.CtrMyLabel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel3.strSetLabelText = "الضمان الاجتماعي:"
        Me.CtrMyLabel3.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel3.Name = "CtrMyLabel3"
        Me.tblSalary.Controls.Add(Me.CtrMyLabel3, 2, 0)
        '
        'txtSocialSal
        '
        Me.txtSocialSal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSocialSal.Size = New System.Drawing.Size(200, 28)
        Me.txtSocialSal.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Money
        Me.txtSocialSal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSocialSal.Name = "txtSocialSal"
        Me.tblSalary.Controls.Add(Me.txtSocialSal, 3, 0)
        '
        'CtrMyLabel4
        '
        Me.CtrMyLabel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel4.strSetLabelText = "صافي الراتب:"
        Me.CtrMyLabel4.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel4.Name = "CtrMyLabel4"
        Me.tblSalary.Controls.Add(Me.CtrMyLabel4, 0, 1)
        '
        'txtNetSal
        '
        Me.txtNetSal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNetSal.Size = New System.Drawing.Size(200, 28)
        Me.txtNetSal.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Money
        Me.txtNetSal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtNetSal.Name = "txtNetSal"
        Me.tblSalary.Controls.Add(Me.txtNetSal, 1, 1)
        '
        'CtrMyLabel5
        '
        Me.CtrMyLabel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel5.strSetLabelText = "رقم الضمان:"
        Me.CtrMyLabel5.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel5.Name = "CtrMyLabel5"
        Me.tblSalary.Controls.Add(Me.CtrMyLabel5, 2, 1)
        '
        'txtSocialSecNo
        '
        Me.txtSocialSecNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSocialSecNo.Size = New System.Drawing.Size(200, 28)
        Me.txtSocialSecNo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSocialSecNo.Name = "txtSocialSecNo"
        Me.tblSalary.Controls.Add(Me.txtSocialSecNo, 3, 1)
        '
        'chkSalActive
        '
        Me.chkSalActive.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkSalActive.Text = "فعال"
        Me.chkSalActive.Checked = True
        Me.chkSalActive.Size = New System.Drawing.Size(150, 28)
        Me.chkSalActive.Name = "chkSalActive"
        Me.tblSalary.Controls.Add(Me.chkSalActive, 0, 2)
        Me.tblSalary.SetColumnSpan(Me.chkSalActive, 2)
        Me.tpSalary.Controls.Add(Me.tblSalary)
        '
        'CtrSaveCancle1
        '
        Me.CtrSaveCancle1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CtrSaveCancle1.Size = New System.Drawing.Size(150, 36)
        Me.CtrSaveCancle1.Name = "CtrSaveCancle1"
        Me.tpSalary.Controls.Add(Me.CtrSaveCancle1)
        '
        'tpServices
        '
        Me.tpServices.Text = "الحوافز و الخصومات"
        Me.tpServices.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tpServices.Name = "tpServices"
        Me.tabMain.Controls.Add(Me.tpServices)
        '
        'strServiceName
        '
        Me.strServiceName.DataPropertyName = "strServiceName"
        Me.strServiceName.FillWeight = 40!
        Me.strServiceName.HeaderText = "البند"
        Me.strServiceName.Name = "strServiceName"
        Me.strServiceName.ReadOnly = True
        Me.strServiceName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'strCalculate_Type
        '
        Me.strCalculate_Type.DataPropertyName = "strCalculate_Type"
        Me.strCalculate_Type.FillWeight = 20!
        Me.strCalculate_Type.HeaderText = "طريقة الحساب"
        Me.strCalculate_Type.Name = "strCalculate_Type"
        Me.strCalculate_Type.ReadOnly = True
        Me.strCalculate_Type.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'dblValue
        '
        Me.dblValue.DataPropertyName = "dblValue"
        Me.dblValue.FillWeight = 20!
        Me.dblValue.HeaderText = "القيمة"
        Me.dblValue.Name = "dblValue"
        Me.dblValue.ReadOnly = True
        Me.dblValue.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'dtmEffectiveDate
        '
        Me.dtmEffectiveDate.DataPropertyName = "dtmEffectiveDate"
        Me.dtmEffectiveDate.FillWeight = 20!
        Me.dtmEffectiveDate.HeaderText = "التاريخ"
        Me.dtmEffectiveDate.Name = "dtmEffectiveDate"
        Me.dtmEffectiveDate.ReadOnly = True
        Me.dtmEffectiveDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'dgvServices
        '
        Me.dgvServices.AllowUserToAddRows = False
        Me.dgvServices.AllowUserToDeleteRows = False
        Me.dgvServices.AllowUserToResizeRows = False
        Me.dgvServices.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvServices.BackgroundColor = System.Drawing.Color.White
        Me.dgvServices.ColumnHeadersHeight = 40
        Me.dgvServices.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.strServiceName, Me.strCalculate_Type, Me.dblValue, Me.dtmEffectiveDate})
        Me.dgvServices.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvServices.MultiSelect = False
        Me.dgvServices.ReadOnly = True
        Me.dgvServices.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.dgvServices.RowHeadersVisible = False
        Me.dgvServices.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvServices.Name = "dgvServices"
        Me.tpServices.Controls.Add(Me.dgvServices)
        '
        'tblServices
        '
        Me.tblServices.ColumnCount = 4
        Me.tblServices.Dock = System.Windows.Forms.DockStyle.Top
        Me.tblServices.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tblServices.RowCount = 3
        Me.tblServices.Size = New System.Drawing.Size(700, 106)
        Me.tblServices.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15!))
        Me.tblServices.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35!))
        Me.tblServices.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15!))
        Me.tblServices.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35!))
        Me.tblServices.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblServices.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblServices.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblServices.Name = "tblServices"
        '
        'CtrMyLabel6
        '
        Me.CtrMyLabel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel6.strSetLabelText = "الحافز:"
        Me.CtrMyLabel6.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel6.Name = "CtrMyLabel6"
        Me.tblServices.Controls.Add(Me.CtrMyLabel6, 0, 0)
        '
        'cboIncentive
        '
        Me.cboIncentive.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboIncentive.Size = New System.Drawing.Size(200, 28)
        Me.cboIncentive.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIncentive.ItemHeight = 22
        Me.cboIncentive.Name = "cboIncentive"
        Me.tblServices.Controls.Add(Me.cboIncentive, 1, 0)
        '
        'btnAddIncentive
        '
        Me.btnAddIncentive.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAddIncentive.Text = "إضافة حافز"
        Me.btnAddIncentive.Size = New System.Drawing.Size(150, 28)
        Me.btnAddIncentive.Name = "btnAddIncentive"
        Me.tblServices.Controls.Add(Me.btnAddIncentive, 2, 0)
        Me.tblServices.SetColumnSpan(Me.btnAddIncentive, 2)
        '
        'CtrMyLabel7
        '
        Me.CtrMyLabel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel7.strSetLabelText = "الخصم:"
        Me.CtrMyLabel7.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel7.Name = "CtrMyLabel7"
        Me.tblServices.Controls.Add(Me.CtrMyLabel7, 0, 1)
        '
        'cboCut
        '
        Me.cboCut.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboCut.Size = New System.Drawing.Size(200, 28)
        Me.cboCut.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCut.ItemHeight = 22
        Me.cboCut.Name = "cboCut"
        Me.tblServices.Controls.Add(Me.cboCut, 1, 1)
        '
        'btnAddCut
        '
        Me.btnAddCut.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAddCut.Text = "إضافة خصم"
        Me.btnAddCut.Size = New System.Drawing.Size(150, 28)
        Me.btnAddCut.Name = "btnAddCut"
        Me.tblServices.Controls.Add(Me.btnAddCut, 2, 1)
        Me.tblServices.SetColumnSpan(Me.btnAddCut, 2)
        '
        'btnDeleteService
        '
        Me.btnDeleteService.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDeleteService.Text = "حذف"
        Me.btnDeleteService.Size = New System.Drawing.Size(150, 28)
        Me.btnDeleteService.Name = "btnDeleteService"
        Me.tblServices.Controls.Add(Me.btnDeleteService, 2, 2)
        Me.tblServices.SetColumnSpan(Me.btnDeleteService, 2)
        Me.tpServices.Controls.Add(Me.tblServices)
        '
        'tpLoans
        '
        Me.tpLoans.Text = "السلف المالية"
        Me.tpLoans.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tpLoans.Name = "tpLoans"
        Me.tabMain.Controls.Add(Me.tpLoans)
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
        Me.strTheReason.FillWeight = 35!
        Me.strTheReason.HeaderText = "السبب"
        Me.strTheReason.Name = "strTheReason"
        Me.strTheReason.ReadOnly = True
        Me.strTheReason.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'intNoofPayments
        '
        Me.intNoofPayments.DataPropertyName = "intNoofPayments"
        Me.intNoofPayments.FillWeight = 15!
        Me.intNoofPayments.HeaderText = "عدد الدفعات"
        Me.intNoofPayments.Name = "intNoofPayments"
        Me.intNoofPayments.ReadOnly = True
        Me.intNoofPayments.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'strStatus_Name
        '
        Me.strStatus_Name.DataPropertyName = "strStatus_Name"
        Me.strStatus_Name.FillWeight = 10!
        Me.strStatus_Name.HeaderText = "الحالة"
        Me.strStatus_Name.Name = "strStatus_Name"
        Me.strStatus_Name.ReadOnly = True
        Me.strStatus_Name.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'dgvLoans
        '
        Me.dgvLoans.AllowUserToAddRows = False
        Me.dgvLoans.AllowUserToDeleteRows = False
        Me.dgvLoans.AllowUserToResizeRows = False
        Me.dgvLoans.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvLoans.BackgroundColor = System.Drawing.Color.White
        Me.dgvLoans.ColumnHeadersHeight = 40
        Me.dgvLoans.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dtmIssueDate, Me.dblAmount, Me.strTheReason, Me.intNoofPayments, Me.strStatus_Name})
        Me.dgvLoans.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvLoans.MultiSelect = False
        Me.dgvLoans.ReadOnly = True
        Me.dgvLoans.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.dgvLoans.RowHeadersVisible = False
        Me.dgvLoans.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvLoans.Name = "dgvLoans"
        Me.tpLoans.Controls.Add(Me.dgvLoans)
        '
        'ddtmPayDate
        '
        Me.ddtmPayDate.DataPropertyName = "dtmPayDate"
        Me.ddtmPayDate.FillWeight = 40!
        Me.ddtmPayDate.HeaderText = "تاريخ الدفعة"
        Me.ddtmPayDate.Name = "ddtmPayDate"
        Me.ddtmPayDate.ReadOnly = True
        Me.ddtmPayDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'ddblAmount
        '
        Me.ddblAmount.DataPropertyName = "dblAmount"
        Me.ddblAmount.FillWeight = 40!
        Me.ddblAmount.HeaderText = "المبلغ"
        Me.ddblAmount.Name = "ddblAmount"
        Me.ddblAmount.ReadOnly = True
        Me.ddblAmount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'dintIsPaid
        '
        Me.dintIsPaid.DataPropertyName = "intIsPaid"
        Me.dintIsPaid.FillWeight = 20!
        Me.dintIsPaid.HeaderText = "مدفوعة"
        Me.dintIsPaid.Name = "dintIsPaid"
        Me.dintIsPaid.ReadOnly = True
        Me.dintIsPaid.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.dintIsPaid.TrueValue = "1"
        Me.dintIsPaid.FalseValue = "0"
        '
        'dgvLoanDetail
        '
        Me.dgvLoanDetail.AllowUserToAddRows = False
        Me.dgvLoanDetail.AllowUserToDeleteRows = False
        Me.dgvLoanDetail.AllowUserToResizeRows = False
        Me.dgvLoanDetail.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvLoanDetail.BackgroundColor = System.Drawing.Color.White
        Me.dgvLoanDetail.ColumnHeadersHeight = 40
        Me.dgvLoanDetail.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ddtmPayDate, Me.ddblAmount, Me.dintIsPaid})
        Me.dgvLoanDetail.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.dgvLoanDetail.MultiSelect = False
        Me.dgvLoanDetail.ReadOnly = True
        Me.dgvLoanDetail.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.dgvLoanDetail.RowHeadersVisible = False
        Me.dgvLoanDetail.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvLoanDetail.Name = "dgvLoanDetail"
        Me.tpLoans.Controls.Add(Me.dgvLoanDetail)
        Me.dgvLoanDetail.Size = New System.Drawing.Size(600, 150)
        '
        'tblLoan
        '
        Me.tblLoan.ColumnCount = 4
        Me.tblLoan.Dock = System.Windows.Forms.DockStyle.Top
        Me.tblLoan.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tblLoan.RowCount = 4
        Me.tblLoan.Size = New System.Drawing.Size(700, 140)
        Me.tblLoan.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15!))
        Me.tblLoan.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35!))
        Me.tblLoan.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15!))
        Me.tblLoan.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35!))
        Me.tblLoan.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblLoan.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblLoan.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblLoan.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblLoan.Name = "tblLoan"
        '
        'CtrMyLabel8
        '
        Me.CtrMyLabel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel8.strSetLabelText = "المبلغ:"
        Me.CtrMyLabel8.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel8.Name = "CtrMyLabel8"
        Me.tblLoan.Controls.Add(Me.CtrMyLabel8, 0, 0)
        '
        'txtLoanAmount
        '
        Me.txtLoanAmount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLoanAmount.Size = New System.Drawing.Size(200, 28)
        Me.txtLoanAmount.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Money
        Me.txtLoanAmount.Required = True
        Me.txtLoanAmount.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtLoanAmount.Name = "txtLoanAmount"
        Me.tblLoan.Controls.Add(Me.txtLoanAmount, 1, 0)
        '
        'CtrMyLabel9
        '
        Me.CtrMyLabel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel9.strSetLabelText = "السبب:"
        Me.CtrMyLabel9.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel9.Name = "CtrMyLabel9"
        Me.tblLoan.Controls.Add(Me.CtrMyLabel9, 2, 0)
        '
        'txtLoanReason
        '
        Me.txtLoanReason.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLoanReason.Size = New System.Drawing.Size(200, 28)
        Me.txtLoanReason.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtLoanReason.Name = "txtLoanReason"
        Me.tblLoan.Controls.Add(Me.txtLoanReason, 3, 0)
        '
        'CtrMyLabel10
        '
        Me.CtrMyLabel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel10.strSetLabelText = "تاريخ السلفة:"
        Me.CtrMyLabel10.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel10.Name = "CtrMyLabel10"
        Me.tblLoan.Controls.Add(Me.CtrMyLabel10, 0, 1)
        '
        'dtpLoanIssue
        '
        Me.dtpLoanIssue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtpLoanIssue.Size = New System.Drawing.Size(200, 28)
        Me.dtpLoanIssue.Name = "dtpLoanIssue"
        Me.tblLoan.Controls.Add(Me.dtpLoanIssue, 1, 1)
        '
        'CtrMyLabel11
        '
        Me.CtrMyLabel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel11.strSetLabelText = "بداية السداد:"
        Me.CtrMyLabel11.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel11.Name = "CtrMyLabel11"
        Me.tblLoan.Controls.Add(Me.CtrMyLabel11, 2, 1)
        '
        'dtpLoanStart
        '
        Me.dtpLoanStart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtpLoanStart.Size = New System.Drawing.Size(200, 28)
        Me.dtpLoanStart.Name = "dtpLoanStart"
        Me.tblLoan.Controls.Add(Me.dtpLoanStart, 3, 1)
        '
        'CtrMyLabel12
        '
        Me.CtrMyLabel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel12.strSetLabelText = "عدد الدفعات:"
        Me.CtrMyLabel12.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel12.Name = "CtrMyLabel12"
        Me.tblLoan.Controls.Add(Me.CtrMyLabel12, 0, 2)
        '
        'txtNoofPayments
        '
        Me.txtNoofPayments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNoofPayments.Size = New System.Drawing.Size(200, 28)
        Me.txtNoofPayments.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Numeric
        Me.txtNoofPayments.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtNoofPayments.Name = "txtNoofPayments"
        Me.tblLoan.Controls.Add(Me.txtNoofPayments, 1, 2)
        '
        'btnAddLoan
        '
        Me.btnAddLoan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAddLoan.Text = "إضافة سلفة"
        Me.btnAddLoan.Size = New System.Drawing.Size(150, 28)
        Me.btnAddLoan.Name = "btnAddLoan"
        Me.tblLoan.Controls.Add(Me.btnAddLoan, 0, 3)
        Me.tblLoan.SetColumnSpan(Me.btnAddLoan, 2)
        '
        'btnDeleteLoan
        '
        Me.btnDeleteLoan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDeleteLoan.Text = "حذف"
        Me.btnDeleteLoan.Size = New System.Drawing.Size(150, 28)
        Me.btnDeleteLoan.Name = "btnDeleteLoan"
        Me.tblLoan.Controls.Add(Me.btnDeleteLoan, 2, 3)
        Me.tblLoan.SetColumnSpan(Me.btnDeleteLoan, 2)
        Me.tpLoans.Controls.Add(Me.tblLoan)
        '
        'frmEmpSalary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(860, 620)
        Me.Name = "frmEmpSalary"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.strSetScreenName = "رواتب الموظفين"
        Me.Text = "رواتب الموظفين"
        Me.Guna2Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tabMain As System.Windows.Forms.TabControl
    Friend WithEvents tblEmployee As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CtrMyLabel1 As NorreNor.ctrMyLabel
    Friend WithEvents cboEmployee As NorreNor.ctrComboBox
    Friend WithEvents tpSalary As System.Windows.Forms.TabPage
    Friend WithEvents tblSalary As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CtrMyLabel2 As NorreNor.ctrMyLabel
    Friend WithEvents txtMainSal As NorreNor.ctrTextBox
    Friend WithEvents CtrMyLabel3 As NorreNor.ctrMyLabel
    Friend WithEvents txtSocialSal As NorreNor.ctrTextBox
    Friend WithEvents CtrMyLabel4 As NorreNor.ctrMyLabel
    Friend WithEvents txtNetSal As NorreNor.ctrTextBox
    Friend WithEvents CtrMyLabel5 As NorreNor.ctrMyLabel
    Friend WithEvents txtSocialSecNo As NorreNor.ctrTextBox
    Friend WithEvents chkSalActive As System.Windows.Forms.CheckBox
    Friend WithEvents CtrSaveCancle1 As NorreNor.ctrSaveCancle
    Friend WithEvents tpServices As System.Windows.Forms.TabPage
    Friend WithEvents strServiceName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents strCalculate_Type As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dblValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtmEffectiveDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvServices As NorreNor.ctrDataGridView
    Friend WithEvents tblServices As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CtrMyLabel6 As NorreNor.ctrMyLabel
    Friend WithEvents cboIncentive As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents btnAddIncentive As Guna.UI.WinForms.GunaButton
    Friend WithEvents CtrMyLabel7 As NorreNor.ctrMyLabel
    Friend WithEvents cboCut As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents btnAddCut As Guna.UI.WinForms.GunaButton
    Friend WithEvents btnDeleteService As Guna.UI.WinForms.GunaButton
    Friend WithEvents tpLoans As System.Windows.Forms.TabPage
    Friend WithEvents dtmIssueDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dblAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents strTheReason As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents intNoofPayments As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents strStatus_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvLoans As NorreNor.ctrDataGridView
    Friend WithEvents ddtmPayDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ddblAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dintIsPaid As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgvLoanDetail As NorreNor.ctrDataGridView
    Friend WithEvents tblLoan As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CtrMyLabel8 As NorreNor.ctrMyLabel
    Friend WithEvents txtLoanAmount As NorreNor.ctrTextBox
    Friend WithEvents CtrMyLabel9 As NorreNor.ctrMyLabel
    Friend WithEvents txtLoanReason As NorreNor.ctrTextBox
    Friend WithEvents CtrMyLabel10 As NorreNor.ctrMyLabel
    Friend WithEvents dtpLoanIssue As NorreNor.ctrDateTime
    Friend WithEvents CtrMyLabel11 As NorreNor.ctrMyLabel
    Friend WithEvents dtpLoanStart As NorreNor.ctrDateTime
    Friend WithEvents CtrMyLabel12 As NorreNor.ctrMyLabel
    Friend WithEvents txtNoofPayments As NorreNor.ctrTextBox
    Friend WithEvents btnAddLoan As Guna.UI.WinForms.GunaButton
    Friend WithEvents btnDeleteLoan As Guna.UI.WinForms.GunaButton
End Class
