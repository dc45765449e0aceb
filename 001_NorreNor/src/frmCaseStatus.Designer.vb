<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCaseStatus
    Inherits frmLookupBase(Of Common.CaseStatusData)

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblName = New System.Windows.Forms.Label()
        Me.txtName = New ctrTextBox()
        Me.lblCaseClosed = New System.Windows.Forms.Label()
        Me.chkCaseClosed = New ctrChkBox()
        Me.lblCaseWinLose = New System.Windows.Forms.Label()
        Me.chkCaseWinLose = New ctrChkBox()
        Me.strCaseStatusName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.intCaseClosed = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.intCaseWinLose = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.tblFields.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblName
        '
        Me.lblName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblName.Name = "lblName"
        Me.lblName.Text = "اسم الحالة:*"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCaseClosed
        '
        Me.lblCaseClosed.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCaseClosed.Name = "lblCaseClosed"
        Me.lblCaseClosed.Text = "تغلق القضية:"
        Me.lblCaseClosed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCaseWinLose
        '
        Me.lblCaseWinLose.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCaseWinLose.Name = "lblCaseWinLose"
        Me.lblCaseWinLose.Text = "كسب:"
        Me.lblCaseWinLose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtName
        '
        Me.txtName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtName.Name = "txtName"
        Me.txtName.TabIndex = 1
        '
        'chkCaseClosed
        '
        Me.chkCaseClosed.BackColor = System.Drawing.Color.White
        Me.chkCaseClosed.Size = New System.Drawing.Size(27, 24)
        Me.chkCaseClosed.Name = "chkCaseClosed"
        Me.chkCaseClosed.TabIndex = 2
        '
        'chkCaseWinLose
        '
        Me.chkCaseWinLose.BackColor = System.Drawing.Color.White
        Me.chkCaseWinLose.Size = New System.Drawing.Size(27, 24)
        Me.chkCaseWinLose.Name = "chkCaseWinLose"
        Me.chkCaseWinLose.TabIndex = 3
        '
        'tblFields
        '
        Me.tblFields.Controls.Add(Me.lblName, 0, 0)
        Me.tblFields.Controls.Add(Me.txtName, 1, 0)
        Me.tblFields.Controls.Add(Me.lblCaseClosed, 2, 0)
        Me.tblFields.Controls.Add(Me.chkCaseClosed, 3, 0)
        Me.tblFields.Controls.Add(Me.lblCaseWinLose, 2, 1)
        Me.tblFields.Controls.Add(Me.chkCaseWinLose, 3, 1)
        '
        'strCaseStatusName
        '
        Me.strCaseStatusName.DataPropertyName = "strCaseStatusName"
        Me.strCaseStatusName.HeaderText = "الحالة"
        Me.strCaseStatusName.Name = "strCaseStatusName"
        Me.strCaseStatusName.ReadOnly = True
        Me.dgvExecutionMethod.Columns.Insert(0, Me.strCaseStatusName)
        '
        'intCaseClosed
        '
        Me.intCaseClosed.DataPropertyName = "intCaseClosed"
        Me.intCaseClosed.FalseValue = 0L
        Me.intCaseClosed.TrueValue = 1L
        Me.intCaseClosed.HeaderText = "مغلقة"
        Me.intCaseClosed.Name = "intCaseClosed"
        Me.intCaseClosed.ReadOnly = True
        Me.dgvExecutionMethod.Columns.Insert(1, Me.intCaseClosed)
        '
        'intCaseWinLose
        '
        Me.intCaseWinLose.DataPropertyName = "intCaseWinLose"
        Me.intCaseWinLose.FalseValue = 0L
        Me.intCaseWinLose.TrueValue = 1L
        Me.intCaseWinLose.HeaderText = "كسب"
        Me.intCaseWinLose.Name = "intCaseWinLose"
        Me.intCaseWinLose.ReadOnly = True
        Me.dgvExecutionMethod.Columns.Insert(2, Me.intCaseWinLose)
        '
        'frmCaseStatus
        '
        Me.grpInfo.Text = "معلومات الحالة"
        Me.Name = "frmCaseStatus"
        Me.strSetScreenName = " حالات القضايا"
        Me.Text = " حالات القضايا"
        Me.tblFields.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtName As ctrTextBox
    Friend WithEvents lblCaseClosed As System.Windows.Forms.Label
    Friend WithEvents chkCaseClosed As ctrChkBox
    Friend WithEvents lblCaseWinLose As System.Windows.Forms.Label
    Friend WithEvents chkCaseWinLose As ctrChkBox
    Friend WithEvents strCaseStatusName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents intCaseClosed As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents intCaseWinLose As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
