<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAppearance
    Inherits frmLookupBase(Of Common.AppearanceData)

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblName = New System.Windows.Forms.Label()
        Me.txtName = New ctrTextBox()
        Me.lblActive = New System.Windows.Forms.Label()
        Me.chkActive = New ctrChkBox()
        Me.lblCourtType = New System.Windows.Forms.Label()
        Me.cboCourtType = New ctrComboBox()
        Me.lblLocation = New System.Windows.Forms.Label()
        Me.cboLocation = New ctrComboBox()
        Me.strAppearanceName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.intActive = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.CtrJudgesAssign1 = New ctrJudgesAssign()
        Me.tblFields.SuspendLayout()
        Me.tblFilter.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblName
        '
        Me.lblName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblName.Name = "lblName"
        Me.lblName.Text = "اسم الهيئة:*"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.lblCourtType.Text = "نوع المحكمة:*"
        Me.lblCourtType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLocation
        '
        Me.lblLocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Text = "موقع المحكمة:*"
        Me.lblLocation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'cboCourtType
        '
        Me.cboCourtType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboCourtType.LookupType = ctrComboBox.LookupEnum.CourtsType
        Me.cboCourtType.Name = "cboCourtType"
        Me.cboCourtType.TabIndex = 3
        '
        'cboLocation
        '
        Me.cboLocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboLocation.LookupType = ctrComboBox.LookupEnum.FTLocations
        Me.cboLocation.Name = "cboLocation"
        Me.cboLocation.TabIndex = 4
        '
        'CtrJudgesAssign1: the panel's judges, below its name; the fields take the height it needs
        '
        Me.CtrJudgesAssign1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrJudgesAssign1.Name = "CtrJudgesAssign1"
        Me.CtrJudgesAssign1.TabIndex = 3
        Me.tblFields.Controls.Add(Me.CtrJudgesAssign1, 0, 1)
        Me.tblFields.SetColumnSpan(Me.CtrJudgesAssign1, 4)
        Me.tblFields.SetRowSpan(Me.CtrJudgesAssign1, 2)
        Me.tblFields.RowStyles(2).Height = 250.0!
        Me.tblFields.Height = 325
        Me.grpInfo.Height = 400
        Me.ClientSize = New System.Drawing.Size(900, 800)
        '
        'tblFields
        '
        Me.tblFields.Controls.Add(Me.lblName, 0, 0)
        Me.tblFields.Controls.Add(Me.txtName, 1, 0)
        Me.tblFields.Controls.Add(Me.lblActive, 2, 0)
        Me.tblFields.Controls.Add(Me.chkActive, 3, 0)
        '
        'tblFilter
        '
        Me.tblFilter.Controls.Add(Me.lblCourtType, 0, 0)
        Me.tblFilter.Controls.Add(Me.cboCourtType, 1, 0)
        Me.tblFilter.Controls.Add(Me.lblLocation, 2, 0)
        Me.tblFilter.Controls.Add(Me.cboLocation, 3, 0)
        Me.tblFilter.Visible = True
        '
        'strAppearanceName
        '
        Me.strAppearanceName.DataPropertyName = "strAppearanceName"
        Me.strAppearanceName.HeaderText = "الهيئة"
        Me.strAppearanceName.Name = "strAppearanceName"
        Me.strAppearanceName.ReadOnly = True
        Me.dgvExecutionMethod.Columns.Insert(0, Me.strAppearanceName)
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
        'frmAppearance
        '
        Me.grpInfo.Text = "معلومات الهيئة"
        Me.Name = "frmAppearance"
        Me.strSetScreenName = " الهيئات"
        Me.Text = " الهيئات"
        Me.tblFields.ResumeLayout(False)
        Me.tblFilter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtName As ctrTextBox
    Friend WithEvents lblActive As System.Windows.Forms.Label
    Friend WithEvents chkActive As ctrChkBox
    Friend WithEvents lblCourtType As System.Windows.Forms.Label
    Friend WithEvents cboCourtType As ctrComboBox
    Friend WithEvents lblLocation As System.Windows.Forms.Label
    Friend WithEvents cboLocation As ctrComboBox
    Friend WithEvents strAppearanceName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents intActive As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents CtrJudgesAssign1 As ctrJudgesAssign
End Class
