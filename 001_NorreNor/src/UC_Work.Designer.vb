<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC_Work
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
        Me.components = New System.ComponentModel.Container()
        Dim btn_Works_Work_Search As Guna.UI2.WinForms.Guna2Button
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UC_Work))
        Me.BunifuCards7 = New Bunifu.Framework.UI.BunifuCards()
        Me.FLP_Work_Last = New System.Windows.Forms.FlowLayoutPanel()
        Me.GunaLabel54 = New Guna.UI.WinForms.GunaLabel()
        Me.BunifuCards17 = New Bunifu.Framework.UI.BunifuCards()
        Me.UC_LiveChart_V11 = New NorreNor.UC_LiveChart_V1()
        Me.BunifuCards4 = New Bunifu.Framework.UI.BunifuCards()
        Me.btnUP_Work = New Bunifu.Framework.UI.BunifuImageButton()
        Me.btn_Works_Work_Add = New Guna.UI.WinForms.GunaImageButton()
        Me.GIB_Work_Setting = New Guna.UI.WinForms.GunaImageButton()
        Me.GunaCM_Work = New Guna.UI.WinForms.GunaContextMenuStrip()
        Me.tsmDepartments = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmDepartment_Work = New System.Windows.Forms.ToolStripMenuItem()
        Me.GunaElipsePanel7 = New Guna.UI.WinForms.GunaElipsePanel()
        Me.TableLayoutPanel24 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_W_Warning = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel63 = New Guna.UI.WinForms.GunaLabel()
        Me.CPB_W_Warning = New Guna.UI2.WinForms.Guna2CircleProgressBar()
        Me.TableLayoutPanel12 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_W_Consult = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel18 = New Guna.UI.WinForms.GunaLabel()
        Me.TableLayoutPanel23 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_W_Bond = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel61 = New Guna.UI.WinForms.GunaLabel()
        Me.CPB_W_Bond = New Guna.UI2.WinForms.Guna2CircleProgressBar()
        Me.CPB_W_Consult = New Guna.UI2.WinForms.Guna2CircleProgressBar()
        Me.TableLayoutPanel21 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_W_Request = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel57 = New Guna.UI.WinForms.GunaLabel()
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_W_Warrent = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel16 = New Guna.UI.WinForms.GunaLabel()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_W_Meeting = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel19 = New Guna.UI.WinForms.GunaLabel()
        Me.CPB_W_Request = New Guna.UI2.WinForms.Guna2CircleProgressBar()
        Me.CPB_W_Meeting = New Guna.UI2.WinForms.Guna2CircleProgressBar()
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_W_LawTable = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel17 = New Guna.UI.WinForms.GunaLabel()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_W_Contract = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel15 = New Guna.UI.WinForms.GunaLabel()
        Me.CPB_W_LawTable = New Guna.UI2.WinForms.Guna2CircleProgressBar()
        Me.CPB_W_Contract = New Guna.UI2.WinForms.Guna2CircleProgressBar()
        Me.Guna2PictureBox2 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.CPB_W_Warrent = New Guna.UI2.WinForms.Guna2CircleProgressBar()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_W_Total = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel14 = New Guna.UI.WinForms.GunaLabel()
        Me.btn_Works_Work_Search_open = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.GunaLabel33 = New Guna.UI.WinForms.GunaLabel()
        Me.cboDashBoard_Work_Yers = New NorreNor.ctrComboBox()
        Me.SfToolTip1 = New Syncfusion.Windows.Forms.SfToolTip(Me.components)
        btn_Works_Work_Search = New Guna.UI2.WinForms.Guna2Button()
        Me.BunifuCards7.SuspendLayout()
        Me.BunifuCards17.SuspendLayout()
        Me.BunifuCards4.SuspendLayout()
        CType(Me.btnUP_Work, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GunaCM_Work.SuspendLayout()
        Me.GunaElipsePanel7.SuspendLayout()
        Me.TableLayoutPanel24.SuspendLayout()
        Me.TableLayoutPanel12.SuspendLayout()
        Me.TableLayoutPanel23.SuspendLayout()
        Me.TableLayoutPanel21.SuspendLayout()
        Me.TableLayoutPanel11.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.TableLayoutPanel10.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        CType(Me.Guna2PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_Works_Work_Search
        '
        btn_Works_Work_Search.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        btn_Works_Work_Search.CheckedState.Parent = btn_Works_Work_Search
        btn_Works_Work_Search.CustomImages.Parent = btn_Works_Work_Search
        btn_Works_Work_Search.FillColor = System.Drawing.Color.Empty
        btn_Works_Work_Search.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        btn_Works_Work_Search.ForeColor = System.Drawing.Color.DarkSlateGray
        btn_Works_Work_Search.HoverState.CustomBorderColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(41, Byte), Integer))
        btn_Works_Work_Search.HoverState.FillColor = System.Drawing.Color.White
        btn_Works_Work_Search.HoverState.Parent = btn_Works_Work_Search
        btn_Works_Work_Search.Image = CType(resources.GetObject("btn_Works_Work_Search.Image"), System.Drawing.Image)
        btn_Works_Work_Search.ImageSize = New System.Drawing.Size(26, 26)
        btn_Works_Work_Search.Location = New System.Drawing.Point(627, 9)
        btn_Works_Work_Search.Name = "btn_Works_Work_Search"
        btn_Works_Work_Search.PressedDepth = 10
        btn_Works_Work_Search.ShadowDecoration.Parent = btn_Works_Work_Search
        btn_Works_Work_Search.Size = New System.Drawing.Size(25, 25)
        btn_Works_Work_Search.TabIndex = 26
        btn_Works_Work_Search.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        AddHandler btn_Works_Work_Search.Click, AddressOf Me.btn_Works_Work_Search_Click
        '
        'BunifuCards7
        '
        Me.BunifuCards7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BunifuCards7.BackColor = System.Drawing.Color.White
        Me.BunifuCards7.BorderRadius = 5
        Me.BunifuCards7.BottomSahddow = False
        Me.BunifuCards7.color = System.Drawing.Color.DodgerBlue
        Me.BunifuCards7.Controls.Add(Me.FLP_Work_Last)
        Me.BunifuCards7.Controls.Add(Me.GunaLabel54)
        Me.BunifuCards7.LeftSahddow = False
        Me.BunifuCards7.Location = New System.Drawing.Point(720, 389)
        Me.BunifuCards7.Name = "BunifuCards7"
        Me.BunifuCards7.RightSahddow = False
        Me.BunifuCards7.ShadowDepth = 20
        Me.BunifuCards7.Size = New System.Drawing.Size(509, 195)
        Me.BunifuCards7.TabIndex = 30
        '
        'FLP_Work_Last
        '
        Me.FLP_Work_Last.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FLP_Work_Last.AutoScroll = True
        Me.FLP_Work_Last.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FLP_Work_Last.Location = New System.Drawing.Point(5, 29)
        Me.FLP_Work_Last.Name = "FLP_Work_Last"
        Me.FLP_Work_Last.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FLP_Work_Last.Size = New System.Drawing.Size(504, 165)
        Me.FLP_Work_Last.TabIndex = 30
        Me.FLP_Work_Last.WrapContents = False
        '
        'GunaLabel54
        '
        Me.GunaLabel54.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaLabel54.AutoSize = True
        Me.GunaLabel54.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel54.ForeColor = System.Drawing.Color.Teal
        Me.GunaLabel54.Location = New System.Drawing.Point(314, 4)
        Me.GunaLabel54.Name = "GunaLabel54"
        Me.GunaLabel54.Size = New System.Drawing.Size(192, 23)
        Me.GunaLabel54.TabIndex = 27
        Me.GunaLabel54.Text = "اخر خمسة اعمال تم اضافتها"
        '
        'BunifuCards17
        '
        Me.BunifuCards17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BunifuCards17.BackColor = System.Drawing.Color.White
        Me.BunifuCards17.BorderRadius = 5
        Me.BunifuCards17.BottomSahddow = False
        Me.BunifuCards17.color = System.Drawing.Color.DarkSlateGray
        Me.BunifuCards17.Controls.Add(Me.UC_LiveChart_V11)
        Me.BunifuCards17.LeftSahddow = False
        Me.BunifuCards17.Location = New System.Drawing.Point(365, 222)
        Me.BunifuCards17.Name = "BunifuCards17"
        Me.BunifuCards17.RightSahddow = False
        Me.BunifuCards17.ShadowDepth = 20
        Me.BunifuCards17.Size = New System.Drawing.Size(861, 161)
        Me.BunifuCards17.TabIndex = 29
        '
        'UC_LiveChart_V11
        '
        Me.UC_LiveChart_V11.chrtEnum = Common.Globals.MyChartType.PieChart
        Me.UC_LiveChart_V11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC_LiveChart_V11.intPartyCode = New Long?(CType(0, Long))
        Me.UC_LiveChart_V11.intStatusFilter = New Long?(CType(0, Long))
        Me.UC_LiveChart_V11.intVoucherFilter = New Long?(CType(0, Long))
        Me.UC_LiveChart_V11.intYearFilter = New Long?(CType(0, Long))
        Me.UC_LiveChart_V11.LC_ChartTypeFilter = Common.Globals.MyChartType.ColumnChart
        Me.UC_LiveChart_V11.LC_IgnoreFirstRow = 0
        Me.UC_LiveChart_V11.LC_IsMoneyFilter = 0
        Me.UC_LiveChart_V11.LC_LegendFilter = LiveCharts.LegendLocation.Right
        Me.UC_LiveChart_V11.LC_Page_Color = System.Drawing.Color.White
        Me.UC_LiveChart_V11.LC_SeriesTypeFilter = Common.Globals.SeriesType_V2.DoubleLiqud
        Me.UC_LiveChart_V11.LC_YColumnFilter = Common.Globals.YColumnType.IntMonth
        Me.UC_LiveChart_V11.LC_YNameFilter = Nothing
        Me.UC_LiveChart_V11.Location = New System.Drawing.Point(0, 0)
        Me.UC_LiveChart_V11.lstDashboard_Sended = Nothing
        Me.UC_LiveChart_V11.Name = "UC_LiveChart_V11"
        Me.UC_LiveChart_V11.ShowEnlarge = True
        Me.UC_LiveChart_V11.ShowSwitch = True
        Me.UC_LiveChart_V11.Size = New System.Drawing.Size(861, 161)
        Me.UC_LiveChart_V11.strPartyName = Nothing
        Me.UC_LiveChart_V11.TabIndex = 1
        '
        'BunifuCards4
        '
        Me.BunifuCards4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BunifuCards4.BackColor = System.Drawing.Color.White
        Me.BunifuCards4.BorderRadius = 5
        Me.BunifuCards4.BottomSahddow = False
        Me.BunifuCards4.color = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.BunifuCards4.Controls.Add(Me.btnUP_Work)
        Me.BunifuCards4.Controls.Add(Me.btn_Works_Work_Add)
        Me.BunifuCards4.Controls.Add(Me.GIB_Work_Setting)
        Me.BunifuCards4.Controls.Add(Me.GunaElipsePanel7)
        Me.BunifuCards4.Controls.Add(btn_Works_Work_Search)
        Me.BunifuCards4.Controls.Add(Me.GunaLabel33)
        Me.BunifuCards4.Controls.Add(Me.cboDashBoard_Work_Yers)
        Me.BunifuCards4.LeftSahddow = False
        Me.BunifuCards4.Location = New System.Drawing.Point(365, 3)
        Me.BunifuCards4.Name = "BunifuCards4"
        Me.BunifuCards4.RightSahddow = False
        Me.BunifuCards4.ShadowDepth = 20
        Me.BunifuCards4.Size = New System.Drawing.Size(864, 222)
        Me.BunifuCards4.TabIndex = 28
        '
        'btnUP_Work
        '
        Me.btnUP_Work.BackColor = System.Drawing.Color.Transparent
        Me.btnUP_Work.Image = CType(resources.GetObject("btnUP_Work.Image"), System.Drawing.Image)
        Me.btnUP_Work.ImageActive = Nothing
        Me.btnUP_Work.Location = New System.Drawing.Point(715, 7)
        Me.btnUP_Work.Name = "btnUP_Work"
        Me.btnUP_Work.Size = New System.Drawing.Size(16, 16)
        Me.btnUP_Work.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnUP_Work.TabIndex = 42
        Me.btnUP_Work.TabStop = False
        Me.SfToolTip1.SetToolTip(Me.btnUP_Work, "Upgrad to use this feature")
        Me.btnUP_Work.Visible = False
        Me.btnUP_Work.Zoom = 10
        '
        'btn_Works_Work_Add
        '
        Me.btn_Works_Work_Add.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Works_Work_Add.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btn_Works_Work_Add.Image = CType(resources.GetObject("btn_Works_Work_Add.Image"), System.Drawing.Image)
        Me.btn_Works_Work_Add.ImageSize = New System.Drawing.Size(25, 25)
        Me.btn_Works_Work_Add.Location = New System.Drawing.Point(700, 9)
        Me.btn_Works_Work_Add.Name = "btn_Works_Work_Add"
        Me.btn_Works_Work_Add.OnHoverImage = CType(resources.GetObject("btn_Works_Work_Add.OnHoverImage"), System.Drawing.Image)
        Me.btn_Works_Work_Add.OnHoverImageOffset = New System.Drawing.Point(0, 0)
        Me.btn_Works_Work_Add.Size = New System.Drawing.Size(25, 25)
        Me.btn_Works_Work_Add.TabIndex = 28
        '
        'GIB_Work_Setting
        '
        Me.GIB_Work_Setting.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GIB_Work_Setting.ContextMenuStrip = Me.GunaCM_Work
        Me.GIB_Work_Setting.DialogResult = System.Windows.Forms.DialogResult.None
        Me.GIB_Work_Setting.Image = CType(resources.GetObject("GIB_Work_Setting.Image"), System.Drawing.Image)
        Me.GIB_Work_Setting.ImageSize = New System.Drawing.Size(25, 25)
        Me.GIB_Work_Setting.Location = New System.Drawing.Point(663, 9)
        Me.GIB_Work_Setting.Name = "GIB_Work_Setting"
        Me.GIB_Work_Setting.OnHoverImage = CType(resources.GetObject("GIB_Work_Setting.OnHoverImage"), System.Drawing.Image)
        Me.GIB_Work_Setting.OnHoverImageOffset = New System.Drawing.Point(0, 0)
        Me.GIB_Work_Setting.Size = New System.Drawing.Size(25, 25)
        Me.GIB_Work_Setting.TabIndex = 28
        '
        'GunaCM_Work
        '
        Me.GunaCM_Work.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaCM_Work.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.GunaCM_Work.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmDepartments, Me.tsmDepartment_Work})
        Me.GunaCM_Work.Name = "GunaCM_Users"
        Me.GunaCM_Work.RenderStyle.ArrowColor = System.Drawing.Color.Maroon
        Me.GunaCM_Work.RenderStyle.BorderColor = System.Drawing.Color.Gainsboro
        Me.GunaCM_Work.RenderStyle.ColorTable = Nothing
        Me.GunaCM_Work.RenderStyle.RoundedEdges = True
        Me.GunaCM_Work.RenderStyle.SelectionArrowColor = System.Drawing.Color.White
        Me.GunaCM_Work.RenderStyle.SelectionBackColor = System.Drawing.Color.Thistle
        Me.GunaCM_Work.RenderStyle.SelectionForeColor = System.Drawing.Color.DarkSlateGray
        Me.GunaCM_Work.RenderStyle.SeparatorColor = System.Drawing.Color.Gainsboro
        Me.GunaCM_Work.RenderStyle.TextRenderingHint = Guna.UI.WinForms.DrawingTextRenderingHint.ClearTypeGridFit
        Me.GunaCM_Work.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GunaCM_Work.Size = New System.Drawing.Size(178, 56)
        '
        'tsmDepartments
        '
        Me.tsmDepartments.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmDepartments.Image = CType(resources.GetObject("tsmDepartments.Image"), System.Drawing.Image)
        Me.tsmDepartments.Name = "tsmDepartments"
        Me.tsmDepartments.Size = New System.Drawing.Size(177, 26)
        Me.tsmDepartments.Text = "الدوائر الحكومية"
        '
        'tsmDepartment_Work
        '
        Me.tsmDepartment_Work.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmDepartment_Work.Image = CType(resources.GetObject("tsmDepartment_Work.Image"), System.Drawing.Image)
        Me.tsmDepartment_Work.Name = "tsmDepartment_Work"
        Me.tsmDepartment_Work.Size = New System.Drawing.Size(177, 26)
        Me.tsmDepartment_Work.Text = "الإجراءات الحكومية"
        '
        'GunaElipsePanel7
        '
        Me.GunaElipsePanel7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaElipsePanel7.BackColor = System.Drawing.Color.Transparent
        Me.GunaElipsePanel7.BaseColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.GunaElipsePanel7.Controls.Add(Me.TableLayoutPanel24)
        Me.GunaElipsePanel7.Controls.Add(Me.CPB_W_Warning)
        Me.GunaElipsePanel7.Controls.Add(Me.TableLayoutPanel12)
        Me.GunaElipsePanel7.Controls.Add(Me.TableLayoutPanel23)
        Me.GunaElipsePanel7.Controls.Add(Me.CPB_W_Bond)
        Me.GunaElipsePanel7.Controls.Add(Me.CPB_W_Consult)
        Me.GunaElipsePanel7.Controls.Add(Me.TableLayoutPanel21)
        Me.GunaElipsePanel7.Controls.Add(Me.TableLayoutPanel11)
        Me.GunaElipsePanel7.Controls.Add(Me.TableLayoutPanel9)
        Me.GunaElipsePanel7.Controls.Add(Me.CPB_W_Request)
        Me.GunaElipsePanel7.Controls.Add(Me.CPB_W_Meeting)
        Me.GunaElipsePanel7.Controls.Add(Me.TableLayoutPanel10)
        Me.GunaElipsePanel7.Controls.Add(Me.TableLayoutPanel8)
        Me.GunaElipsePanel7.Controls.Add(Me.CPB_W_LawTable)
        Me.GunaElipsePanel7.Controls.Add(Me.CPB_W_Contract)
        Me.GunaElipsePanel7.Controls.Add(Me.Guna2PictureBox2)
        Me.GunaElipsePanel7.Controls.Add(Me.CPB_W_Warrent)
        Me.GunaElipsePanel7.Controls.Add(Me.TableLayoutPanel7)
        Me.GunaElipsePanel7.Controls.Add(Me.btn_Works_Work_Search_open)
        Me.GunaElipsePanel7.Location = New System.Drawing.Point(3, 42)
        Me.GunaElipsePanel7.Name = "GunaElipsePanel7"
        Me.GunaElipsePanel7.Size = New System.Drawing.Size(858, 171)
        Me.GunaElipsePanel7.TabIndex = 12
        '
        'TableLayoutPanel24
        '
        Me.TableLayoutPanel24.ColumnCount = 1
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel24.Controls.Add(Me.lbl_W_Warning, 0, 0)
        Me.TableLayoutPanel24.Controls.Add(Me.GunaLabel63, 0, 1)
        Me.TableLayoutPanel24.Location = New System.Drawing.Point(186, 6)
        Me.TableLayoutPanel24.Name = "TableLayoutPanel24"
        Me.TableLayoutPanel24.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel24.RowCount = 2
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel24.Size = New System.Drawing.Size(95, 62)
        Me.TableLayoutPanel24.TabIndex = 23
        '
        'lbl_W_Warning
        '
        Me.lbl_W_Warning.AutoSize = True
        Me.lbl_W_Warning.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_W_Warning.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_W_Warning.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_W_Warning.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_W_Warning.Location = New System.Drawing.Point(3, 0)
        Me.lbl_W_Warning.Name = "lbl_W_Warning"
        Me.lbl_W_Warning.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_W_Warning.Size = New System.Drawing.Size(89, 34)
        Me.lbl_W_Warning.TabIndex = 3
        Me.lbl_W_Warning.Text = "0"
        Me.lbl_W_Warning.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GunaLabel63
        '
        Me.GunaLabel63.AutoSize = True
        Me.GunaLabel63.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel63.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel63.ForeColor = System.Drawing.Color.White
        Me.GunaLabel63.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel63.Name = "GunaLabel63"
        Me.GunaLabel63.Size = New System.Drawing.Size(89, 28)
        Me.GunaLabel63.TabIndex = 11
        Me.GunaLabel63.Text = "إنذارات"
        Me.GunaLabel63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CPB_W_Warning
        '
        Me.CPB_W_Warning.Animated = True
        Me.CPB_W_Warning.AnimationSpeed = 0.4!
        Me.CPB_W_Warning.FillColor = System.Drawing.Color.SeaShell
        Me.CPB_W_Warning.FillThickness = 6
        Me.CPB_W_Warning.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.CPB_W_Warning.ForeColor = System.Drawing.Color.White
        Me.CPB_W_Warning.Location = New System.Drawing.Point(284, 13)
        Me.CPB_W_Warning.Name = "CPB_W_Warning"
        Me.CPB_W_Warning.ProgressColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.CPB_W_Warning.ProgressColor2 = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.CPB_W_Warning.ProgressEndCap = System.Drawing.Drawing2D.LineCap.RoundAnchor
        Me.CPB_W_Warning.ProgressThickness = 6
        Me.CPB_W_Warning.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CPB_W_Warning.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.CPB_W_Warning.ShadowDecoration.Parent = Me.CPB_W_Warning
        Me.CPB_W_Warning.ShowPercentage = True
        Me.CPB_W_Warning.Size = New System.Drawing.Size(58, 55)
        Me.CPB_W_Warning.TabIndex = 22
        Me.CPB_W_Warning.Value = 30
        '
        'TableLayoutPanel12
        '
        Me.TableLayoutPanel12.ColumnCount = 1
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel12.Controls.Add(Me.lbl_W_Consult, 0, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.GunaLabel18, 0, 1)
        Me.TableLayoutPanel12.Location = New System.Drawing.Point(179, 81)
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        Me.TableLayoutPanel12.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel12.RowCount = 2
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel12.Size = New System.Drawing.Size(95, 62)
        Me.TableLayoutPanel12.TabIndex = 19
        '
        'lbl_W_Consult
        '
        Me.lbl_W_Consult.AutoSize = True
        Me.lbl_W_Consult.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_W_Consult.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_W_Consult.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_W_Consult.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_W_Consult.Location = New System.Drawing.Point(3, 0)
        Me.lbl_W_Consult.Name = "lbl_W_Consult"
        Me.lbl_W_Consult.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_W_Consult.Size = New System.Drawing.Size(89, 34)
        Me.lbl_W_Consult.TabIndex = 3
        Me.lbl_W_Consult.Text = "0"
        Me.lbl_W_Consult.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GunaLabel18
        '
        Me.GunaLabel18.AutoSize = True
        Me.GunaLabel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel18.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel18.ForeColor = System.Drawing.Color.White
        Me.GunaLabel18.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel18.Name = "GunaLabel18"
        Me.GunaLabel18.Size = New System.Drawing.Size(89, 28)
        Me.GunaLabel18.TabIndex = 13
        Me.GunaLabel18.Tag = ""
        Me.GunaLabel18.Text = "إستشارات"
        Me.GunaLabel18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel23
        '
        Me.TableLayoutPanel23.ColumnCount = 1
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel23.Controls.Add(Me.lbl_W_Bond, 0, 0)
        Me.TableLayoutPanel23.Controls.Add(Me.GunaLabel61, 0, 1)
        Me.TableLayoutPanel23.Location = New System.Drawing.Point(3, 6)
        Me.TableLayoutPanel23.Name = "TableLayoutPanel23"
        Me.TableLayoutPanel23.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel23.RowCount = 2
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel23.Size = New System.Drawing.Size(95, 62)
        Me.TableLayoutPanel23.TabIndex = 23
        '
        'lbl_W_Bond
        '
        Me.lbl_W_Bond.AutoSize = True
        Me.lbl_W_Bond.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_W_Bond.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_W_Bond.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_W_Bond.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_W_Bond.Location = New System.Drawing.Point(3, 0)
        Me.lbl_W_Bond.Name = "lbl_W_Bond"
        Me.lbl_W_Bond.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_W_Bond.Size = New System.Drawing.Size(89, 34)
        Me.lbl_W_Bond.TabIndex = 3
        Me.lbl_W_Bond.Text = "0"
        Me.lbl_W_Bond.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GunaLabel61
        '
        Me.GunaLabel61.AutoSize = True
        Me.GunaLabel61.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel61.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel61.ForeColor = System.Drawing.Color.White
        Me.GunaLabel61.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel61.Name = "GunaLabel61"
        Me.GunaLabel61.Size = New System.Drawing.Size(89, 28)
        Me.GunaLabel61.TabIndex = 11
        Me.GunaLabel61.Text = "سندات"
        Me.GunaLabel61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CPB_W_Bond
        '
        Me.CPB_W_Bond.Animated = True
        Me.CPB_W_Bond.AnimationSpeed = 0.3!
        Me.CPB_W_Bond.FillColor = System.Drawing.Color.SeaShell
        Me.CPB_W_Bond.FillThickness = 6
        Me.CPB_W_Bond.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.CPB_W_Bond.ForeColor = System.Drawing.Color.White
        Me.CPB_W_Bond.Location = New System.Drawing.Point(113, 13)
        Me.CPB_W_Bond.Name = "CPB_W_Bond"
        Me.CPB_W_Bond.ProgressColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.CPB_W_Bond.ProgressColor2 = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.CPB_W_Bond.ProgressEndCap = System.Drawing.Drawing2D.LineCap.Square
        Me.CPB_W_Bond.ProgressThickness = 6
        Me.CPB_W_Bond.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CPB_W_Bond.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.CPB_W_Bond.ShadowDecoration.Parent = Me.CPB_W_Bond
        Me.CPB_W_Bond.ShowPercentage = True
        Me.CPB_W_Bond.Size = New System.Drawing.Size(58, 55)
        Me.CPB_W_Bond.TabIndex = 22
        Me.CPB_W_Bond.Value = 30
        '
        'CPB_W_Consult
        '
        Me.CPB_W_Consult.Animated = True
        Me.CPB_W_Consult.Backwards = True
        Me.CPB_W_Consult.FillColor = System.Drawing.Color.SeaShell
        Me.CPB_W_Consult.FillThickness = 6
        Me.CPB_W_Consult.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.CPB_W_Consult.ForeColor = System.Drawing.Color.White
        Me.CPB_W_Consult.Location = New System.Drawing.Point(284, 88)
        Me.CPB_W_Consult.Name = "CPB_W_Consult"
        Me.CPB_W_Consult.ProgressColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.CPB_W_Consult.ProgressColor2 = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.CPB_W_Consult.ProgressEndCap = System.Drawing.Drawing2D.LineCap.SquareAnchor
        Me.CPB_W_Consult.ProgressThickness = 6
        Me.CPB_W_Consult.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CPB_W_Consult.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.CPB_W_Consult.ShadowDecoration.Parent = Me.CPB_W_Consult
        Me.CPB_W_Consult.ShowPercentage = True
        Me.CPB_W_Consult.Size = New System.Drawing.Size(58, 55)
        Me.CPB_W_Consult.TabIndex = 7
        Me.CPB_W_Consult.Value = 44
        '
        'TableLayoutPanel21
        '
        Me.TableLayoutPanel21.ColumnCount = 1
        Me.TableLayoutPanel21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel21.Controls.Add(Me.lbl_W_Request, 0, 0)
        Me.TableLayoutPanel21.Controls.Add(Me.GunaLabel57, 0, 1)
        Me.TableLayoutPanel21.Location = New System.Drawing.Point(352, 81)
        Me.TableLayoutPanel21.Name = "TableLayoutPanel21"
        Me.TableLayoutPanel21.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel21.RowCount = 2
        Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel21.Size = New System.Drawing.Size(95, 62)
        Me.TableLayoutPanel21.TabIndex = 21
        '
        'lbl_W_Request
        '
        Me.lbl_W_Request.AutoSize = True
        Me.lbl_W_Request.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_W_Request.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_W_Request.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_W_Request.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_W_Request.Location = New System.Drawing.Point(3, 0)
        Me.lbl_W_Request.Name = "lbl_W_Request"
        Me.lbl_W_Request.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_W_Request.Size = New System.Drawing.Size(89, 34)
        Me.lbl_W_Request.TabIndex = 3
        Me.lbl_W_Request.Text = "0"
        Me.lbl_W_Request.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GunaLabel57
        '
        Me.GunaLabel57.AutoSize = True
        Me.GunaLabel57.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel57.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel57.ForeColor = System.Drawing.Color.White
        Me.GunaLabel57.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel57.Name = "GunaLabel57"
        Me.GunaLabel57.Size = New System.Drawing.Size(89, 28)
        Me.GunaLabel57.TabIndex = 11
        Me.GunaLabel57.Text = "طلبات"
        Me.GunaLabel57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.ColumnCount = 1
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel11.Controls.Add(Me.lbl_W_Warrent, 0, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.GunaLabel16, 0, 1)
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(355, 6)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel11.RowCount = 2
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(95, 62)
        Me.TableLayoutPanel11.TabIndex = 18
        '
        'lbl_W_Warrent
        '
        Me.lbl_W_Warrent.AutoSize = True
        Me.lbl_W_Warrent.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_W_Warrent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_W_Warrent.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_W_Warrent.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_W_Warrent.Location = New System.Drawing.Point(3, 0)
        Me.lbl_W_Warrent.Name = "lbl_W_Warrent"
        Me.lbl_W_Warrent.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_W_Warrent.Size = New System.Drawing.Size(89, 34)
        Me.lbl_W_Warrent.TabIndex = 3
        Me.lbl_W_Warrent.Text = "0"
        Me.lbl_W_Warrent.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GunaLabel16
        '
        Me.GunaLabel16.AutoSize = True
        Me.GunaLabel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel16.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel16.ForeColor = System.Drawing.Color.White
        Me.GunaLabel16.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel16.Name = "GunaLabel16"
        Me.GunaLabel16.Size = New System.Drawing.Size(89, 28)
        Me.GunaLabel16.TabIndex = 11
        Me.GunaLabel16.Text = "وكالات"
        Me.GunaLabel16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.ColumnCount = 1
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.lbl_W_Meeting, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.GunaLabel19, 0, 1)
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(6, 81)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel9.RowCount = 2
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(95, 62)
        Me.TableLayoutPanel9.TabIndex = 16
        '
        'lbl_W_Meeting
        '
        Me.lbl_W_Meeting.AutoSize = True
        Me.lbl_W_Meeting.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_W_Meeting.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_W_Meeting.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_W_Meeting.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_W_Meeting.Location = New System.Drawing.Point(3, 0)
        Me.lbl_W_Meeting.Name = "lbl_W_Meeting"
        Me.lbl_W_Meeting.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_W_Meeting.Size = New System.Drawing.Size(89, 34)
        Me.lbl_W_Meeting.TabIndex = 3
        Me.lbl_W_Meeting.Text = "0"
        Me.lbl_W_Meeting.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GunaLabel19
        '
        Me.GunaLabel19.AutoSize = True
        Me.GunaLabel19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel19.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel19.ForeColor = System.Drawing.Color.White
        Me.GunaLabel19.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel19.Name = "GunaLabel19"
        Me.GunaLabel19.Size = New System.Drawing.Size(89, 28)
        Me.GunaLabel19.TabIndex = 14
        Me.GunaLabel19.Text = "مقابلات"
        Me.GunaLabel19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CPB_W_Request
        '
        Me.CPB_W_Request.Animated = True
        Me.CPB_W_Request.AnimationSpeed = 0.5!
        Me.CPB_W_Request.Backwards = True
        Me.CPB_W_Request.FillColor = System.Drawing.Color.SeaShell
        Me.CPB_W_Request.FillThickness = 6
        Me.CPB_W_Request.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.CPB_W_Request.ForeColor = System.Drawing.Color.White
        Me.CPB_W_Request.Location = New System.Drawing.Point(457, 88)
        Me.CPB_W_Request.Name = "CPB_W_Request"
        Me.CPB_W_Request.ProgressColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.CPB_W_Request.ProgressColor2 = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.CPB_W_Request.ProgressEndCap = System.Drawing.Drawing2D.LineCap.ArrowAnchor
        Me.CPB_W_Request.ProgressThickness = 6
        Me.CPB_W_Request.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CPB_W_Request.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.CPB_W_Request.ShadowDecoration.Parent = Me.CPB_W_Request
        Me.CPB_W_Request.ShowPercentage = True
        Me.CPB_W_Request.Size = New System.Drawing.Size(58, 55)
        Me.CPB_W_Request.TabIndex = 20
        Me.CPB_W_Request.Value = 30
        '
        'CPB_W_Meeting
        '
        Me.CPB_W_Meeting.Animated = True
        Me.CPB_W_Meeting.AnimationSpeed = 0.7!
        Me.CPB_W_Meeting.Backwards = True
        Me.CPB_W_Meeting.FillColor = System.Drawing.Color.SeaShell
        Me.CPB_W_Meeting.FillThickness = 6
        Me.CPB_W_Meeting.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.CPB_W_Meeting.ForeColor = System.Drawing.Color.White
        Me.CPB_W_Meeting.Location = New System.Drawing.Point(111, 88)
        Me.CPB_W_Meeting.Name = "CPB_W_Meeting"
        Me.CPB_W_Meeting.ProgressColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.CPB_W_Meeting.ProgressColor2 = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.CPB_W_Meeting.ProgressEndCap = System.Drawing.Drawing2D.LineCap.DiamondAnchor
        Me.CPB_W_Meeting.ProgressThickness = 6
        Me.CPB_W_Meeting.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CPB_W_Meeting.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.CPB_W_Meeting.ShadowDecoration.Parent = Me.CPB_W_Meeting
        Me.CPB_W_Meeting.ShowPercentage = True
        Me.CPB_W_Meeting.Size = New System.Drawing.Size(58, 55)
        Me.CPB_W_Meeting.TabIndex = 9
        Me.CPB_W_Meeting.Value = 21
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.ColumnCount = 1
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel10.Controls.Add(Me.lbl_W_LawTable, 0, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.GunaLabel17, 0, 1)
        Me.TableLayoutPanel10.Location = New System.Drawing.Point(525, 81)
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel10.RowCount = 2
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(95, 62)
        Me.TableLayoutPanel10.TabIndex = 17
        '
        'lbl_W_LawTable
        '
        Me.lbl_W_LawTable.AutoSize = True
        Me.lbl_W_LawTable.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_W_LawTable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_W_LawTable.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_W_LawTable.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_W_LawTable.Location = New System.Drawing.Point(3, 0)
        Me.lbl_W_LawTable.Name = "lbl_W_LawTable"
        Me.lbl_W_LawTable.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_W_LawTable.Size = New System.Drawing.Size(89, 34)
        Me.lbl_W_LawTable.TabIndex = 3
        Me.lbl_W_LawTable.Text = "0"
        Me.lbl_W_LawTable.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GunaLabel17
        '
        Me.GunaLabel17.AutoSize = True
        Me.GunaLabel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel17.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel17.ForeColor = System.Drawing.Color.White
        Me.GunaLabel17.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel17.Name = "GunaLabel17"
        Me.GunaLabel17.Size = New System.Drawing.Size(89, 28)
        Me.GunaLabel17.TabIndex = 12
        Me.GunaLabel17.Text = "لوائح"
        Me.GunaLabel17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 1
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.lbl_W_Contract, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.GunaLabel15, 0, 1)
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(528, 6)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel8.RowCount = 2
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(95, 62)
        Me.TableLayoutPanel8.TabIndex = 15
        '
        'lbl_W_Contract
        '
        Me.lbl_W_Contract.AutoSize = True
        Me.lbl_W_Contract.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_W_Contract.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_W_Contract.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_W_Contract.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_W_Contract.Location = New System.Drawing.Point(3, 0)
        Me.lbl_W_Contract.Name = "lbl_W_Contract"
        Me.lbl_W_Contract.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_W_Contract.Size = New System.Drawing.Size(89, 34)
        Me.lbl_W_Contract.TabIndex = 3
        Me.lbl_W_Contract.Text = "0"
        Me.lbl_W_Contract.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GunaLabel15
        '
        Me.GunaLabel15.AutoSize = True
        Me.GunaLabel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel15.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel15.ForeColor = System.Drawing.Color.White
        Me.GunaLabel15.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel15.Name = "GunaLabel15"
        Me.GunaLabel15.Size = New System.Drawing.Size(89, 28)
        Me.GunaLabel15.TabIndex = 10
        Me.GunaLabel15.Text = "إتفاقيات"
        Me.GunaLabel15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CPB_W_LawTable
        '
        Me.CPB_W_LawTable.Animated = True
        Me.CPB_W_LawTable.AnimationSpeed = 0.4!
        Me.CPB_W_LawTable.Backwards = True
        Me.CPB_W_LawTable.FillColor = System.Drawing.Color.SeaShell
        Me.CPB_W_LawTable.FillThickness = 6
        Me.CPB_W_LawTable.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.CPB_W_LawTable.ForeColor = System.Drawing.Color.White
        Me.CPB_W_LawTable.Location = New System.Drawing.Point(630, 88)
        Me.CPB_W_LawTable.Name = "CPB_W_LawTable"
        Me.CPB_W_LawTable.ProgressColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.CPB_W_LawTable.ProgressColor2 = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.CPB_W_LawTable.ProgressEndCap = System.Drawing.Drawing2D.LineCap.Triangle
        Me.CPB_W_LawTable.ProgressThickness = 6
        Me.CPB_W_LawTable.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CPB_W_LawTable.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.CPB_W_LawTable.ShadowDecoration.Parent = Me.CPB_W_LawTable
        Me.CPB_W_LawTable.ShowPercentage = True
        Me.CPB_W_LawTable.Size = New System.Drawing.Size(58, 55)
        Me.CPB_W_LawTable.TabIndex = 8
        Me.CPB_W_LawTable.Value = 15
        '
        'CPB_W_Contract
        '
        Me.CPB_W_Contract.Animated = True
        Me.CPB_W_Contract.FillColor = System.Drawing.Color.SeaShell
        Me.CPB_W_Contract.FillThickness = 6
        Me.CPB_W_Contract.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.CPB_W_Contract.ForeColor = System.Drawing.Color.White
        Me.CPB_W_Contract.Location = New System.Drawing.Point(630, 13)
        Me.CPB_W_Contract.Name = "CPB_W_Contract"
        Me.CPB_W_Contract.ProgressColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.CPB_W_Contract.ProgressColor2 = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.CPB_W_Contract.ProgressEndCap = System.Drawing.Drawing2D.LineCap.Round
        Me.CPB_W_Contract.ProgressThickness = 6
        Me.CPB_W_Contract.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CPB_W_Contract.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.CPB_W_Contract.ShadowDecoration.Parent = Me.CPB_W_Contract
        Me.CPB_W_Contract.ShowPercentage = True
        Me.CPB_W_Contract.Size = New System.Drawing.Size(58, 55)
        Me.CPB_W_Contract.TabIndex = 8
        Me.CPB_W_Contract.Value = 34
        '
        'Guna2PictureBox2
        '
        Me.Guna2PictureBox2.Image = CType(resources.GetObject("Guna2PictureBox2.Image"), System.Drawing.Image)
        Me.Guna2PictureBox2.Location = New System.Drawing.Point(783, 7)
        Me.Guna2PictureBox2.Name = "Guna2PictureBox2"
        Me.Guna2PictureBox2.ShadowDecoration.Parent = Me.Guna2PictureBox2
        Me.Guna2PictureBox2.Size = New System.Drawing.Size(64, 66)
        Me.Guna2PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Guna2PictureBox2.TabIndex = 5
        Me.Guna2PictureBox2.TabStop = False
        '
        'CPB_W_Warrent
        '
        Me.CPB_W_Warrent.Animated = True
        Me.CPB_W_Warrent.AnimationSpeed = 0.5!
        Me.CPB_W_Warrent.FillColor = System.Drawing.Color.SeaShell
        Me.CPB_W_Warrent.FillThickness = 6
        Me.CPB_W_Warrent.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.CPB_W_Warrent.ForeColor = System.Drawing.Color.White
        Me.CPB_W_Warrent.Location = New System.Drawing.Point(457, 13)
        Me.CPB_W_Warrent.Name = "CPB_W_Warrent"
        Me.CPB_W_Warrent.ProgressColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.CPB_W_Warrent.ProgressColor2 = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.CPB_W_Warrent.ProgressEndCap = System.Drawing.Drawing2D.LineCap.SquareAnchor
        Me.CPB_W_Warrent.ProgressThickness = 6
        Me.CPB_W_Warrent.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CPB_W_Warrent.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.CPB_W_Warrent.ShadowDecoration.Parent = Me.CPB_W_Warrent
        Me.CPB_W_Warrent.ShowPercentage = True
        Me.CPB_W_Warrent.Size = New System.Drawing.Size(58, 55)
        Me.CPB_W_Warrent.TabIndex = 6
        Me.CPB_W_Warrent.Value = 30
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 1
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.lbl_W_Total, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.GunaLabel14, 0, 1)
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(717, 81)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel7.RowCount = 2
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(130, 62)
        Me.TableLayoutPanel7.TabIndex = 4
        '
        'lbl_W_Total
        '
        Me.lbl_W_Total.AutoSize = True
        Me.lbl_W_Total.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_W_Total.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_W_Total.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_W_Total.Location = New System.Drawing.Point(3, 0)
        Me.lbl_W_Total.Name = "lbl_W_Total"
        Me.lbl_W_Total.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_W_Total.Size = New System.Drawing.Size(124, 34)
        Me.lbl_W_Total.TabIndex = 3
        Me.lbl_W_Total.Text = "0"
        Me.lbl_W_Total.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GunaLabel14
        '
        Me.GunaLabel14.AutoSize = True
        Me.GunaLabel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel14.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GunaLabel14.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GunaLabel14.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel14.Name = "GunaLabel14"
        Me.GunaLabel14.Size = New System.Drawing.Size(124, 28)
        Me.GunaLabel14.TabIndex = 2
        Me.GunaLabel14.Text = "اعمال محاماة"
        Me.GunaLabel14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_Works_Work_Search_open
        '
        Me.btn_Works_Work_Search_open.AnimationHoverSpeed = 0.07!
        Me.btn_Works_Work_Search_open.AnimationSpeed = 0.03!
        Me.btn_Works_Work_Search_open.BaseColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.btn_Works_Work_Search_open.BorderColor = System.Drawing.Color.Black
        Me.btn_Works_Work_Search_open.CheckedBaseColor = System.Drawing.Color.Gray
        Me.btn_Works_Work_Search_open.CheckedBorderColor = System.Drawing.Color.Black
        Me.btn_Works_Work_Search_open.CheckedForeColor = System.Drawing.Color.White
        Me.btn_Works_Work_Search_open.CheckedImage = Nothing
        Me.btn_Works_Work_Search_open.CheckedLineColor = System.Drawing.Color.DimGray
        Me.btn_Works_Work_Search_open.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btn_Works_Work_Search_open.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btn_Works_Work_Search_open.FocusedColor = System.Drawing.Color.Empty
        Me.btn_Works_Work_Search_open.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Works_Work_Search_open.ForeColor = System.Drawing.Color.White
        Me.btn_Works_Work_Search_open.Image = Nothing
        Me.btn_Works_Work_Search_open.ImageAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.btn_Works_Work_Search_open.ImageSize = New System.Drawing.Size(22, 22)
        Me.btn_Works_Work_Search_open.LineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btn_Works_Work_Search_open.Location = New System.Drawing.Point(0, 149)
        Me.btn_Works_Work_Search_open.Name = "btn_Works_Work_Search_open"
        Me.btn_Works_Work_Search_open.OnHoverBaseColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn_Works_Work_Search_open.OnHoverBorderColor = System.Drawing.Color.Black
        Me.btn_Works_Work_Search_open.OnHoverForeColor = System.Drawing.Color.White
        Me.btn_Works_Work_Search_open.OnHoverImage = Nothing
        Me.btn_Works_Work_Search_open.OnHoverLineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btn_Works_Work_Search_open.OnPressedColor = System.Drawing.Color.Black
        Me.btn_Works_Work_Search_open.Size = New System.Drawing.Size(858, 22)
        Me.btn_Works_Work_Search_open.TabIndex = 0
        Me.btn_Works_Work_Search_open.Text = "بحث"
        Me.btn_Works_Work_Search_open.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GunaLabel33
        '
        Me.GunaLabel33.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaLabel33.AutoSize = True
        Me.GunaLabel33.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel33.ForeColor = System.Drawing.Color.Teal
        Me.GunaLabel33.Location = New System.Drawing.Point(734, 9)
        Me.GunaLabel33.Name = "GunaLabel33"
        Me.GunaLabel33.Size = New System.Drawing.Size(126, 25)
        Me.GunaLabel33.TabIndex = 25
        Me.GunaLabel33.Text = "أعمال المحاماة"
        '
        'cboDashBoard_Work_Yers
        '
        Me.cboDashBoard_Work_Yers.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboDashBoard_Work_Yers.DataSource = Nothing
        Me.cboDashBoard_Work_Yers.DisplayMember = Nothing
        Me.cboDashBoard_Work_Yers.dtmNewspaperReportDateFrom = Nothing
        Me.cboDashBoard_Work_Yers.dtmNewsPaperReportDateTo = Nothing
        Me.cboDashBoard_Work_Yers.EnableSearch = False
        Me.cboDashBoard_Work_Yers.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cboDashBoard_Work_Yers.intAccountType = Nothing
        Me.cboDashBoard_Work_Yers.intAssessmentCategoryId = Nothing
        Me.cboDashBoard_Work_Yers.intCaseID = Nothing
        Me.cboDashBoard_Work_Yers.intCourtId = Nothing
        Me.cboDashBoard_Work_Yers.intCourtJudgmentType = Nothing
        Me.cboDashBoard_Work_Yers.intCourtLocation = CType(-1, Long)
        Me.cboDashBoard_Work_Yers.intCourtType = Nothing
        Me.cboDashBoard_Work_Yers.intCourtTypeCode = Nothing
        Me.cboDashBoard_Work_Yers.intDepartmentCode = Nothing
        Me.cboDashBoard_Work_Yers.intDocumentTypeCode = Nothing
        Me.cboDashBoard_Work_Yers.intEventStatusCode = CType(0, Long)
        Me.cboDashBoard_Work_Yers.IntExcePartyTypCode = CType(-1, Long)
        Me.cboDashBoard_Work_Yers.intIsWork = Nothing
        Me.cboDashBoard_Work_Yers.intNewsPaperReportClosed = Nothing
        Me.cboDashBoard_Work_Yers.intNpDocumentCategoryCode = Nothing
        Me.cboDashBoard_Work_Yers.intParaFirst = Nothing
        Me.cboDashBoard_Work_Yers.IntPartyCode = CType(-1, Long)
        Me.cboDashBoard_Work_Yers.IntPartyTypCode = CType(-1, Long)
        Me.cboDashBoard_Work_Yers.intPetitionTemplete = Nothing
        Me.cboDashBoard_Work_Yers.intPropertyTypeCode = Nothing
        Me.cboDashBoard_Work_Yers.intRegBook = CType(0, Long)
        Me.cboDashBoard_Work_Yers.KeepYellowIfReadOnly = False
        Me.cboDashBoard_Work_Yers.Location = New System.Drawing.Point(469, 7)
        Me.cboDashBoard_Work_Yers.LookupType = NorreNor.ctrComboBox.LookupEnum.DashBoardYearsOnly_Work
        Me.cboDashBoard_Work_Yers.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboDashBoard_Work_Yers.Name = "cboDashBoard_Work_Yers"
        Me.cboDashBoard_Work_Yers.Required = False
        Me.cboDashBoard_Work_Yers.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboDashBoard_Work_Yers.SelectedText = ""
        Me.cboDashBoard_Work_Yers.SelectedValue = Nothing
        Me.cboDashBoard_Work_Yers.Size = New System.Drawing.Size(147, 31)
        Me.cboDashBoard_Work_Yers.TabIndex = 41
        Me.cboDashBoard_Work_Yers.ValueMember = Nothing
        '
        'UC_Work
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BunifuCards7)
        Me.Controls.Add(Me.BunifuCards17)
        Me.Controls.Add(Me.BunifuCards4)
        Me.Name = "UC_Work"
        Me.Size = New System.Drawing.Size(1232, 586)
        Me.BunifuCards7.ResumeLayout(False)
        Me.BunifuCards7.PerformLayout()
        Me.BunifuCards17.ResumeLayout(False)
        Me.BunifuCards4.ResumeLayout(False)
        Me.BunifuCards4.PerformLayout()
        CType(Me.btnUP_Work, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GunaCM_Work.ResumeLayout(False)
        Me.GunaElipsePanel7.ResumeLayout(False)
        Me.TableLayoutPanel24.ResumeLayout(False)
        Me.TableLayoutPanel24.PerformLayout()
        Me.TableLayoutPanel12.ResumeLayout(False)
        Me.TableLayoutPanel12.PerformLayout()
        Me.TableLayoutPanel23.ResumeLayout(False)
        Me.TableLayoutPanel23.PerformLayout()
        Me.TableLayoutPanel21.ResumeLayout(False)
        Me.TableLayoutPanel21.PerformLayout()
        Me.TableLayoutPanel11.ResumeLayout(False)
        Me.TableLayoutPanel11.PerformLayout()
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel9.PerformLayout()
        Me.TableLayoutPanel10.ResumeLayout(False)
        Me.TableLayoutPanel10.PerformLayout()
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        CType(Me.Guna2PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BunifuCards7 As Bunifu.Framework.UI.BunifuCards
    Friend WithEvents FLP_Work_Last As FlowLayoutPanel
    Friend WithEvents GunaLabel54 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents BunifuCards17 As Bunifu.Framework.UI.BunifuCards
    Friend WithEvents UC_LiveChart_V11 As UC_LiveChart_V1
    Friend WithEvents BunifuCards4 As Bunifu.Framework.UI.BunifuCards
    Friend WithEvents GIB_Work_Setting As Guna.UI.WinForms.GunaImageButton
    Friend WithEvents GunaElipsePanel7 As Guna.UI.WinForms.GunaElipsePanel
    Friend WithEvents TableLayoutPanel24 As TableLayoutPanel
    Friend WithEvents lbl_W_Warning As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel63 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents CPB_W_Warning As Guna.UI2.WinForms.Guna2CircleProgressBar
    Friend WithEvents TableLayoutPanel12 As TableLayoutPanel
    Friend WithEvents lbl_W_Consult As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel18 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents TableLayoutPanel23 As TableLayoutPanel
    Friend WithEvents lbl_W_Bond As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel61 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents CPB_W_Bond As Guna.UI2.WinForms.Guna2CircleProgressBar
    Friend WithEvents CPB_W_Consult As Guna.UI2.WinForms.Guna2CircleProgressBar
    Friend WithEvents TableLayoutPanel21 As TableLayoutPanel
    Friend WithEvents lbl_W_Request As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel57 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents TableLayoutPanel11 As TableLayoutPanel
    Friend WithEvents lbl_W_Warrent As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel16 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents TableLayoutPanel9 As TableLayoutPanel
    Friend WithEvents lbl_W_Meeting As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel19 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents CPB_W_Request As Guna.UI2.WinForms.Guna2CircleProgressBar
    Friend WithEvents CPB_W_Meeting As Guna.UI2.WinForms.Guna2CircleProgressBar
    Friend WithEvents TableLayoutPanel10 As TableLayoutPanel
    Friend WithEvents lbl_W_LawTable As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel17 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents TableLayoutPanel8 As TableLayoutPanel
    Friend WithEvents lbl_W_Contract As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel15 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents CPB_W_LawTable As Guna.UI2.WinForms.Guna2CircleProgressBar
    Friend WithEvents CPB_W_Contract As Guna.UI2.WinForms.Guna2CircleProgressBar
    Friend WithEvents Guna2PictureBox2 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents CPB_W_Warrent As Guna.UI2.WinForms.Guna2CircleProgressBar
    Friend WithEvents TableLayoutPanel7 As TableLayoutPanel
    Friend WithEvents lbl_W_Total As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel14 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents btn_Works_Work_Search_open As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents GunaLabel33 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents cboDashBoard_Work_Yers As ctrComboBox
    Friend WithEvents GunaCM_Work As Guna.UI.WinForms.GunaContextMenuStrip
    Friend WithEvents tsmDepartments As ToolStripMenuItem
    Friend WithEvents tsmDepartment_Work As ToolStripMenuItem
    Friend WithEvents btnUP_Work As Bunifu.Framework.UI.BunifuImageButton
    Friend WithEvents SfToolTip1 As Syncfusion.Windows.Forms.SfToolTip
    Friend WithEvents btn_Works_Work_Add As Guna.UI.WinForms.GunaImageButton
End Class
