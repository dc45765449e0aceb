<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC_Client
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UC_Client))
        Me.lblTitleLabel = New System.Windows.Forms.Label()
        Me.GunaElipsePanel6 = New Guna.UI.WinForms.GunaElipsePanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_Voucher_Total = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel3 = New Guna.UI.WinForms.GunaLabel()
        Me.Guna2CirclePictureBox1 = New Guna.UI2.WinForms.Guna2CirclePictureBox()
        Me.GunaAdvenceButton6 = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.GunaElipsePanel13 = New Guna.UI.WinForms.GunaElipsePanel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_Files_Total = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel5 = New Guna.UI.WinForms.GunaLabel()
        Me.Guna2CirclePictureBox3 = New Guna.UI2.WinForms.Guna2CirclePictureBox()
        Me.GunaAdvenceButton13 = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.GunaElipsePanel12 = New Guna.UI.WinForms.GunaElipsePanel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_Cases_Total = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel2 = New Guna.UI.WinForms.GunaLabel()
        Me.btnPartyCases = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.GunaPictureBox5 = New Guna.UI.WinForms.GunaPictureBox()
        Me.BunifuCards4 = New Bunifu.Framework.UI.BunifuCards()
        Me.UC_LiveChart_V1_In_Client_Summary = New NorreNor.UC_LiveChart_V1()
        Me.GunaElipsePanel2 = New Guna.UI.WinForms.GunaElipsePanel()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_Work_Total = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel9 = New Guna.UI.WinForms.GunaLabel()
        Me.Guna2CirclePictureBox4 = New Guna.UI2.WinForms.Guna2CirclePictureBox()
        Me.btnPartyWorks = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.Guna2Panel2 = New Guna.UI2.WinForms.Guna2Panel()
        Me.TableLayoutPanel25 = New System.Windows.Forms.TableLayoutPanel()
        Me.Guna2Separator1 = New Guna.UI2.WinForms.Guna2Separator()
        Me.lbl_Money_Total = New System.Windows.Forms.Label()
        Me.lbl_Total_Inv_Desc = New System.Windows.Forms.Label()
        Me.CPBNot_In_Bills = New Guna.UI2.WinForms.Guna2CircleProgressBar()
        Me.TableLayoutPanel27 = New System.Windows.Forms.TableLayoutPanel()
        Me.Guna2Separator3 = New Guna.UI2.WinForms.Guna2Separator()
        Me.lbl_Money_Total_Paid = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel26 = New System.Windows.Forms.TableLayoutPanel()
        Me.Guna2Separator2 = New Guna.UI2.WinForms.Guna2Separator()
        Me.lbl_Money_OutBill = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Guna2Panel8 = New Guna.UI2.WinForms.Guna2Panel()
        Me.FLP_Cases_Last = New System.Windows.Forms.FlowLayoutPanel()
        Me.GunaLabel53 = New Guna.UI.WinForms.GunaLabel()
        Me.cboDashBoard_Yers = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.GunaPictureBox1 = New Guna.UI.WinForms.GunaPictureBox()
        Me.GunaPictureBox2 = New Guna.UI.WinForms.GunaPictureBox()
        Me.GunaPictureBox3 = New Guna.UI.WinForms.GunaPictureBox()
        Me.GunaPictureBox4 = New Guna.UI.WinForms.GunaPictureBox()
        Me.txtAddress = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.txtMobile = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.txtEmail = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.txtSocialID = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.lbl_Cases_Openned = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel4 = New Guna.UI.WinForms.GunaLabel()
        Me.cboVoucherType = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.BunifuMaterialTextbox2 = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.BunifuMaterialTextbox4 = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.btnPartCases = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.btn_Case_Srh_Running = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.Guna2Panel1 = New Guna.UI2.WinForms.Guna2Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.SfComboBox2 = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.UC_LiveChart_V1_Pie_status = New NorreNor.UC_LiveChart_V1()
        Me.ctrPartyName = New NorreNor.ctrUsersLookup()
        Me.UC_LiveChart_V11 = New NorreNor.UC_LiveChart_V1()
        Me.GunaElipsePanel6.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.Guna2CirclePictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GunaElipsePanel13.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.Guna2CirclePictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GunaElipsePanel12.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.GunaPictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BunifuCards4.SuspendLayout()
        Me.GunaElipsePanel2.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        CType(Me.Guna2CirclePictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guna2Panel2.SuspendLayout()
        Me.TableLayoutPanel25.SuspendLayout()
        Me.TableLayoutPanel27.SuspendLayout()
        Me.TableLayoutPanel26.SuspendLayout()
        Me.Guna2Panel8.SuspendLayout()
        CType(Me.cboDashBoard_Yers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GunaPictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GunaPictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GunaPictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GunaPictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboVoucherType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guna2Panel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.SfComboBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitleLabel
        '
        Me.lblTitleLabel.AutoSize = True
        Me.lblTitleLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTitleLabel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitleLabel.Location = New System.Drawing.Point(3, 0)
        Me.lblTitleLabel.Name = "lblTitleLabel"
        Me.lblTitleLabel.Size = New System.Drawing.Size(290, 28)
        Me.lblTitleLabel.TabIndex = 40
        Me.lblTitleLabel.Text = "المعني:"
        Me.lblTitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GunaElipsePanel6
        '
        Me.GunaElipsePanel6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaElipsePanel6.BackColor = System.Drawing.Color.Transparent
        Me.GunaElipsePanel6.BaseColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.GunaElipsePanel6.Controls.Add(Me.TableLayoutPanel2)
        Me.GunaElipsePanel6.Controls.Add(Me.Guna2CirclePictureBox1)
        Me.GunaElipsePanel6.Controls.Add(Me.GunaAdvenceButton6)
        Me.GunaElipsePanel6.Location = New System.Drawing.Point(314, 110)
        Me.GunaElipsePanel6.Name = "GunaElipsePanel6"
        Me.GunaElipsePanel6.Size = New System.Drawing.Size(243, 101)
        Me.GunaElipsePanel6.TabIndex = 42
        Me.GunaElipsePanel6.Visible = False
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.lbl_Voucher_Total, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.GunaLabel3, 0, 1)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(79, 16)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(155, 62)
        Me.TableLayoutPanel2.TabIndex = 6
        '
        'lbl_Voucher_Total
        '
        Me.lbl_Voucher_Total.AutoSize = True
        Me.lbl_Voucher_Total.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_Voucher_Total.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Voucher_Total.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Voucher_Total.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_Voucher_Total.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Voucher_Total.Name = "lbl_Voucher_Total"
        Me.lbl_Voucher_Total.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Voucher_Total.Size = New System.Drawing.Size(149, 34)
        Me.lbl_Voucher_Total.TabIndex = 3
        Me.lbl_Voucher_Total.Text = "0"
        Me.lbl_Voucher_Total.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GunaLabel3
        '
        Me.GunaLabel3.AutoSize = True
        Me.GunaLabel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel3.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GunaLabel3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GunaLabel3.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel3.Name = "GunaLabel3"
        Me.GunaLabel3.Size = New System.Drawing.Size(149, 28)
        Me.GunaLabel3.TabIndex = 2
        Me.GunaLabel3.Text = "disabled"
        Me.GunaLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Guna2CirclePictureBox1
        '
        Me.Guna2CirclePictureBox1.Image = CType(resources.GetObject("Guna2CirclePictureBox1.Image"), System.Drawing.Image)
        Me.Guna2CirclePictureBox1.InitialImage = Nothing
        Me.Guna2CirclePictureBox1.Location = New System.Drawing.Point(9, 8)
        Me.Guna2CirclePictureBox1.Name = "Guna2CirclePictureBox1"
        Me.Guna2CirclePictureBox1.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.Guna2CirclePictureBox1.ShadowDecoration.Parent = Me.Guna2CirclePictureBox1
        Me.Guna2CirclePictureBox1.Size = New System.Drawing.Size(65, 64)
        Me.Guna2CirclePictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Guna2CirclePictureBox1.TabIndex = 5
        Me.Guna2CirclePictureBox1.TabStop = False
        '
        'GunaAdvenceButton6
        '
        Me.GunaAdvenceButton6.AnimationHoverSpeed = 0.07!
        Me.GunaAdvenceButton6.AnimationSpeed = 0.03!
        Me.GunaAdvenceButton6.BaseColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(101, Byte), Integer))
        Me.GunaAdvenceButton6.BorderColor = System.Drawing.Color.Black
        Me.GunaAdvenceButton6.CheckedBaseColor = System.Drawing.Color.Gray
        Me.GunaAdvenceButton6.CheckedBorderColor = System.Drawing.Color.Black
        Me.GunaAdvenceButton6.CheckedForeColor = System.Drawing.Color.White
        Me.GunaAdvenceButton6.CheckedImage = CType(resources.GetObject("GunaAdvenceButton6.CheckedImage"), System.Drawing.Image)
        Me.GunaAdvenceButton6.CheckedLineColor = System.Drawing.Color.DimGray
        Me.GunaAdvenceButton6.DialogResult = System.Windows.Forms.DialogResult.None
        Me.GunaAdvenceButton6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GunaAdvenceButton6.FocusedColor = System.Drawing.Color.Empty
        Me.GunaAdvenceButton6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaAdvenceButton6.ForeColor = System.Drawing.Color.White
        Me.GunaAdvenceButton6.Image = CType(resources.GetObject("GunaAdvenceButton6.Image"), System.Drawing.Image)
        Me.GunaAdvenceButton6.ImageAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.GunaAdvenceButton6.ImageSize = New System.Drawing.Size(22, 22)
        Me.GunaAdvenceButton6.LineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.GunaAdvenceButton6.Location = New System.Drawing.Point(0, 79)
        Me.GunaAdvenceButton6.Name = "GunaAdvenceButton6"
        Me.GunaAdvenceButton6.OnHoverBaseColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GunaAdvenceButton6.OnHoverBorderColor = System.Drawing.Color.Black
        Me.GunaAdvenceButton6.OnHoverForeColor = System.Drawing.Color.White
        Me.GunaAdvenceButton6.OnHoverImage = Nothing
        Me.GunaAdvenceButton6.OnHoverLineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.GunaAdvenceButton6.OnPressedColor = System.Drawing.Color.Black
        Me.GunaAdvenceButton6.Size = New System.Drawing.Size(243, 22)
        Me.GunaAdvenceButton6.TabIndex = 0
        Me.GunaAdvenceButton6.Text = "Disabled"
        Me.GunaAdvenceButton6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GunaElipsePanel13
        '
        Me.GunaElipsePanel13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaElipsePanel13.BackColor = System.Drawing.Color.Transparent
        Me.GunaElipsePanel13.BaseColor = System.Drawing.Color.Silver
        Me.GunaElipsePanel13.Controls.Add(Me.TableLayoutPanel4)
        Me.GunaElipsePanel13.Controls.Add(Me.Guna2CirclePictureBox3)
        Me.GunaElipsePanel13.Controls.Add(Me.GunaAdvenceButton13)
        Me.GunaElipsePanel13.Location = New System.Drawing.Point(314, 233)
        Me.GunaElipsePanel13.Name = "GunaElipsePanel13"
        Me.GunaElipsePanel13.Size = New System.Drawing.Size(243, 101)
        Me.GunaElipsePanel13.TabIndex = 43
        Me.GunaElipsePanel13.Visible = False
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.lbl_Files_Total, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.GunaLabel5, 0, 1)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(79, 15)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(155, 62)
        Me.TableLayoutPanel4.TabIndex = 8
        '
        'lbl_Files_Total
        '
        Me.lbl_Files_Total.AutoSize = True
        Me.lbl_Files_Total.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_Files_Total.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Files_Total.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Files_Total.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_Files_Total.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Files_Total.Name = "lbl_Files_Total"
        Me.lbl_Files_Total.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Files_Total.Size = New System.Drawing.Size(149, 34)
        Me.lbl_Files_Total.TabIndex = 3
        Me.lbl_Files_Total.Text = "0"
        Me.lbl_Files_Total.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GunaLabel5
        '
        Me.GunaLabel5.AutoSize = True
        Me.GunaLabel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel5.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GunaLabel5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GunaLabel5.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel5.Name = "GunaLabel5"
        Me.GunaLabel5.Size = New System.Drawing.Size(149, 28)
        Me.GunaLabel5.TabIndex = 2
        Me.GunaLabel5.Text = "disabled"
        Me.GunaLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Guna2CirclePictureBox3
        '
        Me.Guna2CirclePictureBox3.Image = CType(resources.GetObject("Guna2CirclePictureBox3.Image"), System.Drawing.Image)
        Me.Guna2CirclePictureBox3.InitialImage = Nothing
        Me.Guna2CirclePictureBox3.Location = New System.Drawing.Point(9, 7)
        Me.Guna2CirclePictureBox3.Name = "Guna2CirclePictureBox3"
        Me.Guna2CirclePictureBox3.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.Guna2CirclePictureBox3.ShadowDecoration.Parent = Me.Guna2CirclePictureBox3
        Me.Guna2CirclePictureBox3.Size = New System.Drawing.Size(65, 64)
        Me.Guna2CirclePictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Guna2CirclePictureBox3.TabIndex = 7
        Me.Guna2CirclePictureBox3.TabStop = False
        '
        'GunaAdvenceButton13
        '
        Me.GunaAdvenceButton13.AnimationHoverSpeed = 0.07!
        Me.GunaAdvenceButton13.AnimationSpeed = 0.03!
        Me.GunaAdvenceButton13.BaseColor = System.Drawing.Color.DarkGray
        Me.GunaAdvenceButton13.BorderColor = System.Drawing.Color.Black
        Me.GunaAdvenceButton13.CheckedBaseColor = System.Drawing.Color.Gray
        Me.GunaAdvenceButton13.CheckedBorderColor = System.Drawing.Color.Black
        Me.GunaAdvenceButton13.CheckedForeColor = System.Drawing.Color.White
        Me.GunaAdvenceButton13.CheckedImage = CType(resources.GetObject("GunaAdvenceButton13.CheckedImage"), System.Drawing.Image)
        Me.GunaAdvenceButton13.CheckedLineColor = System.Drawing.Color.DimGray
        Me.GunaAdvenceButton13.DialogResult = System.Windows.Forms.DialogResult.None
        Me.GunaAdvenceButton13.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GunaAdvenceButton13.FocusedColor = System.Drawing.Color.Empty
        Me.GunaAdvenceButton13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaAdvenceButton13.ForeColor = System.Drawing.Color.White
        Me.GunaAdvenceButton13.Image = CType(resources.GetObject("GunaAdvenceButton13.Image"), System.Drawing.Image)
        Me.GunaAdvenceButton13.ImageAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.GunaAdvenceButton13.ImageSize = New System.Drawing.Size(22, 22)
        Me.GunaAdvenceButton13.LineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.GunaAdvenceButton13.Location = New System.Drawing.Point(0, 79)
        Me.GunaAdvenceButton13.Name = "GunaAdvenceButton13"
        Me.GunaAdvenceButton13.OnHoverBaseColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GunaAdvenceButton13.OnHoverBorderColor = System.Drawing.Color.Black
        Me.GunaAdvenceButton13.OnHoverForeColor = System.Drawing.Color.White
        Me.GunaAdvenceButton13.OnHoverImage = Nothing
        Me.GunaAdvenceButton13.OnHoverLineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.GunaAdvenceButton13.OnPressedColor = System.Drawing.Color.Black
        Me.GunaAdvenceButton13.Size = New System.Drawing.Size(243, 22)
        Me.GunaAdvenceButton13.TabIndex = 0
        Me.GunaAdvenceButton13.Text = "Disabled"
        Me.GunaAdvenceButton13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GunaElipsePanel12
        '
        Me.GunaElipsePanel12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaElipsePanel12.BackColor = System.Drawing.Color.Transparent
        Me.GunaElipsePanel12.BaseColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.GunaElipsePanel12.Controls.Add(Me.TableLayoutPanel3)
        Me.GunaElipsePanel12.Controls.Add(Me.btnPartyCases)
        Me.GunaElipsePanel12.Controls.Add(Me.GunaPictureBox5)
        Me.GunaElipsePanel12.Location = New System.Drawing.Point(811, 110)
        Me.GunaElipsePanel12.Name = "GunaElipsePanel12"
        Me.GunaElipsePanel12.Size = New System.Drawing.Size(243, 101)
        Me.GunaElipsePanel12.TabIndex = 44
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.lbl_Cases_Total, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.GunaLabel2, 0, 1)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(79, 14)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(155, 62)
        Me.TableLayoutPanel3.TabIndex = 8
        '
        'lbl_Cases_Total
        '
        Me.lbl_Cases_Total.AutoSize = True
        Me.lbl_Cases_Total.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_Cases_Total.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Cases_Total.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Cases_Total.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_Cases_Total.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Cases_Total.Name = "lbl_Cases_Total"
        Me.lbl_Cases_Total.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Cases_Total.Size = New System.Drawing.Size(149, 34)
        Me.lbl_Cases_Total.TabIndex = 3
        Me.lbl_Cases_Total.Text = "0"
        Me.lbl_Cases_Total.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GunaLabel2
        '
        Me.GunaLabel2.AutoSize = True
        Me.GunaLabel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel2.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GunaLabel2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GunaLabel2.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel2.Name = "GunaLabel2"
        Me.GunaLabel2.Size = New System.Drawing.Size(149, 28)
        Me.GunaLabel2.TabIndex = 2
        Me.GunaLabel2.Text = "قضايا"
        Me.GunaLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnPartyCases
        '
        Me.btnPartyCases.AnimationHoverSpeed = 0.07!
        Me.btnPartyCases.AnimationSpeed = 0.03!
        Me.btnPartyCases.BaseColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(76, Byte), Integer))
        Me.btnPartyCases.BorderColor = System.Drawing.Color.Black
        Me.btnPartyCases.CheckedBaseColor = System.Drawing.Color.Gray
        Me.btnPartyCases.CheckedBorderColor = System.Drawing.Color.Black
        Me.btnPartyCases.CheckedForeColor = System.Drawing.Color.White
        Me.btnPartyCases.CheckedImage = CType(resources.GetObject("btnPartyCases.CheckedImage"), System.Drawing.Image)
        Me.btnPartyCases.CheckedLineColor = System.Drawing.Color.DimGray
        Me.btnPartyCases.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnPartyCases.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnPartyCases.FocusedColor = System.Drawing.Color.Empty
        Me.btnPartyCases.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPartyCases.ForeColor = System.Drawing.Color.White
        Me.btnPartyCases.Image = CType(resources.GetObject("btnPartyCases.Image"), System.Drawing.Image)
        Me.btnPartyCases.ImageAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.btnPartyCases.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnPartyCases.LineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btnPartyCases.Location = New System.Drawing.Point(0, 79)
        Me.btnPartyCases.Name = "btnPartyCases"
        Me.btnPartyCases.OnHoverBaseColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnPartyCases.OnHoverBorderColor = System.Drawing.Color.Black
        Me.btnPartyCases.OnHoverForeColor = System.Drawing.Color.White
        Me.btnPartyCases.OnHoverImage = Nothing
        Me.btnPartyCases.OnHoverLineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btnPartyCases.OnPressedColor = System.Drawing.Color.Black
        Me.btnPartyCases.Size = New System.Drawing.Size(243, 22)
        Me.btnPartyCases.TabIndex = 0
        Me.btnPartyCases.Text = "أظهر الجميع"
        Me.btnPartyCases.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GunaPictureBox5
        '
        Me.GunaPictureBox5.BaseColor = System.Drawing.Color.White
        Me.GunaPictureBox5.Image = CType(resources.GetObject("GunaPictureBox5.Image"), System.Drawing.Image)
        Me.GunaPictureBox5.Location = New System.Drawing.Point(9, 13)
        Me.GunaPictureBox5.Name = "GunaPictureBox5"
        Me.GunaPictureBox5.Size = New System.Drawing.Size(64, 59)
        Me.GunaPictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.GunaPictureBox5.TabIndex = 50
        Me.GunaPictureBox5.TabStop = False
        '
        'BunifuCards4
        '
        Me.BunifuCards4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BunifuCards4.BackColor = System.Drawing.Color.White
        Me.BunifuCards4.BorderRadius = 5
        Me.BunifuCards4.BottomSahddow = True
        Me.BunifuCards4.color = System.Drawing.Color.LimeGreen
        Me.BunifuCards4.Controls.Add(Me.UC_LiveChart_V1_In_Client_Summary)
        Me.BunifuCards4.LeftSahddow = False
        Me.BunifuCards4.Location = New System.Drawing.Point(14, 433)
        Me.BunifuCards4.Name = "BunifuCards4"
        Me.BunifuCards4.RightSahddow = True
        Me.BunifuCards4.ShadowDepth = 20
        Me.BunifuCards4.Size = New System.Drawing.Size(1215, 150)
        Me.BunifuCards4.TabIndex = 45
        '
        'UC_LiveChart_V1_In_Client_Summary
        '
        Me.UC_LiveChart_V1_In_Client_Summary.chrtEnum = Common.Globals.MyChartType.bar_chart
        Me.UC_LiveChart_V1_In_Client_Summary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC_LiveChart_V1_In_Client_Summary.intPartyCode = CType(0, Long)
        Me.UC_LiveChart_V1_In_Client_Summary.intStatusFilter = CType(0, Long)
        Me.UC_LiveChart_V1_In_Client_Summary.intVoucherFilter = CType(0, Long)
        Me.UC_LiveChart_V1_In_Client_Summary.intYearFilter = CType(0, Long)
        Me.UC_LiveChart_V1_In_Client_Summary.LC_ChartTypeFilter = Common.Globals.MyChartType.line_chart
        Me.UC_LiveChart_V1_In_Client_Summary.LC_IgnoreFirstRow = 0
        Me.UC_LiveChart_V1_In_Client_Summary.LC_IsMoneyFilter = 0
        Me.UC_LiveChart_V1_In_Client_Summary.LC_LegendFilter = LiveCharts.LegendLocation.Right
        Me.UC_LiveChart_V1_In_Client_Summary.LC_Page_Color = System.Drawing.Color.White
        Me.UC_LiveChart_V1_In_Client_Summary.LC_SeriesTypeFilter = Common.Globals.SeriesType_V2.CasesIN
        Me.UC_LiveChart_V1_In_Client_Summary.LC_YColumnFilter = Common.Globals.YColumnType.DateColumn
        Me.UC_LiveChart_V1_In_Client_Summary.LC_YNameFilter = Nothing
        Me.UC_LiveChart_V1_In_Client_Summary.Location = New System.Drawing.Point(0, 0)
        Me.UC_LiveChart_V1_In_Client_Summary.lstDashboard_Sended = Nothing
        Me.UC_LiveChart_V1_In_Client_Summary.Name = "UC_LiveChart_V1_In_Client_Summary"
        Me.UC_LiveChart_V1_In_Client_Summary.ShowEnlarge = True
        Me.UC_LiveChart_V1_In_Client_Summary.ShowSwitch = True
        Me.UC_LiveChart_V1_In_Client_Summary.Size = New System.Drawing.Size(1215, 150)
        Me.UC_LiveChart_V1_In_Client_Summary.strPartyName = Nothing
        Me.UC_LiveChart_V1_In_Client_Summary.TabIndex = 2
        '
        'GunaElipsePanel2
        '
        Me.GunaElipsePanel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaElipsePanel2.BackColor = System.Drawing.Color.Transparent
        Me.GunaElipsePanel2.BaseColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.GunaElipsePanel2.Controls.Add(Me.TableLayoutPanel5)
        Me.GunaElipsePanel2.Controls.Add(Me.Guna2CirclePictureBox4)
        Me.GunaElipsePanel2.Controls.Add(Me.btnPartyWorks)
        Me.GunaElipsePanel2.Location = New System.Drawing.Point(564, 110)
        Me.GunaElipsePanel2.Name = "GunaElipsePanel2"
        Me.GunaElipsePanel2.Size = New System.Drawing.Size(241, 101)
        Me.GunaElipsePanel2.TabIndex = 46
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 1
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.lbl_Work_Total, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.GunaLabel9, 0, 1)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(82, 17)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel5.RowCount = 2
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(155, 62)
        Me.TableLayoutPanel5.TabIndex = 4
        '
        'lbl_Work_Total
        '
        Me.lbl_Work_Total.AutoSize = True
        Me.lbl_Work_Total.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_Work_Total.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Work_Total.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Work_Total.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_Work_Total.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Work_Total.Name = "lbl_Work_Total"
        Me.lbl_Work_Total.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Work_Total.Size = New System.Drawing.Size(149, 34)
        Me.lbl_Work_Total.TabIndex = 3
        Me.lbl_Work_Total.Text = "0"
        Me.lbl_Work_Total.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.GunaLabel9.Text = "أعمال محاماه"
        Me.GunaLabel9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Guna2CirclePictureBox4
        '
        Me.Guna2CirclePictureBox4.Image = CType(resources.GetObject("Guna2CirclePictureBox4.Image"), System.Drawing.Image)
        Me.Guna2CirclePictureBox4.InitialImage = Nothing
        Me.Guna2CirclePictureBox4.Location = New System.Drawing.Point(12, 9)
        Me.Guna2CirclePictureBox4.Name = "Guna2CirclePictureBox4"
        Me.Guna2CirclePictureBox4.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.Guna2CirclePictureBox4.ShadowDecoration.Parent = Me.Guna2CirclePictureBox4
        Me.Guna2CirclePictureBox4.Size = New System.Drawing.Size(65, 64)
        Me.Guna2CirclePictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Guna2CirclePictureBox4.TabIndex = 1
        Me.Guna2CirclePictureBox4.TabStop = False
        '
        'btnPartyWorks
        '
        Me.btnPartyWorks.AnimationHoverSpeed = 0.07!
        Me.btnPartyWorks.AnimationSpeed = 0.03!
        Me.btnPartyWorks.BaseColor = System.Drawing.Color.FromArgb(CType(CType(73, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btnPartyWorks.BorderColor = System.Drawing.Color.Black
        Me.btnPartyWorks.CheckedBaseColor = System.Drawing.Color.Gray
        Me.btnPartyWorks.CheckedBorderColor = System.Drawing.Color.Black
        Me.btnPartyWorks.CheckedForeColor = System.Drawing.Color.White
        Me.btnPartyWorks.CheckedImage = CType(resources.GetObject("btnPartyWorks.CheckedImage"), System.Drawing.Image)
        Me.btnPartyWorks.CheckedLineColor = System.Drawing.Color.DimGray
        Me.btnPartyWorks.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnPartyWorks.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnPartyWorks.FocusedColor = System.Drawing.Color.Empty
        Me.btnPartyWorks.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPartyWorks.ForeColor = System.Drawing.Color.White
        Me.btnPartyWorks.Image = CType(resources.GetObject("btnPartyWorks.Image"), System.Drawing.Image)
        Me.btnPartyWorks.ImageAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.btnPartyWorks.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnPartyWorks.LineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btnPartyWorks.Location = New System.Drawing.Point(0, 79)
        Me.btnPartyWorks.Name = "btnPartyWorks"
        Me.btnPartyWorks.OnHoverBaseColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnPartyWorks.OnHoverBorderColor = System.Drawing.Color.Black
        Me.btnPartyWorks.OnHoverForeColor = System.Drawing.Color.White
        Me.btnPartyWorks.OnHoverImage = Nothing
        Me.btnPartyWorks.OnHoverLineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btnPartyWorks.OnPressedColor = System.Drawing.Color.Black
        Me.btnPartyWorks.Size = New System.Drawing.Size(241, 22)
        Me.btnPartyWorks.TabIndex = 0
        Me.btnPartyWorks.Text = "أظهر الجميع"
        Me.btnPartyWorks.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        Me.Guna2Panel2.Controls.Add(Me.TableLayoutPanel26)
        Me.Guna2Panel2.Location = New System.Drawing.Point(1064, 110)
        Me.Guna2Panel2.Name = "Guna2Panel2"
        Me.Guna2Panel2.ShadowDecoration.Parent = Me.Guna2Panel2
        Me.Guna2Panel2.Size = New System.Drawing.Size(165, 322)
        Me.Guna2Panel2.TabIndex = 47
        '
        'TableLayoutPanel25
        '
        Me.TableLayoutPanel25.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel25.ColumnCount = 1
        Me.TableLayoutPanel25.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel25.Controls.Add(Me.Guna2Separator1, 0, 1)
        Me.TableLayoutPanel25.Controls.Add(Me.lbl_Money_Total, 0, 0)
        Me.TableLayoutPanel25.Controls.Add(Me.lbl_Total_Inv_Desc, 0, 2)
        Me.TableLayoutPanel25.Location = New System.Drawing.Point(3, 142)
        Me.TableLayoutPanel25.Name = "TableLayoutPanel25"
        Me.TableLayoutPanel25.RowCount = 3
        Me.TableLayoutPanel25.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 57.77778!))
        Me.TableLayoutPanel25.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel25.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 42.22222!))
        Me.TableLayoutPanel25.Size = New System.Drawing.Size(159, 50)
        Me.TableLayoutPanel25.TabIndex = 35
        '
        'Guna2Separator1
        '
        Me.Guna2Separator1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Guna2Separator1.FillThickness = 3
        Me.Guna2Separator1.Location = New System.Drawing.Point(3, 29)
        Me.Guna2Separator1.Name = "Guna2Separator1"
        Me.Guna2Separator1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Guna2Separator1.Size = New System.Drawing.Size(153, 1)
        Me.Guna2Separator1.TabIndex = 34
        '
        'lbl_Money_Total
        '
        Me.lbl_Money_Total.AutoSize = True
        Me.lbl_Money_Total.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_Money_Total.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Money_Total.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_Money_Total.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lbl_Money_Total.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Money_Total.Name = "lbl_Money_Total"
        Me.lbl_Money_Total.Size = New System.Drawing.Size(153, 26)
        Me.lbl_Money_Total.TabIndex = 35
        Me.lbl_Money_Total.Text = "0.000 JOD"
        Me.lbl_Money_Total.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Total_Inv_Desc
        '
        Me.lbl_Total_Inv_Desc.AutoSize = True
        Me.lbl_Total_Inv_Desc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_Total_Inv_Desc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Total_Inv_Desc.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_Total_Inv_Desc.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lbl_Total_Inv_Desc.Location = New System.Drawing.Point(3, 31)
        Me.lbl_Total_Inv_Desc.Name = "lbl_Total_Inv_Desc"
        Me.lbl_Total_Inv_Desc.Size = New System.Drawing.Size(153, 19)
        Me.lbl_Total_Inv_Desc.TabIndex = 35
        Me.lbl_Total_Inv_Desc.Text = "Total"
        Me.lbl_Total_Inv_Desc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CPBNot_In_Bills
        '
        Me.CPBNot_In_Bills.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CPBNot_In_Bills.Animated = True
        Me.CPBNot_In_Bills.AnimationSpeed = 0.5!
        Me.CPBNot_In_Bills.FillColor = System.Drawing.Color.OrangeRed
        Me.CPBNot_In_Bills.FillThickness = 14
        Me.CPBNot_In_Bills.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CPBNot_In_Bills.ForeColor = System.Drawing.Color.DarkGray
        Me.CPBNot_In_Bills.Location = New System.Drawing.Point(14, 5)
        Me.CPBNot_In_Bills.Name = "CPBNot_In_Bills"
        Me.CPBNot_In_Bills.ProgressColor = System.Drawing.Color.MediumSeaGreen
        Me.CPBNot_In_Bills.ProgressColor2 = System.Drawing.Color.MediumSeaGreen
        Me.CPBNot_In_Bills.ProgressEndCap = System.Drawing.Drawing2D.LineCap.SquareAnchor
        Me.CPBNot_In_Bills.ProgressThickness = 14
        Me.CPBNot_In_Bills.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CPBNot_In_Bills.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.CPBNot_In_Bills.ShadowDecoration.Parent = Me.CPBNot_In_Bills
        Me.CPBNot_In_Bills.ShowPercentage = True
        Me.CPBNot_In_Bills.Size = New System.Drawing.Size(138, 128)
        Me.CPBNot_In_Bills.TabIndex = 32
        '
        'TableLayoutPanel27
        '
        Me.TableLayoutPanel27.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel27.ColumnCount = 1
        Me.TableLayoutPanel27.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel27.Controls.Add(Me.Guna2Separator3, 0, 1)
        Me.TableLayoutPanel27.Controls.Add(Me.lbl_Money_Total_Paid, 0, 0)
        Me.TableLayoutPanel27.Controls.Add(Me.Label1, 0, 2)
        Me.TableLayoutPanel27.Location = New System.Drawing.Point(3, 205)
        Me.TableLayoutPanel27.Name = "TableLayoutPanel27"
        Me.TableLayoutPanel27.RowCount = 3
        Me.TableLayoutPanel27.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 59.45946!))
        Me.TableLayoutPanel27.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel27.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.54054!))
        Me.TableLayoutPanel27.Size = New System.Drawing.Size(159, 50)
        Me.TableLayoutPanel27.TabIndex = 35
        '
        'Guna2Separator3
        '
        Me.Guna2Separator3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Guna2Separator3.FillThickness = 3
        Me.Guna2Separator3.Location = New System.Drawing.Point(3, 29)
        Me.Guna2Separator3.Name = "Guna2Separator3"
        Me.Guna2Separator3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Guna2Separator3.Size = New System.Drawing.Size(153, 1)
        Me.Guna2Separator3.TabIndex = 34
        '
        'lbl_Money_Total_Paid
        '
        Me.lbl_Money_Total_Paid.AutoSize = True
        Me.lbl_Money_Total_Paid.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_Money_Total_Paid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Money_Total_Paid.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_Money_Total_Paid.ForeColor = System.Drawing.Color.MediumSeaGreen
        Me.lbl_Money_Total_Paid.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Money_Total_Paid.Name = "lbl_Money_Total_Paid"
        Me.lbl_Money_Total_Paid.Size = New System.Drawing.Size(153, 26)
        Me.lbl_Money_Total_Paid.TabIndex = 35
        Me.lbl_Money_Total_Paid.Text = "0.000 JOD"
        Me.lbl_Money_Total_Paid.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.MediumSeaGreen
        Me.Label1.Location = New System.Drawing.Point(3, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(153, 19)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "Received"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel26
        '
        Me.TableLayoutPanel26.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel26.ColumnCount = 1
        Me.TableLayoutPanel26.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel26.Controls.Add(Me.Guna2Separator2, 0, 1)
        Me.TableLayoutPanel26.Controls.Add(Me.lbl_Money_OutBill, 0, 0)
        Me.TableLayoutPanel26.Controls.Add(Me.Label11, 0, 2)
        Me.TableLayoutPanel26.Location = New System.Drawing.Point(3, 268)
        Me.TableLayoutPanel26.Name = "TableLayoutPanel26"
        Me.TableLayoutPanel26.RowCount = 3
        Me.TableLayoutPanel26.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel26.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel26.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel26.Size = New System.Drawing.Size(159, 49)
        Me.TableLayoutPanel26.TabIndex = 35
        '
        'Guna2Separator2
        '
        Me.Guna2Separator2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Guna2Separator2.FillThickness = 3
        Me.Guna2Separator2.Location = New System.Drawing.Point(3, 25)
        Me.Guna2Separator2.Name = "Guna2Separator2"
        Me.Guna2Separator2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Guna2Separator2.Size = New System.Drawing.Size(153, 1)
        Me.Guna2Separator2.TabIndex = 34
        '
        'lbl_Money_OutBill
        '
        Me.lbl_Money_OutBill.AutoSize = True
        Me.lbl_Money_OutBill.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_Money_OutBill.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Money_OutBill.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_Money_OutBill.ForeColor = System.Drawing.Color.OrangeRed
        Me.lbl_Money_OutBill.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Money_OutBill.Name = "lbl_Money_OutBill"
        Me.lbl_Money_OutBill.Size = New System.Drawing.Size(153, 22)
        Me.lbl_Money_OutBill.TabIndex = 35
        Me.lbl_Money_OutBill.Text = "0.000 JOD"
        Me.lbl_Money_OutBill.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label11.Location = New System.Drawing.Point(3, 27)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(153, 22)
        Me.Label11.TabIndex = 35
        Me.Label11.Text = "Balance"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Guna2Panel8
        '
        Me.Guna2Panel8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Panel8.BorderColor = System.Drawing.Color.Coral
        Me.Guna2Panel8.BorderRadius = 6
        Me.Guna2Panel8.BorderThickness = 1
        Me.Guna2Panel8.Controls.Add(Me.FLP_Cases_Last)
        Me.Guna2Panel8.Controls.Add(Me.GunaLabel53)
        Me.Guna2Panel8.Location = New System.Drawing.Point(564, 233)
        Me.Guna2Panel8.Name = "Guna2Panel8"
        Me.Guna2Panel8.ShadowDecoration.Parent = Me.Guna2Panel8
        Me.Guna2Panel8.Size = New System.Drawing.Size(490, 171)
        Me.Guna2Panel8.TabIndex = 48
        '
        'FLP_Cases_Last
        '
        Me.FLP_Cases_Last.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FLP_Cases_Last.AutoScroll = True
        Me.FLP_Cases_Last.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FLP_Cases_Last.Location = New System.Drawing.Point(20, 34)
        Me.FLP_Cases_Last.Name = "FLP_Cases_Last"
        Me.FLP_Cases_Last.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FLP_Cases_Last.Size = New System.Drawing.Size(466, 134)
        Me.FLP_Cases_Last.TabIndex = 30
        Me.FLP_Cases_Last.WrapContents = False
        '
        'GunaLabel53
        '
        Me.GunaLabel53.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaLabel53.AutoSize = True
        Me.GunaLabel53.Font = New System.Drawing.Font("Verdana", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel53.ForeColor = System.Drawing.Color.Teal
        Me.GunaLabel53.Location = New System.Drawing.Point(190, 5)
        Me.GunaLabel53.Name = "GunaLabel53"
        Me.GunaLabel53.Size = New System.Drawing.Size(289, 25)
        Me.GunaLabel53.TabIndex = 28
        Me.GunaLabel53.Text = "أخر عشرة متعلقات بالمعني تم تحديثها"
        '
        'cboDashBoard_Yers
        '
        Me.cboDashBoard_Yers.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboDashBoard_Yers.DropDownPosition = Syncfusion.WinForms.Core.Enums.PopupRelativeAlignment.AllBottom
        Me.cboDashBoard_Yers.Location = New System.Drawing.Point(1064, 76)
        Me.cboDashBoard_Yers.Name = "cboDashBoard_Yers"
        Me.cboDashBoard_Yers.Size = New System.Drawing.Size(165, 28)
        Me.cboDashBoard_Yers.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cboDashBoard_Yers.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cboDashBoard_Yers.TabIndex = 49
        '
        'GunaPictureBox1
        '
        Me.GunaPictureBox1.BaseColor = System.Drawing.Color.White
        Me.GunaPictureBox1.Image = CType(resources.GetObject("GunaPictureBox1.Image"), System.Drawing.Image)
        Me.GunaPictureBox1.Location = New System.Drawing.Point(820, 14)
        Me.GunaPictureBox1.Name = "GunaPictureBox1"
        Me.GunaPictureBox1.Size = New System.Drawing.Size(25, 25)
        Me.GunaPictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.GunaPictureBox1.TabIndex = 50
        Me.GunaPictureBox1.TabStop = False
        '
        'GunaPictureBox2
        '
        Me.GunaPictureBox2.BaseColor = System.Drawing.Color.White
        Me.GunaPictureBox2.Image = CType(resources.GetObject("GunaPictureBox2.Image"), System.Drawing.Image)
        Me.GunaPictureBox2.Location = New System.Drawing.Point(819, 53)
        Me.GunaPictureBox2.Name = "GunaPictureBox2"
        Me.GunaPictureBox2.Size = New System.Drawing.Size(25, 25)
        Me.GunaPictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.GunaPictureBox2.TabIndex = 50
        Me.GunaPictureBox2.TabStop = False
        '
        'GunaPictureBox3
        '
        Me.GunaPictureBox3.BaseColor = System.Drawing.Color.White
        Me.GunaPictureBox3.Image = CType(resources.GetObject("GunaPictureBox3.Image"), System.Drawing.Image)
        Me.GunaPictureBox3.Location = New System.Drawing.Point(536, 14)
        Me.GunaPictureBox3.Name = "GunaPictureBox3"
        Me.GunaPictureBox3.Size = New System.Drawing.Size(25, 25)
        Me.GunaPictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.GunaPictureBox3.TabIndex = 50
        Me.GunaPictureBox3.TabStop = False
        '
        'GunaPictureBox4
        '
        Me.GunaPictureBox4.BaseColor = System.Drawing.Color.White
        Me.GunaPictureBox4.Image = CType(resources.GetObject("GunaPictureBox4.Image"), System.Drawing.Image)
        Me.GunaPictureBox4.Location = New System.Drawing.Point(274, 11)
        Me.GunaPictureBox4.Name = "GunaPictureBox4"
        Me.GunaPictureBox4.Size = New System.Drawing.Size(30, 28)
        Me.GunaPictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.GunaPictureBox4.TabIndex = 50
        Me.GunaPictureBox4.TabStop = False
        '
        'txtAddress
        '
        Me.txtAddress.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtAddress.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtAddress.characterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtAddress.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.txtAddress.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtAddress.HintForeColor = System.Drawing.Color.Empty
        Me.txtAddress.HintText = ""
        Me.txtAddress.isPassword = False
        Me.txtAddress.LineFocusedColor = System.Drawing.Color.Blue
        Me.txtAddress.LineIdleColor = System.Drawing.Color.Gray
        Me.txtAddress.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.txtAddress.LineThickness = 1
        Me.txtAddress.Location = New System.Drawing.Point(317, 53)
        Me.txtAddress.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAddress.MaxLength = 32767
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(495, 25)
        Me.txtAddress.TabIndex = 51
        Me.txtAddress.Text = "---"
        Me.txtAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txtMobile
        '
        Me.txtMobile.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtMobile.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtMobile.characterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtMobile.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.txtMobile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtMobile.HintForeColor = System.Drawing.Color.Empty
        Me.txtMobile.HintText = ""
        Me.txtMobile.isPassword = False
        Me.txtMobile.LineFocusedColor = System.Drawing.Color.Blue
        Me.txtMobile.LineIdleColor = System.Drawing.Color.Gray
        Me.txtMobile.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.txtMobile.LineThickness = 1
        Me.txtMobile.Location = New System.Drawing.Point(601, 14)
        Me.txtMobile.Margin = New System.Windows.Forms.Padding(4)
        Me.txtMobile.MaxLength = 32767
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(212, 25)
        Me.txtMobile.TabIndex = 51
        Me.txtMobile.Text = "---"
        Me.txtMobile.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txtEmail
        '
        Me.txtEmail.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtEmail.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtEmail.characterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtEmail.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.txtEmail.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtEmail.HintForeColor = System.Drawing.Color.Empty
        Me.txtEmail.HintText = ""
        Me.txtEmail.isPassword = False
        Me.txtEmail.LineFocusedColor = System.Drawing.Color.Blue
        Me.txtEmail.LineIdleColor = System.Drawing.Color.Gray
        Me.txtEmail.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.txtEmail.LineThickness = 1
        Me.txtEmail.Location = New System.Drawing.Point(317, 14)
        Me.txtEmail.Margin = New System.Windows.Forms.Padding(4)
        Me.txtEmail.MaxLength = 32767
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(212, 25)
        Me.txtEmail.TabIndex = 51
        Me.txtEmail.Text = "---"
        Me.txtEmail.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txtSocialID
        '
        Me.txtSocialID.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtSocialID.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtSocialID.characterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtSocialID.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSocialID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.txtSocialID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtSocialID.HintForeColor = System.Drawing.Color.Empty
        Me.txtSocialID.HintText = ""
        Me.txtSocialID.isPassword = False
        Me.txtSocialID.LineFocusedColor = System.Drawing.Color.Blue
        Me.txtSocialID.LineIdleColor = System.Drawing.Color.Gray
        Me.txtSocialID.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.txtSocialID.LineThickness = 1
        Me.txtSocialID.Location = New System.Drawing.Point(55, 14)
        Me.txtSocialID.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSocialID.MaxLength = 32767
        Me.txtSocialID.Name = "txtSocialID"
        Me.txtSocialID.Size = New System.Drawing.Size(212, 25)
        Me.txtSocialID.TabIndex = 51
        Me.txtSocialID.Text = "---"
        Me.txtSocialID.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'lbl_Cases_Openned
        '
        Me.lbl_Cases_Openned.AutoSize = True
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
        'GunaLabel4
        '
        Me.GunaLabel4.AutoSize = True
        Me.GunaLabel4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GunaLabel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel4.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GunaLabel4.Location = New System.Drawing.Point(3, 0)
        Me.GunaLabel4.Name = "GunaLabel4"
        Me.GunaLabel4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GunaLabel4.Size = New System.Drawing.Size(149, 34)
        Me.GunaLabel4.TabIndex = 3
        Me.GunaLabel4.Text = "0"
        Me.GunaLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboVoucherType
        '
        Me.cboVoucherType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboVoucherType.DropDownPosition = Syncfusion.WinForms.Core.Enums.PopupRelativeAlignment.AllBottom
        Me.cboVoucherType.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.[DropDownList]
        Me.cboVoucherType.Location = New System.Drawing.Point(930, 76)
        Me.cboVoucherType.Name = "cboVoucherType"
        Me.cboVoucherType.Size = New System.Drawing.Size(124, 28)
        Me.cboVoucherType.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cboVoucherType.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cboVoucherType.TabIndex = 49
        '
        'BunifuMaterialTextbox2
        '
        Me.BunifuMaterialTextbox2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.BunifuMaterialTextbox2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.BunifuMaterialTextbox2.characterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.BunifuMaterialTextbox2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.BunifuMaterialTextbox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.BunifuMaterialTextbox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BunifuMaterialTextbox2.HintForeColor = System.Drawing.Color.Empty
        Me.BunifuMaterialTextbox2.HintText = ""
        Me.BunifuMaterialTextbox2.isPassword = False
        Me.BunifuMaterialTextbox2.LineFocusedColor = System.Drawing.Color.Blue
        Me.BunifuMaterialTextbox2.LineIdleColor = System.Drawing.Color.Gray
        Me.BunifuMaterialTextbox2.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.BunifuMaterialTextbox2.LineThickness = 1
        Me.BunifuMaterialTextbox2.Location = New System.Drawing.Point(593, 22)
        Me.BunifuMaterialTextbox2.Margin = New System.Windows.Forms.Padding(4)
        Me.BunifuMaterialTextbox2.MaxLength = 32767
        Me.BunifuMaterialTextbox2.Name = "BunifuMaterialTextbox2"
        Me.BunifuMaterialTextbox2.Size = New System.Drawing.Size(212, 25)
        Me.BunifuMaterialTextbox2.TabIndex = 51
        Me.BunifuMaterialTextbox2.Text = "---"
        Me.BunifuMaterialTextbox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BunifuMaterialTextbox4
        '
        Me.BunifuMaterialTextbox4.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.BunifuMaterialTextbox4.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.BunifuMaterialTextbox4.characterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.BunifuMaterialTextbox4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.BunifuMaterialTextbox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.BunifuMaterialTextbox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BunifuMaterialTextbox4.HintForeColor = System.Drawing.Color.Empty
        Me.BunifuMaterialTextbox4.HintText = ""
        Me.BunifuMaterialTextbox4.isPassword = False
        Me.BunifuMaterialTextbox4.LineFocusedColor = System.Drawing.Color.Blue
        Me.BunifuMaterialTextbox4.LineIdleColor = System.Drawing.Color.Gray
        Me.BunifuMaterialTextbox4.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.BunifuMaterialTextbox4.LineThickness = 1
        Me.BunifuMaterialTextbox4.Location = New System.Drawing.Point(47, 22)
        Me.BunifuMaterialTextbox4.Margin = New System.Windows.Forms.Padding(4)
        Me.BunifuMaterialTextbox4.MaxLength = 32767
        Me.BunifuMaterialTextbox4.Name = "BunifuMaterialTextbox4"
        Me.BunifuMaterialTextbox4.Size = New System.Drawing.Size(212, 25)
        Me.BunifuMaterialTextbox4.TabIndex = 51
        Me.BunifuMaterialTextbox4.Text = "---"
        Me.BunifuMaterialTextbox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnPartCases
        '
        Me.btnPartCases.AnimationHoverSpeed = 0.07!
        Me.btnPartCases.AnimationSpeed = 0.03!
        Me.btnPartCases.BaseColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(76, Byte), Integer))
        Me.btnPartCases.BorderColor = System.Drawing.Color.Black
        Me.btnPartCases.CheckedBaseColor = System.Drawing.Color.Gray
        Me.btnPartCases.CheckedBorderColor = System.Drawing.Color.Black
        Me.btnPartCases.CheckedForeColor = System.Drawing.Color.White
        Me.btnPartCases.CheckedImage = CType(resources.GetObject("btnPartCases.CheckedImage"), System.Drawing.Image)
        Me.btnPartCases.CheckedLineColor = System.Drawing.Color.DimGray
        Me.btnPartCases.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnPartCases.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnPartCases.FocusedColor = System.Drawing.Color.Empty
        Me.btnPartCases.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPartCases.ForeColor = System.Drawing.Color.White
        Me.btnPartCases.Image = CType(resources.GetObject("btnPartCases.Image"), System.Drawing.Image)
        Me.btnPartCases.ImageAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.btnPartCases.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnPartCases.LineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btnPartCases.Location = New System.Drawing.Point(0, 79)
        Me.btnPartCases.Name = "btnPartCases"
        Me.btnPartCases.OnHoverBaseColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnPartCases.OnHoverBorderColor = System.Drawing.Color.Black
        Me.btnPartCases.OnHoverForeColor = System.Drawing.Color.White
        Me.btnPartCases.OnHoverImage = Nothing
        Me.btnPartCases.OnHoverLineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btnPartCases.OnPressedColor = System.Drawing.Color.Black
        Me.btnPartCases.Size = New System.Drawing.Size(243, 22)
        Me.btnPartCases.TabIndex = 0
        Me.btnPartCases.Text = "أظهر الجميع"
        Me.btnPartCases.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        'Guna2Panel1
        '
        Me.Guna2Panel1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Guna2Panel1.BorderRadius = 5
        Me.Guna2Panel1.BorderThickness = 1
        Me.Guna2Panel1.Controls.Add(Me.GunaPictureBox1)
        Me.Guna2Panel1.Controls.Add(Me.GunaPictureBox2)
        Me.Guna2Panel1.Controls.Add(Me.txtSocialID)
        Me.Guna2Panel1.Controls.Add(Me.GunaPictureBox3)
        Me.Guna2Panel1.Controls.Add(Me.txtEmail)
        Me.Guna2Panel1.Controls.Add(Me.GunaPictureBox4)
        Me.Guna2Panel1.Controls.Add(Me.txtMobile)
        Me.Guna2Panel1.Controls.Add(Me.txtAddress)
        Me.Guna2Panel1.Location = New System.Drawing.Point(14, 10)
        Me.Guna2Panel1.Name = "Guna2Panel1"
        Me.Guna2Panel1.ShadowDecoration.Parent = Me.Guna2Panel1
        Me.Guna2Panel1.Size = New System.Drawing.Size(855, 87)
        Me.Guna2Panel1.TabIndex = 53
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblTitleLabel, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(927, 10)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(296, 28)
        Me.TableLayoutPanel1.TabIndex = 54
        '
        'SfComboBox2
        '
        Me.SfComboBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SfComboBox2.DropDownPosition = Syncfusion.WinForms.Core.Enums.PopupRelativeAlignment.AllBottom
        Me.SfComboBox2.Location = New System.Drawing.Point(889, 76)
        Me.SfComboBox2.Name = "SfComboBox2"
        Me.SfComboBox2.Size = New System.Drawing.Size(165, 28)
        Me.SfComboBox2.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.SfComboBox2.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SfComboBox2.TabIndex = 49
        Me.SfComboBox2.Visible = False
        '
        'UC_LiveChart_V1_Pie_status
        '
        Me.UC_LiveChart_V1_Pie_status.chrtEnum = Common.Globals.MyChartType.bar_chart
        Me.UC_LiveChart_V1_Pie_status.intPartyCode = CType(0, Long)
        Me.UC_LiveChart_V1_Pie_status.intStatusFilter = CType(0, Long)
        Me.UC_LiveChart_V1_Pie_status.intVoucherFilter = CType(0, Long)
        Me.UC_LiveChart_V1_Pie_status.intYearFilter = CType(0, Long)
        Me.UC_LiveChart_V1_Pie_status.LC_ChartTypeFilter = Common.Globals.MyChartType.line_chart
        Me.UC_LiveChart_V1_Pie_status.LC_IgnoreFirstRow = 0
        Me.UC_LiveChart_V1_Pie_status.LC_IsMoneyFilter = 0
        Me.UC_LiveChart_V1_Pie_status.LC_IsYearlyDataFilter = Common.Globals.YColumnType.DateColumn
        Me.UC_LiveChart_V1_Pie_status.LC_LegendFilter = LiveCharts.LegendLocation.Right
        Me.UC_LiveChart_V1_Pie_status.LC_Page_Color = System.Drawing.Color.White
        Me.UC_LiveChart_V1_Pie_status.LC_SeriesTypeFilter = Common.Globals.SeriesType_V2.CasesIN
        Me.UC_LiveChart_V1_Pie_status.LC_YColumnFilter = Common.Globals.YColumnType.DateColumn
        Me.UC_LiveChart_V1_Pie_status.LC_YNameFilter = Nothing
        Me.UC_LiveChart_V1_Pie_status.Location = New System.Drawing.Point(3, 102)
        Me.UC_LiveChart_V1_Pie_status.lstDashboard_Sended = Nothing
        Me.UC_LiveChart_V1_Pie_status.Name = "UC_LiveChart_V1_Pie_status"
        Me.UC_LiveChart_V1_Pie_status.ShowEnlarge = False
        Me.UC_LiveChart_V1_Pie_status.ShowSwitch = False
        Me.UC_LiveChart_V1_Pie_status.Size = New System.Drawing.Size(305, 263)
        Me.UC_LiveChart_V1_Pie_status.strPartyName = Nothing
        Me.UC_LiveChart_V1_Pie_status.TabIndex = 52
        '
        'ctrPartyName
        '
        Me.ctrPartyName.AllowSearch = False
        Me.ctrPartyName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ctrPartyName.BackColor = System.Drawing.SystemColors.Control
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
        Me.ctrPartyName.intAddressCode = CType(0, Long)
        Me.ctrPartyName.intCityCode = Nothing
        Me.ctrPartyName.intCourtCodeForUserSearch = Nothing
        Me.ctrPartyName.intDocumentTypeCode = Nothing
        Me.ctrPartyName.intIsPerson = Nothing
        Me.ctrPartyName.intIsPrimary = Nothing
        Me.ctrPartyName.intJudgmentTypeAllowObjection = Nothing
        Me.ctrPartyName.intLoginId = CType(0, Integer)
        Me.ctrPartyName.intNationCode = Nothing
        Me.ctrPartyName.intParticipantId = Nothing
        Me.ctrPartyName.intParticipantIdForParticipantForm = Nothing
        Me.ctrPartyName.intParticipantIsPerson = Nothing
        Me.ctrPartyName.intPrimaryParticipantId = Nothing
        Me.ctrPartyName.intRelatedCategory = Nothing
        Me.ctrPartyName.intRelatedCode = Nothing
        Me.ctrPartyName.intReplaceNationCode = Nothing
        Me.ctrPartyName.KeepYellowIfReadOnly = False
        Me.ctrPartyName.Location = New System.Drawing.Point(930, 37)
        Me.ctrPartyName.Lookup = ctrUsersLookup.LookupEnum.Participant
        Me.ctrPartyName.lstCustomPartyData = Nothing
        Me.ctrPartyName.lstCustomPaticipantData = Nothing
        Me.ctrPartyName.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrPartyName.Name = "ctrPartyName"
        Me.ctrPartyName.objCustomPaticipantData = Nothing
        Me.ctrPartyName.Required = False
        Me.ctrPartyName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ctrPartyName.ScreenParticipantType = Common.Globals.ParticipantType.All
        Me.ctrPartyName.ShowRelatedParty = False
        Me.ctrPartyName.Size = New System.Drawing.Size(301, 32)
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
        Me.ctrPartyName.TabIndex = 39
        '
        'UC_LiveChart_V11
        '
        Me.UC_LiveChart_V11.chrtEnum = Common.Globals.MyChartType.bar_chart
        Me.UC_LiveChart_V11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC_LiveChart_V11.intPartyCode = CType(0, Long)
        Me.UC_LiveChart_V11.intStatusFilter = CType(0, Long)
        Me.UC_LiveChart_V11.intVoucherFilter = CType(0, Long)
        Me.UC_LiveChart_V11.intYearFilter = CType(0, Long)
        Me.UC_LiveChart_V11.LC_ChartTypeFilter = Common.Globals.MyChartType.line_chart
        Me.UC_LiveChart_V11.LC_IgnoreFirstRow = 0
        Me.UC_LiveChart_V11.LC_IsMoneyFilter = 0
        Me.UC_LiveChart_V11.LC_LegendFilter = LiveCharts.LegendLocation.Right
        Me.UC_LiveChart_V11.LC_Page_Color = System.Drawing.Color.White
        Me.UC_LiveChart_V11.LC_SeriesTypeFilter = Common.Globals.SeriesType_V2.CasesIN
        Me.UC_LiveChart_V11.LC_YColumnFilter = Common.Globals.YColumnType.DateColumn
        Me.UC_LiveChart_V11.LC_YNameFilter = Nothing
        Me.UC_LiveChart_V11.Location = New System.Drawing.Point(0, 0)
        Me.UC_LiveChart_V11.lstDashboard_Sended = Nothing
        Me.UC_LiveChart_V11.Name = "UC_LiveChart_V11"
        Me.UC_LiveChart_V11.ShowEnlarge = True
        Me.UC_LiveChart_V11.ShowSwitch = True
        Me.UC_LiveChart_V11.Size = New System.Drawing.Size(1215, 150)
        Me.UC_LiveChart_V11.strPartyName = Nothing
        Me.UC_LiveChart_V11.TabIndex = 2
        '
        'UC_Client
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Guna2Panel1)
        Me.Controls.Add(Me.UC_LiveChart_V1_Pie_status)
        Me.Controls.Add(Me.cboVoucherType)
        Me.Controls.Add(Me.cboDashBoard_Yers)
        Me.Controls.Add(Me.Guna2Panel8)
        Me.Controls.Add(Me.Guna2Panel2)
        Me.Controls.Add(Me.GunaElipsePanel2)
        Me.Controls.Add(Me.BunifuCards4)
        Me.Controls.Add(Me.GunaElipsePanel6)
        Me.Controls.Add(Me.GunaElipsePanel13)
        Me.Controls.Add(Me.GunaElipsePanel12)
        Me.Controls.Add(Me.ctrPartyName)
        Me.Name = "UC_Client"
        Me.Size = New System.Drawing.Size(1232, 586)
        Me.GunaElipsePanel6.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.Guna2CirclePictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GunaElipsePanel13.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        CType(Me.Guna2CirclePictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GunaElipsePanel12.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        CType(Me.GunaPictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BunifuCards4.ResumeLayout(False)
        Me.GunaElipsePanel2.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        CType(Me.Guna2CirclePictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Guna2Panel2.ResumeLayout(False)
        Me.TableLayoutPanel25.ResumeLayout(False)
        Me.TableLayoutPanel25.PerformLayout()
        Me.TableLayoutPanel27.ResumeLayout(False)
        Me.TableLayoutPanel27.PerformLayout()
        Me.TableLayoutPanel26.ResumeLayout(False)
        Me.TableLayoutPanel26.PerformLayout()
        Me.Guna2Panel8.ResumeLayout(False)
        Me.Guna2Panel8.PerformLayout()
        CType(Me.cboDashBoard_Yers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GunaPictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GunaPictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GunaPictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GunaPictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboVoucherType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Guna2Panel1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.SfComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTitleLabel As Label
    Friend WithEvents ctrPartyName As ctrUsersLookup
    Friend WithEvents GunaElipsePanel6 As Guna.UI.WinForms.GunaElipsePanel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents lbl_Voucher_Total As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel3 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents Guna2CirclePictureBox1 As Guna.UI2.WinForms.Guna2CirclePictureBox
    Friend WithEvents GunaAdvenceButton6 As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents GunaElipsePanel13 As Guna.UI.WinForms.GunaElipsePanel
    Friend WithEvents GunaAdvenceButton13 As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents GunaElipsePanel12 As Guna.UI.WinForms.GunaElipsePanel
    Friend WithEvents btnPartyCases As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents lbl_Files_Total As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel5 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents Guna2CirclePictureBox3 As Guna.UI2.WinForms.Guna2CirclePictureBox
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents lbl_Cases_Total As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel2 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents BunifuCards4 As Bunifu.Framework.UI.BunifuCards
    Friend WithEvents UC_LiveChart_V1_In_Client_Summary As UC_LiveChart_V1
    Friend WithEvents GunaElipsePanel2 As Guna.UI.WinForms.GunaElipsePanel
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents lbl_Work_Total As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel9 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents Guna2CirclePictureBox4 As Guna.UI2.WinForms.Guna2CirclePictureBox
    Friend WithEvents btnPartyWorks As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents Guna2Panel2 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents TableLayoutPanel25 As TableLayoutPanel
    Friend WithEvents Guna2Separator1 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents lbl_Money_Total As Label
    Friend WithEvents lbl_Total_Inv_Desc As Label
    Friend WithEvents CPBNot_In_Bills As Guna.UI2.WinForms.Guna2CircleProgressBar
    Friend WithEvents TableLayoutPanel27 As TableLayoutPanel
    Friend WithEvents Guna2Separator3 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents lbl_Money_Total_Paid As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents TableLayoutPanel26 As TableLayoutPanel
    Friend WithEvents Guna2Separator2 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents lbl_Money_OutBill As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Guna2Panel8 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents FLP_Cases_Last As FlowLayoutPanel
    Friend WithEvents GunaLabel53 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents cboDashBoard_Yers As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents GunaPictureBox1 As Guna.UI.WinForms.GunaPictureBox
    Friend WithEvents GunaPictureBox2 As Guna.UI.WinForms.GunaPictureBox
    Friend WithEvents GunaPictureBox3 As Guna.UI.WinForms.GunaPictureBox
    Friend WithEvents GunaPictureBox4 As Guna.UI.WinForms.GunaPictureBox
    Friend WithEvents txtAddress As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents txtMobile As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents txtEmail As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents txtSocialID As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents GunaPictureBox5 As Guna.UI.WinForms.GunaPictureBox
    Friend WithEvents lbl_Cases_Openned As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel4 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents cboVoucherType As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents UC_LiveChart_V1_Pie_status As UC_LiveChart_V1
    Friend WithEvents UC_LiveChart_V11 As UC_LiveChart_V1
    Friend WithEvents BunifuMaterialTextbox2 As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents BunifuMaterialTextbox4 As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents btnPartCases As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents btn_Case_Srh_Running As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents Guna2Panel1 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents SfComboBox2 As Syncfusion.WinForms.ListView.SfComboBox
End Class
