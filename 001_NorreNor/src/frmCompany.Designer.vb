<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCompany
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

    ' Laid out after frmParticipants' box of fields (labels on the right, Arabic captions).
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grpInfo = New Guna.UI2.WinForms.Guna2GroupBox()
        Me.lblPartyName = New System.Windows.Forms.Label()
        Me.ctrPartyName = New NorreNor.ctrUsersLookup()
        Me.lblCompanyType = New System.Windows.Forms.Label()
        Me.cboCompanyType = New NorreNor.ctrComboBox()
        Me.lblCompanyTypeTwo = New System.Windows.Forms.Label()
        Me.cboCompanyTypeTwo = New NorreNor.ctrComboBox()
        Me.lblCompanyEstablish = New System.Windows.Forms.Label()
        Me.cboCompanyEstablish = New NorreNor.ctrComboBox()
        Me.lblCompanyStatus = New System.Windows.Forms.Label()
        Me.cboCompanyStatus = New NorreNor.ctrComboBox()
        Me.lblCompanyCreationDate = New System.Windows.Forms.Label()
        Me.dtpCompanyCreationDate = New System.Windows.Forms.DateTimePicker()
        Me.lblCompanyField = New System.Windows.Forms.Label()
        Me.txtCompanyField = New NorreNor.ctrTextBox()
        Me.lblCompanyNo = New System.Windows.Forms.Label()
        Me.txtCompanyNo = New NorreNor.ctrTextBox()
        Me.lblCompanyNationalNo = New System.Windows.Forms.Label()
        Me.txtCompanyNationalNo = New NorreNor.ctrTextBox()
        Me.lblCompanyCapital = New System.Windows.Forms.Label()
        Me.txtCompanyCapital = New NorreNor.ctrTextBox()
        Me.lblCompanyCapitalPaid = New System.Windows.Forms.Label()
        Me.txtCompanyCapitalPaid = New NorreNor.ctrTextBox()
        Me.lblCompanyDividend = New System.Windows.Forms.Label()
        Me.txtCompanyDividend = New NorreNor.ctrTextBox()
        Me.lblCompanyTel = New System.Windows.Forms.Label()
        Me.txtCompanyTel = New NorreNor.ctrTextBox()
        Me.lblCompanyFax = New System.Windows.Forms.Label()
        Me.txtCompanyFax = New NorreNor.ctrTextBox()
        Me.lblCompanyEmail = New System.Windows.Forms.Label()
        Me.txtCompanyEmail = New NorreNor.ctrTextBox()
        Me.lblCompanyAddress = New System.Windows.Forms.Label()
        Me.txtCompanyAddress = New NorreNor.ctrTextBox()
        Me.btnDeleteCompany = New Guna.UI.WinForms.GunaButton()
        Me.CtrSaveCancle1 = New NorreNor.ctrSaveCancle()
        Me.grpManagers = New Guna.UI2.WinForms.Guna2GroupBox()
        Me.lblMgtParty = New System.Windows.Forms.Label()
        Me.ctrMgtParty = New NorreNor.ctrUsersLookup()
        Me.lblMgtRole = New System.Windows.Forms.Label()
        Me.cboMgtRole = New NorreNor.ctrComboBox()
        Me.lblMgtStartDate = New System.Windows.Forms.Label()
        Me.dtpMgtStartDate = New System.Windows.Forms.DateTimePicker()
        Me.lblMgtEndDate = New System.Windows.Forms.Label()
        Me.dtpMgtEndDate = New System.Windows.Forms.DateTimePicker()
        Me.btnAddManager = New Guna.UI.WinForms.GunaButton()
        Me.btnDeleteManager = New Guna.UI.WinForms.GunaButton()
        Me.dgvManagers = New NorreNor.ctrDataGridView()
        Me.colMgtPartyName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMgtRoleName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMgtStartDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMgtEndDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grpShareHolders = New Guna.UI2.WinForms.Guna2GroupBox()
        Me.lblShareParty = New System.Windows.Forms.Label()
        Me.ctrShareParty = New NorreNor.ctrUsersLookup()
        Me.lblShareDividend = New System.Windows.Forms.Label()
        Me.txtShareDividend = New NorreNor.ctrTextBox()
        Me.lblSharePIK = New System.Windows.Forms.Label()
        Me.txtSharePIK = New NorreNor.ctrTextBox()
        Me.btnAddShareHolder = New Guna.UI.WinForms.GunaButton()
        Me.btnDeleteShareHolder = New Guna.UI.WinForms.GunaButton()
        Me.dgvShareHolders = New NorreNor.ctrDataGridView()
        Me.colSharePartyName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colShareDividend = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSharePIK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Guna2Panel1.SuspendLayout()
        Me.grpInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'Guna2Panel1
        '
        Me.Guna2Panel1.Controls.Add(Me.grpInfo)
        Me.Guna2Panel1.Controls.Add(Me.grpManagers)
        Me.Guna2Panel1.Controls.Add(Me.grpShareHolders)
        '
        'grpInfo
        '
        Me.grpInfo.BorderColor = System.Drawing.Color.DodgerBlue
        Me.grpInfo.Controls.Add(Me.lblPartyName)
        Me.grpInfo.Controls.Add(Me.ctrPartyName)
        Me.grpInfo.Controls.Add(Me.lblCompanyType)
        Me.grpInfo.Controls.Add(Me.cboCompanyType)
        Me.grpInfo.Controls.Add(Me.lblCompanyTypeTwo)
        Me.grpInfo.Controls.Add(Me.cboCompanyTypeTwo)
        Me.grpInfo.Controls.Add(Me.lblCompanyEstablish)
        Me.grpInfo.Controls.Add(Me.cboCompanyEstablish)
        Me.grpInfo.Controls.Add(Me.lblCompanyStatus)
        Me.grpInfo.Controls.Add(Me.cboCompanyStatus)
        Me.grpInfo.Controls.Add(Me.lblCompanyCreationDate)
        Me.grpInfo.Controls.Add(Me.dtpCompanyCreationDate)
        Me.grpInfo.Controls.Add(Me.lblCompanyField)
        Me.grpInfo.Controls.Add(Me.txtCompanyField)
        Me.grpInfo.Controls.Add(Me.lblCompanyNo)
        Me.grpInfo.Controls.Add(Me.txtCompanyNo)
        Me.grpInfo.Controls.Add(Me.lblCompanyNationalNo)
        Me.grpInfo.Controls.Add(Me.txtCompanyNationalNo)
        Me.grpInfo.Controls.Add(Me.lblCompanyCapital)
        Me.grpInfo.Controls.Add(Me.txtCompanyCapital)
        Me.grpInfo.Controls.Add(Me.lblCompanyCapitalPaid)
        Me.grpInfo.Controls.Add(Me.txtCompanyCapitalPaid)
        Me.grpInfo.Controls.Add(Me.lblCompanyDividend)
        Me.grpInfo.Controls.Add(Me.txtCompanyDividend)
        Me.grpInfo.Controls.Add(Me.lblCompanyTel)
        Me.grpInfo.Controls.Add(Me.txtCompanyTel)
        Me.grpInfo.Controls.Add(Me.lblCompanyFax)
        Me.grpInfo.Controls.Add(Me.txtCompanyFax)
        Me.grpInfo.Controls.Add(Me.lblCompanyEmail)
        Me.grpInfo.Controls.Add(Me.txtCompanyEmail)
        Me.grpInfo.Controls.Add(Me.lblCompanyAddress)
        Me.grpInfo.Controls.Add(Me.txtCompanyAddress)
        Me.grpInfo.Controls.Add(Me.btnDeleteCompany)
        Me.grpInfo.Controls.Add(Me.CtrSaveCancle1)
        Me.grpInfo.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.grpInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpInfo.ForeColor = System.Drawing.Color.White
        Me.grpInfo.Name = "grpInfo"
        Me.grpInfo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.grpInfo.Size = New System.Drawing.Size(950, 363)
        Me.grpInfo.TabIndex = 0
        Me.grpInfo.Text = "ملف الشركة"
        Me.grpInfo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPartyName
        '
        Me.lblPartyName.AutoSize = True
        Me.lblPartyName.ForeColor = System.Drawing.Color.Black
        Me.lblPartyName.Location = New System.Drawing.Point(830, 35)
        Me.lblPartyName.Name = "lblPartyName"
        Me.lblPartyName.Text = "الشركة:*"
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
        'lblCompanyTypeTwo
        '
        Me.lblCompanyTypeTwo.AutoSize = True
        Me.lblCompanyTypeTwo.ForeColor = System.Drawing.Color.Black
        Me.lblCompanyTypeTwo.Location = New System.Drawing.Point(830, 71)
        Me.lblCompanyTypeTwo.Name = "lblCompanyTypeTwo"
        Me.lblCompanyTypeTwo.Text = "نوع النشاط:"
        '
        'cboCompanyTypeTwo
        '
        Me.cboCompanyTypeTwo.LookupType = ctrComboBox.LookupEnum.CompanyType2
        Me.cboCompanyTypeTwo.Location = New System.Drawing.Point(560, 66)
        Me.cboCompanyTypeTwo.Name = "cboCompanyTypeTwo"
        Me.cboCompanyTypeTwo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboCompanyTypeTwo.Size = New System.Drawing.Size(260, 29)
        Me.cboCompanyTypeTwo.TabIndex = 3
        '
        'lblCompanyEstablish
        '
        Me.lblCompanyEstablish.AutoSize = True
        Me.lblCompanyEstablish.ForeColor = System.Drawing.Color.Black
        Me.lblCompanyEstablish.Location = New System.Drawing.Point(360, 71)
        Me.lblCompanyEstablish.Name = "lblCompanyEstablish"
        Me.lblCompanyEstablish.Text = "جهة التأسيس:"
        '
        'cboCompanyEstablish
        '
        Me.cboCompanyEstablish.LookupType = ctrComboBox.LookupEnum.CompanyEstablish
        Me.cboCompanyEstablish.Location = New System.Drawing.Point(90, 66)
        Me.cboCompanyEstablish.Name = "cboCompanyEstablish"
        Me.cboCompanyEstablish.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboCompanyEstablish.Size = New System.Drawing.Size(260, 29)
        Me.cboCompanyEstablish.TabIndex = 4
        '
        'lblCompanyStatus
        '
        Me.lblCompanyStatus.AutoSize = True
        Me.lblCompanyStatus.ForeColor = System.Drawing.Color.Black
        Me.lblCompanyStatus.Location = New System.Drawing.Point(830, 107)
        Me.lblCompanyStatus.Name = "lblCompanyStatus"
        Me.lblCompanyStatus.Text = "حالة الشركة:"
        '
        'cboCompanyStatus
        '
        Me.cboCompanyStatus.LookupType = ctrComboBox.LookupEnum.CompanyStatus
        Me.cboCompanyStatus.Location = New System.Drawing.Point(560, 102)
        Me.cboCompanyStatus.Name = "cboCompanyStatus"
        Me.cboCompanyStatus.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboCompanyStatus.Size = New System.Drawing.Size(260, 29)
        Me.cboCompanyStatus.TabIndex = 5
        '
        'lblCompanyCreationDate
        '
        Me.lblCompanyCreationDate.AutoSize = True
        Me.lblCompanyCreationDate.ForeColor = System.Drawing.Color.Black
        Me.lblCompanyCreationDate.Location = New System.Drawing.Point(360, 107)
        Me.lblCompanyCreationDate.Name = "lblCompanyCreationDate"
        Me.lblCompanyCreationDate.Text = "تاريخ التأسيس:"
        '
        'dtpCompanyCreationDate
        '
        Me.dtpCompanyCreationDate.Location = New System.Drawing.Point(90, 102)
        Me.dtpCompanyCreationDate.Name = "dtpCompanyCreationDate"
        Me.dtpCompanyCreationDate.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.dtpCompanyCreationDate.Size = New System.Drawing.Size(260, 29)
        Me.dtpCompanyCreationDate.TabIndex = 6
        '
        'lblCompanyField
        '
        Me.lblCompanyField.AutoSize = True
        Me.lblCompanyField.ForeColor = System.Drawing.Color.Black
        Me.lblCompanyField.Location = New System.Drawing.Point(830, 143)
        Me.lblCompanyField.Name = "lblCompanyField"
        Me.lblCompanyField.Text = "غايات الشركة:"
        '
        'txtCompanyField
        '
        Me.txtCompanyField.Location = New System.Drawing.Point(560, 138)
        Me.txtCompanyField.Name = "txtCompanyField"
        Me.txtCompanyField.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtCompanyField.Size = New System.Drawing.Size(260, 29)
        Me.txtCompanyField.TabIndex = 7
        '
        'lblCompanyNo
        '
        Me.lblCompanyNo.AutoSize = True
        Me.lblCompanyNo.ForeColor = System.Drawing.Color.Black
        Me.lblCompanyNo.Location = New System.Drawing.Point(360, 143)
        Me.lblCompanyNo.Name = "lblCompanyNo"
        Me.lblCompanyNo.Text = "رقم التسجيل:"
        '
        'txtCompanyNo
        '
        Me.txtCompanyNo.Location = New System.Drawing.Point(90, 138)
        Me.txtCompanyNo.Name = "txtCompanyNo"
        Me.txtCompanyNo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtCompanyNo.Size = New System.Drawing.Size(260, 29)
        Me.txtCompanyNo.TabIndex = 8
        '
        'lblCompanyNationalNo
        '
        Me.lblCompanyNationalNo.AutoSize = True
        Me.lblCompanyNationalNo.ForeColor = System.Drawing.Color.Black
        Me.lblCompanyNationalNo.Location = New System.Drawing.Point(830, 179)
        Me.lblCompanyNationalNo.Name = "lblCompanyNationalNo"
        Me.lblCompanyNationalNo.Text = "الرقم الوطني:"
        '
        'txtCompanyNationalNo
        '
        Me.txtCompanyNationalNo.Location = New System.Drawing.Point(560, 174)
        Me.txtCompanyNationalNo.Name = "txtCompanyNationalNo"
        Me.txtCompanyNationalNo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtCompanyNationalNo.Size = New System.Drawing.Size(260, 29)
        Me.txtCompanyNationalNo.TabIndex = 9
        '
        'lblCompanyCapital
        '
        Me.lblCompanyCapital.AutoSize = True
        Me.lblCompanyCapital.ForeColor = System.Drawing.Color.Black
        Me.lblCompanyCapital.Location = New System.Drawing.Point(360, 179)
        Me.lblCompanyCapital.Name = "lblCompanyCapital"
        Me.lblCompanyCapital.Text = "رأس المال:"
        '
        'txtCompanyCapital
        '
        Me.txtCompanyCapital.Location = New System.Drawing.Point(90, 174)
        Me.txtCompanyCapital.Name = "txtCompanyCapital"
        Me.txtCompanyCapital.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtCompanyCapital.Size = New System.Drawing.Size(260, 29)
        Me.txtCompanyCapital.TabIndex = 10
        '
        'lblCompanyCapitalPaid
        '
        Me.lblCompanyCapitalPaid.AutoSize = True
        Me.lblCompanyCapitalPaid.ForeColor = System.Drawing.Color.Black
        Me.lblCompanyCapitalPaid.Location = New System.Drawing.Point(830, 215)
        Me.lblCompanyCapitalPaid.Name = "lblCompanyCapitalPaid"
        Me.lblCompanyCapitalPaid.Text = "رأس المال المدفوع:"
        '
        'txtCompanyCapitalPaid
        '
        Me.txtCompanyCapitalPaid.Location = New System.Drawing.Point(560, 210)
        Me.txtCompanyCapitalPaid.Name = "txtCompanyCapitalPaid"
        Me.txtCompanyCapitalPaid.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtCompanyCapitalPaid.Size = New System.Drawing.Size(260, 29)
        Me.txtCompanyCapitalPaid.TabIndex = 11
        '
        'lblCompanyDividend
        '
        Me.lblCompanyDividend.AutoSize = True
        Me.lblCompanyDividend.ForeColor = System.Drawing.Color.Black
        Me.lblCompanyDividend.Location = New System.Drawing.Point(360, 215)
        Me.lblCompanyDividend.Name = "lblCompanyDividend"
        Me.lblCompanyDividend.Text = "الحصص:"
        '
        'txtCompanyDividend
        '
        Me.txtCompanyDividend.Location = New System.Drawing.Point(90, 210)
        Me.txtCompanyDividend.Name = "txtCompanyDividend"
        Me.txtCompanyDividend.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtCompanyDividend.Size = New System.Drawing.Size(260, 29)
        Me.txtCompanyDividend.TabIndex = 12
        '
        'lblCompanyTel
        '
        Me.lblCompanyTel.AutoSize = True
        Me.lblCompanyTel.ForeColor = System.Drawing.Color.Black
        Me.lblCompanyTel.Location = New System.Drawing.Point(830, 251)
        Me.lblCompanyTel.Name = "lblCompanyTel"
        Me.lblCompanyTel.Text = "الهاتف:"
        '
        'txtCompanyTel
        '
        Me.txtCompanyTel.Location = New System.Drawing.Point(560, 246)
        Me.txtCompanyTel.Name = "txtCompanyTel"
        Me.txtCompanyTel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtCompanyTel.Size = New System.Drawing.Size(260, 29)
        Me.txtCompanyTel.TabIndex = 13
        '
        'lblCompanyFax
        '
        Me.lblCompanyFax.AutoSize = True
        Me.lblCompanyFax.ForeColor = System.Drawing.Color.Black
        Me.lblCompanyFax.Location = New System.Drawing.Point(360, 251)
        Me.lblCompanyFax.Name = "lblCompanyFax"
        Me.lblCompanyFax.Text = "الفاكس:"
        '
        'txtCompanyFax
        '
        Me.txtCompanyFax.Location = New System.Drawing.Point(90, 246)
        Me.txtCompanyFax.Name = "txtCompanyFax"
        Me.txtCompanyFax.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtCompanyFax.Size = New System.Drawing.Size(260, 29)
        Me.txtCompanyFax.TabIndex = 14
        '
        'lblCompanyEmail
        '
        Me.lblCompanyEmail.AutoSize = True
        Me.lblCompanyEmail.ForeColor = System.Drawing.Color.Black
        Me.lblCompanyEmail.Location = New System.Drawing.Point(830, 287)
        Me.lblCompanyEmail.Name = "lblCompanyEmail"
        Me.lblCompanyEmail.Text = "البريد الإلكتروني:"
        '
        'txtCompanyEmail
        '
        Me.txtCompanyEmail.Location = New System.Drawing.Point(560, 282)
        Me.txtCompanyEmail.Name = "txtCompanyEmail"
        Me.txtCompanyEmail.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtCompanyEmail.Size = New System.Drawing.Size(260, 29)
        Me.txtCompanyEmail.TabIndex = 15
        '
        'lblCompanyAddress
        '
        Me.lblCompanyAddress.AutoSize = True
        Me.lblCompanyAddress.ForeColor = System.Drawing.Color.Black
        Me.lblCompanyAddress.Location = New System.Drawing.Point(360, 287)
        Me.lblCompanyAddress.Name = "lblCompanyAddress"
        Me.lblCompanyAddress.Text = "العنوان:"
        '
        'txtCompanyAddress
        '
        Me.txtCompanyAddress.Location = New System.Drawing.Point(90, 282)
        Me.txtCompanyAddress.Name = "txtCompanyAddress"
        Me.txtCompanyAddress.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtCompanyAddress.Size = New System.Drawing.Size(260, 29)
        Me.txtCompanyAddress.TabIndex = 16
        '
        'btnDeleteCompany
        '
        Me.btnDeleteCompany.BaseColor = System.Drawing.Color.DodgerBlue
        Me.btnDeleteCompany.Location = New System.Drawing.Point(760, 318)
        Me.btnDeleteCompany.Name = "btnDeleteCompany"
        Me.btnDeleteCompany.Size = New System.Drawing.Size(120, 30)
        Me.btnDeleteCompany.TabIndex = 40
        Me.btnDeleteCompany.Text = "حذف"
        '
        'CtrSaveCancle1
        '
        Me.CtrSaveCancle1.BackColor = System.Drawing.Color.White
        Me.CtrSaveCancle1.btnSaveEnable = True
        Me.CtrSaveCancle1.btnSaveVisible = True
        Me.CtrSaveCancle1.Location = New System.Drawing.Point(360, 318)
        Me.CtrSaveCancle1.Name = "CtrSaveCancle1"
        Me.CtrSaveCancle1.Size = New System.Drawing.Size(135, 32)
        Me.CtrSaveCancle1.TabIndex = 30
        '
        '
        'grpManagers
        '
        Me.grpManagers.BorderColor = System.Drawing.Color.DodgerBlue
        Me.grpManagers.Controls.Add(Me.lblMgtParty)
        Me.grpManagers.Controls.Add(Me.ctrMgtParty)
        Me.grpManagers.Controls.Add(Me.lblMgtRole)
        Me.grpManagers.Controls.Add(Me.cboMgtRole)
        Me.grpManagers.Controls.Add(Me.lblMgtStartDate)
        Me.grpManagers.Controls.Add(Me.dtpMgtStartDate)
        Me.grpManagers.Controls.Add(Me.lblMgtEndDate)
        Me.grpManagers.Controls.Add(Me.dtpMgtEndDate)
        Me.grpManagers.Controls.Add(Me.btnAddManager)
        Me.grpManagers.Controls.Add(Me.btnDeleteManager)
        Me.grpManagers.Controls.Add(Me.dgvManagers)
        Me.grpManagers.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.grpManagers.ForeColor = System.Drawing.Color.White
        Me.grpManagers.Location = New System.Drawing.Point(475, 365)
        Me.grpManagers.Name = "grpManagers"
        Me.grpManagers.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.grpManagers.Size = New System.Drawing.Size(475, 300)
        Me.grpManagers.Text = "الإدارة"
        Me.grpManagers.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMgtParty
        '
        Me.lblMgtParty.AutoSize = True
        Me.lblMgtParty.ForeColor = System.Drawing.Color.Black
        Me.lblMgtParty.Location = New System.Drawing.Point(400, 50)
        Me.lblMgtParty.Name = "lblMgtParty"
        Me.lblMgtParty.Text = "المدير:*"
        '
        'ctrMgtParty
        '
        Me.ctrMgtParty.Lookup = NorreNor.ctrUsersLookup.LookupEnum.Participant
        Me.ctrMgtParty.Location = New System.Drawing.Point(230, 45)
        Me.ctrMgtParty.Name = "ctrMgtParty"
        Me.ctrMgtParty.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ctrMgtParty.Size = New System.Drawing.Size(165, 29)
        Me.ctrMgtParty.TabIndex = 41
        '
        'lblMgtRole
        '
        Me.lblMgtRole.AutoSize = True
        Me.lblMgtRole.ForeColor = System.Drawing.Color.Black
        Me.lblMgtRole.Location = New System.Drawing.Point(170, 50)
        Me.lblMgtRole.Name = "lblMgtRole"
        Me.lblMgtRole.Text = "الصفة:"
        '
        'cboMgtRole
        '
        Me.cboMgtRole.LookupType = ctrComboBox.LookupEnum.CompanyMGT
        Me.cboMgtRole.Location = New System.Drawing.Point(10, 45)
        Me.cboMgtRole.Name = "cboMgtRole"
        Me.cboMgtRole.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboMgtRole.Size = New System.Drawing.Size(155, 29)
        Me.cboMgtRole.TabIndex = 42
        '
        'lblMgtStartDate
        '
        Me.lblMgtStartDate.AutoSize = True
        Me.lblMgtStartDate.ForeColor = System.Drawing.Color.Black
        Me.lblMgtStartDate.Location = New System.Drawing.Point(400, 85)
        Me.lblMgtStartDate.Name = "lblMgtStartDate"
        Me.lblMgtStartDate.Text = "من:"
        '
        'dtpMgtStartDate
        '
        Me.dtpMgtStartDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpMgtStartDate.Location = New System.Drawing.Point(230, 80)
        Me.dtpMgtStartDate.Name = "dtpMgtStartDate"
        Me.dtpMgtStartDate.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.dtpMgtStartDate.Size = New System.Drawing.Size(165, 29)
        Me.dtpMgtStartDate.TabIndex = 43
        '
        'lblMgtEndDate
        '
        Me.lblMgtEndDate.AutoSize = True
        Me.lblMgtEndDate.ForeColor = System.Drawing.Color.Black
        Me.lblMgtEndDate.Location = New System.Drawing.Point(170, 85)
        Me.lblMgtEndDate.Name = "lblMgtEndDate"
        Me.lblMgtEndDate.Text = "إلى:"
        '
        'dtpMgtEndDate
        '
        Me.dtpMgtEndDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpMgtEndDate.ShowCheckBox = True
        Me.dtpMgtEndDate.Checked = False
        Me.dtpMgtEndDate.Location = New System.Drawing.Point(10, 80)
        Me.dtpMgtEndDate.Name = "dtpMgtEndDate"
        Me.dtpMgtEndDate.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.dtpMgtEndDate.Size = New System.Drawing.Size(155, 29)
        Me.dtpMgtEndDate.TabIndex = 44
        '
        'btnAddManager
        '
        Me.btnAddManager.BaseColor = System.Drawing.Color.DodgerBlue
        Me.btnAddManager.Location = New System.Drawing.Point(355, 115)
        Me.btnAddManager.Name = "btnAddManager"
        Me.btnAddManager.Size = New System.Drawing.Size(110, 28)
        Me.btnAddManager.TabIndex = 45
        Me.btnAddManager.Text = "إضافة"
        '
        'btnDeleteManager
        '
        Me.btnDeleteManager.BaseColor = System.Drawing.Color.DodgerBlue
        Me.btnDeleteManager.Location = New System.Drawing.Point(240, 115)
        Me.btnDeleteManager.Name = "btnDeleteManager"
        Me.btnDeleteManager.Size = New System.Drawing.Size(110, 28)
        Me.btnDeleteManager.TabIndex = 46
        Me.btnDeleteManager.Text = "حذف"
        '
        'dgvManagers
        '
        Me.dgvManagers.AllowUserToAddRows = False
        Me.dgvManagers.AllowUserToDeleteRows = False
        Me.dgvManagers.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvManagers.BackgroundColor = System.Drawing.Color.White
        Me.dgvManagers.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colMgtPartyName, Me.colMgtRoleName, Me.colMgtStartDate, Me.colMgtEndDate})
        Me.dgvManagers.Location = New System.Drawing.Point(10, 150)
        Me.dgvManagers.MultiSelect = False
        Me.dgvManagers.Name = "dgvManagers"
        Me.dgvManagers.ReadOnly = True
        Me.dgvManagers.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.dgvManagers.RowHeadersVisible = False
        Me.dgvManagers.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvManagers.Size = New System.Drawing.Size(455, 140)
        Me.dgvManagers.TabIndex = 47
        '
        'colMgtPartyName
        '
        Me.colMgtPartyName.DataPropertyName = "strMgtPartyName"
        Me.colMgtPartyName.HeaderText = "المدير"
        Me.colMgtPartyName.Name = "colMgtPartyName"
        Me.colMgtPartyName.ReadOnly = True
        '
        'colMgtRoleName
        '
        Me.colMgtRoleName.DataPropertyName = "strMgtRoleName"
        Me.colMgtRoleName.HeaderText = "الصفة"
        Me.colMgtRoleName.Name = "colMgtRoleName"
        Me.colMgtRoleName.ReadOnly = True
        '
        'colMgtStartDate
        '
        Me.colMgtStartDate.DataPropertyName = "dtmMgtStartDate"
        Me.colMgtStartDate.HeaderText = "من"
        Me.colMgtStartDate.Name = "colMgtStartDate"
        Me.colMgtStartDate.ReadOnly = True
        '
        'colMgtEndDate
        '
        Me.colMgtEndDate.DataPropertyName = "dtmMgtEndDate"
        Me.colMgtEndDate.HeaderText = "إلى"
        Me.colMgtEndDate.Name = "colMgtEndDate"
        Me.colMgtEndDate.ReadOnly = True
        '
        'grpShareHolders
        '
        Me.grpShareHolders.BorderColor = System.Drawing.Color.DodgerBlue
        Me.grpShareHolders.Controls.Add(Me.lblShareParty)
        Me.grpShareHolders.Controls.Add(Me.ctrShareParty)
        Me.grpShareHolders.Controls.Add(Me.lblShareDividend)
        Me.grpShareHolders.Controls.Add(Me.txtShareDividend)
        Me.grpShareHolders.Controls.Add(Me.lblSharePIK)
        Me.grpShareHolders.Controls.Add(Me.txtSharePIK)
        Me.grpShareHolders.Controls.Add(Me.btnAddShareHolder)
        Me.grpShareHolders.Controls.Add(Me.btnDeleteShareHolder)
        Me.grpShareHolders.Controls.Add(Me.dgvShareHolders)
        Me.grpShareHolders.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.grpShareHolders.ForeColor = System.Drawing.Color.White
        Me.grpShareHolders.Location = New System.Drawing.Point(0, 365)
        Me.grpShareHolders.Name = "grpShareHolders"
        Me.grpShareHolders.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.grpShareHolders.Size = New System.Drawing.Size(475, 300)
        Me.grpShareHolders.Text = "الشركاء"
        Me.grpShareHolders.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblShareParty
        '
        Me.lblShareParty.AutoSize = True
        Me.lblShareParty.ForeColor = System.Drawing.Color.Black
        Me.lblShareParty.Location = New System.Drawing.Point(400, 50)
        Me.lblShareParty.Name = "lblShareParty"
        Me.lblShareParty.Text = "الشريك:*"
        '
        'ctrShareParty
        '
        Me.ctrShareParty.Lookup = NorreNor.ctrUsersLookup.LookupEnum.Participant
        Me.ctrShareParty.Location = New System.Drawing.Point(230, 45)
        Me.ctrShareParty.Name = "ctrShareParty"
        Me.ctrShareParty.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ctrShareParty.Size = New System.Drawing.Size(165, 29)
        Me.ctrShareParty.TabIndex = 51
        '
        'lblShareDividend
        '
        Me.lblShareDividend.AutoSize = True
        Me.lblShareDividend.ForeColor = System.Drawing.Color.Black
        Me.lblShareDividend.Location = New System.Drawing.Point(400, 85)
        Me.lblShareDividend.Name = "lblShareDividend"
        Me.lblShareDividend.Text = "حصة الأرباح:"
        '
        'txtShareDividend
        '
        Me.txtShareDividend.Location = New System.Drawing.Point(230, 80)
        Me.txtShareDividend.Name = "txtShareDividend"
        Me.txtShareDividend.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtShareDividend.Size = New System.Drawing.Size(165, 29)
        Me.txtShareDividend.TabIndex = 52
        '
        'lblSharePIK
        '
        Me.lblSharePIK.AutoSize = True
        Me.lblSharePIK.ForeColor = System.Drawing.Color.Black
        Me.lblSharePIK.Location = New System.Drawing.Point(170, 85)
        Me.lblSharePIK.Name = "lblSharePIK"
        Me.lblSharePIK.Text = "الحصة العينية:"
        '
        'txtSharePIK
        '
        Me.txtSharePIK.Location = New System.Drawing.Point(10, 80)
        Me.txtSharePIK.Name = "txtSharePIK"
        Me.txtSharePIK.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSharePIK.Size = New System.Drawing.Size(155, 29)
        Me.txtSharePIK.TabIndex = 53
        '
        'btnAddShareHolder
        '
        Me.btnAddShareHolder.BaseColor = System.Drawing.Color.DodgerBlue
        Me.btnAddShareHolder.Location = New System.Drawing.Point(355, 115)
        Me.btnAddShareHolder.Name = "btnAddShareHolder"
        Me.btnAddShareHolder.Size = New System.Drawing.Size(110, 28)
        Me.btnAddShareHolder.TabIndex = 54
        Me.btnAddShareHolder.Text = "إضافة"
        '
        'btnDeleteShareHolder
        '
        Me.btnDeleteShareHolder.BaseColor = System.Drawing.Color.DodgerBlue
        Me.btnDeleteShareHolder.Location = New System.Drawing.Point(240, 115)
        Me.btnDeleteShareHolder.Name = "btnDeleteShareHolder"
        Me.btnDeleteShareHolder.Size = New System.Drawing.Size(110, 28)
        Me.btnDeleteShareHolder.TabIndex = 55
        Me.btnDeleteShareHolder.Text = "حذف"
        '
        'dgvShareHolders
        '
        Me.dgvShareHolders.AllowUserToAddRows = False
        Me.dgvShareHolders.AllowUserToDeleteRows = False
        Me.dgvShareHolders.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvShareHolders.BackgroundColor = System.Drawing.Color.White
        Me.dgvShareHolders.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colSharePartyName, Me.colShareDividend, Me.colSharePIK})
        Me.dgvShareHolders.Location = New System.Drawing.Point(10, 150)
        Me.dgvShareHolders.MultiSelect = False
        Me.dgvShareHolders.Name = "dgvShareHolders"
        Me.dgvShareHolders.ReadOnly = True
        Me.dgvShareHolders.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.dgvShareHolders.RowHeadersVisible = False
        Me.dgvShareHolders.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvShareHolders.Size = New System.Drawing.Size(455, 140)
        Me.dgvShareHolders.TabIndex = 56
        '
        'colSharePartyName
        '
        Me.colSharePartyName.DataPropertyName = "strPartyName"
        Me.colSharePartyName.HeaderText = "الشريك"
        Me.colSharePartyName.Name = "colSharePartyName"
        Me.colSharePartyName.ReadOnly = True
        '
        'colShareDividend
        '
        Me.colShareDividend.DataPropertyName = "strShare_dividend"
        Me.colShareDividend.HeaderText = "حصة الأرباح"
        Me.colShareDividend.Name = "colShareDividend"
        Me.colShareDividend.ReadOnly = True
        '
        'colSharePIK
        '
        Me.colSharePIK.DataPropertyName = "strShare_PIK"
        Me.colSharePIK.HeaderText = "الحصة العينية"
        Me.colSharePIK.Name = "colSharePIK"
        Me.colSharePIK.ReadOnly = True
        '
        'frmCompany
        '
        Me.ClientSize = New System.Drawing.Size(950, 713)
        Me.Name = "frmCompany"
        Me.Text = "ملف الشركة"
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
    Friend WithEvents lblCompanyTypeTwo As System.Windows.Forms.Label
    Friend WithEvents cboCompanyTypeTwo As NorreNor.ctrComboBox
    Friend WithEvents lblCompanyEstablish As System.Windows.Forms.Label
    Friend WithEvents cboCompanyEstablish As NorreNor.ctrComboBox
    Friend WithEvents lblCompanyStatus As System.Windows.Forms.Label
    Friend WithEvents cboCompanyStatus As NorreNor.ctrComboBox
    Friend WithEvents lblCompanyCreationDate As System.Windows.Forms.Label
    Friend WithEvents dtpCompanyCreationDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblCompanyField As System.Windows.Forms.Label
    Friend WithEvents txtCompanyField As NorreNor.ctrTextBox
    Friend WithEvents lblCompanyNo As System.Windows.Forms.Label
    Friend WithEvents txtCompanyNo As NorreNor.ctrTextBox
    Friend WithEvents lblCompanyNationalNo As System.Windows.Forms.Label
    Friend WithEvents txtCompanyNationalNo As NorreNor.ctrTextBox
    Friend WithEvents lblCompanyCapital As System.Windows.Forms.Label
    Friend WithEvents txtCompanyCapital As NorreNor.ctrTextBox
    Friend WithEvents lblCompanyCapitalPaid As System.Windows.Forms.Label
    Friend WithEvents txtCompanyCapitalPaid As NorreNor.ctrTextBox
    Friend WithEvents lblCompanyDividend As System.Windows.Forms.Label
    Friend WithEvents txtCompanyDividend As NorreNor.ctrTextBox
    Friend WithEvents lblCompanyTel As System.Windows.Forms.Label
    Friend WithEvents txtCompanyTel As NorreNor.ctrTextBox
    Friend WithEvents lblCompanyFax As System.Windows.Forms.Label
    Friend WithEvents txtCompanyFax As NorreNor.ctrTextBox
    Friend WithEvents lblCompanyEmail As System.Windows.Forms.Label
    Friend WithEvents txtCompanyEmail As NorreNor.ctrTextBox
    Friend WithEvents lblCompanyAddress As System.Windows.Forms.Label
    Friend WithEvents txtCompanyAddress As NorreNor.ctrTextBox
    Friend WithEvents btnDeleteCompany As Guna.UI.WinForms.GunaButton
    Friend WithEvents CtrSaveCancle1 As NorreNor.ctrSaveCancle
    Friend WithEvents grpManagers As Guna.UI2.WinForms.Guna2GroupBox
    Friend WithEvents lblMgtParty As System.Windows.Forms.Label
    Friend WithEvents ctrMgtParty As NorreNor.ctrUsersLookup
    Friend WithEvents lblMgtRole As System.Windows.Forms.Label
    Friend WithEvents cboMgtRole As NorreNor.ctrComboBox
    Friend WithEvents lblMgtStartDate As System.Windows.Forms.Label
    Friend WithEvents dtpMgtStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblMgtEndDate As System.Windows.Forms.Label
    Friend WithEvents dtpMgtEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnAddManager As Guna.UI.WinForms.GunaButton
    Friend WithEvents btnDeleteManager As Guna.UI.WinForms.GunaButton
    Friend WithEvents dgvManagers As NorreNor.ctrDataGridView
    Friend WithEvents colMgtPartyName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMgtRoleName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMgtStartDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMgtEndDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents grpShareHolders As Guna.UI2.WinForms.Guna2GroupBox
    Friend WithEvents lblShareParty As System.Windows.Forms.Label
    Friend WithEvents ctrShareParty As NorreNor.ctrUsersLookup
    Friend WithEvents lblShareDividend As System.Windows.Forms.Label
    Friend WithEvents txtShareDividend As NorreNor.ctrTextBox
    Friend WithEvents lblSharePIK As System.Windows.Forms.Label
    Friend WithEvents txtSharePIK As NorreNor.ctrTextBox
    Friend WithEvents btnAddShareHolder As Guna.UI.WinForms.GunaButton
    Friend WithEvents btnDeleteShareHolder As Guna.UI.WinForms.GunaButton
    Friend WithEvents dgvShareHolders As NorreNor.ctrDataGridView
    Friend WithEvents colSharePartyName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colShareDividend As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSharePIK As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
