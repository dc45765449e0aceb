<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmShowRelatedAlerts
    Inherits BaseForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents dgvExecutionMethod As NorreNor.ctrDataGridView
    Friend WithEvents strTitle As DataGridViewTextBoxColumn
    Friend WithEvents strTEMCategoryDesc As DataGridViewTextBoxColumn
    Friend WithEvents strTEMStatus As DataGridViewTextBoxColumn
    Friend WithEvents tmStart As DataGridViewTextBoxColumn
    Friend WithEvents tmEnd As DataGridViewTextBoxColumn
    Friend WithEvents strSendFrom As DataGridViewTextBoxColumn
    Friend WithEvents strSendTo As DataGridViewTextBoxColumn
    Friend WithEvents str_Related_Name As DataGridViewTextBoxColumn

    ''' <summary>The list of a record's alerts, after frmShowFav's grid: one row an alert.</summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.dgvExecutionMethod = New NorreNor.ctrDataGridView(Me.components)
        Me.strTitle = New DataGridViewTextBoxColumn()
        Me.strTEMCategoryDesc = New DataGridViewTextBoxColumn()
        Me.strTEMStatus = New DataGridViewTextBoxColumn()
        Me.tmStart = New DataGridViewTextBoxColumn()
        Me.tmEnd = New DataGridViewTextBoxColumn()
        Me.strSendFrom = New DataGridViewTextBoxColumn()
        Me.strSendTo = New DataGridViewTextBoxColumn()
        Me.str_Related_Name = New DataGridViewTextBoxColumn()
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvExecutionMethod
        '
        Me.dgvExecutionMethod.AllowUserToAddRows = False
        Me.dgvExecutionMethod.AllowUserToDeleteRows = False
        Me.dgvExecutionMethod.AutoGenerateColumns = False
        Me.dgvExecutionMethod.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvExecutionMethod.BackgroundColor = System.Drawing.Color.White
        Me.dgvExecutionMethod.ColumnHeadersHeight = 40
        Me.dgvExecutionMethod.Columns.AddRange(New DataGridViewColumn() {Me.strTitle, Me.strTEMCategoryDesc, Me.strTEMStatus, Me.tmStart, Me.tmEnd, Me.strSendFrom, Me.strSendTo, Me.str_Related_Name})
        Me.dgvExecutionMethod.Dock = DockStyle.Fill
        Me.dgvExecutionMethod.Name = "dgvExecutionMethod"
        Me.dgvExecutionMethod.ReadOnly = True
        Me.dgvExecutionMethod.RowHeadersVisible = False
        Me.dgvExecutionMethod.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Me.dgvExecutionMethod.TabIndex = 0
        '
        'columns
        '
        Me.strTitle.DataPropertyName = "strTitle"
        Me.strTitle.HeaderText = "العنوان"
        Me.strTitle.Name = "strTitle"
        Me.strTEMCategoryDesc.DataPropertyName = "strTEMCategoryDesc"
        Me.strTEMCategoryDesc.HeaderText = "التصنيف"
        Me.strTEMCategoryDesc.Name = "strTEMCategoryDesc"
        Me.strTEMStatus.DataPropertyName = "strTEMStatus"
        Me.strTEMStatus.HeaderText = "الحالة"
        Me.strTEMStatus.Name = "strTEMStatus"
        Me.tmStart.DataPropertyName = "tmStart"
        Me.tmStart.HeaderText = "من"
        Me.tmStart.Name = "tmStart"
        Me.tmEnd.DataPropertyName = "tmEnd"
        Me.tmEnd.HeaderText = "إلى"
        Me.tmEnd.Name = "tmEnd"
        Me.strSendFrom.DataPropertyName = "strSendFrom"
        Me.strSendFrom.HeaderText = "المرسل"
        Me.strSendFrom.Name = "strSendFrom"
        Me.strSendTo.DataPropertyName = "strSendTo"
        Me.strSendTo.HeaderText = "المرسل إليه"
        Me.strSendTo.Name = "strSendTo"
        Me.str_Related_Name.DataPropertyName = "str_Related_Name"
        Me.str_Related_Name.HeaderText = "متعلق بـ"
        Me.str_Related_Name.Name = "str_Related_Name"
        '
        'frmShowRelatedAlerts
        '
        Me.ClientSize = New System.Drawing.Size(1006, 500)
        Me.Guna2Panel1.Controls.Add(Me.dgvExecutionMethod)
        Me.Name = "frmShowRelatedAlerts"
        Me.RightToLeft = RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "التنبيهات"
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub
End Class
