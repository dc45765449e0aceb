<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UC_Office_V2
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UC_Office_V2))
        Me.BunifuCards10 = New Bunifu.Framework.UI.BunifuCards()
        Me.btnUP_Money = New Bunifu.Framework.UI.BunifuImageButton()
        Me.Guna2Panel7 = New Guna.UI2.WinForms.Guna2Panel()
        Me.UC_LiveChart_V1_Pie_status = New UC_LiveChart_V1()
        Me.Guna2Panel2 = New Guna.UI2.WinForms.Guna2Panel()
        Me.TableLayoutPanel25 = New System.Windows.Forms.TableLayoutPanel()
        Me.Guna2Separator1 = New Guna.UI2.WinForms.Guna2Separator()
        Me.lbl_Money_Total = New System.Windows.Forms.Label()
        Me.lbl_Total_Inv_Desc = New System.Windows.Forms.Label()
        Me.CPBNot_In_Bills = New Guna.UI2.WinForms.Guna2CircleProgressBar()
        Me.TableLayoutPanel27 = New System.Windows.Forms.TableLayoutPanel()
        Me.Guna2Separator3 = New Guna.UI2.WinForms.Guna2Separator()
        Me.lbl_Money_Total_Paid = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Guna2Separator4 = New Guna.UI2.WinForms.Guna2Separator()
        Me.lbl_Old_Balance = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel26 = New System.Windows.Forms.TableLayoutPanel()
        Me.Guna2Separator2 = New Guna.UI2.WinForms.Guna2Separator()
        Me.lbl_Money_OutBill = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnAddBills = New Guna.UI.WinForms.GunaImageButton()
        Me.GunaCM_Add_Inv = New Guna.UI.WinForms.GunaContextMenuStrip()
        Me.tsmSales = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmPurchase = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmBills = New System.Windows.Forms.ToolStripMenuItem()
        Me.GunaLabel68 = New Guna.UI.WinForms.GunaLabel()
        Me.btnBillSearch = New Guna.UI.WinForms.GunaImageButton()
        Me.GunaCM_Search = New Guna.UI.WinForms.GunaContextMenuStrip()
        Me.tsmSearchINV = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmSearchRec = New System.Windows.Forms.ToolStripMenuItem()
        Me.GIB_Money_SettingMoney = New Guna.UI.WinForms.GunaImageButton()
        Me.GunaCM_Office = New Guna.UI.WinForms.GunaContextMenuStrip()
        Me.tsmOfficeInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmRewards = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmPunish = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmEmpLoan = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmCustdy = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmPayroll_Issue = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmPayrollPayment = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmpSalaryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ServicesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cboDashBoard_Money_Yers = New NorreNor.ctrComboBox()
        Me.Indicator_money = New NorreNor.IndicatorUpDown()
        Me.cboDashBoard_Money_Type = New NorreNor.ctrComboBox()
        Me.Guna2Panel1 = New Guna.UI2.WinForms.Guna2Panel()
        Me.UC_LiveChart_V1_top_Balances = New UC_LiveChart_V1()
        Me.BunifuCards25 = New Bunifu.Framework.UI.BunifuCards()
        Me.UC_LiveChart_V1_Income_Summary = New UC_LiveChart_V1()
        Me.BunifuCards16 = New Bunifu.Framework.UI.BunifuCards()
        Me.lblMoney_Header_Summary = New Guna.UI.WinForms.GunaLabel()
        Me.FLP_Money_Summary = New System.Windows.Forms.FlowLayoutPanel()
        Me.BunifuCards15 = New Bunifu.Framework.UI.BunifuCards()
        Me.FLP_Money_Invoices = New System.Windows.Forms.FlowLayoutPanel()
        Me.GunaLabel64 = New Guna.UI.WinForms.GunaLabel()
        Me.BunifuCards14 = New Bunifu.Framework.UI.BunifuCards()
        Me.FLP_Money_Payment = New System.Windows.Forms.FlowLayoutPanel()
        Me.GunaLabel58 = New Guna.UI.WinForms.GunaLabel()
        Me.lbl_Money_InBills = New System.Windows.Forms.Label()
        Me.UC_LiveChart_V1_Pie = New UC_LiveChart_V1()
        Me.BunifuCards10.SuspendLayout()
        CType(Me.btnUP_Money, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guna2Panel7.SuspendLayout()
        Me.Guna2Panel2.SuspendLayout()
        Me.TableLayoutPanel25.SuspendLayout()
        Me.TableLayoutPanel27.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel26.SuspendLayout()
        Me.GunaCM_Add_Inv.SuspendLayout()
        Me.GunaCM_Search.SuspendLayout()
        Me.GunaCM_Office.SuspendLayout()
        Me.Guna2Panel1.SuspendLayout()
        Me.BunifuCards25.SuspendLayout()
        Me.BunifuCards16.SuspendLayout()
        Me.BunifuCards15.SuspendLayout()
        Me.BunifuCards14.SuspendLayout()
        Me.SuspendLayout()
        '
        'BunifuCards10
        '
        Me.BunifuCards10.BackColor = System.Drawing.Color.White
        Me.BunifuCards10.BorderRadius = 5
        Me.BunifuCards10.BottomSahddow = False
        Me.BunifuCards10.color = System.Drawing.Color.DodgerBlue
        Me.BunifuCards10.Controls.Add(Me.btnUP_Money)
        Me.BunifuCards10.Controls.Add(Me.Guna2Panel7)
        Me.BunifuCards10.Controls.Add(Me.Guna2Panel2)
        Me.BunifuCards10.Controls.Add(Me.btnAddBills)
        Me.BunifuCards10.Controls.Add(Me.GunaLabel68)
        Me.BunifuCards10.Controls.Add(Me.btnBillSearch)
        Me.BunifuCards10.Controls.Add(Me.GIB_Money_SettingMoney)
        Me.BunifuCards10.Controls.Add(Me.cboDashBoard_Money_Yers)
        Me.BunifuCards10.Controls.Add(Me.Indicator_money)
        Me.BunifuCards10.Controls.Add(Me.cboDashBoard_Money_Type)
        Me.BunifuCards10.Controls.Add(Me.Guna2Panel1)
        Me.BunifuCards10.Dock = System.Windows.Forms.DockStyle.Top
        Me.BunifuCards10.LeftSahddow = False
        Me.BunifuCards10.Location = New System.Drawing.Point(0, 0)
        Me.BunifuCards10.Name = "BunifuCards10"
        Me.BunifuCards10.RightSahddow = False
        Me.BunifuCards10.ShadowDepth = 20
        Me.BunifuCards10.Size = New System.Drawing.Size(1312, 262)
        Me.BunifuCards10.TabIndex = 31
        '
        'btnUP_Money
        '
        Me.btnUP_Money.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUP_Money.BackColor = System.Drawing.Color.Transparent
        Me.btnUP_Money.Image = CType(resources.GetObject("btnUP_Money.Image"), System.Drawing.Image)
        Me.btnUP_Money.ImageActive = Nothing
        Me.btnUP_Money.Location = New System.Drawing.Point(1153, 11)
        Me.btnUP_Money.Name = "btnUP_Money"
        Me.btnUP_Money.Size = New System.Drawing.Size(16, 16)
        Me.btnUP_Money.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnUP_Money.TabIndex = 45
        Me.btnUP_Money.TabStop = False
        Me.btnUP_Money.Visible = False
        Me.btnUP_Money.Zoom = 10
        '
        'Guna2Panel7
        '
        Me.Guna2Panel7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Panel7.Controls.Add(Me.UC_LiveChart_V1_Pie_status)
        Me.Guna2Panel7.Location = New System.Drawing.Point(667, 15)
        Me.Guna2Panel7.MaximumSize = New System.Drawing.Size(330, 242)
        Me.Guna2Panel7.Name = "Guna2Panel7"
        Me.Guna2Panel7.ShadowDecoration.Parent = Me.Guna2Panel7
        Me.Guna2Panel7.Size = New System.Drawing.Size(330, 242)
        Me.Guna2Panel7.TabIndex = 44
        '
        'UC_LiveChart_V1_Pie_status
        '
        Me.UC_LiveChart_V1_Pie_status.chrtEnum = Common.Globals.MyChartType.PieChart
        Me.UC_LiveChart_V1_Pie_status.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC_LiveChart_V1_Pie_status.intPartyCode = 0L
        Me.UC_LiveChart_V1_Pie_status.intStatusFilter = 0L
        Me.UC_LiveChart_V1_Pie_status.intVoucherFilter = 0L
        Me.UC_LiveChart_V1_Pie_status.intYearFilter = 0L
        Me.UC_LiveChart_V1_Pie_status.LC_ChartTypeFilter = Common.Globals.MyChartType.RowChart
        Me.UC_LiveChart_V1_Pie_status.LC_IgnoreFirstRow = 0
        Me.UC_LiveChart_V1_Pie_status.LC_IsMoneyFilter = Nothing
        Me.UC_LiveChart_V1_Pie_status.LC_IsYearlyDataFilter = Common.Globals.YColumnType.Number
        Me.UC_LiveChart_V1_Pie_status.LC_LegendFilter = LiveCharts.LegendLocation.Right
        Me.UC_LiveChart_V1_Pie_status.LC_Page_Color = System.Drawing.Color.White
        Me.UC_LiveChart_V1_Pie_status.LC_SeriesTypeFilter = Common.Globals.SeriesType_V2.Pie
        Me.UC_LiveChart_V1_Pie_status.LC_YColumnFilter = Common.Globals.YColumnType.Number
        Me.UC_LiveChart_V1_Pie_status.LC_YNameFilter = Nothing
        Me.UC_LiveChart_V1_Pie_status.Location = New System.Drawing.Point(0, 0)
        Me.UC_LiveChart_V1_Pie_status.lstDashboard_Sended = Nothing
        Me.UC_LiveChart_V1_Pie_status.MaximumSize = New System.Drawing.Size(330, 242)
        Me.UC_LiveChart_V1_Pie_status.Name = "UC_LiveChart_V1_Pie_status"
        Me.UC_LiveChart_V1_Pie_status.ShowEnlarge = False
        Me.UC_LiveChart_V1_Pie_status.ShowSwitch = False
        Me.UC_LiveChart_V1_Pie_status.Size = New System.Drawing.Size(330, 242)
        Me.UC_LiveChart_V1_Pie_status.strPartyName = Nothing
        Me.UC_LiveChart_V1_Pie_status.TabIndex = 0
        '
        'Guna2Panel2
        '
        Me.Guna2Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Panel2.BorderColor = System.Drawing.Color.CornflowerBlue
        Me.Guna2Panel2.BorderRadius = 2
        Me.Guna2Panel2.BorderThickness = 1
        Me.Guna2Panel2.Controls.Add(Me.TableLayoutPanel25)
        Me.Guna2Panel2.Controls.Add(Me.CPBNot_In_Bills)
        Me.Guna2Panel2.Controls.Add(Me.TableLayoutPanel27)
        Me.Guna2Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.Guna2Panel2.Controls.Add(Me.TableLayoutPanel26)
        Me.Guna2Panel2.Location = New System.Drawing.Point(1003, 79)
        Me.Guna2Panel2.Name = "Guna2Panel2"
        Me.Guna2Panel2.ShadowDecoration.Parent = Me.Guna2Panel2
        Me.Guna2Panel2.Size = New System.Drawing.Size(304, 178)
        Me.Guna2Panel2.TabIndex = 36
        '
        'TableLayoutPanel25
        '
        Me.TableLayoutPanel25.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel25.ColumnCount = 1
        Me.TableLayoutPanel25.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel25.Controls.Add(Me.Guna2Separator1, 0, 1)
        Me.TableLayoutPanel25.Controls.Add(Me.lbl_Money_Total, 0, 0)
        Me.TableLayoutPanel25.Controls.Add(Me.lbl_Total_Inv_Desc, 0, 2)
        Me.TableLayoutPanel25.Location = New System.Drawing.Point(4, 10)
        Me.TableLayoutPanel25.Name = "TableLayoutPanel25"
        Me.TableLayoutPanel25.RowCount = 3
        Me.TableLayoutPanel25.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 57.77778!))
        Me.TableLayoutPanel25.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel25.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 42.22222!))
        Me.TableLayoutPanel25.Size = New System.Drawing.Size(148, 50)
        Me.TableLayoutPanel25.TabIndex = 35
        '
        'Guna2Separator1
        '
        Me.Guna2Separator1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Guna2Separator1.FillThickness = 3
        Me.Guna2Separator1.Location = New System.Drawing.Point(3, 29)
        Me.Guna2Separator1.Name = "Guna2Separator1"
        Me.Guna2Separator1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Guna2Separator1.Size = New System.Drawing.Size(142, 1)
        Me.Guna2Separator1.TabIndex = 34
        '
        'lbl_Money_Total
        '
        Me.lbl_Money_Total.AutoSize = True
        Me.lbl_Money_Total.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_Money_Total.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Money_Total.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_Money_Total.ForeColor = System.Drawing.Color.Black
        Me.lbl_Money_Total.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Money_Total.Name = "lbl_Money_Total"
        Me.lbl_Money_Total.Size = New System.Drawing.Size(142, 26)
        Me.lbl_Money_Total.TabIndex = 35
        Me.lbl_Money_Total.Text = "99,999,999.999 JOD"
        Me.lbl_Money_Total.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Total_Inv_Desc
        '
        Me.lbl_Total_Inv_Desc.AutoSize = True
        Me.lbl_Total_Inv_Desc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_Total_Inv_Desc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Total_Inv_Desc.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_Total_Inv_Desc.ForeColor = System.Drawing.Color.Black
        Me.lbl_Total_Inv_Desc.Location = New System.Drawing.Point(3, 31)
        Me.lbl_Total_Inv_Desc.Name = "lbl_Total_Inv_Desc"
        Me.lbl_Total_Inv_Desc.Size = New System.Drawing.Size(142, 19)
        Me.lbl_Total_Inv_Desc.TabIndex = 35
        Me.lbl_Total_Inv_Desc.Text = "Total Expenses"
        Me.lbl_Total_Inv_Desc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CPBNot_In_Bills
        '
        Me.CPBNot_In_Bills.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CPBNot_In_Bills.Animated = True
        Me.CPBNot_In_Bills.AnimationSpeed = 0.5!
        Me.CPBNot_In_Bills.FillColor = System.Drawing.Color.Chocolate
        Me.CPBNot_In_Bills.FillThickness = 10
        Me.CPBNot_In_Bills.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CPBNot_In_Bills.ForeColor = System.Drawing.Color.DarkGray
        Me.CPBNot_In_Bills.Location = New System.Drawing.Point(185, 8)
        Me.CPBNot_In_Bills.Name = "CPBNot_In_Bills"
        Me.CPBNot_In_Bills.ProgressColor = System.Drawing.Color.DodgerBlue
        Me.CPBNot_In_Bills.ProgressColor2 = System.Drawing.Color.DodgerBlue
        Me.CPBNot_In_Bills.ProgressEndCap = System.Drawing.Drawing2D.LineCap.SquareAnchor
        Me.CPBNot_In_Bills.ProgressThickness = 10
        Me.CPBNot_In_Bills.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CPBNot_In_Bills.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.CPBNot_In_Bills.ShadowDecoration.Parent = Me.CPBNot_In_Bills
        Me.CPBNot_In_Bills.ShowPercentage = True
        Me.CPBNot_In_Bills.Size = New System.Drawing.Size(96, 90)
        Me.CPBNot_In_Bills.TabIndex = 32
        Me.CPBNot_In_Bills.Value = 40
        '
        'TableLayoutPanel27
        '
        Me.TableLayoutPanel27.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel27.ColumnCount = 1
        Me.TableLayoutPanel27.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel27.Controls.Add(Me.Guna2Separator3, 0, 1)
        Me.TableLayoutPanel27.Controls.Add(Me.lbl_Money_Total_Paid, 0, 0)
        Me.TableLayoutPanel27.Controls.Add(Me.Label4, 0, 2)
        Me.TableLayoutPanel27.Location = New System.Drawing.Point(4, 65)
        Me.TableLayoutPanel27.Name = "TableLayoutPanel27"
        Me.TableLayoutPanel27.RowCount = 3
        Me.TableLayoutPanel27.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 59.45946!))
        Me.TableLayoutPanel27.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel27.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.54054!))
        Me.TableLayoutPanel27.Size = New System.Drawing.Size(148, 50)
        Me.TableLayoutPanel27.TabIndex = 35
        '
        'Guna2Separator3
        '
        Me.Guna2Separator3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Guna2Separator3.FillThickness = 3
        Me.Guna2Separator3.Location = New System.Drawing.Point(3, 29)
        Me.Guna2Separator3.Name = "Guna2Separator3"
        Me.Guna2Separator3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Guna2Separator3.Size = New System.Drawing.Size(142, 1)
        Me.Guna2Separator3.TabIndex = 34
        '
        'lbl_Money_Total_Paid
        '
        Me.lbl_Money_Total_Paid.AutoSize = True
        Me.lbl_Money_Total_Paid.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_Money_Total_Paid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Money_Total_Paid.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_Money_Total_Paid.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lbl_Money_Total_Paid.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Money_Total_Paid.Name = "lbl_Money_Total_Paid"
        Me.lbl_Money_Total_Paid.Size = New System.Drawing.Size(142, 26)
        Me.lbl_Money_Total_Paid.TabIndex = 35
        Me.lbl_Money_Total_Paid.Text = "0"
        Me.lbl_Money_Total_Paid.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label4.Location = New System.Drawing.Point(3, 31)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(142, 19)
        Me.Label4.TabIndex = 35
        Me.Label4.Text = "Paid"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Guna2Separator4, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl_Old_Balance, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(158, 120)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 57.77778!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 42.22222!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(140, 50)
        Me.TableLayoutPanel1.TabIndex = 35
        '
        'Guna2Separator4
        '
        Me.Guna2Separator4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Guna2Separator4.FillThickness = 3
        Me.Guna2Separator4.Location = New System.Drawing.Point(3, 29)
        Me.Guna2Separator4.Name = "Guna2Separator4"
        Me.Guna2Separator4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Guna2Separator4.Size = New System.Drawing.Size(134, 1)
        Me.Guna2Separator4.TabIndex = 34
        '
        'lbl_Old_Balance
        '
        Me.lbl_Old_Balance.AutoSize = True
        Me.lbl_Old_Balance.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_Old_Balance.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Old_Balance.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_Old_Balance.ForeColor = System.Drawing.Color.Indigo
        Me.lbl_Old_Balance.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Old_Balance.Name = "lbl_Old_Balance"
        Me.lbl_Old_Balance.Size = New System.Drawing.Size(134, 26)
        Me.lbl_Old_Balance.TabIndex = 35
        Me.lbl_Old_Balance.Text = "0 JOD"
        Me.lbl_Old_Balance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.Indigo
        Me.Label3.Location = New System.Drawing.Point(3, 31)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(134, 19)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "Old Balances"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel26
        '
        Me.TableLayoutPanel26.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel26.ColumnCount = 1
        Me.TableLayoutPanel26.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel26.Controls.Add(Me.Guna2Separator2, 0, 1)
        Me.TableLayoutPanel26.Controls.Add(Me.lbl_Money_OutBill, 0, 0)
        Me.TableLayoutPanel26.Controls.Add(Me.Label2, 0, 2)
        Me.TableLayoutPanel26.Location = New System.Drawing.Point(4, 121)
        Me.TableLayoutPanel26.Name = "TableLayoutPanel26"
        Me.TableLayoutPanel26.RowCount = 3
        Me.TableLayoutPanel26.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel26.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel26.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel26.Size = New System.Drawing.Size(148, 49)
        Me.TableLayoutPanel26.TabIndex = 35
        '
        'Guna2Separator2
        '
        Me.Guna2Separator2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Guna2Separator2.FillThickness = 3
        Me.Guna2Separator2.Location = New System.Drawing.Point(3, 25)
        Me.Guna2Separator2.Name = "Guna2Separator2"
        Me.Guna2Separator2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Guna2Separator2.Size = New System.Drawing.Size(142, 1)
        Me.Guna2Separator2.TabIndex = 34
        '
        'lbl_Money_OutBill
        '
        Me.lbl_Money_OutBill.AutoSize = True
        Me.lbl_Money_OutBill.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_Money_OutBill.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Money_OutBill.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_Money_OutBill.ForeColor = System.Drawing.Color.Chocolate
        Me.lbl_Money_OutBill.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Money_OutBill.Name = "lbl_Money_OutBill"
        Me.lbl_Money_OutBill.Size = New System.Drawing.Size(142, 22)
        Me.lbl_Money_OutBill.TabIndex = 35
        Me.lbl_Money_OutBill.Text = "0 JOD"
        Me.lbl_Money_OutBill.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Chocolate
        Me.Label2.Location = New System.Drawing.Point(3, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(142, 22)
        Me.Label2.TabIndex = 35
        Me.Label2.Text = "Balance"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnAddBills
        '
        Me.btnAddBills.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddBills.ContextMenuStrip = Me.GunaCM_Add_Inv
        Me.btnAddBills.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAddBills.Image = CType(resources.GetObject("btnAddBills.Image"), System.Drawing.Image)
        Me.btnAddBills.ImageSize = New System.Drawing.Size(27, 27)
        Me.btnAddBills.Location = New System.Drawing.Point(1138, 13)
        Me.btnAddBills.Name = "btnAddBills"
        Me.btnAddBills.OnHoverImage = Nothing
        Me.btnAddBills.OnHoverImageOffset = New System.Drawing.Point(0, 0)
        Me.btnAddBills.Size = New System.Drawing.Size(29, 29)
        Me.btnAddBills.TabIndex = 23
        '
        'GunaCM_Add_Inv
        '
        Me.GunaCM_Add_Inv.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaCM_Add_Inv.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.GunaCM_Add_Inv.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmSales, Me.tsmPurchase, Me.tsmBills})
        Me.GunaCM_Add_Inv.Name = "GunaCM_Users"
        Me.GunaCM_Add_Inv.RenderStyle.ArrowColor = System.Drawing.Color.Maroon
        Me.GunaCM_Add_Inv.RenderStyle.BorderColor = System.Drawing.Color.Gainsboro
        Me.GunaCM_Add_Inv.RenderStyle.ColorTable = Nothing
        Me.GunaCM_Add_Inv.RenderStyle.RoundedEdges = True
        Me.GunaCM_Add_Inv.RenderStyle.SelectionArrowColor = System.Drawing.Color.White
        Me.GunaCM_Add_Inv.RenderStyle.SelectionBackColor = System.Drawing.Color.Thistle
        Me.GunaCM_Add_Inv.RenderStyle.SelectionForeColor = System.Drawing.Color.DarkSlateGray
        Me.GunaCM_Add_Inv.RenderStyle.SeparatorColor = System.Drawing.Color.Gainsboro
        Me.GunaCM_Add_Inv.RenderStyle.TextRenderingHint = Guna.UI.WinForms.DrawingTextRenderingHint.SystemDefault
        Me.GunaCM_Add_Inv.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GunaCM_Add_Inv.Size = New System.Drawing.Size(181, 104)
        '
        'tsmSales
        '
        Me.tsmSales.BackColor = System.Drawing.Color.White
        Me.tsmSales.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmSales.Image = CType(resources.GetObject("tsmSales.Image"), System.Drawing.Image)
        Me.tsmSales.Name = "tsmSales"
        Me.tsmSales.Size = New System.Drawing.Size(180, 26)
        Me.tsmSales.Text = "إنشاء فاتورة مبيعات"
        '
        'tsmPurchase
        '
        Me.tsmPurchase.BackColor = System.Drawing.Color.White
        Me.tsmPurchase.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmPurchase.Image = CType(resources.GetObject("tsmPurchase.Image"), System.Drawing.Image)
        Me.tsmPurchase.Name = "tsmPurchase"
        Me.tsmPurchase.Size = New System.Drawing.Size(180, 26)
        Me.tsmPurchase.Text = "إنشاء فاتورة شراء"
        '
        'tsmBills
        '
        Me.tsmBills.BackColor = System.Drawing.Color.White
        Me.tsmBills.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmBills.Image = CType(resources.GetObject("tsmBills.Image"), System.Drawing.Image)
        Me.tsmBills.Name = "tsmBills"
        Me.tsmBills.Size = New System.Drawing.Size(180, 26)
        Me.tsmBills.Text = "المصاريف"
        '
        'GunaLabel68
        '
        Me.GunaLabel68.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaLabel68.AutoSize = True
        Me.GunaLabel68.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel68.ForeColor = System.Drawing.Color.Teal
        Me.GunaLabel68.Location = New System.Drawing.Point(1180, 13)
        Me.GunaLabel68.Name = "GunaLabel68"
        Me.GunaLabel68.Size = New System.Drawing.Size(122, 25)
        Me.GunaLabel68.TabIndex = 26
        Me.GunaLabel68.Text = "ملخص المكتب"
        '
        'btnBillSearch
        '
        Me.btnBillSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBillSearch.ContextMenuStrip = Me.GunaCM_Search
        Me.btnBillSearch.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnBillSearch.Image = CType(resources.GetObject("btnBillSearch.Image"), System.Drawing.Image)
        Me.btnBillSearch.ImageSize = New System.Drawing.Size(25, 25)
        Me.btnBillSearch.Location = New System.Drawing.Point(1073, 15)
        Me.btnBillSearch.Name = "btnBillSearch"
        Me.btnBillSearch.OnHoverImage = CType(resources.GetObject("btnBillSearch.OnHoverImage"), System.Drawing.Image)
        Me.btnBillSearch.OnHoverImageOffset = New System.Drawing.Point(0, 0)
        Me.btnBillSearch.Size = New System.Drawing.Size(25, 25)
        Me.btnBillSearch.TabIndex = 28
        '
        'GunaCM_Search
        '
        Me.GunaCM_Search.BackColor = System.Drawing.Color.White
        Me.GunaCM_Search.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaCM_Search.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.GunaCM_Search.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmSearchINV, Me.tsmSearchRec})
        Me.GunaCM_Search.Name = "GunaCM_Users"
        Me.GunaCM_Search.RenderStyle.ArrowColor = System.Drawing.Color.Maroon
        Me.GunaCM_Search.RenderStyle.BorderColor = System.Drawing.Color.Gainsboro
        Me.GunaCM_Search.RenderStyle.ColorTable = Nothing
        Me.GunaCM_Search.RenderStyle.RoundedEdges = True
        Me.GunaCM_Search.RenderStyle.SelectionArrowColor = System.Drawing.Color.White
        Me.GunaCM_Search.RenderStyle.SelectionBackColor = System.Drawing.Color.Thistle
        Me.GunaCM_Search.RenderStyle.SelectionForeColor = System.Drawing.Color.DarkSlateGray
        Me.GunaCM_Search.RenderStyle.SeparatorColor = System.Drawing.Color.Gainsboro
        Me.GunaCM_Search.RenderStyle.TextRenderingHint = Guna.UI.WinForms.DrawingTextRenderingHint.SystemDefault
        Me.GunaCM_Search.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GunaCM_Search.Size = New System.Drawing.Size(168, 56)
        '
        'tsmSearchINV
        '
        Me.tsmSearchINV.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tsmSearchINV.Image = CType(resources.GetObject("tsmSearchINV.Image"), System.Drawing.Image)
        Me.tsmSearchINV.Name = "tsmSearchINV"
        Me.tsmSearchINV.Size = New System.Drawing.Size(167, 26)
        Me.tsmSearchINV.Text = "بحث الفواتير"
        '
        'tsmSearchRec
        '
        Me.tsmSearchRec.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmSearchRec.Image = CType(resources.GetObject("tsmSearchRec.Image"), System.Drawing.Image)
        Me.tsmSearchRec.Name = "tsmSearchRec"
        Me.tsmSearchRec.Size = New System.Drawing.Size(167, 26)
        Me.tsmSearchRec.Text = "بحث المدفوعات"
        Me.tsmSearchRec.Visible = False
        '
        'GIB_Money_SettingMoney
        '
        Me.GIB_Money_SettingMoney.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GIB_Money_SettingMoney.ContextMenuStrip = Me.GunaCM_Office
        Me.GIB_Money_SettingMoney.DialogResult = System.Windows.Forms.DialogResult.None
        Me.GIB_Money_SettingMoney.Image = CType(resources.GetObject("GIB_Money_SettingMoney.Image"), System.Drawing.Image)
        Me.GIB_Money_SettingMoney.ImageSize = New System.Drawing.Size(25, 25)
        Me.GIB_Money_SettingMoney.Location = New System.Drawing.Point(1107, 15)
        Me.GIB_Money_SettingMoney.Name = "GIB_Money_SettingMoney"
        Me.GIB_Money_SettingMoney.OnHoverImage = CType(resources.GetObject("GIB_Money_SettingMoney.OnHoverImage"), System.Drawing.Image)
        Me.GIB_Money_SettingMoney.OnHoverImageOffset = New System.Drawing.Point(0, 0)
        Me.GIB_Money_SettingMoney.Size = New System.Drawing.Size(25, 25)
        Me.GIB_Money_SettingMoney.TabIndex = 28
        '
        'GunaCM_Office
        '
        Me.GunaCM_Office.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaCM_Office.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.GunaCM_Office.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmOfficeInfo, Me.tsmRewards, Me.tsmPunish, Me.tsmEmpLoan, Me.tsmCustdy, Me.tsmPayroll_Issue, Me.tsmPayrollPayment, Me.EmpSalaryToolStripMenuItem, Me.ServicesToolStripMenuItem})
        Me.GunaCM_Office.Name = "GunaCM_Users"
        Me.GunaCM_Office.RenderStyle.ArrowColor = System.Drawing.Color.Maroon
        Me.GunaCM_Office.RenderStyle.BorderColor = System.Drawing.Color.Gainsboro
        Me.GunaCM_Office.RenderStyle.ColorTable = Nothing
        Me.GunaCM_Office.RenderStyle.RoundedEdges = True
        Me.GunaCM_Office.RenderStyle.SelectionArrowColor = System.Drawing.Color.White
        Me.GunaCM_Office.RenderStyle.SelectionBackColor = System.Drawing.Color.Thistle
        Me.GunaCM_Office.RenderStyle.SelectionForeColor = System.Drawing.Color.DarkSlateGray
        Me.GunaCM_Office.RenderStyle.SeparatorColor = System.Drawing.Color.Gainsboro
        Me.GunaCM_Office.RenderStyle.TextRenderingHint = Guna.UI.WinForms.DrawingTextRenderingHint.SystemDefault
        Me.GunaCM_Office.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GunaCM_Office.Size = New System.Drawing.Size(156, 238)
        '
        'tsmOfficeInfo
        '
        Me.tsmOfficeInfo.BackColor = System.Drawing.Color.White
        Me.tsmOfficeInfo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmOfficeInfo.Image = CType(resources.GetObject("tsmOfficeInfo.Image"), System.Drawing.Image)
        Me.tsmOfficeInfo.Name = "tsmOfficeInfo"
        Me.tsmOfficeInfo.ShowShortcutKeys = False
        Me.tsmOfficeInfo.Size = New System.Drawing.Size(155, 26)
        Me.tsmOfficeInfo.Text = "معلومات المكتب"
        '
        'tsmRewards
        '
        Me.tsmRewards.BackColor = System.Drawing.Color.White
        Me.tsmRewards.Enabled = False
        Me.tsmRewards.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Strikeout), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmRewards.Name = "tsmRewards"
        Me.tsmRewards.Size = New System.Drawing.Size(155, 26)
        Me.tsmRewards.Text = "المكافئات"
        '
        'tsmPunish
        '
        Me.tsmPunish.BackColor = System.Drawing.Color.White
        Me.tsmPunish.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Strikeout), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmPunish.Name = "tsmPunish"
        Me.tsmPunish.Size = New System.Drawing.Size(155, 26)
        Me.tsmPunish.Text = "الخصومات"
        '
        'tsmEmpLoan
        '
        Me.tsmEmpLoan.BackColor = System.Drawing.Color.White
        Me.tsmEmpLoan.Enabled = False
        Me.tsmEmpLoan.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Strikeout), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmEmpLoan.Name = "tsmEmpLoan"
        Me.tsmEmpLoan.Size = New System.Drawing.Size(155, 26)
        Me.tsmEmpLoan.Text = "السلف المالية"
        '
        'tsmCustdy
        '
        Me.tsmCustdy.BackColor = System.Drawing.Color.White
        Me.tsmCustdy.Enabled = False
        Me.tsmCustdy.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Strikeout), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmCustdy.Name = "tsmCustdy"
        Me.tsmCustdy.Size = New System.Drawing.Size(155, 26)
        Me.tsmCustdy.Text = "العهد المالية"
        '
        'tsmPayroll_Issue
        '
        Me.tsmPayroll_Issue.BackColor = System.Drawing.Color.White
        Me.tsmPayroll_Issue.Enabled = False
        Me.tsmPayroll_Issue.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Strikeout), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmPayroll_Issue.Name = "tsmPayroll_Issue"
        Me.tsmPayroll_Issue.Size = New System.Drawing.Size(155, 26)
        Me.tsmPayroll_Issue.Text = "اصدار الرواتب"
        '
        'tsmPayrollPayment
        '
        Me.tsmPayrollPayment.BackColor = System.Drawing.Color.White
        Me.tsmPayrollPayment.Enabled = False
        Me.tsmPayrollPayment.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Strikeout), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmPayrollPayment.Name = "tsmPayrollPayment"
        Me.tsmPayrollPayment.Size = New System.Drawing.Size(155, 26)
        Me.tsmPayrollPayment.Text = "دفع الرواتب"
        '
        'EmpSalaryToolStripMenuItem
        '
        Me.EmpSalaryToolStripMenuItem.BackColor = System.Drawing.Color.White
        Me.EmpSalaryToolStripMenuItem.Enabled = False
        Me.EmpSalaryToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Strikeout), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmpSalaryToolStripMenuItem.Name = "EmpSalaryToolStripMenuItem"
        Me.EmpSalaryToolStripMenuItem.Size = New System.Drawing.Size(155, 26)
        Me.EmpSalaryToolStripMenuItem.Text = "EmpSalary"
        '
        'ServicesToolStripMenuItem
        '
        Me.ServicesToolStripMenuItem.Name = "ServicesToolStripMenuItem"
        Me.ServicesToolStripMenuItem.Size = New System.Drawing.Size(155, 26)
        Me.ServicesToolStripMenuItem.Text = "Services"
        '
        'cboDashBoard_Money_Yers
        '
        Me.cboDashBoard_Money_Yers.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboDashBoard_Money_Yers.DataSource = Nothing
        Me.cboDashBoard_Money_Yers.DisplayMember = Nothing
        Me.cboDashBoard_Money_Yers.dtmNewspaperReportDateFrom = Nothing
        Me.cboDashBoard_Money_Yers.dtmNewsPaperReportDateTo = Nothing
        Me.cboDashBoard_Money_Yers.EnableSearch = False
        Me.cboDashBoard_Money_Yers.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cboDashBoard_Money_Yers.intAccountType = Nothing
        Me.cboDashBoard_Money_Yers.intAssessmentCategoryId = Nothing
        Me.cboDashBoard_Money_Yers.intCaseID = Nothing
        Me.cboDashBoard_Money_Yers.intCourtId = Nothing
        Me.cboDashBoard_Money_Yers.intCourtJudgmentType = Nothing
        Me.cboDashBoard_Money_Yers.intCourtLocation = -1L
        Me.cboDashBoard_Money_Yers.intCourtType = Nothing
        Me.cboDashBoard_Money_Yers.intCourtTypeCode = Nothing
        Me.cboDashBoard_Money_Yers.intDepartmentCode = Nothing
        Me.cboDashBoard_Money_Yers.intDocumentTypeCode = Nothing
        Me.cboDashBoard_Money_Yers.intEventStatusCode = CType(0L, Long)
        Me.cboDashBoard_Money_Yers.IntExcePartyTypCode = CType(-1L, Long)
        Me.cboDashBoard_Money_Yers.intIsWork = Nothing
        Me.cboDashBoard_Money_Yers.intNewsPaperReportClosed = Nothing
        Me.cboDashBoard_Money_Yers.intNpDocumentCategoryCode = Nothing
        Me.cboDashBoard_Money_Yers.intParaFirst = Nothing
        Me.cboDashBoard_Money_Yers.IntPartyCode = CType(-1L, Long)
        Me.cboDashBoard_Money_Yers.IntPartyTypCode = CType(-1L, Long)
        Me.cboDashBoard_Money_Yers.intPetitionTemplete = Nothing
        Me.cboDashBoard_Money_Yers.intPropertyTypeCode = Nothing
        Me.cboDashBoard_Money_Yers.intRegBook = CType(0L, Long)
        Me.cboDashBoard_Money_Yers.KeepYellowIfReadOnly = False
        Me.cboDashBoard_Money_Yers.Location = New System.Drawing.Point(1164, 44)
        Me.cboDashBoard_Money_Yers.LookupType = ctrComboBox.LookupEnum.DashBoardYearsOnly_Outcome
        Me.cboDashBoard_Money_Yers.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboDashBoard_Money_Yers.Name = "cboDashBoard_Money_Yers"
        Me.cboDashBoard_Money_Yers.Required = False
        Me.cboDashBoard_Money_Yers.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboDashBoard_Money_Yers.SelectedText = ""
        Me.cboDashBoard_Money_Yers.SelectedValue = Nothing
        Me.cboDashBoard_Money_Yers.Size = New System.Drawing.Size(144, 31)
        Me.cboDashBoard_Money_Yers.TabIndex = 40
        Me.cboDashBoard_Money_Yers.ValueMember = Nothing
        '
        'Indicator_money
        '
        Me.Indicator_money.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Indicator_money.BackColor = System.Drawing.Color.White
        Me.Indicator_money.Location = New System.Drawing.Point(1027, 47)
        Me.Indicator_money.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Indicator_money.Name = "Indicator_money"
        Me.Indicator_money.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Indicator_money.Size = New System.Drawing.Size(130, 27)
        Me.Indicator_money.TabIndex = 42
        '
        'cboDashBoard_Money_Type
        '
        Me.cboDashBoard_Money_Type.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboDashBoard_Money_Type.DataSource = Nothing
        Me.cboDashBoard_Money_Type.DisplayMember = Nothing
        Me.cboDashBoard_Money_Type.dtmNewspaperReportDateFrom = Nothing
        Me.cboDashBoard_Money_Type.dtmNewsPaperReportDateTo = Nothing
        Me.cboDashBoard_Money_Type.Enabled = False
        Me.cboDashBoard_Money_Type.EnableSearch = False
        Me.cboDashBoard_Money_Type.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cboDashBoard_Money_Type.intAccountType = Nothing
        Me.cboDashBoard_Money_Type.intAssessmentCategoryId = Nothing
        Me.cboDashBoard_Money_Type.intCaseID = Nothing
        Me.cboDashBoard_Money_Type.intCourtId = Nothing
        Me.cboDashBoard_Money_Type.intCourtJudgmentType = Nothing
        Me.cboDashBoard_Money_Type.intCourtLocation = -1L
        Me.cboDashBoard_Money_Type.intCourtType = Nothing
        Me.cboDashBoard_Money_Type.intCourtTypeCode = Nothing
        Me.cboDashBoard_Money_Type.intDepartmentCode = Nothing
        Me.cboDashBoard_Money_Type.intDocumentTypeCode = Nothing
        Me.cboDashBoard_Money_Type.intEventStatusCode = CType(0L, Long)
        Me.cboDashBoard_Money_Type.IntExcePartyTypCode = CType(-1L, Long)
        Me.cboDashBoard_Money_Type.intIsWork = Nothing
        Me.cboDashBoard_Money_Type.intNewsPaperReportClosed = Nothing
        Me.cboDashBoard_Money_Type.intNpDocumentCategoryCode = Nothing
        Me.cboDashBoard_Money_Type.intParaFirst = Nothing
        Me.cboDashBoard_Money_Type.IntPartyCode = CType(-1L, Long)
        Me.cboDashBoard_Money_Type.IntPartyTypCode = CType(-1L, Long)
        Me.cboDashBoard_Money_Type.intPetitionTemplete = Nothing
        Me.cboDashBoard_Money_Type.intPropertyTypeCode = Nothing
        Me.cboDashBoard_Money_Type.intRegBook = CType(0L, Long)
        Me.cboDashBoard_Money_Type.KeepYellowIfReadOnly = False
        Me.cboDashBoard_Money_Type.Location = New System.Drawing.Point(1019, 44)
        Me.cboDashBoard_Money_Type.LookupType = ctrComboBox.LookupEnum.FeeType
        Me.cboDashBoard_Money_Type.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboDashBoard_Money_Type.Name = "cboDashBoard_Money_Type"
        Me.cboDashBoard_Money_Type.Required = False
        Me.cboDashBoard_Money_Type.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboDashBoard_Money_Type.SelectedText = ""
        Me.cboDashBoard_Money_Type.SelectedValue = Nothing
        Me.cboDashBoard_Money_Type.Size = New System.Drawing.Size(141, 31)
        Me.cboDashBoard_Money_Type.TabIndex = 40
        Me.cboDashBoard_Money_Type.ValueMember = Nothing
        Me.cboDashBoard_Money_Type.Visible = False
        '
        'Guna2Panel1
        '
        Me.Guna2Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Panel1.Controls.Add(Me.UC_LiveChart_V1_top_Balances)
        Me.Guna2Panel1.Location = New System.Drawing.Point(3, 15)
        Me.Guna2Panel1.Name = "Guna2Panel1"
        Me.Guna2Panel1.ShadowDecoration.Parent = Me.Guna2Panel1
        Me.Guna2Panel1.Size = New System.Drawing.Size(658, 242)
        Me.Guna2Panel1.TabIndex = 44
        '
        'UC_LiveChart_V1_top_Balances
        '
        Me.UC_LiveChart_V1_top_Balances.chrtEnum = Common.Globals.MyChartType.PieChart
        Me.UC_LiveChart_V1_top_Balances.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC_LiveChart_V1_top_Balances.intPartyCode = 0L
        Me.UC_LiveChart_V1_top_Balances.intStatusFilter = 0L
        Me.UC_LiveChart_V1_top_Balances.intVoucherFilter = 0L
        Me.UC_LiveChart_V1_top_Balances.intYearFilter = 0L
        Me.UC_LiveChart_V1_top_Balances.LC_ChartTypeFilter = Common.Globals.MyChartType.RowChart
        Me.UC_LiveChart_V1_top_Balances.LC_IgnoreFirstRow = 0
        Me.UC_LiveChart_V1_top_Balances.LC_IsMoneyFilter = Nothing
        Me.UC_LiveChart_V1_top_Balances.LC_LegendFilter = LiveCharts.LegendLocation.Right
        Me.UC_LiveChart_V1_top_Balances.LC_Page_Color = System.Drawing.Color.White
        Me.UC_LiveChart_V1_top_Balances.LC_SeriesTypeFilter = Common.Globals.SeriesType_V2.Pie
        Me.UC_LiveChart_V1_top_Balances.LC_YColumnFilter = Common.Globals.YColumnType.Number
        Me.UC_LiveChart_V1_top_Balances.LC_YNameFilter = Nothing
        Me.UC_LiveChart_V1_top_Balances.Location = New System.Drawing.Point(0, 0)
        Me.UC_LiveChart_V1_top_Balances.lstDashboard_Sended = Nothing
        Me.UC_LiveChart_V1_top_Balances.Name = "UC_LiveChart_V1_top_Balances"
        Me.UC_LiveChart_V1_top_Balances.ShowEnlarge = False
        Me.UC_LiveChart_V1_top_Balances.ShowSwitch = False
        Me.UC_LiveChart_V1_top_Balances.Size = New System.Drawing.Size(658, 242)
        Me.UC_LiveChart_V1_top_Balances.strPartyName = Nothing
        Me.UC_LiveChart_V1_top_Balances.TabIndex = 0
        '
        'BunifuCards25
        '
        Me.BunifuCards25.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BunifuCards25.BackColor = System.Drawing.Color.White
        Me.BunifuCards25.BorderRadius = 5
        Me.BunifuCards25.BottomSahddow = False
        Me.BunifuCards25.color = System.Drawing.Color.Crimson
        Me.BunifuCards25.Controls.Add(Me.UC_LiveChart_V1_Income_Summary)
        Me.BunifuCards25.LeftSahddow = False
        Me.BunifuCards25.Location = New System.Drawing.Point(3, 271)
        Me.BunifuCards25.Name = "BunifuCards25"
        Me.BunifuCards25.RightSahddow = False
        Me.BunifuCards25.ShadowDepth = 20
        Me.BunifuCards25.Size = New System.Drawing.Size(800, 261)
        Me.BunifuCards25.TabIndex = 43
        '
        'UC_LiveChart_V1_Income_Summary
        '
        Me.UC_LiveChart_V1_Income_Summary.chrtEnum = Common.Globals.MyChartType.PieChart
        Me.UC_LiveChart_V1_Income_Summary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC_LiveChart_V1_Income_Summary.intPartyCode = 0L
        Me.UC_LiveChart_V1_Income_Summary.intStatusFilter = 0L
        Me.UC_LiveChart_V1_Income_Summary.intVoucherFilter = 0L
        Me.UC_LiveChart_V1_Income_Summary.intYearFilter = 0L
        Me.UC_LiveChart_V1_Income_Summary.LC_ChartTypeFilter = Common.Globals.MyChartType.RowChart
        Me.UC_LiveChart_V1_Income_Summary.LC_IgnoreFirstRow = 0
        Me.UC_LiveChart_V1_Income_Summary.LC_IsMoneyFilter = Nothing
        Me.UC_LiveChart_V1_Income_Summary.LC_LegendFilter = LiveCharts.LegendLocation.Right
        Me.UC_LiveChart_V1_Income_Summary.LC_Page_Color = System.Drawing.Color.Maroon
        Me.UC_LiveChart_V1_Income_Summary.LC_SeriesTypeFilter = Common.Globals.SeriesType_V2.Pie
        Me.UC_LiveChart_V1_Income_Summary.LC_YColumnFilter = Common.Globals.YColumnType.Number
        Me.UC_LiveChart_V1_Income_Summary.LC_YNameFilter = Nothing
        Me.UC_LiveChart_V1_Income_Summary.Location = New System.Drawing.Point(0, 0)
        Me.UC_LiveChart_V1_Income_Summary.lstDashboard_Sended = Nothing
        Me.UC_LiveChart_V1_Income_Summary.Name = "UC_LiveChart_V1_Income_Summary"
        Me.UC_LiveChart_V1_Income_Summary.ShowEnlarge = True
        Me.UC_LiveChart_V1_Income_Summary.ShowSwitch = True
        Me.UC_LiveChart_V1_Income_Summary.Size = New System.Drawing.Size(800, 261)
        Me.UC_LiveChart_V1_Income_Summary.strPartyName = Nothing
        Me.UC_LiveChart_V1_Income_Summary.TabIndex = 1
        '
        'BunifuCards16
        '
        Me.BunifuCards16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BunifuCards16.BackColor = System.Drawing.Color.White
        Me.BunifuCards16.BorderRadius = 5
        Me.BunifuCards16.BottomSahddow = False
        Me.BunifuCards16.color = System.Drawing.Color.BlueViolet
        Me.BunifuCards16.Controls.Add(Me.lblMoney_Header_Summary)
        Me.BunifuCards16.Controls.Add(Me.FLP_Money_Summary)
        Me.BunifuCards16.LeftSahddow = False
        Me.BunifuCards16.Location = New System.Drawing.Point(819, 505)
        Me.BunifuCards16.Name = "BunifuCards16"
        Me.BunifuCards16.RightSahddow = False
        Me.BunifuCards16.ShadowDepth = 20
        Me.BunifuCards16.Size = New System.Drawing.Size(486, 25)
        Me.BunifuCards16.TabIndex = 43
        '
        'lblMoney_Header_Summary
        '
        Me.lblMoney_Header_Summary.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMoney_Header_Summary.AutoSize = True
        Me.lblMoney_Header_Summary.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMoney_Header_Summary.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.lblMoney_Header_Summary.Location = New System.Drawing.Point(315, 3)
        Me.lblMoney_Header_Summary.Name = "lblMoney_Header_Summary"
        Me.lblMoney_Header_Summary.Size = New System.Drawing.Size(172, 17)
        Me.lblMoney_Header_Summary.TabIndex = 27
        Me.lblMoney_Header_Summary.Text = "ملخص السنوات \ الاشهر"
        '
        'FLP_Money_Summary
        '
        Me.FLP_Money_Summary.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FLP_Money_Summary.AutoScroll = True
        Me.FLP_Money_Summary.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FLP_Money_Summary.Location = New System.Drawing.Point(3, 29)
        Me.FLP_Money_Summary.Name = "FLP_Money_Summary"
        Me.FLP_Money_Summary.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FLP_Money_Summary.Size = New System.Drawing.Size(480, 0)
        Me.FLP_Money_Summary.TabIndex = 29
        Me.FLP_Money_Summary.WrapContents = False
        '
        'BunifuCards15
        '
        Me.BunifuCards15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BunifuCards15.BackColor = System.Drawing.Color.White
        Me.BunifuCards15.BorderRadius = 5
        Me.BunifuCards15.BottomSahddow = False
        Me.BunifuCards15.color = System.Drawing.Color.DarkCyan
        Me.BunifuCards15.Controls.Add(Me.FLP_Money_Invoices)
        Me.BunifuCards15.Controls.Add(Me.GunaLabel64)
        Me.BunifuCards15.LeftSahddow = False
        Me.BunifuCards15.Location = New System.Drawing.Point(819, 400)
        Me.BunifuCards15.Name = "BunifuCards15"
        Me.BunifuCards15.RightSahddow = False
        Me.BunifuCards15.ShadowDepth = 20
        Me.BunifuCards15.Size = New System.Drawing.Size(486, 102)
        Me.BunifuCards15.TabIndex = 42
        '
        'FLP_Money_Invoices
        '
        Me.FLP_Money_Invoices.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FLP_Money_Invoices.AutoScroll = True
        Me.FLP_Money_Invoices.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FLP_Money_Invoices.Location = New System.Drawing.Point(3, 24)
        Me.FLP_Money_Invoices.Name = "FLP_Money_Invoices"
        Me.FLP_Money_Invoices.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FLP_Money_Invoices.Size = New System.Drawing.Size(480, 75)
        Me.FLP_Money_Invoices.TabIndex = 29
        Me.FLP_Money_Invoices.WrapContents = False
        '
        'GunaLabel64
        '
        Me.GunaLabel64.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaLabel64.AutoSize = True
        Me.GunaLabel64.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel64.ForeColor = System.Drawing.Color.Purple
        Me.GunaLabel64.Location = New System.Drawing.Point(340, 4)
        Me.GunaLabel64.Name = "GunaLabel64"
        Me.GunaLabel64.Size = New System.Drawing.Size(140, 17)
        Me.GunaLabel64.TabIndex = 27
        Me.GunaLabel64.Text = "أخر مصاريف مسجلة"
        '
        'BunifuCards14
        '
        Me.BunifuCards14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BunifuCards14.BackColor = System.Drawing.Color.White
        Me.BunifuCards14.BorderRadius = 5
        Me.BunifuCards14.BottomSahddow = False
        Me.BunifuCards14.color = System.Drawing.Color.Goldenrod
        Me.BunifuCards14.Controls.Add(Me.FLP_Money_Payment)
        Me.BunifuCards14.Controls.Add(Me.GunaLabel58)
        Me.BunifuCards14.LeftSahddow = False
        Me.BunifuCards14.Location = New System.Drawing.Point(819, 271)
        Me.BunifuCards14.Name = "BunifuCards14"
        Me.BunifuCards14.RightSahddow = False
        Me.BunifuCards14.ShadowDepth = 20
        Me.BunifuCards14.Size = New System.Drawing.Size(486, 126)
        Me.BunifuCards14.TabIndex = 41
        '
        'FLP_Money_Payment
        '
        Me.FLP_Money_Payment.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FLP_Money_Payment.AutoScroll = True
        Me.FLP_Money_Payment.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FLP_Money_Payment.Location = New System.Drawing.Point(3, 24)
        Me.FLP_Money_Payment.Name = "FLP_Money_Payment"
        Me.FLP_Money_Payment.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FLP_Money_Payment.Size = New System.Drawing.Size(480, 99)
        Me.FLP_Money_Payment.TabIndex = 29
        Me.FLP_Money_Payment.WrapContents = False
        '
        'GunaLabel58
        '
        Me.GunaLabel58.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaLabel58.AutoSize = True
        Me.GunaLabel58.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel58.ForeColor = System.Drawing.Color.Teal
        Me.GunaLabel58.Location = New System.Drawing.Point(302, 5)
        Me.GunaLabel58.Name = "GunaLabel58"
        Me.GunaLabel58.Size = New System.Drawing.Size(178, 17)
        Me.GunaLabel58.TabIndex = 27
        Me.GunaLabel58.Text = " أخر عشرة دفعات مسجلة"
        Me.GunaLabel58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Money_InBills
        '
        Me.lbl_Money_InBills.AutoSize = True
        Me.lbl_Money_InBills.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_Money_InBills.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Money_InBills.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Money_InBills.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lbl_Money_InBills.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Money_InBills.Name = "lbl_Money_InBills"
        Me.lbl_Money_InBills.Size = New System.Drawing.Size(131, 26)
        Me.lbl_Money_InBills.TabIndex = 35
        Me.lbl_Money_InBills.Text = "0"
        Me.lbl_Money_InBills.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UC_LiveChart_V1_Pie
        '
        Me.UC_LiveChart_V1_Pie.chrtEnum = Common.Globals.MyChartType.PieChart
        Me.UC_LiveChart_V1_Pie.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC_LiveChart_V1_Pie.intPartyCode = 0L
        Me.UC_LiveChart_V1_Pie.intStatusFilter = 0L
        Me.UC_LiveChart_V1_Pie.intVoucherFilter = 0L
        Me.UC_LiveChart_V1_Pie.intYearFilter = 0L
        Me.UC_LiveChart_V1_Pie.LC_ChartTypeFilter = Common.Globals.MyChartType.RowChart
        Me.UC_LiveChart_V1_Pie.LC_IgnoreFirstRow = 0
        Me.UC_LiveChart_V1_Pie.LC_IsMoneyFilter = Nothing
        Me.UC_LiveChart_V1_Pie.LC_IsYearlyDataFilter = Common.Globals.YColumnType.Number
        Me.UC_LiveChart_V1_Pie.LC_LegendFilter = LiveCharts.LegendLocation.Right
        Me.UC_LiveChart_V1_Pie.LC_Page_Color = System.Drawing.Color.White
        Me.UC_LiveChart_V1_Pie.LC_SeriesTypeFilter = Common.Globals.SeriesType_V2.Pie
        Me.UC_LiveChart_V1_Pie.LC_YColumnFilter = Common.Globals.YColumnType.Number
        Me.UC_LiveChart_V1_Pie.LC_YNameFilter = Nothing
        Me.UC_LiveChart_V1_Pie.Location = New System.Drawing.Point(0, 0)
        Me.UC_LiveChart_V1_Pie.lstDashboard_Sended = Nothing
        Me.UC_LiveChart_V1_Pie.Name = "UC_LiveChart_V1_Pie"
        Me.UC_LiveChart_V1_Pie.ShowEnlarge = False
        Me.UC_LiveChart_V1_Pie.ShowSwitch = False
        Me.UC_LiveChart_V1_Pie.Size = New System.Drawing.Size(330, 242)
        Me.UC_LiveChart_V1_Pie.strPartyName = Nothing
        Me.UC_LiveChart_V1_Pie.TabIndex = 0
        '
        'UC_Office_V2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BunifuCards16)
        Me.Controls.Add(Me.BunifuCards15)
        Me.Controls.Add(Me.BunifuCards14)
        Me.Controls.Add(Me.BunifuCards10)
        Me.Controls.Add(Me.BunifuCards25)
        Me.Name = "UC_Office_V2"
        Me.Size = New System.Drawing.Size(1312, 535)
        Me.BunifuCards10.ResumeLayout(False)
        Me.BunifuCards10.PerformLayout()
        CType(Me.btnUP_Money, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Guna2Panel7.ResumeLayout(False)
        Me.Guna2Panel2.ResumeLayout(False)
        Me.TableLayoutPanel25.ResumeLayout(False)
        Me.TableLayoutPanel25.PerformLayout()
        Me.TableLayoutPanel27.ResumeLayout(False)
        Me.TableLayoutPanel27.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel26.ResumeLayout(False)
        Me.TableLayoutPanel26.PerformLayout()
        Me.GunaCM_Add_Inv.ResumeLayout(False)
        Me.GunaCM_Search.ResumeLayout(False)
        Me.GunaCM_Office.ResumeLayout(False)
        Me.Guna2Panel1.ResumeLayout(False)
        Me.BunifuCards25.ResumeLayout(False)
        Me.BunifuCards16.ResumeLayout(False)
        Me.BunifuCards16.PerformLayout()
        Me.BunifuCards15.ResumeLayout(False)
        Me.BunifuCards15.PerformLayout()
        Me.BunifuCards14.ResumeLayout(False)
        Me.BunifuCards14.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BunifuCards10 As Bunifu.Framework.UI.BunifuCards
    Friend WithEvents Guna2Panel7 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2Panel2 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents TableLayoutPanel25 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Guna2Separator1 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents lbl_Money_Total As Label
    Friend WithEvents lbl_Total_Inv_Desc As Label
    Friend WithEvents CPBNot_In_Bills As Guna.UI2.WinForms.Guna2CircleProgressBar
    Friend WithEvents TableLayoutPanel27 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Guna2Separator3 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents lbl_Money_Total_Paid As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents TableLayoutPanel26 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Guna2Separator2 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents lbl_Money_OutBill As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents btnAddBills As Guna.UI.WinForms.GunaImageButton
    Friend WithEvents GunaLabel68 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GIB_Money_SettingMoney As Guna.UI.WinForms.GunaImageButton
    Friend WithEvents BunifuCards25 As Bunifu.Framework.UI.BunifuCards
    Friend WithEvents cboDashBoard_Money_Yers As ctrComboBox
    Friend WithEvents Indicator_money As IndicatorUpDown
    Friend WithEvents cboDashBoard_Money_Type As ctrComboBox
    Friend WithEvents BunifuCards16 As Bunifu.Framework.UI.BunifuCards
    Friend WithEvents lblMoney_Header_Summary As Guna.UI.WinForms.GunaLabel
    Friend WithEvents FLP_Money_Summary As FlowLayoutPanel
    Friend WithEvents BunifuCards15 As Bunifu.Framework.UI.BunifuCards
    Friend WithEvents FLP_Money_Invoices As FlowLayoutPanel
    Friend WithEvents GunaLabel64 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents BunifuCards14 As Bunifu.Framework.UI.BunifuCards
    Friend WithEvents FLP_Money_Payment As FlowLayoutPanel
    Friend WithEvents GunaLabel58 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents Guna2Panel1 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents UC_LiveChart_V1_top_Balances As UC_LiveChart_V1
    Friend WithEvents UC_LiveChart_V1_Pie_status As UC_LiveChart_V1
    Friend WithEvents UC_LiveChart_V1_Income_Summary As UC_LiveChart_V1
    Friend WithEvents lbl_Money_InBills As Label
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Guna2Separator4 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents lbl_Old_Balance As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents UC_LiveChart_V1_Pie As UC_LiveChart_V1
    Friend WithEvents btnUP_Money As Bunifu.Framework.UI.BunifuImageButton
    Friend WithEvents GunaCM_Search As Guna.UI.WinForms.GunaContextMenuStrip
    Friend WithEvents tsmSearchINV As ToolStripMenuItem
    Friend WithEvents tsmSearchRec As ToolStripMenuItem
    Friend WithEvents btnBillSearch As Guna.UI.WinForms.GunaImageButton
    Friend WithEvents GunaCM_Add_Inv As Guna.UI.WinForms.GunaContextMenuStrip
    Friend WithEvents tsmSales As ToolStripMenuItem
    Friend WithEvents tsmPurchase As ToolStripMenuItem
    Friend WithEvents tsmBills As ToolStripMenuItem
    Friend WithEvents GunaCM_Office As Guna.UI.WinForms.GunaContextMenuStrip
    Friend WithEvents tsmOfficeInfo As ToolStripMenuItem
    Friend WithEvents tsmRewards As ToolStripMenuItem
    Friend WithEvents tsmPunish As ToolStripMenuItem
    Friend WithEvents tsmEmpLoan As ToolStripMenuItem
    Friend WithEvents tsmCustdy As ToolStripMenuItem
    Friend WithEvents tsmPayroll_Issue As ToolStripMenuItem
    Friend WithEvents tsmPayrollPayment As ToolStripMenuItem
    Friend WithEvents EmpSalaryToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ServicesToolStripMenuItem As ToolStripMenuItem
End Class
