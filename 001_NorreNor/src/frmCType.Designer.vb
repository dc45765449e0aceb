<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCType
    Inherits frmLookupBase(Of Common.CourtTypeData)

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblName = New System.Windows.Forms.Label()
        Me.txtName = New ctrTextBox()
        Me.lblActive = New System.Windows.Forms.Label()
        Me.chkActive = New ctrChkBox()
        Me.lblNoOfAppearance = New System.Windows.Forms.Label()
        Me.txtNoOfAppearance = New ctrTextBox()
        Me.lblRegBook = New System.Windows.Forms.Label()
        Me.cboRegBook = New ctrComboBox()
        Me.strCourtTypeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.intNoOfAppearance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.intActive = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.tblFields.SuspendLayout()
        Me.tblFilter.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblName
        '
        Me.lblName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblName.Name = "lblName"
        Me.lblName.Text = "نوع المحكمة:*"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblActive
        '
        Me.lblActive.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblActive.Name = "lblActive"
        Me.lblActive.Text = "فعال:"
        Me.lblActive.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNoOfAppearance
        '
        Me.lblNoOfAppearance.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNoOfAppearance.Name = "lblNoOfAppearance"
        Me.lblNoOfAppearance.Text = "عدد قضاة الهيئة:"
        Me.lblNoOfAppearance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRegBook
        '
        Me.lblRegBook.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRegBook.Name = "lblRegBook"
        Me.lblRegBook.Text = "درجة المحكمة:*"
        Me.lblRegBook.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtName
        '
        Me.txtName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtName.Name = "txtName"
        Me.txtName.TabIndex = 1
        '
        'chkActive
        '
        Me.chkActive.BackColor = System.Drawing.Color.White
        Me.chkActive.Size = New System.Drawing.Size(27, 24)
        Me.chkActive.Name = "chkActive"
        Me.chkActive.TabIndex = 2
        '
        'txtNoOfAppearance
        '
        Me.txtNoOfAppearance.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNoOfAppearance.Name = "txtNoOfAppearance"
        Me.txtNoOfAppearance.TabIndex = 3
        '
        'cboRegBook
        '
        Me.cboRegBook.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboRegBook.LookupType = ctrComboBox.LookupEnum.RegistryBook
        Me.cboRegBook.Name = "cboRegBook"
        Me.cboRegBook.TabIndex = 4
        '
        'tblFields
        '
        Me.tblFields.Controls.Add(Me.lblName, 0, 0)
        Me.tblFields.Controls.Add(Me.txtName, 1, 0)
        Me.tblFields.Controls.Add(Me.lblActive, 2, 0)
        Me.tblFields.Controls.Add(Me.chkActive, 3, 0)
        Me.tblFields.Controls.Add(Me.lblNoOfAppearance, 0, 1)
        Me.tblFields.Controls.Add(Me.txtNoOfAppearance, 1, 1)
        '
        'tblFilter
        '
        Me.tblFilter.Controls.Add(Me.lblRegBook, 0, 0)
        Me.tblFilter.Controls.Add(Me.cboRegBook, 1, 0)
        Me.tblFilter.Visible = True
        '
        'strCourtTypeName
        '
        Me.strCourtTypeName.DataPropertyName = "strCourtTypeName"
        Me.strCourtTypeName.HeaderText = "نوع المحكمة"
        Me.strCourtTypeName.Name = "strCourtTypeName"
        Me.strCourtTypeName.ReadOnly = True
        Me.dgvExecutionMethod.Columns.Insert(0, Me.strCourtTypeName)
        '
        'intNoOfAppearance
        '
        Me.intNoOfAppearance.DataPropertyName = "intNoOfAppearance"
        Me.intNoOfAppearance.HeaderText = "عدد قضاة الهيئة"
        Me.intNoOfAppearance.Name = "intNoOfAppearance"
        Me.intNoOfAppearance.ReadOnly = True
        Me.dgvExecutionMethod.Columns.Insert(1, Me.intNoOfAppearance)
        '
        'intActive
        '
        Me.intActive.DataPropertyName = "intActive"
        Me.intActive.FalseValue = 0L
        Me.intActive.TrueValue = 1L
        Me.intActive.HeaderText = "فعال"
        Me.intActive.Name = "intActive"
        Me.intActive.ReadOnly = True
        Me.dgvExecutionMethod.Columns.Insert(2, Me.intActive)
        '
        'frmCType
        '
        Me.grpInfo.Text = "معلومات نوع المحكمة"
        Me.Name = "frmCType"
        Me.strSetScreenName = " انواع المحاكم"
        Me.Text = " انواع المحاكم"
        Me.tblFields.ResumeLayout(False)
        Me.tblFilter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtName As ctrTextBox
    Friend WithEvents lblActive As System.Windows.Forms.Label
    Friend WithEvents chkActive As ctrChkBox
    Friend WithEvents lblNoOfAppearance As System.Windows.Forms.Label
    Friend WithEvents txtNoOfAppearance As ctrTextBox
    Friend WithEvents lblRegBook As System.Windows.Forms.Label
    Friend WithEvents cboRegBook As ctrComboBox
    Friend WithEvents strCourtTypeName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents intNoOfAppearance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents intActive As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
