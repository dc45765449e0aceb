<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDepartments
    Inherits frmLookupBase(Of Common.DepartmentData)

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblDepartmentName = New System.Windows.Forms.Label()
        Me.txtDepartmentName = New ctrTextBox()
        Me.lblActive = New System.Windows.Forms.Label()
        Me.chkActive = New ctrChkBox()
        Me.strDepartmentName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.intActive = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.tblFields.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblDepartmentName
        '
        Me.lblDepartmentName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDepartmentName.Name = "lblDepartmentName"
        Me.lblDepartmentName.Text = "اسم الدائرة:"
        Me.lblDepartmentName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblActive
        '
        Me.lblActive.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblActive.Name = "lblActive"
        Me.lblActive.Text = "فعال:"
        Me.lblActive.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDepartmentName
        '
        Me.txtDepartmentName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDepartmentName.Name = "txtDepartmentName"
        Me.txtDepartmentName.TabIndex = 1
        '
        'chkActive
        '
        Me.chkActive.BackColor = System.Drawing.Color.White
        Me.chkActive.Size = New System.Drawing.Size(27, 24)
        Me.chkActive.Name = "chkActive"
        Me.chkActive.TabIndex = 2
        '
        'tblFields
        '
        Me.tblFields.Controls.Add(Me.lblDepartmentName, 0, 0)
        Me.tblFields.Controls.Add(Me.txtDepartmentName, 1, 0)
        Me.tblFields.Controls.Add(Me.lblActive, 2, 0)
        Me.tblFields.Controls.Add(Me.chkActive, 3, 0)
        '
        'strDepartmentName
        '
        Me.strDepartmentName.DataPropertyName = "strDepartmentName"
        Me.strDepartmentName.HeaderText = "الدائرة"
        Me.strDepartmentName.Name = "strDepartmentName"
        Me.strDepartmentName.ReadOnly = True
        Me.dgvExecutionMethod.Columns.Insert(0, Me.strDepartmentName)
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
        'frmDepartments
        '
        Me.grpInfo.Text = "الدوائر الحكومية"
        Me.Name = "frmDepartments"
        Me.strSetScreenName = "الدوائر الحكومية"
        Me.Text = "الدوائر الحكومية"
        Me.tblFields.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblDepartmentName As System.Windows.Forms.Label
    Friend WithEvents txtDepartmentName As ctrTextBox
    Friend WithEvents lblActive As System.Windows.Forms.Label
    Friend WithEvents chkActive As ctrChkBox
    Friend WithEvents strDepartmentName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents intActive As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
