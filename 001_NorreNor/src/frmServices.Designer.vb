<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmServices
    Inherits frmLookupBase(Of Common.ServiceData)

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblName = New System.Windows.Forms.Label()
        Me.txtName = New ctrTextBox()
        Me.lblActive = New System.Windows.Forms.Label()
        Me.chkActive = New ctrChkBox()
        Me.lblCalcType = New System.Windows.Forms.Label()
        Me.txtCalcType = New ctrTextBox()
        Me.lblValue = New System.Windows.Forms.Label()
        Me.txtValue = New ctrTextBox()
        Me.lblAccount = New System.Windows.Forms.Label()
        Me.cboAccount = New ctrComboBox()
        Me.lblAccountTo = New System.Windows.Forms.Label()
        Me.cboAccountTo = New ctrComboBox()
        Me.lblCategory = New System.Windows.Forms.Label()
        Me.cboCategory = New ctrComboBox()
        Me.strServiceName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strAccount_Desc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strAccount_To_Desc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.intActive = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.tblFields.SuspendLayout()
        Me.tblFilter.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblName
        '
        Me.lblName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblName.Name = "lblName"
        Me.lblName.Text = "اسم الخدمة:*"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtName
        '
        Me.txtName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtName.Name = "txtName"
        Me.txtName.TabIndex = 1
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
        Me.chkActive.TabIndex = 2
        '
        'lblCalcType
        '
        Me.lblCalcType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCalcType.Name = "lblCalcType"
        Me.lblCalcType.Text = "نوع الاحتساب:"
        Me.lblCalcType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCalcType
        '
        Me.txtCalcType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCalcType.Name = "txtCalcType"
        Me.txtCalcType.TabIndex = 3
        '
        'lblValue
        '
        Me.lblValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblValue.Name = "lblValue"
        Me.lblValue.Text = "القيمة:"
        Me.lblValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtValue
        '
        Me.txtValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtValue.Name = "txtValue"
        Me.txtValue.TabIndex = 4
        '
        'lblAccount
        '
        Me.lblAccount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAccount.Name = "lblAccount"
        Me.lblAccount.Text = "الحساب:"
        Me.lblAccount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboAccount
        '
        Me.cboAccount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboAccount.Name = "cboAccount"
        Me.cboAccount.TabIndex = 5
        '
        'lblAccountTo
        '
        Me.lblAccountTo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAccountTo.Name = "lblAccountTo"
        Me.lblAccountTo.Text = "الحساب المقابل:"
        Me.lblAccountTo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboAccountTo
        '
        Me.cboAccountTo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboAccountTo.Name = "cboAccountTo"
        Me.cboAccountTo.TabIndex = 6
        '
        'lblCategory
        '
        Me.lblCategory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCategory.Name = "lblCategory"
        Me.lblCategory.Text = "التصنيف:*"
        Me.lblCategory.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboCategory
        '
        Me.cboCategory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboCategory.LookupType = ctrComboBox.LookupEnum.ServiceCategory
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.TabIndex = 7
        '
        'tblFields
        '
        Me.tblFields.Controls.Add(Me.lblName, 0, 0)
        Me.tblFields.Controls.Add(Me.txtName, 1, 0)
        Me.tblFields.Controls.Add(Me.lblActive, 2, 0)
        Me.tblFields.Controls.Add(Me.chkActive, 3, 0)
        Me.tblFields.Controls.Add(Me.lblCalcType, 0, 1)
        Me.tblFields.Controls.Add(Me.txtCalcType, 1, 1)
        Me.tblFields.Controls.Add(Me.lblValue, 2, 1)
        Me.tblFields.Controls.Add(Me.txtValue, 3, 1)
        Me.tblFields.Controls.Add(Me.lblAccount, 0, 2)
        Me.tblFields.Controls.Add(Me.cboAccount, 1, 2)
        Me.tblFields.Controls.Add(Me.lblAccountTo, 2, 2)
        Me.tblFields.Controls.Add(Me.cboAccountTo, 3, 2)
        '
        'tblFilter
        '
        Me.tblFilter.Controls.Add(Me.lblCategory, 0, 0)
        Me.tblFilter.Controls.Add(Me.cboCategory, 1, 0)
        Me.tblFilter.Visible = True
        '
        'strServiceName
        '
        Me.strServiceName.DataPropertyName = "strServiceName"
        Me.strServiceName.HeaderText = "الخدمة"
        Me.strServiceName.Name = "strServiceName"
        Me.strServiceName.ReadOnly = True
        Me.dgvExecutionMethod.Columns.Insert(0, Me.strServiceName)
        '
        'strAccount_Desc
        '
        Me.strAccount_Desc.DataPropertyName = "strAccount_Desc"
        Me.strAccount_Desc.HeaderText = "الحساب"
        Me.strAccount_Desc.Name = "strAccount_Desc"
        Me.strAccount_Desc.ReadOnly = True
        Me.dgvExecutionMethod.Columns.Insert(1, Me.strAccount_Desc)
        '
        'strAccount_To_Desc
        '
        Me.strAccount_To_Desc.DataPropertyName = "strAccount_To_Desc"
        Me.strAccount_To_Desc.HeaderText = "الحساب المقابل"
        Me.strAccount_To_Desc.Name = "strAccount_To_Desc"
        Me.strAccount_To_Desc.ReadOnly = True
        Me.dgvExecutionMethod.Columns.Insert(2, Me.strAccount_To_Desc)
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
        'frmServices
        '
        Me.grpInfo.Text = "معلومات الخدمة"
        Me.Name = "frmServices"
        Me.strSetScreenName = " الخدمات"
        Me.Text = " الخدمات"
        Me.tblFields.ResumeLayout(False)
        Me.tblFilter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtName As ctrTextBox
    Friend WithEvents lblActive As System.Windows.Forms.Label
    Friend WithEvents chkActive As ctrChkBox
    Friend WithEvents lblCalcType As System.Windows.Forms.Label
    Friend WithEvents txtCalcType As ctrTextBox
    Friend WithEvents lblValue As System.Windows.Forms.Label
    Friend WithEvents txtValue As ctrTextBox
    Friend WithEvents lblAccount As System.Windows.Forms.Label
    Friend WithEvents cboAccount As ctrComboBox
    Friend WithEvents lblAccountTo As System.Windows.Forms.Label
    Friend WithEvents cboAccountTo As ctrComboBox
    Friend WithEvents lblCategory As System.Windows.Forms.Label
    Friend WithEvents cboCategory As ctrComboBox
    Friend WithEvents strServiceName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents strAccount_Desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents strAccount_To_Desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents intActive As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
