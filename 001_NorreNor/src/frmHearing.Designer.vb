<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHearing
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
    ' Laid out after frmHearingNotice (the case's hearings in a grid) with the entry fields and the
    ' add/update/delete and save/cancel bars of frmParticipants.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pnlCase = New System.Windows.Forms.Panel()
        Me.lblCaseName = New NorreNor.ctrLabel()
        Me.CtrLabel1 = New NorreNor.ctrLabel()
        Me.grpHearing = New System.Windows.Forms.GroupBox()
        Me.tblHearing = New System.Windows.Forms.TableLayoutPanel()
        Me.CtrLabel2 = New NorreNor.ctrLabel()
        Me.dtpFromDate = New System.Windows.Forms.DateTimePicker()
        Me.CtrLabel3 = New NorreNor.ctrLabel()
        Me.dtpTimeDate = New System.Windows.Forms.DateTimePicker()
        Me.CtrLabel4 = New NorreNor.ctrLabel()
        Me.txtHearingReason = New NorreNor.ctrTextBox()
        Me.CtrLabel5 = New NorreNor.ctrLabel()
        Me.cboUser = New NorreNor.ctrComboBox()
        Me.CtrLabel6 = New NorreNor.ctrLabel()
        Me.cboDepartment = New NorreNor.ctrComboBox()
        Me.CtrLabel7 = New NorreNor.ctrLabel()
        Me.txtNote = New NorreNor.ctrTextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.dgvExecutionMethod = New NorreNor.ctrDataGridView(Me.components)
        Me.dtmFromDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dtmTimeDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strHearingReason = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strHearingType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strUserName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strNote = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.CtrEditDeleteAdd1 = New NorreNor.CtrEditDeleteAdd()
        Me.CtrSaveCancle1 = New NorreNor.ctrSaveCancle()
        Me.CtrExitHelp1 = New NorreNor.CtrExitHelp()
        Me.pnlCase.SuspendLayout()
        Me.grpHearing.SuspendLayout()
        Me.tblHearing.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlCase
        '
        Me.pnlCase.Controls.Add(Me.lblCaseName)
        Me.pnlCase.Controls.Add(Me.CtrLabel1)
        Me.pnlCase.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCase.Location = New System.Drawing.Point(0, 0)
        Me.pnlCase.Name = "pnlCase"
        Me.pnlCase.Size = New System.Drawing.Size(826, 32)
        Me.pnlCase.TabIndex = 0
        '
        'lblCaseName
        '
        Me.lblCaseName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCaseName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblCaseName.Name = "lblCaseName"
        Me.lblCaseName.TabIndex = 1
        Me.lblCaseName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CtrLabel1
        '
        Me.CtrLabel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.CtrLabel1.Name = "CtrLabel1"
        Me.CtrLabel1.Size = New System.Drawing.Size(90, 32)
        Me.CtrLabel1.TabIndex = 0
        Me.CtrLabel1.Text = "القضية:"
        Me.CtrLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grpHearing
        '
        Me.grpHearing.Controls.Add(Me.tblHearing)
        Me.grpHearing.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpHearing.Location = New System.Drawing.Point(0, 32)
        Me.grpHearing.Name = "grpHearing"
        Me.grpHearing.Size = New System.Drawing.Size(826, 150)
        Me.grpHearing.TabIndex = 1
        Me.grpHearing.TabStop = False
        Me.grpHearing.Text = "تحديد جلسة \ اجراء"
        '
        'tblHearing
        '
        Me.tblHearing.ColumnCount = 4
        Me.tblHearing.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tblHearing.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblHearing.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tblHearing.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblHearing.Controls.Add(Me.CtrLabel2, 0, 0)
        Me.tblHearing.Controls.Add(Me.dtpFromDate, 1, 0)
        Me.tblHearing.Controls.Add(Me.CtrLabel3, 2, 0)
        Me.tblHearing.Controls.Add(Me.dtpTimeDate, 3, 0)
        Me.tblHearing.Controls.Add(Me.CtrLabel4, 0, 1)
        Me.tblHearing.Controls.Add(Me.txtHearingReason, 1, 1)
        Me.tblHearing.Controls.Add(Me.CtrLabel5, 2, 1)
        Me.tblHearing.Controls.Add(Me.cboUser, 3, 1)
        Me.tblHearing.Controls.Add(Me.CtrLabel6, 0, 2)
        Me.tblHearing.Controls.Add(Me.cboDepartment, 1, 2)
        Me.tblHearing.Controls.Add(Me.CtrLabel7, 2, 2)
        Me.tblHearing.Controls.Add(Me.txtNote, 3, 2)
        Me.tblHearing.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblHearing.Name = "tblHearing"
        Me.tblHearing.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tblHearing.RowCount = 3
        Me.tblHearing.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.tblHearing.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.tblHearing.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 56.0!))
        Me.tblHearing.TabIndex = 0
        '
        'CtrLabel2
        '
        Me.CtrLabel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrLabel2.Name = "CtrLabel2"
        Me.CtrLabel2.Required = True
        Me.CtrLabel2.Text = "التاريخ:"
        '
        'dtpFromDate
        '
        Me.dtpFromDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtpFromDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFromDate.Name = "dtpFromDate"
        Me.dtpFromDate.TabIndex = 0
        '
        'CtrLabel3
        '
        Me.CtrLabel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrLabel3.Name = "CtrLabel3"
        Me.CtrLabel3.Text = "الوقت:"
        '
        'dtpTimeDate
        '
        Me.dtpTimeDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtpTimeDate.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpTimeDate.Name = "dtpTimeDate"
        Me.dtpTimeDate.ShowUpDown = True
        Me.dtpTimeDate.TabIndex = 1
        '
        'CtrLabel4
        '
        Me.CtrLabel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrLabel4.Name = "CtrLabel4"
        Me.CtrLabel4.Required = True
        Me.CtrLabel4.Text = "سبب الجلسة:"
        '
        'txtHearingReason
        '
        Me.txtHearingReason.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHearingReason.Name = "txtHearingReason"
        Me.txtHearingReason.TabIndex = 2
        '
        'CtrLabel5
        '
        Me.CtrLabel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrLabel5.Name = "CtrLabel5"
        Me.CtrLabel5.Text = "المحامي:"
        '
        'cboUser
        '
        Me.cboUser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboUser.LookupType = NorreNor.ctrComboBox.LookupEnum.OfficeLawyers
        Me.cboUser.Name = "cboUser"
        Me.cboUser.TabIndex = 3
        '
        'CtrLabel6
        '
        Me.CtrLabel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrLabel6.Name = "CtrLabel6"
        Me.CtrLabel6.Text = "الدائرة:"
        '
        'cboDepartment
        '
        Me.cboDepartment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboDepartment.LookupType = NorreNor.ctrComboBox.LookupEnum.Departments
        Me.cboDepartment.Name = "cboDepartment"
        Me.cboDepartment.TabIndex = 4
        '
        'CtrLabel7
        '
        Me.CtrLabel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrLabel7.Name = "CtrLabel7"
        Me.CtrLabel7.Text = "ملاحظات:"
        '
        'txtNote
        '
        Me.txtNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNote.Name = "txtNote"
        Me.txtNote.TabIndex = 5
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.dgvExecutionMethod)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Name = "Panel1"
        Me.Panel1.TabIndex = 2
        '
        'dgvExecutionMethod
        '
        Me.dgvExecutionMethod.AllowUserToAddRows = False
        Me.dgvExecutionMethod.AllowUserToDeleteRows = False
        Me.dgvExecutionMethod.AllowUserToResizeRows = False
        Me.dgvExecutionMethod.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvExecutionMethod.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dtmFromDate, Me.dtmTimeDate, Me.strHearingReason, Me.strHearingType, Me.strUserName, Me.strNote})
        Me.dgvExecutionMethod.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvExecutionMethod.MultiSelect = False
        Me.dgvExecutionMethod.Name = "dgvExecutionMethod"
        Me.dgvExecutionMethod.ReadOnly = True
        Me.dgvExecutionMethod.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvExecutionMethod.TabIndex = 0
        '
        'dtmFromDate
        '
        Me.dtmFromDate.DataPropertyName = "dtmFromDate"
        Me.dtmFromDate.HeaderText = "التاريخ"
        Me.dtmFromDate.Name = "dtmFromDate"
        Me.dtmFromDate.ReadOnly = True
        Me.dtmFromDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'dtmTimeDate
        '
        Me.dtmTimeDate.DataPropertyName = "dtmTimeDate"
        Me.dtmTimeDate.DefaultCellStyle.Format = "t"
        Me.dtmTimeDate.HeaderText = "الوقت"
        Me.dtmTimeDate.Name = "dtmTimeDate"
        Me.dtmTimeDate.ReadOnly = True
        Me.dtmTimeDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'strHearingReason
        '
        Me.strHearingReason.DataPropertyName = "strHearingReason"
        Me.strHearingReason.FillWeight = 200.0!
        Me.strHearingReason.HeaderText = "سبب الجلسة"
        Me.strHearingReason.Name = "strHearingReason"
        Me.strHearingReason.ReadOnly = True
        Me.strHearingReason.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'strHearingType
        '
        Me.strHearingType.DataPropertyName = "strHearingType"
        Me.strHearingType.HeaderText = "النوع"
        Me.strHearingType.Name = "strHearingType"
        Me.strHearingType.ReadOnly = True
        Me.strHearingType.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'strUserName
        '
        Me.strUserName.DataPropertyName = "strUserName"
        Me.strUserName.HeaderText = "المحامي"
        Me.strUserName.Name = "strUserName"
        Me.strUserName.ReadOnly = True
        Me.strUserName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'strNote
        '
        Me.strNote.DataPropertyName = "strNote"
        Me.strNote.FillWeight = 150.0!
        Me.strNote.HeaderText = "ملاحظات"
        Me.strNote.Name = "strNote"
        Me.strNote.ReadOnly = True
        Me.strNote.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(186, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.CtrEditDeleteAdd1)
        Me.Panel2.Controls.Add(Me.CtrSaveCancle1)
        Me.Panel2.Controls.Add(Me.CtrExitHelp1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(826, 40)
        Me.Panel2.TabIndex = 3
        '
        'CtrEditDeleteAdd1
        '
        Me.CtrEditDeleteAdd1.Dock = System.Windows.Forms.DockStyle.Right
        Me.CtrEditDeleteAdd1.Name = "CtrEditDeleteAdd1"
        Me.CtrEditDeleteAdd1.TabIndex = 0
        '
        'CtrSaveCancle1
        '
        Me.CtrSaveCancle1.Dock = System.Windows.Forms.DockStyle.Right
        Me.CtrSaveCancle1.Name = "CtrSaveCancle1"
        Me.CtrSaveCancle1.TabIndex = 1
        '
        'CtrExitHelp1
        '
        Me.CtrExitHelp1.BackColor = System.Drawing.Color.Transparent
        Me.CtrExitHelp1.Dock = System.Windows.Forms.DockStyle.Left
        Me.CtrExitHelp1.Name = "CtrExitHelp1"
        Me.CtrExitHelp1.Size = New System.Drawing.Size(63, 30)
        Me.CtrExitHelp1.TabIndex = 2
        '
        'frmHearing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(826, 560)
        Me.Guna2Panel1.Controls.Add(Me.Panel1)
        Me.Guna2Panel1.Controls.Add(Me.Panel2)
        Me.Guna2Panel1.Controls.Add(Me.grpHearing)
        Me.Guna2Panel1.Controls.Add(Me.pnlCase)
        Me.Name = "frmHearing"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.strSetScreenName = "تحديد جلسة \ اجراء"
        Me.Text = "تحديد جلسة \ اجراء"
        Me.pnlCase.ResumeLayout(False)
        Me.grpHearing.ResumeLayout(False)
        Me.tblHearing.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlCase As Panel
    Friend WithEvents lblCaseName As ctrLabel
    Friend WithEvents CtrLabel1 As ctrLabel
    Friend WithEvents grpHearing As GroupBox
    Friend WithEvents tblHearing As TableLayoutPanel
    Friend WithEvents CtrLabel2 As ctrLabel
    Friend WithEvents dtpFromDate As DateTimePicker
    Friend WithEvents CtrLabel3 As ctrLabel
    Friend WithEvents dtpTimeDate As DateTimePicker
    Friend WithEvents CtrLabel4 As ctrLabel
    Friend WithEvents txtHearingReason As ctrTextBox
    Friend WithEvents CtrLabel5 As ctrLabel
    Friend WithEvents cboUser As ctrComboBox
    Friend WithEvents CtrLabel6 As ctrLabel
    Friend WithEvents cboDepartment As ctrComboBox
    Friend WithEvents CtrLabel7 As ctrLabel
    Friend WithEvents txtNote As ctrTextBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents dgvExecutionMethod As ctrDataGridView
    Friend WithEvents dtmFromDate As DataGridViewTextBoxColumn
    Friend WithEvents dtmTimeDate As DataGridViewTextBoxColumn
    Friend WithEvents strHearingReason As DataGridViewTextBoxColumn
    Friend WithEvents strHearingType As DataGridViewTextBoxColumn
    Friend WithEvents strUserName As DataGridViewTextBoxColumn
    Friend WithEvents strNote As DataGridViewTextBoxColumn
    Friend WithEvents Panel2 As Panel
    Friend WithEvents CtrEditDeleteAdd1 As CtrEditDeleteAdd
    Friend WithEvents CtrSaveCancle1 As ctrSaveCancle
    Friend WithEvents CtrExitHelp1 As CtrExitHelp
End Class
