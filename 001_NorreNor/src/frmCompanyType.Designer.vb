<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCompanyType
    Inherits NorreNor.BaseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ' Laid out after frmParticipants: the record's box (name, active, save/cancel) above the
    ' list (grid, add/update/delete/select buttons).
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grpInfo = New Guna.UI2.WinForms.Guna2GroupBox()
        Me.lblName = New System.Windows.Forms.Label()
        Me.txtName = New NorreNor.ctrTextBox()
        Me.lblActive = New System.Windows.Forms.Label()
        Me.chkActive = New NorreNor.ctrChkBox()
        Me.CtrSaveCancle1 = New NorreNor.ctrSaveCancle()
        Me.grpGeneral = New System.Windows.Forms.GroupBox()
        Me.CtrEditDeleteAdd1 = New NorreNor.CtrEditDeleteAdd()
        Me.dgvExecutionMethod = New NorreNor.ctrDataGridView()
        Me.colName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colLastUpdatedBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colLastUpdateDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Guna2Panel1.SuspendLayout()
        Me.grpInfo.SuspendLayout()
        Me.grpGeneral.SuspendLayout()
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Guna2Panel1
        '
        Me.Guna2Panel1.Controls.Add(Me.grpGeneral)
        Me.Guna2Panel1.Controls.Add(Me.grpInfo)
        '
        'grpInfo
        '
        Me.grpInfo.BorderColor = System.Drawing.Color.DodgerBlue
        Me.grpInfo.Controls.Add(Me.lblName)
        Me.grpInfo.Controls.Add(Me.txtName)
        Me.grpInfo.Controls.Add(Me.lblActive)
        Me.grpInfo.Controls.Add(Me.chkActive)
        Me.grpInfo.Controls.Add(Me.CtrSaveCancle1)
        Me.grpInfo.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.grpInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpInfo.ForeColor = System.Drawing.Color.White
        Me.grpInfo.Name = "grpInfo"
        Me.grpInfo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.grpInfo.Size = New System.Drawing.Size(700, 180)
        Me.grpInfo.TabIndex = 0
        Me.grpInfo.Text = "تعريف صفات الشركات"
        Me.grpInfo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.ForeColor = System.Drawing.Color.Black
        Me.lblName.Location = New System.Drawing.Point(600, 35)
        Me.lblName.Name = "lblName"
        Me.lblName.Text = "الاسم:*"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(280, 30)
        Me.txtName.Name = "txtName"
        Me.txtName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtName.Size = New System.Drawing.Size(310, 29)
        Me.txtName.TabIndex = 1
        '
        'lblActive
        '
        Me.lblActive.AutoSize = True
        Me.lblActive.ForeColor = System.Drawing.Color.Black
        Me.lblActive.Location = New System.Drawing.Point(600, 105)
        Me.lblActive.Name = "lblActive"
        Me.lblActive.Text = "فعال:"
        '
        'chkActive
        '
        Me.chkActive.BackColor = System.Drawing.Color.White
        Me.chkActive.Location = New System.Drawing.Point(560, 102)
        Me.chkActive.Name = "chkActive"
        Me.chkActive.Size = New System.Drawing.Size(27, 24)
        Me.chkActive.TabIndex = 3
        '
        'CtrSaveCancle1
        '
        Me.CtrSaveCancle1.BackColor = System.Drawing.Color.White
        Me.CtrSaveCancle1.btnSaveEnable = True
        Me.CtrSaveCancle1.btnSaveVisible = True
        Me.CtrSaveCancle1.Location = New System.Drawing.Point(280, 138)
        Me.CtrSaveCancle1.Name = "CtrSaveCancle1"
        Me.CtrSaveCancle1.Size = New System.Drawing.Size(135, 32)
        Me.CtrSaveCancle1.TabIndex = 4
        '
        'grpGeneral
        '
        Me.grpGeneral.Controls.Add(Me.dgvExecutionMethod)
        Me.grpGeneral.Controls.Add(Me.CtrEditDeleteAdd1)
        Me.grpGeneral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpGeneral.Name = "grpGeneral"
        Me.grpGeneral.TabIndex = 1
        Me.grpGeneral.TabStop = False
        '
        'CtrEditDeleteAdd1
        '
        Me.CtrEditDeleteAdd1.BackColor = System.Drawing.Color.White
        Me.CtrEditDeleteAdd1.btnSearchVisible = False
        Me.CtrEditDeleteAdd1.Location = New System.Drawing.Point(6, 16)
        Me.CtrEditDeleteAdd1.Name = "CtrEditDeleteAdd1"
        Me.CtrEditDeleteAdd1.Size = New System.Drawing.Size(82, 147)
        Me.CtrEditDeleteAdd1.TabIndex = 0
        '
        'dgvExecutionMethod
        '
        Me.dgvExecutionMethod.AllowUserToAddRows = False
        Me.dgvExecutionMethod.AllowUserToDeleteRows = False
        Me.dgvExecutionMethod.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvExecutionMethod.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvExecutionMethod.BackgroundColor = System.Drawing.Color.White
        Me.dgvExecutionMethod.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colName, Me.colLastUpdatedBy, Me.colLastUpdateDate})
        Me.dgvExecutionMethod.Location = New System.Drawing.Point(95, 16)
        Me.dgvExecutionMethod.MultiSelect = False
        Me.dgvExecutionMethod.Name = "dgvExecutionMethod"
        Me.dgvExecutionMethod.ReadOnly = True
        Me.dgvExecutionMethod.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.dgvExecutionMethod.RowHeadersVisible = False
        Me.dgvExecutionMethod.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvExecutionMethod.Size = New System.Drawing.Size(595, 250)
        Me.dgvExecutionMethod.TabIndex = 1
        '
        'colName
        '
        Me.colName.DataPropertyName = "strCCompanyTypeName"
        Me.colName.HeaderText = "الاسم"
        Me.colName.Name = "colName"
        Me.colName.ReadOnly = True
        '
        'colLastUpdatedBy
        '
        Me.colLastUpdatedBy.DataPropertyName = "strLastUpdatedBy"
        Me.colLastUpdatedBy.HeaderText = "آخر تعديل بواسطة"
        Me.colLastUpdatedBy.Name = "colLastUpdatedBy"
        Me.colLastUpdatedBy.ReadOnly = True
        '
        'colLastUpdateDate
        '
        Me.colLastUpdateDate.DataPropertyName = "dtmLastUpdateDate"
        Me.colLastUpdateDate.HeaderText = "تاريخ آخر تعديل"
        Me.colLastUpdateDate.Name = "colLastUpdateDate"
        Me.colLastUpdateDate.ReadOnly = True
        '
        'frmCompanyType
        '
        Me.ClientSize = New System.Drawing.Size(700, 520)
        Me.Name = "frmCompanyType"
        Me.Text = "تعريف صفات الشركات"
        Me.Guna2Panel1.ResumeLayout(False)
        Me.grpInfo.ResumeLayout(False)
        Me.grpInfo.PerformLayout()
        Me.grpGeneral.ResumeLayout(False)
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpInfo As Guna.UI2.WinForms.Guna2GroupBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtName As NorreNor.ctrTextBox
    Friend WithEvents lblActive As System.Windows.Forms.Label
    Friend WithEvents chkActive As NorreNor.ctrChkBox
    Friend WithEvents CtrSaveCancle1 As NorreNor.ctrSaveCancle
    Friend WithEvents grpGeneral As System.Windows.Forms.GroupBox
    Friend WithEvents CtrEditDeleteAdd1 As NorreNor.CtrEditDeleteAdd
    Friend WithEvents dgvExecutionMethod As NorreNor.ctrDataGridView
    Friend WithEvents colName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colLastUpdatedBy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colLastUpdateDate As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
