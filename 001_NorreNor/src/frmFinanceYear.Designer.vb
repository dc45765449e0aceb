<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFinanceYear
    Inherits frmLookupBase(Of Common.FinanceYearData)

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblName = New System.Windows.Forms.Label()
        Me.txtName = New ctrTextBox()
        Me.lblActive = New System.Windows.Forms.Label()
        Me.chkActive = New ctrChkBox()
        Me.lblStart = New System.Windows.Forms.Label()
        Me.dtpStart = New Guna.UI.WinForms.GunaDateTimePicker()
        Me.lblEnd = New System.Windows.Forms.Label()
        Me.dtpEnd = New Guna.UI.WinForms.GunaDateTimePicker()
        Me.lblMonthClosed = New System.Windows.Forms.Label()
        Me.chkMonthClosed = New ctrChkBox()
        Me.lblMonthStart = New System.Windows.Forms.Label()
        Me.cboMonthStart = New ctrComboBox()
        Me.lblMonthEnd = New System.Windows.Forms.Label()
        Me.cboMonthEnd = New ctrComboBox()
        Me.strFINName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dtmStartDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dtmEndDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.intActive = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.tblFields.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblName
        '
        Me.lblName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblName.Name = "lblName"
        Me.lblName.Text = "اسم السنة:*"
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
        'lblStart
        '
        Me.lblStart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblStart.Name = "lblStart"
        Me.lblStart.Text = "من تاريخ:"
        Me.lblStart.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpStart
        '
        Me.dtpStart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtpStart.Name = "dtpStart"
        Me.dtpStart.TabIndex = 3
        '
        'lblEnd
        '
        Me.lblEnd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblEnd.Name = "lblEnd"
        Me.lblEnd.Text = "إلى تاريخ:"
        Me.lblEnd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpEnd
        '
        Me.dtpEnd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtpEnd.Name = "dtpEnd"
        Me.dtpEnd.TabIndex = 4
        '
        'lblMonthClosed
        '
        Me.lblMonthClosed.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMonthClosed.Name = "lblMonthClosed"
        Me.lblMonthClosed.Text = "اغلاق الشهر:"
        Me.lblMonthClosed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkMonthClosed
        '
        Me.chkMonthClosed.BackColor = System.Drawing.Color.White
        Me.chkMonthClosed.Size = New System.Drawing.Size(27, 24)
        Me.chkMonthClosed.Name = "chkMonthClosed"
        Me.chkMonthClosed.TabIndex = 5
        '
        'lblMonthStart
        '
        Me.lblMonthStart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMonthStart.Name = "lblMonthStart"
        Me.lblMonthStart.Text = "من شهر:"
        Me.lblMonthStart.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboMonthStart
        '
        Me.cboMonthStart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboMonthStart.LookupType = ctrComboBox.LookupEnum.Months
        Me.cboMonthStart.Name = "cboMonthStart"
        Me.cboMonthStart.TabIndex = 6
        '
        'lblMonthEnd
        '
        Me.lblMonthEnd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMonthEnd.Name = "lblMonthEnd"
        Me.lblMonthEnd.Text = "إلى شهر:"
        Me.lblMonthEnd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboMonthEnd
        '
        Me.cboMonthEnd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboMonthEnd.LookupType = ctrComboBox.LookupEnum.Months
        Me.cboMonthEnd.Name = "cboMonthEnd"
        Me.cboMonthEnd.TabIndex = 7
        '
        'tblFields
        '
        Me.tblFields.Controls.Add(Me.lblName, 0, 0)
        Me.tblFields.Controls.Add(Me.txtName, 1, 0)
        Me.tblFields.Controls.Add(Me.lblActive, 2, 0)
        Me.tblFields.Controls.Add(Me.chkActive, 3, 0)
        Me.tblFields.Controls.Add(Me.lblStart, 0, 1)
        Me.tblFields.Controls.Add(Me.dtpStart, 1, 1)
        Me.tblFields.Controls.Add(Me.lblEnd, 2, 1)
        Me.tblFields.Controls.Add(Me.dtpEnd, 3, 1)
        Me.tblFields.Controls.Add(Me.lblMonthClosed, 0, 2)
        Me.tblFields.Controls.Add(Me.chkMonthClosed, 1, 2)
        Me.tblFields.Controls.Add(Me.lblMonthStart, 0, 3)
        Me.tblFields.Controls.Add(Me.cboMonthStart, 1, 3)
        Me.tblFields.Controls.Add(Me.lblMonthEnd, 2, 3)
        Me.tblFields.Controls.Add(Me.cboMonthEnd, 3, 3)
        '
        'strFINName
        '
        Me.strFINName.DataPropertyName = "strFINName"
        Me.strFINName.HeaderText = "السنة المالية"
        Me.strFINName.Name = "strFINName"
        Me.strFINName.ReadOnly = True
        Me.dgvExecutionMethod.Columns.Insert(0, Me.strFINName)
        '
        'dtmStartDate
        '
        Me.dtmStartDate.DataPropertyName = "dtmStartDate"
        Me.dtmStartDate.HeaderText = "من"
        Me.dtmStartDate.Name = "dtmStartDate"
        Me.dtmStartDate.ReadOnly = True
        Me.dgvExecutionMethod.Columns.Insert(1, Me.dtmStartDate)
        '
        'dtmEndDate
        '
        Me.dtmEndDate.DataPropertyName = "dtmEndDate"
        Me.dtmEndDate.HeaderText = "إلى"
        Me.dtmEndDate.Name = "dtmEndDate"
        Me.dtmEndDate.ReadOnly = True
        Me.dgvExecutionMethod.Columns.Insert(2, Me.dtmEndDate)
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
        'frmFinanceYear
        '
        Me.tblFields.RowCount = 4
        Me.tblFields.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.grpInfo.Height = 236
        Me.grpInfo.Text = "معلومات السنة المالية"
        Me.Name = "frmFinanceYear"
        Me.strSetScreenName = " السنة المالية"
        Me.Text = " السنة المالية"
        Me.tblFields.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtName As ctrTextBox
    Friend WithEvents lblActive As System.Windows.Forms.Label
    Friend WithEvents chkActive As ctrChkBox
    Friend WithEvents lblStart As System.Windows.Forms.Label
    Friend WithEvents dtpStart As Guna.UI.WinForms.GunaDateTimePicker
    Friend WithEvents lblEnd As System.Windows.Forms.Label
    Friend WithEvents dtpEnd As Guna.UI.WinForms.GunaDateTimePicker
    Friend WithEvents lblMonthClosed As System.Windows.Forms.Label
    Friend WithEvents chkMonthClosed As ctrChkBox
    Friend WithEvents lblMonthStart As System.Windows.Forms.Label
    Friend WithEvents cboMonthStart As ctrComboBox
    Friend WithEvents lblMonthEnd As System.Windows.Forms.Label
    Friend WithEvents cboMonthEnd As ctrComboBox
    Friend WithEvents strFINName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtmStartDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtmEndDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents intActive As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
