<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmLawyerSchedule
    Inherits BaseForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnlFilter As Panel
    Friend WithEvents cboUserID As NorreNor.ctrComboBox
    Friend WithEvents dtpFrom As DateTimePicker
    Friend WithEvents dtpTo As DateTimePicker
    Friend WithEvents btnSearch As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents dgvExecutionMethod As NorreNor.ctrDataGridView
    Friend WithEvents dtmFromDate As DataGridViewTextBoxColumn
    Friend WithEvents strCaseName As DataGridViewTextBoxColumn
    Friend WithEvents strHearingReason As DataGridViewTextBoxColumn
    Friend WithEvents strUserName As DataGridViewTextBoxColumn
    Friend WithEvents strAppearanceName As DataGridViewTextBoxColumn

    ''' <summary>After frmShowRelatedAlerts: the filters above, the grid filling the rest.</summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pnlFilter = New Panel()
        Me.cboUserID = New NorreNor.ctrComboBox()
        Me.dtpFrom = New DateTimePicker()
        Me.dtpTo = New DateTimePicker()
        Me.btnSearch = New Guna.UI2.WinForms.Guna2Button()
        Me.dgvExecutionMethod = New NorreNor.ctrDataGridView(Me.components)
        Me.dtmFromDate = New DataGridViewTextBoxColumn()
        Me.strCaseName = New DataGridViewTextBoxColumn()
        Me.strHearingReason = New DataGridViewTextBoxColumn()
        Me.strUserName = New DataGridViewTextBoxColumn()
        Me.strAppearanceName = New DataGridViewTextBoxColumn()
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFilter.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlFilter
        '
        Me.pnlFilter.Dock = DockStyle.Top
        Me.pnlFilter.Height = 48
        Me.pnlFilter.Name = "pnlFilter"
        Me.cboUserID.Location = New System.Drawing.Point(700, 9)
        Me.cboUserID.LookupType = ctrComboBox.LookupEnum.OfficeLawyers
        Me.cboUserID.Name = "cboUserID"
        Me.cboUserID.Size = New System.Drawing.Size(290, 30)
        Me.dtpFrom.Format = DateTimePickerFormat.Short
        Me.dtpFrom.Location = New System.Drawing.Point(560, 12)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(130, 24)
        Me.dtpTo.Format = DateTimePickerFormat.Short
        Me.dtpTo.Location = New System.Drawing.Point(420, 12)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Size = New System.Drawing.Size(130, 24)
        Me.btnSearch.Location = New System.Drawing.Point(300, 8)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(110, 32)
        Me.btnSearch.Text = "بحث"
        Me.pnlFilter.Controls.Add(Me.cboUserID)
        Me.pnlFilter.Controls.Add(Me.dtpFrom)
        Me.pnlFilter.Controls.Add(Me.dtpTo)
        Me.pnlFilter.Controls.Add(Me.btnSearch)
        '
        'dgvExecutionMethod
        '
        Me.dgvExecutionMethod.AllowUserToAddRows = False
        Me.dgvExecutionMethod.AllowUserToDeleteRows = False
        Me.dgvExecutionMethod.AutoGenerateColumns = False
        Me.dgvExecutionMethod.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvExecutionMethod.BackgroundColor = System.Drawing.Color.White
        Me.dgvExecutionMethod.ColumnHeadersHeight = 40
        Me.dgvExecutionMethod.Columns.AddRange(New DataGridViewColumn() {Me.dtmFromDate, Me.strCaseName, Me.strHearingReason, Me.strUserName, Me.strAppearanceName})
        Me.dgvExecutionMethod.Dock = DockStyle.Fill
        Me.dgvExecutionMethod.Name = "dgvExecutionMethod"
        Me.dgvExecutionMethod.ReadOnly = True
        Me.dgvExecutionMethod.RowHeadersVisible = False
        Me.dgvExecutionMethod.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        '
        'columns
        '
        Me.dtmFromDate.DataPropertyName = "dtmFromDate"
        Me.dtmFromDate.HeaderText = "التاريخ"
        Me.dtmFromDate.Name = "dtmFromDate"
        Me.strCaseName.DataPropertyName = "strCaseName"
        Me.strCaseName.HeaderText = "القضية"
        Me.strCaseName.Name = "strCaseName"
        Me.strHearingReason.DataPropertyName = "strHearingReason"
        Me.strHearingReason.HeaderText = "السبب"
        Me.strHearingReason.Name = "strHearingReason"
        Me.strUserName.DataPropertyName = "strUserName"
        Me.strUserName.HeaderText = "المحامي"
        Me.strUserName.Name = "strUserName"
        Me.strAppearanceName.DataPropertyName = "strAppearanceName"
        Me.strAppearanceName.HeaderText = "الحضور"
        Me.strAppearanceName.Name = "strAppearanceName"
        '
        'frmLawyerSchedule
        '
        Me.ClientSize = New System.Drawing.Size(1006, 500)
        Me.Guna2Panel1.Controls.Add(Me.dgvExecutionMethod)
        Me.Guna2Panel1.Controls.Add(Me.pnlFilter)
        Me.Name = "frmLawyerSchedule"
        Me.RightToLeft = RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "جدول أعمال المحامي"
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFilter.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
End Class
