<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCaseStatusProgresses
    Inherits BaseForm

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
    ' Laid out after frmParticipants as a pick list: the entry row (status and date), the grid of the
    ' case's status history and the add/delete/select bar.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tblStatus = New System.Windows.Forms.TableLayoutPanel()
        Me.CtrLabel1 = New NorreNor.ctrLabel()
        Me.cboCaseStatus = New NorreNor.ctrComboBox()
        Me.CtrLabel2 = New NorreNor.ctrLabel()
        Me.dtpStatusDate = New System.Windows.Forms.DateTimePicker()
        Me.dgvExecutionMethod = New NorreNor.ctrDataGridView(Me.components)
        Me.strCaseStatusName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dtmCaseStatusDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.CtrEditDeleteAdd1 = New NorreNor.CtrEditDeleteAdd()
        Me.CtrExitHelp1 = New NorreNor.CtrExitHelp()
        Me.tblStatus.SuspendLayout()
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'tblStatus
        '
        Me.tblStatus.ColumnCount = 4
        Me.tblStatus.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.tblStatus.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.tblStatus.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.tblStatus.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.tblStatus.Controls.Add(Me.CtrLabel1, 0, 0)
        Me.tblStatus.Controls.Add(Me.cboCaseStatus, 1, 0)
        Me.tblStatus.Controls.Add(Me.CtrLabel2, 2, 0)
        Me.tblStatus.Controls.Add(Me.dtpStatusDate, 3, 0)
        Me.tblStatus.Dock = System.Windows.Forms.DockStyle.Top
        Me.tblStatus.Name = "tblStatus"
        Me.tblStatus.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tblStatus.RowCount = 1
        Me.tblStatus.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.tblStatus.Size = New System.Drawing.Size(520, 38)
        Me.tblStatus.TabIndex = 0
        '
        'CtrLabel1
        '
        Me.CtrLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrLabel1.Name = "CtrLabel1"
        Me.CtrLabel1.Required = True
        Me.CtrLabel1.Text = "حالة القضية:"
        '
        'cboCaseStatus
        '
        Me.cboCaseStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboCaseStatus.LookupType = NorreNor.ctrComboBox.LookupEnum.CaseStatus
        Me.cboCaseStatus.Name = "cboCaseStatus"
        Me.cboCaseStatus.TabIndex = 0
        '
        'CtrLabel2
        '
        Me.CtrLabel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrLabel2.Name = "CtrLabel2"
        Me.CtrLabel2.Text = "التاريخ:"
        '
        'dtpStatusDate
        '
        Me.dtpStatusDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtpStatusDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpStatusDate.Name = "dtpStatusDate"
        Me.dtpStatusDate.TabIndex = 1
        '
        'dgvExecutionMethod
        '
        Me.dgvExecutionMethod.AllowUserToAddRows = False
        Me.dgvExecutionMethod.AllowUserToDeleteRows = False
        Me.dgvExecutionMethod.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvExecutionMethod.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.strCaseStatusName, Me.dtmCaseStatusDate})
        Me.dgvExecutionMethod.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvExecutionMethod.MultiSelect = False
        Me.dgvExecutionMethod.Name = "dgvExecutionMethod"
        Me.dgvExecutionMethod.ReadOnly = True
        Me.dgvExecutionMethod.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvExecutionMethod.TabIndex = 1
        '
        'strCaseStatusName
        '
        Me.strCaseStatusName.DataPropertyName = "strCaseStatusName"
        Me.strCaseStatusName.FillWeight = 200.0!
        Me.strCaseStatusName.HeaderText = "حالة القضية"
        Me.strCaseStatusName.Name = "strCaseStatusName"
        Me.strCaseStatusName.ReadOnly = True
        '
        'dtmCaseStatusDate
        '
        Me.dtmCaseStatusDate.DataPropertyName = "dtmCaseStatusDate"
        Me.dtmCaseStatusDate.HeaderText = "التاريخ"
        Me.dtmCaseStatusDate.Name = "dtmCaseStatusDate"
        Me.dtmCaseStatusDate.ReadOnly = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(186, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.CtrExitHelp1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(520, 40)
        Me.Panel2.TabIndex = 2
        '
        'CtrEditDeleteAdd1
        '
        Me.CtrEditDeleteAdd1.btnSearchVisible = False
        Me.CtrEditDeleteAdd1.btnUpdateVisible = False
        Me.CtrEditDeleteAdd1.Dock = System.Windows.Forms.DockStyle.Right
        Me.CtrEditDeleteAdd1.Name = "CtrEditDeleteAdd1"
        Me.CtrEditDeleteAdd1.TabIndex = 0
        '
        'CtrExitHelp1
        '
        Me.CtrExitHelp1.BackColor = System.Drawing.Color.Transparent
        Me.CtrExitHelp1.Dock = System.Windows.Forms.DockStyle.Left
        Me.CtrExitHelp1.Name = "CtrExitHelp1"
        Me.CtrExitHelp1.Size = New System.Drawing.Size(63, 30)
        Me.CtrExitHelp1.TabIndex = 1
        '
        'frmCaseStatusProgresses
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(640, 360)
        Me.Guna2Panel1.Controls.Add(Me.dgvExecutionMethod)
        Me.Guna2Panel1.Controls.Add(Me.CtrEditDeleteAdd1)
        Me.Guna2Panel1.Controls.Add(Me.Panel2)
        Me.Guna2Panel1.Controls.Add(Me.tblStatus)
        Me.Name = "frmCaseStatusProgresses"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.strSetScreenName = "حالات القضية"
        Me.Text = "حالات القضية"
        Me.tblStatus.ResumeLayout(False)
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tblStatus As TableLayoutPanel
    Friend WithEvents CtrLabel1 As ctrLabel
    Friend WithEvents cboCaseStatus As ctrComboBox
    Friend WithEvents CtrLabel2 As ctrLabel
    Friend WithEvents dtpStatusDate As DateTimePicker
    Friend WithEvents dgvExecutionMethod As ctrDataGridView
    Friend WithEvents strCaseStatusName As DataGridViewTextBoxColumn
    Friend WithEvents dtmCaseStatusDate As DataGridViewTextBoxColumn
    Friend WithEvents Panel2 As Panel
    Friend WithEvents CtrEditDeleteAdd1 As CtrEditDeleteAdd
    Friend WithEvents CtrExitHelp1 As CtrExitHelp
End Class
