<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomCType
    Inherits frmLookupBase(Of Common.CaseType_CustomField_Data)

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblName = New System.Windows.Forms.Label()
        Me.txtName = New ctrTextBox()
        Me.lblTheType = New System.Windows.Forms.Label()
        Me.cboTheType = New System.Windows.Forms.ComboBox()
        Me.lblIsSearchable = New System.Windows.Forms.Label()
        Me.chkIsSearchable = New ctrChkBox()
        Me.lblCaseType = New System.Windows.Forms.Label()
        Me.cboCaseType = New ctrComboBox()
        Me.strTheName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IsSearchable = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.tblFields.SuspendLayout()
        Me.tblFilter.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblName
        '
        Me.lblName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblName.Name = "lblName"
        Me.lblName.Text = "اسم الحقل:*"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTheType
        '
        Me.lblTheType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTheType.Name = "lblTheType"
        Me.lblTheType.Text = "نوع الحقل:"
        Me.lblTheType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblIsSearchable
        '
        Me.lblIsSearchable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblIsSearchable.Name = "lblIsSearchable"
        Me.lblIsSearchable.Text = "قابل للبحث:"
        Me.lblIsSearchable.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCaseType
        '
        Me.lblCaseType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCaseType.Name = "lblCaseType"
        Me.lblCaseType.Text = "نوع القضية:*"
        Me.lblCaseType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtName
        '
        Me.txtName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtName.Name = "txtName"
        Me.txtName.TabIndex = 1
        '
        'cboTheType
        '
        Me.cboTheType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboTheType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTheType.Name = "cboTheType"
        Me.cboTheType.TabIndex = 2
        '
        'chkIsSearchable
        '
        Me.chkIsSearchable.BackColor = System.Drawing.Color.White
        Me.chkIsSearchable.Size = New System.Drawing.Size(27, 24)
        Me.chkIsSearchable.Name = "chkIsSearchable"
        Me.chkIsSearchable.TabIndex = 3
        '
        'cboCaseType
        '
        Me.cboCaseType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboCaseType.LookupType = ctrComboBox.LookupEnum.CaseType
        Me.cboCaseType.Name = "cboCaseType"
        Me.cboCaseType.TabIndex = 4
        Me.cboTheType.Items.AddRange(New Object() {"نص", "رقم", "تاريخ"})
        '
        'tblFields
        '
        Me.tblFields.Controls.Add(Me.lblName, 0, 0)
        Me.tblFields.Controls.Add(Me.txtName, 1, 0)
        Me.tblFields.Controls.Add(Me.lblTheType, 2, 0)
        Me.tblFields.Controls.Add(Me.cboTheType, 3, 0)
        Me.tblFields.Controls.Add(Me.lblIsSearchable, 0, 1)
        Me.tblFields.Controls.Add(Me.chkIsSearchable, 1, 1)
        '
        'tblFilter
        '
        Me.tblFilter.Controls.Add(Me.lblCaseType, 0, 0)
        Me.tblFilter.Controls.Add(Me.cboCaseType, 1, 0)
        Me.tblFilter.Visible = True
        '
        'strTheName
        '
        Me.strTheName.DataPropertyName = "strTheName"
        Me.strTheName.HeaderText = "الحقل"
        Me.strTheName.Name = "strTheName"
        Me.strTheName.ReadOnly = True
        Me.dgvExecutionMethod.Columns.Insert(0, Me.strTheName)
        '
        'IsSearchable
        '
        Me.IsSearchable.DataPropertyName = "IsSearchable"
        Me.IsSearchable.FalseValue = 0L
        Me.IsSearchable.TrueValue = 1L
        Me.IsSearchable.HeaderText = "قابل للبحث"
        Me.IsSearchable.Name = "IsSearchable"
        Me.IsSearchable.ReadOnly = True
        Me.dgvExecutionMethod.Columns.Insert(1, Me.IsSearchable)
        '
        'frmCustomCType
        '
        Me.grpInfo.Text = "معلومات الحقل"
        Me.Name = "frmCustomCType"
        Me.strSetScreenName = " الحقول الإضافية"
        Me.Text = " الحقول الإضافية"
        Me.tblFields.ResumeLayout(False)
        Me.tblFilter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtName As ctrTextBox
    Friend WithEvents lblTheType As System.Windows.Forms.Label
    Friend WithEvents cboTheType As System.Windows.Forms.ComboBox
    Friend WithEvents lblIsSearchable As System.Windows.Forms.Label
    Friend WithEvents chkIsSearchable As ctrChkBox
    Friend WithEvents lblCaseType As System.Windows.Forms.Label
    Friend WithEvents cboCaseType As ctrComboBox
    Friend WithEvents strTheName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IsSearchable As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
