Partial Class ctrOfficeExpens
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctrOfficeExpens))
        Dim StateProperties25 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties26 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties27 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties28 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Dim StateProperties42 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties43 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties44 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties45 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties46 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties47 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties48 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties49 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties50 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties51 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties52 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties53 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties54 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties55 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties56 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Me.grpLocation = New System.Windows.Forms.GroupBox()
        Me.tblPager = New System.Windows.Forms.TableLayoutPanel()
        Me.CtrRowCounter1 = New Global.NorreNor.ctrRowCounter()
        Me.btnFirst = New Guna.UI2.WinForms.Guna2Button()
        Me.btnPre = New Guna.UI2.WinForms.Guna2Button()
        Me.lblPageNo = New System.Windows.Forms.Label()
        Me.btnNext = New Guna.UI2.WinForms.Guna2Button()
        Me.btnLast = New Guna.UI2.WinForms.Guna2Button()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.cboMonthNo = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.btnGetCase = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtYear = New Global.NorreNor.ctrTextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.dgvExecutionMethod = New Global.NorreNor.ctrDataGridView(Me.components)
        Me.strExp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dblExpAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strExpPaidType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.blnIsPaid = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dtmExpDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dtmExpReceiveDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CtrEditDeleteAdd1 = New Global.NorreNor.CtrEditDeleteAdd()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboUserID = New Global.NorreNor.ctrComboBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.CtrDateTime1 = New Global.NorreNor.ctrDateTime()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tblOrginalAmount = New System.Windows.Forms.TableLayoutPanel()
        Me.txtOrginal = New Global.NorreNor.ctrTextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtExpRemain = New Global.NorreNor.ctrTextBox()
        Me.txtNotpaid = New Global.NorreNor.ctrTextBox()
        Me.txtPaid = New Global.NorreNor.ctrTextBox()
        Me.grpLocationInfo = New Guna.UI2.WinForms.Guna2GroupBox()
        Me.dtpExpPayDate = New Global.NorreNor.ctrDateTime()
        Me.CtrMyLabel7 = New Global.NorreNor.ctrMyLabel()
        Me.cboBasePaidType = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.pnl_IsPaid = New Guna.UI2.WinForms.Guna2Panel()
        Me.CtrMyLabel6 = New Global.NorreNor.ctrMyLabel()
        Me.chkIsPaid = New Bunifu.Framework.UI.BunifuCheckbox()
        Me.dtpDueDate = New Guna.UI.WinForms.GunaDateTimePicker()
        Me.CtrMyLabel5 = New Global.NorreNor.ctrMyLabel()
        Me.CtrSaveCancle1 = New Global.NorreNor.ctrSaveCancle()
        Me.CtrMyLabel1 = New Global.NorreNor.ctrMyLabel()
        Me.CtrMyLabel2 = New Global.NorreNor.ctrMyLabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.CtrMyLabel3 = New Global.NorreNor.ctrMyLabel()
        Me.txtExpFeeName = New Global.NorreNor.ctrTextBox()
        Me.txtExpFeeAmount = New Global.NorreNor.ctrTextBox()
        Me.txtExpNote = New Global.NorreNor.ctrTextBox()
        Me.CtrMyLabel8 = New Global.NorreNor.ctrMyLabel()
        Me.CtrMyLabel4 = New Global.NorreNor.ctrMyLabel()
        Me.GunaSwitch_Recurring = New Guna.UI.WinForms.GunaSwitch()
        Me.CtrMyLabel9 = New Global.NorreNor.ctrMyLabel()
        Me.grpLocation.SuspendLayout()
        Me.tblPager.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.tblOrginalAmount.SuspendLayout()
        Me.grpLocationInfo.SuspendLayout()
        Me.pnl_IsPaid.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpLocation
        '
        Me.grpLocation.BackColor = System.Drawing.Color.White
        Me.grpLocation.Controls.Add(Me.tblPager)
        Me.grpLocation.Controls.Add(Me.TableLayoutPanel4)
        Me.grpLocation.Controls.Add(Me.dgvExecutionMethod)
        Me.grpLocation.Controls.Add(Me.CtrEditDeleteAdd1)
        Me.grpLocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpLocation.Location = New System.Drawing.Point(0, 33)
        Me.grpLocation.Name = "grpLocation"
        Me.grpLocation.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.grpLocation.Size = New System.Drawing.Size(812, 325)
        Me.grpLocation.TabIndex = 2
        Me.grpLocation.TabStop = False
        '
        'tblPager
        '
        Me.tblPager.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tblPager.ColumnCount = 9
        Me.tblPager.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblPager.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.tblPager.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblPager.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblPager.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.tblPager.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.tblPager.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.tblPager.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblPager.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblPager.Controls.Add(Me.CtrRowCounter1, 0, 0)
        Me.tblPager.Controls.Add(Me.btnFirst, 8, 0)
        Me.tblPager.Controls.Add(Me.btnPre, 7, 0)
        Me.tblPager.Controls.Add(Me.lblPageNo, 5, 0)
        Me.tblPager.Controls.Add(Me.btnNext, 3, 0)
        Me.tblPager.Controls.Add(Me.btnLast, 2, 0)
        Me.tblPager.Location = New System.Drawing.Point(413, 294)
        Me.tblPager.Name = "tblPager"
        Me.tblPager.RowCount = 1
        Me.tblPager.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblPager.Size = New System.Drawing.Size(392, 24)
        Me.tblPager.TabIndex = 18
        '
        'CtrRowCounter1
        '
        Me.CtrRowCounter1.BackColor = System.Drawing.Color.White
        Me.CtrRowCounter1.CountableGrid = Nothing
        Me.CtrRowCounter1.Location = New System.Drawing.Point(265, 4)
        Me.CtrRowCounter1.Margin = New System.Windows.Forms.Padding(4)
        Me.CtrRowCounter1.Name = "CtrRowCounter1"
        Me.CtrRowCounter1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CtrRowCounter1.Size = New System.Drawing.Size(123, 16)
        Me.CtrRowCounter1.strRowNumber = 0
        Me.CtrRowCounter1.strTotalRowNumber = "0"
        Me.CtrRowCounter1.TabIndex = 4
        '
        'btnFirst
        '
        Me.btnFirst.BorderRadius = 5
        Me.btnFirst.CheckedState.Parent = Me.btnFirst
        Me.btnFirst.CustomImages.Parent = Me.btnFirst
        Me.btnFirst.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnFirst.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFirst.ForeColor = System.Drawing.Color.White
        Me.btnFirst.HoverState.FillColor = System.Drawing.Color.Khaki
        Me.btnFirst.HoverState.ForeColor = System.Drawing.Color.Black
        Me.btnFirst.HoverState.Parent = Me.btnFirst
        Me.btnFirst.Location = New System.Drawing.Point(3, 3)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.ShadowDecoration.Parent = Me.btnFirst
        Me.btnFirst.Size = New System.Drawing.Size(36, 18)
        Me.btnFirst.TabIndex = 19
        Me.btnFirst.Text = "<<"
        '
        'btnPre
        '
        Me.btnPre.BorderRadius = 5
        Me.btnPre.CheckedState.Parent = Me.btnPre
        Me.btnPre.CustomImages.Parent = Me.btnPre
        Me.btnPre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPre.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPre.ForeColor = System.Drawing.Color.White
        Me.btnPre.HoverState.FillColor = System.Drawing.Color.Khaki
        Me.btnPre.HoverState.ForeColor = System.Drawing.Color.Black
        Me.btnPre.HoverState.Parent = Me.btnPre
        Me.btnPre.Location = New System.Drawing.Point(45, 3)
        Me.btnPre.Name = "btnPre"
        Me.btnPre.ShadowDecoration.Parent = Me.btnPre
        Me.btnPre.Size = New System.Drawing.Size(31, 18)
        Me.btnPre.TabIndex = 18
        Me.btnPre.Text = "<"
        '
        'lblPageNo
        '
        Me.lblPageNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.lblPageNo.AutoSize = True
        Me.lblPageNo.Location = New System.Drawing.Point(115, 0)
        Me.lblPageNo.Name = "lblPageNo"
        Me.lblPageNo.Size = New System.Drawing.Size(13, 24)
        Me.lblPageNo.TabIndex = 13
        Me.lblPageNo.Text = "1"
        Me.lblPageNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnNext
        '
        Me.btnNext.BorderRadius = 5
        Me.btnNext.CheckedState.Parent = Me.btnNext
        Me.btnNext.CustomImages.Parent = Me.btnNext
        Me.btnNext.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnNext.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.ForeColor = System.Drawing.Color.White
        Me.btnNext.HoverState.FillColor = System.Drawing.Color.Khaki
        Me.btnNext.HoverState.ForeColor = System.Drawing.Color.Black
        Me.btnNext.HoverState.Parent = Me.btnNext
        Me.btnNext.Location = New System.Drawing.Point(167, 3)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.ShadowDecoration.Parent = Me.btnNext
        Me.btnNext.Size = New System.Drawing.Size(40, 18)
        Me.btnNext.TabIndex = 17
        Me.btnNext.Text = ">"
        '
        'btnLast
        '
        Me.btnLast.BorderRadius = 5
        Me.btnLast.CheckedState.Parent = Me.btnLast
        Me.btnLast.CustomImages.Parent = Me.btnLast
        Me.btnLast.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnLast.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLast.ForeColor = System.Drawing.Color.White
        Me.btnLast.HoverState.FillColor = System.Drawing.Color.Khaki
        Me.btnLast.HoverState.ForeColor = System.Drawing.Color.Black
        Me.btnLast.HoverState.Parent = Me.btnLast
        Me.btnLast.Location = New System.Drawing.Point(213, 3)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.ShadowDecoration.Parent = Me.btnLast
        Me.btnLast.Size = New System.Drawing.Size(40, 18)
        Me.btnLast.TabIndex = 18
        Me.btnLast.Text = ">>"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel4.ColumnCount = 5
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 37.2093!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 62.7907!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 61.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 118.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 129.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.cboMonthNo, 3, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.btnGetCase, 4, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label15, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.txtYear, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label14, 0, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(327, 11)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(473, 33)
        Me.TableLayoutPanel4.TabIndex = 1
        '
        'cboMonthNo
        '
        Me.cboMonthNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboMonthNo.BackColor = System.Drawing.Color.Azure
        Me.cboMonthNo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.cboMonthNo.BorderRadius = 1
        Me.cboMonthNo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboMonthNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonthNo.FillColor = System.Drawing.Color.SeaShell
        Me.cboMonthNo.FocusedColor = System.Drawing.Color.Empty
        Me.cboMonthNo.FocusedState.Parent = Me.cboMonthNo
        Me.cboMonthNo.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cboMonthNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.cboMonthNo.FormattingEnabled = True
        Me.cboMonthNo.HoverState.FillColor = System.Drawing.Color.PaleGreen
        Me.cboMonthNo.HoverState.Parent = Me.cboMonthNo
        Me.cboMonthNo.IntegralHeight = False
        Me.cboMonthNo.ItemHeight = 20
        Me.cboMonthNo.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.cboMonthNo.ItemsAppearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cboMonthNo.ItemsAppearance.Parent = Me.cboMonthNo
        Me.cboMonthNo.ItemsAppearance.SelectedBackColor = System.Drawing.Color.PaleGreen
        Me.cboMonthNo.Location = New System.Drawing.Point(133, 3)
        Me.cboMonthNo.MaxDropDownItems = 12
        Me.cboMonthNo.Name = "cboMonthNo"
        Me.cboMonthNo.ShadowDecoration.Parent = Me.cboMonthNo
        Me.cboMonthNo.Size = New System.Drawing.Size(112, 26)
        Me.cboMonthNo.TabIndex = 2
        Me.cboMonthNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnGetCase
        '
        Me.btnGetCase.Animated = True
        Me.btnGetCase.AnimationHoverSpeed = 0.07!
        Me.btnGetCase.AnimationSpeed = 0.03!
        Me.btnGetCase.BackColor = System.Drawing.Color.White
        Me.btnGetCase.BaseColor = System.Drawing.Color.White
        Me.btnGetCase.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.btnGetCase.BorderSize = 2
        Me.btnGetCase.CheckedBaseColor = System.Drawing.Color.Gray
        Me.btnGetCase.CheckedBorderColor = System.Drawing.Color.Black
        Me.btnGetCase.CheckedForeColor = System.Drawing.Color.White
        Me.btnGetCase.CheckedImage = CType(resources.GetObject("btnGetCase.CheckedImage"), System.Drawing.Image)
        Me.btnGetCase.CheckedLineColor = System.Drawing.Color.DimGray
        Me.btnGetCase.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnGetCase.FocusedColor = System.Drawing.Color.Empty
        Me.btnGetCase.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGetCase.ForeColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.btnGetCase.Image = CType(resources.GetObject("btnGetCase.Image"), System.Drawing.Image)
        Me.btnGetCase.ImageSize = New System.Drawing.Size(20, 20)
        Me.btnGetCase.LineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btnGetCase.Location = New System.Drawing.Point(27, 3)
        Me.btnGetCase.Name = "btnGetCase"
        Me.btnGetCase.OnHoverBaseColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnGetCase.OnHoverBorderColor = System.Drawing.Color.Black
        Me.btnGetCase.OnHoverForeColor = System.Drawing.Color.White
        Me.btnGetCase.OnHoverImage = Nothing
        Me.btnGetCase.OnHoverLineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btnGetCase.OnPressedColor = System.Drawing.Color.Black
        Me.btnGetCase.Size = New System.Drawing.Size(100, 27)
        Me.btnGetCase.TabIndex = 3
        Me.btnGetCase.Text = "إحضار"
        '
        'Label15
        '
        Me.Label15.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(251, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(55, 33)
        Me.Label15.TabIndex = 10
        Me.Label15.Text = "الشهر:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtYear
        '
        Me.txtYear.AcceptsReturn = False
        Me.txtYear.AcceptsTab = True
        Me.txtYear.AnimationSpeed = 200
        Me.txtYear.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtYear.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtYear.BackColor = System.Drawing.Color.White
        Me.txtYear.BackgroundImage = CType(resources.GetObject("txtYear.BackgroundImage"), System.Drawing.Image)
        Me.txtYear.blnApplyLanguageOnFocus = True
        Me.txtYear.blnInputParmeter = False
        Me.txtYear.blnSkipEnter = False
        Me.txtYear.blnUseArabicLanguage = True
        Me.txtYear.BorderColorActive = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.txtYear.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtYear.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtYear.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtYear.BorderRadius = 2
        Me.txtYear.BorderThickness = 1
        Me.txtYear.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtYear.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtYear.dblRangeEnd = Nothing
        Me.txtYear.dblRangeStart = Nothing
        Me.txtYear.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtYear.DefaultText = ""
        Me.txtYear.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtYear.enmValidationPattern = Global.NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Numeric
        Me.txtYear.FillColor = System.Drawing.Color.White
        Me.txtYear.ForeColor = System.Drawing.Color.Black
        Me.txtYear.HideSelection = True
        Me.txtYear.IconLeft = Nothing
        Me.txtYear.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtYear.IconPadding = 10
        Me.txtYear.IconRight = Nothing
        Me.txtYear.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtYear.Lines = New String(-1) {}
        Me.txtYear.Location = New System.Drawing.Point(311, 2)
        Me.txtYear.Margin = New System.Windows.Forms.Padding(2, 2, 2, 0)
        Me.txtYear.MaxLength = 32767
        Me.txtYear.MinimumSize = New System.Drawing.Size(2, 25)
        Me.txtYear.Modified = False
        Me.txtYear.Multiline = False
        Me.txtYear.Name = "txtYear"
        StateProperties25.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        StateProperties25.FillColor = System.Drawing.Color.Empty
        StateProperties25.ForeColor = System.Drawing.Color.Empty
        StateProperties25.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtYear.OnActiveState = StateProperties25
        StateProperties26.BorderColor = System.Drawing.Color.Empty
        StateProperties26.FillColor = System.Drawing.Color.White
        StateProperties26.ForeColor = System.Drawing.Color.Empty
        StateProperties26.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtYear.OnDisabledState = StateProperties26
        StateProperties27.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties27.FillColor = System.Drawing.Color.Empty
        StateProperties27.ForeColor = System.Drawing.Color.Empty
        StateProperties27.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtYear.OnHoverState = StateProperties27
        StateProperties28.BorderColor = System.Drawing.Color.Silver
        StateProperties28.FillColor = System.Drawing.Color.White
        StateProperties28.ForeColor = System.Drawing.Color.Black
        StateProperties28.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtYear.OnIdleState = StateProperties28
        Me.txtYear.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtYear.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtYear.PlaceholderText = "السنة"
        Me.txtYear.ReadOnly = False
        Me.txtYear.Required = True
        Me.txtYear.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtYear.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtYear.SelectedText = ""
        Me.txtYear.SelectionLength = 0
        Me.txtYear.SelectionStart = 0
        Me.txtYear.ShortcutsEnabled = True
        Me.txtYear.Size = New System.Drawing.Size(99, 31)
        Me.txtYear.Style = CType(0, Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style)
        Me.txtYear.TabIndex = 1
        Me.txtYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtYear.TextMarginBottom = 0
        Me.txtYear.TextMarginLeft = 5
        Me.txtYear.TextMarginTop = 0
        Me.txtYear.TextPlaceholder = "السنة"
        Me.txtYear.UseSystemPasswordChar = False
        Me.txtYear.WordWrap = True
        '
        'Label14
        '
        Me.Label14.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(415, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(55, 33)
        Me.Label14.TabIndex = 9
        Me.Label14.Text = "السنة:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dgvExecutionMethod
        '
        Me.dgvExecutionMethod.AllowCustomTheming = True
        Me.dgvExecutionMethod.AllowUserToAddRows = False
        Me.dgvExecutionMethod.AllowUserToDeleteRows = False
        Me.dgvExecutionMethod.AllowUserToResizeRows = False
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.Black
        Me.dgvExecutionMethod.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle13
        Me.dgvExecutionMethod.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvExecutionMethod.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvExecutionMethod.BackgroundColor = System.Drawing.Color.White
        Me.dgvExecutionMethod.blnGridHaveSelectedItem = False
        Me.dgvExecutionMethod.blnIsModle = False
        Me.dgvExecutionMethod.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvExecutionMethod.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SunkenHorizontal
        Me.dgvExecutionMethod.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.DodgerBlue
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Segoe UI Semibold", 11.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvExecutionMethod.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.dgvExecutionMethod.ColumnHeadersHeight = 40
        Me.dgvExecutionMethod.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvExecutionMethod.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.strExp, Me.dblExpAmount, Me.strExpPaidType, Me.blnIsPaid, Me.dtmExpDate, Me.dtmExpReceiveDate})
        Me.dgvExecutionMethod.CurrentTheme.AlternatingRowsStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.dgvExecutionMethod.CurrentTheme.AlternatingRowsStyle.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.dgvExecutionMethod.CurrentTheme.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Black
        Me.dgvExecutionMethod.CurrentTheme.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvExecutionMethod.CurrentTheme.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.dgvExecutionMethod.CurrentTheme.BackColor = System.Drawing.Color.White
        Me.dgvExecutionMethod.CurrentTheme.GridColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvExecutionMethod.CurrentTheme.HeaderStyle.BackColor = System.Drawing.Color.DodgerBlue
        Me.dgvExecutionMethod.CurrentTheme.HeaderStyle.Font = New System.Drawing.Font("Segoe UI Semibold", 11.75!, System.Drawing.FontStyle.Bold)
        Me.dgvExecutionMethod.CurrentTheme.HeaderStyle.ForeColor = System.Drawing.Color.White
        Me.dgvExecutionMethod.CurrentTheme.Name = Nothing
        Me.dgvExecutionMethod.CurrentTheme.RowsStyle.BackColor = System.Drawing.Color.White
        Me.dgvExecutionMethod.CurrentTheme.RowsStyle.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.dgvExecutionMethod.CurrentTheme.RowsStyle.ForeColor = System.Drawing.Color.Black
        Me.dgvExecutionMethod.CurrentTheme.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvExecutionMethod.CurrentTheme.RowsStyle.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvExecutionMethod.DefaultCellStyle = DataGridViewCellStyle15
        Me.dgvExecutionMethod.EnableHeadersVisualStyles = False
        Me.dgvExecutionMethod.GridColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvExecutionMethod.HeaderBackColor = System.Drawing.Color.DodgerBlue
        Me.dgvExecutionMethod.HeaderBgColor = System.Drawing.Color.Empty
        Me.dgvExecutionMethod.HeaderForeColor = System.Drawing.Color.White
        Me.dgvExecutionMethod.intCourtId = Nothing
        Me.dgvExecutionMethod.Location = New System.Drawing.Point(67, 54)
        Me.dgvExecutionMethod.MultiSelect = False
        Me.dgvExecutionMethod.Name = "dgvExecutionMethod"
        Me.dgvExecutionMethod.objParentForm = Nothing
        Me.dgvExecutionMethod.objScreenParam = Nothing
        Me.dgvExecutionMethod.objScreenTypeEnum = Common.Globals.ScreenTypeEnum.Normal
        Me.dgvExecutionMethod.ReadOnly = True
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.Color.IndianRed
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvExecutionMethod.RowHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.dgvExecutionMethod.RowHeadersVisible = False
        Me.dgvExecutionMethod.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvExecutionMethod.RowTemplate.Height = 29
        Me.dgvExecutionMethod.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvExecutionMethod.Size = New System.Drawing.Size(737, 223)
        Me.dgvExecutionMethod.strLogicalName = Nothing
        Me.dgvExecutionMethod.TabIndex = 5
        Me.dgvExecutionMethod.Theme = CType(1, Bunifu.UI.WinForms.BunifuDataGridView.PresetThemes)
        '
        'strExp
        '
        Me.strExp.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.strExp.DataPropertyName = "strExp"
        Me.strExp.HeaderText = "المصروف"
        Me.strExp.Name = "strExp"
        Me.strExp.ReadOnly = True
        Me.strExp.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'dblExpAmount
        '
        Me.dblExpAmount.DataPropertyName = "dblExpAmount"
        Me.dblExpAmount.HeaderText = "القيمة"
        Me.dblExpAmount.Name = "dblExpAmount"
        Me.dblExpAmount.ReadOnly = True
        Me.dblExpAmount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'strExpPaidType
        '
        Me.strExpPaidType.DataPropertyName = "strExpPaidType"
        Me.strExpPaidType.HeaderText = "نوعها"
        Me.strExpPaidType.Name = "strExpPaidType"
        Me.strExpPaidType.ReadOnly = True
        Me.strExpPaidType.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'blnIsPaid
        '
        Me.blnIsPaid.DataPropertyName = "blnIsPaid"
        Me.blnIsPaid.FalseValue = "0"
        Me.blnIsPaid.HeaderText = "مدفوعة"
        Me.blnIsPaid.Name = "blnIsPaid"
        Me.blnIsPaid.ReadOnly = True
        Me.blnIsPaid.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.blnIsPaid.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.blnIsPaid.TrueValue = "1"
        '
        'dtmExpDate
        '
        Me.dtmExpDate.DataPropertyName = "dtmExpDate"
        Me.dtmExpDate.HeaderText = "التاريخ"
        Me.dtmExpDate.Name = "dtmExpDate"
        Me.dtmExpDate.ReadOnly = True
        Me.dtmExpDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.dtmExpDate.Visible = False
        '
        'dtmExpReceiveDate
        '
        Me.dtmExpReceiveDate.DataPropertyName = "dtmExpReceiveDate"
        Me.dtmExpReceiveDate.HeaderText = "الاستحقاق"
        Me.dtmExpReceiveDate.Name = "dtmExpReceiveDate"
        Me.dtmExpReceiveDate.ReadOnly = True
        '
        'CtrEditDeleteAdd1
        '
        Me.CtrEditDeleteAdd1.BackColor = System.Drawing.SystemColors.Control
        Me.CtrEditDeleteAdd1.btnAddEnabled = True
        Me.CtrEditDeleteAdd1.btnAddVisible = True
        Me.CtrEditDeleteAdd1.btnDeleteEnabled = True
        Me.CtrEditDeleteAdd1.btnDeleteVisible = True
        Me.CtrEditDeleteAdd1.btnSearchEnabled = False
        Me.CtrEditDeleteAdd1.btnSearchVisible = False
        Me.CtrEditDeleteAdd1.btnSelectEnabled = False
        Me.CtrEditDeleteAdd1.btnSelectVisible = False
        Me.CtrEditDeleteAdd1.btnUpdateEnabled = True
        Me.CtrEditDeleteAdd1.btnUpdateVisible = True
        Me.CtrEditDeleteAdd1.enmStatusMsg = Global.NorreNor.CtrEditDeleteAdd.StatusEnum.None
        Me.CtrEditDeleteAdd1.Location = New System.Drawing.Point(4, 55)
        Me.CtrEditDeleteAdd1.MajorFourmEnmType = Common.Globals.MajorFourmEnm.frmOfficeExpenses
        Me.CtrEditDeleteAdd1.Margin = New System.Windows.Forms.Padding(4)
        Me.CtrEditDeleteAdd1.Name = "CtrEditDeleteAdd1"
        Me.CtrEditDeleteAdd1.Size = New System.Drawing.Size(62, 87)
        Me.CtrEditDeleteAdd1.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.Label7.Location = New System.Drawing.Point(144, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(51, 33)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "المتبقي"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label7.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.SeaGreen
        Me.Label6.Location = New System.Drawing.Point(507, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 33)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "المدفوع:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboUserID
        '
        Me.cboUserID.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboUserID.DataSource = Nothing
        Me.cboUserID.DisplayMember = Nothing
        Me.cboUserID.dtmNewspaperReportDateFrom = Nothing
        Me.cboUserID.dtmNewsPaperReportDateTo = Nothing
        Me.cboUserID.EnableSearch = False
        Me.cboUserID.Font = New System.Drawing.Font("Tahoma", 7.0!)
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
        Me.cboUserID.IntPartyCode = -1
        Me.cboUserID.IntPartyTypCode = -1
        Me.cboUserID.intPetitionTemplete = Nothing
        Me.cboUserID.intPropertyTypeCode = Nothing
        Me.cboUserID.intRegBook = 0
        Me.cboUserID.KeepYellowIfReadOnly = False
        Me.cboUserID.Location = New System.Drawing.Point(243, 74)
        Me.cboUserID.LookupType = Global.NorreNor.ctrComboBox.LookupEnum.Users
        Me.cboUserID.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboUserID.Name = "cboUserID"
        Me.cboUserID.Required = False
        Me.cboUserID.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboUserID.SelectedText = ""
        Me.cboUserID.SelectedValue = Nothing
        Me.cboUserID.Size = New System.Drawing.Size(252, 35)
        Me.cboUserID.TabIndex = 4
        Me.cboUserID.ValueMember = Nothing
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 6
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 17.67554!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 82.32446!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 42.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 58.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.CtrDateTime1, 3, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'CtrDateTime1
        '
        Me.CtrDateTime1.Checked = True
        Me.CtrDateTime1.CheckedState.Parent = Me.CtrDateTime1
        Me.CtrDateTime1.CustomFormat = "yyyy/MM/dd"
        Me.CtrDateTime1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.CtrDateTime1.HoverState.Parent = Me.CtrDateTime1
        Me.CtrDateTime1.KeepYellowIfReadOnly = False
        Me.CtrDateTime1.Location = New System.Drawing.Point(0, 5)
        Me.CtrDateTime1.Margin = New System.Windows.Forms.Padding(2, 5, 2, 2)
        Me.CtrDateTime1.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.CtrDateTime1.MinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.CtrDateTime1.Name = "CtrDateTime1"
        Me.CtrDateTime1.RelatedToScreenOperation = True
        Me.CtrDateTime1.Required = True
        Me.CtrDateTime1.ShadowDecoration.Parent = Me.CtrDateTime1
        Me.CtrDateTime1.Size = New System.Drawing.Size(106, 20)
        Me.CtrDateTime1.TabIndex = 22
        Me.CtrDateTime1.value = New Date(2011, 11, 15, 0, 0, 0, 0)
        Me.CtrDateTime1.value = New Date(2011, 11, 15, 0, 0, 0, 0)
        '
        'Label8
        '
        Me.Label8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.Location = New System.Drawing.Point(207, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(36, 502)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "التاريخ:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tblOrginalAmount
        '
        Me.tblOrginalAmount.BackColor = System.Drawing.Color.White
        Me.tblOrginalAmount.ColumnCount = 8
        Me.tblOrginalAmount.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 41.11111!))
        Me.tblOrginalAmount.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 58.88889!))
        Me.tblOrginalAmount.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 59.0!))
        Me.tblOrginalAmount.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 117.0!))
        Me.tblOrginalAmount.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 77.0!))
        Me.tblOrginalAmount.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 112.0!))
        Me.tblOrginalAmount.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 57.0!))
        Me.tblOrginalAmount.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.tblOrginalAmount.Controls.Add(Me.txtOrginal, 0, 0)
        Me.tblOrginalAmount.Controls.Add(Me.Label10, 0, 0)
        Me.tblOrginalAmount.Controls.Add(Me.Label6, 2, 0)
        Me.tblOrginalAmount.Controls.Add(Me.Label7, 6, 0)
        Me.tblOrginalAmount.Controls.Add(Me.Label11, 4, 0)
        Me.tblOrginalAmount.Controls.Add(Me.txtExpRemain, 7, 0)
        Me.tblOrginalAmount.Controls.Add(Me.txtNotpaid, 5, 0)
        Me.tblOrginalAmount.Controls.Add(Me.txtPaid, 3, 0)
        Me.tblOrginalAmount.Dock = System.Windows.Forms.DockStyle.Top
        Me.tblOrginalAmount.Location = New System.Drawing.Point(0, 0)
        Me.tblOrginalAmount.Name = "tblOrginalAmount"
        Me.tblOrginalAmount.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tblOrginalAmount.RowCount = 1
        Me.tblOrginalAmount.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 58.33333!))
        Me.tblOrginalAmount.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.tblOrginalAmount.Size = New System.Drawing.Size(812, 33)
        Me.tblOrginalAmount.TabIndex = 2
        '
        'txtOrginal
        '
        Me.txtOrginal.AcceptsReturn = False
        Me.txtOrginal.AcceptsTab = True
        Me.txtOrginal.AnimationSpeed = 200
        Me.txtOrginal.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtOrginal.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtOrginal.BackColor = System.Drawing.SystemColors.Control
        Me.txtOrginal.BackgroundImage = CType(resources.GetObject("txtOrginal.BackgroundImage"), System.Drawing.Image)
        Me.txtOrginal.blnApplyLanguageOnFocus = True
        Me.txtOrginal.blnInputParmeter = False
        Me.txtOrginal.blnSkipEnter = False
        Me.txtOrginal.blnUseArabicLanguage = True
        Me.txtOrginal.BorderColorActive = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.txtOrginal.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtOrginal.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtOrginal.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtOrginal.BorderRadius = 2
        Me.txtOrginal.BorderThickness = 1
        Me.txtOrginal.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtOrginal.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOrginal.dblRangeEnd = Nothing
        Me.txtOrginal.dblRangeStart = Nothing
        Me.txtOrginal.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtOrginal.DefaultText = "0"
        Me.txtOrginal.enmValidationPattern = Global.NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtOrginal.FillColor = System.Drawing.Color.White
        Me.txtOrginal.ForeColor = System.Drawing.Color.Black
        Me.txtOrginal.HideSelection = True
        Me.txtOrginal.IconLeft = Nothing
        Me.txtOrginal.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOrginal.IconPadding = 10
        Me.txtOrginal.IconRight = Nothing
        Me.txtOrginal.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOrginal.Lines = New String() {"0"}
        Me.txtOrginal.Location = New System.Drawing.Point(605, 2)
        Me.txtOrginal.Margin = New System.Windows.Forms.Padding(2, 2, 2, 0)
        Me.txtOrginal.MaxLength = 32767
        Me.txtOrginal.MinimumSize = New System.Drawing.Size(2, 25)
        Me.txtOrginal.Modified = False
        Me.txtOrginal.Multiline = False
        Me.txtOrginal.Name = "txtOrginal"
        StateProperties29.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        StateProperties29.FillColor = System.Drawing.Color.Empty
        StateProperties29.ForeColor = System.Drawing.Color.Empty
        StateProperties29.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtOrginal.OnActiveState = StateProperties29
        StateProperties30.BorderColor = System.Drawing.Color.Empty
        StateProperties30.FillColor = System.Drawing.Color.White
        StateProperties30.ForeColor = System.Drawing.Color.Empty
        StateProperties30.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtOrginal.OnDisabledState = StateProperties30
        StateProperties31.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties31.FillColor = System.Drawing.Color.Empty
        StateProperties31.ForeColor = System.Drawing.Color.Empty
        StateProperties31.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtOrginal.OnHoverState = StateProperties31
        StateProperties32.BorderColor = System.Drawing.Color.Silver
        StateProperties32.FillColor = System.Drawing.Color.White
        StateProperties32.ForeColor = System.Drawing.Color.Black
        StateProperties32.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtOrginal.OnIdleState = StateProperties32
        Me.txtOrginal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtOrginal.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtOrginal.PlaceholderText = "0"
        Me.txtOrginal.ReadOnly = False
        Me.txtOrginal.Required = False
        Me.txtOrginal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtOrginal.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtOrginal.SelectedText = ""
        Me.txtOrginal.SelectionLength = 0
        Me.txtOrginal.SelectionStart = 0
        Me.txtOrginal.ShortcutsEnabled = True
        Me.txtOrginal.Size = New System.Drawing.Size(103, 29)
        Me.txtOrginal.Style = CType(0, Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style)
        Me.txtOrginal.TabIndex = 13
        Me.txtOrginal.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtOrginal.TextMarginBottom = 0
        Me.txtOrginal.TextMarginLeft = 5
        Me.txtOrginal.TextMarginTop = 0
        Me.txtOrginal.TextPlaceholder = "0"
        Me.txtOrginal.UseSystemPasswordChar = False
        Me.txtOrginal.WordWrap = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(713, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 33)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "المصروفات:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label11.Location = New System.Drawing.Point(313, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(71, 33)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "الغير مدفوع:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtExpRemain
        '
        Me.txtExpRemain.AcceptsReturn = False
        Me.txtExpRemain.AcceptsTab = True
        Me.txtExpRemain.AnimationSpeed = 200
        Me.txtExpRemain.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtExpRemain.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtExpRemain.BackColor = System.Drawing.SystemColors.Control
        Me.txtExpRemain.BackgroundImage = CType(resources.GetObject("txtExpRemain.BackgroundImage"), System.Drawing.Image)
        Me.txtExpRemain.blnApplyLanguageOnFocus = True
        Me.txtExpRemain.blnInputParmeter = False
        Me.txtExpRemain.blnSkipEnter = False
        Me.txtExpRemain.blnUseArabicLanguage = True
        Me.txtExpRemain.BorderColorActive = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.txtExpRemain.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtExpRemain.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtExpRemain.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtExpRemain.BorderRadius = 2
        Me.txtExpRemain.BorderThickness = 1
        Me.txtExpRemain.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtExpRemain.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtExpRemain.dblRangeEnd = Nothing
        Me.txtExpRemain.dblRangeStart = Nothing
        Me.txtExpRemain.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtExpRemain.DefaultText = "0"
        Me.txtExpRemain.enmValidationPattern = Global.NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtExpRemain.FillColor = System.Drawing.Color.White
        Me.txtExpRemain.ForeColor = System.Drawing.Color.Black
        Me.txtExpRemain.HideSelection = True
        Me.txtExpRemain.IconLeft = Nothing
        Me.txtExpRemain.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtExpRemain.IconPadding = 10
        Me.txtExpRemain.IconRight = Nothing
        Me.txtExpRemain.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtExpRemain.Lines = New String() {"0"}
        Me.txtExpRemain.Location = New System.Drawing.Point(35, 2)
        Me.txtExpRemain.Margin = New System.Windows.Forms.Padding(2, 2, 2, 0)
        Me.txtExpRemain.MaxLength = 32767
        Me.txtExpRemain.MinimumSize = New System.Drawing.Size(2, 25)
        Me.txtExpRemain.Modified = False
        Me.txtExpRemain.Multiline = False
        Me.txtExpRemain.Name = "txtExpRemain"
        StateProperties33.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        StateProperties33.FillColor = System.Drawing.Color.Empty
        StateProperties33.ForeColor = System.Drawing.Color.Empty
        StateProperties33.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtExpRemain.OnActiveState = StateProperties33
        StateProperties34.BorderColor = System.Drawing.Color.Empty
        StateProperties34.FillColor = System.Drawing.Color.White
        StateProperties34.ForeColor = System.Drawing.Color.Empty
        StateProperties34.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtExpRemain.OnDisabledState = StateProperties34
        StateProperties35.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties35.FillColor = System.Drawing.Color.Empty
        StateProperties35.ForeColor = System.Drawing.Color.Empty
        StateProperties35.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtExpRemain.OnHoverState = StateProperties35
        StateProperties36.BorderColor = System.Drawing.Color.Silver
        StateProperties36.FillColor = System.Drawing.Color.White
        StateProperties36.ForeColor = System.Drawing.Color.Black
        StateProperties36.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtExpRemain.OnIdleState = StateProperties36
        Me.txtExpRemain.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtExpRemain.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtExpRemain.PlaceholderText = "0"
        Me.txtExpRemain.ReadOnly = False
        Me.txtExpRemain.Required = False
        Me.txtExpRemain.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtExpRemain.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtExpRemain.SelectedText = ""
        Me.txtExpRemain.SelectionLength = 0
        Me.txtExpRemain.SelectionStart = 0
        Me.txtExpRemain.ShortcutsEnabled = True
        Me.txtExpRemain.Size = New System.Drawing.Size(104, 29)
        Me.txtExpRemain.Style = CType(0, Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style)
        Me.txtExpRemain.TabIndex = 14
        Me.txtExpRemain.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtExpRemain.TextMarginBottom = 0
        Me.txtExpRemain.TextMarginLeft = 5
        Me.txtExpRemain.TextMarginTop = 0
        Me.txtExpRemain.TextPlaceholder = "0"
        Me.txtExpRemain.UseSystemPasswordChar = False
        Me.txtExpRemain.WordWrap = True
        '
        'txtNotpaid
        '
        Me.txtNotpaid.AcceptsReturn = False
        Me.txtNotpaid.AcceptsTab = True
        Me.txtNotpaid.AnimationSpeed = 200
        Me.txtNotpaid.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtNotpaid.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtNotpaid.BackColor = System.Drawing.SystemColors.Control
        Me.txtNotpaid.BackgroundImage = CType(resources.GetObject("txtNotpaid.BackgroundImage"), System.Drawing.Image)
        Me.txtNotpaid.blnApplyLanguageOnFocus = True
        Me.txtNotpaid.blnInputParmeter = False
        Me.txtNotpaid.blnSkipEnter = False
        Me.txtNotpaid.blnUseArabicLanguage = True
        Me.txtNotpaid.BorderColorActive = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.txtNotpaid.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtNotpaid.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNotpaid.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtNotpaid.BorderRadius = 2
        Me.txtNotpaid.BorderThickness = 1
        Me.txtNotpaid.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtNotpaid.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNotpaid.dblRangeEnd = Nothing
        Me.txtNotpaid.dblRangeStart = Nothing
        Me.txtNotpaid.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtNotpaid.DefaultText = "0"
        Me.txtNotpaid.enmValidationPattern = Global.NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtNotpaid.FillColor = System.Drawing.Color.White
        Me.txtNotpaid.ForeColor = System.Drawing.Color.Black
        Me.txtNotpaid.HideSelection = True
        Me.txtNotpaid.IconLeft = Nothing
        Me.txtNotpaid.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNotpaid.IconPadding = 10
        Me.txtNotpaid.IconRight = Nothing
        Me.txtNotpaid.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNotpaid.Lines = New String() {"0"}
        Me.txtNotpaid.Location = New System.Drawing.Point(204, 2)
        Me.txtNotpaid.Margin = New System.Windows.Forms.Padding(2, 2, 2, 0)
        Me.txtNotpaid.MaxLength = 32767
        Me.txtNotpaid.MinimumSize = New System.Drawing.Size(2, 25)
        Me.txtNotpaid.Modified = False
        Me.txtNotpaid.Multiline = False
        Me.txtNotpaid.Name = "txtNotpaid"
        StateProperties37.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        StateProperties37.FillColor = System.Drawing.Color.Empty
        StateProperties37.ForeColor = System.Drawing.Color.Empty
        StateProperties37.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtNotpaid.OnActiveState = StateProperties37
        StateProperties38.BorderColor = System.Drawing.Color.Empty
        StateProperties38.FillColor = System.Drawing.Color.White
        StateProperties38.ForeColor = System.Drawing.Color.Empty
        StateProperties38.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtNotpaid.OnDisabledState = StateProperties38
        StateProperties39.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties39.FillColor = System.Drawing.Color.Empty
        StateProperties39.ForeColor = System.Drawing.Color.Empty
        StateProperties39.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtNotpaid.OnHoverState = StateProperties39
        StateProperties40.BorderColor = System.Drawing.Color.Silver
        StateProperties40.FillColor = System.Drawing.Color.White
        StateProperties40.ForeColor = System.Drawing.Color.Black
        StateProperties40.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtNotpaid.OnIdleState = StateProperties40
        Me.txtNotpaid.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtNotpaid.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtNotpaid.PlaceholderText = "0"
        Me.txtNotpaid.ReadOnly = False
        Me.txtNotpaid.Required = False
        Me.txtNotpaid.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtNotpaid.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtNotpaid.SelectedText = ""
        Me.txtNotpaid.SelectionLength = 0
        Me.txtNotpaid.SelectionStart = 0
        Me.txtNotpaid.ShortcutsEnabled = True
        Me.txtNotpaid.Size = New System.Drawing.Size(104, 29)
        Me.txtNotpaid.Style = CType(0, Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style)
        Me.txtNotpaid.TabIndex = 15
        Me.txtNotpaid.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtNotpaid.TextMarginBottom = 0
        Me.txtNotpaid.TextMarginLeft = 5
        Me.txtNotpaid.TextMarginTop = 0
        Me.txtNotpaid.TextPlaceholder = "0"
        Me.txtNotpaid.UseSystemPasswordChar = False
        Me.txtNotpaid.WordWrap = True
        '
        'txtPaid
        '
        Me.txtPaid.AcceptsReturn = False
        Me.txtPaid.AcceptsTab = True
        Me.txtPaid.AnimationSpeed = 200
        Me.txtPaid.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtPaid.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtPaid.BackColor = System.Drawing.SystemColors.Control
        Me.txtPaid.BackgroundImage = CType(resources.GetObject("txtPaid.BackgroundImage"), System.Drawing.Image)
        Me.txtPaid.blnApplyLanguageOnFocus = True
        Me.txtPaid.blnInputParmeter = False
        Me.txtPaid.blnSkipEnter = False
        Me.txtPaid.blnUseArabicLanguage = True
        Me.txtPaid.BorderColorActive = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.txtPaid.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtPaid.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPaid.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtPaid.BorderRadius = 2
        Me.txtPaid.BorderThickness = 1
        Me.txtPaid.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtPaid.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPaid.dblRangeEnd = Nothing
        Me.txtPaid.dblRangeStart = Nothing
        Me.txtPaid.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtPaid.DefaultText = "0"
        Me.txtPaid.enmValidationPattern = Global.NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtPaid.FillColor = System.Drawing.Color.White
        Me.txtPaid.ForeColor = System.Drawing.Color.Black
        Me.txtPaid.HideSelection = True
        Me.txtPaid.IconLeft = Nothing
        Me.txtPaid.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPaid.IconPadding = 10
        Me.txtPaid.IconRight = Nothing
        Me.txtPaid.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPaid.Lines = New String() {"0"}
        Me.txtPaid.Location = New System.Drawing.Point(398, 2)
        Me.txtPaid.Margin = New System.Windows.Forms.Padding(2, 2, 2, 0)
        Me.txtPaid.MaxLength = 32767
        Me.txtPaid.MinimumSize = New System.Drawing.Size(2, 25)
        Me.txtPaid.Modified = False
        Me.txtPaid.Multiline = False
        Me.txtPaid.Name = "txtPaid"
        StateProperties41.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        StateProperties41.FillColor = System.Drawing.Color.Empty
        StateProperties41.ForeColor = System.Drawing.Color.Empty
        StateProperties41.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtPaid.OnActiveState = StateProperties41
        StateProperties42.BorderColor = System.Drawing.Color.Empty
        StateProperties42.FillColor = System.Drawing.Color.White
        StateProperties42.ForeColor = System.Drawing.Color.Empty
        StateProperties42.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtPaid.OnDisabledState = StateProperties42
        StateProperties43.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties43.FillColor = System.Drawing.Color.Empty
        StateProperties43.ForeColor = System.Drawing.Color.Empty
        StateProperties43.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtPaid.OnHoverState = StateProperties43
        StateProperties44.BorderColor = System.Drawing.Color.Silver
        StateProperties44.FillColor = System.Drawing.Color.White
        StateProperties44.ForeColor = System.Drawing.Color.Black
        StateProperties44.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtPaid.OnIdleState = StateProperties44
        Me.txtPaid.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtPaid.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtPaid.PlaceholderText = "0"
        Me.txtPaid.ReadOnly = False
        Me.txtPaid.Required = False
        Me.txtPaid.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtPaid.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtPaid.SelectedText = ""
        Me.txtPaid.SelectionLength = 0
        Me.txtPaid.SelectionStart = 0
        Me.txtPaid.ShortcutsEnabled = True
        Me.txtPaid.Size = New System.Drawing.Size(104, 29)
        Me.txtPaid.Style = CType(0, Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style)
        Me.txtPaid.TabIndex = 16
        Me.txtPaid.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtPaid.TextMarginBottom = 0
        Me.txtPaid.TextMarginLeft = 5
        Me.txtPaid.TextMarginTop = 0
        Me.txtPaid.TextPlaceholder = "0"
        Me.txtPaid.UseSystemPasswordChar = False
        Me.txtPaid.WordWrap = True
        '
        'grpLocationInfo
        '
        Me.grpLocationInfo.BackColor = System.Drawing.Color.White
        Me.grpLocationInfo.BorderColor = System.Drawing.Color.DodgerBlue
        Me.grpLocationInfo.BorderRadius = 1
        Me.grpLocationInfo.Controls.Add(Me.GunaSwitch_Recurring)
        Me.grpLocationInfo.Controls.Add(Me.dtpExpPayDate)
        Me.grpLocationInfo.Controls.Add(Me.CtrMyLabel9)
        Me.grpLocationInfo.Controls.Add(Me.CtrMyLabel7)
        Me.grpLocationInfo.Controls.Add(Me.cboBasePaidType)
        Me.grpLocationInfo.Controls.Add(Me.pnl_IsPaid)
        Me.grpLocationInfo.Controls.Add(Me.cboUserID)
        Me.grpLocationInfo.Controls.Add(Me.dtpDueDate)
        Me.grpLocationInfo.Controls.Add(Me.CtrMyLabel5)
        Me.grpLocationInfo.Controls.Add(Me.CtrSaveCancle1)
        Me.grpLocationInfo.Controls.Add(Me.CtrMyLabel1)
        Me.grpLocationInfo.Controls.Add(Me.CtrMyLabel2)
        Me.grpLocationInfo.Controls.Add(Me.Panel2)
        Me.grpLocationInfo.Controls.Add(Me.txtExpFeeAmount)
        Me.grpLocationInfo.Controls.Add(Me.txtExpNote)
        Me.grpLocationInfo.Controls.Add(Me.CtrMyLabel8)
        Me.grpLocationInfo.Controls.Add(Me.CtrMyLabel4)
        Me.grpLocationInfo.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.grpLocationInfo.CustomBorderThickness = New System.Windows.Forms.Padding(0, 32, 0, 0)
        Me.grpLocationInfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grpLocationInfo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpLocationInfo.ForeColor = System.Drawing.Color.White
        Me.grpLocationInfo.Location = New System.Drawing.Point(0, 358)
        Me.grpLocationInfo.Name = "grpLocationInfo"
        Me.grpLocationInfo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.grpLocationInfo.ShadowDecoration.Parent = Me.grpLocationInfo
        Me.grpLocationInfo.Size = New System.Drawing.Size(812, 243)
        Me.grpLocationInfo.TabIndex = 10
        Me.grpLocationInfo.Text = "معلومات المصاريف"
        Me.grpLocationInfo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dtpExpPayDate
        '
        Me.dtpExpPayDate.BorderThickness = 1
        Me.dtpExpPayDate.CheckedState.Parent = Me.dtpExpPayDate
        Me.dtpExpPayDate.CustomFormat = "'----'"
        Me.dtpExpPayDate.FillColor = System.Drawing.Color.White
        Me.dtpExpPayDate.ForeColor = System.Drawing.Color.Black
        Me.dtpExpPayDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpExpPayDate.HoverState.Parent = Me.dtpExpPayDate
        Me.dtpExpPayDate.KeepYellowIfReadOnly = False
        Me.dtpExpPayDate.Location = New System.Drawing.Point(8, 78)
        Me.dtpExpPayDate.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.dtpExpPayDate.MinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.dtpExpPayDate.Name = "dtpExpPayDate"
        Me.dtpExpPayDate.RelatedToScreenOperation = True
        Me.dtpExpPayDate.Required = False
        Me.dtpExpPayDate.ShadowDecoration.Parent = Me.dtpExpPayDate
        Me.dtpExpPayDate.ShowCheckBox = True
        Me.dtpExpPayDate.Size = New System.Drawing.Size(125, 25)
        Me.dtpExpPayDate.TabIndex = 6
        Me.dtpExpPayDate.value = New Date(2021, 2, 1, 12, 23, 21, 503)
        Me.dtpExpPayDate.value = New Date(2021, 2, 1, 12, 23, 21, 503)
        '
        'CtrMyLabel7
        '
        Me.CtrMyLabel7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CtrMyLabel7.BackColor = System.Drawing.Color.White
        Me.CtrMyLabel7.Location = New System.Drawing.Point(495, 74)
        Me.CtrMyLabel7.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel7.Name = "CtrMyLabel7"
        Me.CtrMyLabel7.Size = New System.Drawing.Size(103, 28)
        Me.CtrMyLabel7.strSetLabelName = Nothing
        Me.CtrMyLabel7.strSetLabelText = "مدفوعة بواسطة:"
        Me.CtrMyLabel7.TabIndex = 72
        '
        'cboBasePaidType
        '
        Me.cboBasePaidType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboBasePaidType.BackColor = System.Drawing.Color.White
        Me.cboBasePaidType.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.cboBasePaidType.BorderRadius = 3
        Me.cboBasePaidType.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboBasePaidType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBasePaidType.FillColor = System.Drawing.Color.SeaShell
        Me.cboBasePaidType.FocusedColor = System.Drawing.Color.Empty
        Me.cboBasePaidType.FocusedState.Parent = Me.cboBasePaidType
        Me.cboBasePaidType.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cboBasePaidType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.cboBasePaidType.FormattingEnabled = True
        Me.cboBasePaidType.HoverState.FillColor = System.Drawing.Color.PaleGreen
        Me.cboBasePaidType.HoverState.Parent = Me.cboBasePaidType
        Me.cboBasePaidType.IntegralHeight = False
        Me.cboBasePaidType.ItemHeight = 20
        Me.cboBasePaidType.ItemsAppearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cboBasePaidType.ItemsAppearance.Parent = Me.cboBasePaidType
        Me.cboBasePaidType.ItemsAppearance.SelectedBackColor = System.Drawing.Color.PaleGreen
        Me.cboBasePaidType.Location = New System.Drawing.Point(10, 42)
        Me.cboBasePaidType.MaxDropDownItems = 12
        Me.cboBasePaidType.Name = "cboBasePaidType"
        Me.cboBasePaidType.ShadowDecoration.Parent = Me.cboBasePaidType
        Me.cboBasePaidType.Size = New System.Drawing.Size(123, 26)
        Me.cboBasePaidType.TabIndex = 2
        Me.cboBasePaidType.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'pnl_IsPaid
        '
        Me.pnl_IsPaid.BackColor = System.Drawing.Color.White
        Me.pnl_IsPaid.BorderColor = System.Drawing.Color.OrangeRed
        Me.pnl_IsPaid.BorderThickness = 2
        Me.pnl_IsPaid.Controls.Add(Me.CtrMyLabel6)
        Me.pnl_IsPaid.Controls.Add(Me.chkIsPaid)
        Me.pnl_IsPaid.Location = New System.Drawing.Point(17, 134)
        Me.pnl_IsPaid.Name = "pnl_IsPaid"
        Me.pnl_IsPaid.ShadowDecoration.Parent = Me.pnl_IsPaid
        Me.pnl_IsPaid.Size = New System.Drawing.Size(112, 59)
        Me.pnl_IsPaid.TabIndex = 19
        '
        'CtrMyLabel6
        '
        Me.CtrMyLabel6.BackColor = System.Drawing.Color.White
        Me.CtrMyLabel6.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtrMyLabel6.Location = New System.Drawing.Point(30, 19)
        Me.CtrMyLabel6.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel6.Name = "CtrMyLabel6"
        Me.CtrMyLabel6.Size = New System.Drawing.Size(73, 22)
        Me.CtrMyLabel6.strSetLabelName = Nothing
        Me.CtrMyLabel6.strSetLabelText = "غير مدفوعة"
        Me.CtrMyLabel6.TabIndex = 66
        '
        'chkIsPaid
        '
        Me.chkIsPaid.BackColor = System.Drawing.Color.IndianRed
        Me.chkIsPaid.ChechedOffColor = System.Drawing.Color.IndianRed
        Me.chkIsPaid.Checked = False
        Me.chkIsPaid.CheckedOnColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(117, Byte), Integer))
        Me.chkIsPaid.ForeColor = System.Drawing.Color.White
        Me.chkIsPaid.Location = New System.Drawing.Point(8, 21)
        Me.chkIsPaid.Name = "chkIsPaid"
        Me.chkIsPaid.Size = New System.Drawing.Size(20, 20)
        Me.chkIsPaid.TabIndex = 7
        '
        'dtpDueDate
        '
        Me.dtpDueDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpDueDate.BaseColor = System.Drawing.Color.White
        Me.dtpDueDate.BorderColor = System.Drawing.Color.DodgerBlue
        Me.dtpDueDate.BorderSize = 1
        Me.dtpDueDate.CustomFormat = "yyyy/MM/dd"
        Me.dtpDueDate.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.dtpDueDate.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtpDueDate.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDueDate.ForeColor = System.Drawing.Color.Black
        Me.dtpDueDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDueDate.Location = New System.Drawing.Point(580, 110)
        Me.dtpDueDate.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.dtpDueDate.MinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.dtpDueDate.Name = "dtpDueDate"
        Me.dtpDueDate.OnHoverBaseColor = System.Drawing.Color.White
        Me.dtpDueDate.OnHoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtpDueDate.OnHoverForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtpDueDate.OnPressedColor = System.Drawing.Color.Black
        Me.dtpDueDate.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.dtpDueDate.Size = New System.Drawing.Size(126, 27)
        Me.dtpDueDate.TabIndex = 5
        Me.dtpDueDate.Text = "2020/11/03"
        Me.dtpDueDate.Value = New Date(2020, 11, 3, 11, 32, 35, 35)
        '
        'CtrMyLabel5
        '
        Me.CtrMyLabel5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CtrMyLabel5.BackColor = System.Drawing.Color.White
        Me.CtrMyLabel5.Location = New System.Drawing.Point(137, 46)
        Me.CtrMyLabel5.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel5.Name = "CtrMyLabel5"
        Me.CtrMyLabel5.Size = New System.Drawing.Size(71, 20)
        Me.CtrMyLabel5.strSetLabelName = Nothing
        Me.CtrMyLabel5.strSetLabelText = "كيفية الدفع:"
        Me.CtrMyLabel5.TabIndex = 36
        '
        'CtrSaveCancle1
        '
        Me.CtrSaveCancle1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CtrSaveCancle1.btnSaveEnable = True
        Me.CtrSaveCancle1.btnSaveVisible = True
        Me.CtrSaveCancle1.Location = New System.Drawing.Point(373, 200)
        Me.CtrSaveCancle1.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.CtrSaveCancle1.Name = "CtrSaveCancle1"
        Me.CtrSaveCancle1.Size = New System.Drawing.Size(152, 37)
        Me.CtrSaveCancle1.TabIndex = 9
        '
        'CtrMyLabel1
        '
        Me.CtrMyLabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CtrMyLabel1.BackColor = System.Drawing.Color.White
        Me.CtrMyLabel1.Location = New System.Drawing.Point(705, 78)
        Me.CtrMyLabel1.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel1.Name = "CtrMyLabel1"
        Me.CtrMyLabel1.Size = New System.Drawing.Size(47, 26)
        Me.CtrMyLabel1.strSetLabelName = Nothing
        Me.CtrMyLabel1.strSetLabelText = "القيمة:"
        Me.CtrMyLabel1.TabIndex = 34
        '
        'CtrMyLabel2
        '
        Me.CtrMyLabel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CtrMyLabel2.BackColor = System.Drawing.Color.White
        Me.CtrMyLabel2.Location = New System.Drawing.Point(710, 134)
        Me.CtrMyLabel2.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel2.Name = "CtrMyLabel2"
        Me.CtrMyLabel2.Size = New System.Drawing.Size(63, 26)
        Me.CtrMyLabel2.strSetLabelName = Nothing
        Me.CtrMyLabel2.strSetLabelText = "ملاحظات:"
        Me.CtrMyLabel2.TabIndex = 33
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel2.Location = New System.Drawing.Point(243, 42)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(521, 32)
        Me.Panel2.TabIndex = 2
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.70825!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 88.29175!))
        Me.TableLayoutPanel1.Controls.Add(Me.CtrMyLabel3, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtExpFeeName, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 58.33333!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(521, 32)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'CtrMyLabel3
        '
        Me.CtrMyLabel3.BackColor = System.Drawing.Color.White
        Me.CtrMyLabel3.Location = New System.Drawing.Point(462, 1)
        Me.CtrMyLabel3.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel3.Name = "CtrMyLabel3"
        Me.CtrMyLabel3.Size = New System.Drawing.Size(58, 24)
        Me.CtrMyLabel3.strSetLabelName = Nothing
        Me.CtrMyLabel3.strSetLabelText = "الإسم:"
        Me.CtrMyLabel3.TabIndex = 35
        '
        'txtExpFeeName
        '
        Me.txtExpFeeName.AcceptsReturn = False
        Me.txtExpFeeName.AcceptsTab = True
        Me.txtExpFeeName.AnimationSpeed = 200
        Me.txtExpFeeName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtExpFeeName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtExpFeeName.BackColor = System.Drawing.SystemColors.Control
        Me.txtExpFeeName.BackgroundImage = CType(resources.GetObject("txtExpFeeName.BackgroundImage"), System.Drawing.Image)
        Me.txtExpFeeName.blnApplyLanguageOnFocus = True
        Me.txtExpFeeName.blnInputParmeter = False
        Me.txtExpFeeName.blnSkipEnter = False
        Me.txtExpFeeName.blnUseArabicLanguage = True
        Me.txtExpFeeName.BorderColorActive = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.txtExpFeeName.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtExpFeeName.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtExpFeeName.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtExpFeeName.BorderRadius = 2
        Me.txtExpFeeName.BorderThickness = 1
        Me.txtExpFeeName.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtExpFeeName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtExpFeeName.dblRangeEnd = Nothing
        Me.txtExpFeeName.dblRangeStart = Nothing
        Me.txtExpFeeName.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtExpFeeName.DefaultText = ""
        Me.txtExpFeeName.enmValidationPattern = Global.NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtExpFeeName.FillColor = System.Drawing.Color.White
        Me.txtExpFeeName.ForeColor = System.Drawing.Color.Black
        Me.txtExpFeeName.HideSelection = True
        Me.txtExpFeeName.IconLeft = Nothing
        Me.txtExpFeeName.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtExpFeeName.IconPadding = 10
        Me.txtExpFeeName.IconRight = Nothing
        Me.txtExpFeeName.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtExpFeeName.Lines = New String(-1) {}
        Me.txtExpFeeName.Location = New System.Drawing.Point(2, 2)
        Me.txtExpFeeName.Margin = New System.Windows.Forms.Padding(2, 2, 2, 0)
        Me.txtExpFeeName.MaxLength = 32767
        Me.txtExpFeeName.MinimumSize = New System.Drawing.Size(2, 25)
        Me.txtExpFeeName.Modified = False
        Me.txtExpFeeName.Multiline = False
        Me.txtExpFeeName.Name = "txtExpFeeName"
        StateProperties45.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        StateProperties45.FillColor = System.Drawing.Color.Empty
        StateProperties45.ForeColor = System.Drawing.Color.Empty
        StateProperties45.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtExpFeeName.OnActiveState = StateProperties45
        StateProperties46.BorderColor = System.Drawing.Color.Empty
        StateProperties46.FillColor = System.Drawing.Color.White
        StateProperties46.ForeColor = System.Drawing.Color.Empty
        StateProperties46.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtExpFeeName.OnDisabledState = StateProperties46
        StateProperties47.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties47.FillColor = System.Drawing.Color.Empty
        StateProperties47.ForeColor = System.Drawing.Color.Empty
        StateProperties47.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtExpFeeName.OnHoverState = StateProperties47
        StateProperties48.BorderColor = System.Drawing.Color.Silver
        StateProperties48.FillColor = System.Drawing.Color.White
        StateProperties48.ForeColor = System.Drawing.Color.Black
        StateProperties48.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtExpFeeName.OnIdleState = StateProperties48
        Me.txtExpFeeName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtExpFeeName.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtExpFeeName.PlaceholderText = "أدخل معلومة"
        Me.txtExpFeeName.ReadOnly = False
        Me.txtExpFeeName.Required = True
        Me.txtExpFeeName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtExpFeeName.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtExpFeeName.SelectedText = ""
        Me.txtExpFeeName.SelectionLength = 0
        Me.txtExpFeeName.SelectionStart = 0
        Me.txtExpFeeName.ShortcutsEnabled = True
        Me.txtExpFeeName.Size = New System.Drawing.Size(457, 29)
        Me.txtExpFeeName.Style = CType(0, Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style)
        Me.txtExpFeeName.TabIndex = 1
        Me.txtExpFeeName.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtExpFeeName.TextMarginBottom = 0
        Me.txtExpFeeName.TextMarginLeft = 5
        Me.txtExpFeeName.TextMarginTop = 0
        Me.txtExpFeeName.TextPlaceholder = "أدخل معلومة"
        Me.txtExpFeeName.UseSystemPasswordChar = False
        Me.txtExpFeeName.WordWrap = True
        '
        'txtExpFeeAmount
        '
        Me.txtExpFeeAmount.AcceptsReturn = False
        Me.txtExpFeeAmount.AcceptsTab = True
        Me.txtExpFeeAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtExpFeeAmount.AnimationSpeed = 200
        Me.txtExpFeeAmount.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtExpFeeAmount.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtExpFeeAmount.BackColor = System.Drawing.SystemColors.Control
        Me.txtExpFeeAmount.BackgroundImage = CType(resources.GetObject("txtExpFeeAmount.BackgroundImage"), System.Drawing.Image)
        Me.txtExpFeeAmount.blnApplyLanguageOnFocus = True
        Me.txtExpFeeAmount.blnInputParmeter = False
        Me.txtExpFeeAmount.blnSkipEnter = False
        Me.txtExpFeeAmount.blnUseArabicLanguage = True
        Me.txtExpFeeAmount.BorderColorActive = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.txtExpFeeAmount.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtExpFeeAmount.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtExpFeeAmount.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtExpFeeAmount.BorderRadius = 2
        Me.txtExpFeeAmount.BorderThickness = 1
        Me.txtExpFeeAmount.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtExpFeeAmount.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtExpFeeAmount.dblRangeEnd = Nothing
        Me.txtExpFeeAmount.dblRangeStart = Nothing
        Me.txtExpFeeAmount.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtExpFeeAmount.DefaultText = ""
        Me.txtExpFeeAmount.enmValidationPattern = Global.NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Money
        Me.txtExpFeeAmount.FillColor = System.Drawing.Color.White
        Me.txtExpFeeAmount.ForeColor = System.Drawing.Color.Black
        Me.txtExpFeeAmount.HideSelection = True
        Me.txtExpFeeAmount.IconLeft = Nothing
        Me.txtExpFeeAmount.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtExpFeeAmount.IconPadding = 10
        Me.txtExpFeeAmount.IconRight = Nothing
        Me.txtExpFeeAmount.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtExpFeeAmount.Lines = New String(-1) {}
        Me.txtExpFeeAmount.Location = New System.Drawing.Point(607, 78)
        Me.txtExpFeeAmount.Margin = New System.Windows.Forms.Padding(2, 2, 2, 0)
        Me.txtExpFeeAmount.MaxLength = 32767
        Me.txtExpFeeAmount.MinimumSize = New System.Drawing.Size(2, 25)
        Me.txtExpFeeAmount.Modified = False
        Me.txtExpFeeAmount.Multiline = False
        Me.txtExpFeeAmount.Name = "txtExpFeeAmount"
        StateProperties49.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        StateProperties49.FillColor = System.Drawing.Color.Empty
        StateProperties49.ForeColor = System.Drawing.Color.Empty
        StateProperties49.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtExpFeeAmount.OnActiveState = StateProperties49
        StateProperties50.BorderColor = System.Drawing.Color.Empty
        StateProperties50.FillColor = System.Drawing.Color.White
        StateProperties50.ForeColor = System.Drawing.Color.Empty
        StateProperties50.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtExpFeeAmount.OnDisabledState = StateProperties50
        StateProperties51.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties51.FillColor = System.Drawing.Color.Empty
        StateProperties51.ForeColor = System.Drawing.Color.Empty
        StateProperties51.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtExpFeeAmount.OnHoverState = StateProperties51
        StateProperties52.BorderColor = System.Drawing.Color.Silver
        StateProperties52.FillColor = System.Drawing.Color.White
        StateProperties52.ForeColor = System.Drawing.Color.Black
        StateProperties52.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtExpFeeAmount.OnIdleState = StateProperties52
        Me.txtExpFeeAmount.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtExpFeeAmount.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtExpFeeAmount.PlaceholderText = "أدخل معلومة"
        Me.txtExpFeeAmount.ReadOnly = False
        Me.txtExpFeeAmount.Required = True
        Me.txtExpFeeAmount.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtExpFeeAmount.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtExpFeeAmount.SelectedText = ""
        Me.txtExpFeeAmount.SelectionLength = 0
        Me.txtExpFeeAmount.SelectionStart = 0
        Me.txtExpFeeAmount.ShortcutsEnabled = True
        Me.txtExpFeeAmount.Size = New System.Drawing.Size(99, 29)
        Me.txtExpFeeAmount.Style = CType(0, Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style)
        Me.txtExpFeeAmount.TabIndex = 3
        Me.txtExpFeeAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtExpFeeAmount.TextMarginBottom = 0
        Me.txtExpFeeAmount.TextMarginLeft = 5
        Me.txtExpFeeAmount.TextMarginTop = 0
        Me.txtExpFeeAmount.TextPlaceholder = "أدخل معلومة"
        Me.txtExpFeeAmount.UseSystemPasswordChar = False
        Me.txtExpFeeAmount.WordWrap = True
        '
        'txtExpNote
        '
        Me.txtExpNote.AcceptsReturn = False
        Me.txtExpNote.AcceptsTab = True
        Me.txtExpNote.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtExpNote.AnimationSpeed = 200
        Me.txtExpNote.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtExpNote.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtExpNote.AutoScroll = True
        Me.txtExpNote.BackColor = System.Drawing.SystemColors.Control
        Me.txtExpNote.BackgroundImage = CType(resources.GetObject("txtExpNote.BackgroundImage"), System.Drawing.Image)
        Me.txtExpNote.blnApplyLanguageOnFocus = True
        Me.txtExpNote.blnInputParmeter = False
        Me.txtExpNote.blnSkipEnter = False
        Me.txtExpNote.blnUseArabicLanguage = True
        Me.txtExpNote.BorderColorActive = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.txtExpNote.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtExpNote.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtExpNote.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtExpNote.BorderRadius = 2
        Me.txtExpNote.BorderThickness = 1
        Me.txtExpNote.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtExpNote.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtExpNote.dblRangeEnd = Nothing
        Me.txtExpNote.dblRangeStart = Nothing
        Me.txtExpNote.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtExpNote.DefaultText = ""
        Me.txtExpNote.enmValidationPattern = Global.NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtExpNote.FillColor = System.Drawing.Color.White
        Me.txtExpNote.ForeColor = System.Drawing.Color.Black
        Me.txtExpNote.HideSelection = True
        Me.txtExpNote.IconLeft = Nothing
        Me.txtExpNote.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtExpNote.IconPadding = 10
        Me.txtExpNote.IconRight = Nothing
        Me.txtExpNote.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtExpNote.Lines = New String(-1) {}
        Me.txtExpNote.Location = New System.Drawing.Point(243, 141)
        Me.txtExpNote.MaxLength = 32767
        Me.txtExpNote.MinimumSize = New System.Drawing.Size(2, 53)
        Me.txtExpNote.Modified = False
        Me.txtExpNote.Multiline = True
        Me.txtExpNote.Name = "txtExpNote"
        StateProperties53.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        StateProperties53.FillColor = System.Drawing.Color.Empty
        StateProperties53.ForeColor = System.Drawing.Color.Empty
        StateProperties53.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtExpNote.OnActiveState = StateProperties53
        StateProperties54.BorderColor = System.Drawing.Color.Empty
        StateProperties54.FillColor = System.Drawing.Color.White
        StateProperties54.ForeColor = System.Drawing.Color.Empty
        StateProperties54.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtExpNote.OnDisabledState = StateProperties54
        StateProperties55.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties55.FillColor = System.Drawing.Color.Empty
        StateProperties55.ForeColor = System.Drawing.Color.Empty
        StateProperties55.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtExpNote.OnHoverState = StateProperties55
        StateProperties56.BorderColor = System.Drawing.Color.Silver
        StateProperties56.FillColor = System.Drawing.Color.White
        StateProperties56.ForeColor = System.Drawing.Color.Black
        StateProperties56.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtExpNote.OnIdleState = StateProperties56
        Me.txtExpNote.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtExpNote.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtExpNote.PlaceholderText = "أدخل معلومة"
        Me.txtExpNote.ReadOnly = False
        Me.txtExpNote.Required = False
        Me.txtExpNote.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtExpNote.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtExpNote.SelectedText = ""
        Me.txtExpNote.SelectionLength = 0
        Me.txtExpNote.SelectionStart = 0
        Me.txtExpNote.ShortcutsEnabled = True
        Me.txtExpNote.Size = New System.Drawing.Size(463, 53)
        Me.txtExpNote.Style = CType(0, Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style)
        Me.txtExpNote.TabIndex = 8
        Me.txtExpNote.Tag = ""
        Me.txtExpNote.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtExpNote.TextMarginBottom = 0
        Me.txtExpNote.TextMarginLeft = 5
        Me.txtExpNote.TextMarginTop = 0
        Me.txtExpNote.TextPlaceholder = "أدخل معلومة"
        Me.txtExpNote.UseSystemPasswordChar = False
        Me.txtExpNote.WordWrap = True
        '
        'CtrMyLabel8
        '
        Me.CtrMyLabel8.BackColor = System.Drawing.Color.White
        Me.CtrMyLabel8.Location = New System.Drawing.Point(137, 76)
        Me.CtrMyLabel8.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel8.Name = "CtrMyLabel8"
        Me.CtrMyLabel8.Size = New System.Drawing.Size(71, 31)
        Me.CtrMyLabel8.strSetLabelName = Nothing
        Me.CtrMyLabel8.strSetLabelText = "تاريخ الدفع:"
        Me.CtrMyLabel8.TabIndex = 35
        '
        'CtrMyLabel4
        '
        Me.CtrMyLabel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CtrMyLabel4.BackColor = System.Drawing.Color.White
        Me.CtrMyLabel4.Location = New System.Drawing.Point(705, 108)
        Me.CtrMyLabel4.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel4.Name = "CtrMyLabel4"
        Me.CtrMyLabel4.Size = New System.Drawing.Size(101, 29)
        Me.CtrMyLabel4.strSetLabelName = Nothing
        Me.CtrMyLabel4.strSetLabelText = "تاريخ الاستحقاق:"
        Me.CtrMyLabel4.TabIndex = 35
        '
        'GunaSwitch_Recurring
        '
        Me.GunaSwitch_Recurring.BaseColor = System.Drawing.SystemColors.Control
        Me.GunaSwitch_Recurring.CheckedOffColor = System.Drawing.Color.DarkGray
        Me.GunaSwitch_Recurring.CheckedOnColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GunaSwitch_Recurring.FillColor = System.Drawing.Color.White
        Me.GunaSwitch_Recurring.Location = New System.Drawing.Point(464, 115)
        Me.GunaSwitch_Recurring.Name = "GunaSwitch_Recurring"
        Me.GunaSwitch_Recurring.Size = New System.Drawing.Size(31, 20)
        Me.GunaSwitch_Recurring.TabIndex = 73
        '
        'CtrMyLabel9
        '
        Me.CtrMyLabel9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CtrMyLabel9.BackColor = System.Drawing.Color.White
        Me.CtrMyLabel9.Location = New System.Drawing.Point(499, 108)
        Me.CtrMyLabel9.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel9.Name = "CtrMyLabel9"
        Me.CtrMyLabel9.Size = New System.Drawing.Size(45, 30)
        Me.CtrMyLabel9.strSetLabelName = Nothing
        Me.CtrMyLabel9.strSetLabelText = "تكرار:"
        Me.CtrMyLabel9.TabIndex = 72
        '
        'ctrOfficeExpens
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpLocation)
        Me.Controls.Add(Me.grpLocationInfo)
        Me.Controls.Add(Me.tblOrginalAmount)
        Me.Name = "ctrOfficeExpens"
        Me.Size = New System.Drawing.Size(812, 601)
        Me.grpLocation.ResumeLayout(False)
        Me.tblPager.ResumeLayout(False)
        Me.tblPager.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.tblOrginalAmount.ResumeLayout(False)
        Me.tblOrginalAmount.PerformLayout()
        Me.grpLocationInfo.ResumeLayout(False)
        Me.pnl_IsPaid.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
