<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCaseFin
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CtrOpenReport1 = New NorreNor.ctrOpenReport()
        Me.CtrExitHelp1 = New NorreNor.CtrExitHelp()
        Me.pnlHead_Info = New System.Windows.Forms.Panel()
        Me.lblPartyMoneyRecored = New System.Windows.Forms.Label()
        Me.lblAgreedCode = New System.Windows.Forms.Label()
        Me.btnFinLookup = New VIBlend.WinForms.Controls.vButton()
        Me.txtSelectedData = New NorreNor.ctrTextBox()
        Me.pnlGetNew = New System.Windows.Forms.Panel()
        Me.btnGetCase = New VIBlend.WinForms.Controls.vButton()
        Me.label10 = New System.Windows.Forms.Label()
        Me.lblParty = New System.Windows.Forms.Label()
        Me.btnClearParty = New VIBlend.WinForms.Controls.vButton()
        Me.ctrPartyName = New NorreNor.ctrUsersLookup()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtTotalAll = New NorreNor.ctrTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtAgreedAmount = New NorreNor.ctrTextBox()
        Me.txtTotalNotPaid = New NorreNor.ctrTextBox()
        Me.txtTotalPaid = New NorreNor.ctrTextBox()
        Me.txtTotalExp = New NorreNor.ctrTextBox()
        Me.txtTotalFees = New NorreNor.ctrTextBox()
        Me.tcFeeExp = New VIBlend.WinForms.Controls.vTabControl()
        Me.VTabPage3 = New VIBlend.WinForms.Controls.vTabPage()
        Me.CtrCaseFiles1 = New NorreNor.ctrCaseFiles()
        Me.VTabPage2 = New VIBlend.WinForms.Controls.vTabPage()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.CtrCaseEXP1 = New NorreNor.ctrCaseEXP()
        Me.VTabPage1 = New VIBlend.WinForms.Controls.vTabPage()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.CtrCaseFEE1 = New NorreNor.ctrCaseFEE()
        Me.Panel1.SuspendLayout()
        Me.pnlHead_Info.SuspendLayout()
        Me.pnlGetNew.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.tcFeeExp.SuspendLayout()
        Me.VTabPage3.SuspendLayout()
        Me.VTabPage2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.VTabPage1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(186, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.CtrOpenReport1)
        Me.Panel1.Controls.Add(Me.CtrExitHelp1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 579)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(1)
        Me.Panel1.Size = New System.Drawing.Size(925, 32)
        Me.Panel1.TabIndex = 4
        '
        'CtrOpenReport1
        '
        Me.CtrOpenReport1.Enabled = False
        Me.CtrOpenReport1.intCourtType = Nothing
        Me.CtrOpenReport1.intLocation = Nothing
        Me.CtrOpenReport1.intRegBook = Nothing
        Me.CtrOpenReport1.Location = New System.Drawing.Point(855, 2)
        Me.CtrOpenReport1.lstBaseData = Nothing
        Me.CtrOpenReport1.lstBaseDataTwo = Nothing
        Me.CtrOpenReport1.lstBasicMoneyData = Nothing
        Me.CtrOpenReport1.lstCaseResultData = Nothing
        Me.CtrOpenReport1.lstClassData = Nothing
        Me.CtrOpenReport1.lstCompanyCommData = Nothing
        Me.CtrOpenReport1.lstCompanyContactData = Nothing
        Me.CtrOpenReport1.lstCompanyData = Nothing
        Me.CtrOpenReport1.lstCompanyMGTData = Nothing
        Me.CtrOpenReport1.lstCompanyShareData = Nothing
        Me.CtrOpenReport1.lstContractData = Nothing
        Me.CtrOpenReport1.lstContractMoneyData = Nothing
        Me.CtrOpenReport1.lstContractPartyData = Nothing
        Me.CtrOpenReport1.lstCustomBasicAndExpensData = Nothing
        Me.CtrOpenReport1.lstExpensMoneyData = Nothing
        Me.CtrOpenReport1.lstHearingData = Nothing
        Me.CtrOpenReport1.lstInvoicesData = Nothing
        Me.CtrOpenReport1.lstInvoicesDetailData = Nothing
        Me.CtrOpenReport1.lstMoneyData = Nothing
        Me.CtrOpenReport1.lstNoteData = Nothing
        Me.CtrOpenReport1.lstParticipantData = Nothing
        Me.CtrOpenReport1.lstPartyData = Nothing
        Me.CtrOpenReport1.lstRelatedData = Nothing
        Me.CtrOpenReport1.lstWarningData = Nothing
        Me.CtrOpenReport1.MajorFourmEnmType = Common.Globals.MajorFourmEnm.frmCaseFinacial
        Me.CtrOpenReport1.Margin = New System.Windows.Forms.Padding(0)
        Me.CtrOpenReport1.MyObjData = Nothing
        Me.CtrOpenReport1.Name = "CtrOpenReport1"
        Me.CtrOpenReport1.ScreenLookupType = NorreNor.ctrOpenReport.LookupEnum.NONE
        Me.CtrOpenReport1.Size = New System.Drawing.Size(55, 24)
        Me.CtrOpenReport1.strButtonText = "طباعة"
        Me.CtrOpenReport1.strReportName = Nothing
        Me.CtrOpenReport1.TabIndex = 22
        '
        'CtrExitHelp1
        '
        Me.CtrExitHelp1.BackColor = System.Drawing.Color.Transparent
        Me.CtrExitHelp1.btnHelpVisible = True
        Me.CtrExitHelp1.Location = New System.Drawing.Point(2, 0)
        Me.CtrExitHelp1.Name = "CtrExitHelp1"
        Me.CtrExitHelp1.Size = New System.Drawing.Size(64, 30)
        Me.CtrExitHelp1.strScreenHelpUrl = Nothing
        Me.CtrExitHelp1.TabIndex = 0
        '
        'pnlHead_Info
        '
        Me.pnlHead_Info.Controls.Add(Me.lblPartyMoneyRecored)
        Me.pnlHead_Info.Controls.Add(Me.lblAgreedCode)
        Me.pnlHead_Info.Controls.Add(Me.btnFinLookup)
        Me.pnlHead_Info.Controls.Add(Me.txtSelectedData)
        Me.pnlHead_Info.Controls.Add(Me.pnlGetNew)
        Me.pnlHead_Info.Controls.Add(Me.label10)
        Me.pnlHead_Info.Controls.Add(Me.lblParty)
        Me.pnlHead_Info.Controls.Add(Me.btnClearParty)
        Me.pnlHead_Info.Controls.Add(Me.ctrPartyName)
        Me.pnlHead_Info.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHead_Info.Location = New System.Drawing.Point(0, 60)
        Me.pnlHead_Info.Name = "pnlHead_Info"
        Me.pnlHead_Info.Size = New System.Drawing.Size(925, 36)
        Me.pnlHead_Info.TabIndex = 5
        '
        'lblPartyMoneyRecored
        '
        Me.lblPartyMoneyRecored.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPartyMoneyRecored.AutoSize = True
        Me.lblPartyMoneyRecored.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblPartyMoneyRecored.Location = New System.Drawing.Point(96, 17)
        Me.lblPartyMoneyRecored.Name = "lblPartyMoneyRecored"
        Me.lblPartyMoneyRecored.Size = New System.Drawing.Size(12, 12)
        Me.lblPartyMoneyRecored.TabIndex = 43
        Me.lblPartyMoneyRecored.Text = "0"
        Me.lblPartyMoneyRecored.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblPartyMoneyRecored.Visible = False
        '
        'lblAgreedCode
        '
        Me.lblAgreedCode.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAgreedCode.AutoSize = True
        Me.lblAgreedCode.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblAgreedCode.Location = New System.Drawing.Point(58, 17)
        Me.lblAgreedCode.Name = "lblAgreedCode"
        Me.lblAgreedCode.Size = New System.Drawing.Size(12, 12)
        Me.lblAgreedCode.TabIndex = 42
        Me.lblAgreedCode.Text = "0"
        Me.lblAgreedCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblAgreedCode.Visible = False
        '
        'btnFinLookup
        '
        Me.btnFinLookup.AllowAnimations = True
        Me.btnFinLookup.BackColor = System.Drawing.Color.Transparent
        Me.btnFinLookup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFinLookup.Location = New System.Drawing.Point(709, 9)
        Me.btnFinLookup.Name = "btnFinLookup"
        Me.btnFinLookup.RoundedCornersMask = CType(15, Byte)
        Me.btnFinLookup.Size = New System.Drawing.Size(27, 18)
        Me.btnFinLookup.TabIndex = 36
        Me.btnFinLookup.Text = ". . ."
        Me.btnFinLookup.UseVisualStyleBackColor = False
        Me.btnFinLookup.VIBlendTheme = CType(19, VIBlend.Utilities.VIBLEND_THEME)
        Me.btnFinLookup.Visible = False
        '
        'txtSelectedData
        '
        Me.txtSelectedData.BackColor = System.Drawing.Color.LightCyan
        Me.txtSelectedData.blnApplyLanguageOnFocus = True
        Me.txtSelectedData.blnInputParmeter = False
        Me.txtSelectedData.blnSkipEnter = False
        Me.txtSelectedData.blnUseArabicLanguage = True
        Me.txtSelectedData.dblRangeEnd = Nothing
        Me.txtSelectedData.dblRangeStart = Nothing
        Me.txtSelectedData.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtSelectedData.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelectedData.Location = New System.Drawing.Point(741, 8)
        Me.txtSelectedData.Margin = New System.Windows.Forms.Padding(2, 2, 2, 0)
        Me.txtSelectedData.MaxLength = 100
        Me.txtSelectedData.Name = "txtSelectedData"
        Me.txtSelectedData.Required = False
        Me.txtSelectedData.Size = New System.Drawing.Size(116, 21)
        Me.txtSelectedData.TabIndex = 35
        Me.txtSelectedData.Text = "0"
        '
        'pnlGetNew
        '
        Me.pnlGetNew.Controls.Add(Me.btnGetCase)
        Me.pnlGetNew.Location = New System.Drawing.Point(606, 7)
        Me.pnlGetNew.Name = "pnlGetNew"
        Me.pnlGetNew.Size = New System.Drawing.Size(82, 23)
        Me.pnlGetNew.TabIndex = 34
        '
        'btnGetCase
        '
        Me.btnGetCase.AllowAnimations = True
        Me.btnGetCase.BackColor = System.Drawing.Color.Transparent
        Me.btnGetCase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnGetCase.Location = New System.Drawing.Point(0, 0)
        Me.btnGetCase.Name = "btnGetCase"
        Me.btnGetCase.RoundedCornersMask = CType(15, Byte)
        Me.btnGetCase.Size = New System.Drawing.Size(82, 23)
        Me.btnGetCase.TabIndex = 1
        Me.btnGetCase.Text = "إحضار"
        Me.btnGetCase.UseVisualStyleBackColor = False
        Me.btnGetCase.VIBlendTheme = VIBlend.Utilities.VIBLEND_THEME.OFFICE2010BLUE
        '
        'label10
        '
        Me.label10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.label10.AutoSize = True
        Me.label10.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.label10.Location = New System.Drawing.Point(857, 15)
        Me.label10.Name = "label10"
        Me.label10.Size = New System.Drawing.Size(62, 12)
        Me.label10.TabIndex = 33
        Me.label10.Text = "الرقم المالي:"
        Me.label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblParty
        '
        Me.lblParty.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblParty.AutoSize = True
        Me.lblParty.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblParty.Location = New System.Drawing.Point(866, 15)
        Me.lblParty.Name = "lblParty"
        Me.lblParty.Size = New System.Drawing.Size(48, 13)
        Me.lblParty.TabIndex = 31
        Me.lblParty.Text = "المعني:"
        Me.lblParty.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnClearParty
        '
        Me.btnClearParty.AllowAnimations = True
        Me.btnClearParty.BackColor = System.Drawing.Color.Transparent
        Me.btnClearParty.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearParty.Location = New System.Drawing.Point(483, 10)
        Me.btnClearParty.Name = "btnClearParty"
        Me.btnClearParty.RoundedCornersMask = CType(15, Byte)
        Me.btnClearParty.Size = New System.Drawing.Size(18, 18)
        Me.btnClearParty.TabIndex = 30
        Me.btnClearParty.Text = "X"
        Me.btnClearParty.UseVisualStyleBackColor = False
        Me.btnClearParty.VIBlendTheme = CType(19, VIBlend.Utilities.VIBLEND_THEME)
        '
        'ctrPartyName
        '
        Me.ctrPartyName.AllowSearch = False
        Me.ctrPartyName.blnAddMode = False
        Me.ctrPartyName.blnAddressRequired = False
        Me.ctrPartyName.blnClickSearchInParticipantForm = False
        Me.ctrPartyName.blnNationalNoRequired = False
        Me.ctrPartyName.blnOpenManageUsersFormAsAdmin = False
        Me.ctrPartyName.blnOpenManageUsersWithAddEdit = True
        Me.ctrPartyName.blnRemoveOrganizationTabFromfrmParticipant = False
        Me.ctrPartyName.blnReplaceParticipantMode = False
        Me.ctrPartyName.dtmBirthDate = Nothing
        Me.ctrPartyName.dtmLastUpdateDate = Nothing
        Me.ctrPartyName.FullNameFieldIsRequired = False
        Me.ctrPartyName.intAddressCode = 0
        Me.ctrPartyName.intCityCode = Nothing
        Me.ctrPartyName.intCourtCodeForUserSearch = Nothing
        Me.ctrPartyName.intDocumentTypeCode = Nothing
        Me.ctrPartyName.intIsPerson = Nothing
        Me.ctrPartyName.intIsPrimary = Nothing
        Me.ctrPartyName.intJudgmentTypeAllowObjection = Nothing
        Me.ctrPartyName.intLoginId = 0
        Me.ctrPartyName.intNationCode = Nothing
        Me.ctrPartyName.intParticipantId = Nothing
        Me.ctrPartyName.intParticipantIdForParticipantForm = Nothing
        Me.ctrPartyName.intParticipantIsPerson = Nothing
        Me.ctrPartyName.intPrimaryParticipantId = Nothing
        Me.ctrPartyName.intReplaceNationCode = Nothing
        Me.ctrPartyName.KeepYellowIfReadOnly = False
        Me.ctrPartyName.Location = New System.Drawing.Point(499, 4)
        Me.ctrPartyName.Lookup = NorreNor.ctrUsersLookup.LookupEnum.Participant
        Me.ctrPartyName.lstCustomPartyData = Nothing
        Me.ctrPartyName.lstCustomPaticipantData = Nothing
        Me.ctrPartyName.Name = "ctrPartyName"
        Me.ctrPartyName.objCustomPaticipantData = Nothing
        Me.ctrPartyName.Required = False
        Me.ctrPartyName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ctrPartyName.ScreenParticipantType = Common.Globals.ParticipantType.MoneyAdviceTabParty
        Me.ctrPartyName.Size = New System.Drawing.Size(367, 26)
        Me.ctrPartyName.strCity = Nothing
        Me.ctrPartyName.strLoginName = Nothing
        Me.ctrPartyName.strMotherName = Nothing
        Me.ctrPartyName.strNationalID = Nothing
        Me.ctrPartyName.strNationality = Nothing
        Me.ctrPartyName.strOccupation = Nothing
        Me.ctrPartyName.strParticipantAddress = Nothing
        Me.ctrPartyName.strParticipantEmail = Nothing
        Me.ctrPartyName.strParticipantMobile = Nothing
        Me.ctrPartyName.strParticipantPhone = Nothing
        Me.ctrPartyName.strPartyNationalNo = Nothing
        Me.ctrPartyName.strPoBox = Nothing
        Me.ctrPartyName.strUserFamilyName = Nothing
        Me.ctrPartyName.strUserFirstName = Nothing
        Me.ctrPartyName.strUserSecondName = Nothing
        Me.ctrPartyName.strUserThirdName = Nothing
        Me.ctrPartyName.TabIndex = 29
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.txtTotalAll)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.txtAgreedAmount)
        Me.Panel2.Controls.Add(Me.txtTotalNotPaid)
        Me.Panel2.Controls.Add(Me.txtTotalPaid)
        Me.Panel2.Controls.Add(Me.txtTotalExp)
        Me.Panel2.Controls.Add(Me.txtTotalFees)
        Me.Panel2.Controls.Add(Me.tcFeeExp)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 96)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(925, 483)
        Me.Panel2.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Snow
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.Location = New System.Drawing.Point(5, 56)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 12)
        Me.Label9.TabIndex = 36
        Me.Label9.Text = " المسجل في النظام "
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.Location = New System.Drawing.Point(61, 271)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(106, 12)
        Me.Label7.TabIndex = 41
        Me.Label7.Text = "الرقم المالي الخاص ل:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label7.Visible = False
        '
        'Label6
        '
        Me.Label6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.Location = New System.Drawing.Point(109, 130)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 12)
        Me.Label6.TabIndex = 40
        Me.Label6.Text = "مجموع"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTotalAll
        '
        Me.txtTotalAll.BackColor = System.Drawing.Color.Snow
        Me.txtTotalAll.blnApplyLanguageOnFocus = True
        Me.txtTotalAll.blnInputParmeter = False
        Me.txtTotalAll.blnSkipEnter = False
        Me.txtTotalAll.blnUseArabicLanguage = True
        Me.txtTotalAll.dblRangeEnd = Nothing
        Me.txtTotalAll.dblRangeStart = Nothing
        Me.txtTotalAll.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Money
        Me.txtTotalAll.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalAll.Location = New System.Drawing.Point(7, 126)
        Me.txtTotalAll.Margin = New System.Windows.Forms.Padding(2, 2, 2, 0)
        Me.txtTotalAll.MaxLength = 2
        Me.txtTotalAll.Name = "txtTotalAll"
        Me.txtTotalAll.Required = False
        Me.txtTotalAll.Size = New System.Drawing.Size(93, 21)
        Me.txtTotalAll.TabIndex = 39
        Me.txtTotalAll.Text = "0"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(113, 214)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 12)
        Me.Label5.TabIndex = 38
        Me.Label5.Text = "متبقي"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(110, 102)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 12)
        Me.Label4.TabIndex = 37
        Me.Label4.Text = "م. المصاريف"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(113, 187)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 12)
        Me.Label3.TabIndex = 36
        Me.Label3.Text = "مدفوع"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(109, 76)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 12)
        Me.Label2.TabIndex = 35
        Me.Label2.Text = "م. الاتعاب "
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(110, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 12)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "المتفق عليه"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAgreedAmount
        '
        Me.txtAgreedAmount.BackColor = System.Drawing.Color.White
        Me.txtAgreedAmount.blnApplyLanguageOnFocus = True
        Me.txtAgreedAmount.blnInputParmeter = False
        Me.txtAgreedAmount.blnSkipEnter = False
        Me.txtAgreedAmount.blnUseArabicLanguage = True
        Me.txtAgreedAmount.dblRangeEnd = Nothing
        Me.txtAgreedAmount.dblRangeStart = Nothing
        Me.txtAgreedAmount.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Money
        Me.txtAgreedAmount.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAgreedAmount.Location = New System.Drawing.Point(7, 12)
        Me.txtAgreedAmount.Margin = New System.Windows.Forms.Padding(2, 2, 2, 0)
        Me.txtAgreedAmount.MaxLength = 12
        Me.txtAgreedAmount.Name = "txtAgreedAmount"
        Me.txtAgreedAmount.Required = False
        Me.txtAgreedAmount.Size = New System.Drawing.Size(93, 21)
        Me.txtAgreedAmount.TabIndex = 27
        Me.txtAgreedAmount.Text = "0"
        '
        'txtTotalNotPaid
        '
        Me.txtTotalNotPaid.BackColor = System.Drawing.Color.Red
        Me.txtTotalNotPaid.blnApplyLanguageOnFocus = True
        Me.txtTotalNotPaid.blnInputParmeter = False
        Me.txtTotalNotPaid.blnSkipEnter = False
        Me.txtTotalNotPaid.blnUseArabicLanguage = True
        Me.txtTotalNotPaid.dblRangeEnd = Nothing
        Me.txtTotalNotPaid.dblRangeStart = Nothing
        Me.txtTotalNotPaid.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Money
        Me.txtTotalNotPaid.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalNotPaid.ForeColor = System.Drawing.Color.White
        Me.txtTotalNotPaid.Location = New System.Drawing.Point(11, 210)
        Me.txtTotalNotPaid.Margin = New System.Windows.Forms.Padding(2, 2, 2, 0)
        Me.txtTotalNotPaid.MaxLength = 2
        Me.txtTotalNotPaid.Name = "txtTotalNotPaid"
        Me.txtTotalNotPaid.Required = False
        Me.txtTotalNotPaid.Size = New System.Drawing.Size(93, 21)
        Me.txtTotalNotPaid.TabIndex = 27
        Me.txtTotalNotPaid.Text = "0"
        '
        'txtTotalPaid
        '
        Me.txtTotalPaid.BackColor = System.Drawing.Color.Lime
        Me.txtTotalPaid.blnApplyLanguageOnFocus = True
        Me.txtTotalPaid.blnInputParmeter = False
        Me.txtTotalPaid.blnSkipEnter = False
        Me.txtTotalPaid.blnUseArabicLanguage = True
        Me.txtTotalPaid.dblRangeEnd = Nothing
        Me.txtTotalPaid.dblRangeStart = Nothing
        Me.txtTotalPaid.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Money
        Me.txtTotalPaid.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalPaid.Location = New System.Drawing.Point(11, 183)
        Me.txtTotalPaid.Margin = New System.Windows.Forms.Padding(2, 2, 2, 0)
        Me.txtTotalPaid.MaxLength = 2
        Me.txtTotalPaid.Name = "txtTotalPaid"
        Me.txtTotalPaid.Required = False
        Me.txtTotalPaid.Size = New System.Drawing.Size(93, 21)
        Me.txtTotalPaid.TabIndex = 27
        Me.txtTotalPaid.Text = "0"
        '
        'txtTotalExp
        '
        Me.txtTotalExp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotalExp.blnApplyLanguageOnFocus = True
        Me.txtTotalExp.blnInputParmeter = False
        Me.txtTotalExp.blnSkipEnter = False
        Me.txtTotalExp.blnUseArabicLanguage = True
        Me.txtTotalExp.dblRangeEnd = Nothing
        Me.txtTotalExp.dblRangeStart = Nothing
        Me.txtTotalExp.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Money
        Me.txtTotalExp.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalExp.Location = New System.Drawing.Point(7, 98)
        Me.txtTotalExp.Margin = New System.Windows.Forms.Padding(2, 2, 2, 0)
        Me.txtTotalExp.MaxLength = 2
        Me.txtTotalExp.Name = "txtTotalExp"
        Me.txtTotalExp.Required = False
        Me.txtTotalExp.Size = New System.Drawing.Size(93, 21)
        Me.txtTotalExp.TabIndex = 27
        Me.txtTotalExp.Text = "0"
        '
        'txtTotalFees
        '
        Me.txtTotalFees.BackColor = System.Drawing.Color.LightCyan
        Me.txtTotalFees.blnApplyLanguageOnFocus = True
        Me.txtTotalFees.blnInputParmeter = False
        Me.txtTotalFees.blnSkipEnter = False
        Me.txtTotalFees.blnUseArabicLanguage = True
        Me.txtTotalFees.dblRangeEnd = Nothing
        Me.txtTotalFees.dblRangeStart = Nothing
        Me.txtTotalFees.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Money
        Me.txtTotalFees.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalFees.Location = New System.Drawing.Point(7, 72)
        Me.txtTotalFees.Margin = New System.Windows.Forms.Padding(2, 2, 2, 0)
        Me.txtTotalFees.MaxLength = 2
        Me.txtTotalFees.Name = "txtTotalFees"
        Me.txtTotalFees.Required = False
        Me.txtTotalFees.Size = New System.Drawing.Size(93, 21)
        Me.txtTotalFees.TabIndex = 27
        Me.txtTotalFees.Text = "0"
        '
        'tcFeeExp
        '
        Me.tcFeeExp.AllowAnimations = True
        Me.tcFeeExp.Controls.Add(Me.VTabPage3)
        Me.tcFeeExp.Controls.Add(Me.VTabPage2)
        Me.tcFeeExp.Controls.Add(Me.VTabPage1)
        Me.tcFeeExp.Location = New System.Drawing.Point(179, 3)
        Me.tcFeeExp.Name = "tcFeeExp"
        Me.tcFeeExp.Padding = New System.Windows.Forms.Padding(0, 25, 0, 0)
        Me.tcFeeExp.Size = New System.Drawing.Size(743, 509)
        Me.tcFeeExp.TabAlignment = VIBlend.WinForms.Controls.vTabPageAlignment.Top
        Me.tcFeeExp.TabIndex = 1
        Me.tcFeeExp.TabPages.Add(Me.VTabPage3)
        Me.tcFeeExp.TabPages.Add(Me.VTabPage2)
        Me.tcFeeExp.TabPages.Add(Me.VTabPage1)
        Me.tcFeeExp.TabsAreaBackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.tcFeeExp.TabsInitialOffset = 500
        Me.tcFeeExp.TabsShape = CType(3, VIBlend.WinForms.Controls.TabsShape)
        Me.tcFeeExp.TabsSpacing = 4
        Me.tcFeeExp.TitleHeight = 25
        Me.tcFeeExp.VIBlendTheme = VIBlend.Utilities.VIBLEND_THEME.OFFICE2010BLUE
        '
        'VTabPage3
        '
        Me.VTabPage3.Controls.Add(Me.CtrCaseFiles1)
        Me.VTabPage3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VTabPage3.Location = New System.Drawing.Point(0, 25)
        Me.VTabPage3.Name = "VTabPage3"
        Me.VTabPage3.Padding = New System.Windows.Forms.Padding(0)
        Me.VTabPage3.Size = New System.Drawing.Size(743, 484)
        Me.VTabPage3.TabIndex = 5
        Me.VTabPage3.Text = "المستندات"
        Me.VTabPage3.TooltipText = "المستندات"
        Me.VTabPage3.VIBlendTheme = VIBlend.Utilities.VIBLEND_THEME.OFFICE2010BLUE
        Me.VTabPage3.Visible = False
        '
        'CtrCaseFiles1
        '
        Me.CtrCaseFiles1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.CtrCaseFiles1.blnSucessOperation = False
        Me.CtrCaseFiles1.enumFilesType = Common.Globals.FilesTypeLocations.NONE
        Me.CtrCaseFiles1.intMyCaseID = Nothing
        Me.CtrCaseFiles1.intSubFolderCode = Nothing
        Me.CtrCaseFiles1.Location = New System.Drawing.Point(48, 1)
        Me.CtrCaseFiles1.lstCaseFileData = Nothing
        Me.CtrCaseFiles1.lstCaseFileData_To_Save = Nothing
        Me.CtrCaseFiles1.lstOrginalCaseFileData = Nothing
        Me.CtrCaseFiles1.Name = "CtrCaseFiles1"
        Me.CtrCaseFiles1.Size = New System.Drawing.Size(692, 472)
        Me.CtrCaseFiles1.strCategoryFolderName = "\xAdvanceMoney\"
        Me.CtrCaseFiles1.strCFilePath = Nothing
        Me.CtrCaseFiles1.strOldFilePath = Nothing
        Me.CtrCaseFiles1.strSubFolderName = Nothing
        Me.CtrCaseFiles1.TabIndex = 0
        '
        'VTabPage2
        '
        Me.VTabPage2.ContentBackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.VTabPage2.Controls.Add(Me.Panel4)
        Me.VTabPage2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VTabPage2.Location = New System.Drawing.Point(0, 25)
        Me.VTabPage2.Name = "VTabPage2"
        Me.VTabPage2.Padding = New System.Windows.Forms.Padding(0)
        Me.VTabPage2.Size = New System.Drawing.Size(743, 484)
        Me.VTabPage2.TabIndex = 4
        Me.VTabPage2.Text = "مصروفات"
        Me.VTabPage2.TooltipText = "مصروفات"
        Me.VTabPage2.UseContentBackColor = True
        Me.VTabPage2.VIBlendTheme = VIBlend.Utilities.VIBLEND_THEME.OFFICE2010BLUE
        Me.VTabPage2.Visible = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.CtrCaseEXP1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(4, 4)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(735, 476)
        Me.Panel4.TabIndex = 0
        '
        'CtrCaseEXP1
        '
        Me.CtrCaseEXP1.AgreedAmount = Nothing
        Me.CtrCaseEXP1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.CtrCaseEXP1.blnSucessOperation = False
        Me.CtrCaseEXP1.intCaseCode = Nothing
        Me.CtrCaseEXP1.intContractCode = Nothing
        Me.CtrCaseEXP1.intContractTypeCode = Nothing
        Me.CtrCaseEXP1.intPartyCode = Nothing
        Me.CtrCaseEXP1.Location = New System.Drawing.Point(1, 4)
        Me.CtrCaseEXP1.lstCaseFinFees = Nothing
        Me.CtrCaseEXP1.lstOrginalCaseFinFees = Nothing
        Me.CtrCaseEXP1.Name = "CtrCaseEXP1"
        Me.CtrCaseEXP1.Size = New System.Drawing.Size(740, 479)
        Me.CtrCaseEXP1.strCaseMoneyCode = Nothing
        Me.CtrCaseEXP1.strPartyMoneyCode = Nothing
        Me.CtrCaseEXP1.TabIndex = 0
        Me.CtrCaseEXP1.TotalCollect = Nothing
        Me.CtrCaseEXP1.TotalCollect_Not_Recived = Nothing
        Me.CtrCaseEXP1.TotalCollect_Recived = Nothing
        Me.CtrCaseEXP1.TotalExpens = Nothing
        Me.CtrCaseEXP1.TotalPaid = Nothing
        '
        'VTabPage1
        '
        Me.VTabPage1.ContentBackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.VTabPage1.Controls.Add(Me.Panel6)
        Me.VTabPage1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VTabPage1.Location = New System.Drawing.Point(0, 25)
        Me.VTabPage1.Name = "VTabPage1"
        Me.VTabPage1.Padding = New System.Windows.Forms.Padding(0)
        Me.VTabPage1.Size = New System.Drawing.Size(743, 484)
        Me.VTabPage1.TabIndex = 3
        Me.VTabPage1.Text = "الأتعاب"
        Me.VTabPage1.TooltipText = "الأتعاب"
        Me.VTabPage1.UseContentBackColor = True
        Me.VTabPage1.VIBlendTheme = VIBlend.Utilities.VIBLEND_THEME.OFFICE2010BLUE
        Me.VTabPage1.Visible = False
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.CtrCaseFEE1)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(4, 4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(735, 476)
        Me.Panel6.TabIndex = 0
        '
        'CtrCaseFEE1
        '
        Me.CtrCaseFEE1.AgreedAmount = Nothing
        Me.CtrCaseFEE1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.CtrCaseFEE1.blnSucessOperation = False
        Me.CtrCaseFEE1.intCaseCode = Nothing
        Me.CtrCaseFEE1.intContractCode = Nothing
        Me.CtrCaseFEE1.intContractTypeCode = Nothing
        Me.CtrCaseFEE1.intPartyCode = Nothing
        Me.CtrCaseFEE1.Location = New System.Drawing.Point(1, -1)
        Me.CtrCaseFEE1.lstCaseFinFees = Nothing
        Me.CtrCaseFEE1.lstOrginalCaseFinFees = Nothing
        Me.CtrCaseFEE1.Name = "CtrCaseFEE1"
        Me.CtrCaseFEE1.Size = New System.Drawing.Size(740, 475)
        Me.CtrCaseFEE1.strCaseMoneyCode = Nothing
        Me.CtrCaseFEE1.strPartyMoneyCode = Nothing
        Me.CtrCaseFEE1.TabIndex = 0
        Me.CtrCaseFEE1.TotalCollect = Nothing
        Me.CtrCaseFEE1.TotalCollect_Not_Recived = Nothing
        Me.CtrCaseFEE1.TotalCollect_Recived = Nothing
        Me.CtrCaseFEE1.TotalExpens = Nothing
        Me.CtrCaseFEE1.TotalFees = Nothing
        Me.CtrCaseFEE1.TotalPaid = Nothing
        '
        'frmCaseFin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(925, 611)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.pnlHead_Info)
        Me.Controls.Add(Me.Panel1)
        Me.intDEFPageSize = 5
        Me.Name = "frmCaseFin"
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.Controls.SetChildIndex(Me.pnlHead_Info, 0)
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        Me.Panel1.ResumeLayout(False)
        Me.pnlHead_Info.ResumeLayout(False)
        Me.pnlHead_Info.PerformLayout()
        Me.pnlGetNew.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.tcFeeExp.ResumeLayout(False)
        Me.VTabPage3.ResumeLayout(False)
        Me.VTabPage2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.VTabPage1.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CtrExitHelp1 As NorreNor.CtrExitHelp
    Friend WithEvents pnlHead_Info As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents tcFeeExp As VIBlend.WinForms.Controls.vTabControl
    Friend WithEvents VTabPage2 As VIBlend.WinForms.Controls.vTabPage
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents VTabPage1 As VIBlend.WinForms.Controls.vTabPage
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents lblParty As System.Windows.Forms.Label
    Friend WithEvents btnClearParty As VIBlend.WinForms.Controls.vButton
    Friend WithEvents ctrPartyName As NorreNor.ctrUsersLookup
    Friend WithEvents label10 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtAgreedAmount As NorreNor.ctrTextBox
    Friend WithEvents txtTotalNotPaid As NorreNor.ctrTextBox
    Friend WithEvents txtTotalPaid As NorreNor.ctrTextBox
    Friend WithEvents txtTotalExp As NorreNor.ctrTextBox
    Friend WithEvents txtTotalFees As NorreNor.ctrTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtTotalAll As NorreNor.ctrTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents pnlGetNew As System.Windows.Forms.Panel
    Friend WithEvents btnGetCase As VIBlend.WinForms.Controls.vButton
    Friend WithEvents btnFinLookup As VIBlend.WinForms.Controls.vButton
    Friend WithEvents txtSelectedData As NorreNor.ctrTextBox
    Friend WithEvents VTabPage3 As VIBlend.WinForms.Controls.vTabPage
    Friend WithEvents CtrCaseFEE1 As NorreNor.ctrCaseFEE
    Friend WithEvents lblAgreedCode As System.Windows.Forms.Label
    Friend WithEvents CtrCaseEXP1 As NorreNor.ctrCaseEXP
    Friend WithEvents CtrCaseFiles1 As NorreNor.ctrCaseFiles
    Friend WithEvents lblPartyMoneyRecored As System.Windows.Forms.Label
    Friend WithEvents CtrOpenReport1 As NorreNor.ctrOpenReport
End Class
