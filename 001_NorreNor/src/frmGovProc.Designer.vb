<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGovProc
    Inherits frmLookupBase(Of Common.GovProcData)

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblGovProcName = New System.Windows.Forms.Label()
        Me.txtGovProcName = New ctrTextBox()
        Me.lblDepartments = New System.Windows.Forms.Label()
        Me.cboDepartments = New ctrComboBox()
        Me.strGovProcName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tblFields.SuspendLayout()
        Me.tblFilter.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblGovProcName
        '
        Me.lblGovProcName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGovProcName.Name = "lblGovProcName"
        Me.lblGovProcName.Text = "اسم الإجراء:"
        Me.lblGovProcName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDepartments
        '
        Me.lblDepartments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDepartments.Name = "lblDepartments"
        Me.lblDepartments.Text = "الدائرة:"
        Me.lblDepartments.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGovProcName
        '
        Me.txtGovProcName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtGovProcName.Name = "txtGovProcName"
        Me.txtGovProcName.TabIndex = 1
        '
        'cboDepartments
        '
        Me.cboDepartments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboDepartments.LookupType = ctrComboBox.LookupEnum.Departments
        Me.cboDepartments.Name = "cboDepartments"
        Me.cboDepartments.TabIndex = 2
        '
        'tblFields
        '
        Me.tblFields.Controls.Add(Me.lblGovProcName, 0, 0)
        Me.tblFields.Controls.Add(Me.txtGovProcName, 1, 0)
        '
        'tblFilter
        '
        Me.tblFilter.Controls.Add(Me.lblDepartments, 0, 0)
        Me.tblFilter.Controls.Add(Me.cboDepartments, 1, 0)
        Me.tblFilter.Visible = True
        '
        'strGovProcName
        '
        Me.strGovProcName.DataPropertyName = "strGovProcName"
        Me.strGovProcName.HeaderText = "الإجراء"
        Me.strGovProcName.Name = "strGovProcName"
        Me.strGovProcName.ReadOnly = True
        Me.dgvExecutionMethod.Columns.Insert(0, Me.strGovProcName)
        '
        'frmGovProc
        '
        Me.grpInfo.Text = "إجراءات الدوائر"
        Me.Name = "frmGovProc"
        Me.strSetScreenName = "إجراءات الدوائر"
        Me.Text = "إجراءات الدوائر"
        Me.tblFields.ResumeLayout(False)
        Me.tblFilter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblGovProcName As System.Windows.Forms.Label
    Friend WithEvents txtGovProcName As ctrTextBox
    Friend WithEvents lblDepartments As System.Windows.Forms.Label
    Friend WithEvents cboDepartments As ctrComboBox
    Friend WithEvents strGovProcName As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
