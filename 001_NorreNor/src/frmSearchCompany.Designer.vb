<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSearchCompany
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

    ' Laid out after frmParticipants' box of fields (labels on the right, Arabic captions), above its grid.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grpInfo = New Guna.UI2.WinForms.Guna2GroupBox()
        Me.lblPartyName = New System.Windows.Forms.Label()
        Me.ctrPartyName = New NorreNor.ctrUsersLookup()
        Me.lblCompanyType = New System.Windows.Forms.Label()
        Me.cboCompanyType = New NorreNor.ctrComboBox()
        Me.lblCompanyEstablish = New System.Windows.Forms.Label()
        Me.cboCompanyEstablish = New NorreNor.ctrComboBox()
        Me.lblCompanyStatus = New System.Windows.Forms.Label()
        Me.cboCompanyStatus = New NorreNor.ctrComboBox()
        Me.btnSearch = New Guna.UI.WinForms.GunaButton()
        Me.btnNewCompany = New Guna.UI.WinForms.GunaButton()
        Me.dgvExecutionMethod = New NorreNor.ctrDataGridView()
        Me.colCompanyName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCompanyType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCompanyStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCompanyEstablishmentName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCompanyTel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPartyName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Guna2Panel1.SuspendLayout()
        Me.grpInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'Guna2Panel1
        '
        Me.Guna2Panel1.Controls.Add(Me.dgvExecutionMethod)
        Me.Guna2Panel1.Controls.Add(Me.grpInfo)
        '
        'grpInfo
        '
        Me.grpInfo.BorderColor = System.Drawing.Color.DodgerBlue
        Me.grpInfo.Controls.Add(Me.lblPartyName)
        Me.grpInfo.Controls.Add(Me.ctrPartyName)
        Me.grpInfo.Controls.Add(Me.lblCompanyType)
        Me.grpInfo.Controls.Add(Me.cboCompanyType)
        Me.grpInfo.Controls.Add(Me.lblCompanyEstablish)
        Me.grpInfo.Controls.Add(Me.cboCompanyEstablish)
        Me.grpInfo.Controls.Add(Me.lblCompanyStatus)
        Me.grpInfo.Controls.Add(Me.cboCompanyStatus)
        Me.grpInfo.Controls.Add(Me.btnSearch)
        Me.grpInfo.Controls.Add(Me.btnNewCompany)
        Me.grpInfo.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.grpInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpInfo.ForeColor = System.Drawing.Color.White
        Me.grpInfo.Name = "grpInfo"
        Me.grpInfo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.grpInfo.Size = New System.Drawing.Size(950, 147)
        Me.grpInfo.TabIndex = 0
        Me.grpInfo.Text = "بحث الشركات"
        Me.grpInfo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPartyName
        '
        Me.lblPartyName.AutoSize = True
        Me.lblPartyName.ForeColor = System.Drawing.Color.Black
        Me.lblPartyName.Location = New System.Drawing.Point(830, 35)
        Me.lblPartyName.Name = "lblPartyName"
        Me.lblPartyName.Text = "الطرف:"
        '
        'ctrPartyName
        '
        Me.ctrPartyName.Lookup = NorreNor.ctrUsersLookup.LookupEnum.Participant
        Me.ctrPartyName.ScreenParticipantType = Common.Globals.ParticipantType.Company
        Me.ctrPartyName.Location = New System.Drawing.Point(560, 30)
        Me.ctrPartyName.Name = "ctrPartyName"
        Me.ctrPartyName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ctrPartyName.Size = New System.Drawing.Size(260, 29)
        Me.ctrPartyName.TabIndex = 1
        '
        'lblCompanyType
        '
        Me.lblCompanyType.AutoSize = True
        Me.lblCompanyType.ForeColor = System.Drawing.Color.Black
        Me.lblCompanyType.Location = New System.Drawing.Point(360, 35)
        Me.lblCompanyType.Name = "lblCompanyType"
        Me.lblCompanyType.Text = "صفة الشركة:"
        '
        'cboCompanyType
        '
        Me.cboCompanyType.LookupType = ctrComboBox.LookupEnum.CompanyType
        Me.cboCompanyType.Location = New System.Drawing.Point(90, 30)
        Me.cboCompanyType.Name = "cboCompanyType"
        Me.cboCompanyType.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboCompanyType.Size = New System.Drawing.Size(260, 29)
        Me.cboCompanyType.TabIndex = 2
        '
        'lblCompanyEstablish
        '
        Me.lblCompanyEstablish.AutoSize = True
        Me.lblCompanyEstablish.ForeColor = System.Drawing.Color.Black
        Me.lblCompanyEstablish.Location = New System.Drawing.Point(830, 71)
        Me.lblCompanyEstablish.Name = "lblCompanyEstablish"
        Me.lblCompanyEstablish.Text = "جهة التأسيس:"
        '
        'cboCompanyEstablish
        '
        Me.cboCompanyEstablish.LookupType = ctrComboBox.LookupEnum.CompanyEstablish
        Me.cboCompanyEstablish.Location = New System.Drawing.Point(560, 66)
        Me.cboCompanyEstablish.Name = "cboCompanyEstablish"
        Me.cboCompanyEstablish.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboCompanyEstablish.Size = New System.Drawing.Size(260, 29)
        Me.cboCompanyEstablish.TabIndex = 3
        '
        'lblCompanyStatus
        '
        Me.lblCompanyStatus.AutoSize = True
        Me.lblCompanyStatus.ForeColor = System.Drawing.Color.Black
        Me.lblCompanyStatus.Location = New System.Drawing.Point(360, 71)
        Me.lblCompanyStatus.Name = "lblCompanyStatus"
        Me.lblCompanyStatus.Text = "حالة الشركة:"
        '
        'cboCompanyStatus
        '
        Me.cboCompanyStatus.LookupType = ctrComboBox.LookupEnum.CompanyStatus
        Me.cboCompanyStatus.Location = New System.Drawing.Point(90, 66)
        Me.cboCompanyStatus.Name = "cboCompanyStatus"
        Me.cboCompanyStatus.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboCompanyStatus.Size = New System.Drawing.Size(260, 29)
        Me.cboCompanyStatus.TabIndex = 4
        '
        'btnSearch
        '
        Me.btnSearch.BaseColor = System.Drawing.Color.DodgerBlue
        Me.btnSearch.Location = New System.Drawing.Point(760, 102)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(120, 30)
        Me.btnSearch.TabIndex = 40
        Me.btnSearch.Text = "بحث"
        '
        'btnNewCompany
        '
        Me.btnNewCompany.BaseColor = System.Drawing.Color.DodgerBlue
        Me.btnNewCompany.Location = New System.Drawing.Point(630, 102)
        Me.btnNewCompany.Name = "btnNewCompany"
        Me.btnNewCompany.Size = New System.Drawing.Size(120, 30)
        Me.btnNewCompany.TabIndex = 41
        Me.btnNewCompany.Text = "ملف شركة جديد"
        '
        'dgvExecutionMethod
        '
        Me.dgvExecutionMethod.AllowUserToAddRows = False
        Me.dgvExecutionMethod.AllowUserToDeleteRows = False
        Me.dgvExecutionMethod.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvExecutionMethod.BackgroundColor = System.Drawing.Color.White
        Me.dgvExecutionMethod.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colCompanyName, Me.colCompanyType, Me.colCompanyStatus, Me.colCompanyEstablishmentName, Me.colCompanyTel, Me.colPartyName})
        Me.dgvExecutionMethod.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvExecutionMethod.MultiSelect = False
        Me.dgvExecutionMethod.Name = "dgvExecutionMethod"
        Me.dgvExecutionMethod.ReadOnly = True
        Me.dgvExecutionMethod.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.dgvExecutionMethod.RowHeadersVisible = False
        Me.dgvExecutionMethod.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvExecutionMethod.TabIndex = 1
        '
        'colCompanyName
        '
        Me.colCompanyName.DataPropertyName = "strCompanyName"
        Me.colCompanyName.HeaderText = "الشركة"
        Me.colCompanyName.Name = "colCompanyName"
        Me.colCompanyName.ReadOnly = True
        '
        'colCompanyType
        '
        Me.colCompanyType.DataPropertyName = "strCompanyType"
        Me.colCompanyType.HeaderText = "الصفة"
        Me.colCompanyType.Name = "colCompanyType"
        Me.colCompanyType.ReadOnly = True
        '
        'colCompanyStatus
        '
        Me.colCompanyStatus.DataPropertyName = "strCompanyStatus"
        Me.colCompanyStatus.HeaderText = "الحالة"
        Me.colCompanyStatus.Name = "colCompanyStatus"
        Me.colCompanyStatus.ReadOnly = True
        '
        'colCompanyEstablishmentName
        '
        Me.colCompanyEstablishmentName.DataPropertyName = "strCompanyEstablishmentName"
        Me.colCompanyEstablishmentName.HeaderText = "جهة التأسيس"
        Me.colCompanyEstablishmentName.Name = "colCompanyEstablishmentName"
        Me.colCompanyEstablishmentName.ReadOnly = True
        '
        'colCompanyTel
        '
        Me.colCompanyTel.DataPropertyName = "strCompanyTel"
        Me.colCompanyTel.HeaderText = "الهاتف"
        Me.colCompanyTel.Name = "colCompanyTel"
        Me.colCompanyTel.ReadOnly = True
        '
        'colPartyName
        '
        Me.colPartyName.DataPropertyName = "strPartyName"
        Me.colPartyName.HeaderText = "الطرف"
        Me.colPartyName.Name = "colPartyName"
        Me.colPartyName.ReadOnly = True
        '
        'frmSearchCompany
        '
        Me.ClientSize = New System.Drawing.Size(950, 477)
        Me.Name = "frmSearchCompany"
        Me.Text = "بحث الشركات"
        Me.Guna2Panel1.ResumeLayout(False)
        Me.grpInfo.ResumeLayout(False)
        Me.grpInfo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpInfo As Guna.UI2.WinForms.Guna2GroupBox
    Friend WithEvents lblPartyName As System.Windows.Forms.Label
    Friend WithEvents ctrPartyName As NorreNor.ctrUsersLookup
    Friend WithEvents lblCompanyType As System.Windows.Forms.Label
    Friend WithEvents cboCompanyType As NorreNor.ctrComboBox
    Friend WithEvents lblCompanyEstablish As System.Windows.Forms.Label
    Friend WithEvents cboCompanyEstablish As NorreNor.ctrComboBox
    Friend WithEvents lblCompanyStatus As System.Windows.Forms.Label
    Friend WithEvents cboCompanyStatus As NorreNor.ctrComboBox
    Friend WithEvents btnSearch As Guna.UI.WinForms.GunaButton
    Friend WithEvents btnNewCompany As Guna.UI.WinForms.GunaButton
    Friend WithEvents dgvExecutionMethod As NorreNor.ctrDataGridView
    Friend WithEvents colCompanyName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCompanyType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCompanyStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCompanyEstablishmentName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCompanyTel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPartyName As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
