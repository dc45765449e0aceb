<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UC_Main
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UC_Main))
        Me.lbl_Home_Cost_Month = New System.Windows.Forms.Label()
        Me.lbl_Home_Cost_Year = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GunaElipsePanel10 = New Guna.UI.WinForms.GunaElipsePanel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblTotalFilesSize = New System.Windows.Forms.Label()
        Me.Guna2CirclePictureBox5 = New Guna.UI2.WinForms.Guna2CirclePictureBox()
        Me.TableLayoutPanel42 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_Home_Files = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel13 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaAdvenceButton10 = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.GunaElipsePanel11 = New Guna.UI.WinForms.GunaElipsePanel()
        Me.TableLayoutPanel43 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_Home_Cases = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel21 = New Guna.UI.WinForms.GunaLabel()
        Me.Guna2CirclePictureBox8 = New Guna.UI2.WinForms.Guna2CirclePictureBox()
        Me.btn_Home_Srh_ThisMON = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.GunaElipsePanel5 = New Guna.UI.WinForms.GunaElipsePanel()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_Home_Work = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel27 = New Guna.UI.WinForms.GunaLabel()
        Me.Guna2CirclePictureBox4 = New Guna.UI2.WinForms.Guna2CirclePictureBox()
        Me.btn_Home_Srh_Wrk_ThisMON = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.GunaElipsePanel4 = New Guna.UI.WinForms.GunaElipsePanel()
        Me.TableLayoutPanel13 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_Home_Clients = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel29 = New Guna.UI.WinForms.GunaLabel()
        Me.Guna2CirclePictureBox3 = New Guna.UI2.WinForms.Guna2CirclePictureBox()
        Me.GunaAdvenceButton8 = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.GunaElipsePanel6 = New Guna.UI.WinForms.GunaElipsePanel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_Home_TaskToday = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel3 = New Guna.UI.WinForms.GunaLabel()
        Me.Guna2CirclePictureBox1 = New Guna.UI2.WinForms.Guna2CirclePictureBox()
        Me.GunaAdvenceButton6 = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.GunaElipsePanel13 = New Guna.UI.WinForms.GunaElipsePanel()
        Me.GunaAdvenceButton13 = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.GunaElipsePanel12 = New Guna.UI.WinForms.GunaElipsePanel()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblTotalFav = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel8 = New Guna.UI.WinForms.GunaLabel()
        Me.Guna2CirclePictureBox2 = New Guna.UI2.WinForms.Guna2CirclePictureBox()
        Me.btnShowFav = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.BunifuCards1 = New Bunifu.Framework.UI.BunifuCards()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Paid_Progress = New Guna.UI.WinForms.GunaProgressBar()
        Me.lblPLValue = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel2 = New Guna.UI.WinForms.GunaLabel()
        Me.lblTotallabel = New Guna.UI.WinForms.GunaLabel()
        Me.lblReceivedValue = New Guna.UI.WinForms.GunaLabel()
        Me.Expense_Progress = New Guna.UI.WinForms.GunaProgressBar()
        Me.GunaLabel1 = New Guna.UI.WinForms.GunaLabel()
        Me.lblExpenseValue = New Guna.UI.WinForms.GunaLabel()
        Me.lblBalance = New Guna.UI.WinForms.GunaLabel()
        Me.BunifuCards3 = New Bunifu.Framework.UI.BunifuCards()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.GunaLabel9 = New Guna.UI.WinForms.GunaLabel()
        Me.lblReceivedValue_mon = New Guna.UI.WinForms.GunaLabel()
        Me.Indicator_Home_Income = New IndicatorUpDown()
        Me.GunaLabel5 = New Guna.UI.WinForms.GunaLabel()
        Me.lblPaidValue_mon = New Guna.UI.WinForms.GunaLabel()
        Me.Indicator_Home_Outcome = New IndicatorUpDown()
        Me.GunaLabel6 = New Guna.UI.WinForms.GunaLabel()
        Me.BunifuCards4 = New Bunifu.Framework.UI.BunifuCards()
        Me.UC_LiveChart_V11 = New UC_LiveChart_V1()
        Me.lblPaidValue = New Guna.UI.WinForms.GunaLabel()
        Me.GunaAdvenceButton12 = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.GunaLabel7 = New Guna.UI.WinForms.GunaLabel()
        Me.BunifuCards5 = New Bunifu.Framework.UI.BunifuCards()
        Me.UC_LiveChart_ExpBreakDown = New UC_LiveChart_V1()
        Me.GunaProgressBar1 = New Guna.UI.WinForms.GunaProgressBar()
        Me.GunaElipsePanel10.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.Guna2CirclePictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel42.SuspendLayout()
        Me.GunaElipsePanel11.SuspendLayout()
        Me.TableLayoutPanel43.SuspendLayout()
        CType(Me.Guna2CirclePictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GunaElipsePanel5.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        CType(Me.Guna2CirclePictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GunaElipsePanel4.SuspendLayout()
        Me.TableLayoutPanel13.SuspendLayout()
        CType(Me.Guna2CirclePictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GunaElipsePanel6.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.Guna2CirclePictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GunaElipsePanel13.SuspendLayout()
        Me.GunaElipsePanel12.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        CType(Me.Guna2CirclePictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BunifuCards1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.BunifuCards3.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.BunifuCards4.SuspendLayout()
        Me.BunifuCards5.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_Home_Cost_Month
        '
        Me.lbl_Home_Cost_Month.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Home_Cost_Month.AutoSize = True
        Me.lbl_Home_Cost_Month.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Home_Cost_Month.ForeColor = System.Drawing.Color.Gray
        Me.lbl_Home_Cost_Month.Location = New System.Drawing.Point(1046, 9)
        Me.lbl_Home_Cost_Month.Name = "lbl_Home_Cost_Month"
        Me.lbl_Home_Cost_Month.Size = New System.Drawing.Size(18, 18)
        Me.lbl_Home_Cost_Month.TabIndex = 13
        Me.lbl_Home_Cost_Month.Text = "8"
        Me.lbl_Home_Cost_Month.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Home_Cost_Year
        '
        Me.lbl_Home_Cost_Year.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Home_Cost_Year.AutoSize = True
        Me.lbl_Home_Cost_Year.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Home_Cost_Year.ForeColor = System.Drawing.Color.Gray
        Me.lbl_Home_Cost_Year.Location = New System.Drawing.Point(1128, 9)
        Me.lbl_Home_Cost_Year.Name = "lbl_Home_Cost_Year"
        Me.lbl_Home_Cost_Year.Size = New System.Drawing.Size(48, 18)
        Me.lbl_Home_Cost_Year.TabIndex = 14
        Me.lbl_Home_Cost_Year.Text = "2021"
        Me.lbl_Home_Cost_Year.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(1068, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 18)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "الشهر:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(1180, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 18)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "السنة:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GunaElipsePanel10
        '
        Me.GunaElipsePanel10.BackColor = System.Drawing.Color.Transparent
        Me.GunaElipsePanel10.BaseColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(119, Byte), Integer))
        Me.GunaElipsePanel10.Controls.Add(Me.TableLayoutPanel4)
        Me.GunaElipsePanel10.Controls.Add(Me.Guna2CirclePictureBox5)
        Me.GunaElipsePanel10.Controls.Add(Me.TableLayoutPanel42)
        Me.GunaElipsePanel10.Controls.Add(Me.GunaAdvenceButton10)
        Me.GunaElipsePanel10.Location = New System.Drawing.Point(15, 9)
        Me.GunaElipsePanel10.Name = "GunaElipsePanel10"
        Me.GunaElipsePanel10.Size = New System.Drawing.Size(288, 129)
        Me.GunaElipsePanel10.TabIndex = 20
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.lblTotalFilesSize, 0, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(10, 85)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(274, 23)
        Me.TableLayoutPanel4.TabIndex = 26
        '
        'lblTotalFilesSize
        '
        Me.lblTotalFilesSize.AutoSize = True
        Me.lblTotalFilesSize.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalFilesSize.ForeColor = System.Drawing.Color.White
        Me.lblTotalFilesSize.Location = New System.Drawing.Point(3, 0)
        Me.lblTotalFilesSize.Name = "lblTotalFilesSize"
        Me.lblTotalFilesSize.Size = New System.Drawing.Size(99, 17)
        Me.lblTotalFilesSize.TabIndex = 21
        Me.lblTotalFilesSize.Text = "Size In MB: 0"
        Me.lblTotalFilesSize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Guna2CirclePictureBox5
        '
        Me.Guna2CirclePictureBox5.Image = CType(resources.GetObject("Guna2CirclePictureBox5.Image"), System.Drawing.Image)
        Me.Guna2CirclePictureBox5.InitialImage = Nothing
        Me.Guna2CirclePictureBox5.Location = New System.Drawing.Point(11, 11)
        Me.Guna2CirclePictureBox5.Name = "Guna2CirclePictureBox5"
        Me.Guna2CirclePictureBox5.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.Guna2CirclePictureBox5.ShadowDecoration.Parent = Me.Guna2CirclePictureBox5
        Me.Guna2CirclePictureBox5.Size = New System.Drawing.Size(65, 64)
        Me.Guna2CirclePictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Guna2CirclePictureBox5.TabIndex = 28
        Me.Guna2CirclePictureBox5.TabStop = False
        '
        'TableLayoutPanel42
        '
        Me.TableLayoutPanel42.ColumnCount = 1
        Me.TableLayoutPanel42.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel42.Controls.Add(Me.lbl_Home_Files, 0, 0)
        Me.TableLayoutPanel42.Controls.Add(Me.GunaLabel13, 0, 1)
        Me.TableLayoutPanel42.Location = New System.Drawing.Point(82, 17)
        Me.TableLayoutPanel42.Name = "TableLayoutPanel42"
        Me.TableLayoutPanel42.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel42.RowCount = 2
        Me.TableLayoutPanel42.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel42.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel42.Size = New System.Drawing.Size(155, 58)
        Me.TableLayoutPanel42.TabIndex = 4
        '
        'lbl_Home_Files
        '
        Me.lbl_Home_Files.AutoSize = True
        Me.lbl_Home_Files.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Home_Files.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Home_Files.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_Home_Files.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Home_Files.Name = "lbl_Home_Files"
        Me.lbl_Home_Files.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Home_Files.Size = New System.Drawing.Size(149, 31)
        Me.lbl_Home_Files.TabIndex = 3
        Me.lbl_Home_Files.Text = "0"
        Me.lbl_Home_Files.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GunaLabel13
        '
        Me.GunaLabel13.AutoSize = True
        Me.GunaLabel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel13.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GunaLabel13.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GunaLabel13.Location = New System.Drawing.Point(3, 31)
        Me.GunaLabel13.Name = "GunaLabel13"
        Me.GunaLabel13.Size = New System.Drawing.Size(149, 27)
        Me.GunaLabel13.TabIndex = 2
        Me.GunaLabel13.Text = "عدد الملفات المخزنة"
        Me.GunaLabel13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GunaAdvenceButton10
        '
        Me.GunaAdvenceButton10.AnimationHoverSpeed = 0.07!
        Me.GunaAdvenceButton10.AnimationSpeed = 0.03!
        Me.GunaAdvenceButton10.BaseColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.GunaAdvenceButton10.BorderColor = System.Drawing.Color.Black
        Me.GunaAdvenceButton10.CheckedBaseColor = System.Drawing.Color.Gray
        Me.GunaAdvenceButton10.CheckedBorderColor = System.Drawing.Color.Black
        Me.GunaAdvenceButton10.CheckedForeColor = System.Drawing.Color.White
        Me.GunaAdvenceButton10.CheckedImage = CType(resources.GetObject("GunaAdvenceButton10.CheckedImage"), System.Drawing.Image)
        Me.GunaAdvenceButton10.CheckedLineColor = System.Drawing.Color.DimGray
        Me.GunaAdvenceButton10.DialogResult = System.Windows.Forms.DialogResult.None
        Me.GunaAdvenceButton10.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GunaAdvenceButton10.FocusedColor = System.Drawing.Color.Empty
        Me.GunaAdvenceButton10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaAdvenceButton10.ForeColor = System.Drawing.Color.White
        Me.GunaAdvenceButton10.Image = CType(resources.GetObject("GunaAdvenceButton10.Image"), System.Drawing.Image)
        Me.GunaAdvenceButton10.ImageAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.GunaAdvenceButton10.ImageSize = New System.Drawing.Size(22, 22)
        Me.GunaAdvenceButton10.LineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.GunaAdvenceButton10.Location = New System.Drawing.Point(0, 107)
        Me.GunaAdvenceButton10.Name = "GunaAdvenceButton10"
        Me.GunaAdvenceButton10.OnHoverBaseColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GunaAdvenceButton10.OnHoverBorderColor = System.Drawing.Color.Black
        Me.GunaAdvenceButton10.OnHoverForeColor = System.Drawing.Color.White
        Me.GunaAdvenceButton10.OnHoverImage = Nothing
        Me.GunaAdvenceButton10.OnHoverLineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.GunaAdvenceButton10.OnPressedColor = System.Drawing.Color.Black
        Me.GunaAdvenceButton10.Size = New System.Drawing.Size(288, 22)
        Me.GunaAdvenceButton10.TabIndex = 0
        Me.GunaAdvenceButton10.Text = "اظهر الجميع"
        Me.GunaAdvenceButton10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.GunaAdvenceButton10.Visible = False
        '
        'GunaElipsePanel11
        '
        Me.GunaElipsePanel11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaElipsePanel11.BackColor = System.Drawing.Color.Transparent
        Me.GunaElipsePanel11.BaseColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.GunaElipsePanel11.Controls.Add(Me.TableLayoutPanel43)
        Me.GunaElipsePanel11.Controls.Add(Me.Guna2CirclePictureBox8)
        Me.GunaElipsePanel11.Controls.Add(Me.btn_Home_Srh_ThisMON)
        Me.GunaElipsePanel11.Location = New System.Drawing.Point(998, 34)
        Me.GunaElipsePanel11.Name = "GunaElipsePanel11"
        Me.GunaElipsePanel11.Size = New System.Drawing.Size(241, 101)
        Me.GunaElipsePanel11.TabIndex = 19
        '
        'TableLayoutPanel43
        '
        Me.TableLayoutPanel43.ColumnCount = 1
        Me.TableLayoutPanel43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel43.Controls.Add(Me.lbl_Home_Cases, 0, 0)
        Me.TableLayoutPanel43.Controls.Add(Me.GunaLabel21, 0, 1)
        Me.TableLayoutPanel43.Location = New System.Drawing.Point(82, 14)
        Me.TableLayoutPanel43.Name = "TableLayoutPanel43"
        Me.TableLayoutPanel43.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel43.RowCount = 2
        Me.TableLayoutPanel43.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel43.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel43.Size = New System.Drawing.Size(155, 62)
        Me.TableLayoutPanel43.TabIndex = 4
        '
        'lbl_Home_Cases
        '
        Me.lbl_Home_Cases.AutoSize = True
        Me.lbl_Home_Cases.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_Home_Cases.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Home_Cases.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Home_Cases.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_Home_Cases.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Home_Cases.Name = "lbl_Home_Cases"
        Me.lbl_Home_Cases.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Home_Cases.Size = New System.Drawing.Size(149, 34)
        Me.lbl_Home_Cases.TabIndex = 3
        Me.lbl_Home_Cases.Text = "0"
        Me.lbl_Home_Cases.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GunaLabel21
        '
        Me.GunaLabel21.AutoSize = True
        Me.GunaLabel21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel21.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GunaLabel21.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GunaLabel21.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel21.Name = "GunaLabel21"
        Me.GunaLabel21.Size = New System.Drawing.Size(149, 28)
        Me.GunaLabel21.TabIndex = 2
        Me.GunaLabel21.Text = "قضايا هذا الشهر"
        Me.GunaLabel21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Guna2CirclePictureBox8
        '
        Me.Guna2CirclePictureBox8.Image = CType(resources.GetObject("Guna2CirclePictureBox8.Image"), System.Drawing.Image)
        Me.Guna2CirclePictureBox8.InitialImage = Nothing
        Me.Guna2CirclePictureBox8.Location = New System.Drawing.Point(12, 9)
        Me.Guna2CirclePictureBox8.Name = "Guna2CirclePictureBox8"
        Me.Guna2CirclePictureBox8.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.Guna2CirclePictureBox8.ShadowDecoration.Parent = Me.Guna2CirclePictureBox8
        Me.Guna2CirclePictureBox8.Size = New System.Drawing.Size(65, 64)
        Me.Guna2CirclePictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Guna2CirclePictureBox8.TabIndex = 1
        Me.Guna2CirclePictureBox8.TabStop = False
        '
        'btn_Home_Srh_ThisMON
        '
        Me.btn_Home_Srh_ThisMON.AnimationHoverSpeed = 0.07!
        Me.btn_Home_Srh_ThisMON.AnimationSpeed = 0.03!
        Me.btn_Home_Srh_ThisMON.BaseColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btn_Home_Srh_ThisMON.BorderColor = System.Drawing.Color.Black
        Me.btn_Home_Srh_ThisMON.CheckedBaseColor = System.Drawing.Color.Gray
        Me.btn_Home_Srh_ThisMON.CheckedBorderColor = System.Drawing.Color.Black
        Me.btn_Home_Srh_ThisMON.CheckedForeColor = System.Drawing.Color.White
        Me.btn_Home_Srh_ThisMON.CheckedImage = CType(resources.GetObject("btn_Home_Srh_ThisMON.CheckedImage"), System.Drawing.Image)
        Me.btn_Home_Srh_ThisMON.CheckedLineColor = System.Drawing.Color.DimGray
        Me.btn_Home_Srh_ThisMON.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btn_Home_Srh_ThisMON.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btn_Home_Srh_ThisMON.FocusedColor = System.Drawing.Color.Empty
        Me.btn_Home_Srh_ThisMON.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Home_Srh_ThisMON.ForeColor = System.Drawing.Color.White
        Me.btn_Home_Srh_ThisMON.Image = CType(resources.GetObject("btn_Home_Srh_ThisMON.Image"), System.Drawing.Image)
        Me.btn_Home_Srh_ThisMON.ImageAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.btn_Home_Srh_ThisMON.ImageSize = New System.Drawing.Size(22, 22)
        Me.btn_Home_Srh_ThisMON.LineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btn_Home_Srh_ThisMON.Location = New System.Drawing.Point(0, 79)
        Me.btn_Home_Srh_ThisMON.Name = "btn_Home_Srh_ThisMON"
        Me.btn_Home_Srh_ThisMON.OnHoverBaseColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn_Home_Srh_ThisMON.OnHoverBorderColor = System.Drawing.Color.Black
        Me.btn_Home_Srh_ThisMON.OnHoverForeColor = System.Drawing.Color.White
        Me.btn_Home_Srh_ThisMON.OnHoverImage = Nothing
        Me.btn_Home_Srh_ThisMON.OnHoverLineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btn_Home_Srh_ThisMON.OnPressedColor = System.Drawing.Color.Black
        Me.btn_Home_Srh_ThisMON.Size = New System.Drawing.Size(241, 22)
        Me.btn_Home_Srh_ThisMON.TabIndex = 0
        Me.btn_Home_Srh_ThisMON.Text = "أظهر الجميع"
        Me.btn_Home_Srh_ThisMON.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GunaElipsePanel5
        '
        Me.GunaElipsePanel5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaElipsePanel5.BackColor = System.Drawing.Color.Transparent
        Me.GunaElipsePanel5.BaseColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.GunaElipsePanel5.Controls.Add(Me.TableLayoutPanel5)
        Me.GunaElipsePanel5.Controls.Add(Me.Guna2CirclePictureBox4)
        Me.GunaElipsePanel5.Controls.Add(Me.btn_Home_Srh_Wrk_ThisMON)
        Me.GunaElipsePanel5.Location = New System.Drawing.Point(700, 34)
        Me.GunaElipsePanel5.Name = "GunaElipsePanel5"
        Me.GunaElipsePanel5.Size = New System.Drawing.Size(270, 101)
        Me.GunaElipsePanel5.TabIndex = 18
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 1
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.lbl_Home_Work, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.GunaLabel27, 0, 1)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(82, 14)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel5.RowCount = 2
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(155, 62)
        Me.TableLayoutPanel5.TabIndex = 4
        '
        'lbl_Home_Work
        '
        Me.lbl_Home_Work.AutoSize = True
        Me.lbl_Home_Work.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_Home_Work.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Home_Work.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Home_Work.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_Home_Work.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Home_Work.Name = "lbl_Home_Work"
        Me.lbl_Home_Work.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Home_Work.Size = New System.Drawing.Size(149, 34)
        Me.lbl_Home_Work.TabIndex = 3
        Me.lbl_Home_Work.Text = "0"
        Me.lbl_Home_Work.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GunaLabel27
        '
        Me.GunaLabel27.AutoSize = True
        Me.GunaLabel27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel27.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GunaLabel27.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GunaLabel27.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel27.Name = "GunaLabel27"
        Me.GunaLabel27.Size = New System.Drawing.Size(149, 28)
        Me.GunaLabel27.TabIndex = 2
        Me.GunaLabel27.Text = "أعمال هذا الشهر"
        Me.GunaLabel27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'btn_Home_Srh_Wrk_ThisMON
        '
        Me.btn_Home_Srh_Wrk_ThisMON.AnimationHoverSpeed = 0.07!
        Me.btn_Home_Srh_Wrk_ThisMON.AnimationSpeed = 0.03!
        Me.btn_Home_Srh_Wrk_ThisMON.BaseColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.btn_Home_Srh_Wrk_ThisMON.BorderColor = System.Drawing.Color.Black
        Me.btn_Home_Srh_Wrk_ThisMON.CheckedBaseColor = System.Drawing.Color.Gray
        Me.btn_Home_Srh_Wrk_ThisMON.CheckedBorderColor = System.Drawing.Color.Black
        Me.btn_Home_Srh_Wrk_ThisMON.CheckedForeColor = System.Drawing.Color.White
        Me.btn_Home_Srh_Wrk_ThisMON.CheckedImage = CType(resources.GetObject("btn_Home_Srh_Wrk_ThisMON.CheckedImage"), System.Drawing.Image)
        Me.btn_Home_Srh_Wrk_ThisMON.CheckedLineColor = System.Drawing.Color.DimGray
        Me.btn_Home_Srh_Wrk_ThisMON.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btn_Home_Srh_Wrk_ThisMON.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btn_Home_Srh_Wrk_ThisMON.FocusedColor = System.Drawing.Color.Empty
        Me.btn_Home_Srh_Wrk_ThisMON.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Home_Srh_Wrk_ThisMON.ForeColor = System.Drawing.Color.White
        Me.btn_Home_Srh_Wrk_ThisMON.Image = CType(resources.GetObject("btn_Home_Srh_Wrk_ThisMON.Image"), System.Drawing.Image)
        Me.btn_Home_Srh_Wrk_ThisMON.ImageAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.btn_Home_Srh_Wrk_ThisMON.ImageSize = New System.Drawing.Size(22, 22)
        Me.btn_Home_Srh_Wrk_ThisMON.LineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btn_Home_Srh_Wrk_ThisMON.Location = New System.Drawing.Point(0, 79)
        Me.btn_Home_Srh_Wrk_ThisMON.Name = "btn_Home_Srh_Wrk_ThisMON"
        Me.btn_Home_Srh_Wrk_ThisMON.OnHoverBaseColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn_Home_Srh_Wrk_ThisMON.OnHoverBorderColor = System.Drawing.Color.Black
        Me.btn_Home_Srh_Wrk_ThisMON.OnHoverForeColor = System.Drawing.Color.White
        Me.btn_Home_Srh_Wrk_ThisMON.OnHoverImage = Nothing
        Me.btn_Home_Srh_Wrk_ThisMON.OnHoverLineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btn_Home_Srh_Wrk_ThisMON.OnPressedColor = System.Drawing.Color.Black
        Me.btn_Home_Srh_Wrk_ThisMON.Size = New System.Drawing.Size(270, 22)
        Me.btn_Home_Srh_Wrk_ThisMON.TabIndex = 0
        Me.btn_Home_Srh_Wrk_ThisMON.Text = "أظهر الجميع"
        Me.btn_Home_Srh_Wrk_ThisMON.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GunaElipsePanel4
        '
        Me.GunaElipsePanel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaElipsePanel4.BackColor = System.Drawing.Color.Transparent
        Me.GunaElipsePanel4.BaseColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.GunaElipsePanel4.Controls.Add(Me.TableLayoutPanel13)
        Me.GunaElipsePanel4.Controls.Add(Me.Guna2CirclePictureBox3)
        Me.GunaElipsePanel4.Controls.Add(Me.GunaAdvenceButton8)
        Me.GunaElipsePanel4.Location = New System.Drawing.Point(406, 34)
        Me.GunaElipsePanel4.Name = "GunaElipsePanel4"
        Me.GunaElipsePanel4.Size = New System.Drawing.Size(270, 101)
        Me.GunaElipsePanel4.TabIndex = 17
        '
        'TableLayoutPanel13
        '
        Me.TableLayoutPanel13.ColumnCount = 1
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel13.Controls.Add(Me.lbl_Home_Clients, 0, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.GunaLabel29, 0, 1)
        Me.TableLayoutPanel13.Location = New System.Drawing.Point(82, 14)
        Me.TableLayoutPanel13.Name = "TableLayoutPanel13"
        Me.TableLayoutPanel13.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel13.RowCount = 2
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel13.Size = New System.Drawing.Size(155, 62)
        Me.TableLayoutPanel13.TabIndex = 4
        '
        'lbl_Home_Clients
        '
        Me.lbl_Home_Clients.AutoSize = True
        Me.lbl_Home_Clients.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_Home_Clients.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Home_Clients.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Home_Clients.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_Home_Clients.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Home_Clients.Name = "lbl_Home_Clients"
        Me.lbl_Home_Clients.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Home_Clients.Size = New System.Drawing.Size(149, 34)
        Me.lbl_Home_Clients.TabIndex = 3
        Me.lbl_Home_Clients.Text = "0"
        Me.lbl_Home_Clients.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GunaLabel29
        '
        Me.GunaLabel29.AutoSize = True
        Me.GunaLabel29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel29.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GunaLabel29.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GunaLabel29.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel29.Name = "GunaLabel29"
        Me.GunaLabel29.Size = New System.Drawing.Size(149, 28)
        Me.GunaLabel29.TabIndex = 2
        Me.GunaLabel29.Text = "عملاء جدد"
        Me.GunaLabel29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Guna2CirclePictureBox3
        '
        Me.Guna2CirclePictureBox3.Image = CType(resources.GetObject("Guna2CirclePictureBox3.Image"), System.Drawing.Image)
        Me.Guna2CirclePictureBox3.InitialImage = Nothing
        Me.Guna2CirclePictureBox3.Location = New System.Drawing.Point(12, 9)
        Me.Guna2CirclePictureBox3.Name = "Guna2CirclePictureBox3"
        Me.Guna2CirclePictureBox3.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.Guna2CirclePictureBox3.ShadowDecoration.Parent = Me.Guna2CirclePictureBox3
        Me.Guna2CirclePictureBox3.Size = New System.Drawing.Size(65, 64)
        Me.Guna2CirclePictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Guna2CirclePictureBox3.TabIndex = 1
        Me.Guna2CirclePictureBox3.TabStop = False
        '
        'GunaAdvenceButton8
        '
        Me.GunaAdvenceButton8.AnimationHoverSpeed = 0.07!
        Me.GunaAdvenceButton8.AnimationSpeed = 0.03!
        Me.GunaAdvenceButton8.BaseColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.GunaAdvenceButton8.BorderColor = System.Drawing.Color.Black
        Me.GunaAdvenceButton8.CheckedBaseColor = System.Drawing.Color.Gray
        Me.GunaAdvenceButton8.CheckedBorderColor = System.Drawing.Color.Black
        Me.GunaAdvenceButton8.CheckedForeColor = System.Drawing.Color.White
        Me.GunaAdvenceButton8.CheckedImage = CType(resources.GetObject("GunaAdvenceButton8.CheckedImage"), System.Drawing.Image)
        Me.GunaAdvenceButton8.CheckedLineColor = System.Drawing.Color.DimGray
        Me.GunaAdvenceButton8.DialogResult = System.Windows.Forms.DialogResult.None
        Me.GunaAdvenceButton8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GunaAdvenceButton8.FocusedColor = System.Drawing.Color.Empty
        Me.GunaAdvenceButton8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaAdvenceButton8.ForeColor = System.Drawing.Color.White
        Me.GunaAdvenceButton8.Image = CType(resources.GetObject("GunaAdvenceButton8.Image"), System.Drawing.Image)
        Me.GunaAdvenceButton8.ImageAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.GunaAdvenceButton8.ImageSize = New System.Drawing.Size(22, 22)
        Me.GunaAdvenceButton8.LineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.GunaAdvenceButton8.Location = New System.Drawing.Point(0, 79)
        Me.GunaAdvenceButton8.Name = "GunaAdvenceButton8"
        Me.GunaAdvenceButton8.OnHoverBaseColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GunaAdvenceButton8.OnHoverBorderColor = System.Drawing.Color.Black
        Me.GunaAdvenceButton8.OnHoverForeColor = System.Drawing.Color.White
        Me.GunaAdvenceButton8.OnHoverImage = Nothing
        Me.GunaAdvenceButton8.OnHoverLineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.GunaAdvenceButton8.OnPressedColor = System.Drawing.Color.Black
        Me.GunaAdvenceButton8.Size = New System.Drawing.Size(270, 22)
        Me.GunaAdvenceButton8.TabIndex = 0
        Me.GunaAdvenceButton8.Text = "أظهر الجميع"
        Me.GunaAdvenceButton8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GunaElipsePanel6
        '
        Me.GunaElipsePanel6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaElipsePanel6.BackColor = System.Drawing.Color.Transparent
        Me.GunaElipsePanel6.BaseColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.GunaElipsePanel6.Controls.Add(Me.TableLayoutPanel1)
        Me.GunaElipsePanel6.Controls.Add(Me.Guna2CirclePictureBox1)
        Me.GunaElipsePanel6.Controls.Add(Me.GunaAdvenceButton6)
        Me.GunaElipsePanel6.Location = New System.Drawing.Point(998, 141)
        Me.GunaElipsePanel6.Name = "GunaElipsePanel6"
        Me.GunaElipsePanel6.Size = New System.Drawing.Size(243, 101)
        Me.GunaElipsePanel6.TabIndex = 21
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lbl_Home_TaskToday, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GunaLabel3, 0, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(79, 15)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(155, 62)
        Me.TableLayoutPanel1.TabIndex = 6
        '
        'lbl_Home_TaskToday
        '
        Me.lbl_Home_TaskToday.AutoSize = True
        Me.lbl_Home_TaskToday.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_Home_TaskToday.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Home_TaskToday.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Home_TaskToday.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lbl_Home_TaskToday.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Home_TaskToday.Name = "lbl_Home_TaskToday"
        Me.lbl_Home_TaskToday.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Home_TaskToday.Size = New System.Drawing.Size(149, 34)
        Me.lbl_Home_TaskToday.TabIndex = 3
        Me.lbl_Home_TaskToday.Text = "0"
        Me.lbl_Home_TaskToday.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.GunaLabel3.Text = "مهمات اليوم"
        Me.GunaLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Guna2CirclePictureBox1
        '
        Me.Guna2CirclePictureBox1.Image = CType(resources.GetObject("Guna2CirclePictureBox1.Image"), System.Drawing.Image)
        Me.Guna2CirclePictureBox1.InitialImage = Nothing
        Me.Guna2CirclePictureBox1.Location = New System.Drawing.Point(9, 15)
        Me.Guna2CirclePictureBox1.Name = "Guna2CirclePictureBox1"
        Me.Guna2CirclePictureBox1.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.Guna2CirclePictureBox1.ShadowDecoration.Parent = Me.Guna2CirclePictureBox1
        Me.Guna2CirclePictureBox1.Size = New System.Drawing.Size(67, 62)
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
        Me.GunaAdvenceButton6.Text = "أظهر الجميع"
        Me.GunaAdvenceButton6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GunaElipsePanel13
        '
        Me.GunaElipsePanel13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaElipsePanel13.BackColor = System.Drawing.Color.Transparent
        Me.GunaElipsePanel13.BaseColor = System.Drawing.Color.Silver
        Me.GunaElipsePanel13.Controls.Add(Me.GunaAdvenceButton13)
        Me.GunaElipsePanel13.Location = New System.Drawing.Point(998, 355)
        Me.GunaElipsePanel13.Name = "GunaElipsePanel13"
        Me.GunaElipsePanel13.Size = New System.Drawing.Size(243, 101)
        Me.GunaElipsePanel13.TabIndex = 22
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
        Me.GunaElipsePanel12.Controls.Add(Me.TableLayoutPanel6)
        Me.GunaElipsePanel12.Controls.Add(Me.Guna2CirclePictureBox2)
        Me.GunaElipsePanel12.Controls.Add(Me.btnShowFav)
        Me.GunaElipsePanel12.Location = New System.Drawing.Point(998, 248)
        Me.GunaElipsePanel12.Name = "GunaElipsePanel12"
        Me.GunaElipsePanel12.Size = New System.Drawing.Size(243, 101)
        Me.GunaElipsePanel12.TabIndex = 23
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 1
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.lblTotalFav, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.GunaLabel8, 0, 1)
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(79, 15)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(155, 62)
        Me.TableLayoutPanel6.TabIndex = 8
        '
        'lblTotalFav
        '
        Me.lblTotalFav.AutoSize = True
        Me.lblTotalFav.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblTotalFav.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTotalFav.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalFav.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lblTotalFav.Location = New System.Drawing.Point(3, 0)
        Me.lblTotalFav.Name = "lblTotalFav"
        Me.lblTotalFav.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTotalFav.Size = New System.Drawing.Size(149, 34)
        Me.lblTotalFav.TabIndex = 3
        Me.lblTotalFav.Text = "0"
        Me.lblTotalFav.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GunaLabel8
        '
        Me.GunaLabel8.AutoSize = True
        Me.GunaLabel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel8.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel8.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.GunaLabel8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GunaLabel8.Location = New System.Drawing.Point(3, 34)
        Me.GunaLabel8.Name = "GunaLabel8"
        Me.GunaLabel8.Size = New System.Drawing.Size(149, 28)
        Me.GunaLabel8.TabIndex = 2
        Me.GunaLabel8.Text = "المفضل لدي"
        Me.GunaLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Guna2CirclePictureBox2
        '
        Me.Guna2CirclePictureBox2.Image = CType(resources.GetObject("Guna2CirclePictureBox2.Image"), System.Drawing.Image)
        Me.Guna2CirclePictureBox2.InitialImage = Nothing
        Me.Guna2CirclePictureBox2.Location = New System.Drawing.Point(9, 15)
        Me.Guna2CirclePictureBox2.Name = "Guna2CirclePictureBox2"
        Me.Guna2CirclePictureBox2.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.Guna2CirclePictureBox2.ShadowDecoration.Parent = Me.Guna2CirclePictureBox2
        Me.Guna2CirclePictureBox2.Size = New System.Drawing.Size(65, 64)
        Me.Guna2CirclePictureBox2.TabIndex = 7
        Me.Guna2CirclePictureBox2.TabStop = False
        '
        'btnShowFav
        '
        Me.btnShowFav.AnimationHoverSpeed = 0.07!
        Me.btnShowFav.AnimationSpeed = 0.03!
        Me.btnShowFav.BaseColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(76, Byte), Integer))
        Me.btnShowFav.BorderColor = System.Drawing.Color.Black
        Me.btnShowFav.CheckedBaseColor = System.Drawing.Color.Gray
        Me.btnShowFav.CheckedBorderColor = System.Drawing.Color.Black
        Me.btnShowFav.CheckedForeColor = System.Drawing.Color.White
        Me.btnShowFav.CheckedImage = CType(resources.GetObject("btnShowFav.CheckedImage"), System.Drawing.Image)
        Me.btnShowFav.CheckedLineColor = System.Drawing.Color.DimGray
        Me.btnShowFav.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnShowFav.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnShowFav.FocusedColor = System.Drawing.Color.Empty
        Me.btnShowFav.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowFav.ForeColor = System.Drawing.Color.White
        Me.btnShowFav.Image = CType(resources.GetObject("btnShowFav.Image"), System.Drawing.Image)
        Me.btnShowFav.ImageAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.btnShowFav.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnShowFav.LineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btnShowFav.Location = New System.Drawing.Point(0, 79)
        Me.btnShowFav.Name = "btnShowFav"
        Me.btnShowFav.OnHoverBaseColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnShowFav.OnHoverBorderColor = System.Drawing.Color.Black
        Me.btnShowFav.OnHoverForeColor = System.Drawing.Color.White
        Me.btnShowFav.OnHoverImage = Nothing
        Me.btnShowFav.OnHoverLineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btnShowFav.OnPressedColor = System.Drawing.Color.Black
        Me.btnShowFav.Size = New System.Drawing.Size(243, 22)
        Me.btnShowFav.TabIndex = 0
        Me.btnShowFav.Text = "أظهر الجميع"
        Me.btnShowFav.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BunifuCards1
        '
        Me.BunifuCards1.BackColor = System.Drawing.Color.White
        Me.BunifuCards1.BorderRadius = 5
        Me.BunifuCards1.BottomSahddow = True
        Me.BunifuCards1.color = System.Drawing.Color.Olive
        Me.BunifuCards1.Controls.Add(Me.TableLayoutPanel3)
        Me.BunifuCards1.LeftSahddow = False
        Me.BunifuCards1.Location = New System.Drawing.Point(15, 160)
        Me.BunifuCards1.Name = "BunifuCards1"
        Me.BunifuCards1.RightSahddow = False
        Me.BunifuCards1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.BunifuCards1.ShadowDepth = 20
        Me.BunifuCards1.Size = New System.Drawing.Size(297, 170)
        Me.BunifuCards1.TabIndex = 24
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 49.14089!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.85911!))
        Me.TableLayoutPanel3.Controls.Add(Me.Paid_Progress, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.lblPLValue, 1, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.GunaLabel2, 0, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.lblTotallabel, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lblReceivedValue, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Expense_Progress, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.GunaLabel1, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.lblExpenseValue, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.lblBalance, 0, 2)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TableLayoutPanel3.RowCount = 6
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(291, 170)
        Me.TableLayoutPanel3.TabIndex = 81
        '
        'Paid_Progress
        '
        Me.Paid_Progress.BackColor = System.Drawing.Color.Transparent
        Me.Paid_Progress.BorderColor = System.Drawing.Color.Black
        Me.Paid_Progress.ColorStyle = Guna.UI.WinForms.ColorStyle.[Default]
        Me.Paid_Progress.IdleColor = System.Drawing.Color.Gainsboro
        Me.Paid_Progress.Location = New System.Drawing.Point(145, 31)
        Me.Paid_Progress.Name = "Paid_Progress"
        Me.Paid_Progress.ProgressMaxColor = System.Drawing.Color.ForestGreen
        Me.Paid_Progress.ProgressMinColor = System.Drawing.Color.LimeGreen
        Me.Paid_Progress.Radius = 2
        Me.Paid_Progress.Size = New System.Drawing.Size(143, 22)
        Me.Paid_Progress.TabIndex = 55
        '
        'lblPLValue
        '
        Me.lblPLValue.AutoSize = True
        Me.lblPLValue.BackColor = System.Drawing.Color.Transparent
        Me.lblPLValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPLValue.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPLValue.ForeColor = System.Drawing.Color.SlateBlue
        Me.lblPLValue.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPLValue.Location = New System.Drawing.Point(145, 140)
        Me.lblPLValue.Name = "lblPLValue"
        Me.lblPLValue.Size = New System.Drawing.Size(143, 30)
        Me.lblPLValue.TabIndex = 1
        Me.lblPLValue.Text = "0 JOD"
        Me.lblPLValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GunaLabel2
        '
        Me.GunaLabel2.AutoSize = True
        Me.GunaLabel2.BackColor = System.Drawing.Color.Transparent
        Me.GunaLabel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel2.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel2.ForeColor = System.Drawing.Color.SlateBlue
        Me.GunaLabel2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GunaLabel2.Location = New System.Drawing.Point(3, 140)
        Me.GunaLabel2.Name = "GunaLabel2"
        Me.GunaLabel2.Size = New System.Drawing.Size(136, 30)
        Me.GunaLabel2.TabIndex = 1
        Me.GunaLabel2.Text = "P/L"
        Me.GunaLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotallabel
        '
        Me.lblTotallabel.AutoSize = True
        Me.lblTotallabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTotallabel.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotallabel.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblTotallabel.Location = New System.Drawing.Point(3, 0)
        Me.lblTotallabel.Name = "lblTotallabel"
        Me.lblTotallabel.Size = New System.Drawing.Size(136, 28)
        Me.lblTotallabel.TabIndex = 1
        Me.lblTotallabel.Text = "This Year"
        Me.lblTotallabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblReceivedValue
        '
        Me.lblReceivedValue.AutoSize = True
        Me.lblReceivedValue.BackColor = System.Drawing.Color.Transparent
        Me.lblReceivedValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblReceivedValue.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReceivedValue.ForeColor = System.Drawing.Color.Green
        Me.lblReceivedValue.Location = New System.Drawing.Point(3, 28)
        Me.lblReceivedValue.Name = "lblReceivedValue"
        Me.lblReceivedValue.Size = New System.Drawing.Size(136, 28)
        Me.lblReceivedValue.TabIndex = 1
        Me.lblReceivedValue.Text = "0 JOD"
        Me.lblReceivedValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Expense_Progress
        '
        Me.Expense_Progress.BackColor = System.Drawing.Color.Transparent
        Me.Expense_Progress.BorderColor = System.Drawing.Color.Black
        Me.Expense_Progress.ColorStyle = Guna.UI.WinForms.ColorStyle.[Default]
        Me.Expense_Progress.IdleColor = System.Drawing.Color.Gainsboro
        Me.Expense_Progress.Location = New System.Drawing.Point(145, 87)
        Me.Expense_Progress.Name = "Expense_Progress"
        Me.Expense_Progress.ProgressMaxColor = System.Drawing.Color.Chocolate
        Me.Expense_Progress.ProgressMinColor = System.Drawing.Color.Coral
        Me.Expense_Progress.Radius = 2
        Me.Expense_Progress.Size = New System.Drawing.Size(143, 22)
        Me.Expense_Progress.TabIndex = 2
        '
        'GunaLabel1
        '
        Me.GunaLabel1.AutoSize = True
        Me.GunaLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel1.ForeColor = System.Drawing.Color.Sienna
        Me.GunaLabel1.Location = New System.Drawing.Point(3, 112)
        Me.GunaLabel1.Name = "GunaLabel1"
        Me.GunaLabel1.Size = New System.Drawing.Size(136, 28)
        Me.GunaLabel1.TabIndex = 1
        Me.GunaLabel1.Text = "Expenses"
        Me.GunaLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblExpenseValue
        '
        Me.lblExpenseValue.AutoSize = True
        Me.lblExpenseValue.BackColor = System.Drawing.Color.Transparent
        Me.lblExpenseValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblExpenseValue.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExpenseValue.ForeColor = System.Drawing.Color.Chocolate
        Me.lblExpenseValue.Location = New System.Drawing.Point(3, 84)
        Me.lblExpenseValue.Name = "lblExpenseValue"
        Me.lblExpenseValue.Size = New System.Drawing.Size(136, 28)
        Me.lblExpenseValue.TabIndex = 1
        Me.lblExpenseValue.Text = "0 JOD"
        Me.lblExpenseValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBalance
        '
        Me.lblBalance.AutoSize = True
        Me.lblBalance.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBalance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBalance.ForeColor = System.Drawing.Color.SeaGreen
        Me.lblBalance.Location = New System.Drawing.Point(3, 56)
        Me.lblBalance.Name = "lblBalance"
        Me.lblBalance.Size = New System.Drawing.Size(136, 28)
        Me.lblBalance.TabIndex = 1
        Me.lblBalance.Text = "Income"
        Me.lblBalance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BunifuCards3
        '
        Me.BunifuCards3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BunifuCards3.BackColor = System.Drawing.Color.White
        Me.BunifuCards3.BorderRadius = 5
        Me.BunifuCards3.BottomSahddow = True
        Me.BunifuCards3.color = System.Drawing.Color.Tomato
        Me.BunifuCards3.Controls.Add(Me.TableLayoutPanel2)
        Me.BunifuCards3.Controls.Add(Me.GunaLabel6)
        Me.BunifuCards3.LeftSahddow = False
        Me.BunifuCards3.Location = New System.Drawing.Point(700, 160)
        Me.BunifuCards3.Name = "BunifuCards3"
        Me.BunifuCards3.RightSahddow = True
        Me.BunifuCards3.ShadowDepth = 20
        Me.BunifuCards3.Size = New System.Drawing.Size(270, 170)
        Me.BunifuCards3.TabIndex = 25
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.8642!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 69.1358!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 97.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.GunaLabel9, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblReceivedValue_mon, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Indicator_Home_Income, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.GunaLabel5, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lblPaidValue_mon, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Indicator_Home_Outcome, 2, 1)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(5, 47)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 48.57143!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 51.42857!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(259, 105)
        Me.TableLayoutPanel2.TabIndex = 2
        '
        'GunaLabel9
        '
        Me.GunaLabel9.AutoSize = True
        Me.GunaLabel9.BackColor = System.Drawing.Color.Transparent
        Me.GunaLabel9.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel9.ForeColor = System.Drawing.Color.Black
        Me.GunaLabel9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GunaLabel9.Location = New System.Drawing.Point(3, 0)
        Me.GunaLabel9.Name = "GunaLabel9"
        Me.GunaLabel9.Size = New System.Drawing.Size(34, 18)
        Me.GunaLabel9.TabIndex = 1
        Me.GunaLabel9.Text = "IN:"
        Me.GunaLabel9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReceivedValue_mon
        '
        Me.lblReceivedValue_mon.AutoSize = True
        Me.lblReceivedValue_mon.BackColor = System.Drawing.Color.Transparent
        Me.lblReceivedValue_mon.Font = New System.Drawing.Font("Arial Narrow", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReceivedValue_mon.ForeColor = System.Drawing.Color.Green
        Me.lblReceivedValue_mon.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblReceivedValue_mon.Location = New System.Drawing.Point(53, 0)
        Me.lblReceivedValue_mon.Name = "lblReceivedValue_mon"
        Me.lblReceivedValue_mon.Size = New System.Drawing.Size(45, 20)
        Me.lblReceivedValue_mon.TabIndex = 1
        Me.lblReceivedValue_mon.Text = "0 JOD"
        Me.lblReceivedValue_mon.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Indicator_Home_Income
        '
        Me.Indicator_Home_Income.BackColor = System.Drawing.Color.White
        Me.Indicator_Home_Income.Location = New System.Drawing.Point(165, 4)
        Me.Indicator_Home_Income.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Indicator_Home_Income.Name = "Indicator_Home_Income"
        Me.Indicator_Home_Income.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Indicator_Home_Income.Size = New System.Drawing.Size(84, 20)
        Me.Indicator_Home_Income.TabIndex = 43
        '
        'GunaLabel5
        '
        Me.GunaLabel5.AutoSize = True
        Me.GunaLabel5.BackColor = System.Drawing.Color.Transparent
        Me.GunaLabel5.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel5.ForeColor = System.Drawing.Color.Black
        Me.GunaLabel5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GunaLabel5.Location = New System.Drawing.Point(3, 51)
        Me.GunaLabel5.Name = "GunaLabel5"
        Me.GunaLabel5.Size = New System.Drawing.Size(44, 18)
        Me.GunaLabel5.TabIndex = 1
        Me.GunaLabel5.Text = "Out:"
        Me.GunaLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPaidValue_mon
        '
        Me.lblPaidValue_mon.AutoSize = True
        Me.lblPaidValue_mon.BackColor = System.Drawing.Color.Transparent
        Me.lblPaidValue_mon.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblPaidValue_mon.Font = New System.Drawing.Font("Arial Narrow", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaidValue_mon.ForeColor = System.Drawing.Color.Firebrick
        Me.lblPaidValue_mon.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPaidValue_mon.Location = New System.Drawing.Point(53, 51)
        Me.lblPaidValue_mon.Name = "lblPaidValue_mon"
        Me.lblPaidValue_mon.Size = New System.Drawing.Size(106, 20)
        Me.lblPaidValue_mon.TabIndex = 1
        Me.lblPaidValue_mon.Text = "0 JOD"
        Me.lblPaidValue_mon.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Indicator_Home_Outcome
        '
        Me.Indicator_Home_Outcome.BackColor = System.Drawing.Color.White
        Me.Indicator_Home_Outcome.Location = New System.Drawing.Point(165, 55)
        Me.Indicator_Home_Outcome.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Indicator_Home_Outcome.Name = "Indicator_Home_Outcome"
        Me.Indicator_Home_Outcome.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Indicator_Home_Outcome.Size = New System.Drawing.Size(84, 20)
        Me.Indicator_Home_Outcome.TabIndex = 43
        '
        'GunaLabel6
        '
        Me.GunaLabel6.AutoSize = True
        Me.GunaLabel6.BackColor = System.Drawing.Color.Transparent
        Me.GunaLabel6.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel6.ForeColor = System.Drawing.Color.DarkBlue
        Me.GunaLabel6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GunaLabel6.Location = New System.Drawing.Point(2, 14)
        Me.GunaLabel6.Name = "GunaLabel6"
        Me.GunaLabel6.Size = New System.Drawing.Size(263, 17)
        Me.GunaLabel6.TabIndex = 1
        Me.GunaLabel6.Text = "Cash In out Performance This Month"
        Me.GunaLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.BunifuCards4.Controls.Add(Me.UC_LiveChart_V11)
        Me.BunifuCards4.LeftSahddow = False
        Me.BunifuCards4.Location = New System.Drawing.Point(15, 355)
        Me.BunifuCards4.Name = "BunifuCards4"
        Me.BunifuCards4.RightSahddow = True
        Me.BunifuCards4.ShadowDepth = 20
        Me.BunifuCards4.Size = New System.Drawing.Size(955, 129)
        Me.BunifuCards4.TabIndex = 25
        '
        'UC_LiveChart_V11
        '
        Me.UC_LiveChart_V11.chrtEnum = CType(0, Common.Globals.MyChartType)
        Me.UC_LiveChart_V11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC_LiveChart_V11.intPartyCode = CType(0, Long?)
        Me.UC_LiveChart_V11.intStatusFilter = CType(0, Long?)
        Me.UC_LiveChart_V11.intVoucherFilter = CType(0, Long?)
        Me.UC_LiveChart_V11.intYearFilter = CType(0, Long?)
        Me.UC_LiveChart_V11.LC_ChartTypeFilter = Common.Globals.MyChartType.NotSet
        Me.UC_LiveChart_V11.LC_IgnoreFirstRow = 0
        Me.UC_LiveChart_V11.LC_IsMoneyFilter = 0
        Me.UC_LiveChart_V11.LC_LegendFilter = LiveCharts.LegendLocation.Right
        Me.UC_LiveChart_V11.LC_Page_Color = System.Drawing.Color.White
        Me.UC_LiveChart_V11.LC_SeriesTypeFilter = Common.Globals.SeriesType_V2.L_Dashed_D_Light
        Me.UC_LiveChart_V11.LC_YColumnFilter = Common.Globals.YColumnType.NotSet
        Me.UC_LiveChart_V11.LC_YNameFilter = Nothing
        Me.UC_LiveChart_V11.Location = New System.Drawing.Point(0, 0)
        Me.UC_LiveChart_V11.lstDashboard_Sended = Nothing
        Me.UC_LiveChart_V11.Name = "UC_LiveChart_V11"
        Me.UC_LiveChart_V11.ShowEnlarge = True
        Me.UC_LiveChart_V11.ShowSwitch = True
        Me.UC_LiveChart_V11.Size = New System.Drawing.Size(955, 129)
        Me.UC_LiveChart_V11.strPartyName = Nothing
        Me.UC_LiveChart_V11.TabIndex = 2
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
        'BunifuCards5
        '
        Me.BunifuCards5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BunifuCards5.BackColor = System.Drawing.Color.White
        Me.BunifuCards5.BorderRadius = 5
        Me.BunifuCards5.BottomSahddow = True
        Me.BunifuCards5.color = System.Drawing.Color.RoyalBlue
        Me.BunifuCards5.Controls.Add(Me.UC_LiveChart_ExpBreakDown)
        Me.BunifuCards5.LeftSahddow = False
        Me.BunifuCards5.Location = New System.Drawing.Point(362, 156)
        Me.BunifuCards5.Name = "BunifuCards5"
        Me.BunifuCards5.RightSahddow = True
        Me.BunifuCards5.ShadowDepth = 20
        Me.BunifuCards5.Size = New System.Drawing.Size(314, 193)
        Me.BunifuCards5.TabIndex = 54
        '
        'UC_LiveChart_ExpBreakDown
        '
        Me.UC_LiveChart_ExpBreakDown.chrtEnum = CType(0, Common.Globals.MyChartType)
        Me.UC_LiveChart_ExpBreakDown.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC_LiveChart_ExpBreakDown.intPartyCode = CType(0, Long?)
        Me.UC_LiveChart_ExpBreakDown.intStatusFilter = CType(0, Long?)
        Me.UC_LiveChart_ExpBreakDown.intVoucherFilter = CType(0, Long?)
        Me.UC_LiveChart_ExpBreakDown.intYearFilter = CType(0, Long?)
        Me.UC_LiveChart_ExpBreakDown.LC_ChartTypeFilter = Common.Globals.MyChartType.NotSet
        Me.UC_LiveChart_ExpBreakDown.LC_IgnoreFirstRow = 0
        Me.UC_LiveChart_ExpBreakDown.LC_IsMoneyFilter = 0
        Me.UC_LiveChart_ExpBreakDown.LC_LegendFilter = LiveCharts.LegendLocation.Right
        Me.UC_LiveChart_ExpBreakDown.LC_Page_Color = System.Drawing.Color.White
        Me.UC_LiveChart_ExpBreakDown.LC_SeriesTypeFilter = Common.Globals.SeriesType_V2.L_Dashed_D_Light
        Me.UC_LiveChart_ExpBreakDown.LC_YColumnFilter = Common.Globals.YColumnType.NotSet
        Me.UC_LiveChart_ExpBreakDown.LC_YNameFilter = Nothing
        Me.UC_LiveChart_ExpBreakDown.Location = New System.Drawing.Point(0, 0)
        Me.UC_LiveChart_ExpBreakDown.lstDashboard_Sended = Nothing
        Me.UC_LiveChart_ExpBreakDown.Name = "UC_LiveChart_ExpBreakDown"
        Me.UC_LiveChart_ExpBreakDown.ShowEnlarge = True
        Me.UC_LiveChart_ExpBreakDown.ShowSwitch = True
        Me.UC_LiveChart_ExpBreakDown.Size = New System.Drawing.Size(314, 193)
        Me.UC_LiveChart_ExpBreakDown.strPartyName = Nothing
        Me.UC_LiveChart_ExpBreakDown.TabIndex = 2
        '
        'GunaProgressBar1
        '
        Me.GunaProgressBar1.BorderColor = System.Drawing.Color.Black
        Me.GunaProgressBar1.ColorStyle = Guna.UI.WinForms.ColorStyle.[Default]
        Me.GunaProgressBar1.IdleColor = System.Drawing.Color.Gainsboro
        Me.GunaProgressBar1.Location = New System.Drawing.Point(324, 3)
        Me.GunaProgressBar1.Name = "GunaProgressBar1"
        Me.GunaProgressBar1.ProgressMaxColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GunaProgressBar1.ProgressMinColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GunaProgressBar1.Size = New System.Drawing.Size(200, 23)
        Me.GunaProgressBar1.TabIndex = 55
        Me.GunaProgressBar1.Visible = False
        '
        'UC_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GunaProgressBar1)
        Me.Controls.Add(Me.BunifuCards5)
        Me.Controls.Add(Me.BunifuCards3)
        Me.Controls.Add(Me.BunifuCards4)
        Me.Controls.Add(Me.BunifuCards1)
        Me.Controls.Add(Me.GunaElipsePanel6)
        Me.Controls.Add(Me.GunaElipsePanel13)
        Me.Controls.Add(Me.GunaElipsePanel12)
        Me.Controls.Add(Me.lbl_Home_Cost_Month)
        Me.Controls.Add(Me.lbl_Home_Cost_Year)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.GunaElipsePanel10)
        Me.Controls.Add(Me.GunaElipsePanel11)
        Me.Controls.Add(Me.GunaElipsePanel5)
        Me.Controls.Add(Me.GunaElipsePanel4)
        Me.Name = "UC_Main"
        Me.Size = New System.Drawing.Size(1251, 487)
        Me.GunaElipsePanel10.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        CType(Me.Guna2CirclePictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel42.ResumeLayout(False)
        Me.TableLayoutPanel42.PerformLayout()
        Me.GunaElipsePanel11.ResumeLayout(False)
        Me.TableLayoutPanel43.ResumeLayout(False)
        Me.TableLayoutPanel43.PerformLayout()
        CType(Me.Guna2CirclePictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GunaElipsePanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        CType(Me.Guna2CirclePictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GunaElipsePanel4.ResumeLayout(False)
        Me.TableLayoutPanel13.ResumeLayout(False)
        Me.TableLayoutPanel13.PerformLayout()
        CType(Me.Guna2CirclePictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GunaElipsePanel6.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.Guna2CirclePictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GunaElipsePanel13.ResumeLayout(False)
        Me.GunaElipsePanel12.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        CType(Me.Guna2CirclePictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BunifuCards1.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.BunifuCards3.ResumeLayout(False)
        Me.BunifuCards3.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.BunifuCards4.ResumeLayout(False)
        Me.BunifuCards5.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_Home_Cost_Month As Label
    Friend WithEvents lbl_Home_Cost_Year As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents GunaElipsePanel10 As Guna.UI.WinForms.GunaElipsePanel
    Friend WithEvents Guna2CirclePictureBox5 As Guna.UI2.WinForms.Guna2CirclePictureBox
    Friend WithEvents TableLayoutPanel42 As TableLayoutPanel
    Friend WithEvents lbl_Home_Files As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel13 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents lblTotalFilesSize As Label
    Friend WithEvents GunaAdvenceButton10 As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents GunaElipsePanel11 As Guna.UI.WinForms.GunaElipsePanel
    Friend WithEvents TableLayoutPanel43 As TableLayoutPanel
    Friend WithEvents lbl_Home_Cases As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel21 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents Guna2CirclePictureBox8 As Guna.UI2.WinForms.Guna2CirclePictureBox
    Friend WithEvents btn_Home_Srh_ThisMON As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents GunaElipsePanel5 As Guna.UI.WinForms.GunaElipsePanel
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents lbl_Home_Work As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel27 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents Guna2CirclePictureBox4 As Guna.UI2.WinForms.Guna2CirclePictureBox
    Friend WithEvents btn_Home_Srh_Wrk_ThisMON As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents GunaElipsePanel4 As Guna.UI.WinForms.GunaElipsePanel
    Friend WithEvents TableLayoutPanel13 As TableLayoutPanel
    Friend WithEvents lbl_Home_Clients As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel29 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents Guna2CirclePictureBox3 As Guna.UI2.WinForms.Guna2CirclePictureBox
    Friend WithEvents GunaAdvenceButton8 As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents GunaElipsePanel6 As Guna.UI.WinForms.GunaElipsePanel
    Friend WithEvents GunaAdvenceButton6 As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents GunaElipsePanel13 As Guna.UI.WinForms.GunaElipsePanel
    Friend WithEvents GunaAdvenceButton13 As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents GunaElipsePanel12 As Guna.UI.WinForms.GunaElipsePanel
    Friend WithEvents btnShowFav As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents BunifuCards1 As Bunifu.Framework.UI.BunifuCards
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents lblPLValue As Guna.UI.WinForms.GunaLabel
    Friend WithEvents lblTotallabel As Guna.UI.WinForms.GunaLabel
    Friend WithEvents lblReceivedValue As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel1 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents lblExpenseValue As Guna.UI.WinForms.GunaLabel
    Friend WithEvents lblBalance As Guna.UI.WinForms.GunaLabel
    Friend WithEvents Expense_Progress As Guna.UI.WinForms.GunaProgressBar
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents lbl_Home_TaskToday As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel3 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents Guna2CirclePictureBox1 As Guna.UI2.WinForms.Guna2CirclePictureBox
    Friend WithEvents BunifuCards3 As Bunifu.Framework.UI.BunifuCards
    Friend WithEvents GunaLabel2 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents BunifuCards4 As Bunifu.Framework.UI.BunifuCards
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents lblReceivedValue_mon As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel6 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel9 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents Indicator_Home_Income As IndicatorUpDown
    Friend WithEvents UC_LiveChart_V11 As UC_LiveChart_V1
    Friend WithEvents lblPaidValue As Guna.UI.WinForms.GunaLabel
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents GunaLabel5 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents lblPaidValue_mon As Guna.UI.WinForms.GunaLabel
    Friend WithEvents Indicator_Home_Outcome As IndicatorUpDown
    Friend WithEvents TableLayoutPanel6 As TableLayoutPanel
    Friend WithEvents lblTotalFav As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel8 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents Guna2CirclePictureBox2 As Guna.UI2.WinForms.Guna2CirclePictureBox
    Friend WithEvents GunaAdvenceButton12 As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents GunaLabel7 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents BunifuCards5 As Bunifu.Framework.UI.BunifuCards
    Friend WithEvents UC_LiveChart_ExpBreakDown As UC_LiveChart_V1
    Friend WithEvents Paid_Progress As Guna.UI.WinForms.GunaProgressBar
    Friend WithEvents GunaProgressBar1 As Guna.UI.WinForms.GunaProgressBar
End Class
