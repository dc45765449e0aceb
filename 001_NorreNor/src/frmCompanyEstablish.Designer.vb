<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCompanyEstablish
    Inherits frmLookupBase(Of Common.CCompanyEstablishData)

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblName = New System.Windows.Forms.Label()
        Me.txtName = New ctrTextBox()
        Me.lblActive = New System.Windows.Forms.Label()
        Me.chkActive = New ctrChkBox()
        Me.colName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tblFields.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblName
        '
        Me.lblName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblName.Name = "lblName"
        Me.lblName.Text = "الاسم:*"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblActive
        '
        Me.lblActive.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblActive.Name = "lblActive"
        Me.lblActive.Text = "فعال:"
        Me.lblActive.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'tblFields
        '
        Me.tblFields.Controls.Add(Me.lblName, 0, 0)
        Me.tblFields.Controls.Add(Me.txtName, 1, 0)
        Me.tblFields.Controls.Add(Me.lblActive, 2, 0)
        Me.tblFields.Controls.Add(Me.chkActive, 3, 0)
        '
        'colName
        '
        Me.colName.DataPropertyName = "strCCompanyEstablishName"
        Me.colName.HeaderText = "الاسم"
        Me.colName.Name = "colName"
        Me.colName.ReadOnly = True
        Me.dgvExecutionMethod.Columns.Insert(0, Me.colName)
        '
        'frmCompanyEstablish
        '
        Me.grpInfo.Text = "تعريف المؤسسات"
        Me.Name = "frmCompanyEstablish"
        Me.strSetScreenName = "تعريف المؤسسات"
        Me.Text = "تعريف المؤسسات"
        Me.tblFields.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtName As ctrTextBox
    Friend WithEvents lblActive As System.Windows.Forms.Label
    Friend WithEvents chkActive As ctrChkBox
    Friend WithEvents colName As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
