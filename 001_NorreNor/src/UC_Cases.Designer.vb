Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC_Cases
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim bt_Cases_Case_Search As Guna.UI2.WinForms.Guna2Button
        Dim btn_Cases_Case_AddCase As Guna.UI2.WinForms.Guna2Button
        Dim btnOpenReport As Guna.UI2.WinForms.Guna2Button
        Dim btnHearSearch As Guna.UI2.WinForms.Guna2Button
        Dim btnAddHearing As Guna.UI2.WinForms.Guna2Button
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UC_Cases))
        Me.BunifuCards1 = New Bunifu.Framework.UI.BunifuCards()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboDashBoard_Case_Yers = New NorreNor.ctrComboBox()
        Me.btnUnlickCase = New Guna.UI.WinForms.GunaImageButton()
        Me.btnDeleteMyCase = New Guna.UI.WinForms.GunaImageButton()
        Me.GunaLabel30 = New Guna.UI.WinForms.GunaLabel()
        Me.GIB_Cases_Setting = New Guna.UI.WinForms.GunaImageButton()
        Me.GunaCM_Cases = New Guna.UI.WinForms.GunaContextMenuStrip()
        Me.tsmLocations = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmCourtType = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmCourtDegree = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmJudges = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmJury = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmCaseSubjects = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmPartyTypeDef = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmPartyCasesType = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmCaseType = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmCaseStatus = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmAddCustomField = New System.Windows.Forms.ToolStripMenuItem()
        Me.GunaElipsePanel3 = New Guna.UI.WinForms.GunaElipsePanel()
        Me.Guna2PictureBox1 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_Cases_Closed = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel7 = New Guna.UI.WinForms.GunaLabel()
        Me.btn_Case_Srh_Closed = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.GunaElipsePanel1 = New Guna.UI.WinForms.GunaElipsePanel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_Cases_All = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel11 = New Guna.UI.WinForms.GunaLabel()
        Me.Guna2CirclePictureBox1 = New Guna.UI2.WinForms.Guna2CirclePictureBox()
        Me.btn_Case_Srh_All = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.GunaElipsePanel2 = New Guna.UI.WinForms.GunaElipsePanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_Cases_Openned = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel9 = New Guna.UI.WinForms.GunaLabel()
        Me.Guna2CirclePictureBox2 = New Guna.UI2.WinForms.Guna2CirclePictureBox()
        Me.btn_Case_Srh_Running = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.Guna2Panel8 = New Guna.UI2.WinForms.Guna2Panel()
        Me.FLP_Cases_Last = New System.Windows.Forms.FlowLayoutPanel()
        Me.GunaLabel53 = New Guna.UI.WinForms.GunaLabel()
        Me.BunifuCards19 = New Bunifu.Framework.UI.BunifuCards()
        Me.UC_LiveChart_V1_Cases = New NorreNor.UC_LiveChart_V1()
        Me.BunifuCards3 = New Bunifu.Framework.UI.BunifuCards()
        Me.FLP_Cases_results = New System.Windows.Forms.FlowLayoutPanel()
        Me.GunaLabel32 = New Guna.UI.WinForms.GunaLabel()
        Me.BunifuCards2 = New Bunifu.Framework.UI.BunifuCards()
        Me.GunaLabel31 = New Guna.UI.WinForms.GunaLabel()
        Me.FLPHearUndraft = New System.Windows.Forms.FlowLayoutPanel()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.UC_LiveChart_V1_Pie_WinLose = New NorreNor.UC_LiveChart_V1()
        Me.UC_LiveChart_V1_Pie = New NorreNor.UC_LiveChart_V1()
        Me.UC_LiveChart_V12 = New NorreNor.UC_LiveChart_V1()
        bt_Cases_Case_Search = New Guna.UI2.WinForms.Guna2Button()
        btn_Cases_Case_AddCase = New Guna.UI2.WinForms.Guna2Button()
        btnOpenReport = New Guna.UI2.WinForms.Guna2Button()
        btnHearSearch = New Guna.UI2.WinForms.Guna2Button()
        btnAddHearing = New Guna.UI2.WinForms.Guna2Button()
        Me.BunifuCards1.SuspendLayout()
        Me.GunaCM_Cases.SuspendLayout()
        Me.GunaElipsePanel3.SuspendLayout()
        CType(Me.Guna2PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.GunaElipsePanel1.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.Guna2CirclePictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GunaElipsePanel2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.Guna2CirclePictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guna2Panel8.SuspendLayout()
        Me.BunifuCards19.SuspendLayout()
        Me.BunifuCards3.SuspendLayout()
        Me.BunifuCards2.SuspendLayout()
        Me.SuspendLayout()
        '
        'bt_Cases_Case_Search
        '
        bt_Cases_Case_Search.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        bt_Cases_Case_Search.CheckedState.Parent = bt_Cases_Case_Search
        bt_Cases_Case_Search.CustomImages.Parent = bt_Cases_Case_Search
        bt_Cases_Case_Search.FillColor = System.Drawing.Color.Empty
        bt_Cases_Case_Search.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        bt_Cases_Case_Search.ForeColor = System.Drawing.Color.DarkSlateGray
        bt_Cases_Case_Search.HoverState.CustomBorderColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(41, Byte), Integer))
        bt_Cases_Case_Search.HoverState.FillColor = System.Drawing.Color.White
        bt_Cases_Case_Search.HoverState.Image = CType(resources.GetObject("bt_Cases_Case_Search.HoverState.Image"), System.Drawing.Image)
        bt_Cases_Case_Search.HoverState.Parent = bt_Cases_Case_Search
        bt_Cases_Case_Search.Image = CType(resources.GetObject("bt_Cases_Case_Search.Image"), System.Drawing.Image)
        bt_Cases_Case_Search.ImageSize = New System.Drawing.Size(26, 26)
        bt_Cases_Case_Search.Location = New System.Drawing.Point(549, 12)
        bt_Cases_Case_Search.Name = "bt_Cases_Case_Search"
        bt_Cases_Case_Search.PressedDepth = 10
        bt_Cases_Case_Search.ShadowDecoration.Parent = bt_Cases_Case_Search
        bt_Cases_Case_Search.Size = New System.Drawing.Size(25, 25)
        bt_Cases_Case_Search.TabIndex = 1
        bt_Cases_Case_Search.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        AddHandler bt_Cases_Case_Search.Click, AddressOf Me.Guna2Button1_Click
        '
        'btn_Cases_Case_AddCase
        '
        btn_Cases_Case_AddCase.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        btn_Cases_Case_AddCase.CheckedState.Parent = btn_Cases_Case_AddCase
        btn_Cases_Case_AddCase.CustomImages.Parent = btn_Cases_Case_AddCase
        btn_Cases_Case_AddCase.FillColor = System.Drawing.Color.Empty
        btn_Cases_Case_AddCase.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btn_Cases_Case_AddCase.ForeColor = System.Drawing.Color.DarkSlateGray
        btn_Cases_Case_AddCase.HoverState.CustomBorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        btn_Cases_Case_AddCase.HoverState.FillColor = System.Drawing.Color.White
        btn_Cases_Case_AddCase.HoverState.Image = CType(resources.GetObject("btn_Cases_Case_AddCase.HoverState.Image"), System.Drawing.Image)
        btn_Cases_Case_AddCase.HoverState.Parent = btn_Cases_Case_AddCase
        btn_Cases_Case_AddCase.Image = CType(resources.GetObject("btn_Cases_Case_AddCase.Image"), System.Drawing.Image)
        btn_Cases_Case_AddCase.ImageSize = New System.Drawing.Size(25, 25)
        btn_Cases_Case_AddCase.Location = New System.Drawing.Point(583, 12)
        btn_Cases_Case_AddCase.Name = "btn_Cases_Case_AddCase"
        btn_Cases_Case_AddCase.PressedDepth = 10
        btn_Cases_Case_AddCase.ShadowDecoration.Parent = btn_Cases_Case_AddCase
        btn_Cases_Case_AddCase.Size = New System.Drawing.Size(25, 25)
        btn_Cases_Case_AddCase.TabIndex = 1
        btn_Cases_Case_AddCase.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        AddHandler btn_Cases_Case_AddCase.Click, AddressOf Me.btnAddCase_Click
        '
        'btnOpenReport
        '
        btnOpenReport.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        btnOpenReport.CheckedState.Parent = btnOpenReport
        btnOpenReport.CustomImages.Parent = btnOpenReport
        btnOpenReport.FillColor = System.Drawing.Color.Empty
        btnOpenReport.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        btnOpenReport.ForeColor = System.Drawing.Color.DarkSlateGray
        btnOpenReport.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        btnOpenReport.HoverState.CustomBorderColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(41, Byte), Integer))
        btnOpenReport.HoverState.FillColor = System.Drawing.Color.White
        btnOpenReport.HoverState.Image = CType(resources.GetObject("btnOpenReport.HoverState.Image"), System.Drawing.Image)
        btnOpenReport.HoverState.Parent = btnOpenReport
        btnOpenReport.Image = CType(resources.GetObject("btnOpenReport.Image"), System.Drawing.Image)
        btnOpenReport.ImageSize = New System.Drawing.Size(28, 28)
        btnOpenReport.Location = New System.Drawing.Point(386, 12)
        btnOpenReport.Name = "btnOpenReport"
        btnOpenReport.PressedDepth = 10
        btnOpenReport.ShadowDecoration.Parent = btnOpenReport
        btnOpenReport.Size = New System.Drawing.Size(25, 25)
        btnOpenReport.TabIndex = 26
        btnOpenReport.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        AddHandler btnOpenReport.Click, AddressOf Me.btnOpenReport_Click
        '
        'btnHearSearch
        '
        btnHearSearch.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        btnHearSearch.CheckedState.Parent = btnHearSearch
        btnHearSearch.CustomImages.Parent = btnHearSearch
        btnHearSearch.FillColor = System.Drawing.Color.Empty
        btnHearSearch.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        btnHearSearch.ForeColor = System.Drawing.Color.DarkSlateGray
        btnHearSearch.HoverState.CustomBorderColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(41, Byte), Integer))
        btnHearSearch.HoverState.FillColor = System.Drawing.Color.White
        btnHearSearch.HoverState.Image = CType(resources.GetObject("btnHearSearch.HoverState.Image"), System.Drawing.Image)
        btnHearSearch.HoverState.Parent = btnHearSearch
        btnHearSearch.Image = CType(resources.GetObject("btnHearSearch.Image"), System.Drawing.Image)
        btnHearSearch.ImageSize = New System.Drawing.Size(26, 26)
        btnHearSearch.Location = New System.Drawing.Point(418, 12)
        btnHearSearch.Name = "btnHearSearch"
        btnHearSearch.PressedDepth = 10
        btnHearSearch.ShadowDecoration.Parent = btnHearSearch
        btnHearSearch.Size = New System.Drawing.Size(25, 25)
        btnHearSearch.TabIndex = 26
        btnHearSearch.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        AddHandler btnHearSearch.Click, AddressOf Me.btnHearSearch_Click
        '
        'btnAddHearing
        '
        btnAddHearing.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        btnAddHearing.CheckedState.Parent = btnAddHearing
        btnAddHearing.CustomImages.Parent = btnAddHearing
        btnAddHearing.FillColor = System.Drawing.Color.Empty
        btnAddHearing.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnAddHearing.ForeColor = System.Drawing.Color.DarkSlateGray
        btnAddHearing.HoverState.CustomBorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        btnAddHearing.HoverState.FillColor = System.Drawing.Color.White
        btnAddHearing.HoverState.Image = CType(resources.GetObject("btnAddHearing.HoverState.Image"), System.Drawing.Image)
        btnAddHearing.HoverState.Parent = btnAddHearing
        btnAddHearing.Image = CType(resources.GetObject("btnAddHearing.Image"), System.Drawing.Image)
        btnAddHearing.ImageSize = New System.Drawing.Size(25, 25)
        btnAddHearing.Location = New System.Drawing.Point(447, 12)
        btnAddHearing.Name = "btnAddHearing"
        btnAddHearing.PressedDepth = 10
        btnAddHearing.ShadowDecoration.Parent = btnAddHearing
        btnAddHearing.Size = New System.Drawing.Size(25, 25)
        btnAddHearing.TabIndex = 27
        btnAddHearing.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        AddHandler btnAddHearing.Click, AddressOf Me.btnAddHearing_Click
        '
        'BunifuCards1
        '
        Me.BunifuCards1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BunifuCards1.BackColor = System.Drawing.Color.White
        Me.BunifuCards1.BorderRadius = 5
        Me.BunifuCards1.BottomSahddow = False
        Me.BunifuCards1.color = System.Drawing.Color.Tomato
        Me.BunifuCards1.Controls.Add(Me.Label1)
        Me.BunifuCards1.Controls.Add(Me.cboDashBoard_Case_Yers)
        Me.BunifuCards1.Controls.Add(Me.btnUnlickCase)
        Me.BunifuCards1.Controls.Add(Me.btnDeleteMyCase)
        Me.BunifuCards1.Controls.Add(Me.GunaLabel30)
        Me.BunifuCards1.Controls.Add(Me.GIB_Cases_Setting)
        Me.BunifuCards1.Controls.Add(Me.GunaElipsePanel3)
        Me.BunifuCards1.Controls.Add(Me.GunaElipsePanel1)
        Me.BunifuCards1.Controls.Add(Me.GunaElipsePanel2)
        Me.BunifuCards1.Controls.Add(bt_Cases_Case_Search)
        Me.BunifuCards1.Controls.Add(btn_Cases_Case_AddCase)
        Me.BunifuCards1.LeftSahddow = False
        Me.BunifuCards1.Location = New System.Drawing.Point(474, 14)
        Me.BunifuCards1.Name = "BunifuCards1"
        Me.BunifuCards1.RightSahddow = False
        Me.BunifuCards1.ShadowDepth = 20
        Me.BunifuCards1.Size = New System.Drawing.Size(750, 155)
        Me.BunifuCards1.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(27, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 42
        Me.Label1.Text = "Label1"
        Me.Label1.Visible = False
        '
        'cboDashBoard_Case_Yers
        '
        Me.cboDashBoard_Case_Yers.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboDashBoard_Case_Yers.DataSource = Nothing
        Me.cboDashBoard_Case_Yers.DisplayMember = Nothing
        Me.cboDashBoard_Case_Yers.dtmNewspaperReportDateFrom = Nothing
        Me.cboDashBoard_Case_Yers.dtmNewsPaperReportDateTo = Nothing
        Me.cboDashBoard_Case_Yers.EnableSearch = False
        Me.cboDashBoard_Case_Yers.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cboDashBoard_Case_Yers.intAccountType = Nothing
        Me.cboDashBoard_Case_Yers.intAssessmentCategoryId = Nothing
        Me.cboDashBoard_Case_Yers.intCaseID = Nothing
        Me.cboDashBoard_Case_Yers.intCourtId = Nothing
        Me.cboDashBoard_Case_Yers.intCourtJudgmentType = Nothing
        Me.cboDashBoard_Case_Yers.intCourtLocation = -1
        Me.cboDashBoard_Case_Yers.intCourtType = Nothing
        Me.cboDashBoard_Case_Yers.intCourtTypeCode = Nothing
        Me.cboDashBoard_Case_Yers.intDepartmentCode = Nothing
        Me.cboDashBoard_Case_Yers.intDocumentTypeCode = Nothing
        Me.cboDashBoard_Case_Yers.intEventStatusCode = 0
        Me.cboDashBoard_Case_Yers.IntExcePartyTypCode = -1
        Me.cboDashBoard_Case_Yers.intIsWork = Nothing
        Me.cboDashBoard_Case_Yers.intNewsPaperReportClosed = Nothing
        Me.cboDashBoard_Case_Yers.intNpDocumentCategoryCode = Nothing
        Me.cboDashBoard_Case_Yers.intParaFirst = Nothing
        Me.cboDashBoard_Case_Yers.IntPartyCode = -1
        Me.cboDashBoard_Case_Yers.IntPartyTypCode = -1
        Me.cboDashBoard_Case_Yers.intPetitionTemplete = Nothing
        Me.cboDashBoard_Case_Yers.intPropertyTypeCode = Nothing
        Me.cboDashBoard_Case_Yers.intRegBook = 0
        Me.cboDashBoard_Case_Yers.KeepYellowIfReadOnly = False
        Me.cboDashBoard_Case_Yers.Location = New System.Drawing.Point(295, 9)
        Me.cboDashBoard_Case_Yers.LookupType = NorreNor.ctrComboBox.LookupEnum.DashBoardYearsOnly_Cases
        Me.cboDashBoard_Case_Yers.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboDashBoard_Case_Yers.Name = "cboDashBoard_Case_Yers"
        Me.cboDashBoard_Case_Yers.Required = False
        Me.cboDashBoard_Case_Yers.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboDashBoard_Case_Yers.SelectedText = ""
        Me.cboDashBoard_Case_Yers.SelectedValue = Nothing
        Me.cboDashBoard_Case_Yers.Size = New System.Drawing.Size(147, 31)
        Me.cboDashBoard_Case_Yers.TabIndex = 41
        Me.cboDashBoard_Case_Yers.ValueMember = Nothing
        '
        'btnUnlickCase
        '
        Me.btnUnlickCase.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUnlickCase.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnUnlickCase.Image = CType(resources.GetObject("btnUnlickCase.Image"), System.Drawing.Image)
        Me.btnUnlickCase.ImageSize = New System.Drawing.Size(25, 25)
        Me.btnUnlickCase.Location = New System.Drawing.Point(481, 12)
        Me.btnUnlickCase.Name = "btnUnlickCase"
        Me.btnUnlickCase.OnHoverImage = CType(resources.GetObject("btnUnlickCase.OnHoverImage"), System.Drawing.Image)
        Me.btnUnlickCase.OnHoverImageOffset = New System.Drawing.Point(0, 0)
        Me.btnUnlickCase.Size = New System.Drawing.Size(25, 25)
        Me.btnUnlickCase.TabIndex = 26
        '
        'btnDeleteMyCase
        '
        Me.btnDeleteMyCase.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteMyCase.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnDeleteMyCase.Image = CType(resources.GetObject("btnDeleteMyCase.Image"), System.Drawing.Image)
        Me.btnDeleteMyCase.ImageSize = New System.Drawing.Size(25, 25)
        Me.btnDeleteMyCase.Location = New System.Drawing.Point(447, 12)
        Me.btnDeleteMyCase.Name = "btnDeleteMyCase"
        Me.btnDeleteMyCase.OnHoverImage = CType(resources.GetObject("btnDeleteMyCase.OnHoverImage"), System.Drawing.Image)
        Me.btnDeleteMyCase.OnHoverImageOffset = New System.Drawing.Point(0, 0)
        Me.btnDeleteMyCase.Size = New System.Drawing.Size(25, 25)
        Me.btnDeleteMyCase.TabIndex = 26
        '
        'GunaLabel30
        '
        Me.GunaLabel30.AutoSize = True
        Me.GunaLabel30.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel30.ForeColor = System.Drawing.Color.Teal
        Me.GunaLabel30.Location = New System.Drawing.Point(611, 12)
        Me.GunaLabel30.Name = "GunaLabel30"
        Me.GunaLabel30.Size = New System.Drawing.Size(126, 25)
        Me.GunaLabel30.TabIndex = 25
        Me.GunaLabel30.Text = "ملخص القضايا"
        '
        'GIB_Cases_Setting
        '
        Me.GIB_Cases_Setting.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GIB_Cases_Setting.ContextMenuStrip = Me.GunaCM_Cases
        Me.GIB_Cases_Setting.DialogResult = System.Windows.Forms.DialogResult.None
        Me.GIB_Cases_Setting.Image = CType(resources.GetObject("GIB_Cases_Setting.Image"), System.Drawing.Image)
        Me.GIB_Cases_Setting.ImageSize = New System.Drawing.Size(25, 25)
        Me.GIB_Cases_Setting.Location = New System.Drawing.Point(515, 12)
        Me.GIB_Cases_Setting.Name = "GIB_Cases_Setting"
        Me.GIB_Cases_Setting.OnHoverImage = CType(resources.GetObject("GIB_Cases_Setting.OnHoverImage"), System.Drawing.Image)
        Me.GIB_Cases_Setting.OnHoverImageOffset = New System.Drawing.Point(0, 0)
        Me.GIB_Cases_Setting.Size = New System.Drawing.Size(25, 25)
        Me.GIB_Cases_Setting.TabIndex = 24
        '
        'GunaCM_Cases
        '
        Me.GunaCM_Cases.BackColor = System.Drawing.Color.White
        Me.GunaCM_Cases.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaCM_Cases.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.GunaCM_Cases.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmLocations, Me.tsmCourtType, Me.tsmCourtDegree, Me.tsmJudges, Me.tsmJury, Me.tsmCaseSubjects, Me.tsmPartyTypeDef, Me.tsmPartyCasesType, Me.tsmCaseType, Me.tsmCaseStatus, Me.tsmAddCustomField})
        Me.GunaCM_Cases.Name = "GunaCM_Users"
        Me.GunaCM_Cases.RenderStyle.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(184, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GunaCM_Cases.RenderStyle.BorderColor = System.Drawing.Color.Gainsboro
        Me.GunaCM_Cases.RenderStyle.ColorTable = Nothing
        Me.GunaCM_Cases.RenderStyle.RoundedEdges = True
        Me.GunaCM_Cases.RenderStyle.SelectionArrowColor = System.Drawing.Color.White
        Me.GunaCM_Cases.RenderStyle.SelectionBackColor = System.Drawing.Color.Gainsboro
        Me.GunaCM_Cases.RenderStyle.SelectionForeColor = System.Drawing.Color.Maroon
        Me.GunaCM_Cases.RenderStyle.SeparatorColor = System.Drawing.Color.Gainsboro
        Me.GunaCM_Cases.RenderStyle.TextRenderingHint = Guna.UI.WinForms.DrawingTextRenderingHint.ClearTypeGridFit
        Me.GunaCM_Cases.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GunaCM_Cases.Size = New System.Drawing.Size(167, 290)
        '
        'tsmLocations
        '
        Me.tsmLocations.Image = CType(resources.GetObject("tsmLocations.Image"), System.Drawing.Image)
        Me.tsmLocations.Name = "tsmLocations"
        Me.tsmLocations.Size = New System.Drawing.Size(166, 26)
        Me.tsmLocations.Text = "مواقع المحاكم"
        Me.tsmLocations.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tsmCourtType
        '
        Me.tsmCourtType.Image = CType(resources.GetObject("tsmCourtType.Image"), System.Drawing.Image)
        Me.tsmCourtType.Name = "tsmCourtType"
        Me.tsmCourtType.Size = New System.Drawing.Size(166, 26)
        Me.tsmCourtType.Text = "أنواع المحاكم"
        '
        'tsmCourtDegree
        '
        Me.tsmCourtDegree.Image = CType(resources.GetObject("tsmCourtDegree.Image"), System.Drawing.Image)
        Me.tsmCourtDegree.Name = "tsmCourtDegree"
        Me.tsmCourtDegree.Size = New System.Drawing.Size(166, 26)
        Me.tsmCourtDegree.Text = "درجات المحاكم"
        '
        'tsmJudges
        '
        Me.tsmJudges.Image = CType(resources.GetObject("tsmJudges.Image"), System.Drawing.Image)
        Me.tsmJudges.Name = "tsmJudges"
        Me.tsmJudges.Size = New System.Drawing.Size(166, 26)
        Me.tsmJudges.Text = "القضاة"
        '
        'tsmJury
        '
        Me.tsmJury.Image = CType(resources.GetObject("tsmJury.Image"), System.Drawing.Image)
        Me.tsmJury.Name = "tsmJury"
        Me.tsmJury.Size = New System.Drawing.Size(166, 26)
        Me.tsmJury.Text = "الهيئات"
        '
        'tsmCaseSubjects
        '
        Me.tsmCaseSubjects.Image = CType(resources.GetObject("tsmCaseSubjects.Image"), System.Drawing.Image)
        Me.tsmCaseSubjects.Name = "tsmCaseSubjects"
        Me.tsmCaseSubjects.Size = New System.Drawing.Size(166, 26)
        Me.tsmCaseSubjects.Text = "الموضوعات"
        '
        'tsmPartyTypeDef
        '
        Me.tsmPartyTypeDef.Image = CType(resources.GetObject("tsmPartyTypeDef.Image"), System.Drawing.Image)
        Me.tsmPartyTypeDef.Name = "tsmPartyTypeDef"
        Me.tsmPartyTypeDef.Size = New System.Drawing.Size(166, 26)
        Me.tsmPartyTypeDef.Text = "تعريف الأطراف"
        '
        'tsmPartyCasesType
        '
        Me.tsmPartyCasesType.Image = CType(resources.GetObject("tsmPartyCasesType.Image"), System.Drawing.Image)
        Me.tsmPartyCasesType.Name = "tsmPartyCasesType"
        Me.tsmPartyCasesType.Size = New System.Drawing.Size(166, 26)
        Me.tsmPartyCasesType.Text = "أطراف المحكمة"
        '
        'tsmCaseType
        '
        Me.tsmCaseType.Image = CType(resources.GetObject("tsmCaseType.Image"), System.Drawing.Image)
        Me.tsmCaseType.Name = "tsmCaseType"
        Me.tsmCaseType.Size = New System.Drawing.Size(166, 26)
        Me.tsmCaseType.Text = "أنواع القضايا"
        '
        'tsmCaseStatus
        '
        Me.tsmCaseStatus.Image = CType(resources.GetObject("tsmCaseStatus.Image"), System.Drawing.Image)
        Me.tsmCaseStatus.Name = "tsmCaseStatus"
        Me.tsmCaseStatus.Size = New System.Drawing.Size(166, 26)
        Me.tsmCaseStatus.Text = "حالات القضية"
        '
        'tsmAddCustomField
        '
        Me.tsmAddCustomField.Image = CType(resources.GetObject("tsmAddCustomField.Image"), System.Drawing.Image)
        Me.tsmAddCustomField.Name = "tsmAddCustomField"
        Me.tsmAddCustomField.Size = New System.Drawing.Size(166, 26)
        Me.tsmAddCustomField.Text = "إضافة حقل مخصص"
        '
        'GunaElipsePanel3
        '
        Me.GunaElipsePanel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaElipsePanel3.BackColor = System.Drawing.Color.Transparent
        Me.GunaElipsePanel3.BaseColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(119, Byte), Integer))
        Me.GunaElipsePanel3.Controls.Add(Me.Guna2PictureBox1)
        Me.GunaElipsePanel3.Controls.Add(Me.TableLayoutPanel3)
        Me.GunaElipsePanel3.Controls.Add(Me.btn_Case_Srh_Closed)
        Me.GunaElipsePanel3.Location = New System.Drawing.Point(256, 46)
        Me.GunaElipsePanel3.Name = "GunaElipsePanel3"
        Me.GunaElipsePanel3.Size = New System.Drawing.Size(241, 101)
        Me.GunaElipsePanel3.TabIndex = 5
        '
        'Guna2PictureBox1
        '
        Me.Guna2PictureBox1.Image = CType(resources.GetObject("Guna2PictureBox1.Image"), System.Drawing.Image)
        Me.Guna2PictureBox1.Location = New System.Drawing.Point(11, 7)
        Me.Guna2PictureBox1.Name = "Guna2PictureBox1"
        Me.Guna2PictureBox1.ShadowDecoration.Parent = Me.Guna2PictureBox1
        Me.Guna2PictureBox1.Size = New System.Drawing.Size(64, 65)
        Me.Guna2PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Guna2PictureBox1.TabIndex = 5
        Me.Guna2PictureBox1.TabStop = False
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.lbl_Cases_Closed, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.GunaLabel7, 0, 1)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(82, 17)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(155, 62)
        Me.TableLayoutPanel3.TabIndex = 4
        '
        'lbl_Cases_Closed
        '
        Me.lbl_Cases_Closed.AutoSize = True
        Me.lbl_Cases_Closed.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_Cases_Closed.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Cases_Closed.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Cases_Closed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_Cases_Closed.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Cases_Closed.Name = "lbl_Cases_Closed"
        Me.lbl_Cases_Closed.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Cases_Closed.Size = New System.Drawing.Size(149, 34)
        Me.lbl_Cases_Closed.TabIndex = 3
        Me.lbl_Cases_Closed.Text = "0"
        Me.lbl_Cases_Closed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GunaLabel7
        '
        Me.GunaLabel7.AutoSize = True
        Me.GunaLabel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel7.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GunaLabel7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GunaLabel7.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel7.Name = "GunaLabel7"
        Me.GunaLabel7.Size = New System.Drawing.Size(149, 28)
        Me.GunaLabel7.TabIndex = 2
        Me.GunaLabel7.Text = "القضايا المغلقة"
        Me.GunaLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_Case_Srh_Closed
        '
        Me.btn_Case_Srh_Closed.AnimationHoverSpeed = 0.07!
        Me.btn_Case_Srh_Closed.AnimationSpeed = 0.03!
        Me.btn_Case_Srh_Closed.BaseColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.btn_Case_Srh_Closed.BorderColor = System.Drawing.Color.Black
        Me.btn_Case_Srh_Closed.CheckedBaseColor = System.Drawing.Color.Gray
        Me.btn_Case_Srh_Closed.CheckedBorderColor = System.Drawing.Color.Black
        Me.btn_Case_Srh_Closed.CheckedForeColor = System.Drawing.Color.White
        Me.btn_Case_Srh_Closed.CheckedImage = CType(resources.GetObject("btn_Case_Srh_Closed.CheckedImage"), System.Drawing.Image)
        Me.btn_Case_Srh_Closed.CheckedLineColor = System.Drawing.Color.DimGray
        Me.btn_Case_Srh_Closed.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btn_Case_Srh_Closed.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btn_Case_Srh_Closed.FocusedColor = System.Drawing.Color.Empty
        Me.btn_Case_Srh_Closed.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Case_Srh_Closed.ForeColor = System.Drawing.Color.White
        Me.btn_Case_Srh_Closed.Image = CType(resources.GetObject("btn_Case_Srh_Closed.Image"), System.Drawing.Image)
        Me.btn_Case_Srh_Closed.ImageAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.btn_Case_Srh_Closed.ImageSize = New System.Drawing.Size(22, 22)
        Me.btn_Case_Srh_Closed.LineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btn_Case_Srh_Closed.Location = New System.Drawing.Point(0, 79)
        Me.btn_Case_Srh_Closed.Name = "btn_Case_Srh_Closed"
        Me.btn_Case_Srh_Closed.OnHoverBaseColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn_Case_Srh_Closed.OnHoverBorderColor = System.Drawing.Color.Black
        Me.btn_Case_Srh_Closed.OnHoverForeColor = System.Drawing.Color.White
        Me.btn_Case_Srh_Closed.OnHoverImage = Nothing
        Me.btn_Case_Srh_Closed.OnHoverLineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btn_Case_Srh_Closed.OnPressedColor = System.Drawing.Color.Black
        Me.btn_Case_Srh_Closed.Size = New System.Drawing.Size(241, 22)
        Me.btn_Case_Srh_Closed.TabIndex = 0
        Me.btn_Case_Srh_Closed.Text = "أظهر الجميع"
        Me.btn_Case_Srh_Closed.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GunaElipsePanel1
        '
        Me.GunaElipsePanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaElipsePanel1.BackColor = System.Drawing.Color.Transparent
        Me.GunaElipsePanel1.BaseColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.GunaElipsePanel1.Controls.Add(Me.TableLayoutPanel4)
        Me.GunaElipsePanel1.Controls.Add(Me.Guna2CirclePictureBox1)
        Me.GunaElipsePanel1.Controls.Add(Me.btn_Case_Srh_All)
        Me.GunaElipsePanel1.Location = New System.Drawing.Point(503, 46)
        Me.GunaElipsePanel1.Name = "GunaElipsePanel1"
        Me.GunaElipsePanel1.Size = New System.Drawing.Size(241, 101)
        Me.GunaElipsePanel1.TabIndex = 3
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.lbl_Cases_All, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.GunaLabel11, 0, 1)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(82, 17)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(155, 62)
        Me.TableLayoutPanel4.TabIndex = 4
        '
        'lbl_Cases_All
        '
        Me.lbl_Cases_All.AutoSize = True
        Me.lbl_Cases_All.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_Cases_All.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Cases_All.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Cases_All.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_Cases_All.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Cases_All.Name = "lbl_Cases_All"
        Me.lbl_Cases_All.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Cases_All.Size = New System.Drawing.Size(149, 34)
        Me.lbl_Cases_All.TabIndex = 3
        Me.lbl_Cases_All.Text = "0"
        Me.lbl_Cases_All.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GunaLabel11
        '
        Me.GunaLabel11.AutoSize = True
        Me.GunaLabel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel11.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GunaLabel11.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GunaLabel11.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel11.Name = "GunaLabel11"
        Me.GunaLabel11.Size = New System.Drawing.Size(149, 28)
        Me.GunaLabel11.TabIndex = 2
        Me.GunaLabel11.Text = "القضايا"
        Me.GunaLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Guna2CirclePictureBox1
        '
        Me.Guna2CirclePictureBox1.Image = CType(resources.GetObject("Guna2CirclePictureBox1.Image"), System.Drawing.Image)
        Me.Guna2CirclePictureBox1.InitialImage = Nothing
        Me.Guna2CirclePictureBox1.Location = New System.Drawing.Point(12, 9)
        Me.Guna2CirclePictureBox1.Name = "Guna2CirclePictureBox1"
        Me.Guna2CirclePictureBox1.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.Guna2CirclePictureBox1.ShadowDecoration.Parent = Me.Guna2CirclePictureBox1
        Me.Guna2CirclePictureBox1.Size = New System.Drawing.Size(65, 64)
        Me.Guna2CirclePictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Guna2CirclePictureBox1.TabIndex = 1
        Me.Guna2CirclePictureBox1.TabStop = False
        '
        'btn_Case_Srh_All
        '
        Me.btn_Case_Srh_All.AnimationHoverSpeed = 0.07!
        Me.btn_Case_Srh_All.AnimationSpeed = 0.03!
        Me.btn_Case_Srh_All.BaseColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btn_Case_Srh_All.BorderColor = System.Drawing.Color.Black
        Me.btn_Case_Srh_All.CheckedBaseColor = System.Drawing.Color.Gray
        Me.btn_Case_Srh_All.CheckedBorderColor = System.Drawing.Color.Black
        Me.btn_Case_Srh_All.CheckedForeColor = System.Drawing.Color.White
        Me.btn_Case_Srh_All.CheckedImage = CType(resources.GetObject("btn_Case_Srh_All.CheckedImage"), System.Drawing.Image)
        Me.btn_Case_Srh_All.CheckedLineColor = System.Drawing.Color.DimGray
        Me.btn_Case_Srh_All.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btn_Case_Srh_All.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btn_Case_Srh_All.FocusedColor = System.Drawing.Color.Empty
        Me.btn_Case_Srh_All.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Case_Srh_All.ForeColor = System.Drawing.Color.White
        Me.btn_Case_Srh_All.Image = CType(resources.GetObject("btn_Case_Srh_All.Image"), System.Drawing.Image)
        Me.btn_Case_Srh_All.ImageAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.btn_Case_Srh_All.ImageSize = New System.Drawing.Size(22, 22)
        Me.btn_Case_Srh_All.LineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btn_Case_Srh_All.Location = New System.Drawing.Point(0, 79)
        Me.btn_Case_Srh_All.Name = "btn_Case_Srh_All"
        Me.btn_Case_Srh_All.OnHoverBaseColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn_Case_Srh_All.OnHoverBorderColor = System.Drawing.Color.Black
        Me.btn_Case_Srh_All.OnHoverForeColor = System.Drawing.Color.White
        Me.btn_Case_Srh_All.OnHoverImage = Nothing
        Me.btn_Case_Srh_All.OnHoverLineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btn_Case_Srh_All.OnPressedColor = System.Drawing.Color.Black
        Me.btn_Case_Srh_All.Size = New System.Drawing.Size(241, 22)
        Me.btn_Case_Srh_All.TabIndex = 0
        Me.btn_Case_Srh_All.Text = "بحث"
        Me.btn_Case_Srh_All.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GunaElipsePanel2
        '
        Me.GunaElipsePanel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaElipsePanel2.BackColor = System.Drawing.Color.Transparent
        Me.GunaElipsePanel2.BaseColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.GunaElipsePanel2.Controls.Add(Me.TableLayoutPanel2)
        Me.GunaElipsePanel2.Controls.Add(Me.Guna2CirclePictureBox2)
        Me.GunaElipsePanel2.Controls.Add(Me.btn_Case_Srh_Running)
        Me.GunaElipsePanel2.Location = New System.Drawing.Point(9, 46)
        Me.GunaElipsePanel2.Name = "GunaElipsePanel2"
        Me.GunaElipsePanel2.Size = New System.Drawing.Size(241, 101)
        Me.GunaElipsePanel2.TabIndex = 4
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.lbl_Cases_Openned, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.GunaLabel9, 0, 1)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(82, 17)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(155, 62)
        Me.TableLayoutPanel2.TabIndex = 4
        '
        'lbl_Cases_Openned
        '
        Me.lbl_Cases_Openned.AutoSize = True
        Me.lbl_Cases_Openned.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_Cases_Openned.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Cases_Openned.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Cases_Openned.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_Cases_Openned.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Cases_Openned.Name = "lbl_Cases_Openned"
        Me.lbl_Cases_Openned.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Cases_Openned.Size = New System.Drawing.Size(149, 34)
        Me.lbl_Cases_Openned.TabIndex = 3
        Me.lbl_Cases_Openned.Text = "0"
        Me.lbl_Cases_Openned.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GunaLabel9
        '
        Me.GunaLabel9.AutoSize = True
        Me.GunaLabel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel9.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GunaLabel9.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GunaLabel9.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel9.Name = "GunaLabel9"
        Me.GunaLabel9.Size = New System.Drawing.Size(149, 28)
        Me.GunaLabel9.TabIndex = 2
        Me.GunaLabel9.Text = "القضايا السارية"
        Me.GunaLabel9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Guna2CirclePictureBox2
        '
        Me.Guna2CirclePictureBox2.Image = CType(resources.GetObject("Guna2CirclePictureBox2.Image"), System.Drawing.Image)
        Me.Guna2CirclePictureBox2.InitialImage = Nothing
        Me.Guna2CirclePictureBox2.Location = New System.Drawing.Point(12, 9)
        Me.Guna2CirclePictureBox2.Name = "Guna2CirclePictureBox2"
        Me.Guna2CirclePictureBox2.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.Guna2CirclePictureBox2.ShadowDecoration.Parent = Me.Guna2CirclePictureBox2
        Me.Guna2CirclePictureBox2.Size = New System.Drawing.Size(65, 64)
        Me.Guna2CirclePictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Guna2CirclePictureBox2.TabIndex = 1
        Me.Guna2CirclePictureBox2.TabStop = False
        '
        'btn_Case_Srh_Running
        '
        Me.btn_Case_Srh_Running.AnimationHoverSpeed = 0.07!
        Me.btn_Case_Srh_Running.AnimationSpeed = 0.03!
        Me.btn_Case_Srh_Running.BaseColor = System.Drawing.Color.FromArgb(CType(CType(73, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn_Case_Srh_Running.BorderColor = System.Drawing.Color.Black
        Me.btn_Case_Srh_Running.CheckedBaseColor = System.Drawing.Color.Gray
        Me.btn_Case_Srh_Running.CheckedBorderColor = System.Drawing.Color.Black
        Me.btn_Case_Srh_Running.CheckedForeColor = System.Drawing.Color.White
        Me.btn_Case_Srh_Running.CheckedImage = CType(resources.GetObject("btn_Case_Srh_Running.CheckedImage"), System.Drawing.Image)
        Me.btn_Case_Srh_Running.CheckedLineColor = System.Drawing.Color.DimGray
        Me.btn_Case_Srh_Running.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btn_Case_Srh_Running.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btn_Case_Srh_Running.FocusedColor = System.Drawing.Color.Empty
        Me.btn_Case_Srh_Running.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Case_Srh_Running.ForeColor = System.Drawing.Color.White
        Me.btn_Case_Srh_Running.Image = CType(resources.GetObject("btn_Case_Srh_Running.Image"), System.Drawing.Image)
        Me.btn_Case_Srh_Running.ImageAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.btn_Case_Srh_Running.ImageSize = New System.Drawing.Size(22, 22)
        Me.btn_Case_Srh_Running.LineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btn_Case_Srh_Running.Location = New System.Drawing.Point(0, 79)
        Me.btn_Case_Srh_Running.Name = "btn_Case_Srh_Running"
        Me.btn_Case_Srh_Running.OnHoverBaseColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn_Case_Srh_Running.OnHoverBorderColor = System.Drawing.Color.Black
        Me.btn_Case_Srh_Running.OnHoverForeColor = System.Drawing.Color.White
        Me.btn_Case_Srh_Running.OnHoverImage = Nothing
        Me.btn_Case_Srh_Running.OnHoverLineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btn_Case_Srh_Running.OnPressedColor = System.Drawing.Color.Black
        Me.btn_Case_Srh_Running.Size = New System.Drawing.Size(241, 22)
        Me.btn_Case_Srh_Running.TabIndex = 0
        Me.btn_Case_Srh_Running.Text = "أظهر الجميع"
        Me.btn_Case_Srh_Running.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Guna2Panel8
        '
        Me.Guna2Panel8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Guna2Panel8.BorderColor = System.Drawing.Color.Coral
        Me.Guna2Panel8.BorderRadius = 6
        Me.Guna2Panel8.BorderThickness = 1
        Me.Guna2Panel8.Controls.Add(Me.FLP_Cases_Last)
        Me.Guna2Panel8.Controls.Add(Me.GunaLabel53)
        Me.Guna2Panel8.Location = New System.Drawing.Point(1, 203)
        Me.Guna2Panel8.Name = "Guna2Panel8"
        Me.Guna2Panel8.ShadowDecoration.Parent = Me.Guna2Panel8
        Me.Guna2Panel8.Size = New System.Drawing.Size(459, 147)
        Me.Guna2Panel8.TabIndex = 39
        '
        'FLP_Cases_Last
        '
        Me.FLP_Cases_Last.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FLP_Cases_Last.AutoScroll = True
        Me.FLP_Cases_Last.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FLP_Cases_Last.Location = New System.Drawing.Point(4, 34)
        Me.FLP_Cases_Last.Name = "FLP_Cases_Last"
        Me.FLP_Cases_Last.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FLP_Cases_Last.Size = New System.Drawing.Size(447, 110)
        Me.FLP_Cases_Last.TabIndex = 30
        Me.FLP_Cases_Last.WrapContents = False
        '
        'GunaLabel53
        '
        Me.GunaLabel53.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaLabel53.AutoSize = True
        Me.GunaLabel53.Font = New System.Drawing.Font("Verdana", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel53.ForeColor = System.Drawing.Color.Teal
        Me.GunaLabel53.Location = New System.Drawing.Point(265, 8)
        Me.GunaLabel53.Name = "GunaLabel53"
        Me.GunaLabel53.Size = New System.Drawing.Size(186, 23)
        Me.GunaLabel53.TabIndex = 28
        Me.GunaLabel53.Text = "أخر خمسة قضايا تم تحديثها"
        '
        'BunifuCards19
        '
        Me.BunifuCards19.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BunifuCards19.BackColor = System.Drawing.Color.White
        Me.BunifuCards19.BorderRadius = 5
        Me.BunifuCards19.BottomSahddow = False
        Me.BunifuCards19.color = System.Drawing.Color.SlateGray
        Me.BunifuCards19.Controls.Add(Me.UC_LiveChart_V1_Cases)
        Me.BunifuCards19.LeftSahddow = False
        Me.BunifuCards19.Location = New System.Drawing.Point(474, 177)
        Me.BunifuCards19.Name = "BunifuCards19"
        Me.BunifuCards19.RightSahddow = False
        Me.BunifuCards19.ShadowDepth = 20
        Me.BunifuCards19.Size = New System.Drawing.Size(750, 170)
        Me.BunifuCards19.TabIndex = 38
        '
        'UC_LiveChart_V1_Cases
        '
        Me.UC_LiveChart_V1_Cases.chrtEnum = Common.Globals.MyChartType.None
        Me.UC_LiveChart_V1_Cases.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC_LiveChart_V1_Cases.intPartyCode = New Nullable(Of Long)(CType(0, Long))
        Me.UC_LiveChart_V1_Cases.intStatusFilter = New Nullable(Of Long)(CType(0, Long))
        Me.UC_LiveChart_V1_Cases.intVoucherFilter = New Nullable(Of Long)(CType(0, Long))
        Me.UC_LiveChart_V1_Cases.intYearFilter = New Nullable(Of Long)(CType(0, Long))
        Me.UC_LiveChart_V1_Cases.LC_ChartTypeFilter = Common.Globals.MyChartType.Cartisian
        Me.UC_LiveChart_V1_Cases.LC_IgnoreFirstRow = 0
        Me.UC_LiveChart_V1_Cases.LC_IsMoneyFilter = Common.Globals.YNFilter.YNhidden
        Me.UC_LiveChart_V1_Cases.LC_LegendFilter = LiveCharts.LegendLocation.Right
        Me.UC_LiveChart_V1_Cases.LC_Page_Color = System.Drawing.Color.White
        Me.UC_LiveChart_V1_Cases.LC_SeriesTypeFilter = Common.Globals.SeriesType_V2.Line
        Me.UC_LiveChart_V1_Cases.LC_YColumnFilter = Common.Globals.YColumnType.intMathNumber
        Me.UC_LiveChart_V1_Cases.LC_YNameFilter = Nothing
        Me.UC_LiveChart_V1_Cases.Location = New System.Drawing.Point(0, 0)
        Me.UC_LiveChart_V1_Cases.lstDashboard_Sended = Nothing
        Me.UC_LiveChart_V1_Cases.Name = "UC_LiveChart_V1_Cases"
        Me.UC_LiveChart_V1_Cases.ShowEnlarge = True
        Me.UC_LiveChart_V1_Cases.ShowSwitch = True
        Me.UC_LiveChart_V1_Cases.Size = New System.Drawing.Size(750, 170)
        Me.UC_LiveChart_V1_Cases.strPartyName = Nothing
        Me.UC_LiveChart_V1_Cases.TabIndex = 42
        '
        'BunifuCards3
        '
        Me.BunifuCards3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BunifuCards3.BackColor = System.Drawing.Color.White
        Me.BunifuCards3.BorderRadius = 5
        Me.BunifuCards3.BottomSahddow = False
        Me.BunifuCards3.color = System.Drawing.Color.DodgerBlue
        Me.BunifuCards3.Controls.Add(Me.FLP_Cases_results)
        Me.BunifuCards3.Controls.Add(Me.GunaLabel32)
        Me.BunifuCards3.LeftSahddow = False
        Me.BunifuCards3.Location = New System.Drawing.Point(0, 354)
        Me.BunifuCards3.Name = "BunifuCards3"
        Me.BunifuCards3.RightSahddow = False
        Me.BunifuCards3.ShadowDepth = 20
        Me.BunifuCards3.Size = New System.Drawing.Size(468, 229)
        Me.BunifuCards3.TabIndex = 41
        '
        'FLP_Cases_results
        '
        Me.FLP_Cases_results.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FLP_Cases_results.AutoScroll = True
        Me.FLP_Cases_results.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FLP_Cases_results.Location = New System.Drawing.Point(8, 36)
        Me.FLP_Cases_results.Name = "FLP_Cases_results"
        Me.FLP_Cases_results.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FLP_Cases_results.Size = New System.Drawing.Size(452, 190)
        Me.FLP_Cases_results.TabIndex = 29
        Me.FLP_Cases_results.WrapContents = False
        '
        'GunaLabel32
        '
        Me.GunaLabel32.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaLabel32.AutoSize = True
        Me.GunaLabel32.Font = New System.Drawing.Font("Verdana", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel32.ForeColor = System.Drawing.Color.Teal
        Me.GunaLabel32.Location = New System.Drawing.Point(230, 10)
        Me.GunaLabel32.Name = "GunaLabel32"
        Me.GunaLabel32.Size = New System.Drawing.Size(222, 23)
        Me.GunaLabel32.TabIndex = 27
        Me.GunaLabel32.Text = "نتائج أخر خمسة قضايا تم تحديثها"
        '
        'BunifuCards2
        '
        Me.BunifuCards2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BunifuCards2.BackColor = System.Drawing.Color.White
        Me.BunifuCards2.BorderRadius = 5
        Me.BunifuCards2.BottomSahddow = False
        Me.BunifuCards2.color = System.Drawing.Color.DarkGoldenrod
        Me.BunifuCards2.Controls.Add(btnOpenReport)
        Me.BunifuCards2.Controls.Add(btnHearSearch)
        Me.BunifuCards2.Controls.Add(btnAddHearing)
        Me.BunifuCards2.Controls.Add(Me.GunaLabel31)
        Me.BunifuCards2.Controls.Add(Me.FLPHearUndraft)
        Me.BunifuCards2.LeftSahddow = False
        Me.BunifuCards2.Location = New System.Drawing.Point(475, 354)
        Me.BunifuCards2.Name = "BunifuCards2"
        Me.BunifuCards2.RightSahddow = False
        Me.BunifuCards2.ShadowDepth = 20
        Me.BunifuCards2.Size = New System.Drawing.Size(749, 229)
        Me.BunifuCards2.TabIndex = 40
        '
        'GunaLabel31
        '
        Me.GunaLabel31.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaLabel31.AutoSize = True
        Me.GunaLabel31.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel31.ForeColor = System.Drawing.Color.Teal
        Me.GunaLabel31.Location = New System.Drawing.Point(483, 12)
        Me.GunaLabel31.Name = "GunaLabel31"
        Me.GunaLabel31.Size = New System.Drawing.Size(259, 25)
        Me.GunaLabel31.TabIndex = 25
        Me.GunaLabel31.Text = "اخر خمسة  جلسات الغير مرحلة"
        Me.GunaLabel31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FLPHearUndraft
        '
        Me.FLPHearUndraft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FLPHearUndraft.AutoScroll = True
        Me.FLPHearUndraft.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FLPHearUndraft.Location = New System.Drawing.Point(114, 47)
        Me.FLPHearUndraft.Name = "FLPHearUndraft"
        Me.FLPHearUndraft.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FLPHearUndraft.Size = New System.Drawing.Size(632, 182)
        Me.FLPHearUndraft.TabIndex = 28
        Me.FLPHearUndraft.WrapContents = False
        '
        'UC_LiveChart_V1_Pie_WinLose
        '
        Me.UC_LiveChart_V1_Pie_WinLose.chrtEnum = Common.Globals.MyChartType.None
        Me.UC_LiveChart_V1_Pie_WinLose.intPartyCode = New Nullable(Of Long)(CType(0, Long))
        Me.UC_LiveChart_V1_Pie_WinLose.intStatusFilter = New Nullable(Of Long)(CType(0, Long))
        Me.UC_LiveChart_V1_Pie_WinLose.intVoucherFilter = New Nullable(Of Long)(CType(0, Long))
        Me.UC_LiveChart_V1_Pie_WinLose.intYearFilter = New Nullable(Of Long)(CType(0, Long))
        Me.UC_LiveChart_V1_Pie_WinLose.LC_ChartTypeFilter = Common.Globals.MyChartType.Cartisian
        Me.UC_LiveChart_V1_Pie_WinLose.LC_IgnoreFirstRow = 0
        Me.UC_LiveChart_V1_Pie_WinLose.LC_IsMoneyFilter = Common.Globals.YNFilter.YNhidden
        Me.UC_LiveChart_V1_Pie_WinLose.LC_LegendFilter = LiveCharts.LegendLocation.Right
        Me.UC_LiveChart_V1_Pie_WinLose.LC_Page_Color = System.Drawing.Color.White
        Me.UC_LiveChart_V1_Pie_WinLose.LC_SeriesTypeFilter = Common.Globals.SeriesType_V2.Line
        Me.UC_LiveChart_V1_Pie_WinLose.LC_YColumnFilter = Common.Globals.YColumnType.intMathNumber
        Me.UC_LiveChart_V1_Pie_WinLose.LC_YNameFilter = Nothing
        Me.UC_LiveChart_V1_Pie_WinLose.Location = New System.Drawing.Point(0, 3)
        Me.UC_LiveChart_V1_Pie_WinLose.lstDashboard_Sended = Nothing
        Me.UC_LiveChart_V1_Pie_WinLose.Name = "UC_LiveChart_V1_Pie_WinLose"
        Me.UC_LiveChart_V1_Pie_WinLose.ShowEnlarge = False
        Me.UC_LiveChart_V1_Pie_WinLose.ShowSwitch = False
        Me.UC_LiveChart_V1_Pie_WinLose.Size = New System.Drawing.Size(460, 194)
        Me.UC_LiveChart_V1_Pie_WinLose.strPartyName = Nothing
        Me.UC_LiveChart_V1_Pie_WinLose.TabIndex = 0
        '
        'UC_LiveChart_V1_Pie
        '
        Me.UC_LiveChart_V1_Pie.chrtEnum = Common.Globals.MyChartType.None
        Me.UC_LiveChart_V1_Pie.intPartyCode = New Nullable(Of Long)(CType(0, Long))
        Me.UC_LiveChart_V1_Pie.intStatusFilter = New Nullable(Of Long)(CType(0, Long))
        Me.UC_LiveChart_V1_Pie.intVoucherFilter = New Nullable(Of Long)(CType(0, Long))
        Me.UC_LiveChart_V1_Pie.intYearFilter = New Nullable(Of Long)(CType(0, Long))
        Me.UC_LiveChart_V1_Pie.LC_ChartTypeFilter = Common.Globals.MyChartType.Cartisian
        Me.UC_LiveChart_V1_Pie.LC_IgnoreFirstRow = 0
        Me.UC_LiveChart_V1_Pie.LC_IsMoneyFilter = Common.Globals.YNFilter.YNhidden
        Me.UC_LiveChart_V1_Pie.LC_LegendFilter = LiveCharts.LegendLocation.Right
        Me.UC_LiveChart_V1_Pie.LC_Page_Color = System.Drawing.Color.White
        Me.UC_LiveChart_V1_Pie.LC_SeriesTypeFilter = Common.Globals.SeriesType_V2.Line
        Me.UC_LiveChart_V1_Pie.LC_YColumnFilter = Common.Globals.YColumnType.intMathNumber
        Me.UC_LiveChart_V1_Pie.LC_YNameFilter = Nothing
        Me.UC_LiveChart_V1_Pie.Location = New System.Drawing.Point(0, 13)
        Me.UC_LiveChart_V1_Pie.lstDashboard_Sended = Nothing
        Me.UC_LiveChart_V1_Pie.Name = "UC_LiveChart_V1_Pie"
        Me.UC_LiveChart_V1_Pie.ShowEnlarge = False
        Me.UC_LiveChart_V1_Pie.ShowSwitch = False
        Me.UC_LiveChart_V1_Pie.Size = New System.Drawing.Size(460, 156)
        Me.UC_LiveChart_V1_Pie.strPartyName = Nothing
        Me.UC_LiveChart_V1_Pie.TabIndex = 0
        '
        'UC_LiveChart_V12
        '
        Me.UC_LiveChart_V12.chrtEnum = Common.Globals.MyChartType.None
        Me.UC_LiveChart_V12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC_LiveChart_V12.intPartyCode = New Nullable(Of Long)(CType(0, Long))
        Me.UC_LiveChart_V12.intStatusFilter = New Nullable(Of Long)(CType(0, Long))
        Me.UC_LiveChart_V12.intVoucherFilter = New Nullable(Of Long)(CType(0, Long))
        Me.UC_LiveChart_V12.intYearFilter = New Nullable(Of Long)(CType(0, Long))
        Me.UC_LiveChart_V12.LC_ChartTypeFilter = Common.Globals.MyChartType.Cartisian
        Me.UC_LiveChart_V12.LC_IgnoreFirstRow = 0
        Me.UC_LiveChart_V12.LC_IsMoneyFilter = Common.Globals.YNFilter.YNhidden
        Me.UC_LiveChart_V12.LC_LegendFilter = LiveCharts.LegendLocation.Right
        Me.UC_LiveChart_V12.LC_Page_Color = System.Drawing.Color.White
        Me.UC_LiveChart_V12.LC_SeriesTypeFilter = Common.Globals.SeriesType_V2.Line
        Me.UC_LiveChart_V12.LC_YColumnFilter = Common.Globals.YColumnType.intMathNumber
        Me.UC_LiveChart_V12.LC_YNameFilter = Nothing
        Me.UC_LiveChart_V12.Location = New System.Drawing.Point(0, 0)
        Me.UC_LiveChart_V12.lstDashboard_Sended = Nothing
        Me.UC_LiveChart_V12.Name = "UC_LiveChart_V12"
        Me.UC_LiveChart_V12.ShowEnlarge = True
        Me.UC_LiveChart_V12.ShowSwitch = True
        Me.UC_LiveChart_V12.Size = New System.Drawing.Size(750, 148)
        Me.UC_LiveChart_V12.strPartyName = Nothing
        Me.UC_LiveChart_V12.TabIndex = 42
        '
        'UC_Cases
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BunifuCards3)
        Me.Controls.Add(Me.BunifuCards2)
        Me.Controls.Add(Me.UC_LiveChart_V1_Pie_WinLose)
        Me.Controls.Add(Me.Guna2Panel8)
        Me.Controls.Add(Me.BunifuCards19)
        Me.Controls.Add(Me.BunifuCards1)
        Me.Name = "UC_Cases"
        Me.Size = New System.Drawing.Size(1232, 586)
        Me.BunifuCards1.ResumeLayout(False)
        Me.BunifuCards1.PerformLayout()
        Me.GunaCM_Cases.ResumeLayout(False)
        Me.GunaElipsePanel3.ResumeLayout(False)
        CType(Me.Guna2PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.GunaElipsePanel1.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        CType(Me.Guna2CirclePictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GunaElipsePanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.Guna2CirclePictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Guna2Panel8.ResumeLayout(False)
        Me.Guna2Panel8.PerformLayout()
        Me.BunifuCards19.ResumeLayout(False)
        Me.BunifuCards3.ResumeLayout(False)
        Me.BunifuCards3.PerformLayout()
        Me.BunifuCards2.ResumeLayout(False)
        Me.BunifuCards2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BunifuCards1 As Bunifu.Framework.UI.BunifuCards
    Friend WithEvents btnUnlickCase As Guna.UI.WinForms.GunaImageButton
    Friend WithEvents btnDeleteMyCase As Guna.UI.WinForms.GunaImageButton
    Friend WithEvents GunaLabel30 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GIB_Cases_Setting As Guna.UI.WinForms.GunaImageButton
    Friend WithEvents GunaElipsePanel3 As Guna.UI.WinForms.GunaElipsePanel
    Friend WithEvents Guna2PictureBox1 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lbl_Cases_Closed As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel7 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents btn_Case_Srh_Closed As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents GunaElipsePanel1 As Guna.UI.WinForms.GunaElipsePanel
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lbl_Cases_All As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel11 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents Guna2CirclePictureBox1 As Guna.UI2.WinForms.Guna2CirclePictureBox
    Friend WithEvents btn_Case_Srh_All As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents GunaElipsePanel2 As Guna.UI.WinForms.GunaElipsePanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lbl_Cases_Openned As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel9 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents Guna2CirclePictureBox2 As Guna.UI2.WinForms.Guna2CirclePictureBox
    Friend WithEvents btn_Case_Srh_Running As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents Guna2Panel8 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents FLP_Cases_Last As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents GunaLabel53 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents BunifuCards19 As Bunifu.Framework.UI.BunifuCards
    Friend WithEvents BunifuCards3 As Bunifu.Framework.UI.BunifuCards
    Friend WithEvents FLP_Cases_results As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents GunaLabel32 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents BunifuCards2 As Bunifu.Framework.UI.BunifuCards
    Friend WithEvents GunaLabel31 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents FLPHearUndraft As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents GunaCM_Cases As Guna.UI.WinForms.GunaContextMenuStrip
    Friend WithEvents tsmLocations As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmCourtType As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmCourtDegree As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmJudges As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmJury As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmCaseSubjects As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmPartyCasesType As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmCaseType As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmCaseStatus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmAddCustomField As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cboDashBoard_Case_Yers As ctrComboBox

    Friend WithEvents UC_LiveChart_V1_Pie_WinLose As UC_LiveChart_V1
    Friend WithEvents UC_LiveChart_V1_Cases As UC_LiveChart_V1
    Friend WithEvents UC_LiveChart_V1_Pie As UC_LiveChart_V1
    Friend WithEvents UC_LiveChart_V12 As UC_LiveChart_V1
    Friend WithEvents tsmPartyTypeDef As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label1 As Label
End Class
