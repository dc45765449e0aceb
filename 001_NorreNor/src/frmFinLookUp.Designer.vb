<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmFinLookUp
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
    Friend WithEvents lblPartyNameLabel As Label
    Friend WithEvents lblPartyName As Label
    Friend WithEvents dgvExecutionMethod As NorreNor.ctrDataGridView
    Friend WithEvents strCaseName As DataGridViewTextBoxColumn
    Friend WithEvents strContractName As DataGridViewTextBoxColumn
    Friend WithEvents strContractTypeName As DataGridViewTextBoxColumn
    Friend WithEvents dtmDate As DataGridViewTextBoxColumn
    Friend WithEvents strCaseMoneyRecored As DataGridViewTextBoxColumn

    ''' <summary>After frmSearchCases_PopupV2: the party above, its cases and works below.</summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pnlFilter = New FlowLayoutPanel()
        Me.lblPartyNameLabel = New Label()
        Me.lblPartyName = New Label()
        Me.dgvExecutionMethod = New NorreNor.ctrDataGridView(Me.components)
        Me.strCaseName = New DataGridViewTextBoxColumn()
        Me.strContractName = New DataGridViewTextBoxColumn()
        Me.strContractTypeName = New DataGridViewTextBoxColumn()
        Me.dtmDate = New DataGridViewTextBoxColumn()
        Me.strCaseMoneyRecored = New DataGridViewTextBoxColumn()
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFilter.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlFilter: the filters, right to left
        '
        Me.pnlFilter.Dock = DockStyle.Top
        Me.pnlFilter.Height = 40
        Me.pnlFilter.Name = "pnlFilter"
        Me.pnlFilter.Padding = New Padding(6)
        Me.lblPartyNameLabel.Name = "lblPartyNameLabel"
        Me.lblPartyNameLabel.AutoSize = True
        Me.lblPartyNameLabel.Margin = New Padding(6, 10, 2, 0)
        Me.lblPartyNameLabel.Text = "الطرف:"
        Me.lblPartyName.Name = "lblPartyName"
        Me.lblPartyName.AutoSize = True
        Me.lblPartyName.Margin = New Padding(2, 10, 2, 0)
        Me.pnlFilter.Controls.AddRange(New Control() {Me.lblPartyNameLabel, Me.lblPartyName})
        '
        'dgvExecutionMethod
        '
        Me.dgvExecutionMethod.AllowUserToAddRows = False
        Me.dgvExecutionMethod.AllowUserToDeleteRows = False
        Me.dgvExecutionMethod.AutoGenerateColumns = False
        Me.dgvExecutionMethod.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvExecutionMethod.BackgroundColor = System.Drawing.Color.White
        Me.dgvExecutionMethod.ColumnHeadersHeight = 40
        Me.dgvExecutionMethod.Columns.AddRange(New DataGridViewColumn() {Me.strCaseName, Me.strContractName, Me.strContractTypeName, Me.dtmDate, Me.strCaseMoneyRecored})
        Me.dgvExecutionMethod.Dock = DockStyle.Fill
        Me.dgvExecutionMethod.Name = "dgvExecutionMethod"
        Me.dgvExecutionMethod.ReadOnly = True
        Me.dgvExecutionMethod.RowHeadersVisible = False
        Me.dgvExecutionMethod.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        '
        'columns
        '
        Me.strCaseName.DataPropertyName = "strCaseName"
        Me.strCaseName.HeaderText = "القضية"
        Me.strCaseName.Name = "strCaseName"
        Me.strContractName.DataPropertyName = "strContractName"
        Me.strContractName.HeaderText = "العمل"
        Me.strContractName.Name = "strContractName"
        Me.strContractTypeName.DataPropertyName = "strContractTypeName"
        Me.strContractTypeName.HeaderText = "نوع العمل"
        Me.strContractTypeName.Name = "strContractTypeName"
        Me.dtmDate.DataPropertyName = "dtmDate"
        Me.dtmDate.HeaderText = "التاريخ"
        Me.dtmDate.Name = "dtmDate"
        Me.strCaseMoneyRecored.DataPropertyName = "strCaseMoneyRecored"
        Me.strCaseMoneyRecored.HeaderText = "السجل المالي"
        Me.strCaseMoneyRecored.Name = "strCaseMoneyRecored"
        '
        'frmFinLookUp
        '
        Me.ClientSize = New System.Drawing.Size(1006, 540)
        Me.Guna2Panel1.Controls.Add(Me.dgvExecutionMethod)
        Me.Guna2Panel1.Controls.Add(Me.pnlFilter)
        Me.Name = "frmFinLookUp"
        Me.RightToLeft = RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "القضايا والأعمال"
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFilter.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
End Class
