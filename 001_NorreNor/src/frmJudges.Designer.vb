<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmJudges
    Inherits frmLookupBase(Of Common.JudgeData)

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblFirstName = New System.Windows.Forms.Label()
        Me.txtFirstName = New ctrTextBox()
        Me.lblSecondName = New System.Windows.Forms.Label()
        Me.txtSecondName = New ctrTextBox()
        Me.lblThirdName = New System.Windows.Forms.Label()
        Me.txtThirdName = New ctrTextBox()
        Me.lblFamilyName = New System.Windows.Forms.Label()
        Me.txtFamilyName = New ctrTextBox()
        Me.lblActive = New System.Windows.Forms.Label()
        Me.chkActive = New ctrChkBox()
        Me.lblCourtType = New System.Windows.Forms.Label()
        Me.cboCourtType = New ctrComboBox()
        Me.lblLocation = New System.Windows.Forms.Label()
        Me.cboLocation = New ctrComboBox()
        Me.strFullName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.intActive = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.tblFields.SuspendLayout()
        Me.tblFilter.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblFirstName
        '
        Me.lblFirstName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFirstName.Name = "lblFirstName"
        Me.lblFirstName.Text = "الاسم الأول:*"
        Me.lblFirstName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSecondName
        '
        Me.lblSecondName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSecondName.Name = "lblSecondName"
        Me.lblSecondName.Text = "اسم الأب:"
        Me.lblSecondName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblThirdName
        '
        Me.lblThirdName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblThirdName.Name = "lblThirdName"
        Me.lblThirdName.Text = "اسم الجد:"
        Me.lblThirdName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFamilyName
        '
        Me.lblFamilyName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFamilyName.Name = "lblFamilyName"
        Me.lblFamilyName.Text = "اسم العائلة:"
        Me.lblFamilyName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblActive
        '
        Me.lblActive.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblActive.Name = "lblActive"
        Me.lblActive.Text = "فعال:"
        Me.lblActive.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCourtType
        '
        Me.lblCourtType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCourtType.Name = "lblCourtType"
        Me.lblCourtType.Text = "نوع المحكمة:"
        Me.lblCourtType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLocation
        '
        Me.lblLocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Text = "موقع المحكمة:"
        Me.lblLocation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFirstName
        '
        Me.txtFirstName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.TabIndex = 1
        '
        'txtSecondName
        '
        Me.txtSecondName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSecondName.Name = "txtSecondName"
        Me.txtSecondName.TabIndex = 2
        '
        'txtThirdName
        '
        Me.txtThirdName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtThirdName.Name = "txtThirdName"
        Me.txtThirdName.TabIndex = 3
        '
        'txtFamilyName
        '
        Me.txtFamilyName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFamilyName.Name = "txtFamilyName"
        Me.txtFamilyName.TabIndex = 4
        '
        'chkActive
        '
        Me.chkActive.BackColor = System.Drawing.Color.White
        Me.chkActive.Size = New System.Drawing.Size(27, 24)
        Me.chkActive.Name = "chkActive"
        Me.chkActive.TabIndex = 5
        '
        'cboCourtType
        '
        Me.cboCourtType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboCourtType.LookupType = ctrComboBox.LookupEnum.CourtsType
        Me.cboCourtType.Name = "cboCourtType"
        Me.cboCourtType.TabIndex = 6
        '
        'cboLocation
        '
        Me.cboLocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboLocation.LookupType = ctrComboBox.LookupEnum.FTLocations
        Me.cboLocation.Name = "cboLocation"
        Me.cboLocation.TabIndex = 7
        '
        'tblFields
        '
        Me.tblFields.Controls.Add(Me.lblFirstName, 0, 0)
        Me.tblFields.Controls.Add(Me.txtFirstName, 1, 0)
        Me.tblFields.Controls.Add(Me.lblSecondName, 2, 0)
        Me.tblFields.Controls.Add(Me.txtSecondName, 3, 0)
        Me.tblFields.Controls.Add(Me.lblThirdName, 0, 1)
        Me.tblFields.Controls.Add(Me.txtThirdName, 1, 1)
        Me.tblFields.Controls.Add(Me.lblFamilyName, 2, 1)
        Me.tblFields.Controls.Add(Me.txtFamilyName, 3, 1)
        Me.tblFields.Controls.Add(Me.lblActive, 0, 2)
        Me.tblFields.Controls.Add(Me.chkActive, 1, 2)
        '
        'tblFilter
        '
        Me.tblFilter.Controls.Add(Me.lblCourtType, 0, 0)
        Me.tblFilter.Controls.Add(Me.cboCourtType, 1, 0)
        Me.tblFilter.Controls.Add(Me.lblLocation, 2, 0)
        Me.tblFilter.Controls.Add(Me.cboLocation, 3, 0)
        Me.tblFilter.Visible = True
        '
        'strFullName
        '
        Me.strFullName.DataPropertyName = "strFullName"
        Me.strFullName.HeaderText = "اسم القاضي"
        Me.strFullName.Name = "strFullName"
        Me.strFullName.ReadOnly = True
        Me.dgvExecutionMethod.Columns.Insert(0, Me.strFullName)
        '
        'intActive
        '
        Me.intActive.DataPropertyName = "intActive"
        Me.intActive.FalseValue = 0L
        Me.intActive.TrueValue = 1L
        Me.intActive.HeaderText = "فعال"
        Me.intActive.Name = "intActive"
        Me.intActive.ReadOnly = True
        Me.dgvExecutionMethod.Columns.Insert(1, Me.intActive)
        '
        'frmJudges
        '
        Me.grpInfo.Text = "معلومات القاضي"
        Me.Name = "frmJudges"
        Me.strSetScreenName = " القضاة"
        Me.Text = " القضاة"
        Me.tblFields.ResumeLayout(False)
        Me.tblFilter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblFirstName As System.Windows.Forms.Label
    Friend WithEvents txtFirstName As ctrTextBox
    Friend WithEvents lblSecondName As System.Windows.Forms.Label
    Friend WithEvents txtSecondName As ctrTextBox
    Friend WithEvents lblThirdName As System.Windows.Forms.Label
    Friend WithEvents txtThirdName As ctrTextBox
    Friend WithEvents lblFamilyName As System.Windows.Forms.Label
    Friend WithEvents txtFamilyName As ctrTextBox
    Friend WithEvents lblActive As System.Windows.Forms.Label
    Friend WithEvents chkActive As ctrChkBox
    Friend WithEvents lblCourtType As System.Windows.Forms.Label
    Friend WithEvents cboCourtType As ctrComboBox
    Friend WithEvents lblLocation As System.Windows.Forms.Label
    Friend WithEvents cboLocation As ctrComboBox
    Friend WithEvents strFullName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents intActive As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
