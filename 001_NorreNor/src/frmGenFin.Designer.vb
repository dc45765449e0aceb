Partial Class frmGenFin
    Inherits BaseForm

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pnlHead_Info = New System.Windows.Forms.Panel()
        Me.lblParty = New System.Windows.Forms.Label()
        Me.ctrPartyName = New ctrUsersLookup()
        Me.label10 = New System.Windows.Forms.Label()
        Me.txtSelectedData = New ctrTextBox()
        Me.btnOpen = New Guna.UI.WinForms.GunaTileButton()
        Me.pnlGetNew = New System.Windows.Forms.Panel()
        Me.btnGetCase = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.txtMoneyRelatedTo = New ctrTextBox()
        Me.lblAgreedCode = New System.Windows.Forms.Label()
        Me.lblPartyMoneyRecored = New System.Windows.Forms.Label()
        Me.lblCaseID = New System.Windows.Forms.Label()
        Me.lblContractCOde = New System.Windows.Forms.Label()
        Me.lblContractTypeCode = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CtrOpenReport1 = New ctrOpenReport()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.tcFeeExp = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.CtrCaseFEE1 = New ctrCaseFEE()
        Me.CtrCaseEXP1 = New ctrCaseEXP()
        Me.CtrCaseCollect1 = New ctrCaseCollect()
        Me.CtrCaseCashRec1 = New ctrCaseCashRec()
        Me.CtrCaseFiles1 = New ctrCaseFiles()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.GunaElipsePanel1 = New Guna.UI.WinForms.GunaElipsePanel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtTotalFees = New ctrTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtTotalExp = New ctrTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtTotalAll = New ctrTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtTotalPaid = New ctrTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtTotalNotPaid = New ctrTextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtTotalCollect = New ctrTextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtTotalCollect_Recived = New ctrTextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtTotalCollect_Not_Recived = New ctrTextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtTotalCashRec = New ctrTextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtTotalCashRecPaid = New ctrTextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtTotalCashRec_Remain = New ctrTextBox()
        Me.pnlHead_Info.SuspendLayout()
        Me.pnlGetNew.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.tcFeeExp.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.GunaElipsePanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlHead_Info
        '
        Me.pnlHead_Info.Controls.Add(Me.lblPartyMoneyRecored)
        Me.pnlHead_Info.Controls.Add(Me.lblAgreedCode)
        Me.pnlHead_Info.Controls.Add(Me.lblCaseID)
        Me.pnlHead_Info.Controls.Add(Me.lblContractCOde)
        Me.pnlHead_Info.Controls.Add(Me.lblContractTypeCode)
        Me.pnlHead_Info.Controls.Add(Me.txtMoneyRelatedTo)
        Me.pnlHead_Info.Controls.Add(Me.btnOpen)
        Me.pnlHead_Info.Controls.Add(Me.txtSelectedData)
        Me.pnlHead_Info.Controls.Add(Me.pnlGetNew)
        Me.pnlHead_Info.Controls.Add(Me.label10)
        Me.pnlHead_Info.Controls.Add(Me.lblParty)
        Me.pnlHead_Info.Controls.Add(Me.ctrPartyName)
        Me.pnlHead_Info.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHead_Info.Name = "pnlHead_Info"
        Me.pnlHead_Info.Size = New System.Drawing.Size(925, 36)
        Me.pnlHead_Info.TabIndex = 0
        '
        'lblParty
        '
        Me.lblParty.Location = New System.Drawing.Point(866, 10)
        Me.lblParty.Name = "lblParty"
        Me.lblParty.Size = New System.Drawing.Size(50, 16)
        Me.lblParty.TabIndex = 0
        Me.lblParty.Text = "المعني:"
        Me.lblParty.AutoSize = True
        '
        'ctrPartyName
        '
        Me.ctrPartyName.Location = New System.Drawing.Point(560, 4)
        Me.ctrPartyName.Name = "ctrPartyName"
        Me.ctrPartyName.Size = New System.Drawing.Size(300, 26)
        Me.ctrPartyName.TabIndex = 1
        Me.ctrPartyName.Lookup = NorreNor.ctrUsersLookup.LookupEnum.Participant
        Me.ctrPartyName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        '
        'label10
        '
        Me.label10.Location = New System.Drawing.Point(857, 10)
        Me.label10.Name = "label10"
        Me.label10.Size = New System.Drawing.Size(62, 16)
        Me.label10.TabIndex = 2
        Me.label10.Text = "الرقم المالي:"
        Me.label10.AutoSize = True
        '
        'txtSelectedData
        '
        Me.txtSelectedData.Location = New System.Drawing.Point(741, 6)
        Me.txtSelectedData.Name = "txtSelectedData"
        Me.txtSelectedData.Size = New System.Drawing.Size(116, 24)
        Me.txtSelectedData.TabIndex = 3
        Me.txtSelectedData.Text = "0"
        '
        'btnOpen
        '
        Me.btnOpen.Location = New System.Drawing.Point(524, 6)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(30, 24)
        Me.btnOpen.TabIndex = 4
        Me.btnOpen.Text = ". . ."
        '
        'pnlGetNew
        '
        Me.pnlGetNew.Location = New System.Drawing.Point(436, 6)
        Me.pnlGetNew.Name = "pnlGetNew"
        Me.pnlGetNew.Size = New System.Drawing.Size(82, 24)
        Me.pnlGetNew.TabIndex = 5
        Me.pnlGetNew.Controls.Add(Me.btnGetCase)
        '
        'btnGetCase
        '
        Me.btnGetCase.Location = New System.Drawing.Point(0, 0)
        Me.btnGetCase.Name = "btnGetCase"
        Me.btnGetCase.Size = New System.Drawing.Size(82, 24)
        Me.btnGetCase.TabIndex = 0
        Me.btnGetCase.Text = "إحضار"
        Me.btnGetCase.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtMoneyRelatedTo
        '
        Me.txtMoneyRelatedTo.Location = New System.Drawing.Point(130, 6)
        Me.txtMoneyRelatedTo.Name = "txtMoneyRelatedTo"
        Me.txtMoneyRelatedTo.Size = New System.Drawing.Size(300, 24)
        Me.txtMoneyRelatedTo.TabIndex = 6
        Me.txtMoneyRelatedTo.Text = "0"
        Me.txtMoneyRelatedTo.ReadOnly = True
        '
        'lblAgreedCode
        '
        Me.lblAgreedCode.Location = New System.Drawing.Point(58, 10)
        Me.lblAgreedCode.Name = "lblAgreedCode"
        Me.lblAgreedCode.Size = New System.Drawing.Size(12, 16)
        Me.lblAgreedCode.TabIndex = 7
        Me.lblAgreedCode.Text = "0"
        Me.lblAgreedCode.AutoSize = True
        Me.lblAgreedCode.Visible = False
        '
        'lblPartyMoneyRecored
        '
        Me.lblPartyMoneyRecored.Location = New System.Drawing.Point(96, 10)
        Me.lblPartyMoneyRecored.Name = "lblPartyMoneyRecored"
        Me.lblPartyMoneyRecored.Size = New System.Drawing.Size(12, 16)
        Me.lblPartyMoneyRecored.TabIndex = 8
        Me.lblPartyMoneyRecored.Text = "0"
        Me.lblPartyMoneyRecored.AutoSize = True
        Me.lblPartyMoneyRecored.Visible = False
        '
        'lblCaseID
        '
        Me.lblCaseID.Location = New System.Drawing.Point(10, 10)
        Me.lblCaseID.Name = "lblCaseID"
        Me.lblCaseID.Size = New System.Drawing.Size(12, 16)
        Me.lblCaseID.TabIndex = 9
        Me.lblCaseID.Text = "0"
        Me.lblCaseID.AutoSize = True
        Me.lblCaseID.Visible = False
        '
        'lblContractCOde
        '
        Me.lblContractCOde.Location = New System.Drawing.Point(26, 10)
        Me.lblContractCOde.Name = "lblContractCOde"
        Me.lblContractCOde.Size = New System.Drawing.Size(12, 16)
        Me.lblContractCOde.TabIndex = 10
        Me.lblContractCOde.Text = "0"
        Me.lblContractCOde.AutoSize = True
        Me.lblContractCOde.Visible = False
        '
        'lblContractTypeCode
        '
        Me.lblContractTypeCode.Location = New System.Drawing.Point(42, 10)
        Me.lblContractTypeCode.Name = "lblContractTypeCode"
        Me.lblContractTypeCode.Size = New System.Drawing.Size(12, 16)
        Me.lblContractTypeCode.TabIndex = 11
        Me.lblContractTypeCode.Text = "0"
        Me.lblContractTypeCode.AutoSize = True
        Me.lblContractTypeCode.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.CtrOpenReport1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(925, 32)
        Me.Panel1.TabIndex = 2
        '
        'CtrOpenReport1
        '
        Me.CtrOpenReport1.Location = New System.Drawing.Point(855, 2)
        Me.CtrOpenReport1.Name = "CtrOpenReport1"
        Me.CtrOpenReport1.Size = New System.Drawing.Size(55, 24)
        Me.CtrOpenReport1.TabIndex = 0
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Panel8)
        Me.Panel5.Controls.Add(Me.Panel7)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Name = "Panel5"
        Me.Panel5.TabIndex = 1
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.tcFeeExp)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Name = "Panel8"
        Me.Panel8.TabIndex = 0
        '
        'tcFeeExp
        '
        Me.tcFeeExp.Controls.Add(Me.TabPage1)
        Me.tcFeeExp.Controls.Add(Me.TabPage2)
        Me.tcFeeExp.Controls.Add(Me.TabPage3)
        Me.tcFeeExp.Controls.Add(Me.TabPage4)
        Me.tcFeeExp.Controls.Add(Me.TabPage5)
        Me.tcFeeExp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcFeeExp.Name = "tcFeeExp"
        Me.tcFeeExp.SelectedIndex = 0
        Me.tcFeeExp.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.CtrCaseFEE1)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "الأتعاب"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'CtrCaseFEE1
        '
        Me.CtrCaseFEE1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrCaseFEE1.Name = "CtrCaseFEE1"
        Me.CtrCaseFEE1.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.CtrCaseEXP1)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "مصروفات"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'CtrCaseEXP1
        '
        Me.CtrCaseEXP1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrCaseEXP1.Name = "CtrCaseEXP1"
        Me.CtrCaseEXP1.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.CtrCaseCollect1)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "التحصيل"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'CtrCaseCollect1
        '
        Me.CtrCaseCollect1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrCaseCollect1.Name = "CtrCaseCollect1"
        Me.CtrCaseCollect1.TabIndex = 0
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.CtrCaseCashRec1)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "سندات القبض"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'CtrCaseCashRec1
        '
        Me.CtrCaseCashRec1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrCaseCashRec1.Name = "CtrCaseCashRec1"
        Me.CtrCaseCashRec1.TabIndex = 0
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.CtrCaseFiles1)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "المستندات"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'CtrCaseFiles1
        '
        Me.CtrCaseFiles1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrCaseFiles1.Name = "CtrCaseFiles1"
        Me.CtrCaseFiles1.TabIndex = 0
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.GunaElipsePanel1)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(200, 400)
        Me.Panel7.TabIndex = 1
        '
        'GunaElipsePanel1
        '
        Me.GunaElipsePanel1.Controls.Add(Me.Label9)
        Me.GunaElipsePanel1.Controls.Add(Me.Label13)
        Me.GunaElipsePanel1.Controls.Add(Me.Label2)
        Me.GunaElipsePanel1.Controls.Add(Me.txtTotalFees)
        Me.GunaElipsePanel1.Controls.Add(Me.Label4)
        Me.GunaElipsePanel1.Controls.Add(Me.txtTotalExp)
        Me.GunaElipsePanel1.Controls.Add(Me.Label6)
        Me.GunaElipsePanel1.Controls.Add(Me.txtTotalAll)
        Me.GunaElipsePanel1.Controls.Add(Me.Label3)
        Me.GunaElipsePanel1.Controls.Add(Me.txtTotalPaid)
        Me.GunaElipsePanel1.Controls.Add(Me.Label5)
        Me.GunaElipsePanel1.Controls.Add(Me.txtTotalNotPaid)
        Me.GunaElipsePanel1.Controls.Add(Me.Label14)
        Me.GunaElipsePanel1.Controls.Add(Me.Label8)
        Me.GunaElipsePanel1.Controls.Add(Me.txtTotalCollect)
        Me.GunaElipsePanel1.Controls.Add(Me.Label11)
        Me.GunaElipsePanel1.Controls.Add(Me.txtTotalCollect_Recived)
        Me.GunaElipsePanel1.Controls.Add(Me.Label12)
        Me.GunaElipsePanel1.Controls.Add(Me.txtTotalCollect_Not_Recived)
        Me.GunaElipsePanel1.Controls.Add(Me.Label15)
        Me.GunaElipsePanel1.Controls.Add(Me.Label18)
        Me.GunaElipsePanel1.Controls.Add(Me.txtTotalCashRec)
        Me.GunaElipsePanel1.Controls.Add(Me.Label16)
        Me.GunaElipsePanel1.Controls.Add(Me.txtTotalCashRecPaid)
        Me.GunaElipsePanel1.Controls.Add(Me.Label17)
        Me.GunaElipsePanel1.Controls.Add(Me.txtTotalCashRec_Remain)
        Me.GunaElipsePanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaElipsePanel1.Name = "GunaElipsePanel1"
        Me.GunaElipsePanel1.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(5, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(190, 16)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = " المسجل في النظام "
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(5, 36)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(190, 16)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "الأتعاب والمصاريف"
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        '
        'txtTotalFees
        '
        Me.txtTotalFees.Location = New System.Drawing.Point(5, 64)
        Me.txtTotalFees.Name = "txtTotalFees"
        Me.txtTotalFees.Size = New System.Drawing.Size(100, 24)
        Me.txtTotalFees.TabIndex = 2
        Me.txtTotalFees.Text = "0"
        Me.txtTotalFees.ReadOnly = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(110, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "م. الاتعاب "
        '
        'txtTotalExp
        '
        Me.txtTotalExp.Location = New System.Drawing.Point(5, 92)
        Me.txtTotalExp.Name = "txtTotalExp"
        Me.txtTotalExp.Size = New System.Drawing.Size(100, 24)
        Me.txtTotalExp.TabIndex = 4
        Me.txtTotalExp.Text = "0"
        Me.txtTotalExp.ReadOnly = True
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(110, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(85, 16)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "م. المصاريف"
        '
        'txtTotalAll
        '
        Me.txtTotalAll.Location = New System.Drawing.Point(5, 120)
        Me.txtTotalAll.Name = "txtTotalAll"
        Me.txtTotalAll.Size = New System.Drawing.Size(100, 24)
        Me.txtTotalAll.TabIndex = 6
        Me.txtTotalAll.Text = "0"
        Me.txtTotalAll.ReadOnly = True
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(110, 124)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(85, 16)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "مجموع"
        '
        'txtTotalPaid
        '
        Me.txtTotalPaid.Location = New System.Drawing.Point(5, 148)
        Me.txtTotalPaid.Name = "txtTotalPaid"
        Me.txtTotalPaid.Size = New System.Drawing.Size(100, 24)
        Me.txtTotalPaid.TabIndex = 8
        Me.txtTotalPaid.Text = "0"
        Me.txtTotalPaid.ReadOnly = True
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(110, 152)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 16)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "مدفوع"
        '
        'txtTotalNotPaid
        '
        Me.txtTotalNotPaid.Location = New System.Drawing.Point(5, 176)
        Me.txtTotalNotPaid.Name = "txtTotalNotPaid"
        Me.txtTotalNotPaid.Size = New System.Drawing.Size(100, 24)
        Me.txtTotalNotPaid.TabIndex = 10
        Me.txtTotalNotPaid.Text = "0"
        Me.txtTotalNotPaid.ReadOnly = True
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(110, 180)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 16)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "متبقي"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(5, 204)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(190, 16)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "التحصيل"
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        '
        'txtTotalCollect
        '
        Me.txtTotalCollect.Location = New System.Drawing.Point(5, 232)
        Me.txtTotalCollect.Name = "txtTotalCollect"
        Me.txtTotalCollect.Size = New System.Drawing.Size(100, 24)
        Me.txtTotalCollect.TabIndex = 13
        Me.txtTotalCollect.Text = "0"
        Me.txtTotalCollect.ReadOnly = True
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(110, 236)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(85, 16)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "م. التحصيل"
        '
        'txtTotalCollect_Recived
        '
        Me.txtTotalCollect_Recived.Location = New System.Drawing.Point(5, 260)
        Me.txtTotalCollect_Recived.Name = "txtTotalCollect_Recived"
        Me.txtTotalCollect_Recived.Size = New System.Drawing.Size(100, 24)
        Me.txtTotalCollect_Recived.TabIndex = 15
        Me.txtTotalCollect_Recived.Text = "0"
        Me.txtTotalCollect_Recived.ReadOnly = True
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(110, 264)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(85, 16)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "محصل"
        '
        'txtTotalCollect_Not_Recived
        '
        Me.txtTotalCollect_Not_Recived.Location = New System.Drawing.Point(5, 288)
        Me.txtTotalCollect_Not_Recived.Name = "txtTotalCollect_Not_Recived"
        Me.txtTotalCollect_Not_Recived.Size = New System.Drawing.Size(100, 24)
        Me.txtTotalCollect_Not_Recived.TabIndex = 17
        Me.txtTotalCollect_Not_Recived.Text = "0"
        Me.txtTotalCollect_Not_Recived.ReadOnly = True
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(110, 292)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(85, 16)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "غير محصل"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(5, 316)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(190, 16)
        Me.Label15.TabIndex = 19
        Me.Label15.Text = "سندات القبض"
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        '
        'txtTotalCashRec
        '
        Me.txtTotalCashRec.Location = New System.Drawing.Point(5, 344)
        Me.txtTotalCashRec.Name = "txtTotalCashRec"
        Me.txtTotalCashRec.Size = New System.Drawing.Size(100, 24)
        Me.txtTotalCashRec.TabIndex = 20
        Me.txtTotalCashRec.Text = "0"
        Me.txtTotalCashRec.ReadOnly = True
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(110, 348)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(85, 16)
        Me.Label18.TabIndex = 21
        Me.Label18.Text = "م. سندات القبض"
        '
        'txtTotalCashRecPaid
        '
        Me.txtTotalCashRecPaid.Location = New System.Drawing.Point(5, 372)
        Me.txtTotalCashRecPaid.Name = "txtTotalCashRecPaid"
        Me.txtTotalCashRecPaid.Size = New System.Drawing.Size(100, 24)
        Me.txtTotalCashRecPaid.TabIndex = 22
        Me.txtTotalCashRecPaid.Text = "0"
        Me.txtTotalCashRecPaid.ReadOnly = True
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(110, 376)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(85, 16)
        Me.Label16.TabIndex = 23
        Me.Label16.Text = "مدفوع"
        '
        'txtTotalCashRec_Remain
        '
        Me.txtTotalCashRec_Remain.Location = New System.Drawing.Point(5, 400)
        Me.txtTotalCashRec_Remain.Name = "txtTotalCashRec_Remain"
        Me.txtTotalCashRec_Remain.Size = New System.Drawing.Size(100, 24)
        Me.txtTotalCashRec_Remain.TabIndex = 24
        Me.txtTotalCashRec_Remain.Text = "0"
        Me.txtTotalCashRec_Remain.ReadOnly = True
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(110, 404)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(85, 16)
        Me.Label17.TabIndex = 25
        Me.Label17.Text = "متبقي"
        '
        'frmGenFin
        '
        Me.ClientSize = New System.Drawing.Size(925, 611)
        Me.Guna2Panel1.Controls.Add(Me.Panel5)
        Me.Guna2Panel1.Controls.Add(Me.Panel1)
        Me.Guna2Panel1.Controls.Add(Me.pnlHead_Info)
        Me.Name = "frmGenFin"
        Me.strSetScreenName = " مالية افراد و شركات"
        Me.Text = " مالية افراد و شركات"
        Me.GunaElipsePanel1.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.tcFeeExp.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.pnlGetNew.ResumeLayout(False)
        Me.pnlHead_Info.ResumeLayout(False)
        Me.pnlHead_Info.PerformLayout()
        Me.GunaElipsePanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
