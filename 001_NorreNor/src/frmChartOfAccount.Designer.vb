<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChartOfAccount
    Inherits frmLookupBase(Of Common.AccountData)

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblNameEN = New System.Windows.Forms.Label()
        Me.txtNameEN = New ctrTextBox()
        Me.lblNameAR = New System.Windows.Forms.Label()
        Me.txtNameAR = New ctrTextBox()
        Me.lblExplanation = New System.Windows.Forms.Label()
        Me.txtExplanation = New ctrTextBox()
        Me.lblPaymentMethod = New System.Windows.Forms.Label()
        Me.chkPaymentMethod = New ctrChkBox()
        Me.lblActive = New System.Windows.Forms.Label()
        Me.chkActive = New ctrChkBox()
        Me.lblSubAccount = New System.Windows.Forms.Label()
        Me.cboSubAccount = New ctrComboBox()
        Me.strName_EN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strName_AR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IsPaymentMethod = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.intActive = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.tblFields.SuspendLayout()
        Me.tblFilter.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblNameEN
        '
        Me.lblNameEN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNameEN.Name = "lblNameEN"
        Me.lblNameEN.Text = "اسم الحساب:*"
        Me.lblNameEN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNameEN
        '
        Me.txtNameEN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNameEN.Name = "txtNameEN"
        Me.txtNameEN.TabIndex = 1
        '
        'lblNameAR
        '
        Me.lblNameAR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNameAR.Name = "lblNameAR"
        Me.lblNameAR.Text = "الاسم بالعربية:"
        Me.lblNameAR.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNameAR
        '
        Me.txtNameAR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNameAR.Name = "txtNameAR"
        Me.txtNameAR.TabIndex = 2
        '
        'lblExplanation
        '
        Me.lblExplanation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblExplanation.Name = "lblExplanation"
        Me.lblExplanation.Text = "الشرح:"
        Me.lblExplanation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtExplanation
        '
        Me.txtExplanation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtExplanation.Name = "txtExplanation"
        Me.txtExplanation.TabIndex = 3
        '
        'lblPaymentMethod
        '
        Me.lblPaymentMethod.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPaymentMethod.Name = "lblPaymentMethod"
        Me.lblPaymentMethod.Text = "وسيلة دفع:"
        Me.lblPaymentMethod.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkPaymentMethod
        '
        Me.chkPaymentMethod.BackColor = System.Drawing.Color.White
        Me.chkPaymentMethod.Size = New System.Drawing.Size(27, 24)
        Me.chkPaymentMethod.Name = "chkPaymentMethod"
        Me.chkPaymentMethod.TabIndex = 4
        '
        'lblActive
        '
        Me.lblActive.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblActive.Name = "lblActive"
        Me.lblActive.Text = "فعال:"
        Me.lblActive.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkActive
        '
        Me.chkActive.BackColor = System.Drawing.Color.White
        Me.chkActive.Size = New System.Drawing.Size(27, 24)
        Me.chkActive.Name = "chkActive"
        Me.chkActive.TabIndex = 5
        '
        'lblSubAccount
        '
        Me.lblSubAccount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSubAccount.Name = "lblSubAccount"
        Me.lblSubAccount.Text = "الحساب الرئيسي:"
        Me.lblSubAccount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboSubAccount
        '
        Me.cboSubAccount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboSubAccount.Name = "cboSubAccount"
        Me.cboSubAccount.TabIndex = 6
        '
        'tblFields
        '
        Me.tblFields.Controls.Add(Me.lblNameEN, 0, 0)
        Me.tblFields.Controls.Add(Me.txtNameEN, 1, 0)
        Me.tblFields.Controls.Add(Me.lblNameAR, 2, 0)
        Me.tblFields.Controls.Add(Me.txtNameAR, 3, 0)
        Me.tblFields.Controls.Add(Me.lblExplanation, 0, 1)
        Me.tblFields.Controls.Add(Me.txtExplanation, 1, 1)
        Me.tblFields.Controls.Add(Me.lblPaymentMethod, 2, 1)
        Me.tblFields.Controls.Add(Me.chkPaymentMethod, 3, 1)
        Me.tblFields.Controls.Add(Me.lblActive, 0, 2)
        Me.tblFields.Controls.Add(Me.chkActive, 1, 2)
        '
        'tblFilter
        '
        Me.tblFilter.Controls.Add(Me.lblSubAccount, 0, 0)
        Me.tblFilter.Controls.Add(Me.cboSubAccount, 1, 0)
        Me.tblFilter.Visible = True
        '
        'strName_EN
        '
        Me.strName_EN.DataPropertyName = "strName_EN"
        Me.strName_EN.HeaderText = "الحساب"
        Me.strName_EN.Name = "strName_EN"
        Me.strName_EN.ReadOnly = True
        Me.dgvExecutionMethod.Columns.Insert(0, Me.strName_EN)
        '
        'strName_AR
        '
        Me.strName_AR.DataPropertyName = "strName_AR"
        Me.strName_AR.HeaderText = "بالعربية"
        Me.strName_AR.Name = "strName_AR"
        Me.strName_AR.ReadOnly = True
        Me.dgvExecutionMethod.Columns.Insert(1, Me.strName_AR)
        '
        'IsPaymentMethod
        '
        Me.IsPaymentMethod.DataPropertyName = "IsPaymentMethod"
        Me.IsPaymentMethod.FalseValue = 0L
        Me.IsPaymentMethod.TrueValue = 1L
        Me.IsPaymentMethod.HeaderText = "وسيلة دفع"
        Me.IsPaymentMethod.Name = "IsPaymentMethod"
        Me.IsPaymentMethod.ReadOnly = True
        Me.dgvExecutionMethod.Columns.Insert(2, Me.IsPaymentMethod)
        '
        'intActive
        '
        Me.intActive.DataPropertyName = "intActive"
        Me.intActive.FalseValue = 0L
        Me.intActive.TrueValue = 1L
        Me.intActive.HeaderText = "فعال"
        Me.intActive.Name = "intActive"
        Me.intActive.ReadOnly = True
        Me.dgvExecutionMethod.Columns.Insert(3, Me.intActive)
        '
        'frmChartOfAccount
        '
        Me.grpInfo.Text = "معلومات الحساب"
        Me.Name = "frmChartOfAccount"
        Me.strSetScreenName = " الشجرة المحاسبية"
        Me.Text = " الشجرة المحاسبية"
        Me.tblFields.ResumeLayout(False)
        Me.tblFilter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblNameEN As System.Windows.Forms.Label
    Friend WithEvents txtNameEN As ctrTextBox
    Friend WithEvents lblNameAR As System.Windows.Forms.Label
    Friend WithEvents txtNameAR As ctrTextBox
    Friend WithEvents lblExplanation As System.Windows.Forms.Label
    Friend WithEvents txtExplanation As ctrTextBox
    Friend WithEvents lblPaymentMethod As System.Windows.Forms.Label
    Friend WithEvents chkPaymentMethod As ctrChkBox
    Friend WithEvents lblActive As System.Windows.Forms.Label
    Friend WithEvents chkActive As ctrChkBox
    Friend WithEvents lblSubAccount As System.Windows.Forms.Label
    Friend WithEvents cboSubAccount As ctrComboBox
    Friend WithEvents strName_EN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents strName_AR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IsPaymentMethod As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents intActive As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
