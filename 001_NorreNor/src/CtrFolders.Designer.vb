<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CtrFolders
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CtrFolders))
        Dim StateProperties1 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties2 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties3 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties4 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties5 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties6 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties7 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties8 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.CtrMyLabel1 = New NorreNor.ctrMyLabel()
        Me.CtrMyLabel2 = New NorreNor.ctrMyLabel()
        Me.txtFolderDesc = New NorreNor.ctrTextBox()
        Me.txtFolderName = New NorreNor.ctrTextBox()
        Me.CtrSaveCancleFolder = New NorreNor.ctrSaveCancle()
        Me.grpFolder = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnOpenFolderMajor = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.dgvExecutionMethodFolder = New NorreNor.ctrDataGridView(Me.components)
        Me.strFolderName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnSelectFolder = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.CtrEditDeleteAddFolder = New NorreNor.CtrEditDeleteAdd()
        Me.CtrRowCounter1 = New NorreNor.ctrRowCounter()
        Me.grpFolderInfo = New Guna.UI2.WinForms.Guna2GroupBox()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.grpFolder.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.dgvExecutionMethodFolder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.grpFolderInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel1.Location = New System.Drawing.Point(32, 45)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(609, 85)
        Me.Panel1.TabIndex = 1
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.0719!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 86.92811!))
        Me.TableLayoutPanel2.Controls.Add(Me.CtrMyLabel1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.CtrMyLabel2, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.txtFolderDesc, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.txtFolderName, 1, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 58.33333!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 54.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(609, 85)
        Me.TableLayoutPanel2.TabIndex = 2
        '
        'CtrMyLabel1
        '
        Me.CtrMyLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel1.Location = New System.Drawing.Point(531, 1)
        Me.CtrMyLabel1.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel1.Name = "CtrMyLabel1"
        Me.CtrMyLabel1.Size = New System.Drawing.Size(77, 29)
        Me.CtrMyLabel1.strSetLabelName = Nothing
        Me.CtrMyLabel1.strSetLabelText = "اسم المجلد:"
        Me.CtrMyLabel1.TabIndex = 6
        '
        'CtrMyLabel2
        '
        Me.CtrMyLabel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel2.Location = New System.Drawing.Point(531, 32)
        Me.CtrMyLabel2.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel2.Name = "CtrMyLabel2"
        Me.CtrMyLabel2.Size = New System.Drawing.Size(77, 52)
        Me.CtrMyLabel2.strSetLabelName = Nothing
        Me.CtrMyLabel2.strSetLabelText = "الملاحظات:"
        Me.CtrMyLabel2.TabIndex = 5
        '
        'txtFolderDesc
        '
        Me.txtFolderDesc.AcceptsReturn = False
        Me.txtFolderDesc.AcceptsTab = False
        Me.txtFolderDesc.AnimationSpeed = 200
        Me.txtFolderDesc.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtFolderDesc.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtFolderDesc.AutoScroll = True
        Me.txtFolderDesc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtFolderDesc.BackgroundImage = CType(resources.GetObject("txtFolderDesc.BackgroundImage"), System.Drawing.Image)
        Me.txtFolderDesc.blnApplyLanguageOnFocus = True
        Me.txtFolderDesc.blnInputParmeter = False
        Me.txtFolderDesc.blnSkipEnter = False
        Me.txtFolderDesc.blnUseArabicLanguage = True
        Me.txtFolderDesc.BorderColorActive = System.Drawing.Color.DodgerBlue
        Me.txtFolderDesc.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtFolderDesc.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFolderDesc.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtFolderDesc.BorderRadius = 1
        Me.txtFolderDesc.BorderThickness = 1
        Me.txtFolderDesc.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtFolderDesc.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFolderDesc.dblRangeEnd = Nothing
        Me.txtFolderDesc.dblRangeStart = Nothing
        Me.txtFolderDesc.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtFolderDesc.DefaultText = ""
        Me.txtFolderDesc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFolderDesc.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtFolderDesc.FillColor = System.Drawing.Color.White
        Me.txtFolderDesc.ForeColor = System.Drawing.Color.Black
        Me.txtFolderDesc.HideSelection = True
        Me.txtFolderDesc.IconLeft = Nothing
        Me.txtFolderDesc.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFolderDesc.IconPadding = 10
        Me.txtFolderDesc.IconRight = Nothing
        Me.txtFolderDesc.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFolderDesc.Lines = New String(-1) {}
        Me.txtFolderDesc.Location = New System.Drawing.Point(3, 34)
        Me.txtFolderDesc.MaxLength = 32767
        Me.txtFolderDesc.MinimumSize = New System.Drawing.Size(100, 25)
        Me.txtFolderDesc.Modified = False
        Me.txtFolderDesc.Multiline = True
        Me.txtFolderDesc.Name = "txtFolderDesc"
        StateProperties1.BorderColor = System.Drawing.Color.DodgerBlue
        StateProperties1.FillColor = System.Drawing.Color.Empty
        StateProperties1.ForeColor = System.Drawing.Color.Empty
        StateProperties1.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtFolderDesc.OnActiveState = StateProperties1
        StateProperties2.BorderColor = System.Drawing.Color.Empty
        StateProperties2.FillColor = System.Drawing.Color.White
        StateProperties2.ForeColor = System.Drawing.Color.Empty
        StateProperties2.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtFolderDesc.OnDisabledState = StateProperties2
        StateProperties3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties3.FillColor = System.Drawing.Color.Empty
        StateProperties3.ForeColor = System.Drawing.Color.Empty
        StateProperties3.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtFolderDesc.OnHoverState = StateProperties3
        StateProperties4.BorderColor = System.Drawing.Color.Silver
        StateProperties4.FillColor = System.Drawing.Color.White
        StateProperties4.ForeColor = System.Drawing.Color.Black
        StateProperties4.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtFolderDesc.OnIdleState = StateProperties4
        Me.txtFolderDesc.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtFolderDesc.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtFolderDesc.PlaceholderText = "أدخل معلومة"
        Me.txtFolderDesc.ReadOnly = False
        Me.txtFolderDesc.Required = False
        Me.txtFolderDesc.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtFolderDesc.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtFolderDesc.SelectedText = ""
        Me.txtFolderDesc.SelectionLength = 0
        Me.txtFolderDesc.SelectionStart = 0
        Me.txtFolderDesc.ShortcutsEnabled = True
        Me.txtFolderDesc.Size = New System.Drawing.Size(524, 48)
        Me.txtFolderDesc.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtFolderDesc.TabIndex = 8
        Me.txtFolderDesc.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtFolderDesc.TextMarginBottom = 0
        Me.txtFolderDesc.TextMarginLeft = 5
        Me.txtFolderDesc.TextMarginTop = 0
        Me.txtFolderDesc.TextPlaceholder = "أدخل معلومة"
        Me.txtFolderDesc.UseSystemPasswordChar = False
        Me.txtFolderDesc.WordWrap = True
        '
        'txtFolderName
        '
        Me.txtFolderName.AcceptsReturn = False
        Me.txtFolderName.AcceptsTab = False
        Me.txtFolderName.AnimationSpeed = 200
        Me.txtFolderName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtFolderName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtFolderName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtFolderName.BackgroundImage = CType(resources.GetObject("txtFolderName.BackgroundImage"), System.Drawing.Image)
        Me.txtFolderName.blnApplyLanguageOnFocus = True
        Me.txtFolderName.blnInputParmeter = False
        Me.txtFolderName.blnSkipEnter = False
        Me.txtFolderName.blnUseArabicLanguage = True
        Me.txtFolderName.BorderColorActive = System.Drawing.Color.DodgerBlue
        Me.txtFolderName.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtFolderName.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFolderName.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtFolderName.BorderRadius = 1
        Me.txtFolderName.BorderThickness = 1
        Me.txtFolderName.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtFolderName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFolderName.dblRangeEnd = Nothing
        Me.txtFolderName.dblRangeStart = Nothing
        Me.txtFolderName.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtFolderName.DefaultText = ""
        Me.txtFolderName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFolderName.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtFolderName.FillColor = System.Drawing.Color.White
        Me.txtFolderName.ForeColor = System.Drawing.Color.Black
        Me.txtFolderName.HideSelection = True
        Me.txtFolderName.IconLeft = Nothing
        Me.txtFolderName.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFolderName.IconPadding = 10
        Me.txtFolderName.IconRight = Nothing
        Me.txtFolderName.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFolderName.Lines = New String(-1) {}
        Me.txtFolderName.Location = New System.Drawing.Point(3, 3)
        Me.txtFolderName.MaxLength = 32767
        Me.txtFolderName.MinimumSize = New System.Drawing.Size(100, 25)
        Me.txtFolderName.Modified = False
        Me.txtFolderName.Multiline = False
        Me.txtFolderName.Name = "txtFolderName"
        StateProperties5.BorderColor = System.Drawing.Color.DodgerBlue
        StateProperties5.FillColor = System.Drawing.Color.Empty
        StateProperties5.ForeColor = System.Drawing.Color.Empty
        StateProperties5.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtFolderName.OnActiveState = StateProperties5
        StateProperties6.BorderColor = System.Drawing.Color.Empty
        StateProperties6.FillColor = System.Drawing.Color.White
        StateProperties6.ForeColor = System.Drawing.Color.Empty
        StateProperties6.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtFolderName.OnDisabledState = StateProperties6
        StateProperties7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties7.FillColor = System.Drawing.Color.Empty
        StateProperties7.ForeColor = System.Drawing.Color.Empty
        StateProperties7.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtFolderName.OnHoverState = StateProperties7
        StateProperties8.BorderColor = System.Drawing.Color.Silver
        StateProperties8.FillColor = System.Drawing.Color.White
        StateProperties8.ForeColor = System.Drawing.Color.Black
        StateProperties8.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtFolderName.OnIdleState = StateProperties8
        Me.txtFolderName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtFolderName.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtFolderName.PlaceholderText = "أدخل معلومة"
        Me.txtFolderName.ReadOnly = False
        Me.txtFolderName.Required = False
        Me.txtFolderName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtFolderName.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtFolderName.SelectedText = ""
        Me.txtFolderName.SelectionLength = 0
        Me.txtFolderName.SelectionStart = 0
        Me.txtFolderName.ShortcutsEnabled = True
        Me.txtFolderName.Size = New System.Drawing.Size(524, 25)
        Me.txtFolderName.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtFolderName.TabIndex = 4
        Me.txtFolderName.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtFolderName.TextMarginBottom = 0
        Me.txtFolderName.TextMarginLeft = 5
        Me.txtFolderName.TextMarginTop = 0
        Me.txtFolderName.TextPlaceholder = "أدخل معلومة"
        Me.txtFolderName.UseSystemPasswordChar = False
        Me.txtFolderName.WordWrap = True
        '
        'CtrSaveCancleFolder
        '
        Me.CtrSaveCancleFolder.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.CtrSaveCancleFolder.btnSaveEnable = True
        Me.CtrSaveCancleFolder.btnSaveVisible = True
        Me.CtrSaveCancleFolder.Location = New System.Drawing.Point(235, 138)
        Me.CtrSaveCancleFolder.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CtrSaveCancleFolder.Name = "CtrSaveCancleFolder"
        Me.CtrSaveCancleFolder.Size = New System.Drawing.Size(170, 32)
        Me.CtrSaveCancleFolder.TabIndex = 0
        '
        'grpFolder
        '
        Me.grpFolder.Controls.Add(Me.TableLayoutPanel1)
        Me.grpFolder.Controls.Add(Me.grpFolderInfo)
        Me.grpFolder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpFolder.Location = New System.Drawing.Point(0, 0)
        Me.grpFolder.Name = "grpFolder"
        Me.grpFolder.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.grpFolder.Size = New System.Drawing.Size(658, 453)
        Me.grpFolder.TabIndex = 4
        Me.grpFolder.TabStop = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 84.22665!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.77335!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnOpenFolderMajor, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.dgvExecutionMethodFolder, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CtrRowCounter1, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(2)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 88.39286!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.60714!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(652, 258)
        Me.TableLayoutPanel1.TabIndex = 17
        '
        'btnOpenFolderMajor
        '
        Me.btnOpenFolderMajor.Animated = True
        Me.btnOpenFolderMajor.AnimationHoverSpeed = 0.07!
        Me.btnOpenFolderMajor.AnimationSpeed = 0.03!
        Me.btnOpenFolderMajor.BackColor = System.Drawing.Color.White
        Me.btnOpenFolderMajor.BaseColor = System.Drawing.Color.White
        Me.btnOpenFolderMajor.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.btnOpenFolderMajor.BorderSize = 2
        Me.btnOpenFolderMajor.CheckedBaseColor = System.Drawing.Color.Gray
        Me.btnOpenFolderMajor.CheckedBorderColor = System.Drawing.Color.Black
        Me.btnOpenFolderMajor.CheckedForeColor = System.Drawing.Color.White
        Me.btnOpenFolderMajor.CheckedImage = CType(resources.GetObject("btnOpenFolderMajor.CheckedImage"), System.Drawing.Image)
        Me.btnOpenFolderMajor.CheckedLineColor = System.Drawing.Color.DimGray
        Me.btnOpenFolderMajor.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnOpenFolderMajor.FocusedColor = System.Drawing.Color.Empty
        Me.btnOpenFolderMajor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenFolderMajor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.btnOpenFolderMajor.Image = CType(resources.GetObject("btnOpenFolderMajor.Image"), System.Drawing.Image)
        Me.btnOpenFolderMajor.ImageSize = New System.Drawing.Size(20, 20)
        Me.btnOpenFolderMajor.LineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btnOpenFolderMajor.Location = New System.Drawing.Point(3, 231)
        Me.btnOpenFolderMajor.Name = "btnOpenFolderMajor"
        Me.btnOpenFolderMajor.OnHoverBaseColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnOpenFolderMajor.OnHoverBorderColor = System.Drawing.Color.Black
        Me.btnOpenFolderMajor.OnHoverForeColor = System.Drawing.Color.White
        Me.btnOpenFolderMajor.OnHoverImage = Nothing
        Me.btnOpenFolderMajor.OnHoverLineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btnOpenFolderMajor.OnPressedColor = System.Drawing.Color.Black
        Me.btnOpenFolderMajor.Size = New System.Drawing.Size(97, 24)
        Me.btnOpenFolderMajor.TabIndex = 73
        Me.btnOpenFolderMajor.Text = "فتح الملف"
        Me.btnOpenFolderMajor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dgvExecutionMethodFolder
        '
        Me.dgvExecutionMethodFolder.AllowCustomTheming = True
        Me.dgvExecutionMethodFolder.AllowUserToAddRows = False
        Me.dgvExecutionMethodFolder.AllowUserToDeleteRows = False
        Me.dgvExecutionMethodFolder.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        Me.dgvExecutionMethodFolder.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvExecutionMethodFolder.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvExecutionMethodFolder.BackgroundColor = System.Drawing.Color.White
        Me.dgvExecutionMethodFolder.blnGridHaveSelectedItem = False
        Me.dgvExecutionMethodFolder.blnIsModle = False
        Me.dgvExecutionMethodFolder.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvExecutionMethodFolder.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SunkenHorizontal
        Me.dgvExecutionMethodFolder.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.SlateGray
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI Semibold", 11.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvExecutionMethodFolder.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvExecutionMethodFolder.ColumnHeadersHeight = 40
        Me.dgvExecutionMethodFolder.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.strFolderName})
        Me.dgvExecutionMethodFolder.CurrentTheme.AlternatingRowsStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.dgvExecutionMethodFolder.CurrentTheme.AlternatingRowsStyle.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.dgvExecutionMethodFolder.CurrentTheme.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Black
        Me.dgvExecutionMethodFolder.CurrentTheme.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.dgvExecutionMethodFolder.CurrentTheme.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.White
        Me.dgvExecutionMethodFolder.CurrentTheme.BackColor = System.Drawing.Color.SlateGray
        Me.dgvExecutionMethodFolder.CurrentTheme.GridColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.dgvExecutionMethodFolder.CurrentTheme.HeaderStyle.BackColor = System.Drawing.Color.SlateGray
        Me.dgvExecutionMethodFolder.CurrentTheme.HeaderStyle.Font = New System.Drawing.Font("Segoe UI Semibold", 11.75!, System.Drawing.FontStyle.Bold)
        Me.dgvExecutionMethodFolder.CurrentTheme.HeaderStyle.ForeColor = System.Drawing.Color.White
        Me.dgvExecutionMethodFolder.CurrentTheme.Name = Nothing
        Me.dgvExecutionMethodFolder.CurrentTheme.RowsStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.dgvExecutionMethodFolder.CurrentTheme.RowsStyle.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.dgvExecutionMethodFolder.CurrentTheme.RowsStyle.ForeColor = System.Drawing.Color.Black
        Me.dgvExecutionMethodFolder.CurrentTheme.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.dgvExecutionMethodFolder.CurrentTheme.RowsStyle.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(149, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvExecutionMethodFolder.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvExecutionMethodFolder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvExecutionMethodFolder.EnableHeadersVisualStyles = False
        Me.dgvExecutionMethodFolder.GridColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.dgvExecutionMethodFolder.HeaderBackColor = System.Drawing.Color.SlateGray
        Me.dgvExecutionMethodFolder.HeaderBgColor = System.Drawing.Color.Empty
        Me.dgvExecutionMethodFolder.HeaderForeColor = System.Drawing.Color.White
        Me.dgvExecutionMethodFolder.intCourtId = Nothing
        Me.dgvExecutionMethodFolder.Location = New System.Drawing.Point(106, 3)
        Me.dgvExecutionMethodFolder.MultiSelect = False
        Me.dgvExecutionMethodFolder.Name = "dgvExecutionMethodFolder"
        Me.dgvExecutionMethodFolder.objParentForm = Nothing
        Me.dgvExecutionMethodFolder.objScreenParam = Nothing
        Me.dgvExecutionMethodFolder.objScreenTypeEnum = Common.Globals.ScreenTypeEnum.LookUpScreen
        Me.dgvExecutionMethodFolder.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.IndianRed
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvExecutionMethodFolder.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvExecutionMethodFolder.RowHeadersVisible = False
        Me.dgvExecutionMethodFolder.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvExecutionMethodFolder.RowTemplate.Height = 40
        Me.dgvExecutionMethodFolder.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvExecutionMethodFolder.Size = New System.Drawing.Size(543, 222)
        Me.dgvExecutionMethodFolder.strLogicalName = Nothing
        Me.dgvExecutionMethodFolder.TabIndex = 0
        Me.dgvExecutionMethodFolder.Theme = CType(12, Bunifu.UI.WinForms.BunifuDataGridView.PresetThemes)
        '
        'strFolderName
        '
        Me.strFolderName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.strFolderName.DataPropertyName = "strFolderName"
        Me.strFolderName.HeaderText = "اسم الملف"
        Me.strFolderName.Name = "strFolderName"
        Me.strFolderName.ReadOnly = True
        Me.strFolderName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.btnSelectFolder, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.CtrEditDeleteAddFolder, 0, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(2, 2)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(2)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 65.4485!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.55149!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(99, 224)
        Me.TableLayoutPanel3.TabIndex = 17
        '
        'btnSelectFolder
        '
        Me.btnSelectFolder.AnimationHoverSpeed = 0.07!
        Me.btnSelectFolder.AnimationSpeed = 0.03!
        Me.btnSelectFolder.BackColor = System.Drawing.Color.White
        Me.btnSelectFolder.BaseColor = System.Drawing.Color.White
        Me.btnSelectFolder.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.btnSelectFolder.BorderSize = 2
        Me.btnSelectFolder.CheckedBaseColor = System.Drawing.Color.Gray
        Me.btnSelectFolder.CheckedBorderColor = System.Drawing.Color.Black
        Me.btnSelectFolder.CheckedForeColor = System.Drawing.Color.White
        Me.btnSelectFolder.CheckedImage = CType(resources.GetObject("btnSelectFolder.CheckedImage"), System.Drawing.Image)
        Me.btnSelectFolder.CheckedLineColor = System.Drawing.Color.DimGray
        Me.btnSelectFolder.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSelectFolder.FocusedColor = System.Drawing.Color.Empty
        Me.btnSelectFolder.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectFolder.ForeColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.btnSelectFolder.Image = CType(resources.GetObject("btnSelectFolder.Image"), System.Drawing.Image)
        Me.btnSelectFolder.ImageSize = New System.Drawing.Size(20, 20)
        Me.btnSelectFolder.LineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btnSelectFolder.Location = New System.Drawing.Point(3, 149)
        Me.btnSelectFolder.Name = "btnSelectFolder"
        Me.btnSelectFolder.OnHoverBaseColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnSelectFolder.OnHoverBorderColor = System.Drawing.Color.Black
        Me.btnSelectFolder.OnHoverForeColor = System.Drawing.Color.White
        Me.btnSelectFolder.OnHoverImage = Nothing
        Me.btnSelectFolder.OnHoverLineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btnSelectFolder.OnPressedColor = System.Drawing.Color.Black
        Me.btnSelectFolder.Size = New System.Drawing.Size(93, 24)
        Me.btnSelectFolder.TabIndex = 73
        Me.btnSelectFolder.Text = "إختيار"
        '
        'CtrEditDeleteAddFolder
        '
        Me.CtrEditDeleteAddFolder.BackColor = System.Drawing.SystemColors.Control
        Me.CtrEditDeleteAddFolder.btnAddEnabled = True
        Me.CtrEditDeleteAddFolder.btnAddVisible = True
        Me.CtrEditDeleteAddFolder.btnDeleteEnabled = True
        Me.CtrEditDeleteAddFolder.btnDeleteVisible = True
        Me.CtrEditDeleteAddFolder.btnSearchEnabled = True
        Me.CtrEditDeleteAddFolder.btnSearchVisible = False
        Me.CtrEditDeleteAddFolder.btnSelectEnabled = False
        Me.CtrEditDeleteAddFolder.btnSelectVisible = False
        Me.CtrEditDeleteAddFolder.btnUpdateEnabled = False
        Me.CtrEditDeleteAddFolder.btnUpdateVisible = False
        Me.CtrEditDeleteAddFolder.enmStatusMsg = NorreNor.CtrEditDeleteAdd.StatusEnum.None
        Me.CtrEditDeleteAddFolder.Location = New System.Drawing.Point(20, 4)
        Me.CtrEditDeleteAddFolder.MajorFourmEnmType = Common.Globals.MajorFourmEnm.LOC
        Me.CtrEditDeleteAddFolder.Margin = New System.Windows.Forms.Padding(4)
        Me.CtrEditDeleteAddFolder.Name = "CtrEditDeleteAddFolder"
        Me.CtrEditDeleteAddFolder.Size = New System.Drawing.Size(75, 58)
        Me.CtrEditDeleteAddFolder.TabIndex = 0
        '
        'CtrRowCounter1
        '
        Me.CtrRowCounter1.BackColor = System.Drawing.Color.White
        Me.CtrRowCounter1.CountableGrid = Nothing
        Me.CtrRowCounter1.ForeColor = System.Drawing.Color.Black
        Me.CtrRowCounter1.Location = New System.Drawing.Point(507, 232)
        Me.CtrRowCounter1.Margin = New System.Windows.Forms.Padding(4)
        Me.CtrRowCounter1.Name = "CtrRowCounter1"
        Me.CtrRowCounter1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CtrRowCounter1.Size = New System.Drawing.Size(141, 18)
        Me.CtrRowCounter1.strRowNumber = 0
        Me.CtrRowCounter1.strTotalRowNumber = "0"
        Me.CtrRowCounter1.TabIndex = 1
        '
        'grpFolderInfo
        '
        Me.grpFolderInfo.BorderColor = System.Drawing.Color.DarkSlateGray
        Me.grpFolderInfo.BorderRadius = 1
        Me.grpFolderInfo.Controls.Add(Me.CtrSaveCancleFolder)
        Me.grpFolderInfo.Controls.Add(Me.Panel1)
        Me.grpFolderInfo.CustomBorderColor = System.Drawing.Color.SlateGray
        Me.grpFolderInfo.CustomBorderThickness = New System.Windows.Forms.Padding(0, 32, 0, 0)
        Me.grpFolderInfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grpFolderInfo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFolderInfo.ForeColor = System.Drawing.Color.White
        Me.grpFolderInfo.Location = New System.Drawing.Point(3, 274)
        Me.grpFolderInfo.Name = "grpFolderInfo"
        Me.grpFolderInfo.ShadowDecoration.Parent = Me.grpFolderInfo
        Me.grpFolderInfo.Size = New System.Drawing.Size(652, 176)
        Me.grpFolderInfo.TabIndex = 18
        Me.grpFolderInfo.Text = "معلومات المجلد"
        Me.grpFolderInfo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CtrFolders
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpFolder)
        Me.Name = "CtrFolders"
        Me.Size = New System.Drawing.Size(658, 453)
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.grpFolder.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.dgvExecutionMethodFolder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.grpFolderInfo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents txtFolderDesc As ctrTextBox
    Friend WithEvents txtFolderName As ctrTextBox
    Friend WithEvents CtrSaveCancleFolder As ctrSaveCancle
    Friend WithEvents grpFolder As GroupBox
    Friend WithEvents dgvExecutionMethodFolder As ctrDataGridView
    Friend WithEvents CtrEditDeleteAddFolder As CtrEditDeleteAdd
    Friend WithEvents CtrRowCounter1 As ctrRowCounter
    Friend WithEvents strFolderName As DataGridViewTextBoxColumn
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents grpFolderInfo As Guna.UI2.WinForms.Guna2GroupBox
    Friend WithEvents CtrMyLabel1 As ctrMyLabel
    Friend WithEvents CtrMyLabel2 As ctrMyLabel
    Friend WithEvents btnOpenFolderMajor As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents btnSelectFolder As Guna.UI.WinForms.GunaAdvenceButton
End Class
