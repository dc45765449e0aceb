<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC_Office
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
        Dim btnSearch_Office_Costs As Guna.UI2.WinForms.Guna2Button
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UC_Office))
        Me.GunaCM_Add_Inv = New Guna.UI.WinForms.GunaContextMenuStrip()
        Me.tsmSales = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmPurchase = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmBills = New System.Windows.Forms.ToolStripMenuItem()
        Me.BunifuCards21 = New Bunifu.Framework.UI.BunifuCards()
        Me.GunaLabel3 = New Guna.UI.WinForms.GunaLabel()
        Me.BunifuCards20 = New Bunifu.Framework.UI.BunifuCards()
        Me.GunaLabel1 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel2 = New Guna.UI.WinForms.GunaLabel()
        Me.BunifuCards9 = New Bunifu.Framework.UI.BunifuCards()
        Me.Guna2Panel3 = New Guna.UI2.WinForms.Guna2Panel()
        Me.GunaLabel4 = New Guna.UI.WinForms.GunaLabel()
        Me.TableLayoutPanel32 = New System.Windows.Forms.TableLayoutPanel()
        Me.Guna2Separator8 = New Guna.UI2.WinForms.Guna2Separator()
        Me.lblOffice_NotPaid = New System.Windows.Forms.Label()
        Me.lblOffice_Desc_NotPaid = New System.Windows.Forms.Label()
        Me.Guna2Separator19 = New Guna.UI2.WinForms.Guna2Separator()
        Me.lblOffice_NotPaid_Count = New System.Windows.Forms.Label()
        Me.TableLayoutPanel41 = New System.Windows.Forms.TableLayoutPanel()
        Me.Guna2Separator20 = New Guna.UI2.WinForms.Guna2Separator()
        Me.lblOffice_Paid = New System.Windows.Forms.Label()
        Me.lblOffice_Desc_Paid = New System.Windows.Forms.Label()
        Me.Guna2Separator21 = New Guna.UI2.WinForms.Guna2Separator()
        Me.lblOffice_Paid_Count = New System.Windows.Forms.Label()
        Me.Indicator_Office_Main = New NorreNor.IndicatorUpDown()
        Me.TableLayoutPanel31 = New System.Windows.Forms.TableLayoutPanel()
        Me.Guna2Separator7 = New Guna.UI2.WinForms.Guna2Separator()
        Me.lblOffice_Total = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Guna2Separator18 = New Guna.UI2.WinForms.Guna2Separator()
        Me.lblOffice_Total_Count = New System.Windows.Forms.Label()
        Me.GCPB_Office_Main = New Guna.UI2.WinForms.Guna2CircleProgressBar()
        Me.GunaLabel35 = New Guna.UI.WinForms.GunaLabel()
        Me.GIB_Office_Setting = New Guna.UI.WinForms.GunaImageButton()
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
        Me.cboDashBoard_office_Yers = New NorreNor.ctrComboBox()
        Me.BunifuCards11 = New Bunifu.Framework.UI.BunifuCards()
        Me.FLP_Office_Summary = New System.Windows.Forms.FlowLayoutPanel()
        Me.lblOffice_Header_summary = New Guna.UI.WinForms.GunaLabel()
        Me.BunifuCards13 = New Bunifu.Framework.UI.BunifuCards()
        Me.FLP_Office_Last_Ten = New System.Windows.Forms.FlowLayoutPanel()
        Me.GunaLabel59 = New Guna.UI.WinForms.GunaLabel()
        btnSearch_Office_Costs = New Guna.UI2.WinForms.Guna2Button()
        Dim btnOffice_Add_Office_Costs As Guna.UI2.WinForms.Guna2Button = New Guna.UI2.WinForms.Guna2Button()
        Me.GunaCM_Add_Inv.SuspendLayout()
        Me.BunifuCards21.SuspendLayout()
        Me.BunifuCards20.SuspendLayout()
        Me.BunifuCards9.SuspendLayout()
        Me.Guna2Panel3.SuspendLayout()
        Me.TableLayoutPanel32.SuspendLayout()
        Me.TableLayoutPanel41.SuspendLayout()
        Me.TableLayoutPanel31.SuspendLayout()
        Me.GunaCM_Office.SuspendLayout()
        Me.BunifuCards11.SuspendLayout()
        Me.BunifuCards13.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnSearch_Office_Costs
        '
        btnSearch_Office_Costs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        btnSearch_Office_Costs.CheckedState.Parent = btnSearch_Office_Costs
        btnSearch_Office_Costs.CustomImages.Parent = btnSearch_Office_Costs
        btnSearch_Office_Costs.FillColor = System.Drawing.Color.Empty
        btnSearch_Office_Costs.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        btnSearch_Office_Costs.ForeColor = System.Drawing.Color.DarkSlateGray
        btnSearch_Office_Costs.HoverState.CustomBorderColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(41, Byte), Integer))
        btnSearch_Office_Costs.HoverState.FillColor = System.Drawing.Color.White
        btnSearch_Office_Costs.HoverState.Image = CType(resources.GetObject("btnSearch_Office_Costs.HoverState.Image"), System.Drawing.Image)
        btnSearch_Office_Costs.HoverState.Parent = btnSearch_Office_Costs
        btnSearch_Office_Costs.Image = CType(resources.GetObject("btnSearch_Office_Costs.Image"), System.Drawing.Image)
        btnSearch_Office_Costs.ImageSize = New System.Drawing.Size(26, 26)
        btnSearch_Office_Costs.Location = New System.Drawing.Point(467, 13)
        btnSearch_Office_Costs.Name = "btnSearch_Office_Costs"
        btnSearch_Office_Costs.PressedDepth = 10
        btnSearch_Office_Costs.ShadowDecoration.Parent = btnSearch_Office_Costs
        btnSearch_Office_Costs.Size = New System.Drawing.Size(25, 25)
        btnSearch_Office_Costs.TabIndex = 26
        btnSearch_Office_Costs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        AddHandler btnSearch_Office_Costs.Click, AddressOf Me.btnSearch_Office_Costs_Click
        '
        'btnOffice_Add_Office_Costs
        '
        btnOffice_Add_Office_Costs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        btnOffice_Add_Office_Costs.CheckedState.Parent = btnOffice_Add_Office_Costs
        btnOffice_Add_Office_Costs.ContextMenuStrip = Me.GunaCM_Add_Inv
        btnOffice_Add_Office_Costs.CustomImages.Parent = btnOffice_Add_Office_Costs
        btnOffice_Add_Office_Costs.FillColor = System.Drawing.Color.Empty
        btnOffice_Add_Office_Costs.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnOffice_Add_Office_Costs.ForeColor = System.Drawing.Color.DarkSlateGray
        btnOffice_Add_Office_Costs.HoverState.CustomBorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        btnOffice_Add_Office_Costs.HoverState.FillColor = System.Drawing.Color.White
        btnOffice_Add_Office_Costs.HoverState.Image = CType(resources.GetObject("btnOffice_Add_Office_Costs.HoverState.Image"), System.Drawing.Image)
        btnOffice_Add_Office_Costs.HoverState.Parent = btnOffice_Add_Office_Costs
        btnOffice_Add_Office_Costs.Image = CType(resources.GetObject("btnOffice_Add_Office_Costs.Image"), System.Drawing.Image)
        btnOffice_Add_Office_Costs.ImageSize = New System.Drawing.Size(25, 25)
        btnOffice_Add_Office_Costs.Location = New System.Drawing.Point(533, 13)
        btnOffice_Add_Office_Costs.Name = "btnOffice_Add_Office_Costs"
        btnOffice_Add_Office_Costs.PressedDepth = 10
        btnOffice_Add_Office_Costs.ShadowDecoration.Parent = btnOffice_Add_Office_Costs
        btnOffice_Add_Office_Costs.Size = New System.Drawing.Size(25, 25)
        btnOffice_Add_Office_Costs.TabIndex = 27
        btnOffice_Add_Office_Costs.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        AddHandler btnOffice_Add_Office_Costs.Click, AddressOf Me.btnOffice_Add_Office_Costs_Click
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
        Me.GunaCM_Add_Inv.RenderStyle.TextRenderingHint = Guna.UI.WinForms.DrawingTextRenderingHint.ClearTypeGridFit
        Me.GunaCM_Add_Inv.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GunaCM_Add_Inv.Size = New System.Drawing.Size(181, 82)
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
        'BunifuCards21
        '
        Me.BunifuCards21.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BunifuCards21.BackColor = System.Drawing.Color.White
        Me.BunifuCards21.BorderRadius = 5
        Me.BunifuCards21.BottomSahddow = False
        Me.BunifuCards21.color = System.Drawing.Color.Brown
        Me.BunifuCards21.Controls.Add(Me.GunaLabel3)
        Me.BunifuCards21.LeftSahddow = False
        Me.BunifuCards21.Location = New System.Drawing.Point(20, 389)
        Me.BunifuCards21.Name = "BunifuCards21"
        Me.BunifuCards21.RightSahddow = False
        Me.BunifuCards21.ShadowDepth = 20
        Me.BunifuCards21.Size = New System.Drawing.Size(1189, 194)
        Me.BunifuCards21.TabIndex = 40
        '
        'GunaLabel3
        '
        Me.GunaLabel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaLabel3.AutoSize = True
        Me.GunaLabel3.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel3.ForeColor = System.Drawing.Color.Teal
        Me.GunaLabel3.Location = New System.Drawing.Point(1068, 21)
        Me.GunaLabel3.Name = "GunaLabel3"
        Me.GunaLabel3.Size = New System.Drawing.Size(113, 25)
        Me.GunaLabel3.TabIndex = 29
        Me.GunaLabel3.Tag = "مجاميع اخرخمسة سنين"
        Me.GunaLabel3.Text = "Disabled"
        '
        'BunifuCards20
        '
        Me.BunifuCards20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BunifuCards20.BackColor = System.Drawing.Color.White
        Me.BunifuCards20.BorderRadius = 5
        Me.BunifuCards20.BottomSahddow = False
        Me.BunifuCards20.color = System.Drawing.Color.Orange
        Me.BunifuCards20.Controls.Add(Me.GunaLabel1)
        Me.BunifuCards20.Controls.Add(Me.GunaLabel2)
        Me.BunifuCards20.LeftSahddow = False
        Me.BunifuCards20.Location = New System.Drawing.Point(520, 208)
        Me.BunifuCards20.Name = "BunifuCards20"
        Me.BunifuCards20.RightSahddow = False
        Me.BunifuCards20.ShadowDepth = 20
        Me.BunifuCards20.Size = New System.Drawing.Size(689, 188)
        Me.BunifuCards20.TabIndex = 41
        '
        'GunaLabel1
        '
        Me.GunaLabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaLabel1.AutoSize = True
        Me.GunaLabel1.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel1.ForeColor = System.Drawing.Color.Teal
        Me.GunaLabel1.Location = New System.Drawing.Point(571, 18)
        Me.GunaLabel1.Name = "GunaLabel1"
        Me.GunaLabel1.Size = New System.Drawing.Size(113, 25)
        Me.GunaLabel1.TabIndex = 28
        Me.GunaLabel1.Tag = "مجاميع اخرخمسة سنين"
        Me.GunaLabel1.Text = "Disabled"
        '
        'GunaLabel2
        '
        Me.GunaLabel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaLabel2.AutoSize = True
        Me.GunaLabel2.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel2.ForeColor = System.Drawing.Color.Teal
        Me.GunaLabel2.Location = New System.Drawing.Point(571, 20)
        Me.GunaLabel2.Name = "GunaLabel2"
        Me.GunaLabel2.Size = New System.Drawing.Size(113, 25)
        Me.GunaLabel2.TabIndex = 29
        Me.GunaLabel2.Tag = " أخر عشرة مصاريف"
        Me.GunaLabel2.Text = "Disabled"
        '
        'BunifuCards9
        '
        Me.BunifuCards9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BunifuCards9.BackColor = System.Drawing.Color.White
        Me.BunifuCards9.BorderRadius = 5
        Me.BunifuCards9.BottomSahddow = False
        Me.BunifuCards9.color = System.Drawing.Color.MediumSeaGreen
        Me.BunifuCards9.Controls.Add(Me.Guna2Panel3)
        Me.BunifuCards9.Controls.Add(Me.GunaLabel35)
        Me.BunifuCards9.Controls.Add(Me.GIB_Office_Setting)
        Me.BunifuCards9.Controls.Add(btnSearch_Office_Costs)
        Me.BunifuCards9.Controls.Add(btnOffice_Add_Office_Costs)
        Me.BunifuCards9.Controls.Add(Me.cboDashBoard_office_Yers)
        Me.BunifuCards9.LeftSahddow = False
        Me.BunifuCards9.Location = New System.Drawing.Point(520, 3)
        Me.BunifuCards9.Name = "BunifuCards9"
        Me.BunifuCards9.RightSahddow = False
        Me.BunifuCards9.ShadowDepth = 20
        Me.BunifuCards9.Size = New System.Drawing.Size(692, 201)
        Me.BunifuCards9.TabIndex = 37
        '
        'Guna2Panel3
        '
        Me.Guna2Panel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Panel3.BorderColor = System.Drawing.Color.Silver
        Me.Guna2Panel3.BorderRadius = 4
        Me.Guna2Panel3.BorderThickness = 2
        Me.Guna2Panel3.Controls.Add(Me.GunaLabel4)
        Me.Guna2Panel3.Controls.Add(Me.TableLayoutPanel32)
        Me.Guna2Panel3.Controls.Add(Me.TableLayoutPanel41)
        Me.Guna2Panel3.Controls.Add(Me.Indicator_Office_Main)
        Me.Guna2Panel3.Controls.Add(Me.TableLayoutPanel31)
        Me.Guna2Panel3.Controls.Add(Me.GCPB_Office_Main)
        Me.Guna2Panel3.Location = New System.Drawing.Point(13, 47)
        Me.Guna2Panel3.Name = "Guna2Panel3"
        Me.Guna2Panel3.ShadowDecoration.Parent = Me.Guna2Panel3
        Me.Guna2Panel3.Size = New System.Drawing.Size(676, 151)
        Me.Guna2Panel3.TabIndex = 37
        '
        'GunaLabel4
        '
        Me.GunaLabel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaLabel4.AutoSize = True
        Me.GunaLabel4.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel4.ForeColor = System.Drawing.Color.Teal
        Me.GunaLabel4.Location = New System.Drawing.Point(558, 2)
        Me.GunaLabel4.Name = "GunaLabel4"
        Me.GunaLabel4.Size = New System.Drawing.Size(113, 25)
        Me.GunaLabel4.TabIndex = 39
        Me.GunaLabel4.Tag = "مجاميع اخرخمسة سنين"
        Me.GunaLabel4.Text = "Disabled"
        '
        'TableLayoutPanel32
        '
        Me.TableLayoutPanel32.ColumnCount = 1
        Me.TableLayoutPanel32.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel32.Controls.Add(Me.Guna2Separator8, 0, 1)
        Me.TableLayoutPanel32.Controls.Add(Me.lblOffice_NotPaid, 0, 0)
        Me.TableLayoutPanel32.Controls.Add(Me.lblOffice_Desc_NotPaid, 0, 2)
        Me.TableLayoutPanel32.Controls.Add(Me.Guna2Separator19, 0, 3)
        Me.TableLayoutPanel32.Controls.Add(Me.lblOffice_NotPaid_Count, 0, 4)
        Me.TableLayoutPanel32.Location = New System.Drawing.Point(43, 27)
        Me.TableLayoutPanel32.Name = "TableLayoutPanel32"
        Me.TableLayoutPanel32.RowCount = 5
        Me.TableLayoutPanel32.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 68.42105!))
        Me.TableLayoutPanel32.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 31.57895!))
        Me.TableLayoutPanel32.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel32.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 13.0!))
        Me.TableLayoutPanel32.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel32.Size = New System.Drawing.Size(117, 105)
        Me.TableLayoutPanel32.TabIndex = 38
        '
        'Guna2Separator8
        '
        Me.Guna2Separator8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Guna2Separator8.FillThickness = 3
        Me.Guna2Separator8.Location = New System.Drawing.Point(3, 30)
        Me.Guna2Separator8.Name = "Guna2Separator8"
        Me.Guna2Separator8.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Guna2Separator8.Size = New System.Drawing.Size(111, 6)
        Me.Guna2Separator8.TabIndex = 34
        '
        'lblOffice_NotPaid
        '
        Me.lblOffice_NotPaid.AutoSize = True
        Me.lblOffice_NotPaid.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblOffice_NotPaid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOffice_NotPaid.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblOffice_NotPaid.ForeColor = System.Drawing.Color.Tomato
        Me.lblOffice_NotPaid.Location = New System.Drawing.Point(3, 0)
        Me.lblOffice_NotPaid.Name = "lblOffice_NotPaid"
        Me.lblOffice_NotPaid.Size = New System.Drawing.Size(111, 27)
        Me.lblOffice_NotPaid.TabIndex = 35
        Me.lblOffice_NotPaid.Text = "0"
        Me.lblOffice_NotPaid.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOffice_Desc_NotPaid
        '
        Me.lblOffice_Desc_NotPaid.AutoSize = True
        Me.lblOffice_Desc_NotPaid.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblOffice_Desc_NotPaid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOffice_Desc_NotPaid.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOffice_Desc_NotPaid.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblOffice_Desc_NotPaid.Location = New System.Drawing.Point(3, 39)
        Me.lblOffice_Desc_NotPaid.Name = "lblOffice_Desc_NotPaid"
        Me.lblOffice_Desc_NotPaid.Size = New System.Drawing.Size(111, 32)
        Me.lblOffice_Desc_NotPaid.TabIndex = 35
        Me.lblOffice_Desc_NotPaid.Text = "Balance"
        Me.lblOffice_Desc_NotPaid.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Guna2Separator19
        '
        Me.Guna2Separator19.FillThickness = 3
        Me.Guna2Separator19.Location = New System.Drawing.Point(3, 74)
        Me.Guna2Separator19.Name = "Guna2Separator19"
        Me.Guna2Separator19.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Guna2Separator19.Size = New System.Drawing.Size(111, 6)
        Me.Guna2Separator19.TabIndex = 36
        '
        'lblOffice_NotPaid_Count
        '
        Me.lblOffice_NotPaid_Count.AutoSize = True
        Me.lblOffice_NotPaid_Count.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOffice_NotPaid_Count.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOffice_NotPaid_Count.ForeColor = System.Drawing.Color.Tomato
        Me.lblOffice_NotPaid_Count.Location = New System.Drawing.Point(3, 84)
        Me.lblOffice_NotPaid_Count.Name = "lblOffice_NotPaid_Count"
        Me.lblOffice_NotPaid_Count.Size = New System.Drawing.Size(111, 21)
        Me.lblOffice_NotPaid_Count.TabIndex = 35
        Me.lblOffice_NotPaid_Count.Text = "0"
        Me.lblOffice_NotPaid_Count.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel41
        '
        Me.TableLayoutPanel41.ColumnCount = 1
        Me.TableLayoutPanel41.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel41.Controls.Add(Me.Guna2Separator20, 0, 1)
        Me.TableLayoutPanel41.Controls.Add(Me.lblOffice_Paid, 0, 0)
        Me.TableLayoutPanel41.Controls.Add(Me.lblOffice_Desc_Paid, 0, 2)
        Me.TableLayoutPanel41.Controls.Add(Me.Guna2Separator21, 0, 3)
        Me.TableLayoutPanel41.Controls.Add(Me.lblOffice_Paid_Count, 0, 4)
        Me.TableLayoutPanel41.Location = New System.Drawing.Point(201, 27)
        Me.TableLayoutPanel41.Name = "TableLayoutPanel41"
        Me.TableLayoutPanel41.RowCount = 5
        Me.TableLayoutPanel41.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 68.42105!))
        Me.TableLayoutPanel41.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 31.57895!))
        Me.TableLayoutPanel41.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel41.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 13.0!))
        Me.TableLayoutPanel41.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel41.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel41.Size = New System.Drawing.Size(117, 105)
        Me.TableLayoutPanel41.TabIndex = 37
        '
        'Guna2Separator20
        '
        Me.Guna2Separator20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Guna2Separator20.FillThickness = 3
        Me.Guna2Separator20.Location = New System.Drawing.Point(3, 30)
        Me.Guna2Separator20.Name = "Guna2Separator20"
        Me.Guna2Separator20.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Guna2Separator20.Size = New System.Drawing.Size(111, 6)
        Me.Guna2Separator20.TabIndex = 34
        '
        'lblOffice_Paid
        '
        Me.lblOffice_Paid.AutoSize = True
        Me.lblOffice_Paid.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblOffice_Paid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOffice_Paid.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblOffice_Paid.ForeColor = System.Drawing.Color.DarkCyan
        Me.lblOffice_Paid.Location = New System.Drawing.Point(3, 0)
        Me.lblOffice_Paid.Name = "lblOffice_Paid"
        Me.lblOffice_Paid.Size = New System.Drawing.Size(111, 27)
        Me.lblOffice_Paid.TabIndex = 35
        Me.lblOffice_Paid.Text = "0"
        Me.lblOffice_Paid.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOffice_Desc_Paid
        '
        Me.lblOffice_Desc_Paid.AutoSize = True
        Me.lblOffice_Desc_Paid.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblOffice_Desc_Paid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOffice_Desc_Paid.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOffice_Desc_Paid.ForeColor = System.Drawing.Color.DarkCyan
        Me.lblOffice_Desc_Paid.Location = New System.Drawing.Point(3, 39)
        Me.lblOffice_Desc_Paid.Name = "lblOffice_Desc_Paid"
        Me.lblOffice_Desc_Paid.Size = New System.Drawing.Size(111, 32)
        Me.lblOffice_Desc_Paid.TabIndex = 35
        Me.lblOffice_Desc_Paid.Text = "Paid"
        Me.lblOffice_Desc_Paid.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Guna2Separator21
        '
        Me.Guna2Separator21.FillThickness = 3
        Me.Guna2Separator21.Location = New System.Drawing.Point(3, 74)
        Me.Guna2Separator21.Name = "Guna2Separator21"
        Me.Guna2Separator21.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Guna2Separator21.Size = New System.Drawing.Size(111, 6)
        Me.Guna2Separator21.TabIndex = 36
        '
        'lblOffice_Paid_Count
        '
        Me.lblOffice_Paid_Count.AutoSize = True
        Me.lblOffice_Paid_Count.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOffice_Paid_Count.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOffice_Paid_Count.ForeColor = System.Drawing.Color.DarkCyan
        Me.lblOffice_Paid_Count.Location = New System.Drawing.Point(3, 84)
        Me.lblOffice_Paid_Count.Name = "lblOffice_Paid_Count"
        Me.lblOffice_Paid_Count.Size = New System.Drawing.Size(111, 21)
        Me.lblOffice_Paid_Count.TabIndex = 35
        Me.lblOffice_Paid_Count.Text = "0"
        Me.lblOffice_Paid_Count.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Indicator_Office_Main
        '
        Me.Indicator_Office_Main.BackColor = System.Drawing.Color.White
        Me.Indicator_Office_Main.Location = New System.Drawing.Point(384, 114)
        Me.Indicator_Office_Main.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Indicator_Office_Main.Name = "Indicator_Office_Main"
        Me.Indicator_Office_Main.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Indicator_Office_Main.Size = New System.Drawing.Size(130, 27)
        Me.Indicator_Office_Main.TabIndex = 36
        '
        'TableLayoutPanel31
        '
        Me.TableLayoutPanel31.ColumnCount = 1
        Me.TableLayoutPanel31.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel31.Controls.Add(Me.Guna2Separator7, 0, 1)
        Me.TableLayoutPanel31.Controls.Add(Me.lblOffice_Total, 0, 0)
        Me.TableLayoutPanel31.Controls.Add(Me.Label12, 0, 2)
        Me.TableLayoutPanel31.Controls.Add(Me.Guna2Separator18, 0, 3)
        Me.TableLayoutPanel31.Controls.Add(Me.lblOffice_Total_Count, 0, 4)
        Me.TableLayoutPanel31.Location = New System.Drawing.Point(553, 27)
        Me.TableLayoutPanel31.Name = "TableLayoutPanel31"
        Me.TableLayoutPanel31.RowCount = 5
        Me.TableLayoutPanel31.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 68.42105!))
        Me.TableLayoutPanel31.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 31.57895!))
        Me.TableLayoutPanel31.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel31.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 13.0!))
        Me.TableLayoutPanel31.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel31.Size = New System.Drawing.Size(117, 105)
        Me.TableLayoutPanel31.TabIndex = 35
        '
        'Guna2Separator7
        '
        Me.Guna2Separator7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Guna2Separator7.FillThickness = 3
        Me.Guna2Separator7.Location = New System.Drawing.Point(3, 30)
        Me.Guna2Separator7.Name = "Guna2Separator7"
        Me.Guna2Separator7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Guna2Separator7.Size = New System.Drawing.Size(111, 6)
        Me.Guna2Separator7.TabIndex = 34
        '
        'lblOffice_Total
        '
        Me.lblOffice_Total.AutoSize = True
        Me.lblOffice_Total.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblOffice_Total.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOffice_Total.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblOffice_Total.ForeColor = System.Drawing.Color.Black
        Me.lblOffice_Total.Location = New System.Drawing.Point(3, 0)
        Me.lblOffice_Total.Name = "lblOffice_Total"
        Me.lblOffice_Total.Size = New System.Drawing.Size(111, 27)
        Me.lblOffice_Total.TabIndex = 35
        Me.lblOffice_Total.Text = "0"
        Me.lblOffice_Total.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(3, 39)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(111, 32)
        Me.Label12.TabIndex = 35
        Me.Label12.Text = "Total"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Guna2Separator18
        '
        Me.Guna2Separator18.FillThickness = 3
        Me.Guna2Separator18.Location = New System.Drawing.Point(3, 74)
        Me.Guna2Separator18.Name = "Guna2Separator18"
        Me.Guna2Separator18.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Guna2Separator18.Size = New System.Drawing.Size(111, 6)
        Me.Guna2Separator18.TabIndex = 36
        '
        'lblOffice_Total_Count
        '
        Me.lblOffice_Total_Count.AutoSize = True
        Me.lblOffice_Total_Count.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOffice_Total_Count.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOffice_Total_Count.ForeColor = System.Drawing.Color.Black
        Me.lblOffice_Total_Count.Location = New System.Drawing.Point(3, 84)
        Me.lblOffice_Total_Count.Name = "lblOffice_Total_Count"
        Me.lblOffice_Total_Count.Size = New System.Drawing.Size(111, 21)
        Me.lblOffice_Total_Count.TabIndex = 35
        Me.lblOffice_Total_Count.Text = "0"
        Me.lblOffice_Total_Count.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GCPB_Office_Main
        '
        Me.GCPB_Office_Main.Animated = True
        Me.GCPB_Office_Main.FillColor = System.Drawing.Color.OrangeRed
        Me.GCPB_Office_Main.FillThickness = 10
        Me.GCPB_Office_Main.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GCPB_Office_Main.ForeColor = System.Drawing.Color.Gray
        Me.GCPB_Office_Main.Location = New System.Drawing.Point(396, 7)
        Me.GCPB_Office_Main.Name = "GCPB_Office_Main"
        Me.GCPB_Office_Main.ProgressColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GCPB_Office_Main.ProgressColor2 = System.Drawing.Color.Green
        Me.GCPB_Office_Main.ProgressEndCap = System.Drawing.Drawing2D.LineCap.ArrowAnchor
        Me.GCPB_Office_Main.ProgressThickness = 10
        Me.GCPB_Office_Main.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GCPB_Office_Main.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.GCPB_Office_Main.ShadowDecoration.Parent = Me.GCPB_Office_Main
        Me.GCPB_Office_Main.ShowPercentage = True
        Me.GCPB_Office_Main.Size = New System.Drawing.Size(102, 101)
        Me.GCPB_Office_Main.TabIndex = 32
        Me.GCPB_Office_Main.Value = 1
        '
        'GunaLabel35
        '
        Me.GunaLabel35.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaLabel35.AutoSize = True
        Me.GunaLabel35.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel35.ForeColor = System.Drawing.Color.Teal
        Me.GunaLabel35.Location = New System.Drawing.Point(566, 13)
        Me.GunaLabel35.Name = "GunaLabel35"
        Me.GunaLabel35.Size = New System.Drawing.Size(122, 25)
        Me.GunaLabel35.TabIndex = 26
        Me.GunaLabel35.Text = "ملخص المكتب"
        '
        'GIB_Office_Setting
        '
        Me.GIB_Office_Setting.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GIB_Office_Setting.ContextMenuStrip = Me.GunaCM_Office
        Me.GIB_Office_Setting.DialogResult = System.Windows.Forms.DialogResult.None
        Me.GIB_Office_Setting.Image = CType(resources.GetObject("GIB_Office_Setting.Image"), System.Drawing.Image)
        Me.GIB_Office_Setting.ImageSize = New System.Drawing.Size(25, 25)
        Me.GIB_Office_Setting.Location = New System.Drawing.Point(500, 13)
        Me.GIB_Office_Setting.Name = "GIB_Office_Setting"
        Me.GIB_Office_Setting.OnHoverImage = CType(resources.GetObject("GIB_Office_Setting.OnHoverImage"), System.Drawing.Image)
        Me.GIB_Office_Setting.OnHoverImageOffset = New System.Drawing.Point(0, 0)
        Me.GIB_Office_Setting.Size = New System.Drawing.Size(25, 25)
        Me.GIB_Office_Setting.TabIndex = 28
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
        Me.GunaCM_Office.RenderStyle.TextRenderingHint = Guna.UI.WinForms.DrawingTextRenderingHint.ClearTypeGridFit
        Me.GunaCM_Office.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GunaCM_Office.Size = New System.Drawing.Size(163, 238)
        '
        'tsmOfficeInfo
        '
        Me.tsmOfficeInfo.BackColor = System.Drawing.Color.White
        Me.tsmOfficeInfo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmOfficeInfo.Image = CType(resources.GetObject("tsmOfficeInfo.Image"), System.Drawing.Image)
        Me.tsmOfficeInfo.Name = "tsmOfficeInfo"
        Me.tsmOfficeInfo.Size = New System.Drawing.Size(162, 26)
        Me.tsmOfficeInfo.Text = "معلومات المكتب"
        '
        'tsmRewards
        '
        Me.tsmRewards.BackColor = System.Drawing.Color.White
        Me.tsmRewards.Enabled = False
        Me.tsmRewards.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Strikeout), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmRewards.Name = "tsmRewards"
        Me.tsmRewards.Size = New System.Drawing.Size(162, 26)
        Me.tsmRewards.Text = "المكافئات"
        '
        'tsmPunish
        '
        Me.tsmPunish.BackColor = System.Drawing.Color.White
        Me.tsmPunish.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Strikeout), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmPunish.Name = "tsmPunish"
        Me.tsmPunish.Size = New System.Drawing.Size(162, 26)
        Me.tsmPunish.Text = "الخصومات"
        '
        'tsmEmpLoan
        '
        Me.tsmEmpLoan.BackColor = System.Drawing.Color.White
        Me.tsmEmpLoan.Enabled = False
        Me.tsmEmpLoan.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Strikeout), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmEmpLoan.Name = "tsmEmpLoan"
        Me.tsmEmpLoan.Size = New System.Drawing.Size(162, 26)
        Me.tsmEmpLoan.Text = "السلف المالية"
        '
        'tsmCustdy
        '
        Me.tsmCustdy.BackColor = System.Drawing.Color.White
        Me.tsmCustdy.Enabled = False
        Me.tsmCustdy.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Strikeout), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmCustdy.Name = "tsmCustdy"
        Me.tsmCustdy.Size = New System.Drawing.Size(162, 26)
        Me.tsmCustdy.Text = "العهد المالية"
        '
        'tsmPayroll_Issue
        '
        Me.tsmPayroll_Issue.BackColor = System.Drawing.Color.White
        Me.tsmPayroll_Issue.Enabled = False
        Me.tsmPayroll_Issue.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Strikeout), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmPayroll_Issue.Name = "tsmPayroll_Issue"
        Me.tsmPayroll_Issue.Size = New System.Drawing.Size(162, 26)
        Me.tsmPayroll_Issue.Text = "اصدار الرواتب"
        '
        'tsmPayrollPayment
        '
        Me.tsmPayrollPayment.BackColor = System.Drawing.Color.White
        Me.tsmPayrollPayment.Enabled = False
        Me.tsmPayrollPayment.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Strikeout), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmPayrollPayment.Name = "tsmPayrollPayment"
        Me.tsmPayrollPayment.Size = New System.Drawing.Size(162, 26)
        Me.tsmPayrollPayment.Text = "دفع الرواتب"
        '
        'EmpSalaryToolStripMenuItem
        '
        Me.EmpSalaryToolStripMenuItem.BackColor = System.Drawing.Color.White
        Me.EmpSalaryToolStripMenuItem.Enabled = False
        Me.EmpSalaryToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Strikeout), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmpSalaryToolStripMenuItem.Name = "EmpSalaryToolStripMenuItem"
        Me.EmpSalaryToolStripMenuItem.Size = New System.Drawing.Size(162, 26)
        Me.EmpSalaryToolStripMenuItem.Text = "EmpSalary"
        '
        'ServicesToolStripMenuItem
        '
        Me.ServicesToolStripMenuItem.Name = "ServicesToolStripMenuItem"
        Me.ServicesToolStripMenuItem.Size = New System.Drawing.Size(162, 26)
        Me.ServicesToolStripMenuItem.Text = "Services"
        '
        'cboDashBoard_office_Yers
        '
        Me.cboDashBoard_office_Yers.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboDashBoard_office_Yers.DataSource = Nothing
        Me.cboDashBoard_office_Yers.DisplayMember = Nothing
        Me.cboDashBoard_office_Yers.dtmNewspaperReportDateFrom = Nothing
        Me.cboDashBoard_office_Yers.dtmNewsPaperReportDateTo = Nothing
        Me.cboDashBoard_office_Yers.EnableSearch = False
        Me.cboDashBoard_office_Yers.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cboDashBoard_office_Yers.intAccountType = Nothing
        Me.cboDashBoard_office_Yers.intAssessmentCategoryId = Nothing
        Me.cboDashBoard_office_Yers.intCaseID = Nothing
        Me.cboDashBoard_office_Yers.intCourtId = Nothing
        Me.cboDashBoard_office_Yers.intCourtJudgmentType = Nothing
        Me.cboDashBoard_office_Yers.intCourtLocation = -1
        Me.cboDashBoard_office_Yers.intCourtType = Nothing
        Me.cboDashBoard_office_Yers.intCourtTypeCode = Nothing
        Me.cboDashBoard_office_Yers.intDepartmentCode = Nothing
        Me.cboDashBoard_office_Yers.intDocumentTypeCode = Nothing
        Me.cboDashBoard_office_Yers.intEventStatusCode = CType(0, Long)
        Me.cboDashBoard_office_Yers.IntExcePartyTypCode = -1
        Me.cboDashBoard_office_Yers.intIsWork = Nothing
        Me.cboDashBoard_office_Yers.intNewsPaperReportClosed = Nothing
        Me.cboDashBoard_office_Yers.intNpDocumentCategoryCode = Nothing
        Me.cboDashBoard_office_Yers.intParaFirst = Nothing
        Me.cboDashBoard_office_Yers.IntPartyCode = -1
        Me.cboDashBoard_office_Yers.IntPartyTypCode = -1
        Me.cboDashBoard_office_Yers.intPetitionTemplete = Nothing
        Me.cboDashBoard_office_Yers.intPropertyTypeCode = Nothing
        Me.cboDashBoard_office_Yers.intRegBook = CType(0, Long)
        Me.cboDashBoard_office_Yers.KeepYellowIfReadOnly = False
        Me.cboDashBoard_office_Yers.Location = New System.Drawing.Point(311, 10)
        Me.cboDashBoard_office_Yers.LookupType = NorreNor.ctrComboBox.LookupEnum.DashBoardYears
        Me.cboDashBoard_office_Yers.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboDashBoard_office_Yers.Name = "cboDashBoard_office_Yers"
        Me.cboDashBoard_office_Yers.Required = False
        Me.cboDashBoard_office_Yers.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboDashBoard_office_Yers.SelectedText = ""
        Me.cboDashBoard_office_Yers.SelectedValue = Nothing
        Me.cboDashBoard_office_Yers.Size = New System.Drawing.Size(147, 31)
        Me.cboDashBoard_office_Yers.TabIndex = 39
        Me.cboDashBoard_office_Yers.ValueMember = Nothing
        '
        'BunifuCards11
        '
        Me.BunifuCards11.BackColor = System.Drawing.Color.White
        Me.BunifuCards11.BorderRadius = 5
        Me.BunifuCards11.BottomSahddow = False
        Me.BunifuCards11.color = System.Drawing.Color.Purple
        Me.BunifuCards11.Controls.Add(Me.FLP_Office_Summary)
        Me.BunifuCards11.Controls.Add(Me.lblOffice_Header_summary)
        Me.BunifuCards11.LeftSahddow = False
        Me.BunifuCards11.Location = New System.Drawing.Point(25, 172)
        Me.BunifuCards11.Name = "BunifuCards11"
        Me.BunifuCards11.RightSahddow = False
        Me.BunifuCards11.ShadowDepth = 20
        Me.BunifuCards11.Size = New System.Drawing.Size(484, 224)
        Me.BunifuCards11.TabIndex = 38
        '
        'FLP_Office_Summary
        '
        Me.FLP_Office_Summary.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FLP_Office_Summary.AutoScroll = True
        Me.FLP_Office_Summary.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FLP_Office_Summary.Location = New System.Drawing.Point(3, 42)
        Me.FLP_Office_Summary.Name = "FLP_Office_Summary"
        Me.FLP_Office_Summary.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FLP_Office_Summary.Size = New System.Drawing.Size(476, 169)
        Me.FLP_Office_Summary.TabIndex = 29
        Me.FLP_Office_Summary.WrapContents = False
        '
        'lblOffice_Header_summary
        '
        Me.lblOffice_Header_summary.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOffice_Header_summary.AutoSize = True
        Me.lblOffice_Header_summary.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOffice_Header_summary.ForeColor = System.Drawing.Color.Teal
        Me.lblOffice_Header_summary.Location = New System.Drawing.Point(350, 14)
        Me.lblOffice_Header_summary.Name = "lblOffice_Header_summary"
        Me.lblOffice_Header_summary.Size = New System.Drawing.Size(113, 25)
        Me.lblOffice_Header_summary.TabIndex = 27
        Me.lblOffice_Header_summary.Tag = "مجاميع اخرخمسة سنين"
        Me.lblOffice_Header_summary.Text = "Disabled"
        '
        'BunifuCards13
        '
        Me.BunifuCards13.BackColor = System.Drawing.Color.White
        Me.BunifuCards13.BorderRadius = 5
        Me.BunifuCards13.BottomSahddow = False
        Me.BunifuCards13.color = System.Drawing.Color.DodgerBlue
        Me.BunifuCards13.Controls.Add(Me.FLP_Office_Last_Ten)
        Me.BunifuCards13.Controls.Add(Me.GunaLabel59)
        Me.BunifuCards13.LeftSahddow = False
        Me.BunifuCards13.Location = New System.Drawing.Point(25, 3)
        Me.BunifuCards13.Name = "BunifuCards13"
        Me.BunifuCards13.RightSahddow = False
        Me.BunifuCards13.ShadowDepth = 20
        Me.BunifuCards13.Size = New System.Drawing.Size(479, 158)
        Me.BunifuCards13.TabIndex = 39
        '
        'FLP_Office_Last_Ten
        '
        Me.FLP_Office_Last_Ten.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FLP_Office_Last_Ten.AutoScroll = True
        Me.FLP_Office_Last_Ten.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FLP_Office_Last_Ten.Location = New System.Drawing.Point(3, 47)
        Me.FLP_Office_Last_Ten.Name = "FLP_Office_Last_Ten"
        Me.FLP_Office_Last_Ten.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FLP_Office_Last_Ten.Size = New System.Drawing.Size(471, 107)
        Me.FLP_Office_Last_Ten.TabIndex = 29
        Me.FLP_Office_Last_Ten.WrapContents = False
        '
        'GunaLabel59
        '
        Me.GunaLabel59.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaLabel59.AutoSize = True
        Me.GunaLabel59.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel59.ForeColor = System.Drawing.Color.Teal
        Me.GunaLabel59.Location = New System.Drawing.Point(350, 16)
        Me.GunaLabel59.Name = "GunaLabel59"
        Me.GunaLabel59.Size = New System.Drawing.Size(113, 25)
        Me.GunaLabel59.TabIndex = 27
        Me.GunaLabel59.Tag = " أخر عشرة مصاريف"
        Me.GunaLabel59.Text = "Disabled"
        '
        'UC_Office
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BunifuCards21)
        Me.Controls.Add(Me.BunifuCards20)
        Me.Controls.Add(Me.BunifuCards9)
        Me.Controls.Add(Me.BunifuCards11)
        Me.Controls.Add(Me.BunifuCards13)
        Me.Name = "UC_Office"
        Me.Size = New System.Drawing.Size(1232, 586)
        Me.GunaCM_Add_Inv.ResumeLayout(False)
        Me.BunifuCards21.ResumeLayout(False)
        Me.BunifuCards21.PerformLayout()
        Me.BunifuCards20.ResumeLayout(False)
        Me.BunifuCards20.PerformLayout()
        Me.BunifuCards9.ResumeLayout(False)
        Me.BunifuCards9.PerformLayout()
        Me.Guna2Panel3.ResumeLayout(False)
        Me.Guna2Panel3.PerformLayout()
        Me.TableLayoutPanel32.ResumeLayout(False)
        Me.TableLayoutPanel32.PerformLayout()
        Me.TableLayoutPanel41.ResumeLayout(False)
        Me.TableLayoutPanel41.PerformLayout()
        Me.TableLayoutPanel31.ResumeLayout(False)
        Me.TableLayoutPanel31.PerformLayout()
        Me.GunaCM_Office.ResumeLayout(False)
        Me.BunifuCards11.ResumeLayout(False)
        Me.BunifuCards11.PerformLayout()
        Me.BunifuCards13.ResumeLayout(False)
        Me.BunifuCards13.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BunifuCards21 As Bunifu.Framework.UI.BunifuCards
    Friend WithEvents GunaLabel3 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents BunifuCards20 As Bunifu.Framework.UI.BunifuCards
    Friend WithEvents GunaLabel1 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel2 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents BunifuCards9 As Bunifu.Framework.UI.BunifuCards
    Friend WithEvents Guna2Panel3 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents GunaLabel4 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents TableLayoutPanel32 As TableLayoutPanel
    Friend WithEvents Guna2Separator8 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents lblOffice_NotPaid As Label
    Friend WithEvents lblOffice_Desc_NotPaid As Label
    Friend WithEvents Guna2Separator19 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents lblOffice_NotPaid_Count As Label
    Friend WithEvents TableLayoutPanel41 As TableLayoutPanel
    Friend WithEvents Guna2Separator20 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents lblOffice_Paid As Label
    Friend WithEvents lblOffice_Desc_Paid As Label
    Friend WithEvents Guna2Separator21 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents lblOffice_Paid_Count As Label
    Friend WithEvents Indicator_Office_Main As IndicatorUpDown
    Friend WithEvents TableLayoutPanel31 As TableLayoutPanel
    Friend WithEvents Guna2Separator7 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents lblOffice_Total As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Guna2Separator18 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents lblOffice_Total_Count As Label
    Friend WithEvents GCPB_Office_Main As Guna.UI2.WinForms.Guna2CircleProgressBar
    Friend WithEvents GunaLabel35 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GIB_Office_Setting As Guna.UI.WinForms.GunaImageButton
    Friend WithEvents cboDashBoard_office_Yers As ctrComboBox
    Friend WithEvents BunifuCards11 As Bunifu.Framework.UI.BunifuCards
    Friend WithEvents FLP_Office_Summary As FlowLayoutPanel
    Friend WithEvents lblOffice_Header_summary As Guna.UI.WinForms.GunaLabel
    Friend WithEvents BunifuCards13 As Bunifu.Framework.UI.BunifuCards
    Friend WithEvents FLP_Office_Last_Ten As FlowLayoutPanel
    Friend WithEvents GunaLabel59 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaCM_Office As Guna.UI.WinForms.GunaContextMenuStrip
    Friend WithEvents tsmOfficeInfo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmRewards As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmPunish As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmEmpLoan As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmCustdy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmPayroll_Issue As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmPayrollPayment As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmpSalaryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ServicesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GunaCM_Add_Inv As Guna.UI.WinForms.GunaContextMenuStrip
    Friend WithEvents tsmSales As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmPurchase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmBills As System.Windows.Forms.ToolStripMenuItem
End Class
