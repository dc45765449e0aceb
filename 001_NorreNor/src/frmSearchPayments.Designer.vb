<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmSearchPayments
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
    Friend WithEvents lblParty As Label
    Friend WithEvents ctrPartyName As NorreNor.ctrUsersLookup
    Friend WithEvents lblPaymentType As Label
    Friend WithEvents cboPaymentType As NorreNor.ctrComboBox
    Friend WithEvents lblVStatus As Label
    Friend WithEvents cboVStatus As NorreNor.ctrComboBox
    Friend WithEvents lblVType As Label
    Friend WithEvents cboVType As NorreNor.ctrComboBox
    Friend WithEvents lblFrom As Label
    Friend WithEvents dtpFrm As DateTimePicker
    Friend WithEvents lblTo As Label
    Friend WithEvents dtpTo As DateTimePicker
    Friend WithEvents btnSearch As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents lblCount As Label
    Friend WithEvents dgvExecutionMethod As NorreNor.ctrDataGridView
    Friend WithEvents strPaymentNo As DataGridViewTextBoxColumn
    Friend WithEvents strVoucherNo As DataGridViewTextBoxColumn
    Friend WithEvents dtmPayDate As DataGridViewTextBoxColumn
    Friend WithEvents strPartyName As DataGridViewTextBoxColumn
    Friend WithEvents strPaymentType As DataGridViewTextBoxColumn
    Friend WithEvents dblAmount As DataGridViewTextBoxColumn
    Friend WithEvents strVoucherType As DataGridViewTextBoxColumn
    Friend WithEvents strVoucherStatus As DataGridViewTextBoxColumn
    Friend WithEvents blnPosted As DataGridViewCheckBoxColumn
    Friend WithEvents strRelated_Name As DataGridViewTextBoxColumn
    Friend WithEvents strNote As DataGridViewTextBoxColumn

    ''' <summary>After frmSearchVoucher: the filters above (party, payment type, invoice status and type, payment dates), the payments below.</summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pnlFilter = New FlowLayoutPanel()
        Me.lblParty = New Label()
        Me.ctrPartyName = New NorreNor.ctrUsersLookup()
        Me.lblPaymentType = New Label()
        Me.cboPaymentType = New NorreNor.ctrComboBox()
        Me.lblVStatus = New Label()
        Me.cboVStatus = New NorreNor.ctrComboBox()
        Me.lblVType = New Label()
        Me.cboVType = New NorreNor.ctrComboBox()
        Me.lblFrom = New Label()
        Me.dtpFrm = New DateTimePicker()
        Me.lblTo = New Label()
        Me.dtpTo = New DateTimePicker()
        Me.btnSearch = New Guna.UI2.WinForms.Guna2Button()
        Me.lblCount = New Label()
        Me.dgvExecutionMethod = New NorreNor.ctrDataGridView(Me.components)
        Me.strPaymentNo = New DataGridViewTextBoxColumn()
        Me.strVoucherNo = New DataGridViewTextBoxColumn()
        Me.dtmPayDate = New DataGridViewTextBoxColumn()
        Me.strPartyName = New DataGridViewTextBoxColumn()
        Me.strPaymentType = New DataGridViewTextBoxColumn()
        Me.dblAmount = New DataGridViewTextBoxColumn()
        Me.strVoucherType = New DataGridViewTextBoxColumn()
        Me.strVoucherStatus = New DataGridViewTextBoxColumn()
        Me.blnPosted = New DataGridViewCheckBoxColumn()
        Me.strRelated_Name = New DataGridViewTextBoxColumn()
        Me.strNote = New DataGridViewTextBoxColumn()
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
        Me.lblParty.Name = "lblParty"
        Me.lblParty.AutoSize = True
        Me.lblParty.Margin = New Padding(6, 10, 2, 0)
        Me.lblParty.Text = "الطرف:"
        Me.ctrPartyName.Name = "ctrPartyName"
        Me.ctrPartyName.Lookup = NorreNor.ctrUsersLookup.LookupEnum.Participant
        Me.ctrPartyName.Size = New System.Drawing.Size(300, 32)
        Me.lblPaymentType.Name = "lblPaymentType"
        Me.lblPaymentType.AutoSize = True
        Me.lblPaymentType.Margin = New Padding(6, 10, 2, 0)
        Me.lblPaymentType.Text = "طريقة الدفع:"
        Me.cboPaymentType.Name = "cboPaymentType"
        Me.cboPaymentType.LookupType = ctrComboBox.LookupEnum.PaymentType
        Me.cboPaymentType.Size = New System.Drawing.Size(170, 30)
        Me.lblVStatus.Name = "lblVStatus"
        Me.lblVStatus.AutoSize = True
        Me.lblVStatus.Margin = New Padding(6, 10, 2, 0)
        Me.lblVStatus.Text = "حالة الفاتورة:"
        Me.cboVStatus.Name = "cboVStatus"
        Me.cboVStatus.LookupType = ctrComboBox.LookupEnum.VoucherStatus
        Me.cboVStatus.Size = New System.Drawing.Size(170, 30)
        Me.lblVType.Name = "lblVType"
        Me.lblVType.AutoSize = True
        Me.lblVType.Margin = New Padding(6, 10, 2, 0)
        Me.lblVType.Text = "نوع الفاتورة:"
        Me.cboVType.Name = "cboVType"
        Me.cboVType.LookupType = ctrComboBox.LookupEnum.VoucherType
        Me.cboVType.Size = New System.Drawing.Size(170, 30)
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
        Me.pnlFilter.Controls.AddRange(New Control() {Me.lblParty, Me.ctrPartyName, Me.lblPaymentType, Me.cboPaymentType, Me.lblVStatus, Me.cboVStatus, Me.lblVType, Me.cboVType, Me.lblFrom, Me.dtpFrm, Me.lblTo, Me.dtpTo, Me.btnSearch, Me.lblCount})
        '
        'dgvExecutionMethod
        '
        Me.dgvExecutionMethod.AllowUserToAddRows = False
        Me.dgvExecutionMethod.AllowUserToDeleteRows = False
        Me.dgvExecutionMethod.AutoGenerateColumns = False
        Me.dgvExecutionMethod.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvExecutionMethod.BackgroundColor = System.Drawing.Color.White
        Me.dgvExecutionMethod.ColumnHeadersHeight = 40
        Me.dgvExecutionMethod.Columns.AddRange(New DataGridViewColumn() {Me.strPaymentNo, Me.strVoucherNo, Me.dtmPayDate, Me.strPartyName, Me.strPaymentType, Me.dblAmount, Me.strVoucherType, Me.strVoucherStatus, Me.blnPosted, Me.strRelated_Name, Me.strNote})
        Me.dgvExecutionMethod.Dock = DockStyle.Fill
        Me.dgvExecutionMethod.Name = "dgvExecutionMethod"
        Me.dgvExecutionMethod.ReadOnly = True
        Me.dgvExecutionMethod.RowHeadersVisible = False
        Me.dgvExecutionMethod.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        '
        'columns
        '
        Me.strPaymentNo.DataPropertyName = "strPaymentNo"
        Me.strPaymentNo.HeaderText = "رقم الدفعة"
        Me.strPaymentNo.Name = "strPaymentNo"
        Me.strVoucherNo.DataPropertyName = "strVoucherNo"
        Me.strVoucherNo.HeaderText = "رقم الفاتورة"
        Me.strVoucherNo.Name = "strVoucherNo"
        Me.dtmPayDate.DataPropertyName = "dtmPayDate"
        Me.dtmPayDate.HeaderText = "التاريخ"
        Me.dtmPayDate.Name = "dtmPayDate"
        Me.strPartyName.DataPropertyName = "strPartyName"
        Me.strPartyName.HeaderText = "الطرف"
        Me.strPartyName.Name = "strPartyName"
        Me.strPaymentType.DataPropertyName = "strPaymentType"
        Me.strPaymentType.HeaderText = "طريقة الدفع"
        Me.strPaymentType.Name = "strPaymentType"
        Me.dblAmount.DataPropertyName = "dblAmount"
        Me.dblAmount.HeaderText = "القيمة"
        Me.dblAmount.Name = "dblAmount"
        Me.strVoucherType.DataPropertyName = "strVoucherType"
        Me.strVoucherType.HeaderText = "نوع الفاتورة"
        Me.strVoucherType.Name = "strVoucherType"
        Me.strVoucherStatus.DataPropertyName = "strVoucherStatus"
        Me.strVoucherStatus.HeaderText = "حالة الفاتورة"
        Me.strVoucherStatus.Name = "strVoucherStatus"
        Me.blnPosted.DataPropertyName = "blnPosted"
        Me.blnPosted.HeaderText = "مصدر"
        Me.blnPosted.Name = "blnPosted"
        Me.strRelated_Name.DataPropertyName = "strRelated_Name"
        Me.strRelated_Name.HeaderText = "متعلق بـ"
        Me.strRelated_Name.Name = "strRelated_Name"
        Me.strNote.DataPropertyName = "strNote"
        Me.strNote.HeaderText = "ملاحظات"
        Me.strNote.Name = "strNote"
        '
        'frmSearchPayments
        '
        Me.ClientSize = New System.Drawing.Size(1006, 540)
        Me.Guna2Panel1.Controls.Add(Me.dgvExecutionMethod)
        Me.Guna2Panel1.Controls.Add(Me.pnlFilter)
        Me.Name = "frmSearchPayments"
        Me.RightToLeft = RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "بحث المدفوعات"
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFilter.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
End Class
