<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTrasManual
    Inherits BaseForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grpInfo = New Guna.UI2.WinForms.Guna2GroupBox()
        Me.tblFields = New System.Windows.Forms.TableLayoutPanel()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.dtpDate = New Guna.UI.WinForms.GunaDateTimePicker()
        Me.lblDesc = New System.Windows.Forms.Label()
        Me.txtDesc = New ctrTextBox()
        Me.lblAccount = New System.Windows.Forms.Label()
        Me.cboAccount = New ctrComboBox()
        Me.lblDebitLine = New System.Windows.Forms.Label()
        Me.txtDebit = New ctrTextBox()
        Me.lblCreditLine = New System.Windows.Forms.Label()
        Me.txtCredit = New ctrTextBox()
        Me.pnlLineButtons = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnAddLine = New System.Windows.Forms.Button()
        Me.btnDeleteLine = New System.Windows.Forms.Button()
        Me.dgvLines = New System.Windows.Forms.DataGridView()
        Me.strAccountName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dblDebit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dblCredit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlBottom = New System.Windows.Forms.FlowLayoutPanel()
        Me.lblDebitCaption = New System.Windows.Forms.Label()
        Me.lblDebit = New System.Windows.Forms.Label()
        Me.lblCreditCaption = New System.Windows.Forms.Label()
        Me.lblCredit = New System.Windows.Forms.Label()
        Me.CtrSaveCancle1 = New ctrSaveCancle()
        Me.grpInfo.SuspendLayout()
        Me.tblFields.SuspendLayout()
        Me.pnlLineButtons.SuspendLayout()
        CType(Me.dgvLines, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpInfo
        '
        Me.grpInfo.Controls.Add(Me.tblFields)
        Me.grpInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpInfo.Name = "grpInfo"
        Me.grpInfo.Size = New System.Drawing.Size(900, 160)
        Me.grpInfo.Text = "معلومات القيد"
        '
        'tblFields
        '
        Me.tblFields.ColumnCount = 4
        Me.tblFields.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.tblFields.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblFields.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.tblFields.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblFields.RowCount = 3
        Me.tblFields.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.tblFields.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.tblFields.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.tblFields.Controls.Add(Me.lblDate, 0, 0)
        Me.tblFields.Controls.Add(Me.dtpDate, 1, 0)
        Me.tblFields.Controls.Add(Me.lblDesc, 2, 0)
        Me.tblFields.Controls.Add(Me.txtDesc, 3, 0)
        Me.tblFields.Controls.Add(Me.lblAccount, 0, 1)
        Me.tblFields.Controls.Add(Me.cboAccount, 1, 1)
        Me.tblFields.Controls.Add(Me.lblDebitLine, 2, 1)
        Me.tblFields.Controls.Add(Me.txtDebit, 3, 1)
        Me.tblFields.Controls.Add(Me.lblCreditLine, 0, 2)
        Me.tblFields.Controls.Add(Me.txtCredit, 1, 2)
        Me.tblFields.Controls.Add(Me.pnlLineButtons, 3, 2)
        Me.tblFields.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblFields.Name = "tblFields"
        Me.tblFields.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        '
        'lblDate
        '
        Me.lblDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Text = "التاريخ:"
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpDate
        '
        Me.dtpDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.TabIndex = 1
        '
        'lblDesc
        '
        Me.lblDesc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDesc.Name = "lblDesc"
        Me.lblDesc.Text = "البيان:"
        Me.lblDesc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDesc
        '
        Me.txtDesc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDesc.Name = "txtDesc"
        Me.txtDesc.TabIndex = 2
        '
        'lblAccount
        '
        Me.lblAccount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAccount.Name = "lblAccount"
        Me.lblAccount.Text = "الحساب:*"
        Me.lblAccount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboAccount
        '
        Me.cboAccount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboAccount.Name = "cboAccount"
        Me.cboAccount.TabIndex = 3
        '
        'lblDebitLine
        '
        Me.lblDebitLine.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDebitLine.Name = "lblDebitLine"
        Me.lblDebitLine.Text = "مدين:"
        Me.lblDebitLine.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDebit
        '
        Me.txtDebit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDebit.Name = "txtDebit"
        Me.txtDebit.TabIndex = 4
        Me.txtDebit.Text = "0"
        '
        'lblCreditLine
        '
        Me.lblCreditLine.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCreditLine.Name = "lblCreditLine"
        Me.lblCreditLine.Text = "دائن:"
        Me.lblCreditLine.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCredit
        '
        Me.txtCredit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCredit.Name = "txtCredit"
        Me.txtCredit.TabIndex = 5
        Me.txtCredit.Text = "0"
        '
        'pnlLineButtons
        '
        Me.pnlLineButtons.Controls.Add(Me.btnAddLine)
        Me.pnlLineButtons.Controls.Add(Me.btnDeleteLine)
        Me.pnlLineButtons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlLineButtons.Name = "pnlLineButtons"
        '
        'btnAddLine
        '
        Me.btnAddLine.AutoSize = True
        Me.btnAddLine.Name = "btnAddLine"
        Me.btnAddLine.TabIndex = 6
        Me.btnAddLine.Text = "إضافة سطر"
        '
        'btnDeleteLine
        '
        Me.btnDeleteLine.AutoSize = True
        Me.btnDeleteLine.Name = "btnDeleteLine"
        Me.btnDeleteLine.TabIndex = 7
        Me.btnDeleteLine.Text = "حذف سطر"
        '
        'dgvLines
        '
        Me.dgvLines.AllowUserToAddRows = False
        Me.dgvLines.AllowUserToDeleteRows = False
        Me.dgvLines.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvLines.BackgroundColor = System.Drawing.Color.White
        Me.dgvLines.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.strAccountName, Me.dblDebit, Me.dblCredit})
        Me.dgvLines.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvLines.Name = "dgvLines"
        Me.dgvLines.ReadOnly = True
        Me.dgvLines.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.dgvLines.RowHeadersVisible = False
        Me.dgvLines.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'strAccountName
        '
        Me.strAccountName.DataPropertyName = "strAccountName"
        Me.strAccountName.HeaderText = "الحساب"
        Me.strAccountName.Name = "strAccountName"
        '
        'dblDebit
        '
        Me.dblDebit.DataPropertyName = "dblDebit"
        Me.dblDebit.HeaderText = "مدين"
        Me.dblDebit.Name = "dblDebit"
        '
        'dblCredit
        '
        Me.dblCredit.DataPropertyName = "dblCredit"
        Me.dblCredit.HeaderText = "دائن"
        Me.dblCredit.Name = "dblCredit"
        '
        'pnlBottom
        '
        Me.pnlBottom.Controls.Add(Me.lblDebitCaption)
        Me.pnlBottom.Controls.Add(Me.lblDebit)
        Me.pnlBottom.Controls.Add(Me.lblCreditCaption)
        Me.pnlBottom.Controls.Add(Me.lblCredit)
        Me.pnlBottom.Controls.Add(Me.CtrSaveCancle1)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.pnlBottom.Size = New System.Drawing.Size(900, 44)
        '
        'lblDebitCaption
        '
        Me.lblDebitCaption.AutoSize = True
        Me.lblDebitCaption.Margin = New System.Windows.Forms.Padding(3, 12, 3, 0)
        Me.lblDebitCaption.Name = "lblDebitCaption"
        Me.lblDebitCaption.Text = "مجموع المدين:"
        '
        'lblDebit
        '
        Me.lblDebit.AutoSize = True
        Me.lblDebit.Margin = New System.Windows.Forms.Padding(3, 12, 20, 0)
        Me.lblDebit.Name = "lblDebit"
        Me.lblDebit.Text = "0"
        '
        'lblCreditCaption
        '
        Me.lblCreditCaption.AutoSize = True
        Me.lblCreditCaption.Margin = New System.Windows.Forms.Padding(3, 12, 3, 0)
        Me.lblCreditCaption.Name = "lblCreditCaption"
        Me.lblCreditCaption.Text = "مجموع الدائن:"
        '
        'lblCredit
        '
        Me.lblCredit.AutoSize = True
        Me.lblCredit.Margin = New System.Windows.Forms.Padding(3, 12, 20, 0)
        Me.lblCredit.Name = "lblCredit"
        Me.lblCredit.Text = "0"
        '
        'CtrSaveCancle1
        '
        Me.CtrSaveCancle1.Name = "CtrSaveCancle1"
        Me.CtrSaveCancle1.Size = New System.Drawing.Size(135, 32)
        Me.CtrSaveCancle1.TabIndex = 8
        '
        'frmTrasManual
        '
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Guna2Panel1.Controls.Add(Me.dgvLines)
        Me.Guna2Panel1.Controls.Add(Me.grpInfo)
        Me.Guna2Panel1.Controls.Add(Me.pnlBottom)
        Me.Name = "frmTrasManual"
        Me.strSetScreenName = "قيد يدوي"
        Me.Text = "قيد يدوي"
        Me.grpInfo.ResumeLayout(False)
        Me.tblFields.ResumeLayout(False)
        Me.pnlLineButtons.ResumeLayout(False)
        Me.pnlLineButtons.PerformLayout()
        CType(Me.dgvLines, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBottom.ResumeLayout(False)
        Me.pnlBottom.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpInfo As Guna.UI2.WinForms.Guna2GroupBox
    Friend WithEvents tblFields As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents dtpDate As Guna.UI.WinForms.GunaDateTimePicker
    Friend WithEvents lblDesc As System.Windows.Forms.Label
    Friend WithEvents txtDesc As ctrTextBox
    Friend WithEvents lblAccount As System.Windows.Forms.Label
    Friend WithEvents cboAccount As ctrComboBox
    Friend WithEvents lblDebitLine As System.Windows.Forms.Label
    Friend WithEvents txtDebit As ctrTextBox
    Friend WithEvents lblCreditLine As System.Windows.Forms.Label
    Friend WithEvents txtCredit As ctrTextBox
    Friend WithEvents pnlLineButtons As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnAddLine As System.Windows.Forms.Button
    Friend WithEvents btnDeleteLine As System.Windows.Forms.Button
    Friend WithEvents dgvLines As System.Windows.Forms.DataGridView
    Friend WithEvents strAccountName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dblDebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dblCredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pnlBottom As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents lblDebitCaption As System.Windows.Forms.Label
    Friend WithEvents lblDebit As System.Windows.Forms.Label
    Friend WithEvents lblCreditCaption As System.Windows.Forms.Label
    Friend WithEvents lblCredit As System.Windows.Forms.Label
    Friend WithEvents CtrSaveCancle1 As ctrSaveCancle
End Class
