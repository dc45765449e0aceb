<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC_Party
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UC_Party))
        Dim btn_Company_Search As Guna.UI2.WinForms.Guna2Button
        Dim btn_Company_Create As Guna.UI2.WinForms.Guna2Button
        Dim btn_Party_Create As Guna.UI2.WinForms.Guna2Button
        Me.BunifuCards18 = New Bunifu.Framework.UI.BunifuCards()
        Me.UC_LiveChart_V11 = New NorreNor.UC_LiveChart_V1()
        Me.BunifuCards8 = New Bunifu.Framework.UI.BunifuCards()
        Me.FLP_Party_Last = New System.Windows.Forms.FlowLayoutPanel()
        Me.GunaLabel55 = New Guna.UI.WinForms.GunaLabel()
        Me.BunifuCards6 = New Bunifu.Framework.UI.BunifuCards()
        Me.btnUP_company = New Bunifu.Framework.UI.BunifuImageButton()
        Me.GunaLabel52 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaElipsePanel8 = New Guna.UI.WinForms.GunaElipsePanel()
        Me.TableLayoutPanel14 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_Party_Comapny = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel39 = New Guna.UI.WinForms.GunaLabel()
        Me.Guna2CirclePictureBox6 = New Guna.UI2.WinForms.Guna2CirclePictureBox()
        Me.btn_Party_Search_Comp = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.GIB_Party_Company_Setting = New Guna.UI.WinForms.GunaImageButton()
        Me.GunaCM_Company = New Guna.UI.WinForms.GunaContextMenuStrip()
        Me.tsmCompanySe = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmCompanyEstablish = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmCompanyStatus = New System.Windows.Forms.ToolStripMenuItem()
        Me.BunifuCards5 = New Bunifu.Framework.UI.BunifuCards()
        Me.GunaLabel34 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaElipsePanel9 = New Guna.UI.WinForms.GunaElipsePanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_Party_Experts = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel4 = New Guna.UI.WinForms.GunaLabel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_Party_Supplier = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel2 = New Guna.UI.WinForms.GunaLabel()
        Me.TableLayoutPanel15 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_Party_Others = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel41 = New Guna.UI.WinForms.GunaLabel()
        Me.TableLayoutPanel16 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_Party_Client = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel43 = New Guna.UI.WinForms.GunaLabel()
        Me.CPB_P_Experts = New Guna.UI2.WinForms.Guna2CircleProgressBar()
        Me.CPB_P_Supplier = New Guna.UI2.WinForms.Guna2CircleProgressBar()
        Me.CPB_P_Ag_lawyer = New Guna.UI2.WinForms.Guna2CircleProgressBar()
        Me.TableLayoutPanel19 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_Party_Ag_Lawyer = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel49 = New Guna.UI.WinForms.GunaLabel()
        Me.TableLayoutPanel17 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_Party_ofc_emp = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel45 = New Guna.UI.WinForms.GunaLabel()
        Me.TableLayoutPanel18 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_Party_Ofc_Lawyer = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel47 = New Guna.UI.WinForms.GunaLabel()
        Me.CPB_P_emp = New Guna.UI2.WinForms.Guna2CircleProgressBar()
        Me.CPB_P_ofc_lawyer = New Guna.UI2.WinForms.Guna2CircleProgressBar()
        Me.CPB_P_Others = New Guna.UI2.WinForms.Guna2CircleProgressBar()
        Me.CPB_P_Client = New Guna.UI2.WinForms.Guna2CircleProgressBar()
        Me.TableLayoutPanel20 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_Party_All = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel51 = New Guna.UI.WinForms.GunaLabel()
        Me.btn_Party_Search = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.Guna2CirclePictureBox7 = New Guna.UI2.WinForms.Guna2CirclePictureBox()
        Me.cboDashBoard_Party_Yers = New NorreNor.ctrComboBox()
        Me.GunaLabel1 = New Guna.UI.WinForms.GunaLabel()
        btn_Company_Search = New Guna.UI2.WinForms.Guna2Button()
        btn_Company_Create = New Guna.UI2.WinForms.Guna2Button()
        btn_Party_Create = New Guna.UI2.WinForms.Guna2Button()
        Me.BunifuCards18.SuspendLayout()
        Me.BunifuCards8.SuspendLayout()
        Me.BunifuCards6.SuspendLayout()
        CType(Me.btnUP_company, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GunaElipsePanel8.SuspendLayout()
        Me.TableLayoutPanel14.SuspendLayout()
        CType(Me.Guna2CirclePictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GunaCM_Company.SuspendLayout()
        Me.BunifuCards5.SuspendLayout()
        Me.GunaElipsePanel9.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel15.SuspendLayout()
        Me.TableLayoutPanel16.SuspendLayout()
        Me.TableLayoutPanel19.SuspendLayout()
        Me.TableLayoutPanel17.SuspendLayout()
        Me.TableLayoutPanel18.SuspendLayout()
        Me.TableLayoutPanel20.SuspendLayout()
        CType(Me.Guna2CirclePictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_Company_Search
        '
        btn_Company_Search.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        btn_Company_Search.CheckedState.Parent = btn_Company_Search
        btn_Company_Search.CustomImages.Parent = btn_Company_Search
        btn_Company_Search.FillColor = System.Drawing.Color.Empty
        btn_Company_Search.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        btn_Company_Search.ForeColor = System.Drawing.Color.DarkSlateGray
        btn_Company_Search.HoverState.CustomBorderColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(41, Byte), Integer))
        btn_Company_Search.HoverState.FillColor = System.Drawing.Color.White
        btn_Company_Search.HoverState.Image = CType(resources.GetObject("btn_Company_Search.HoverState.Image"), System.Drawing.Image)
        btn_Company_Search.HoverState.Parent = btn_Company_Search
        btn_Company_Search.Image = CType(resources.GetObject("btn_Company_Search.Image"), System.Drawing.Image)
        btn_Company_Search.ImageSize = New System.Drawing.Size(26, 26)
        btn_Company_Search.Location = New System.Drawing.Point(9, 9)
        btn_Company_Search.Name = "btn_Company_Search"
        btn_Company_Search.PressedDepth = 10
        btn_Company_Search.ShadowDecoration.Parent = btn_Company_Search
        btn_Company_Search.Size = New System.Drawing.Size(25, 25)
        btn_Company_Search.TabIndex = 26
        btn_Company_Search.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btn_Company_Create
        '
        btn_Company_Create.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        btn_Company_Create.CheckedState.Parent = btn_Company_Create
        btn_Company_Create.CustomImages.Parent = btn_Company_Create
        btn_Company_Create.FillColor = System.Drawing.Color.Empty
        btn_Company_Create.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btn_Company_Create.ForeColor = System.Drawing.Color.DarkSlateGray
        btn_Company_Create.HoverState.CustomBorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        btn_Company_Create.HoverState.FillColor = System.Drawing.Color.White
        btn_Company_Create.HoverState.Image = CType(resources.GetObject("btn_Company_Create.HoverState.Image"), System.Drawing.Image)
        btn_Company_Create.HoverState.Parent = btn_Company_Create
        btn_Company_Create.Image = CType(resources.GetObject("btn_Company_Create.Image"), System.Drawing.Image)
        btn_Company_Create.ImageSize = New System.Drawing.Size(25, 25)
        btn_Company_Create.Location = New System.Drawing.Point(76, 9)
        btn_Company_Create.Name = "btn_Company_Create"
        btn_Company_Create.PressedDepth = 10
        btn_Company_Create.ShadowDecoration.Parent = btn_Company_Create
        btn_Company_Create.Size = New System.Drawing.Size(25, 25)
        btn_Company_Create.TabIndex = 27
        btn_Company_Create.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        AddHandler btn_Company_Create.Click, AddressOf Me.btn_Company_Create_Click
        '
        'btn_Party_Create
        '
        btn_Party_Create.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        btn_Party_Create.CheckedState.Parent = btn_Party_Create
        btn_Party_Create.CustomImages.Parent = btn_Party_Create
        btn_Party_Create.FillColor = System.Drawing.Color.Empty
        btn_Party_Create.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btn_Party_Create.ForeColor = System.Drawing.Color.DarkSlateGray
        btn_Party_Create.HoverState.CustomBorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        btn_Party_Create.HoverState.FillColor = System.Drawing.Color.White
        btn_Party_Create.HoverState.Image = CType(resources.GetObject("btn_Party_Create.HoverState.Image"), System.Drawing.Image)
        btn_Party_Create.HoverState.Parent = btn_Party_Create
        btn_Party_Create.Image = CType(resources.GetObject("btn_Party_Create.Image"), System.Drawing.Image)
        btn_Party_Create.ImageSize = New System.Drawing.Size(25, 25)
        btn_Party_Create.Location = New System.Drawing.Point(642, 9)
        btn_Party_Create.Name = "btn_Party_Create"
        btn_Party_Create.PressedDepth = 10
        btn_Party_Create.ShadowDecoration.Parent = btn_Party_Create
        btn_Party_Create.Size = New System.Drawing.Size(25, 25)
        btn_Party_Create.TabIndex = 27
        btn_Party_Create.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        AddHandler btn_Party_Create.Click, AddressOf Me.btn_Party_Create_Click
        '
        'BunifuCards18
        '
        Me.BunifuCards18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BunifuCards18.BackColor = System.Drawing.Color.White
        Me.BunifuCards18.BorderRadius = 5
        Me.BunifuCards18.BottomSahddow = False
        Me.BunifuCards18.color = System.Drawing.Color.White
        Me.BunifuCards18.Controls.Add(Me.UC_LiveChart_V11)
        Me.BunifuCards18.LeftSahddow = False
        Me.BunifuCards18.Location = New System.Drawing.Point(398, 206)
        Me.BunifuCards18.Name = "BunifuCards18"
        Me.BunifuCards18.RightSahddow = False
        Me.BunifuCards18.ShadowDepth = 20
        Me.BunifuCards18.Size = New System.Drawing.Size(826, 185)
        Me.BunifuCards18.TabIndex = 36
        '
        'UC_LiveChart_V11
        '
        Me.UC_LiveChart_V11.chrtEnum = CType(0, Common.Globals.MyChartType)
        Me.UC_LiveChart_V11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC_LiveChart_V11.intPartyCode = New System.Nullable(Of Long)(CType(0, Long))
        Me.UC_LiveChart_V11.intStatusFilter = New System.Nullable(Of Long)(CType(0, Long))
        Me.UC_LiveChart_V11.intVoucherFilter = New System.Nullable(Of Long)(CType(0, Long))
        Me.UC_LiveChart_V11.intYearFilter = New System.Nullable(Of Long)(CType(0, Long))
        Me.UC_LiveChart_V11.LC_ChartTypeFilter = CType(1, Common.Globals.MyChartType)
        Me.UC_LiveChart_V11.LC_IgnoreFirstRow = 0
        Me.UC_LiveChart_V11.LC_IsMoneyFilter = 0
        Me.UC_LiveChart_V11.LC_LegendFilter = LiveCharts.LegendLocation.Right
        Me.UC_LiveChart_V11.LC_Page_Color = System.Drawing.Color.White
        Me.UC_LiveChart_V11.LC_SeriesTypeFilter = CType(7, Common.Globals.SeriesType_V2)
        Me.UC_LiveChart_V11.LC_YColumnFilter = CType(1, Common.Globals.YColumnType)
        Me.UC_LiveChart_V11.LC_YNameFilter = Nothing
        Me.UC_LiveChart_V11.Location = New System.Drawing.Point(0, 0)
        Me.UC_LiveChart_V11.lstDashboard_Sended = Nothing
        Me.UC_LiveChart_V11.Name = "UC_LiveChart_V11"
        Me.UC_LiveChart_V11.ShowEnlarge = True
        Me.UC_LiveChart_V11.ShowSwitch = True
        Me.UC_LiveChart_V11.Size = New System.Drawing.Size(826, 185)
        Me.UC_LiveChart_V11.strPartyName = Nothing
        Me.UC_LiveChart_V11.TabIndex = 1
        '
        'BunifuCards8
        '
        Me.BunifuCards8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BunifuCards8.BackColor = System.Drawing.Color.White
        Me.BunifuCards8.BorderRadius = 5
        Me.BunifuCards8.BottomSahddow = False
        Me.BunifuCards8.color = System.Drawing.Color.DodgerBlue
        Me.BunifuCards8.Controls.Add(Me.FLP_Party_Last)
        Me.BunifuCards8.Controls.Add(Me.GunaLabel55)
        Me.BunifuCards8.LeftSahddow = False
        Me.BunifuCards8.Location = New System.Drawing.Point(401, 397)
        Me.BunifuCards8.Name = "BunifuCards8"
        Me.BunifuCards8.RightSahddow = False
        Me.BunifuCards8.ShadowDepth = 20
        Me.BunifuCards8.Size = New System.Drawing.Size(564, 175)
        Me.BunifuCards8.TabIndex = 35
        '
        'FLP_Party_Last
        '
        Me.FLP_Party_Last.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FLP_Party_Last.AutoScroll = True
        Me.FLP_Party_Last.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FLP_Party_Last.Location = New System.Drawing.Point(9, 37)
        Me.FLP_Party_Last.Name = "FLP_Party_Last"
        Me.FLP_Party_Last.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FLP_Party_Last.Size = New System.Drawing.Size(550, 136)
        Me.FLP_Party_Last.TabIndex = 31
        Me.FLP_Party_Last.WrapContents = False
        '
        'GunaLabel55
        '
        Me.GunaLabel55.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaLabel55.AutoSize = True
        Me.GunaLabel55.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel55.ForeColor = System.Drawing.Color.Teal
        Me.GunaLabel55.Location = New System.Drawing.Point(369, 10)
        Me.GunaLabel55.Name = "GunaLabel55"
        Me.GunaLabel55.Size = New System.Drawing.Size(188, 23)
        Me.GunaLabel55.TabIndex = 27
        Me.GunaLabel55.Text = "أخر عشرة أفراد تم أضافتهم"
        '
        'BunifuCards6
        '
        Me.BunifuCards6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BunifuCards6.BackColor = System.Drawing.Color.White
        Me.BunifuCards6.BorderRadius = 5
        Me.BunifuCards6.BottomSahddow = False
        Me.BunifuCards6.color = System.Drawing.Color.MediumSeaGreen
        Me.BunifuCards6.Controls.Add(Me.btnUP_company)
        Me.BunifuCards6.Controls.Add(Me.GunaLabel52)
        Me.BunifuCards6.Controls.Add(Me.GunaElipsePanel8)
        Me.BunifuCards6.Controls.Add(Me.GIB_Party_Company_Setting)
        Me.BunifuCards6.Controls.Add(btn_Company_Search)
        Me.BunifuCards6.Controls.Add(btn_Company_Create)
        Me.BunifuCards6.LeftSahddow = False
        Me.BunifuCards6.Location = New System.Drawing.Point(972, 397)
        Me.BunifuCards6.Name = "BunifuCards6"
        Me.BunifuCards6.RightSahddow = False
        Me.BunifuCards6.ShadowDepth = 20
        Me.BunifuCards6.Size = New System.Drawing.Size(257, 179)
        Me.BunifuCards6.TabIndex = 34
        '
        'btnUP_company
        '
        Me.btnUP_company.BackColor = System.Drawing.Color.Transparent
        Me.btnUP_company.Image = CType(resources.GetObject("btnUP_company.Image"), System.Drawing.Image)
        Me.btnUP_company.ImageActive = Nothing
        Me.btnUP_company.Location = New System.Drawing.Point(235, 0)
        Me.btnUP_company.Name = "btnUP_company"
        Me.btnUP_company.Size = New System.Drawing.Size(22, 24)
        Me.btnUP_company.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnUP_company.TabIndex = 29
        Me.btnUP_company.TabStop = False
        Me.btnUP_company.Visible = False
        Me.btnUP_company.Zoom = 10
        '
        'GunaLabel52
        '
        Me.GunaLabel52.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaLabel52.AutoSize = True
        Me.GunaLabel52.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel52.ForeColor = System.Drawing.Color.Teal
        Me.GunaLabel52.Location = New System.Drawing.Point(107, 9)
        Me.GunaLabel52.Name = "GunaLabel52"
        Me.GunaLabel52.Size = New System.Drawing.Size(138, 25)
        Me.GunaLabel52.TabIndex = 26
        Me.GunaLabel52.Text = "ملخص الشركات"
        '
        'GunaElipsePanel8
        '
        Me.GunaElipsePanel8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaElipsePanel8.BackColor = System.Drawing.Color.Transparent
        Me.GunaElipsePanel8.BaseColor = System.Drawing.Color.MediumAquamarine
        Me.GunaElipsePanel8.Controls.Add(Me.TableLayoutPanel14)
        Me.GunaElipsePanel8.Controls.Add(Me.Guna2CirclePictureBox6)
        Me.GunaElipsePanel8.Controls.Add(Me.btn_Party_Search_Comp)
        Me.GunaElipsePanel8.Location = New System.Drawing.Point(9, 58)
        Me.GunaElipsePanel8.Name = "GunaElipsePanel8"
        Me.GunaElipsePanel8.Size = New System.Drawing.Size(241, 101)
        Me.GunaElipsePanel8.TabIndex = 27
        '
        'TableLayoutPanel14
        '
        Me.TableLayoutPanel14.ColumnCount = 1
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel14.Controls.Add(Me.lbl_Party_Comapny, 0, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.GunaLabel39, 0, 1)
        Me.TableLayoutPanel14.Location = New System.Drawing.Point(82, 17)
        Me.TableLayoutPanel14.Name = "TableLayoutPanel14"
        Me.TableLayoutPanel14.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel14.RowCount = 2
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel14.Size = New System.Drawing.Size(155, 62)
        Me.TableLayoutPanel14.TabIndex = 4
        '
        'lbl_Party_Comapny
        '
        Me.lbl_Party_Comapny.AutoSize = True
        Me.lbl_Party_Comapny.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Party_Comapny.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Party_Comapny.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_Party_Comapny.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Party_Comapny.Name = "lbl_Party_Comapny"
        Me.lbl_Party_Comapny.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Party_Comapny.Size = New System.Drawing.Size(149, 34)
        Me.lbl_Party_Comapny.TabIndex = 3
        Me.lbl_Party_Comapny.Text = "0"
        Me.lbl_Party_Comapny.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GunaLabel39
        '
        Me.GunaLabel39.AutoSize = True
        Me.GunaLabel39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel39.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GunaLabel39.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GunaLabel39.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel39.Name = "GunaLabel39"
        Me.GunaLabel39.Size = New System.Drawing.Size(149, 28)
        Me.GunaLabel39.TabIndex = 2
        Me.GunaLabel39.Text = "شركات"
        Me.GunaLabel39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Guna2CirclePictureBox6
        '
        Me.Guna2CirclePictureBox6.Image = CType(resources.GetObject("Guna2CirclePictureBox6.Image"), System.Drawing.Image)
        Me.Guna2CirclePictureBox6.InitialImage = Nothing
        Me.Guna2CirclePictureBox6.Location = New System.Drawing.Point(12, 9)
        Me.Guna2CirclePictureBox6.Name = "Guna2CirclePictureBox6"
        Me.Guna2CirclePictureBox6.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.Guna2CirclePictureBox6.ShadowDecoration.Parent = Me.Guna2CirclePictureBox6
        Me.Guna2CirclePictureBox6.Size = New System.Drawing.Size(65, 64)
        Me.Guna2CirclePictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Guna2CirclePictureBox6.TabIndex = 1
        Me.Guna2CirclePictureBox6.TabStop = False
        '
        'btn_Party_Search_Comp
        '
        Me.btn_Party_Search_Comp.AnimationHoverSpeed = 0.07!
        Me.btn_Party_Search_Comp.AnimationSpeed = 0.03!
        Me.btn_Party_Search_Comp.BaseColor = System.Drawing.Color.MediumSeaGreen
        Me.btn_Party_Search_Comp.BorderColor = System.Drawing.Color.Black
        Me.btn_Party_Search_Comp.CheckedBaseColor = System.Drawing.Color.Gray
        Me.btn_Party_Search_Comp.CheckedBorderColor = System.Drawing.Color.Black
        Me.btn_Party_Search_Comp.CheckedForeColor = System.Drawing.Color.White
        Me.btn_Party_Search_Comp.CheckedImage = CType(resources.GetObject("btn_Party_Search_Comp.CheckedImage"), System.Drawing.Image)
        Me.btn_Party_Search_Comp.CheckedLineColor = System.Drawing.Color.DimGray
        Me.btn_Party_Search_Comp.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btn_Party_Search_Comp.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btn_Party_Search_Comp.FocusedColor = System.Drawing.Color.Empty
        Me.btn_Party_Search_Comp.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Party_Search_Comp.ForeColor = System.Drawing.Color.White
        Me.btn_Party_Search_Comp.Image = CType(resources.GetObject("btn_Party_Search_Comp.Image"), System.Drawing.Image)
        Me.btn_Party_Search_Comp.ImageAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.btn_Party_Search_Comp.ImageSize = New System.Drawing.Size(22, 22)
        Me.btn_Party_Search_Comp.LineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btn_Party_Search_Comp.Location = New System.Drawing.Point(0, 79)
        Me.btn_Party_Search_Comp.Name = "btn_Party_Search_Comp"
        Me.btn_Party_Search_Comp.OnHoverBaseColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn_Party_Search_Comp.OnHoverBorderColor = System.Drawing.Color.Black
        Me.btn_Party_Search_Comp.OnHoverForeColor = System.Drawing.Color.White
        Me.btn_Party_Search_Comp.OnHoverImage = Nothing
        Me.btn_Party_Search_Comp.OnHoverLineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btn_Party_Search_Comp.OnPressedColor = System.Drawing.Color.Black
        Me.btn_Party_Search_Comp.Size = New System.Drawing.Size(241, 22)
        Me.btn_Party_Search_Comp.TabIndex = 0
        Me.btn_Party_Search_Comp.Text = "اظهر الجميع"
        Me.btn_Party_Search_Comp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GIB_Party_Company_Setting
        '
        Me.GIB_Party_Company_Setting.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GIB_Party_Company_Setting.ContextMenuStrip = Me.GunaCM_Company
        Me.GIB_Party_Company_Setting.DialogResult = System.Windows.Forms.DialogResult.None
        Me.GIB_Party_Company_Setting.Image = CType(resources.GetObject("GIB_Party_Company_Setting.Image"), System.Drawing.Image)
        Me.GIB_Party_Company_Setting.ImageSize = New System.Drawing.Size(25, 25)
        Me.GIB_Party_Company_Setting.Location = New System.Drawing.Point(45, 9)
        Me.GIB_Party_Company_Setting.Name = "GIB_Party_Company_Setting"
        Me.GIB_Party_Company_Setting.OnHoverImage = CType(resources.GetObject("GIB_Party_Company_Setting.OnHoverImage"), System.Drawing.Image)
        Me.GIB_Party_Company_Setting.OnHoverImageOffset = New System.Drawing.Point(0, 0)
        Me.GIB_Party_Company_Setting.Size = New System.Drawing.Size(25, 25)
        Me.GIB_Party_Company_Setting.TabIndex = 28
        '
        'GunaCM_Company
        '
        Me.GunaCM_Company.BackColor = System.Drawing.Color.White
        Me.GunaCM_Company.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaCM_Company.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.GunaCM_Company.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmCompanySe, Me.tsmCompanyEstablish, Me.tsmCompanyStatus})
        Me.GunaCM_Company.Name = "GunaCM_Users"
        Me.GunaCM_Company.RenderStyle.ArrowColor = System.Drawing.Color.Maroon
        Me.GunaCM_Company.RenderStyle.BorderColor = System.Drawing.Color.Gainsboro
        Me.GunaCM_Company.RenderStyle.ColorTable = Nothing
        Me.GunaCM_Company.RenderStyle.RoundedEdges = True
        Me.GunaCM_Company.RenderStyle.SelectionArrowColor = System.Drawing.Color.White
        Me.GunaCM_Company.RenderStyle.SelectionBackColor = System.Drawing.Color.Thistle
        Me.GunaCM_Company.RenderStyle.SelectionForeColor = System.Drawing.Color.DarkSlateGray
        Me.GunaCM_Company.RenderStyle.SeparatorColor = System.Drawing.Color.Gainsboro
        Me.GunaCM_Company.RenderStyle.TextRenderingHint = Guna.UI.WinForms.DrawingTextRenderingHint.SystemDefault
        Me.GunaCM_Company.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GunaCM_Company.Size = New System.Drawing.Size(194, 82)
        '
        'tsmCompanySe
        '
        Me.tsmCompanySe.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmCompanySe.Image = CType(resources.GetObject("tsmCompanySe.Image"), System.Drawing.Image)
        Me.tsmCompanySe.Name = "tsmCompanySe"
        Me.tsmCompanySe.Size = New System.Drawing.Size(193, 26)
        Me.tsmCompanySe.Text = "تعريف صفات الشركات"
        '
        'tsmCompanyEstablish
        '
        Me.tsmCompanyEstablish.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmCompanyEstablish.Image = CType(resources.GetObject("tsmCompanyEstablish.Image"), System.Drawing.Image)
        Me.tsmCompanyEstablish.Name = "tsmCompanyEstablish"
        Me.tsmCompanyEstablish.Size = New System.Drawing.Size(193, 26)
        Me.tsmCompanyEstablish.Text = "تعريف المؤسسات"
        '
        'tsmCompanyStatus
        '
        Me.tsmCompanyStatus.Image = CType(resources.GetObject("tsmCompanyStatus.Image"), System.Drawing.Image)
        Me.tsmCompanyStatus.Name = "tsmCompanyStatus"
        Me.tsmCompanyStatus.Size = New System.Drawing.Size(193, 26)
        Me.tsmCompanyStatus.Text = "تعريف حالات الشركة"
        '
        'BunifuCards5
        '
        Me.BunifuCards5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BunifuCards5.BackColor = System.Drawing.Color.White
        Me.BunifuCards5.BorderRadius = 5
        Me.BunifuCards5.BottomSahddow = False
        Me.BunifuCards5.color = System.Drawing.Color.DeepSkyBlue
        Me.BunifuCards5.Controls.Add(Me.GunaLabel34)
        Me.BunifuCards5.Controls.Add(Me.GunaElipsePanel9)
        Me.BunifuCards5.Controls.Add(btn_Party_Create)
        Me.BunifuCards5.Controls.Add(Me.cboDashBoard_Party_Yers)
        Me.BunifuCards5.LeftSahddow = False
        Me.BunifuCards5.Location = New System.Drawing.Point(398, 3)
        Me.BunifuCards5.Name = "BunifuCards5"
        Me.BunifuCards5.RightSahddow = False
        Me.BunifuCards5.ShadowDepth = 20
        Me.BunifuCards5.Size = New System.Drawing.Size(829, 201)
        Me.BunifuCards5.TabIndex = 33
        '
        'GunaLabel34
        '
        Me.GunaLabel34.AutoSize = True
        Me.GunaLabel34.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel34.ForeColor = System.Drawing.Color.Teal
        Me.GunaLabel34.Location = New System.Drawing.Point(674, 9)
        Me.GunaLabel34.Name = "GunaLabel34"
        Me.GunaLabel34.Size = New System.Drawing.Size(149, 25)
        Me.GunaLabel34.TabIndex = 26
        Me.GunaLabel34.Text = "ملخص المشاركين"
        '
        'GunaElipsePanel9
        '
        Me.GunaElipsePanel9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaElipsePanel9.BackColor = System.Drawing.Color.Transparent
        Me.GunaElipsePanel9.BaseColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.GunaElipsePanel9.Controls.Add(Me.TableLayoutPanel2)
        Me.GunaElipsePanel9.Controls.Add(Me.TableLayoutPanel1)
        Me.GunaElipsePanel9.Controls.Add(Me.TableLayoutPanel15)
        Me.GunaElipsePanel9.Controls.Add(Me.TableLayoutPanel16)
        Me.GunaElipsePanel9.Controls.Add(Me.CPB_P_Experts)
        Me.GunaElipsePanel9.Controls.Add(Me.CPB_P_Supplier)
        Me.GunaElipsePanel9.Controls.Add(Me.CPB_P_Ag_lawyer)
        Me.GunaElipsePanel9.Controls.Add(Me.TableLayoutPanel19)
        Me.GunaElipsePanel9.Controls.Add(Me.TableLayoutPanel17)
        Me.GunaElipsePanel9.Controls.Add(Me.TableLayoutPanel18)
        Me.GunaElipsePanel9.Controls.Add(Me.CPB_P_emp)
        Me.GunaElipsePanel9.Controls.Add(Me.CPB_P_ofc_lawyer)
        Me.GunaElipsePanel9.Controls.Add(Me.CPB_P_Others)
        Me.GunaElipsePanel9.Controls.Add(Me.CPB_P_Client)
        Me.GunaElipsePanel9.Controls.Add(Me.TableLayoutPanel20)
        Me.GunaElipsePanel9.Controls.Add(Me.btn_Party_Search)
        Me.GunaElipsePanel9.Controls.Add(Me.Guna2CirclePictureBox7)
        Me.GunaElipsePanel9.Location = New System.Drawing.Point(3, 41)
        Me.GunaElipsePanel9.Name = "GunaElipsePanel9"
        Me.GunaElipsePanel9.Size = New System.Drawing.Size(823, 156)
        Me.GunaElipsePanel9.TabIndex = 12
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.lbl_Party_Experts, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.GunaLabel4, 0, 1)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(289, 70)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(89, 62)
        Me.TableLayoutPanel2.TabIndex = 38
        '
        'lbl_Party_Experts
        '
        Me.lbl_Party_Experts.AutoSize = True
        Me.lbl_Party_Experts.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_Party_Experts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Party_Experts.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Party_Experts.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_Party_Experts.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Party_Experts.Name = "lbl_Party_Experts"
        Me.lbl_Party_Experts.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Party_Experts.Size = New System.Drawing.Size(83, 34)
        Me.lbl_Party_Experts.TabIndex = 3
        Me.lbl_Party_Experts.Text = "0"
        Me.lbl_Party_Experts.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GunaLabel4
        '
        Me.GunaLabel4.AutoSize = True
        Me.GunaLabel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel4.Font = New System.Drawing.Font("Times New Roman", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GunaLabel4.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel4.Name = "GunaLabel4"
        Me.GunaLabel4.Size = New System.Drawing.Size(83, 28)
        Me.GunaLabel4.TabIndex = 10
        Me.GunaLabel4.Text = "خبراء"
        Me.GunaLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lbl_Party_Supplier, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GunaLabel2, 0, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(387, 70)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(89, 62)
        Me.TableLayoutPanel1.TabIndex = 38
        '
        'lbl_Party_Supplier
        '
        Me.lbl_Party_Supplier.AutoSize = True
        Me.lbl_Party_Supplier.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_Party_Supplier.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Party_Supplier.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Party_Supplier.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_Party_Supplier.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Party_Supplier.Name = "lbl_Party_Supplier"
        Me.lbl_Party_Supplier.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Party_Supplier.Size = New System.Drawing.Size(83, 34)
        Me.lbl_Party_Supplier.TabIndex = 3
        Me.lbl_Party_Supplier.Text = "0"
        Me.lbl_Party_Supplier.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GunaLabel2
        '
        Me.GunaLabel2.AutoSize = True
        Me.GunaLabel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel2.Font = New System.Drawing.Font("Times New Roman", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GunaLabel2.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel2.Name = "GunaLabel2"
        Me.GunaLabel2.Size = New System.Drawing.Size(83, 28)
        Me.GunaLabel2.TabIndex = 10
        Me.GunaLabel2.Text = "موردين"
        Me.GunaLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel15
        '
        Me.TableLayoutPanel15.ColumnCount = 1
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel15.Controls.Add(Me.lbl_Party_Others, 0, 0)
        Me.TableLayoutPanel15.Controls.Add(Me.GunaLabel41, 0, 1)
        Me.TableLayoutPanel15.Location = New System.Drawing.Point(483, 70)
        Me.TableLayoutPanel15.Name = "TableLayoutPanel15"
        Me.TableLayoutPanel15.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel15.RowCount = 2
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel15.Size = New System.Drawing.Size(89, 62)
        Me.TableLayoutPanel15.TabIndex = 19
        '
        'lbl_Party_Others
        '
        Me.lbl_Party_Others.AutoSize = True
        Me.lbl_Party_Others.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_Party_Others.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Party_Others.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Party_Others.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_Party_Others.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Party_Others.Name = "lbl_Party_Others"
        Me.lbl_Party_Others.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Party_Others.Size = New System.Drawing.Size(83, 34)
        Me.lbl_Party_Others.TabIndex = 3
        Me.lbl_Party_Others.Text = "0"
        Me.lbl_Party_Others.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GunaLabel41
        '
        Me.GunaLabel41.AutoSize = True
        Me.GunaLabel41.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel41.Font = New System.Drawing.Font("Times New Roman", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GunaLabel41.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel41.Name = "GunaLabel41"
        Me.GunaLabel41.Size = New System.Drawing.Size(83, 28)
        Me.GunaLabel41.TabIndex = 13
        Me.GunaLabel41.Tag = ""
        Me.GunaLabel41.Text = "مشاركين"
        Me.GunaLabel41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel16
        '
        Me.TableLayoutPanel16.ColumnCount = 1
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel16.Controls.Add(Me.lbl_Party_Client, 0, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.GunaLabel43, 0, 1)
        Me.TableLayoutPanel16.Location = New System.Drawing.Point(578, 70)
        Me.TableLayoutPanel16.Name = "TableLayoutPanel16"
        Me.TableLayoutPanel16.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel16.RowCount = 2
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel16.Size = New System.Drawing.Size(89, 62)
        Me.TableLayoutPanel16.TabIndex = 18
        '
        'lbl_Party_Client
        '
        Me.lbl_Party_Client.AutoSize = True
        Me.lbl_Party_Client.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_Party_Client.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Party_Client.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Party_Client.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_Party_Client.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Party_Client.Name = "lbl_Party_Client"
        Me.lbl_Party_Client.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Party_Client.Size = New System.Drawing.Size(83, 34)
        Me.lbl_Party_Client.TabIndex = 3
        Me.lbl_Party_Client.Text = "0"
        Me.lbl_Party_Client.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GunaLabel43
        '
        Me.GunaLabel43.AutoSize = True
        Me.GunaLabel43.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel43.Font = New System.Drawing.Font("Times New Roman", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GunaLabel43.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel43.Name = "GunaLabel43"
        Me.GunaLabel43.Size = New System.Drawing.Size(83, 28)
        Me.GunaLabel43.TabIndex = 11
        Me.GunaLabel43.Text = "عملاء"
        Me.GunaLabel43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CPB_P_Experts
        '
        Me.CPB_P_Experts.Animated = True
        Me.CPB_P_Experts.FillColor = System.Drawing.Color.SeaShell
        Me.CPB_P_Experts.FillThickness = 6
        Me.CPB_P_Experts.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.CPB_P_Experts.ForeColor = System.Drawing.Color.White
        Me.CPB_P_Experts.Location = New System.Drawing.Point(308, 12)
        Me.CPB_P_Experts.Name = "CPB_P_Experts"
        Me.CPB_P_Experts.ProgressColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CPB_P_Experts.ProgressColor2 = System.Drawing.Color.Teal
        Me.CPB_P_Experts.ProgressEndCap = System.Drawing.Drawing2D.LineCap.SquareAnchor
        Me.CPB_P_Experts.ProgressThickness = 6
        Me.CPB_P_Experts.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CPB_P_Experts.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.CPB_P_Experts.ShadowDecoration.Parent = Me.CPB_P_Experts
        Me.CPB_P_Experts.ShowPercentage = True
        Me.CPB_P_Experts.Size = New System.Drawing.Size(58, 55)
        Me.CPB_P_Experts.TabIndex = 37
        '
        'CPB_P_Supplier
        '
        Me.CPB_P_Supplier.Animated = True
        Me.CPB_P_Supplier.FillColor = System.Drawing.Color.SeaShell
        Me.CPB_P_Supplier.FillThickness = 6
        Me.CPB_P_Supplier.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.CPB_P_Supplier.ForeColor = System.Drawing.Color.White
        Me.CPB_P_Supplier.Location = New System.Drawing.Point(406, 12)
        Me.CPB_P_Supplier.Name = "CPB_P_Supplier"
        Me.CPB_P_Supplier.ProgressColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CPB_P_Supplier.ProgressColor2 = System.Drawing.Color.Teal
        Me.CPB_P_Supplier.ProgressEndCap = System.Drawing.Drawing2D.LineCap.SquareAnchor
        Me.CPB_P_Supplier.ProgressThickness = 6
        Me.CPB_P_Supplier.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CPB_P_Supplier.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.CPB_P_Supplier.ShadowDecoration.Parent = Me.CPB_P_Supplier
        Me.CPB_P_Supplier.ShowPercentage = True
        Me.CPB_P_Supplier.Size = New System.Drawing.Size(58, 55)
        Me.CPB_P_Supplier.TabIndex = 37
        '
        'CPB_P_Ag_lawyer
        '
        Me.CPB_P_Ag_lawyer.Animated = True
        Me.CPB_P_Ag_lawyer.FillColor = System.Drawing.Color.SeaShell
        Me.CPB_P_Ag_lawyer.FillThickness = 6
        Me.CPB_P_Ag_lawyer.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.CPB_P_Ag_lawyer.ForeColor = System.Drawing.Color.White
        Me.CPB_P_Ag_lawyer.Location = New System.Drawing.Point(211, 12)
        Me.CPB_P_Ag_lawyer.Name = "CPB_P_Ag_lawyer"
        Me.CPB_P_Ag_lawyer.ProgressColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CPB_P_Ag_lawyer.ProgressColor2 = System.Drawing.Color.DarkSlateGray
        Me.CPB_P_Ag_lawyer.ProgressEndCap = System.Drawing.Drawing2D.LineCap.SquareAnchor
        Me.CPB_P_Ag_lawyer.ProgressThickness = 6
        Me.CPB_P_Ag_lawyer.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CPB_P_Ag_lawyer.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.CPB_P_Ag_lawyer.ShadowDecoration.Parent = Me.CPB_P_Ag_lawyer
        Me.CPB_P_Ag_lawyer.ShowPercentage = True
        Me.CPB_P_Ag_lawyer.Size = New System.Drawing.Size(58, 55)
        Me.CPB_P_Ag_lawyer.TabIndex = 8
        '
        'TableLayoutPanel19
        '
        Me.TableLayoutPanel19.ColumnCount = 1
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel19.Controls.Add(Me.lbl_Party_Ag_Lawyer, 0, 0)
        Me.TableLayoutPanel19.Controls.Add(Me.GunaLabel49, 0, 1)
        Me.TableLayoutPanel19.Location = New System.Drawing.Point(194, 70)
        Me.TableLayoutPanel19.Name = "TableLayoutPanel19"
        Me.TableLayoutPanel19.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel19.RowCount = 2
        Me.TableLayoutPanel19.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel19.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel19.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel19.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel19.Size = New System.Drawing.Size(89, 62)
        Me.TableLayoutPanel19.TabIndex = 15
        '
        'lbl_Party_Ag_Lawyer
        '
        Me.lbl_Party_Ag_Lawyer.AutoSize = True
        Me.lbl_Party_Ag_Lawyer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_Party_Ag_Lawyer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Party_Ag_Lawyer.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Party_Ag_Lawyer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_Party_Ag_Lawyer.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Party_Ag_Lawyer.Name = "lbl_Party_Ag_Lawyer"
        Me.lbl_Party_Ag_Lawyer.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Party_Ag_Lawyer.Size = New System.Drawing.Size(83, 34)
        Me.lbl_Party_Ag_Lawyer.TabIndex = 3
        Me.lbl_Party_Ag_Lawyer.Text = "0"
        Me.lbl_Party_Ag_Lawyer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GunaLabel49
        '
        Me.GunaLabel49.AutoSize = True
        Me.GunaLabel49.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel49.Font = New System.Drawing.Font("Times New Roman", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel49.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GunaLabel49.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel49.Name = "GunaLabel49"
        Me.GunaLabel49.Size = New System.Drawing.Size(83, 28)
        Me.GunaLabel49.TabIndex = 10
        Me.GunaLabel49.Tag = ""
        Me.GunaLabel49.Text = "محامي خصم"
        Me.GunaLabel49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel17
        '
        Me.TableLayoutPanel17.ColumnCount = 1
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel17.Controls.Add(Me.lbl_Party_ofc_emp, 0, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.GunaLabel45, 0, 1)
        Me.TableLayoutPanel17.Location = New System.Drawing.Point(6, 70)
        Me.TableLayoutPanel17.Name = "TableLayoutPanel17"
        Me.TableLayoutPanel17.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel17.RowCount = 2
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel17.Size = New System.Drawing.Size(89, 62)
        Me.TableLayoutPanel17.TabIndex = 17
        '
        'lbl_Party_ofc_emp
        '
        Me.lbl_Party_ofc_emp.AutoSize = True
        Me.lbl_Party_ofc_emp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_Party_ofc_emp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Party_ofc_emp.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Party_ofc_emp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_Party_ofc_emp.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Party_ofc_emp.Name = "lbl_Party_ofc_emp"
        Me.lbl_Party_ofc_emp.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Party_ofc_emp.Size = New System.Drawing.Size(83, 34)
        Me.lbl_Party_ofc_emp.TabIndex = 3
        Me.lbl_Party_ofc_emp.Text = "0"
        Me.lbl_Party_ofc_emp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GunaLabel45
        '
        Me.GunaLabel45.AutoSize = True
        Me.GunaLabel45.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel45.Font = New System.Drawing.Font("Times New Roman", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GunaLabel45.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel45.Name = "GunaLabel45"
        Me.GunaLabel45.Size = New System.Drawing.Size(83, 28)
        Me.GunaLabel45.TabIndex = 12
        Me.GunaLabel45.Text = "موظف مكتب"
        Me.GunaLabel45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel18
        '
        Me.TableLayoutPanel18.ColumnCount = 1
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel18.Controls.Add(Me.lbl_Party_Ofc_Lawyer, 0, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.GunaLabel47, 0, 1)
        Me.TableLayoutPanel18.Location = New System.Drawing.Point(100, 70)
        Me.TableLayoutPanel18.Name = "TableLayoutPanel18"
        Me.TableLayoutPanel18.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel18.RowCount = 2
        Me.TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel18.Size = New System.Drawing.Size(89, 62)
        Me.TableLayoutPanel18.TabIndex = 16
        '
        'lbl_Party_Ofc_Lawyer
        '
        Me.lbl_Party_Ofc_Lawyer.AutoSize = True
        Me.lbl_Party_Ofc_Lawyer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_Party_Ofc_Lawyer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Party_Ofc_Lawyer.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Party_Ofc_Lawyer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_Party_Ofc_Lawyer.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Party_Ofc_Lawyer.Name = "lbl_Party_Ofc_Lawyer"
        Me.lbl_Party_Ofc_Lawyer.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Party_Ofc_Lawyer.Size = New System.Drawing.Size(83, 34)
        Me.lbl_Party_Ofc_Lawyer.TabIndex = 3
        Me.lbl_Party_Ofc_Lawyer.Text = "0"
        Me.lbl_Party_Ofc_Lawyer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GunaLabel47
        '
        Me.GunaLabel47.AutoSize = True
        Me.GunaLabel47.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel47.Font = New System.Drawing.Font("Times New Roman", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel47.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GunaLabel47.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel47.Name = "GunaLabel47"
        Me.GunaLabel47.Size = New System.Drawing.Size(83, 28)
        Me.GunaLabel47.TabIndex = 14
        Me.GunaLabel47.Text = "محامي مكتب"
        Me.GunaLabel47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CPB_P_emp
        '
        Me.CPB_P_emp.Animated = True
        Me.CPB_P_emp.AnimationSpeed = CType(0.8!, Single)
        Me.CPB_P_emp.FillColor = System.Drawing.Color.SeaShell
        Me.CPB_P_emp.FillThickness = 6
        Me.CPB_P_emp.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.CPB_P_emp.ForeColor = System.Drawing.Color.White
        Me.CPB_P_emp.Location = New System.Drawing.Point(20, 12)
        Me.CPB_P_emp.Name = "CPB_P_emp"
        Me.CPB_P_emp.ProgressColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CPB_P_emp.ProgressColor2 = System.Drawing.Color.Teal
        Me.CPB_P_emp.ProgressEndCap = System.Drawing.Drawing2D.LineCap.ArrowAnchor
        Me.CPB_P_emp.ProgressThickness = 6
        Me.CPB_P_emp.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CPB_P_emp.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.CPB_P_emp.ShadowDecoration.Parent = Me.CPB_P_emp
        Me.CPB_P_emp.ShowPercentage = True
        Me.CPB_P_emp.Size = New System.Drawing.Size(58, 55)
        Me.CPB_P_emp.TabIndex = 8
        '
        'CPB_P_ofc_lawyer
        '
        Me.CPB_P_ofc_lawyer.Animated = True
        Me.CPB_P_ofc_lawyer.AnimationSpeed = CType(0.7!, Single)
        Me.CPB_P_ofc_lawyer.FillColor = System.Drawing.Color.SeaShell
        Me.CPB_P_ofc_lawyer.FillThickness = 6
        Me.CPB_P_ofc_lawyer.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.CPB_P_ofc_lawyer.ForeColor = System.Drawing.Color.White
        Me.CPB_P_ofc_lawyer.Location = New System.Drawing.Point(117, 12)
        Me.CPB_P_ofc_lawyer.Name = "CPB_P_ofc_lawyer"
        Me.CPB_P_ofc_lawyer.ProgressColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CPB_P_ofc_lawyer.ProgressColor2 = System.Drawing.Color.Teal
        Me.CPB_P_ofc_lawyer.ProgressEndCap = System.Drawing.Drawing2D.LineCap.Triangle
        Me.CPB_P_ofc_lawyer.ProgressThickness = 6
        Me.CPB_P_ofc_lawyer.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CPB_P_ofc_lawyer.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.CPB_P_ofc_lawyer.ShadowDecoration.Parent = Me.CPB_P_ofc_lawyer
        Me.CPB_P_ofc_lawyer.ShowPercentage = True
        Me.CPB_P_ofc_lawyer.Size = New System.Drawing.Size(58, 55)
        Me.CPB_P_ofc_lawyer.TabIndex = 9
        '
        'CPB_P_Others
        '
        Me.CPB_P_Others.Animated = True
        Me.CPB_P_Others.AnimationSpeed = CType(0.4!, Single)
        Me.CPB_P_Others.FillColor = System.Drawing.Color.SeaShell
        Me.CPB_P_Others.FillThickness = 6
        Me.CPB_P_Others.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.CPB_P_Others.ForeColor = System.Drawing.Color.White
        Me.CPB_P_Others.Location = New System.Drawing.Point(501, 12)
        Me.CPB_P_Others.Name = "CPB_P_Others"
        Me.CPB_P_Others.ProgressColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CPB_P_Others.ProgressColor2 = System.Drawing.Color.Teal
        Me.CPB_P_Others.ProgressEndCap = System.Drawing.Drawing2D.LineCap.DiamondAnchor
        Me.CPB_P_Others.ProgressThickness = 6
        Me.CPB_P_Others.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CPB_P_Others.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.CPB_P_Others.ShadowDecoration.Parent = Me.CPB_P_Others
        Me.CPB_P_Others.ShowPercentage = True
        Me.CPB_P_Others.Size = New System.Drawing.Size(58, 55)
        Me.CPB_P_Others.TabIndex = 7
        '
        'CPB_P_Client
        '
        Me.CPB_P_Client.Animated = True
        Me.CPB_P_Client.AnimationSpeed = CType(0.5!, Single)
        Me.CPB_P_Client.FillColor = System.Drawing.Color.SeaShell
        Me.CPB_P_Client.FillThickness = 6
        Me.CPB_P_Client.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.CPB_P_Client.ForeColor = System.Drawing.Color.White
        Me.CPB_P_Client.Location = New System.Drawing.Point(594, 12)
        Me.CPB_P_Client.Name = "CPB_P_Client"
        Me.CPB_P_Client.ProgressColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CPB_P_Client.ProgressColor2 = System.Drawing.Color.Teal
        Me.CPB_P_Client.ProgressEndCap = System.Drawing.Drawing2D.LineCap.RoundAnchor
        Me.CPB_P_Client.ProgressThickness = 6
        Me.CPB_P_Client.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CPB_P_Client.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.CPB_P_Client.ShadowDecoration.Parent = Me.CPB_P_Client
        Me.CPB_P_Client.ShowPercentage = True
        Me.CPB_P_Client.Size = New System.Drawing.Size(58, 55)
        Me.CPB_P_Client.TabIndex = 6
        '
        'TableLayoutPanel20
        '
        Me.TableLayoutPanel20.ColumnCount = 1
        Me.TableLayoutPanel20.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel20.Controls.Add(Me.lbl_Party_All, 0, 0)
        Me.TableLayoutPanel20.Controls.Add(Me.GunaLabel51, 0, 1)
        Me.TableLayoutPanel20.Location = New System.Drawing.Point(670, 69)
        Me.TableLayoutPanel20.Name = "TableLayoutPanel20"
        Me.TableLayoutPanel20.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel20.RowCount = 2
        Me.TableLayoutPanel20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel20.Size = New System.Drawing.Size(148, 62)
        Me.TableLayoutPanel20.TabIndex = 4
        '
        'lbl_Party_All
        '
        Me.lbl_Party_All.AutoSize = True
        Me.lbl_Party_All.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Party_All.Font = New System.Drawing.Font("Verdana", 17.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Party_All.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_Party_All.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Party_All.Name = "lbl_Party_All"
        Me.lbl_Party_All.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Party_All.Size = New System.Drawing.Size(142, 34)
        Me.lbl_Party_All.TabIndex = 3
        Me.lbl_Party_All.Text = "10000123"
        Me.lbl_Party_All.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GunaLabel51
        '
        Me.GunaLabel51.AutoSize = True
        Me.GunaLabel51.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel51.Font = New System.Drawing.Font("Times New Roman", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GunaLabel51.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GunaLabel51.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel51.Name = "GunaLabel51"
        Me.GunaLabel51.Size = New System.Drawing.Size(142, 28)
        Me.GunaLabel51.TabIndex = 2
        Me.GunaLabel51.Text = "جميع الافراد"
        Me.GunaLabel51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_Party_Search
        '
        Me.btn_Party_Search.AnimationHoverSpeed = 0.07!
        Me.btn_Party_Search.AnimationSpeed = 0.03!
        Me.btn_Party_Search.BaseColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.btn_Party_Search.BorderColor = System.Drawing.Color.Black
        Me.btn_Party_Search.CheckedBaseColor = System.Drawing.Color.Gray
        Me.btn_Party_Search.CheckedBorderColor = System.Drawing.Color.Black
        Me.btn_Party_Search.CheckedForeColor = System.Drawing.Color.White
        Me.btn_Party_Search.CheckedImage = CType(resources.GetObject("btn_Party_Search.CheckedImage"), System.Drawing.Image)
        Me.btn_Party_Search.CheckedLineColor = System.Drawing.Color.DimGray
        Me.btn_Party_Search.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btn_Party_Search.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btn_Party_Search.FocusedColor = System.Drawing.Color.Empty
        Me.btn_Party_Search.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Party_Search.ForeColor = System.Drawing.Color.White
        Me.btn_Party_Search.Image = CType(resources.GetObject("btn_Party_Search.Image"), System.Drawing.Image)
        Me.btn_Party_Search.ImageAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.btn_Party_Search.ImageSize = New System.Drawing.Size(22, 22)
        Me.btn_Party_Search.LineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btn_Party_Search.Location = New System.Drawing.Point(0, 134)
        Me.btn_Party_Search.Name = "btn_Party_Search"
        Me.btn_Party_Search.OnHoverBaseColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn_Party_Search.OnHoverBorderColor = System.Drawing.Color.Black
        Me.btn_Party_Search.OnHoverForeColor = System.Drawing.Color.White
        Me.btn_Party_Search.OnHoverImage = Nothing
        Me.btn_Party_Search.OnHoverLineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btn_Party_Search.OnPressedColor = System.Drawing.Color.Black
        Me.btn_Party_Search.Size = New System.Drawing.Size(823, 22)
        Me.btn_Party_Search.TabIndex = 0
        Me.btn_Party_Search.Text = "بحث"
        Me.btn_Party_Search.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Guna2CirclePictureBox7
        '
        Me.Guna2CirclePictureBox7.Image = CType(resources.GetObject("Guna2CirclePictureBox7.Image"), System.Drawing.Image)
        Me.Guna2CirclePictureBox7.InitialImage = Nothing
        Me.Guna2CirclePictureBox7.Location = New System.Drawing.Point(753, 3)
        Me.Guna2CirclePictureBox7.Name = "Guna2CirclePictureBox7"
        Me.Guna2CirclePictureBox7.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.Guna2CirclePictureBox7.ShadowDecoration.Parent = Me.Guna2CirclePictureBox7
        Me.Guna2CirclePictureBox7.Size = New System.Drawing.Size(65, 64)
        Me.Guna2CirclePictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Guna2CirclePictureBox7.TabIndex = 5
        Me.Guna2CirclePictureBox7.TabStop = False
        '
        'cboDashBoard_Party_Yers
        '
        Me.cboDashBoard_Party_Yers.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboDashBoard_Party_Yers.DataSource = Nothing
        Me.cboDashBoard_Party_Yers.DisplayMember = Nothing
        Me.cboDashBoard_Party_Yers.dtmNewspaperReportDateFrom = Nothing
        Me.cboDashBoard_Party_Yers.dtmNewsPaperReportDateTo = Nothing
        Me.cboDashBoard_Party_Yers.EnableSearch = False
        Me.cboDashBoard_Party_Yers.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cboDashBoard_Party_Yers.intAccountType = Nothing
        Me.cboDashBoard_Party_Yers.intAssessmentCategoryId = Nothing
        Me.cboDashBoard_Party_Yers.intCaseID = Nothing
        Me.cboDashBoard_Party_Yers.intCourtId = Nothing
        Me.cboDashBoard_Party_Yers.intCourtJudgmentType = Nothing
        Me.cboDashBoard_Party_Yers.intCourtLocation = -1
        Me.cboDashBoard_Party_Yers.intCourtType = Nothing
        Me.cboDashBoard_Party_Yers.intCourtTypeCode = Nothing
        Me.cboDashBoard_Party_Yers.intDepartmentCode = Nothing
        Me.cboDashBoard_Party_Yers.intDocumentTypeCode = Nothing
        Me.cboDashBoard_Party_Yers.intEventStatusCode = 0
        Me.cboDashBoard_Party_Yers.IntExcePartyTypCode = -1
        Me.cboDashBoard_Party_Yers.intIsWork = Nothing
        Me.cboDashBoard_Party_Yers.intNewsPaperReportClosed = Nothing
        Me.cboDashBoard_Party_Yers.intNpDocumentCategoryCode = Nothing
        Me.cboDashBoard_Party_Yers.intParaFirst = Nothing
        Me.cboDashBoard_Party_Yers.IntPartyCode = -1
        Me.cboDashBoard_Party_Yers.IntPartyTypCode = -1
        Me.cboDashBoard_Party_Yers.intPetitionTemplete = Nothing
        Me.cboDashBoard_Party_Yers.intPropertyTypeCode = Nothing
        Me.cboDashBoard_Party_Yers.intRegBook = 0
        Me.cboDashBoard_Party_Yers.KeepYellowIfReadOnly = False
        Me.cboDashBoard_Party_Yers.Location = New System.Drawing.Point(485, 7)
        Me.cboDashBoard_Party_Yers.LookupType = NorreNor.ctrComboBox.LookupEnum.DashBoardYearsOnly_Party
        Me.cboDashBoard_Party_Yers.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboDashBoard_Party_Yers.Name = "cboDashBoard_Party_Yers"
        Me.cboDashBoard_Party_Yers.Required = False
        Me.cboDashBoard_Party_Yers.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboDashBoard_Party_Yers.SelectedText = ""
        Me.cboDashBoard_Party_Yers.SelectedValue = Nothing
        Me.cboDashBoard_Party_Yers.Size = New System.Drawing.Size(147, 31)
        Me.cboDashBoard_Party_Yers.TabIndex = 42
        Me.cboDashBoard_Party_Yers.ValueMember = Nothing
        '
        'GunaLabel1
        '
        Me.GunaLabel1.AutoSize = True
        Me.GunaLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GunaLabel1.Location = New System.Drawing.Point(3, 0)
        Me.GunaLabel1.Name = "GunaLabel1"
        Me.GunaLabel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GunaLabel1.Size = New System.Drawing.Size(89, 34)
        Me.GunaLabel1.TabIndex = 3
        Me.GunaLabel1.Text = "0"
        Me.GunaLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UC_Party
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BunifuCards18)
        Me.Controls.Add(Me.BunifuCards8)
        Me.Controls.Add(Me.BunifuCards6)
        Me.Controls.Add(Me.BunifuCards5)
        Me.Name = "UC_Party"
        Me.Size = New System.Drawing.Size(1232, 586)
        Me.BunifuCards18.ResumeLayout(False)
        Me.BunifuCards8.ResumeLayout(False)
        Me.BunifuCards8.PerformLayout()
        Me.BunifuCards6.ResumeLayout(False)
        Me.BunifuCards6.PerformLayout()
        CType(Me.btnUP_company, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GunaElipsePanel8.ResumeLayout(False)
        Me.TableLayoutPanel14.ResumeLayout(False)
        Me.TableLayoutPanel14.PerformLayout()
        CType(Me.Guna2CirclePictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GunaCM_Company.ResumeLayout(False)
        Me.BunifuCards5.ResumeLayout(False)
        Me.BunifuCards5.PerformLayout()
        Me.GunaElipsePanel9.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel15.ResumeLayout(False)
        Me.TableLayoutPanel15.PerformLayout()
        Me.TableLayoutPanel16.ResumeLayout(False)
        Me.TableLayoutPanel16.PerformLayout()
        Me.TableLayoutPanel19.ResumeLayout(False)
        Me.TableLayoutPanel19.PerformLayout()
        Me.TableLayoutPanel17.ResumeLayout(False)
        Me.TableLayoutPanel17.PerformLayout()
        Me.TableLayoutPanel18.ResumeLayout(False)
        Me.TableLayoutPanel18.PerformLayout()
        Me.TableLayoutPanel20.ResumeLayout(False)
        Me.TableLayoutPanel20.PerformLayout()
        CType(Me.Guna2CirclePictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BunifuCards18 As Bunifu.Framework.UI.BunifuCards
    Friend WithEvents BunifuCards8 As Bunifu.Framework.UI.BunifuCards
    Friend WithEvents FLP_Party_Last As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents GunaLabel55 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents BunifuCards6 As Bunifu.Framework.UI.BunifuCards
    Friend WithEvents GunaLabel52 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaElipsePanel8 As Guna.UI.WinForms.GunaElipsePanel
    Friend WithEvents TableLayoutPanel14 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lbl_Party_Comapny As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel39 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents Guna2CirclePictureBox6 As Guna.UI2.WinForms.Guna2CirclePictureBox
    Friend WithEvents btn_Party_Search_Comp As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents GIB_Party_Company_Setting As Guna.UI.WinForms.GunaImageButton
    Friend WithEvents BunifuCards5 As Bunifu.Framework.UI.BunifuCards
    Friend WithEvents GunaLabel34 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaElipsePanel9 As Guna.UI.WinForms.GunaElipsePanel
    Friend WithEvents Guna2CirclePictureBox7 As Guna.UI2.WinForms.Guna2CirclePictureBox
    Friend WithEvents TableLayoutPanel15 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lbl_Party_Others As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel41 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents TableLayoutPanel16 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lbl_Party_Client As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel43 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents TableLayoutPanel17 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lbl_Party_ofc_emp As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel45 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents TableLayoutPanel18 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lbl_Party_Ofc_Lawyer As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel47 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents TableLayoutPanel19 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lbl_Party_Ag_Lawyer As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel49 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents CPB_P_emp As Guna.UI2.WinForms.Guna2CircleProgressBar
    Friend WithEvents CPB_P_ofc_lawyer As Guna.UI2.WinForms.Guna2CircleProgressBar
    Friend WithEvents CPB_P_Ag_lawyer As Guna.UI2.WinForms.Guna2CircleProgressBar
    Friend WithEvents CPB_P_Others As Guna.UI2.WinForms.Guna2CircleProgressBar
    Friend WithEvents CPB_P_Client As Guna.UI2.WinForms.Guna2CircleProgressBar
    Friend WithEvents TableLayoutPanel20 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lbl_Party_All As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel51 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents btn_Party_Search As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents cboDashBoard_Party_Yers As ctrComboBox
    Friend WithEvents GunaCM_Company As Guna.UI.WinForms.GunaContextMenuStrip
    Friend WithEvents tsmCompanySe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmCompanyEstablish As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmCompanyStatus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UC_LiveChart_V11 As UC_LiveChart_V1
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lbl_Party_Supplier As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel2 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents CPB_P_Supplier As Guna.UI2.WinForms.Guna2CircleProgressBar
    Friend WithEvents GunaLabel1 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lbl_Party_Experts As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel4 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents CPB_P_Experts As Guna.UI2.WinForms.Guna2CircleProgressBar
    Friend WithEvents btnUP_company As Bunifu.Framework.UI.BunifuImageButton
End Class
