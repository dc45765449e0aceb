<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmSearchMoneyAdv
    Inherits BaseForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnlFilter As FlowLayoutPanel
    Friend WithEvents lblMoneyRecord As Label
    Friend WithEvents txtCaseMoneyRecord As TextBox
    Friend WithEvents lblParty As Label
    Friend WithEvents ctrPartyName As NorreNor.ctrUsersLookup
    Friend WithEvents lblPaid As Label
    Friend WithEvents cboPaid As ComboBox
    Friend WithEvents lblIsFee As Label
    Friend WithEvents cboIsFee As ComboBox
    Friend WithEvents lblYear As Label
    Friend WithEvents cboYear As ComboBox
    Friend WithEvents lblFrom As Label
    Friend WithEvents dtpFrm As DateTimePicker
    Friend WithEvents lblTo As Label
    Friend WithEvents dtpTo As DateTimePicker
    Friend WithEvents btnSearch As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents lblCount As Label
    Friend WithEvents dgvExecutionMethod As NorreNor.ctrDataGridView
    Friend WithEvents strCaseMoneyCode As DataGridViewTextBoxColumn
    Friend WithEvents strName As DataGridViewTextBoxColumn
    Friend WithEvents strPartyName As DataGridViewTextBoxColumn
    Friend WithEvents strMoneyDesc As DataGridViewTextBoxColumn
    Friend WithEvents dtmDueDate As DataGridViewTextBoxColumn
    Friend WithEvents dblValue As DataGridViewTextBoxColumn
    Friend WithEvents strIsFee As DataGridViewTextBoxColumn
    Friend WithEvents strIsPaidName As DataGridViewTextBoxColumn
    Friend WithEvents strInvoiceNo As DataGridViewTextBoxColumn

    ''' <summary>After frmSearchVoucher: the filters above (money record, party, paid, fee or expense, due dates, year), the money rows below.</summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pnlFilter = New FlowLayoutPanel()
        Me.lblMoneyRecord = New Label()
        Me.txtCaseMoneyRecord = New TextBox()
        Me.lblParty = New Label()
        Me.ctrPartyName = New NorreNor.ctrUsersLookup()
        Me.lblPaid = New Label()
        Me.cboPaid = New ComboBox()
        Me.lblIsFee = New Label()
        Me.cboIsFee = New ComboBox()
        Me.lblYear = New Label()
        Me.cboYear = New ComboBox()
        Me.lblFrom = New Label()
        Me.dtpFrm = New DateTimePicker()
        Me.lblTo = New Label()
        Me.dtpTo = New DateTimePicker()
        Me.btnSearch = New Guna.UI2.WinForms.Guna2Button()
        Me.lblCount = New Label()
        Me.dgvExecutionMethod = New NorreNor.ctrDataGridView(Me.components)
        Me.strCaseMoneyCode = New DataGridViewTextBoxColumn()
        Me.strName = New DataGridViewTextBoxColumn()
        Me.strPartyName = New DataGridViewTextBoxColumn()
        Me.strMoneyDesc = New DataGridViewTextBoxColumn()
        Me.dtmDueDate = New DataGridViewTextBoxColumn()
        Me.dblValue = New DataGridViewTextBoxColumn()
        Me.strIsFee = New DataGridViewTextBoxColumn()
        Me.strIsPaidName = New DataGridViewTextBoxColumn()
        Me.strInvoiceNo = New DataGridViewTextBoxColumn()
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFilter.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlFilter: the filters, right to left
        '
        Me.pnlFilter.Dock = DockStyle.Top
        Me.pnlFilter.Height = 84
        Me.pnlFilter.Name = "pnlFilter"
        Me.pnlFilter.Padding = New Padding(6)
        Me.lblMoneyRecord.Name = "lblMoneyRecord"
        Me.lblMoneyRecord.AutoSize = True
        Me.lblMoneyRecord.Margin = New Padding(6, 10, 2, 0)
        Me.lblMoneyRecord.Text = "السجل المالي:"
        Me.txtCaseMoneyRecord.Name = "txtCaseMoneyRecord"
        Me.txtCaseMoneyRecord.Size = New System.Drawing.Size(120, 24)
        Me.lblParty.Name = "lblParty"
        Me.lblParty.AutoSize = True
        Me.lblParty.Margin = New Padding(6, 10, 2, 0)
        Me.lblParty.Text = "الطرف:"
        Me.ctrPartyName.Name = "ctrPartyName"
        Me.ctrPartyName.Lookup = NorreNor.ctrUsersLookup.LookupEnum.Participant
        Me.ctrPartyName.Size = New System.Drawing.Size(300, 32)
        Me.lblPaid.Name = "lblPaid"
        Me.lblPaid.AutoSize = True
        Me.lblPaid.Margin = New Padding(6, 10, 2, 0)
        Me.lblPaid.Text = "الدفع:"
        Me.cboPaid.Name = "cboPaid"
        Me.cboPaid.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cboPaid.Items.AddRange(New Object() {"الكل", "مدفوع", "غير مدفوع"})
        Me.cboPaid.Size = New System.Drawing.Size(120, 24)
        Me.lblIsFee.Name = "lblIsFee"
        Me.lblIsFee.AutoSize = True
        Me.lblIsFee.Margin = New Padding(6, 10, 2, 0)
        Me.lblIsFee.Text = "النوع:"
        Me.cboIsFee.Name = "cboIsFee"
        Me.cboIsFee.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cboIsFee.Items.AddRange(New Object() {"الكل", "أتعاب", "مصاريف"})
        Me.cboIsFee.Size = New System.Drawing.Size(120, 24)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.AutoSize = True
        Me.lblYear.Margin = New Padding(6, 10, 2, 0)
        Me.lblYear.Text = "السنة:"
        Me.cboYear.Name = "cboYear"
        Me.cboYear.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cboYear.Items.AddRange(New Object() {"الكل"})
        Me.cboYear.Size = New System.Drawing.Size(90, 24)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.AutoSize = True
        Me.lblFrom.Margin = New Padding(6, 10, 2, 0)
        Me.lblFrom.Text = "من:"
        Me.dtpFrm.Name = "dtpFrm"
        Me.dtpFrm.Format = DateTimePickerFormat.Short
        Me.dtpFrm.ShowCheckBox = True
        Me.dtpFrm.Checked = False
        Me.dtpFrm.Size = New System.Drawing.Size(130, 24)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.AutoSize = True
        Me.lblTo.Margin = New Padding(6, 10, 2, 0)
        Me.lblTo.Text = "إلى:"
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Format = DateTimePickerFormat.Short
        Me.dtpTo.ShowCheckBox = True
        Me.dtpTo.Checked = False
        Me.dtpTo.Size = New System.Drawing.Size(130, 24)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(100, 32)
        Me.btnSearch.Text = "بحث"
        Me.lblCount.Name = "lblCount"
        Me.lblCount.AutoSize = True
        Me.lblCount.Margin = New Padding(12, 10, 2, 0)
        Me.lblCount.Text = "No of Records: 0"
        Me.pnlFilter.Controls.AddRange(New Control() {Me.lblMoneyRecord, Me.txtCaseMoneyRecord, Me.lblParty, Me.ctrPartyName, Me.lblPaid, Me.cboPaid, Me.lblIsFee, Me.cboIsFee, Me.lblYear, Me.cboYear, Me.lblFrom, Me.dtpFrm, Me.lblTo, Me.dtpTo, Me.btnSearch, Me.lblCount})
        '
        'dgvExecutionMethod
        '
        Me.dgvExecutionMethod.AllowUserToAddRows = False
        Me.dgvExecutionMethod.AllowUserToDeleteRows = False
        Me.dgvExecutionMethod.AutoGenerateColumns = False
        Me.dgvExecutionMethod.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvExecutionMethod.BackgroundColor = System.Drawing.Color.White
        Me.dgvExecutionMethod.ColumnHeadersHeight = 40
        Me.dgvExecutionMethod.Columns.AddRange(New DataGridViewColumn() {Me.strCaseMoneyCode, Me.strName, Me.strPartyName, Me.strMoneyDesc, Me.dtmDueDate, Me.dblValue, Me.strIsFee, Me.strIsPaidName, Me.strInvoiceNo})
        Me.dgvExecutionMethod.Dock = DockStyle.Fill
        Me.dgvExecutionMethod.Name = "dgvExecutionMethod"
        Me.dgvExecutionMethod.ReadOnly = True
        Me.dgvExecutionMethod.RowHeadersVisible = False
        Me.dgvExecutionMethod.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        '
        'columns
        '
        Me.strCaseMoneyCode.DataPropertyName = "strCaseMoneyCode"
        Me.strCaseMoneyCode.HeaderText = "السجل المالي"
        Me.strCaseMoneyCode.Name = "strCaseMoneyCode"
        Me.strName.DataPropertyName = "strName"
        Me.strName.HeaderText = "البند"
        Me.strName.Name = "strName"
        Me.strPartyName.DataPropertyName = "strPartyName"
        Me.strPartyName.HeaderText = "الطرف"
        Me.strPartyName.Name = "strPartyName"
        Me.strMoneyDesc.DataPropertyName = "strMoneyDesc"
        Me.strMoneyDesc.HeaderText = "متعلق بـ"
        Me.strMoneyDesc.Name = "strMoneyDesc"
        Me.dtmDueDate.DataPropertyName = "dtmDueDate"
        Me.dtmDueDate.HeaderText = "تاريخ الاستحقاق"
        Me.dtmDueDate.Name = "dtmDueDate"
        Me.dblValue.DataPropertyName = "dblValue"
        Me.dblValue.HeaderText = "القيمة"
        Me.dblValue.Name = "dblValue"
        Me.strIsFee.DataPropertyName = "strIsFee"
        Me.strIsFee.HeaderText = "النوع"
        Me.strIsFee.Name = "strIsFee"
        Me.strIsPaidName.DataPropertyName = "strIsPaidName"
        Me.strIsPaidName.HeaderText = "الدفع"
        Me.strIsPaidName.Name = "strIsPaidName"
        Me.strInvoiceNo.DataPropertyName = "strInvoiceNo"
        Me.strInvoiceNo.HeaderText = "رقم الفاتورة"
        Me.strInvoiceNo.Name = "strInvoiceNo"
        '
        'frmSearchMoneyAdv
        '
        Me.ClientSize = New System.Drawing.Size(1006, 540)
        Me.Guna2Panel1.Controls.Add(Me.dgvExecutionMethod)
        Me.Guna2Panel1.Controls.Add(Me.pnlFilter)
        Me.Name = "frmSearchMoneyAdv"
        Me.RightToLeft = RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "بحث المالية"
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFilter.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
End Class
