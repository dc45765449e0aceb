<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTaxes
    Inherits frmLookupBase(Of Common.TaxData)

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblName = New System.Windows.Forms.Label()
        Me.txtName = New ctrTextBox()
        Me.lblValue = New System.Windows.Forms.Label()
        Me.txtValue = New ctrTextBox()
        Me.lblActive = New System.Windows.Forms.Label()
        Me.chkActive = New ctrChkBox()
        Me.strTaxName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dblTaxValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.intActive = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.tblFields.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblName
        '
        Me.lblName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblName.Name = "lblName"
        Me.lblName.Text = "اسم الضريبة:*"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtName
        '
        Me.txtName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtName.Name = "txtName"
        Me.txtName.TabIndex = 1
        '
        'lblValue
        '
        Me.lblValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblValue.Name = "lblValue"
        Me.lblValue.Text = "النسبة %:*"
        Me.lblValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtValue
        '
        Me.txtValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtValue.Name = "txtValue"
        Me.txtValue.TabIndex = 2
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
        Me.chkActive.TabIndex = 3
        '
        'tblFields
        '
        Me.tblFields.Controls.Add(Me.lblName, 0, 0)
        Me.tblFields.Controls.Add(Me.txtName, 1, 0)
        Me.tblFields.Controls.Add(Me.lblValue, 2, 0)
        Me.tblFields.Controls.Add(Me.txtValue, 3, 0)
        Me.tblFields.Controls.Add(Me.lblActive, 0, 1)
        Me.tblFields.Controls.Add(Me.chkActive, 1, 1)
        '
        'strTaxName
        '
        Me.strTaxName.DataPropertyName = "strTaxName"
        Me.strTaxName.HeaderText = "الضريبة"
        Me.strTaxName.Name = "strTaxName"
        Me.strTaxName.ReadOnly = True
        Me.dgvExecutionMethod.Columns.Insert(0, Me.strTaxName)
        '
        'dblTaxValue
        '
        Me.dblTaxValue.DataPropertyName = "dblTaxValue"
        Me.dblTaxValue.HeaderText = "النسبة %"
        Me.dblTaxValue.Name = "dblTaxValue"
        Me.dblTaxValue.ReadOnly = True
        Me.dgvExecutionMethod.Columns.Insert(1, Me.dblTaxValue)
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
        'frmTaxes
        '
        Me.grpInfo.Text = "معلومات الضريبة"
        Me.Name = "frmTaxes"
        Me.strSetScreenName = " الضرائب"
        Me.Text = " الضرائب"
        Me.tblFields.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtName As ctrTextBox
    Friend WithEvents lblValue As System.Windows.Forms.Label
    Friend WithEvents txtValue As ctrTextBox
    Friend WithEvents lblActive As System.Windows.Forms.Label
    Friend WithEvents chkActive As ctrChkBox
    Friend WithEvents strTaxName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dblTaxValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents intActive As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
