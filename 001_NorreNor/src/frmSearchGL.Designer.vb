<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSearchGL
    Inherits BaseForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tblFilter = New System.Windows.Forms.TableLayoutPanel()
        Me.lblFrom = New System.Windows.Forms.Label()
        Me.dtpFrom = New Guna.UI.WinForms.GunaDateTimePicker()
        Me.lblTo = New System.Windows.Forms.Label()
        Me.dtpTo = New Guna.UI.WinForms.GunaDateTimePicker()
        Me.lblDesc = New System.Windows.Forms.Label()
        Me.txtDesc = New ctrTextBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.dgvExecutionMethod = New System.Windows.Forms.DataGridView()
        Me.intTransCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dtmTransDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strTransDesc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strVPCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dblAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tblFilter.SuspendLayout()
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tblFilter
        '
        Me.tblFilter.ColumnCount = 8
        Me.tblFilter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tblFilter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tblFilter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tblFilter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tblFilter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tblFilter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.tblFilter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblFilter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblFilter.RowCount = 1
        Me.tblFilter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.tblFilter.Controls.Add(Me.lblFrom, 0, 0)
        Me.tblFilter.Controls.Add(Me.dtpFrom, 1, 0)
        Me.tblFilter.Controls.Add(Me.lblTo, 2, 0)
        Me.tblFilter.Controls.Add(Me.dtpTo, 3, 0)
        Me.tblFilter.Controls.Add(Me.lblDesc, 4, 0)
        Me.tblFilter.Controls.Add(Me.txtDesc, 5, 0)
        Me.tblFilter.Controls.Add(Me.btnSearch, 6, 0)
        Me.tblFilter.Controls.Add(Me.btnNew, 7, 0)
        Me.tblFilter.Dock = System.Windows.Forms.DockStyle.Top
        Me.tblFilter.Name = "tblFilter"
        Me.tblFilter.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tblFilter.Size = New System.Drawing.Size(900, 40)
        '
        'lblFrom
        '
        Me.lblFrom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Text = "من تاريخ:"
        Me.lblFrom.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpFrom
        '
        Me.dtpFrom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.TabIndex = 1
        '
        'lblTo
        '
        Me.lblTo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Text = "إلى تاريخ:"
        Me.lblTo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpTo
        '
        Me.dtpTo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.TabIndex = 2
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
        Me.txtDesc.TabIndex = 3
        '
        'btnSearch
        '
        Me.btnSearch.AutoSize = True
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.TabIndex = 4
        Me.btnSearch.Text = "بحث"
        '
        'btnNew
        '
        Me.btnNew.AutoSize = True
        Me.btnNew.Name = "btnNew"
        Me.btnNew.TabIndex = 5
        Me.btnNew.Text = "قيد جديد"
        '
        'dgvExecutionMethod
        '
        Me.dgvExecutionMethod.AllowUserToAddRows = False
        Me.dgvExecutionMethod.AllowUserToDeleteRows = False
        Me.dgvExecutionMethod.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvExecutionMethod.BackgroundColor = System.Drawing.Color.White
        Me.dgvExecutionMethod.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.intTransCode, Me.dtmTransDate, Me.strTransDesc, Me.strVPCode, Me.dblAmount})
        Me.dgvExecutionMethod.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvExecutionMethod.Name = "dgvExecutionMethod"
        Me.dgvExecutionMethod.ReadOnly = True
        Me.dgvExecutionMethod.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.dgvExecutionMethod.RowHeadersVisible = False
        Me.dgvExecutionMethod.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'intTransCode
        '
        Me.intTransCode.DataPropertyName = "intTransCode"
        Me.intTransCode.HeaderText = "رقم القيد"
        Me.intTransCode.Name = "intTransCode"
        '
        'dtmTransDate
        '
        Me.dtmTransDate.DataPropertyName = "dtmTransDate"
        Me.dtmTransDate.HeaderText = "التاريخ"
        Me.dtmTransDate.Name = "dtmTransDate"
        '
        'strTransDesc
        '
        Me.strTransDesc.DataPropertyName = "strTransDesc"
        Me.strTransDesc.HeaderText = "البيان"
        Me.strTransDesc.Name = "strTransDesc"
        '
        'strVPCode
        '
        Me.strVPCode.DataPropertyName = "strVPCode"
        Me.strVPCode.HeaderText = "رقم السند"
        Me.strVPCode.Name = "strVPCode"
        '
        'dblAmount
        '
        Me.dblAmount.DataPropertyName = "dblAmount"
        Me.dblAmount.HeaderText = "المبلغ"
        Me.dblAmount.Name = "dblAmount"
        '
        'frmSearchGL
        '
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Guna2Panel1.Controls.Add(Me.dgvExecutionMethod)
        Me.Guna2Panel1.Controls.Add(Me.tblFilter)
        Me.Name = "frmSearchGL"
        Me.strSetScreenName = "بحث القيود"
        Me.Text = "بحث القيود"
        Me.tblFilter.ResumeLayout(False)
        Me.tblFilter.PerformLayout()
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tblFilter As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblFrom As System.Windows.Forms.Label
    Friend WithEvents dtpFrom As Guna.UI.WinForms.GunaDateTimePicker
    Friend WithEvents lblTo As System.Windows.Forms.Label
    Friend WithEvents dtpTo As Guna.UI.WinForms.GunaDateTimePicker
    Friend WithEvents lblDesc As System.Windows.Forms.Label
    Friend WithEvents txtDesc As ctrTextBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents dgvExecutionMethod As System.Windows.Forms.DataGridView
    Friend WithEvents intTransCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtmTransDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents strTransDesc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents strVPCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dblAmount As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
