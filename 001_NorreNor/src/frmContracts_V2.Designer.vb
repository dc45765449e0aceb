Partial Class frmContracts_V2
    Inherits BaseForm

    Friend WithEvents Label2 As Label
    Friend WithEvents TTip As ToolTip
    Friend WithEvents pnlFooter As Panel
    Friend WithEvents Panel2 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents pnlBody As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents pnlHeader As Panel
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents ctrPartyName As ctrUsersLookup
    Friend WithEvents CtrMyLabel1 As ctrMyLabel
    Friend WithEvents cboUserID As ctrComboBox
    Friend WithEvents lblwarningDate As ctrMyLabel
    Friend WithEvents cboGovProc As ctrComboBox
    Friend WithEvents CtrMyLabel3 As ctrMyLabel
    Friend WithEvents CtrMyLabel2 As ctrMyLabel
    Friend WithEvents cboDepartments As ctrComboBox
    Friend WithEvents grpLocationInfo As Guna.UI2.WinForms.Guna2GroupBox
    Friend WithEvents CtrMyLabel7 As ctrMyLabel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents txtClocation As ctrTextBox
    Friend WithEvents CtrMyLabel5 As ctrMyLabel
    Friend WithEvents dtpNoneCaseDate As Guna.UI.WinForms.GunaDateTimePicker
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents txtContractNote As ctrTextBox
    Friend WithEvents CtrMyLabel6 As ctrMyLabel
    Friend WithEvents CtrNoneCaseParties1 As ctrNoneCaseParties
    Friend WithEvents CtrMyLabel4 As ctrMyLabel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents pnl_link_case As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents CtrScreenOpener1 As ctrScreenOpener
    Friend WithEvents pnl_btn_link_3 As Panel
    Friend WithEvents GunaAdvenceButton3 As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents pnlCreateDOC As Panel
    Friend WithEvents btnOpenTemplate As Guna.UI.WinForms.GunaButton
    Friend WithEvents cboContractType As ctrComboBox
    Friend WithEvents cboContractTypeSub As ctrComboBox
    Friend WithEvents swReject As Guna.UI2.WinForms.Guna2ToggleSwitch
    Friend WithEvents txtRequestNo As ctrTextBox
    Friend WithEvents CtrMyLabel9 As ctrMyLabel
    Friend WithEvents CtrMyLabel8 As ctrMyLabel
    Friend WithEvents CtrMyLabel11 As ctrMyLabel
    Friend WithEvents Label1 As Label
    Friend WithEvents cboCourtType As ctrComboBox
    Friend WithEvents cboCity As ctrComboBox
    Friend WithEvents CtrTextBox1 As ctrTextBox
    Friend WithEvents txtLinkedCase As ctrTextBox
    Friend WithEvents btnGetCase As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents pnlLocationCourt As Panel
    Friend WithEvents pnlDept As Panel
    Friend WithEvents UC_FTP_Folders1 As UC_FTP_Folders
    Friend WithEvents Panel3 As Panel
    Friend WithEvents GunaButton1 As Guna.UI.WinForms.GunaButton
    Friend WithEvents UC_ALert_View_Vertical1 As UC_ALert_View_Vertical
    Friend WithEvents Panel4 As Panel
    Friend WithEvents btnUnlink As Guna.UI.WinForms.GunaButton
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Label3 As Label
    Friend WithEvents lblContractNo As Label
    Friend WithEvents BunifuPages1 As Bunifu.UI.WinForms.BunifuPages
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents TabPage6 As TabPage

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Animation1 As Utilities.BunifuPages.BunifuAnimatorNS.Animation = New Utilities.BunifuPages.BunifuAnimatorNS.Animation()
        Dim StateProperties27 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties28 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties29 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties30 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties31 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties32 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties33 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties34 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties35 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties36 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties37 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties38 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties39 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties40 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties41 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties1 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties2 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties3 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties4 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties5 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Me.Panel2 = New Guna.UI2.WinForms.Guna2Panel()
        Me.pnlFooter = New System.Windows.Forms.Panel()
        Me.pnlBody = New Guna.UI2.WinForms.Guna2Panel()
        Me.BunifuPages1 = New Bunifu.UI.WinForms.BunifuPages()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.grpLocationInfo = New Guna.UI2.WinForms.Guna2GroupBox()
        Me.dtpWarningDate = New ctrDateTime()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.GunaButton1 = New Guna.UI.WinForms.GunaButton()
        Me.lblwarningDate = New ctrMyLabel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.pnlDept = New System.Windows.Forms.Panel()
        Me.cboDepartments = New ctrComboBox()
        Me.CtrMyLabel2 = New ctrMyLabel()
        Me.CtrMyLabel3 = New ctrMyLabel()
        Me.cboGovProc = New ctrComboBox()
        Me.pnlCreateDOC = New System.Windows.Forms.Panel()
        Me.btnOpenTemplate = New Guna.UI.WinForms.GunaButton()
        Me.ctrPartyName = New ctrUsersLookup()
        Me.pnlLocationCourt = New System.Windows.Forms.Panel()
        Me.cboCity = New ctrComboBox()
        Me.cboCourtType = New ctrComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboUserID = New ctrComboBox()
        Me.cboContractTypeSub = New ctrComboBox()
        Me.swReject = New Guna.UI2.WinForms.Guna2ToggleSwitch()
        Me.CtrMyLabel11 = New ctrMyLabel()
        Me.txtRequestNo = New ctrTextBox()
        Me.CtrMyLabel9 = New ctrMyLabel()
        Me.CtrMyLabel8 = New ctrMyLabel()
        Me.pnl_link_case = New Guna.UI2.WinForms.Guna2Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnUnlink = New Guna.UI.WinForms.GunaButton()
        Me.CtrScreenOpener1 = New ctrScreenOpener()
        Me.txtLinkedCase = New ctrTextBox()
        Me.pnl_btn_link_3 = New System.Windows.Forms.Panel()
        Me.GunaAdvenceButton3 = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.CtrMyLabel7 = New ctrMyLabel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtClocation = New ctrTextBox()
        Me.CtrMyLabel5 = New ctrMyLabel()
        Me.dtpNoneCaseDate = New Guna.UI.WinForms.GunaDateTimePicker()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtContractNote = New ctrTextBox()
        Me.CtrMyLabel6 = New ctrMyLabel()
        Me.CtrMyLabel1 = New ctrMyLabel()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.UC_FTP_Folders1 = New UC_FTP_Folders()
        Me.pnlHeader = New System.Windows.Forms.Panel()
        Me.UC_Fav1 = New UC_Fav()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblContractNo = New System.Windows.Forms.Label()
        Me.UC_ALert_View_Vertical1 = New UC_ALert_View_Vertical()
        Me.cboContractType = New ctrComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnGetCase = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btnUP_Folder = New Bunifu.Framework.UI.BunifuImageButton()
        Me.CtrOpenReport1 = New ctrOpenReport()
        Me.pnlSaveCase = New System.Windows.Forms.Panel()
        Me.btnSave = New Guna.UI.WinForms.GunaButton()
        Me.btn_C_File = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.btn_C_Party = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.btn_C_Home = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.CtrMyLabel4 = New ctrMyLabel()
        Me.CtrTextBox1 = New ctrTextBox()
        Me.CtrNoneCaseParties1 = New ctrNoneCaseParties()
        Me.Panel2.SuspendLayout
        Me.pnlBody.SuspendLayout
        Me.BunifuPages1.SuspendLayout
        Me.TabPage4.SuspendLayout
        Me.grpLocationInfo.SuspendLayout
        Me.Panel3.SuspendLayout
        Me.pnlDept.SuspendLayout
        Me.pnlCreateDOC.SuspendLayout
        Me.pnlLocationCourt.SuspendLayout
        Me.pnl_link_case.SuspendLayout
        Me.Panel4.SuspendLayout
        Me.pnl_btn_link_3.SuspendLayout
        Me.TableLayoutPanel2.SuspendLayout
        Me.TableLayoutPanel3.SuspendLayout
        Me.TabPage5.SuspendLayout
        Me.TabPage6.SuspendLayout
        Me.pnlHeader.SuspendLayout
        Me.TableLayoutPanel1.SuspendLayout
        Me.Panel1.SuspendLayout
        Me.Panel5.SuspendLayout
        CType(Me.btnUP_Folder,System.ComponentModel.ISupportInitialize).BeginInit
        Me.pnlSaveCase.SuspendLayout
        Me.SuspendLayout
        '
        '
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30,Byte),Integer), CType(CType(30,Byte),Integer), CType(CType(46,Byte),Integer))
        Me.Panel2.BorderRadius = 4
        Me.Panel2.BorderThickness = 1
        Me.Panel2.Controls.Add(Me.pnlFooter)
        Me.Panel2.Controls.Add(Me.pnlBody)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 42)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(3)
        Me.Panel2.ShadowDecoration.Parent = Me.Panel2
        Me.Panel2.Size = New System.Drawing.Size(1150, 583)
        Me.Panel2.TabIndex = 0
        '
        'pnlFooter
        '
        Me.pnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlFooter.Location = New System.Drawing.Point(3, 578)
        Me.pnlFooter.Name = "pnlFooter"
        Me.pnlFooter.Size = New System.Drawing.Size(1144, 2)
        Me.pnlFooter.TabIndex = 4
        '
        'pnlBody
        '
        Me.pnlBody.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlBody.Controls.Add(Me.BunifuPages1)
        Me.pnlBody.Controls.Add(Me.pnlHeader)
        Me.pnlBody.Controls.Add(Me.Panel5)
        Me.pnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody.FillColor = System.Drawing.Color.White
        Me.pnlBody.Location = New System.Drawing.Point(3, 3)
        Me.pnlBody.Name = "pnlBody"
        Me.pnlBody.ShadowDecoration.Parent = Me.pnlBody
        Me.pnlBody.Size = New System.Drawing.Size(1144, 577)
        Me.pnlBody.TabIndex = 3
        '
        'BunifuPages1
        '
        Me.BunifuPages1.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.BunifuPages1.AllowTransitions = true
        Me.BunifuPages1.Controls.Add(Me.TabPage4)
        Me.BunifuPages1.Controls.Add(Me.TabPage5)
        Me.BunifuPages1.Controls.Add(Me.TabPage6)
        Me.BunifuPages1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BunifuPages1.Location = New System.Drawing.Point(0, 72)
        Me.BunifuPages1.Multiline = true
        Me.BunifuPages1.Name = "BunifuPages1"
        Me.BunifuPages1.Page = Me.TabPage5
        Me.BunifuPages1.PageIndex = 1
        Me.BunifuPages1.PageName = "TabPage5"
        Me.BunifuPages1.PageTitle = "TabPage5"
        Me.BunifuPages1.SelectedIndex = 0
        Me.BunifuPages1.Size = New System.Drawing.Size(1084, 505)
        Me.BunifuPages1.TabIndex = 30
        Animation1.AnimateOnlyDifferences = false
        Animation1.LeafCoeff = 0!
        Animation1.MaxTime = 1!
        Animation1.MinTime = 0!
        Animation1.MosaicSize = 0
        Animation1.Padding = New System.Windows.Forms.Padding(0)
        Animation1.RotateCoeff = 0!
        Animation1.RotateLimit = 0!
        Animation1.TimeCoeff = 0!
        Animation1.TransparencyCoeff = 0!
        Me.BunifuPages1.Transition = Animation1
        Me.BunifuPages1.TransitionType = Utilities.BunifuPages.BunifuAnimatorNS.AnimationType.Custom
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.grpLocationInfo)
        Me.TabPage4.Location = New System.Drawing.Point(4, 4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(1076, 479)
        Me.TabPage4.TabIndex = 0
        Me.TabPage4.Text = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = true
        '
        'grpLocationInfo
        '
        Me.grpLocationInfo.BorderColor = System.Drawing.Color.DodgerBlue
        Me.grpLocationInfo.BorderRadius = 1
        Me.grpLocationInfo.Controls.Add(Me.dtpWarningDate)
        Me.grpLocationInfo.Controls.Add(Me.Panel3)
        Me.grpLocationInfo.Controls.Add(Me.lblwarningDate)
        Me.grpLocationInfo.Controls.Add(Me.Label8)
        Me.grpLocationInfo.Controls.Add(Me.pnlDept)
        Me.grpLocationInfo.Controls.Add(Me.pnlCreateDOC)
        Me.grpLocationInfo.Controls.Add(Me.ctrPartyName)
        Me.grpLocationInfo.Controls.Add(Me.pnlLocationCourt)
        Me.grpLocationInfo.Controls.Add(Me.cboUserID)
        Me.grpLocationInfo.Controls.Add(Me.cboContractTypeSub)
        Me.grpLocationInfo.Controls.Add(Me.swReject)
        Me.grpLocationInfo.Controls.Add(Me.CtrMyLabel11)
        Me.grpLocationInfo.Controls.Add(Me.txtRequestNo)
        Me.grpLocationInfo.Controls.Add(Me.CtrMyLabel9)
        Me.grpLocationInfo.Controls.Add(Me.CtrMyLabel8)
        Me.grpLocationInfo.Controls.Add(Me.pnl_link_case)
        Me.grpLocationInfo.Controls.Add(Me.CtrMyLabel7)
        Me.grpLocationInfo.Controls.Add(Me.TableLayoutPanel2)
        Me.grpLocationInfo.Controls.Add(Me.dtpNoneCaseDate)
        Me.grpLocationInfo.Controls.Add(Me.TableLayoutPanel3)
        Me.grpLocationInfo.Controls.Add(Me.CtrMyLabel1)
        Me.grpLocationInfo.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.grpLocationInfo.CustomBorderThickness = New System.Windows.Forms.Padding(0, 32, 0, 0)
        Me.grpLocationInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpLocationInfo.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.grpLocationInfo.ForeColor = System.Drawing.Color.White
        Me.grpLocationInfo.Location = New System.Drawing.Point(3, 3)
        Me.grpLocationInfo.Name = "grpLocationInfo"
        Me.grpLocationInfo.ShadowDecoration.Parent = Me.grpLocationInfo
        Me.grpLocationInfo.Size = New System.Drawing.Size(1070, 473)
        Me.grpLocationInfo.TabIndex = 24
        Me.grpLocationInfo.Text = "معلومات الإجراء"
        Me.grpLocationInfo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dtpWarningDate
        '
        Me.dtpWarningDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.dtpWarningDate.BackColor = System.Drawing.Color.White
        Me.dtpWarningDate.BorderColor = System.Drawing.Color.DodgerBlue
        Me.dtpWarningDate.BorderThickness = 1
        '
        '
        '
        Me.dtpWarningDate.CheckedState.Parent = Me.dtpWarningDate
        Me.dtpWarningDate.CustomFormat = "'----'"
        Me.dtpWarningDate.FillColor = System.Drawing.Color.White
        Me.dtpWarningDate.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.dtpWarningDate.ForeColor = System.Drawing.Color.Black
        Me.dtpWarningDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        '
        '
        '
        Me.dtpWarningDate.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.dtpWarningDate.HoverState.Parent = Me.dtpWarningDate
        Me.dtpWarningDate.KeepYellowIfReadOnly = false
        Me.dtpWarningDate.Location = New System.Drawing.Point(859, 130)
        Me.dtpWarningDate.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.dtpWarningDate.MinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.dtpWarningDate.Name = "dtpWarningDate"
        Me.dtpWarningDate.RelatedToScreenOperation = true
        Me.dtpWarningDate.Required = false
        Me.dtpWarningDate.ShadowDecoration.Parent = Me.dtpWarningDate
        Me.dtpWarningDate.ShowCheckBox = true
        Me.dtpWarningDate.Size = New System.Drawing.Size(130, 22)
        Me.dtpWarningDate.TabIndex = 77
        Me.dtpWarningDate.value = New Date(2011, 10, 7, 0, 0, 0, 0)
        Me.dtpWarningDate.value = New Date(2011, 10, 7, 0, 0, 0, 0)
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.GunaButton1)
        Me.Panel3.Location = New System.Drawing.Point(547, 54)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(26, 25)
        Me.Panel3.TabIndex = 76
        '
        'GunaButton1
        '
        Me.GunaButton1.AnimationHoverSpeed = 0.07!
        Me.GunaButton1.AnimationSpeed = 0.03!
        Me.GunaButton1.BackColor = System.Drawing.Color.Transparent
        Me.GunaButton1.BaseColor = System.Drawing.Color.White
        Me.GunaButton1.BorderColor = System.Drawing.Color.OliveDrab
        Me.GunaButton1.BorderSize = 1
        Me.GunaButton1.DialogResult = System.Windows.Forms.DialogResult.None
        Me.GunaButton1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaButton1.FocusedColor = System.Drawing.Color.Empty
        Me.GunaButton1.Font = New System.Drawing.Font("Tahoma", 10!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GunaButton1.ForeColor = System.Drawing.Color.LightSeaGreen
        Me.GunaButton1.ImageAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.GunaButton1.ImageSize = New System.Drawing.Size(20, 20)
        Me.GunaButton1.Location = New System.Drawing.Point(0, 0)
        Me.GunaButton1.Name = "GunaButton1"
        Me.GunaButton1.OnHoverBaseColor = System.Drawing.Color.Navy
        Me.GunaButton1.OnHoverBorderColor = System.Drawing.Color.Black
        Me.GunaButton1.OnHoverForeColor = System.Drawing.Color.White
        Me.GunaButton1.OnHoverImage = Nothing
        Me.GunaButton1.OnPressedColor = System.Drawing.Color.Black
        Me.GunaButton1.Radius = 2
        Me.GunaButton1.Size = New System.Drawing.Size(26, 25)
        Me.GunaButton1.TabIndex = 72
        Me.GunaButton1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TTip.SetToolTip(Me.GunaButton1, "Open Template")
        '
        'lblwarningDate
        '
        Me.lblwarningDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.lblwarningDate.BackColor = System.Drawing.Color.White
        Me.lblwarningDate.Location = New System.Drawing.Point(991, 132)
        Me.lblwarningDate.Margin = New System.Windows.Forms.Padding(1)
        Me.lblwarningDate.Name = "lblwarningDate"
        Me.lblwarningDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblwarningDate.Size = New System.Drawing.Size(76, 20)
        Me.lblwarningDate.strSetLabelName = Nothing
        Me.lblwarningDate.strSetLabelText = "تاريخ التبليغ:"
        Me.lblwarningDate.TabIndex = 19
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = true
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Bold)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(431, 451)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(46, 13)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "الموكل:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label8.Visible = false
        '
        'pnlDept
        '
        Me.pnlDept.Controls.Add(Me.cboDepartments)
        Me.pnlDept.Controls.Add(Me.CtrMyLabel2)
        Me.pnlDept.Controls.Add(Me.CtrMyLabel3)
        Me.pnlDept.Controls.Add(Me.cboGovProc)
        Me.pnlDept.Location = New System.Drawing.Point(6, 162)
        Me.pnlDept.Name = "pnlDept"
        Me.pnlDept.Size = New System.Drawing.Size(543, 41)
        Me.pnlDept.TabIndex = 75
        '
        'cboDepartments
        '
        Me.cboDepartments.DataSource = Nothing
        Me.cboDepartments.DisplayMember = Nothing
        Me.cboDepartments.dtmNewspaperReportDateFrom = Nothing
        Me.cboDepartments.dtmNewsPaperReportDateTo = Nothing
        Me.cboDepartments.EnableSearch = false
        Me.cboDepartments.Font = New System.Drawing.Font("Tahoma", 7!)
        Me.cboDepartments.intAccountType = Nothing
        Me.cboDepartments.intAssessmentCategoryId = Nothing
        Me.cboDepartments.intCaseID = Nothing
        Me.cboDepartments.intCourtId = Nothing
        Me.cboDepartments.intCourtJudgmentType = Nothing
        Me.cboDepartments.intCourtLocation = -1
        Me.cboDepartments.intCourtType = Nothing
        Me.cboDepartments.intCourtTypeCode = Nothing
        Me.cboDepartments.intDepartmentCode = Nothing
        Me.cboDepartments.intDocumentTypeCode = Nothing
        Me.cboDepartments.intEventStatusCode = 0
        Me.cboDepartments.IntExcePartyTypCode = -1
        Me.cboDepartments.intIsWork = Nothing
        Me.cboDepartments.intNewsPaperReportClosed = Nothing
        Me.cboDepartments.intNpDocumentCategoryCode = Nothing
        Me.cboDepartments.intParaFirst = Nothing
        Me.cboDepartments.IntPartyCode = -1
        Me.cboDepartments.IntPartyTypCode = -1
        Me.cboDepartments.intPetitionTemplete = Nothing
        Me.cboDepartments.intPropertyTypeCode = Nothing
        Me.cboDepartments.intRegBook = 0
        Me.cboDepartments.KeepYellowIfReadOnly = false
        Me.cboDepartments.Location = New System.Drawing.Point(279, 3)
        Me.cboDepartments.LookupType = ctrComboBox.LookupEnum.Departments
        Me.cboDepartments.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboDepartments.Name = "cboDepartments"
        Me.cboDepartments.Required = false
        Me.cboDepartments.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboDepartments.SelectedText = ""
        Me.cboDepartments.SelectedValue = Nothing
        Me.cboDepartments.Size = New System.Drawing.Size(203, 29)
        Me.cboDepartments.TabIndex = 21
        Me.cboDepartments.ValueMember = Nothing
        '
        'CtrMyLabel2
        '
        Me.CtrMyLabel2.BackColor = System.Drawing.Color.White
        Me.CtrMyLabel2.Location = New System.Drawing.Point(485, 11)
        Me.CtrMyLabel2.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel2.Name = "CtrMyLabel2"
        Me.CtrMyLabel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CtrMyLabel2.Size = New System.Drawing.Size(46, 17)
        Me.CtrMyLabel2.strSetLabelName = ""
        Me.CtrMyLabel2.strSetLabelText = "الدائرة:"
        Me.CtrMyLabel2.TabIndex = 18
        '
        'CtrMyLabel3
        '
        Me.CtrMyLabel3.BackColor = System.Drawing.Color.White
        Me.CtrMyLabel3.Location = New System.Drawing.Point(232, 11)
        Me.CtrMyLabel3.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel3.Name = "CtrMyLabel3"
        Me.CtrMyLabel3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CtrMyLabel3.Size = New System.Drawing.Size(48, 17)
        Me.CtrMyLabel3.strSetLabelName = Nothing
        Me.CtrMyLabel3.strSetLabelText = "الإجراء"
        Me.CtrMyLabel3.TabIndex = 19
        '
        'cboGovProc
        '
        Me.cboGovProc.DataSource = Nothing
        Me.cboGovProc.DisplayMember = Nothing
        Me.cboGovProc.dtmNewspaperReportDateFrom = Nothing
        Me.cboGovProc.dtmNewsPaperReportDateTo = Nothing
        Me.cboGovProc.EnableSearch = false
        Me.cboGovProc.Font = New System.Drawing.Font("Tahoma", 7!)
        Me.cboGovProc.intAccountType = Nothing
        Me.cboGovProc.intAssessmentCategoryId = Nothing
        Me.cboGovProc.intCaseID = Nothing
        Me.cboGovProc.intCourtId = Nothing
        Me.cboGovProc.intCourtJudgmentType = Nothing
        Me.cboGovProc.intCourtLocation = -1
        Me.cboGovProc.intCourtType = Nothing
        Me.cboGovProc.intCourtTypeCode = Nothing
        Me.cboGovProc.intDepartmentCode = Nothing
        Me.cboGovProc.intDocumentTypeCode = Nothing
        Me.cboGovProc.intEventStatusCode = 0
        Me.cboGovProc.IntExcePartyTypCode = -1
        Me.cboGovProc.intIsWork = Nothing
        Me.cboGovProc.intNewsPaperReportClosed = Nothing
        Me.cboGovProc.intNpDocumentCategoryCode = Nothing
        Me.cboGovProc.intParaFirst = Nothing
        Me.cboGovProc.IntPartyCode = -1
        Me.cboGovProc.IntPartyTypCode = -1
        Me.cboGovProc.intPetitionTemplete = Nothing
        Me.cboGovProc.intPropertyTypeCode = Nothing
        Me.cboGovProc.intRegBook = 0
        Me.cboGovProc.KeepYellowIfReadOnly = false
        Me.cboGovProc.Location = New System.Drawing.Point(2, 4)
        Me.cboGovProc.LookupType = ctrComboBox.LookupEnum.GovProc
        Me.cboGovProc.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboGovProc.Name = "cboGovProc"
        Me.cboGovProc.Required = true
        Me.cboGovProc.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboGovProc.SelectedText = ""
        Me.cboGovProc.SelectedValue = Nothing
        Me.cboGovProc.Size = New System.Drawing.Size(229, 33)
        Me.cboGovProc.TabIndex = 22
        Me.cboGovProc.ValueMember = Nothing
        '
        'pnlCreateDOC
        '
        Me.pnlCreateDOC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.pnlCreateDOC.BackColor = System.Drawing.Color.White
        Me.pnlCreateDOC.Controls.Add(Me.btnOpenTemplate)
        Me.pnlCreateDOC.Location = New System.Drawing.Point(584, 54)
        Me.pnlCreateDOC.Name = "pnlCreateDOC"
        Me.pnlCreateDOC.Size = New System.Drawing.Size(58, 25)
        Me.pnlCreateDOC.TabIndex = 69
        '
        'btnOpenTemplate
        '
        Me.btnOpenTemplate.AnimationHoverSpeed = 0.07!
        Me.btnOpenTemplate.AnimationSpeed = 0.03!
        Me.btnOpenTemplate.BackColor = System.Drawing.Color.Transparent
        Me.btnOpenTemplate.BaseColor = System.Drawing.Color.White
        Me.btnOpenTemplate.BorderColor = System.Drawing.Color.OliveDrab
        Me.btnOpenTemplate.BorderSize = 1
        Me.btnOpenTemplate.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnOpenTemplate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnOpenTemplate.FocusedColor = System.Drawing.Color.Empty
        Me.btnOpenTemplate.Font = New System.Drawing.Font("Tahoma", 10!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnOpenTemplate.ForeColor = System.Drawing.Color.LightSeaGreen
        Me.btnOpenTemplate.Image = Nothing
        Me.btnOpenTemplate.ImageSize = New System.Drawing.Size(20, 20)
        Me.btnOpenTemplate.Location = New System.Drawing.Point(0, 0)
        Me.btnOpenTemplate.Name = "btnOpenTemplate"
        Me.btnOpenTemplate.OnHoverBaseColor = System.Drawing.Color.Navy
        Me.btnOpenTemplate.OnHoverBorderColor = System.Drawing.Color.Black
        Me.btnOpenTemplate.OnHoverForeColor = System.Drawing.Color.White
        Me.btnOpenTemplate.OnHoverImage = Nothing
        Me.btnOpenTemplate.OnPressedColor = System.Drawing.Color.Black
        Me.btnOpenTemplate.Radius = 2
        Me.btnOpenTemplate.Size = New System.Drawing.Size(58, 25)
        Me.btnOpenTemplate.TabIndex = 72
        Me.btnOpenTemplate.Text = "إنشاء"
        Me.btnOpenTemplate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ctrPartyName
        '
        Me.ctrPartyName.AllowSearch = false
        Me.ctrPartyName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.ctrPartyName.BackColor = System.Drawing.SystemColors.Control
        Me.ctrPartyName.blnAddMode = false
        Me.ctrPartyName.blnAddressRequired = false
        Me.ctrPartyName.blnClickSearchInParticipantForm = false
        Me.ctrPartyName.blnNationalNoRequired = false
        Me.ctrPartyName.blnOpenManageUsersFormAsAdmin = false
        Me.ctrPartyName.blnOpenManageUsersWithAddEdit = true
        Me.ctrPartyName.blnRemoveOrganizationTabFromfrmParticipant = false
        Me.ctrPartyName.blnReplaceParticipantMode = false
        Me.ctrPartyName.dtmBirthDate = Nothing
        Me.ctrPartyName.dtmLastUpdateDate = Nothing
        Me.ctrPartyName.FullNameFieldIsRequired = true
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
        Me.ctrPartyName.intParticipantType = Nothing
        Me.ctrPartyName.intPrimaryParticipantId = Nothing
        Me.ctrPartyName.intRelatedCategory = Nothing
        Me.ctrPartyName.intRelatedCode = Nothing
        Me.ctrPartyName.intReplaceNationCode = Nothing
        Me.ctrPartyName.KeepYellowIfReadOnly = false
        Me.ctrPartyName.Location = New System.Drawing.Point(21, 431)
        Me.ctrPartyName.Lookup = ctrUsersLookup.LookupEnum.Participant
        Me.ctrPartyName.lstCustomPartyData = Nothing
        Me.ctrPartyName.lstCustomPaticipantData = Nothing
        Me.ctrPartyName.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ctrPartyName.Name = "ctrPartyName"
        Me.ctrPartyName.objCustomPaticipantData = Nothing
        Me.ctrPartyName.Required = false
        Me.ctrPartyName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ctrPartyName.ScreenParticipantType = Common.Globals.ParticipantType.Party
        Me.ctrPartyName.ShowRelatedParty = false
        Me.ctrPartyName.Size = New System.Drawing.Size(388, 33)
        Me.ctrPartyName.strAddress = Nothing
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
        Me.ctrPartyName.TabIndex = 1
        Me.ctrPartyName.Visible = false
        '
        'pnlLocationCourt
        '
        Me.pnlLocationCourt.Controls.Add(Me.cboCity)
        Me.pnlLocationCourt.Controls.Add(Me.cboCourtType)
        Me.pnlLocationCourt.Controls.Add(Me.Label1)
        Me.pnlLocationCourt.Location = New System.Drawing.Point(8, 113)
        Me.pnlLocationCourt.Name = "pnlLocationCourt"
        Me.pnlLocationCourt.Size = New System.Drawing.Size(541, 41)
        Me.pnlLocationCourt.TabIndex = 75
        '
        'cboCity
        '
        Me.cboCity.DataSource = Nothing
        Me.cboCity.DisplayMember = Nothing
        Me.cboCity.dtmNewspaperReportDateFrom = Nothing
        Me.cboCity.dtmNewsPaperReportDateTo = Nothing
        Me.cboCity.EnableSearch = false
        Me.cboCity.Font = New System.Drawing.Font("Tahoma", 7!)
        Me.cboCity.intAccountType = Nothing
        Me.cboCity.intAssessmentCategoryId = Nothing
        Me.cboCity.intCaseID = Nothing
        Me.cboCity.intCourtId = Nothing
        Me.cboCity.intCourtJudgmentType = Nothing
        Me.cboCity.intCourtLocation = -1
        Me.cboCity.intCourtType = Nothing
        Me.cboCity.intCourtTypeCode = Nothing
        Me.cboCity.intDepartmentCode = Nothing
        Me.cboCity.intDocumentTypeCode = Nothing
        Me.cboCity.intEventStatusCode = 0
        Me.cboCity.IntExcePartyTypCode = -1
        Me.cboCity.intIsWork = Nothing
        Me.cboCity.intNewsPaperReportClosed = Nothing
        Me.cboCity.intNpDocumentCategoryCode = Nothing
        Me.cboCity.intParaFirst = Nothing
        Me.cboCity.IntPartyCode = -1
        Me.cboCity.IntPartyTypCode = -1
        Me.cboCity.intPetitionTemplete = Nothing
        Me.cboCity.intPropertyTypeCode = Nothing
        Me.cboCity.intRegBook = 0
        Me.cboCity.KeepYellowIfReadOnly = false
        Me.cboCity.Location = New System.Drawing.Point(234, 4)
        Me.cboCity.LookupType = ctrComboBox.LookupEnum.FTLocations
        Me.cboCity.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboCity.Name = "cboCity"
        Me.cboCity.Required = true
        Me.cboCity.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboCity.SelectedText = ""
        Me.cboCity.SelectedValue = Nothing
        Me.cboCity.Size = New System.Drawing.Size(242, 33)
        Me.cboCity.TabIndex = 74
        Me.cboCity.ValueMember = Nothing
        '
        'cboCourtType
        '
        Me.cboCourtType.DataSource = Nothing
        Me.cboCourtType.DisplayMember = Nothing
        Me.cboCourtType.dtmNewspaperReportDateFrom = Nothing
        Me.cboCourtType.dtmNewsPaperReportDateTo = Nothing
        Me.cboCourtType.EnableSearch = false
        Me.cboCourtType.Font = New System.Drawing.Font("Tahoma", 7!)
        Me.cboCourtType.intAccountType = Nothing
        Me.cboCourtType.intAssessmentCategoryId = Nothing
        Me.cboCourtType.intCaseID = Nothing
        Me.cboCourtType.intCourtId = Nothing
        Me.cboCourtType.intCourtJudgmentType = Nothing
        Me.cboCourtType.intCourtLocation = -1
        Me.cboCourtType.intCourtType = Nothing
        Me.cboCourtType.intCourtTypeCode = Nothing
        Me.cboCourtType.intDepartmentCode = Nothing
        Me.cboCourtType.intDocumentTypeCode = Nothing
        Me.cboCourtType.intEventStatusCode = 0
        Me.cboCourtType.IntExcePartyTypCode = -1
        Me.cboCourtType.intIsWork = Nothing
        Me.cboCourtType.intNewsPaperReportClosed = Nothing
        Me.cboCourtType.intNpDocumentCategoryCode = Nothing
        Me.cboCourtType.intParaFirst = Nothing
        Me.cboCourtType.IntPartyCode = -1
        Me.cboCourtType.IntPartyTypCode = -1
        Me.cboCourtType.intPetitionTemplete = Nothing
        Me.cboCourtType.intPropertyTypeCode = Nothing
        Me.cboCourtType.intRegBook = 0
        Me.cboCourtType.KeepYellowIfReadOnly = false
        Me.cboCourtType.Location = New System.Drawing.Point(3, 4)
        Me.cboCourtType.LookupType = ctrComboBox.LookupEnum.CourtsType
        Me.cboCourtType.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboCourtType.Name = "cboCourtType"
        Me.cboCourtType.Required = true
        Me.cboCourtType.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboCourtType.SelectedText = ""
        Me.cboCourtType.SelectedValue = Nothing
        Me.cboCourtType.Size = New System.Drawing.Size(231, 33)
        Me.cboCourtType.TabIndex = 73
        Me.cboCourtType.ValueMember = Nothing
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(481, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 14)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "المحكمة"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboUserID
        '
        Me.cboUserID.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.cboUserID.DataSource = Nothing
        Me.cboUserID.DisplayMember = Nothing
        Me.cboUserID.dtmNewspaperReportDateFrom = Nothing
        Me.cboUserID.dtmNewsPaperReportDateTo = Nothing
        Me.cboUserID.EnableSearch = false
        Me.cboUserID.Font = New System.Drawing.Font("Tahoma", 7!)
        Me.cboUserID.intAccountType = Nothing
        Me.cboUserID.intAssessmentCategoryId = Nothing
        Me.cboUserID.intCaseID = Nothing
        Me.cboUserID.intCourtId = Nothing
        Me.cboUserID.intCourtJudgmentType = Nothing
        Me.cboUserID.intCourtLocation = -1
        Me.cboUserID.intCourtType = Nothing
        Me.cboUserID.intCourtTypeCode = Nothing
        Me.cboUserID.intDepartmentCode = Nothing
        Me.cboUserID.intDocumentTypeCode = Nothing
        Me.cboUserID.intEventStatusCode = 0
        Me.cboUserID.IntExcePartyTypCode = -1
        Me.cboUserID.intIsWork = Nothing
        Me.cboUserID.intNewsPaperReportClosed = Nothing
        Me.cboUserID.intNpDocumentCategoryCode = Nothing
        Me.cboUserID.intParaFirst = Nothing
        Me.cboUserID.IntPartyCode = -1
        Me.cboUserID.IntPartyTypCode = -1
        Me.cboUserID.intPetitionTemplete = Nothing
        Me.cboUserID.intPropertyTypeCode = Nothing
        Me.cboUserID.intRegBook = 0
        Me.cboUserID.KeepYellowIfReadOnly = false
        Me.cboUserID.Location = New System.Drawing.Point(581, 91)
        Me.cboUserID.LookupType = ctrComboBox.LookupEnum.Users
        Me.cboUserID.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboUserID.Name = "cboUserID"
        Me.cboUserID.Required = true
        Me.cboUserID.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboUserID.SelectedText = ""
        Me.cboUserID.SelectedValue = Nothing
        Me.cboUserID.Size = New System.Drawing.Size(217, 33)
        Me.cboUserID.TabIndex = 12
        Me.cboUserID.ValueMember = Nothing
        '
        'cboContractTypeSub
        '
        Me.cboContractTypeSub.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.cboContractTypeSub.DataSource = Nothing
        Me.cboContractTypeSub.DisplayMember = Nothing
        Me.cboContractTypeSub.dtmNewspaperReportDateFrom = Nothing
        Me.cboContractTypeSub.dtmNewsPaperReportDateTo = Nothing
        Me.cboContractTypeSub.EnableSearch = false
        Me.cboContractTypeSub.Font = New System.Drawing.Font("Tahoma", 7!)
        Me.cboContractTypeSub.intAccountType = Nothing
        Me.cboContractTypeSub.intAssessmentCategoryId = Nothing
        Me.cboContractTypeSub.intCaseID = Nothing
        Me.cboContractTypeSub.intCourtId = Nothing
        Me.cboContractTypeSub.intCourtJudgmentType = Nothing
        Me.cboContractTypeSub.intCourtLocation = -1
        Me.cboContractTypeSub.intCourtType = Nothing
        Me.cboContractTypeSub.intCourtTypeCode = Nothing
        Me.cboContractTypeSub.intDepartmentCode = Nothing
        Me.cboContractTypeSub.intDocumentTypeCode = Nothing
        Me.cboContractTypeSub.intEventStatusCode = 0
        Me.cboContractTypeSub.IntExcePartyTypCode = -1
        Me.cboContractTypeSub.intIsWork = Nothing
        Me.cboContractTypeSub.intNewsPaperReportClosed = Nothing
        Me.cboContractTypeSub.intNpDocumentCategoryCode = Nothing
        Me.cboContractTypeSub.intParaFirst = Nothing
        Me.cboContractTypeSub.IntPartyCode = -1
        Me.cboContractTypeSub.IntPartyTypCode = -1
        Me.cboContractTypeSub.intPetitionTemplete = Nothing
        Me.cboContractTypeSub.intPropertyTypeCode = Nothing
        Me.cboContractTypeSub.intRegBook = 0
        Me.cboContractTypeSub.KeepYellowIfReadOnly = false
        Me.cboContractTypeSub.Location = New System.Drawing.Point(647, 51)
        Me.cboContractTypeSub.LookupType = ctrComboBox.LookupEnum.ContractTypeSub
        Me.cboContractTypeSub.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboContractTypeSub.Name = "cboContractTypeSub"
        Me.cboContractTypeSub.Required = true
        Me.cboContractTypeSub.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboContractTypeSub.SelectedText = ""
        Me.cboContractTypeSub.SelectedValue = Nothing
        Me.cboContractTypeSub.Size = New System.Drawing.Size(346, 31)
        Me.cboContractTypeSub.TabIndex = 71
        Me.cboContractTypeSub.ValueMember = Nothing
        '
        'swReject
        '
        Me.swReject.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.swReject.CheckedState.BorderColor = System.Drawing.Color.Red
        Me.swReject.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.swReject.CheckedState.InnerBorderColor = System.Drawing.Color.White
        Me.swReject.CheckedState.InnerColor = System.Drawing.Color.White
        Me.swReject.CheckedState.Parent = Me.swReject
        Me.swReject.Location = New System.Drawing.Point(164, 213)
        Me.swReject.Name = "swReject"
        Me.swReject.ShadowDecoration.Parent = Me.swReject
        Me.swReject.Size = New System.Drawing.Size(35, 20)
        Me.swReject.TabIndex = 72
        '
        '
        '
        Me.swReject.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125,Byte),Integer), CType(CType(137,Byte),Integer), CType(CType(149,Byte),Integer))
        Me.swReject.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125,Byte),Integer), CType(CType(137,Byte),Integer), CType(CType(149,Byte),Integer))
        Me.swReject.UncheckedState.InnerBorderColor = System.Drawing.Color.White
        Me.swReject.UncheckedState.InnerColor = System.Drawing.Color.White
        Me.swReject.UncheckedState.Parent = Me.swReject
        '
        'CtrMyLabel11
        '
        Me.CtrMyLabel11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.CtrMyLabel11.BackColor = System.Drawing.Color.White
        Me.CtrMyLabel11.Location = New System.Drawing.Point(995, 53)
        Me.CtrMyLabel11.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel11.Name = "CtrMyLabel11"
        Me.CtrMyLabel11.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CtrMyLabel11.Size = New System.Drawing.Size(47, 28)
        Me.CtrMyLabel11.strSetLabelName = Nothing
        Me.CtrMyLabel11.strSetLabelText = "العمل"
        Me.CtrMyLabel11.TabIndex = 19
        '
        'txtRequestNo
        '
        Me.txtRequestNo.AcceptsReturn = false
        Me.txtRequestNo.AcceptsTab = false
        Me.txtRequestNo.AnimationSpeed = 200
        Me.txtRequestNo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtRequestNo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtRequestNo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtRequestNo.blnApplyLanguageOnFocus = true
        Me.txtRequestNo.blnInputParmeter = false
        Me.txtRequestNo.blnSkipEnter = false
        Me.txtRequestNo.blnUseArabicLanguage = true
        Me.txtRequestNo.BorderColorActive = System.Drawing.Color.OrangeRed
        Me.txtRequestNo.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161,Byte),Integer), CType(CType(161,Byte),Integer), CType(CType(161,Byte),Integer))
        Me.txtRequestNo.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105,Byte),Integer), CType(CType(181,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.txtRequestNo.BorderColorIdle = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.txtRequestNo.BorderRadius = 1
        Me.txtRequestNo.BorderThickness = 1
        Me.txtRequestNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtRequestNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRequestNo.dblRangeEnd = Nothing
        Me.txtRequestNo.dblRangeStart = Nothing
        Me.txtRequestNo.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtRequestNo.DefaultText = ""
        Me.txtRequestNo.enmValidationPattern = ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtRequestNo.FillColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.txtRequestNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.txtRequestNo.HideSelection = true
        Me.txtRequestNo.IconLeft = Nothing
        Me.txtRequestNo.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRequestNo.IconPadding = 10
        Me.txtRequestNo.IconRight = Nothing
        Me.txtRequestNo.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRequestNo.Lines = New String(-1) {}
        Me.txtRequestNo.Location = New System.Drawing.Point(266, 205)
        Me.txtRequestNo.MaxLength = 32767
        Me.txtRequestNo.MinimumSize = New System.Drawing.Size(100, 30)
        Me.txtRequestNo.Modified = false
        Me.txtRequestNo.Multiline = false
        Me.txtRequestNo.Name = "txtRequestNo"
        StateProperties27.BorderColor = System.Drawing.Color.OrangeRed
        StateProperties27.FillColor = System.Drawing.Color.Empty
        StateProperties27.ForeColor = System.Drawing.Color.Empty
        StateProperties27.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtRequestNo.OnActiveState = StateProperties27
        StateProperties28.BorderColor = System.Drawing.Color.Empty
        StateProperties28.FillColor = System.Drawing.Color.White
        StateProperties28.ForeColor = System.Drawing.Color.Empty
        StateProperties28.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtRequestNo.OnDisabledState = StateProperties28
        StateProperties29.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105,Byte),Integer), CType(CType(181,Byte),Integer), CType(CType(255,Byte),Integer))
        StateProperties29.FillColor = System.Drawing.Color.Empty
        StateProperties29.ForeColor = System.Drawing.Color.Empty
        StateProperties29.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtRequestNo.OnHoverState = StateProperties29
        StateProperties30.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(0,Byte),Integer))
        StateProperties30.FillColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        StateProperties30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        StateProperties30.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtRequestNo.OnIdleState = StateProperties30
        Me.txtRequestNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtRequestNo.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.txtRequestNo.PlaceholderText = "رقم الطلب"
        Me.txtRequestNo.ReadOnly = false
        Me.txtRequestNo.Required = false
        Me.txtRequestNo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtRequestNo.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtRequestNo.SelectedText = ""
        Me.txtRequestNo.SelectionLength = 0
        Me.txtRequestNo.SelectionStart = 0
        Me.txtRequestNo.ShortcutsEnabled = true
        Me.txtRequestNo.Size = New System.Drawing.Size(176, 30)
        Me.txtRequestNo.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtRequestNo.TabIndex = 0
        Me.txtRequestNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtRequestNo.TextMarginBottom = 0
        Me.txtRequestNo.TextMarginLeft = 5
        Me.txtRequestNo.TextMarginTop = 0
        Me.txtRequestNo.TextPlaceholder = "رقم الطلب"
        Me.txtRequestNo.UseSystemPasswordChar = false
        Me.txtRequestNo.WordWrap = true
        '
        'CtrMyLabel9
        '
        Me.CtrMyLabel9.BackColor = System.Drawing.Color.White
        Me.CtrMyLabel9.Location = New System.Drawing.Point(203, 207)
        Me.CtrMyLabel9.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel9.Name = "CtrMyLabel9"
        Me.CtrMyLabel9.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CtrMyLabel9.Size = New System.Drawing.Size(52, 28)
        Me.CtrMyLabel9.strSetLabelName = Nothing
        Me.CtrMyLabel9.strSetLabelText = "رفضت:"
        Me.CtrMyLabel9.TabIndex = 19
        '
        'CtrMyLabel8
        '
        Me.CtrMyLabel8.BackColor = System.Drawing.Color.White
        Me.CtrMyLabel8.Location = New System.Drawing.Point(445, 208)
        Me.CtrMyLabel8.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel8.Name = "CtrMyLabel8"
        Me.CtrMyLabel8.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CtrMyLabel8.Size = New System.Drawing.Size(110, 26)
        Me.CtrMyLabel8.strSetLabelName = Nothing
        Me.CtrMyLabel8.strSetLabelText = "رقم الطلب: إن وجد"
        Me.CtrMyLabel8.TabIndex = 19
        '
        'pnl_link_case
        '
        Me.pnl_link_case.Controls.Add(Me.Panel4)
        Me.pnl_link_case.Controls.Add(Me.CtrScreenOpener1)
        Me.pnl_link_case.Controls.Add(Me.txtLinkedCase)
        Me.pnl_link_case.Controls.Add(Me.pnl_btn_link_3)
        Me.pnl_link_case.Location = New System.Drawing.Point(11, 46)
        Me.pnl_link_case.Name = "pnl_link_case"
        Me.pnl_link_case.ShadowDecoration.Parent = Me.pnl_link_case
        Me.pnl_link_case.Size = New System.Drawing.Size(466, 46)
        Me.pnl_link_case.TabIndex = 68
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.btnUnlink)
        Me.Panel4.Location = New System.Drawing.Point(38, 9)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(68, 26)
        Me.Panel4.TabIndex = 77
        '
        'btnUnlink
        '
        Me.btnUnlink.AnimationHoverSpeed = 0.07!
        Me.btnUnlink.AnimationSpeed = 0.03!
        Me.btnUnlink.BackColor = System.Drawing.Color.Transparent
        Me.btnUnlink.BaseColor = System.Drawing.Color.White
        Me.btnUnlink.BorderColor = System.Drawing.Color.OliveDrab
        Me.btnUnlink.BorderSize = 1
        Me.btnUnlink.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnUnlink.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnUnlink.FocusedColor = System.Drawing.Color.Empty
        Me.btnUnlink.Font = New System.Drawing.Font("Tahoma", 10!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnUnlink.ForeColor = System.Drawing.Color.LightSeaGreen
        Me.btnUnlink.Image = Nothing
        Me.btnUnlink.ImageSize = New System.Drawing.Size(20, 20)
        Me.btnUnlink.Location = New System.Drawing.Point(0, 0)
        Me.btnUnlink.Name = "btnUnlink"
        Me.btnUnlink.OnHoverBaseColor = System.Drawing.Color.Navy
        Me.btnUnlink.OnHoverBorderColor = System.Drawing.Color.Black
        Me.btnUnlink.OnHoverForeColor = System.Drawing.Color.White
        Me.btnUnlink.OnHoverImage = Nothing
        Me.btnUnlink.OnPressedColor = System.Drawing.Color.Black
        Me.btnUnlink.Radius = 2
        Me.btnUnlink.Size = New System.Drawing.Size(68, 26)
        Me.btnUnlink.TabIndex = 72
        Me.btnUnlink.Text = "فك الربط"
        Me.btnUnlink.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CtrScreenOpener1
        '
        Me.CtrScreenOpener1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.CtrScreenOpener1.BackColor = System.Drawing.Color.White
        Me.CtrScreenOpener1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.CtrScreenOpener1.intCaseID = Nothing
        Me.CtrScreenOpener1.intCourtType = Nothing
        Me.CtrScreenOpener1.intLocation = Nothing
        Me.CtrScreenOpener1.intPartyCode = Nothing
        Me.CtrScreenOpener1.intRegBook = Nothing
        Me.CtrScreenOpener1.intRelatedCategory = Nothing
        Me.CtrScreenOpener1.intRelatedCode = Nothing
        Me.CtrScreenOpener1.Location = New System.Drawing.Point(109, 8)
        Me.CtrScreenOpener1.lstBaseData = Nothing
        Me.CtrScreenOpener1.lstBaseDataThree = Nothing
        Me.CtrScreenOpener1.lstBaseDataTwo = Nothing
        Me.CtrScreenOpener1.Margin = New System.Windows.Forms.Padding(0)
        Me.CtrScreenOpener1.MyObjData = Nothing
        Me.CtrScreenOpener1.Name = "CtrScreenOpener1"
        Me.CtrScreenOpener1.ScreenLookupType = ctrScreenOpener.LookupEnum.NONE
        Me.CtrScreenOpener1.ScreenParticipantType = Common.Globals.ParticipantType.Party
        Me.CtrScreenOpener1.ShowRelatedParty = false
        Me.CtrScreenOpener1.Size = New System.Drawing.Size(47, 33)
        Me.CtrScreenOpener1.strButtonText = Nothing
        Me.CtrScreenOpener1.TabIndex = 7
        '
        'txtLinkedCase
        '
        Me.txtLinkedCase.AcceptsReturn = false
        Me.txtLinkedCase.AcceptsTab = false
        Me.txtLinkedCase.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtLinkedCase.AnimationSpeed = 200
        Me.txtLinkedCase.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtLinkedCase.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtLinkedCase.BackColor = System.Drawing.Color.White
        Me.txtLinkedCase.blnApplyLanguageOnFocus = true
        Me.txtLinkedCase.blnInputParmeter = false
        Me.txtLinkedCase.blnSkipEnter = false
        Me.txtLinkedCase.blnUseArabicLanguage = true
        Me.txtLinkedCase.BorderColorActive = System.Drawing.Color.DodgerBlue
        Me.txtLinkedCase.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161,Byte),Integer), CType(CType(161,Byte),Integer), CType(CType(161,Byte),Integer))
        Me.txtLinkedCase.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105,Byte),Integer), CType(CType(181,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.txtLinkedCase.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtLinkedCase.BorderRadius = 1
        Me.txtLinkedCase.BorderThickness = 1
        Me.txtLinkedCase.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtLinkedCase.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLinkedCase.dblRangeEnd = Nothing
        Me.txtLinkedCase.dblRangeStart = Nothing
        Me.txtLinkedCase.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtLinkedCase.DefaultText = ""
        Me.txtLinkedCase.enmValidationPattern = ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtLinkedCase.FillColor = System.Drawing.Color.White
        Me.txtLinkedCase.ForeColor = System.Drawing.Color.Black
        Me.txtLinkedCase.HideSelection = true
        Me.txtLinkedCase.IconLeft = Nothing
        Me.txtLinkedCase.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLinkedCase.IconPadding = 10
        Me.txtLinkedCase.IconRight = Nothing
        Me.txtLinkedCase.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLinkedCase.Lines = New String(-1) {}
        Me.txtLinkedCase.Location = New System.Drawing.Point(172, 6)
        Me.txtLinkedCase.MaxLength = 32767
        Me.txtLinkedCase.MinimumSize = New System.Drawing.Size(100, 35)
        Me.txtLinkedCase.Modified = false
        Me.txtLinkedCase.Multiline = false
        Me.txtLinkedCase.Name = "txtLinkedCase"
        StateProperties31.BorderColor = System.Drawing.Color.DodgerBlue
        StateProperties31.FillColor = System.Drawing.Color.Empty
        StateProperties31.ForeColor = System.Drawing.Color.Empty
        StateProperties31.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtLinkedCase.OnActiveState = StateProperties31
        StateProperties32.BorderColor = System.Drawing.Color.Empty
        StateProperties32.FillColor = System.Drawing.Color.White
        StateProperties32.ForeColor = System.Drawing.Color.Empty
        StateProperties32.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtLinkedCase.OnDisabledState = StateProperties32
        StateProperties33.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105,Byte),Integer), CType(CType(181,Byte),Integer), CType(CType(255,Byte),Integer))
        StateProperties33.FillColor = System.Drawing.Color.Empty
        StateProperties33.ForeColor = System.Drawing.Color.Empty
        StateProperties33.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtLinkedCase.OnHoverState = StateProperties33
        StateProperties34.BorderColor = System.Drawing.Color.Silver
        StateProperties34.FillColor = System.Drawing.Color.White
        StateProperties34.ForeColor = System.Drawing.Color.Black
        StateProperties34.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtLinkedCase.OnIdleState = StateProperties34
        Me.txtLinkedCase.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtLinkedCase.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtLinkedCase.PlaceholderText = "اختر قضية للربط"
        Me.txtLinkedCase.ReadOnly = true
        Me.txtLinkedCase.Required = false
        Me.txtLinkedCase.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtLinkedCase.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtLinkedCase.SelectedText = ""
        Me.txtLinkedCase.SelectionLength = 0
        Me.txtLinkedCase.SelectionStart = 0
        Me.txtLinkedCase.ShortcutsEnabled = true
        Me.txtLinkedCase.Size = New System.Drawing.Size(220, 35)
        Me.txtLinkedCase.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtLinkedCase.TabIndex = 8
        Me.txtLinkedCase.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtLinkedCase.TextMarginBottom = 0
        Me.txtLinkedCase.TextMarginLeft = 5
        Me.txtLinkedCase.TextMarginTop = 0
        Me.txtLinkedCase.TextPlaceholder = "اختر قضية للربط"
        Me.txtLinkedCase.UseSystemPasswordChar = false
        Me.txtLinkedCase.WordWrap = true
        '
        'pnl_btn_link_3
        '
        Me.pnl_btn_link_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.pnl_btn_link_3.Controls.Add(Me.GunaAdvenceButton3)
        Me.pnl_btn_link_3.Location = New System.Drawing.Point(395, 11)
        Me.pnl_btn_link_3.Name = "pnl_btn_link_3"
        Me.pnl_btn_link_3.Size = New System.Drawing.Size(68, 26)
        Me.pnl_btn_link_3.TabIndex = 6
        '
        'GunaAdvenceButton3
        '
        Me.GunaAdvenceButton3.Animated = true
        Me.GunaAdvenceButton3.AnimationHoverSpeed = 0.07!
        Me.GunaAdvenceButton3.AnimationSpeed = 0.03!
        Me.GunaAdvenceButton3.BackColor = System.Drawing.Color.Transparent
        Me.GunaAdvenceButton3.BaseColor = System.Drawing.Color.White
        Me.GunaAdvenceButton3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72,Byte),Integer), CType(CType(116,Byte),Integer), CType(CType(163,Byte),Integer))
        Me.GunaAdvenceButton3.CheckedBaseColor = System.Drawing.Color.Gray
        Me.GunaAdvenceButton3.CheckedBorderColor = System.Drawing.Color.Black
        Me.GunaAdvenceButton3.CheckedForeColor = System.Drawing.Color.White
        Me.GunaAdvenceButton3.CheckedLineColor = System.Drawing.Color.DimGray
        Me.GunaAdvenceButton3.DialogResult = System.Windows.Forms.DialogResult.None
        Me.GunaAdvenceButton3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaAdvenceButton3.FocusedColor = System.Drawing.Color.Empty
        Me.GunaAdvenceButton3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GunaAdvenceButton3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(72,Byte),Integer), CType(CType(116,Byte),Integer), CType(CType(163,Byte),Integer))
        Me.GunaAdvenceButton3.ImageSize = New System.Drawing.Size(22, 20)
        Me.GunaAdvenceButton3.LineColor = System.Drawing.Color.FromArgb(CType(CType(66,Byte),Integer), CType(CType(58,Byte),Integer), CType(CType(170,Byte),Integer))
        Me.GunaAdvenceButton3.Location = New System.Drawing.Point(0, 0)
        Me.GunaAdvenceButton3.Name = "GunaAdvenceButton3"
        Me.GunaAdvenceButton3.OnHoverBaseColor = System.Drawing.Color.WhiteSmoke
        Me.GunaAdvenceButton3.OnHoverBorderColor = System.Drawing.Color.Empty
        Me.GunaAdvenceButton3.OnHoverForeColor = System.Drawing.Color.Empty
        Me.GunaAdvenceButton3.OnHoverImage = Nothing
        Me.GunaAdvenceButton3.OnHoverLineColor = System.Drawing.Color.Empty
        Me.GunaAdvenceButton3.OnPressedColor = System.Drawing.Color.Empty
        Me.GunaAdvenceButton3.OnPressedDepth = 0
        Me.GunaAdvenceButton3.Radius = 4
        Me.GunaAdvenceButton3.Size = New System.Drawing.Size(68, 26)
        Me.GunaAdvenceButton3.TabIndex = 74
        Me.GunaAdvenceButton3.Text = "ربط"
        Me.GunaAdvenceButton3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CtrMyLabel7
        '
        Me.CtrMyLabel7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.CtrMyLabel7.BackColor = System.Drawing.Color.White
        Me.CtrMyLabel7.Location = New System.Drawing.Point(991, 98)
        Me.CtrMyLabel7.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel7.Name = "CtrMyLabel7"
        Me.CtrMyLabel7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CtrMyLabel7.Size = New System.Drawing.Size(54, 26)
        Me.CtrMyLabel7.strSetLabelName = Nothing
        Me.CtrMyLabel7.strSetLabelText = "التاريخ:"
        Me.CtrMyLabel7.TabIndex = 21
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.31924!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 86.68076!))
        Me.TableLayoutPanel2.Controls.Add(Me.txtClocation, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.CtrMyLabel5, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(584, 198)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 38.27161!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(476, 42)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'txtClocation
        '
        Me.txtClocation.AcceptsReturn = false
        Me.txtClocation.AcceptsTab = false
        Me.txtClocation.AnimationSpeed = 200
        Me.txtClocation.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtClocation.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtClocation.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtClocation.blnApplyLanguageOnFocus = true
        Me.txtClocation.blnInputParmeter = false
        Me.txtClocation.blnSkipEnter = false
        Me.txtClocation.blnUseArabicLanguage = true
        Me.txtClocation.BorderColorActive = System.Drawing.Color.DodgerBlue
        Me.txtClocation.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161,Byte),Integer), CType(CType(161,Byte),Integer), CType(CType(161,Byte),Integer))
        Me.txtClocation.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105,Byte),Integer), CType(CType(181,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.txtClocation.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtClocation.BorderRadius = 1
        Me.txtClocation.BorderThickness = 1
        Me.txtClocation.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtClocation.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtClocation.dblRangeEnd = Nothing
        Me.txtClocation.dblRangeStart = Nothing
        Me.txtClocation.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtClocation.DefaultText = ""
        Me.txtClocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtClocation.enmValidationPattern = ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtClocation.FillColor = System.Drawing.Color.White
        Me.txtClocation.ForeColor = System.Drawing.Color.Black
        Me.txtClocation.HideSelection = true
        Me.txtClocation.IconLeft = Nothing
        Me.txtClocation.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtClocation.IconPadding = 10
        Me.txtClocation.IconRight = Nothing
        Me.txtClocation.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtClocation.Lines = New String(-1) {}
        Me.txtClocation.Location = New System.Drawing.Point(3, 3)
        Me.txtClocation.MaxLength = 32767
        Me.txtClocation.MinimumSize = New System.Drawing.Size(100, 35)
        Me.txtClocation.Modified = false
        Me.txtClocation.Multiline = true
        Me.txtClocation.Name = "txtClocation"
        StateProperties35.BorderColor = System.Drawing.Color.DodgerBlue
        StateProperties35.FillColor = System.Drawing.Color.Empty
        StateProperties35.ForeColor = System.Drawing.Color.Empty
        StateProperties35.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtClocation.OnActiveState = StateProperties35
        StateProperties36.BorderColor = System.Drawing.Color.Empty
        StateProperties36.FillColor = System.Drawing.Color.White
        StateProperties36.ForeColor = System.Drawing.Color.Empty
        StateProperties36.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtClocation.OnDisabledState = StateProperties36
        StateProperties37.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105,Byte),Integer), CType(CType(181,Byte),Integer), CType(CType(255,Byte),Integer))
        StateProperties37.FillColor = System.Drawing.Color.Empty
        StateProperties37.ForeColor = System.Drawing.Color.Empty
        StateProperties37.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtClocation.OnHoverState = StateProperties37
        StateProperties38.BorderColor = System.Drawing.Color.Silver
        StateProperties38.FillColor = System.Drawing.Color.White
        StateProperties38.ForeColor = System.Drawing.Color.Black
        StateProperties38.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtClocation.OnIdleState = StateProperties38
        Me.txtClocation.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtClocation.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtClocation.PlaceholderText = "أدخل الإسم"
        Me.txtClocation.ReadOnly = false
        Me.txtClocation.Required = true
        Me.txtClocation.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtClocation.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtClocation.SelectedText = ""
        Me.txtClocation.SelectionLength = 0
        Me.txtClocation.SelectionStart = 0
        Me.txtClocation.ShortcutsEnabled = true
        Me.txtClocation.Size = New System.Drawing.Size(407, 36)
        Me.txtClocation.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtClocation.TabIndex = 0
        Me.txtClocation.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtClocation.TextMarginBottom = 0
        Me.txtClocation.TextMarginLeft = 5
        Me.txtClocation.TextMarginTop = 0
        Me.txtClocation.TextPlaceholder = "أدخل الإسم"
        Me.txtClocation.UseSystemPasswordChar = false
        Me.txtClocation.WordWrap = true
        '
        'CtrMyLabel5
        '
        Me.CtrMyLabel5.BackColor = System.Drawing.Color.White
        Me.CtrMyLabel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel5.Location = New System.Drawing.Point(414, 1)
        Me.CtrMyLabel5.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel5.Name = "CtrMyLabel5"
        Me.CtrMyLabel5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CtrMyLabel5.Size = New System.Drawing.Size(61, 40)
        Me.CtrMyLabel5.strSetLabelName = Nothing
        Me.CtrMyLabel5.strSetLabelText = "العنوان:"
        Me.CtrMyLabel5.TabIndex = 19
        '
        'dtpNoneCaseDate
        '
        Me.dtpNoneCaseDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.dtpNoneCaseDate.BaseColor = System.Drawing.Color.White
        Me.dtpNoneCaseDate.BorderColor = System.Drawing.Color.DodgerBlue
        Me.dtpNoneCaseDate.BorderSize = 1
        Me.dtpNoneCaseDate.CustomFormat = "yyyy/MM/dd"
        Me.dtpNoneCaseDate.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.dtpNoneCaseDate.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(100,Byte),Integer), CType(CType(88,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.dtpNoneCaseDate.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.dtpNoneCaseDate.ForeColor = System.Drawing.Color.Black
        Me.dtpNoneCaseDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpNoneCaseDate.Location = New System.Drawing.Point(859, 96)
        Me.dtpNoneCaseDate.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.dtpNoneCaseDate.MinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.dtpNoneCaseDate.Name = "dtpNoneCaseDate"
        Me.dtpNoneCaseDate.OnHoverBaseColor = System.Drawing.Color.White
        Me.dtpNoneCaseDate.OnHoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(100,Byte),Integer), CType(CType(88,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.dtpNoneCaseDate.OnHoverForeColor = System.Drawing.Color.FromArgb(CType(CType(100,Byte),Integer), CType(CType(88,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.dtpNoneCaseDate.OnPressedColor = System.Drawing.Color.Black
        Me.dtpNoneCaseDate.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.dtpNoneCaseDate.Size = New System.Drawing.Size(130, 25)
        Me.dtpNoneCaseDate.TabIndex = 67
        Me.dtpNoneCaseDate.Text = "2020/11/03"
        Me.dtpNoneCaseDate.Value = New Date(2020, 11, 3, 11, 32, 35, 35)
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.279734!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 93.72027!))
        Me.TableLayoutPanel3.Controls.Add(Me.txtContractNote, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.CtrMyLabel6, 0, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(11, 243)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 38.27161!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(1051, 182)
        Me.TableLayoutPanel3.TabIndex = 21
        '
        'txtContractNote
        '
        Me.txtContractNote.AcceptsReturn = false
        Me.txtContractNote.AcceptsTab = false
        Me.txtContractNote.AnimationSpeed = 200
        Me.txtContractNote.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtContractNote.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtContractNote.AutoScroll = true
        Me.txtContractNote.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtContractNote.blnApplyLanguageOnFocus = true
        Me.txtContractNote.blnInputParmeter = false
        Me.txtContractNote.blnSkipEnter = false
        Me.txtContractNote.blnUseArabicLanguage = true
        Me.txtContractNote.BorderColorActive = System.Drawing.Color.DodgerBlue
        Me.txtContractNote.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161,Byte),Integer), CType(CType(161,Byte),Integer), CType(CType(161,Byte),Integer))
        Me.txtContractNote.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105,Byte),Integer), CType(CType(181,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.txtContractNote.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtContractNote.BorderRadius = 1
        Me.txtContractNote.BorderThickness = 1
        Me.txtContractNote.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtContractNote.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtContractNote.dblRangeEnd = Nothing
        Me.txtContractNote.dblRangeStart = Nothing
        Me.txtContractNote.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtContractNote.DefaultText = ""
        Me.txtContractNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtContractNote.enmValidationPattern = ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtContractNote.FillColor = System.Drawing.Color.White
        Me.txtContractNote.ForeColor = System.Drawing.Color.Black
        Me.txtContractNote.HideSelection = true
        Me.txtContractNote.IconLeft = Nothing
        Me.txtContractNote.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtContractNote.IconPadding = 10
        Me.txtContractNote.IconRight = Nothing
        Me.txtContractNote.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtContractNote.Lines = New String(-1) {}
        Me.txtContractNote.Location = New System.Drawing.Point(3, 3)
        Me.txtContractNote.MaxLength = 32767
        Me.txtContractNote.MinimumSize = New System.Drawing.Size(100, 35)
        Me.txtContractNote.Modified = false
        Me.txtContractNote.Multiline = true
        Me.txtContractNote.Name = "txtContractNote"
        StateProperties39.BorderColor = System.Drawing.Color.DodgerBlue
        StateProperties39.FillColor = System.Drawing.Color.Empty
        StateProperties39.ForeColor = System.Drawing.Color.Empty
        StateProperties39.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtContractNote.OnActiveState = StateProperties39
        StateProperties40.BorderColor = System.Drawing.Color.Empty
        StateProperties40.FillColor = System.Drawing.Color.White
        StateProperties40.ForeColor = System.Drawing.Color.Empty
        StateProperties40.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtContractNote.OnDisabledState = StateProperties40
        StateProperties41.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105,Byte),Integer), CType(CType(181,Byte),Integer), CType(CType(255,Byte),Integer))
        StateProperties41.FillColor = System.Drawing.Color.Empty
        StateProperties41.ForeColor = System.Drawing.Color.Empty
        StateProperties41.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtContractNote.OnHoverState = StateProperties41
        StateProperties1.BorderColor = System.Drawing.Color.Silver
        StateProperties1.FillColor = System.Drawing.Color.White
        StateProperties1.ForeColor = System.Drawing.Color.Black
        StateProperties1.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtContractNote.OnIdleState = StateProperties1
        Me.txtContractNote.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtContractNote.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtContractNote.PlaceholderText = "أدخل ملاحظة"
        Me.txtContractNote.ReadOnly = false
        Me.txtContractNote.Required = true
        Me.txtContractNote.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtContractNote.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtContractNote.SelectedText = ""
        Me.txtContractNote.SelectionLength = 0
        Me.txtContractNote.SelectionStart = 0
        Me.txtContractNote.ShortcutsEnabled = true
        Me.txtContractNote.Size = New System.Drawing.Size(979, 176)
        Me.txtContractNote.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtContractNote.TabIndex = 23
        Me.txtContractNote.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtContractNote.TextMarginBottom = 0
        Me.txtContractNote.TextMarginLeft = 5
        Me.txtContractNote.TextMarginTop = 0
        Me.txtContractNote.TextPlaceholder = "أدخل ملاحظة"
        Me.txtContractNote.UseSystemPasswordChar = false
        Me.txtContractNote.WordWrap = true
        '
        'CtrMyLabel6
        '
        Me.CtrMyLabel6.BackColor = System.Drawing.Color.White
        Me.CtrMyLabel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel6.Location = New System.Drawing.Point(986, 1)
        Me.CtrMyLabel6.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel6.Name = "CtrMyLabel6"
        Me.CtrMyLabel6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CtrMyLabel6.Size = New System.Drawing.Size(64, 180)
        Me.CtrMyLabel6.strSetLabelName = Nothing
        Me.CtrMyLabel6.strSetLabelText = "الموضوع:"
        Me.CtrMyLabel6.TabIndex = 19
        '
        'CtrMyLabel1
        '
        Me.CtrMyLabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.CtrMyLabel1.BackColor = System.Drawing.Color.White
        Me.CtrMyLabel1.Location = New System.Drawing.Point(797, 98)
        Me.CtrMyLabel1.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel1.Name = "CtrMyLabel1"
        Me.CtrMyLabel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CtrMyLabel1.Size = New System.Drawing.Size(61, 23)
        Me.CtrMyLabel1.strSetLabelName = Nothing
        Me.CtrMyLabel1.strSetLabelText = "المحامي:"
        Me.CtrMyLabel1.TabIndex = 17
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.CtrNoneCaseParties1)
        Me.TabPage5.Location = New System.Drawing.Point(4, 4)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(1076, 479)
        Me.TabPage5.TabIndex = 1
        Me.TabPage5.Text = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = true
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.UC_FTP_Folders1)
        Me.TabPage6.Location = New System.Drawing.Point(4, 4)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(1076, 479)
        Me.TabPage6.TabIndex = 2
        Me.TabPage6.Text = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = true
        '
        'UC_FTP_Folders1
        '
        Me.UC_FTP_Folders1.BackColor = System.Drawing.Color.White
        Me.UC_FTP_Folders1.blnSucessOperation = false
        Me.UC_FTP_Folders1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC_FTP_Folders1.enumFilesType = Common.Globals.FilesTypeLocations.None
        Me.UC_FTP_Folders1.intRelatedCategory = Nothing
        Me.UC_FTP_Folders1.intRelatedCode = Nothing
        Me.UC_FTP_Folders1.intSubFolderCode = Nothing
        Me.UC_FTP_Folders1.Location = New System.Drawing.Point(3, 3)
        Me.UC_FTP_Folders1.lstFTP_FolderData = Nothing
        Me.UC_FTP_Folders1.lstFTP_FolderData_To_Save = Nothing
        Me.UC_FTP_Folders1.lstOrginalFTP_FolderData = Nothing
        Me.UC_FTP_Folders1.MustSave_Lbl_Msgs = false
        Me.UC_FTP_Folders1.Name = "UC_FTP_Folders1"
        Me.UC_FTP_Folders1.Save_Upload_Directly = false
        Me.UC_FTP_Folders1.ShowRelatedParty = false
        Me.UC_FTP_Folders1.Size = New System.Drawing.Size(1070, 473)
        Me.UC_FTP_Folders1.strCFilePath = Nothing
        Me.UC_FTP_Folders1.strOldFilePath = Nothing
        Me.UC_FTP_Folders1.strSubFolderName = Nothing
        Me.UC_FTP_Folders1.TabIndex = 30
        '
        'pnlHeader
        '
        Me.pnlHeader.BackColor = System.Drawing.Color.White
        Me.pnlHeader.Controls.Add(Me.UC_Fav1)
        Me.pnlHeader.Controls.Add(Me.TableLayoutPanel1)
        Me.pnlHeader.Controls.Add(Me.UC_ALert_View_Vertical1)
        Me.pnlHeader.Controls.Add(Me.cboContractType)
        Me.pnlHeader.Controls.Add(Me.Panel1)
        Me.pnlHeader.Controls.Add(Me.Label7)
        Me.pnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.Size = New System.Drawing.Size(1084, 72)
        Me.pnlHeader.TabIndex = 23
        '
        'UC_Fav1
        '
        Me.UC_Fav1.intRelatedCategory = Nothing
        Me.UC_Fav1.intRelatedCode = Nothing
        Me.UC_Fav1.intUserCode = Nothing
        Me.UC_Fav1.intVOC_Type = Nothing
        Me.UC_Fav1.Location = New System.Drawing.Point(698, 45)
        Me.UC_Fav1.Name = "UC_Fav1"
        Me.UC_Fav1.ShowRelatedParty = false
        Me.UC_Fav1.Size = New System.Drawing.Size(57, 23)
        Me.UC_Fav1.TabIndex = 74
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.46595!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 69.53405!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblContractNo, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(797, 45)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(279, 19)
        Me.TableLayoutPanel1.TabIndex = 73
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 10!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(197, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 19)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "رقم العمل:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblContractNo
        '
        Me.lblContractNo.AutoSize = true
        Me.lblContractNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblContractNo.Font = New System.Drawing.Font("Tahoma", 10!, System.Drawing.FontStyle.Bold)
        Me.lblContractNo.ForeColor = System.Drawing.Color.Black
        Me.lblContractNo.Location = New System.Drawing.Point(3, 0)
        Me.lblContractNo.Name = "lblContractNo"
        Me.lblContractNo.Size = New System.Drawing.Size(188, 19)
        Me.lblContractNo.TabIndex = 22
        Me.lblContractNo.Text = "---"
        Me.lblContractNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TTip.SetToolTip(Me.lblContractNo, "ينشأ تلقائيا")
        '
        'UC_ALert_View_Vertical1
        '
        Me.UC_ALert_View_Vertical1.btnAddEnabled = false
        Me.UC_ALert_View_Vertical1.EnableAddAlert = false
        Me.UC_ALert_View_Vertical1.intMaxRecords = Nothing
        Me.UC_ALert_View_Vertical1.intRelatedCategoryCode = Nothing
        Me.UC_ALert_View_Vertical1.intRelatedCode = Nothing
        Me.UC_ALert_View_Vertical1.Location = New System.Drawing.Point(7, 9)
        Me.UC_ALert_View_Vertical1.Name = "UC_ALert_View_Vertical1"
        Me.UC_ALert_View_Vertical1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.UC_ALert_View_Vertical1.ScreenCategory = Common.Globals.RelatedCategory.None
        Me.UC_ALert_View_Vertical1.Size = New System.Drawing.Size(494, 55)
        Me.UC_ALert_View_Vertical1.strMyCategoryDesc = Nothing
        Me.UC_ALert_View_Vertical1.TabIndex = 72
        '
        'cboContractType
        '
        Me.cboContractType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.cboContractType.DataSource = Nothing
        Me.cboContractType.DisplayMember = Nothing
        Me.cboContractType.dtmNewspaperReportDateFrom = Nothing
        Me.cboContractType.dtmNewsPaperReportDateTo = Nothing
        Me.cboContractType.EnableSearch = false
        Me.cboContractType.Font = New System.Drawing.Font("Tahoma", 7!)
        Me.cboContractType.intAccountType = Nothing
        Me.cboContractType.intAssessmentCategoryId = Nothing
        Me.cboContractType.intCaseID = Nothing
        Me.cboContractType.intCourtId = Nothing
        Me.cboContractType.intCourtJudgmentType = Nothing
        Me.cboContractType.intCourtLocation = -1
        Me.cboContractType.intCourtType = Nothing
        Me.cboContractType.intCourtTypeCode = Nothing
        Me.cboContractType.intDepartmentCode = Nothing
        Me.cboContractType.intDocumentTypeCode = Nothing
        Me.cboContractType.intEventStatusCode = 0
        Me.cboContractType.IntExcePartyTypCode = -1
        Me.cboContractType.intIsWork = Nothing
        Me.cboContractType.intNewsPaperReportClosed = Nothing
        Me.cboContractType.intNpDocumentCategoryCode = Nothing
        Me.cboContractType.intParaFirst = Nothing
        Me.cboContractType.IntPartyCode = -1
        Me.cboContractType.IntPartyTypCode = -1
        Me.cboContractType.intPetitionTemplete = Nothing
        Me.cboContractType.intPropertyTypeCode = Nothing
        Me.cboContractType.intRegBook = 0
        Me.cboContractType.KeepYellowIfReadOnly = false
        Me.cboContractType.Location = New System.Drawing.Point(760, 8)
        Me.cboContractType.LookupType = ctrComboBox.LookupEnum.ContractType
        Me.cboContractType.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboContractType.Name = "cboContractType"
        Me.cboContractType.Required = true
        Me.cboContractType.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboContractType.SelectedText = ""
        Me.cboContractType.SelectedValue = Nothing
        Me.cboContractType.Size = New System.Drawing.Size(232, 31)
        Me.cboContractType.TabIndex = 71
        Me.cboContractType.ValueMember = Nothing
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.btnGetCase)
        Me.Panel1.Location = New System.Drawing.Point(641, 11)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(114, 28)
        Me.Panel1.TabIndex = 67
        '
        'btnGetCase
        '
        Me.btnGetCase.Animated = true
        Me.btnGetCase.AnimationHoverSpeed = 0.07!
        Me.btnGetCase.AnimationSpeed = 0.03!
        Me.btnGetCase.BackColor = System.Drawing.Color.White
        Me.btnGetCase.BaseColor = System.Drawing.Color.White
        Me.btnGetCase.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72,Byte),Integer), CType(CType(116,Byte),Integer), CType(CType(163,Byte),Integer))
        Me.btnGetCase.BorderSize = 1
        Me.btnGetCase.CheckedBaseColor = System.Drawing.Color.Gray
        Me.btnGetCase.CheckedBorderColor = System.Drawing.Color.Black
        Me.btnGetCase.CheckedForeColor = System.Drawing.Color.White
        Me.btnGetCase.CheckedLineColor = System.Drawing.Color.DimGray
        Me.btnGetCase.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnGetCase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnGetCase.FocusedColor = System.Drawing.Color.Empty
        Me.btnGetCase.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnGetCase.ForeColor = System.Drawing.Color.FromArgb(CType(CType(72,Byte),Integer), CType(CType(116,Byte),Integer), CType(CType(163,Byte),Integer))
        Me.btnGetCase.ImageSize = New System.Drawing.Size(20, 20)
        Me.btnGetCase.LineColor = System.Drawing.Color.FromArgb(CType(CType(66,Byte),Integer), CType(CType(58,Byte),Integer), CType(CType(170,Byte),Integer))
        Me.btnGetCase.Location = New System.Drawing.Point(0, 0)
        Me.btnGetCase.Name = "btnGetCase"
        Me.btnGetCase.OnHoverBaseColor = System.Drawing.Color.FromArgb(CType(CType(151,Byte),Integer), CType(CType(143,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.btnGetCase.OnHoverBorderColor = System.Drawing.Color.Black
        Me.btnGetCase.OnHoverForeColor = System.Drawing.Color.White
        Me.btnGetCase.OnHoverImage = Nothing
        Me.btnGetCase.OnHoverLineColor = System.Drawing.Color.FromArgb(CType(CType(66,Byte),Integer), CType(CType(58,Byte),Integer), CType(CType(170,Byte),Integer))
        Me.btnGetCase.OnPressedColor = System.Drawing.Color.Black
        Me.btnGetCase.Size = New System.Drawing.Size(114, 28)
        Me.btnGetCase.TabIndex = 73
        Me.btnGetCase.Text = "إختيار"
        Me.btnGetCase.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = true
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 10!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(993, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(45, 17)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "النوع:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.Controls.Add(Me.btnUP_Folder)
        Me.Panel5.Controls.Add(Me.CtrOpenReport1)
        Me.Panel5.Controls.Add(Me.pnlSaveCase)
        Me.Panel5.Controls.Add(Me.btn_C_File)
        Me.Panel5.Controls.Add(Me.btn_C_Party)
        Me.Panel5.Controls.Add(Me.btn_C_Home)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel5.Location = New System.Drawing.Point(1084, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(60, 577)
        Me.Panel5.TabIndex = 31
        '
        'btnUP_Folder
        '
        Me.btnUP_Folder.BackColor = System.Drawing.Color.Transparent
        Me.btnUP_Folder.ImageActive = Nothing
        Me.btnUP_Folder.Location = New System.Drawing.Point(33, 133)
        Me.btnUP_Folder.Name = "btnUP_Folder"
        Me.btnUP_Folder.Size = New System.Drawing.Size(22, 24)
        Me.btnUP_Folder.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnUP_Folder.TabIndex = 17
        Me.btnUP_Folder.TabStop = false
        Me.TTip.SetToolTip(Me.btnUP_Folder, "Upgrade to use this feature")
        Me.btnUP_Folder.Visible = false
        Me.btnUP_Folder.Zoom = 10
        '
        'CtrOpenReport1
        '
        Me.CtrOpenReport1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.CtrOpenReport1.intCourtType = Nothing
        Me.CtrOpenReport1.intLocation = Nothing
        Me.CtrOpenReport1.intRegBook = Nothing
        Me.CtrOpenReport1.Location = New System.Drawing.Point(7, 513)
        Me.CtrOpenReport1.lstBaseData = Nothing
        Me.CtrOpenReport1.lstBaseDataTwo = Nothing
        Me.CtrOpenReport1.lstBasicMoneyData = Nothing
        Me.CtrOpenReport1.lstCaseCustomeData = Nothing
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
        Me.CtrOpenReport1.lstPayReceiveData = Nothing
        Me.CtrOpenReport1.lstRelatedData = Nothing
        Me.CtrOpenReport1.lstWarningData = Nothing
        Me.CtrOpenReport1.MajorFourmEnmType = Common.Globals.MajorFourmEnm.lstContract
        Me.CtrOpenReport1.Margin = New System.Windows.Forms.Padding(0)
        Me.CtrOpenReport1.MyObjData = Nothing
        Me.CtrOpenReport1.Name = "CtrOpenReport1"
        Me.CtrOpenReport1.ScreenLookupType = ctrOpenReport.LookupEnum.NONE
        Me.CtrOpenReport1.Size = New System.Drawing.Size(44, 30)
        Me.CtrOpenReport1.strButtonText = ""
        Me.CtrOpenReport1.strReportName = Nothing
        Me.CtrOpenReport1.TabIndex = 16
        Me.CtrOpenReport1.Visible = false
        '
        'pnlSaveCase
        '
        Me.pnlSaveCase.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.pnlSaveCase.Controls.Add(Me.btnSave)
        Me.pnlSaveCase.Location = New System.Drawing.Point(7, 474)
        Me.pnlSaveCase.Name = "pnlSaveCase"
        Me.pnlSaveCase.Size = New System.Drawing.Size(45, 30)
        Me.pnlSaveCase.TabIndex = 15
        '
        'btnSave
        '
        Me.btnSave.Animated = true
        Me.btnSave.AnimationHoverSpeed = 0.07!
        Me.btnSave.AnimationSpeed = 0.03!
        Me.btnSave.BackColor = System.Drawing.Color.Transparent
        Me.btnSave.BaseColor = System.Drawing.Color.White
        Me.btnSave.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72,Byte),Integer), CType(CType(116,Byte),Integer), CType(CType(163,Byte),Integer))
        Me.btnSave.BorderSize = 1
        Me.btnSave.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSave.FocusedColor = System.Drawing.Color.Empty
        Me.btnSave.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.FromArgb(CType(CType(72,Byte),Integer), CType(CType(116,Byte),Integer), CType(CType(163,Byte),Integer))
        Me.btnSave.ImageAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.btnSave.ImageSize = New System.Drawing.Size(30, 30)
        Me.btnSave.Location = New System.Drawing.Point(0, 0)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.OnHoverBaseColor = System.Drawing.Color.White
        Me.btnSave.OnHoverBorderColor = System.Drawing.Color.DarkGoldenrod
        Me.btnSave.OnHoverForeColor = System.Drawing.Color.White
        Me.btnSave.OnHoverImage = Nothing
        Me.btnSave.OnPressedColor = System.Drawing.Color.Black
        Me.btnSave.Radius = 2
        Me.btnSave.Size = New System.Drawing.Size(45, 30)
        Me.btnSave.TabIndex = 73
        Me.btnSave.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btn_C_File
        '
        Me.btn_C_File.BorderColor = System.Drawing.Color.White
        Me.btn_C_File.ButtonMode = Guna.UI2.WinForms.Enums.ButtonMode.ToggleButton
        '
        '
        '
        Me.btn_C_File.CheckedState.FillColor = System.Drawing.Color.White
        Me.btn_C_File.CheckedState.Parent = Me.btn_C_File
        '
        '
        '
        Me.btn_C_File.CustomImages.Parent = Me.btn_C_File
        Me.btn_C_File.FillColor = System.Drawing.Color.White
        Me.btn_C_File.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.btn_C_File.ForeColor = System.Drawing.Color.White
        '
        '
        '
        Me.btn_C_File.HoverState.Parent = Me.btn_C_File
        Me.btn_C_File.ImageOffset = New System.Drawing.Point(0, -1)
        Me.btn_C_File.ImageSize = New System.Drawing.Size(38, 38)
        Me.btn_C_File.Location = New System.Drawing.Point(9, 136)
        Me.btn_C_File.Name = "btn_C_File"
        Me.btn_C_File.PressedDepth = 0
        Me.btn_C_File.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.btn_C_File.ShadowDecoration.Parent = Me.btn_C_File
        Me.btn_C_File.Size = New System.Drawing.Size(40, 40)
        Me.btn_C_File.TabIndex = 12
        '
        'btn_C_Party
        '
        Me.btn_C_Party.BorderColor = System.Drawing.Color.White
        Me.btn_C_Party.ButtonMode = Guna.UI2.WinForms.Enums.ButtonMode.ToggleButton
        '
        '
        '
        Me.btn_C_Party.CheckedState.FillColor = System.Drawing.Color.White
        Me.btn_C_Party.CheckedState.Parent = Me.btn_C_Party
        '
        '
        '
        Me.btn_C_Party.CustomImages.Parent = Me.btn_C_Party
        Me.btn_C_Party.FillColor = System.Drawing.Color.White
        Me.btn_C_Party.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.btn_C_Party.ForeColor = System.Drawing.Color.White
        '
        '
        '
        Me.btn_C_Party.HoverState.Parent = Me.btn_C_Party
        Me.btn_C_Party.ImageOffset = New System.Drawing.Point(0, -1)
        Me.btn_C_Party.ImageSize = New System.Drawing.Size(39, 39)
        Me.btn_C_Party.Location = New System.Drawing.Point(12, 79)
        Me.btn_C_Party.Name = "btn_C_Party"
        Me.btn_C_Party.PressedDepth = 0
        Me.btn_C_Party.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.btn_C_Party.ShadowDecoration.Parent = Me.btn_C_Party
        Me.btn_C_Party.Size = New System.Drawing.Size(40, 40)
        Me.btn_C_Party.TabIndex = 13
        '
        'btn_C_Home
        '
        Me.btn_C_Home.BorderColor = System.Drawing.Color.White
        Me.btn_C_Home.ButtonMode = Guna.UI2.WinForms.Enums.ButtonMode.ToggleButton
        '
        '
        '
        Me.btn_C_Home.CheckedState.FillColor = System.Drawing.Color.White
        Me.btn_C_Home.CheckedState.Parent = Me.btn_C_Home
        '
        '
        '
        Me.btn_C_Home.CustomImages.Parent = Me.btn_C_Home
        Me.btn_C_Home.FillColor = System.Drawing.Color.White
        Me.btn_C_Home.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.btn_C_Home.ForeColor = System.Drawing.Color.White
        '
        '
        '
        Me.btn_C_Home.HoverState.Parent = Me.btn_C_Home
        Me.btn_C_Home.ImageOffset = New System.Drawing.Point(0, -1)
        Me.btn_C_Home.ImageSize = New System.Drawing.Size(40, 40)
        Me.btn_C_Home.Location = New System.Drawing.Point(9, 15)
        Me.btn_C_Home.Name = "btn_C_Home"
        Me.btn_C_Home.PressedDepth = 0
        Me.btn_C_Home.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.btn_C_Home.ShadowDecoration.Parent = Me.btn_C_Home
        Me.btn_C_Home.Size = New System.Drawing.Size(42, 42)
        Me.btn_C_Home.TabIndex = 14
        '
        'Label2
        '
        Me.Label2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = true
        Me.Label2.Location = New System.Drawing.Point(406, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 25)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "ÊÝÚíá:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TTip
        '
        Me.TTip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TTip.ToolTipTitle = "Help"
        '
        'CtrMyLabel4
        '
        Me.CtrMyLabel4.BackColor = System.Drawing.Color.White
        Me.CtrMyLabel4.Location = New System.Drawing.Point(163, 253)
        Me.CtrMyLabel4.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel4.Name = "CtrMyLabel4"
        Me.CtrMyLabel4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CtrMyLabel4.Size = New System.Drawing.Size(76, 24)
        Me.CtrMyLabel4.strSetLabelName = Nothing
        Me.CtrMyLabel4.strSetLabelText = "تاريخ التبليغ:"
        Me.CtrMyLabel4.TabIndex = 19
        '
        'CtrTextBox1
        '
        Me.CtrTextBox1.AcceptsReturn = false
        Me.CtrTextBox1.AcceptsTab = false
        Me.CtrTextBox1.AnimationSpeed = 200
        Me.CtrTextBox1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.CtrTextBox1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.CtrTextBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CtrTextBox1.blnApplyLanguageOnFocus = true
        Me.CtrTextBox1.blnInputParmeter = false
        Me.CtrTextBox1.blnSkipEnter = false
        Me.CtrTextBox1.blnUseArabicLanguage = true
        Me.CtrTextBox1.BorderColorActive = System.Drawing.Color.DodgerBlue
        Me.CtrTextBox1.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161,Byte),Integer), CType(CType(161,Byte),Integer), CType(CType(161,Byte),Integer))
        Me.CtrTextBox1.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105,Byte),Integer), CType(CType(181,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.CtrTextBox1.BorderColorIdle = System.Drawing.Color.Silver
        Me.CtrTextBox1.BorderRadius = 1
        Me.CtrTextBox1.BorderThickness = 1
        Me.CtrTextBox1.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.CtrTextBox1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CtrTextBox1.dblRangeEnd = Nothing
        Me.CtrTextBox1.dblRangeStart = Nothing
        Me.CtrTextBox1.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.CtrTextBox1.DefaultText = ""
        Me.CtrTextBox1.enmValidationPattern = ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.CtrTextBox1.FillColor = System.Drawing.Color.White
        Me.CtrTextBox1.HideSelection = true
        Me.CtrTextBox1.IconLeft = Nothing
        Me.CtrTextBox1.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.CtrTextBox1.IconPadding = 10
        Me.CtrTextBox1.IconRight = Nothing
        Me.CtrTextBox1.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.CtrTextBox1.Lines = New String(-1) {}
        Me.CtrTextBox1.Location = New System.Drawing.Point(439, 319)
        Me.CtrTextBox1.MaxLength = 32767
        Me.CtrTextBox1.MinimumSize = New System.Drawing.Size(100, 20)
        Me.CtrTextBox1.Modified = false
        Me.CtrTextBox1.Multiline = true
        Me.CtrTextBox1.Name = "CtrTextBox1"
        StateProperties2.BorderColor = System.Drawing.Color.DodgerBlue
        StateProperties2.FillColor = System.Drawing.Color.Empty
        StateProperties2.ForeColor = System.Drawing.Color.Empty
        StateProperties2.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.CtrTextBox1.OnActiveState = StateProperties2
        StateProperties3.BorderColor = System.Drawing.Color.Empty
        StateProperties3.FillColor = System.Drawing.Color.White
        StateProperties3.ForeColor = System.Drawing.Color.Empty
        StateProperties3.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.CtrTextBox1.OnDisabledState = StateProperties3
        StateProperties4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105,Byte),Integer), CType(CType(181,Byte),Integer), CType(CType(255,Byte),Integer))
        StateProperties4.FillColor = System.Drawing.Color.Empty
        StateProperties4.ForeColor = System.Drawing.Color.Empty
        StateProperties4.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.CtrTextBox1.OnHoverState = StateProperties4
        StateProperties5.BorderColor = System.Drawing.Color.Silver
        StateProperties5.FillColor = System.Drawing.Color.White
        StateProperties5.ForeColor = System.Drawing.Color.Empty
        StateProperties5.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.CtrTextBox1.OnIdleState = StateProperties5
        Me.CtrTextBox1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.CtrTextBox1.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.CtrTextBox1.PlaceholderText = ""
        Me.CtrTextBox1.ReadOnly = false
        Me.CtrTextBox1.Required = true
        Me.CtrTextBox1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CtrTextBox1.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.CtrTextBox1.SelectedText = ""
        Me.CtrTextBox1.SelectionLength = 0
        Me.CtrTextBox1.SelectionStart = 0
        Me.CtrTextBox1.ShortcutsEnabled = true
        Me.CtrTextBox1.Size = New System.Drawing.Size(153, 20)
        Me.CtrTextBox1.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.CtrTextBox1.TabIndex = 0
        Me.CtrTextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.CtrTextBox1.TextMarginBottom = 0
        Me.CtrTextBox1.TextMarginLeft = 5
        Me.CtrTextBox1.TextMarginTop = 0
        Me.CtrTextBox1.TextPlaceholder = ""
        Me.CtrTextBox1.UseSystemPasswordChar = false
        Me.CtrTextBox1.WordWrap = true
        '
        'CtrNoneCaseParties1
        '
        Me.CtrNoneCaseParties1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(223,Byte),Integer), CType(CType(227,Byte),Integer))
        Me.CtrNoneCaseParties1.blnSucessOperation = false
        Me.CtrNoneCaseParties1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrNoneCaseParties1.intContractCode = Nothing
        Me.CtrNoneCaseParties1.intCourttype = Nothing
        Me.CtrNoneCaseParties1.Location = New System.Drawing.Point(3, 3)
        Me.CtrNoneCaseParties1.lstOrginalPartyData = Nothing
        Me.CtrNoneCaseParties1.lstPartyData = Nothing
        Me.CtrNoneCaseParties1.Name = "CtrNoneCaseParties1"
        Me.CtrNoneCaseParties1.Size = New System.Drawing.Size(1070, 473)
        Me.CtrNoneCaseParties1.strCFullName = Nothing
        Me.CtrNoneCaseParties1.TabIndex = 0
        '
        'Label2, CtrMyLabel4, CtrTextBox1: the twin frmContracts leaves them out of its layout and no code
        'uses them; they stay in the information group, hidden
        '
        Me.grpLocationInfo.Controls.Add(Me.Label2)
        Me.grpLocationInfo.Controls.Add(Me.CtrMyLabel4)
        Me.grpLocationInfo.Controls.Add(Me.CtrTextBox1)
        Me.Label2.Visible = False
        Me.CtrMyLabel4.Visible = False
        Me.CtrTextBox1.Visible = False
        '
        'frmContracts_V2
        '
        Me.AccessibleDescription = ""
        Me.AccessibleName = ""
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.ClientSize = New System.Drawing.Size(1150, 625)
        Me.Guna2Panel1.Controls.Add(Me.Panel2)
        Me.intDEFPageSize = 5
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmContracts_V2"
        Me.strSetScreenName = "أعمال المحاماة"
        Me.Text = "أعمال المحاماة"
        Me.Panel2.ResumeLayout(false)
        Me.pnlBody.ResumeLayout(false)
        Me.BunifuPages1.ResumeLayout(false)
        Me.TabPage4.ResumeLayout(false)
        Me.grpLocationInfo.ResumeLayout(false)
        Me.grpLocationInfo.PerformLayout
        Me.Panel3.ResumeLayout(false)
        Me.pnlDept.ResumeLayout(false)
        Me.pnlCreateDOC.ResumeLayout(false)
        Me.pnlLocationCourt.ResumeLayout(false)
        Me.pnlLocationCourt.PerformLayout
        Me.pnl_link_case.ResumeLayout(false)
        Me.Panel4.ResumeLayout(false)
        Me.pnl_btn_link_3.ResumeLayout(false)
        Me.TableLayoutPanel2.ResumeLayout(false)
        Me.TableLayoutPanel3.ResumeLayout(false)
        Me.TabPage5.ResumeLayout(false)
        Me.TabPage6.ResumeLayout(false)
        Me.pnlHeader.ResumeLayout(false)
        Me.pnlHeader.PerformLayout
        Me.TableLayoutPanel1.ResumeLayout(false)
        Me.TableLayoutPanel1.PerformLayout
        Me.Panel1.ResumeLayout(false)
        Me.Panel5.ResumeLayout(false)
        CType(Me.btnUP_Folder,System.ComponentModel.ISupportInitialize).EndInit
        Me.pnlSaveCase.ResumeLayout(false)
        Me.ResumeLayout(false)

    End Sub
End Class
