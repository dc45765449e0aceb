<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC_ProfitLoss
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UC_ProfitLoss))
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BunifuCards2 = New Bunifu.Framework.UI.BunifuCards()
        Me.Guna2Panel2 = New Guna.UI2.WinForms.Guna2Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblIncome = New Guna.UI.WinForms.GunaLabel()
        Me.IndicatorUpDown1 = New IndicatorUpDown()
        Me.IndicatorUpDown2 = New IndicatorUpDown()
        Me.GunaLabel1 = New Guna.UI.WinForms.GunaLabel()
        Me.lblOut = New Guna.UI.WinForms.GunaLabel()
        Me.IndicatorUpDown3 = New IndicatorUpDown()
        Me.GunaLabel5 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel3 = New Guna.UI.WinForms.GunaLabel()
        Me.lblNet = New Guna.UI.WinForms.GunaLabel()
        Me.lblBalance_R = New Guna.UI.WinForms.GunaLabel()
        Me.lblBalance_E = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel4 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel2 = New Guna.UI.WinForms.GunaLabel()
        Me.BunifuCards3 = New Bunifu.Framework.UI.BunifuCards()
        Me.UC_LiveChart_ExpBreakDown = New NorreNor.UC_LiveChart_V1()
        Me.BunifuCards4 = New Bunifu.Framework.UI.BunifuCards()
        Me.UC_LiveChart_In_Out = New NorreNor.UC_LiveChart_V1()
        Me.lblPaidValue = New Guna.UI.WinForms.GunaLabel()
        Me.GunaAdvenceButton12 = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.GunaLabel7 = New Guna.UI.WinForms.GunaLabel()
        Me.BunifuCards1 = New Bunifu.Framework.UI.BunifuCards()
        Me.UC_LiveChart_ProfitLoss = New NorreNor.UC_LiveChart_V1()
        Me.cboDashBoard_Money_Yers = New NorreNor.ctrComboBox()
        Me.BunifuCards2.SuspendLayout()
        Me.Guna2Panel2.SuspendLayout()
        Me.BunifuCards3.SuspendLayout()
        Me.BunifuCards4.SuspendLayout()
        Me.BunifuCards1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(1191, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 18)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "السنة:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BunifuCards2
        '
        Me.BunifuCards2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BunifuCards2.BackColor = System.Drawing.Color.White
        Me.BunifuCards2.BorderRadius = 5
        Me.BunifuCards2.BottomSahddow = True
        Me.BunifuCards2.color = System.Drawing.Color.Purple
        Me.BunifuCards2.Controls.Add(Me.Guna2Panel2)
        Me.BunifuCards2.Controls.Add(Me.lblBalance_R)
        Me.BunifuCards2.Controls.Add(Me.lblBalance_E)
        Me.BunifuCards2.Controls.Add(Me.GunaLabel4)
        Me.BunifuCards2.Controls.Add(Me.GunaLabel2)
        Me.BunifuCards2.LeftSahddow = False
        Me.BunifuCards2.Location = New System.Drawing.Point(986, 37)
        Me.BunifuCards2.Name = "BunifuCards2"
        Me.BunifuCards2.RightSahddow = True
        Me.BunifuCards2.ShadowDepth = 20
        Me.BunifuCards2.Size = New System.Drawing.Size(271, 236)
        Me.BunifuCards2.TabIndex = 25
        '
        'Guna2Panel2
        '
        Me.Guna2Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Panel2.BorderColor = System.Drawing.Color.DarkOrchid
        Me.Guna2Panel2.BorderRadius = 2
        Me.Guna2Panel2.BorderThickness = 1
        Me.Guna2Panel2.Controls.Add(Me.Panel1)
        Me.Guna2Panel2.Controls.Add(Me.lblIncome)
        Me.Guna2Panel2.Controls.Add(Me.IndicatorUpDown1)
        Me.Guna2Panel2.Controls.Add(Me.IndicatorUpDown2)
        Me.Guna2Panel2.Controls.Add(Me.GunaLabel1)
        Me.Guna2Panel2.Controls.Add(Me.lblOut)
        Me.Guna2Panel2.Controls.Add(Me.IndicatorUpDown3)
        Me.Guna2Panel2.Controls.Add(Me.GunaLabel5)
        Me.Guna2Panel2.Controls.Add(Me.GunaLabel3)
        Me.Guna2Panel2.Controls.Add(Me.lblNet)
        Me.Guna2Panel2.Location = New System.Drawing.Point(7, 13)
        Me.Guna2Panel2.Name = "Guna2Panel2"
        Me.Guna2Panel2.Padding = New System.Windows.Forms.Padding(2)
        Me.Guna2Panel2.ShadowDecoration.Parent = Me.Guna2Panel2
        Me.Guna2Panel2.Size = New System.Drawing.Size(258, 212)
        Me.Guna2Panel2.TabIndex = 53
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SaddleBrown
        Me.Panel1.Location = New System.Drawing.Point(10, 132)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(230, 1)
        Me.Panel1.TabIndex = 48
        '
        'lblIncome
        '
        Me.lblIncome.AutoSize = True
        Me.lblIncome.BackColor = System.Drawing.Color.Transparent
        Me.lblIncome.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblIncome.ForeColor = System.Drawing.Color.Green
        Me.lblIncome.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblIncome.Location = New System.Drawing.Point(5, 45)
        Me.lblIncome.Name = "lblIncome"
        Me.lblIncome.Size = New System.Drawing.Size(55, 19)
        Me.lblIncome.TabIndex = 1
        Me.lblIncome.Text = "0 JOD"
        Me.lblIncome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'IndicatorUpDown1
        '
        Me.IndicatorUpDown1.BackColor = System.Drawing.Color.White
        Me.IndicatorUpDown1.Location = New System.Drawing.Point(155, 14)
        Me.IndicatorUpDown1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.IndicatorUpDown1.Name = "IndicatorUpDown1"
        Me.IndicatorUpDown1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IndicatorUpDown1.Size = New System.Drawing.Size(95, 28)
        Me.IndicatorUpDown1.TabIndex = 43
        '
        'IndicatorUpDown2
        '
        Me.IndicatorUpDown2.BackColor = System.Drawing.Color.White
        Me.IndicatorUpDown2.Location = New System.Drawing.Point(155, 66)
        Me.IndicatorUpDown2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.IndicatorUpDown2.Name = "IndicatorUpDown2"
        Me.IndicatorUpDown2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IndicatorUpDown2.Size = New System.Drawing.Size(95, 30)
        Me.IndicatorUpDown2.TabIndex = 43
        '
        'GunaLabel1
        '
        Me.GunaLabel1.AutoSize = True
        Me.GunaLabel1.BackColor = System.Drawing.Color.Transparent
        Me.GunaLabel1.Font = New System.Drawing.Font("Calibri", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel1.ForeColor = System.Drawing.Color.BlueViolet
        Me.GunaLabel1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GunaLabel1.Location = New System.Drawing.Point(5, 14)
        Me.GunaLabel1.Name = "GunaLabel1"
        Me.GunaLabel1.Size = New System.Drawing.Size(80, 23)
        Me.GunaLabel1.TabIndex = 1
        Me.GunaLabel1.Text = "Revenue"
        Me.GunaLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOut
        '
        Me.lblOut.AutoSize = True
        Me.lblOut.BackColor = System.Drawing.Color.Transparent
        Me.lblOut.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblOut.ForeColor = System.Drawing.Color.Firebrick
        Me.lblOut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblOut.Location = New System.Drawing.Point(5, 108)
        Me.lblOut.Name = "lblOut"
        Me.lblOut.Size = New System.Drawing.Size(55, 19)
        Me.lblOut.TabIndex = 1
        Me.lblOut.Text = "0 JOD"
        Me.lblOut.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'IndicatorUpDown3
        '
        Me.IndicatorUpDown3.BackColor = System.Drawing.Color.White
        Me.IndicatorUpDown3.Location = New System.Drawing.Point(155, 139)
        Me.IndicatorUpDown3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.IndicatorUpDown3.Name = "IndicatorUpDown3"
        Me.IndicatorUpDown3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IndicatorUpDown3.Size = New System.Drawing.Size(95, 30)
        Me.IndicatorUpDown3.TabIndex = 45
        '
        'GunaLabel5
        '
        Me.GunaLabel5.AutoSize = True
        Me.GunaLabel5.BackColor = System.Drawing.Color.Transparent
        Me.GunaLabel5.Font = New System.Drawing.Font("Calibri", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel5.ForeColor = System.Drawing.Color.BlueViolet
        Me.GunaLabel5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GunaLabel5.Location = New System.Drawing.Point(6, 146)
        Me.GunaLabel5.Name = "GunaLabel5"
        Me.GunaLabel5.Size = New System.Drawing.Size(102, 23)
        Me.GunaLabel5.TabIndex = 44
        Me.GunaLabel5.Text = "Net Income"
        Me.GunaLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GunaLabel3
        '
        Me.GunaLabel3.AutoSize = True
        Me.GunaLabel3.BackColor = System.Drawing.Color.Transparent
        Me.GunaLabel3.Font = New System.Drawing.Font("Calibri", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel3.ForeColor = System.Drawing.Color.BlueViolet
        Me.GunaLabel3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GunaLabel3.Location = New System.Drawing.Point(5, 78)
        Me.GunaLabel3.Name = "GunaLabel3"
        Me.GunaLabel3.Size = New System.Drawing.Size(107, 23)
        Me.GunaLabel3.TabIndex = 1
        Me.GunaLabel3.Text = "Expenditure"
        Me.GunaLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNet
        '
        Me.lblNet.AutoSize = True
        Me.lblNet.BackColor = System.Drawing.Color.Transparent
        Me.lblNet.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet.ForeColor = System.Drawing.Color.Firebrick
        Me.lblNet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblNet.Location = New System.Drawing.Point(6, 173)
        Me.lblNet.Name = "lblNet"
        Me.lblNet.Size = New System.Drawing.Size(188, 19)
        Me.lblNet.TabIndex = 46
        Me.lblNet.Text = "99,999,999,999.999 JOD"
        Me.lblNet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBalance_R
        '
        Me.lblBalance_R.AutoSize = True
        Me.lblBalance_R.BackColor = System.Drawing.Color.Transparent
        Me.lblBalance_R.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBalance_R.ForeColor = System.Drawing.Color.Firebrick
        Me.lblBalance_R.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblBalance_R.Location = New System.Drawing.Point(99, 430)
        Me.lblBalance_R.Name = "lblBalance_R"
        Me.lblBalance_R.Size = New System.Drawing.Size(135, 20)
        Me.lblBalance_R.TabIndex = 48
        Me.lblBalance_R.Text = "999,999,999.999 JOD"
        Me.lblBalance_R.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblBalance_R.Visible = False
        '
        'lblBalance_E
        '
        Me.lblBalance_E.AutoSize = True
        Me.lblBalance_E.BackColor = System.Drawing.Color.Transparent
        Me.lblBalance_E.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBalance_E.ForeColor = System.Drawing.Color.Firebrick
        Me.lblBalance_E.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblBalance_E.Location = New System.Drawing.Point(112, 369)
        Me.lblBalance_E.Name = "lblBalance_E"
        Me.lblBalance_E.Size = New System.Drawing.Size(135, 20)
        Me.lblBalance_E.TabIndex = 47
        Me.lblBalance_E.Text = "999,999,999.999 JOD"
        Me.lblBalance_E.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblBalance_E.Visible = False
        '
        'GunaLabel4
        '
        Me.GunaLabel4.AutoSize = True
        Me.GunaLabel4.BackColor = System.Drawing.Color.Transparent
        Me.GunaLabel4.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel4.ForeColor = System.Drawing.Color.Black
        Me.GunaLabel4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GunaLabel4.Location = New System.Drawing.Point(9, 369)
        Me.GunaLabel4.Name = "GunaLabel4"
        Me.GunaLabel4.Size = New System.Drawing.Size(88, 18)
        Me.GunaLabel4.TabIndex = 48
        Me.GunaLabel4.Text = "E-Balance"
        Me.GunaLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GunaLabel4.Visible = False
        '
        'GunaLabel2
        '
        Me.GunaLabel2.AutoSize = True
        Me.GunaLabel2.BackColor = System.Drawing.Color.Transparent
        Me.GunaLabel2.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel2.ForeColor = System.Drawing.Color.Black
        Me.GunaLabel2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GunaLabel2.Location = New System.Drawing.Point(3, 412)
        Me.GunaLabel2.Name = "GunaLabel2"
        Me.GunaLabel2.Size = New System.Drawing.Size(90, 18)
        Me.GunaLabel2.TabIndex = 47
        Me.GunaLabel2.Text = "R-Balance"
        Me.GunaLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GunaLabel2.Visible = False
        '
        'BunifuCards3
        '
        Me.BunifuCards3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BunifuCards3.BackColor = System.Drawing.Color.White
        Me.BunifuCards3.BorderRadius = 5
        Me.BunifuCards3.BottomSahddow = True
        Me.BunifuCards3.color = System.Drawing.Color.RoyalBlue
        Me.BunifuCards3.Controls.Add(Me.UC_LiveChart_ExpBreakDown)
        Me.BunifuCards3.LeftSahddow = False
        Me.BunifuCards3.Location = New System.Drawing.Point(943, 279)
        Me.BunifuCards3.MinimumSize = New System.Drawing.Size(303, 0)
        Me.BunifuCards3.Name = "BunifuCards3"
        Me.BunifuCards3.RightSahddow = True
        Me.BunifuCards3.ShadowDepth = 20
        Me.BunifuCards3.Size = New System.Drawing.Size(303, 208)
        Me.BunifuCards3.TabIndex = 53
        '
        'UC_LiveChart_ExpBreakDown
        '
        Me.UC_LiveChart_ExpBreakDown.chrtEnum = Common.Globals.MyChartType.[Default]
        Me.UC_LiveChart_ExpBreakDown.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC_LiveChart_ExpBreakDown.intPartyCode = 0
        Me.UC_LiveChart_ExpBreakDown.intStatusFilter = 0
        Me.UC_LiveChart_ExpBreakDown.intVoucherFilter = 0
        Me.UC_LiveChart_ExpBreakDown.intYearFilter = 0
        Me.UC_LiveChart_ExpBreakDown.LC_ChartTypeFilter = Common.Globals.MyChartType.SummationColumn
        Me.UC_LiveChart_ExpBreakDown.LC_IgnoreFirstRow = 0
        Me.UC_LiveChart_ExpBreakDown.LC_IsMoneyFilter = 0
        Me.UC_LiveChart_ExpBreakDown.LC_LegendFilter = LiveCharts.LegendLocation.Right
        Me.UC_LiveChart_ExpBreakDown.LC_Page_Color = System.Drawing.Color.White
        Me.UC_LiveChart_ExpBreakDown.LC_SeriesTypeFilter = Common.Globals.SeriesType_V2.ChartCardPie
        Me.UC_LiveChart_ExpBreakDown.LC_YColumnFilter = Common.Globals.YColumnType.Col_2
        Me.UC_LiveChart_ExpBreakDown.LC_YNameFilter = Nothing
        Me.UC_LiveChart_ExpBreakDown.Location = New System.Drawing.Point(0, 0)
        Me.UC_LiveChart_ExpBreakDown.lstDashboard_Sended = Nothing
        Me.UC_LiveChart_ExpBreakDown.Name = "UC_LiveChart_ExpBreakDown"
        Me.UC_LiveChart_ExpBreakDown.ShowEnlarge = True
        Me.UC_LiveChart_ExpBreakDown.ShowSwitch = True
        Me.UC_LiveChart_ExpBreakDown.Size = New System.Drawing.Size(303, 208)
        Me.UC_LiveChart_ExpBreakDown.strPartyName = Nothing
        Me.UC_LiveChart_ExpBreakDown.TabIndex = 2
        '
        'BunifuCards4
        '
        Me.BunifuCards4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BunifuCards4.BackColor = System.Drawing.Color.White
        Me.BunifuCards4.BorderRadius = 5
        Me.BunifuCards4.BottomSahddow = True
        Me.BunifuCards4.color = System.Drawing.Color.RoyalBlue
        Me.BunifuCards4.Controls.Add(Me.UC_LiveChart_In_Out)
        Me.BunifuCards4.LeftSahddow = False
        Me.BunifuCards4.Location = New System.Drawing.Point(-1, 37)
        Me.BunifuCards4.Name = "BunifuCards4"
        Me.BunifuCards4.RightSahddow = True
        Me.BunifuCards4.ShadowDepth = 20
        Me.BunifuCards4.Size = New System.Drawing.Size(927, 194)
        Me.BunifuCards4.TabIndex = 25
        '
        'UC_LiveChart_In_Out
        '
        Me.UC_LiveChart_In_Out.chrtEnum = Common.Globals.MyChartType.[Default]
        Me.UC_LiveChart_In_Out.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC_LiveChart_In_Out.intPartyCode = 0
        Me.UC_LiveChart_In_Out.intStatusFilter = 0
        Me.UC_LiveChart_In_Out.intVoucherFilter = 0
        Me.UC_LiveChart_In_Out.intYearFilter = 0
        Me.UC_LiveChart_In_Out.LC_ChartTypeFilter = Common.Globals.MyChartType.SummationColumn
        Me.UC_LiveChart_In_Out.LC_IgnoreFirstRow = 0
        Me.UC_LiveChart_In_Out.LC_IsMoneyFilter = 0
        Me.UC_LiveChart_In_Out.LC_LegendFilter = LiveCharts.LegendLocation.Right
        Me.UC_LiveChart_In_Out.LC_Page_Color = System.Drawing.Color.White
        Me.UC_LiveChart_In_Out.LC_SeriesTypeFilter = Common.Globals.SeriesType_V2.ChartCardPie
        Me.UC_LiveChart_In_Out.LC_YColumnFilter = Common.Globals.YColumnType.Col_2
        Me.UC_LiveChart_In_Out.LC_YNameFilter = Nothing
        Me.UC_LiveChart_In_Out.Location = New System.Drawing.Point(0, 0)
        Me.UC_LiveChart_In_Out.lstDashboard_Sended = Nothing
        Me.UC_LiveChart_In_Out.Name = "UC_LiveChart_In_Out"
        Me.UC_LiveChart_In_Out.ShowEnlarge = True
        Me.UC_LiveChart_In_Out.ShowSwitch = True
        Me.UC_LiveChart_In_Out.Size = New System.Drawing.Size(927, 194)
        Me.UC_LiveChart_In_Out.strPartyName = Nothing
        Me.UC_LiveChart_In_Out.TabIndex = 2
        '
        'lblPaidValue
        '
        Me.lblPaidValue.AutoSize = True
        Me.lblPaidValue.BackColor = System.Drawing.Color.Transparent
        Me.lblPaidValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPaidValue.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaidValue.ForeColor = System.Drawing.Color.Green
        Me.lblPaidValue.Location = New System.Drawing.Point(3, 28)
        Me.lblPaidValue.Name = "lblPaidValue"
        Me.lblPaidValue.Size = New System.Drawing.Size(136, 28)
        Me.lblPaidValue.TabIndex = 1
        Me.lblPaidValue.Text = "0 JOD"
        Me.lblPaidValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GunaAdvenceButton12
        '
        Me.GunaAdvenceButton12.AnimationHoverSpeed = 0.07!
        Me.GunaAdvenceButton12.AnimationSpeed = 0.03!
        Me.GunaAdvenceButton12.BaseColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(76, Byte), Integer))
        Me.GunaAdvenceButton12.BorderColor = System.Drawing.Color.Black
        Me.GunaAdvenceButton12.CheckedBaseColor = System.Drawing.Color.Gray
        Me.GunaAdvenceButton12.CheckedBorderColor = System.Drawing.Color.Black
        Me.GunaAdvenceButton12.CheckedForeColor = System.Drawing.Color.White
        Me.GunaAdvenceButton12.CheckedImage = CType(resources.GetObject("GunaAdvenceButton12.CheckedImage"), System.Drawing.Image)
        Me.GunaAdvenceButton12.CheckedLineColor = System.Drawing.Color.DimGray
        Me.GunaAdvenceButton12.DialogResult = System.Windows.Forms.DialogResult.None
        Me.GunaAdvenceButton12.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GunaAdvenceButton12.FocusedColor = System.Drawing.Color.Empty
        Me.GunaAdvenceButton12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaAdvenceButton12.ForeColor = System.Drawing.Color.White
        Me.GunaAdvenceButton12.Image = CType(resources.GetObject("GunaAdvenceButton12.Image"), System.Drawing.Image)
        Me.GunaAdvenceButton12.ImageAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.GunaAdvenceButton12.ImageSize = New System.Drawing.Size(22, 22)
        Me.GunaAdvenceButton12.LineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.GunaAdvenceButton12.Location = New System.Drawing.Point(0, 79)
        Me.GunaAdvenceButton12.Name = "GunaAdvenceButton12"
        Me.GunaAdvenceButton12.OnHoverBaseColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GunaAdvenceButton12.OnHoverBorderColor = System.Drawing.Color.Black
        Me.GunaAdvenceButton12.OnHoverForeColor = System.Drawing.Color.White
        Me.GunaAdvenceButton12.OnHoverImage = Nothing
        Me.GunaAdvenceButton12.OnHoverLineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.GunaAdvenceButton12.OnPressedColor = System.Drawing.Color.Black
        Me.GunaAdvenceButton12.Size = New System.Drawing.Size(243, 22)
        Me.GunaAdvenceButton12.TabIndex = 0
        Me.GunaAdvenceButton12.Text = "Disabled"
        Me.GunaAdvenceButton12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GunaLabel7
        '
        Me.GunaLabel7.AutoSize = True
        Me.GunaLabel7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GunaLabel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel7.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GunaLabel7.Location = New System.Drawing.Point(3, 0)
        Me.GunaLabel7.Name = "GunaLabel7"
        Me.GunaLabel7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GunaLabel7.Size = New System.Drawing.Size(149, 34)
        Me.GunaLabel7.TabIndex = 3
        Me.GunaLabel7.Text = "0"
        Me.GunaLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BunifuCards1
        '
        Me.BunifuCards1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BunifuCards1.BackColor = System.Drawing.Color.White
        Me.BunifuCards1.BorderRadius = 5
        Me.BunifuCards1.BottomSahddow = True
        Me.BunifuCards1.color = System.Drawing.Color.Teal
        Me.BunifuCards1.Controls.Add(Me.UC_LiveChart_ProfitLoss)
        Me.BunifuCards1.LeftSahddow = False
        Me.BunifuCards1.Location = New System.Drawing.Point(0, 279)
        Me.BunifuCards1.Name = "BunifuCards1"
        Me.BunifuCards1.RightSahddow = True
        Me.BunifuCards1.ShadowDepth = 20
        Me.BunifuCards1.Size = New System.Drawing.Size(926, 208)
        Me.BunifuCards1.TabIndex = 51
        '
        'UC_LiveChart_ProfitLoss
        '
        Me.UC_LiveChart_ProfitLoss.chrtEnum = Common.Globals.MyChartType.[Default]
        Me.UC_LiveChart_ProfitLoss.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC_LiveChart_ProfitLoss.intPartyCode = 0
        Me.UC_LiveChart_ProfitLoss.intStatusFilter = 0
        Me.UC_LiveChart_ProfitLoss.intVoucherFilter = 0
        Me.UC_LiveChart_ProfitLoss.intYearFilter = 0
        Me.UC_LiveChart_ProfitLoss.LC_ChartTypeFilter = Common.Globals.MyChartType.SummationColumn
        Me.UC_LiveChart_ProfitLoss.LC_IgnoreFirstRow = 0
        Me.UC_LiveChart_ProfitLoss.LC_IsMoneyFilter = 0
        Me.UC_LiveChart_ProfitLoss.LC_LegendFilter = LiveCharts.LegendLocation.Right
        Me.UC_LiveChart_ProfitLoss.LC_Page_Color = System.Drawing.Color.White
        Me.UC_LiveChart_ProfitLoss.LC_SeriesTypeFilter = Common.Globals.SeriesType_V2.ChartCardPie
        Me.UC_LiveChart_ProfitLoss.LC_YColumnFilter = Common.Globals.YColumnType.Col_2
        Me.UC_LiveChart_ProfitLoss.LC_YNameFilter = Nothing
        Me.UC_LiveChart_ProfitLoss.Location = New System.Drawing.Point(0, 0)
        Me.UC_LiveChart_ProfitLoss.lstDashboard_Sended = Nothing
        Me.UC_LiveChart_ProfitLoss.Name = "UC_LiveChart_ProfitLoss"
        Me.UC_LiveChart_ProfitLoss.ShowEnlarge = True
        Me.UC_LiveChart_ProfitLoss.ShowSwitch = True
        Me.UC_LiveChart_ProfitLoss.Size = New System.Drawing.Size(926, 208)
        Me.UC_LiveChart_ProfitLoss.strPartyName = Nothing
        Me.UC_LiveChart_ProfitLoss.TabIndex = 2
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
        Me.cboDashBoard_Money_Yers.intCourtLocation = -1
        Me.cboDashBoard_Money_Yers.intCourtType = Nothing
        Me.cboDashBoard_Money_Yers.intCourtTypeCode = Nothing
        Me.cboDashBoard_Money_Yers.intDepartmentCode = Nothing
        Me.cboDashBoard_Money_Yers.intDocumentTypeCode = Nothing
        Me.cboDashBoard_Money_Yers.intEventStatusCode = 0
        Me.cboDashBoard_Money_Yers.IntExcePartyTypCode = -1
        Me.cboDashBoard_Money_Yers.intIsWork = Nothing
        Me.cboDashBoard_Money_Yers.intNewsPaperReportClosed = Nothing
        Me.cboDashBoard_Money_Yers.intNpDocumentCategoryCode = Nothing
        Me.cboDashBoard_Money_Yers.intParaFirst = Nothing
        Me.cboDashBoard_Money_Yers.IntPartyCode = -1
        Me.cboDashBoard_Money_Yers.IntPartyTypCode = -1
        Me.cboDashBoard_Money_Yers.intPetitionTemplete = Nothing
        Me.cboDashBoard_Money_Yers.intPropertyTypeCode = Nothing
        Me.cboDashBoard_Money_Yers.intRegBook = 0
        Me.cboDashBoard_Money_Yers.KeepYellowIfReadOnly = False
        Me.cboDashBoard_Money_Yers.Location = New System.Drawing.Point(1042, 3)
        Me.cboDashBoard_Money_Yers.LookupType = NorreNor.ctrComboBox.LookupEnum.DashBoardYearsOnly_Outcome
        Me.cboDashBoard_Money_Yers.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboDashBoard_Money_Yers.Name = "cboDashBoard_Money_Yers"
        Me.cboDashBoard_Money_Yers.Required = False
        Me.cboDashBoard_Money_Yers.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboDashBoard_Money_Yers.SelectedText = ""
        Me.cboDashBoard_Money_Yers.SelectedValue = Nothing
        Me.cboDashBoard_Money_Yers.Size = New System.Drawing.Size(144, 31)
        Me.cboDashBoard_Money_Yers.TabIndex = 52
        Me.cboDashBoard_Money_Yers.ValueMember = Nothing
        '
        'UC_ProfitLoss
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.cboDashBoard_Money_Yers)
        Me.Controls.Add(Me.BunifuCards1)
        Me.Controls.Add(Me.BunifuCards4)
        Me.Controls.Add(Me.BunifuCards2)
        Me.Controls.Add(Me.BunifuCards3)
        Me.Controls.Add(Me.Label5)
        Me.Name = "UC_ProfitLoss"
        Me.Size = New System.Drawing.Size(1251, 487)
        Me.BunifuCards2.ResumeLayout(False)
        Me.BunifuCards2.PerformLayout()
        Me.Guna2Panel2.ResumeLayout(False)
        Me.Guna2Panel2.PerformLayout()
        Me.BunifuCards3.ResumeLayout(False)
        Me.BunifuCards4.ResumeLayout(False)
        Me.BunifuCards1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents BunifuCards2 As Bunifu.Framework.UI.BunifuCards
    Friend WithEvents BunifuCards4 As Bunifu.Framework.UI.BunifuCards
    Friend WithEvents UC_LiveChart_In_Out As UC_LiveChart_V1
    Friend WithEvents lblPaidValue As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaAdvenceButton12 As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents GunaLabel7 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel4 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel1 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents lblIncome As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel5 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents lblNet As Guna.UI.WinForms.GunaLabel
    Friend WithEvents IndicatorUpDown3 As IndicatorUpDown
    Friend WithEvents GunaLabel3 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents lblOut As Guna.UI.WinForms.GunaLabel
    Friend WithEvents IndicatorUpDown2 As IndicatorUpDown
    Friend WithEvents IndicatorUpDown1 As IndicatorUpDown
    Friend WithEvents GunaLabel2 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents BunifuCards1 As Bunifu.Framework.UI.BunifuCards
    Friend WithEvents UC_LiveChart_ProfitLoss As UC_LiveChart_V1
    Friend WithEvents lblBalance_E As Guna.UI.WinForms.GunaLabel
    Friend WithEvents lblBalance_R As Guna.UI.WinForms.GunaLabel
    Friend WithEvents cboDashBoard_Money_Yers As ctrComboBox
    Friend WithEvents Guna2Panel2 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents BunifuCards3 As Bunifu.Framework.UI.BunifuCards
    Friend WithEvents UC_LiveChart_ExpBreakDown As UC_LiveChart_V1
End Class
