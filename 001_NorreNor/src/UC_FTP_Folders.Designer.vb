<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC_FTP_Folders
    Inherits NorreNor.UC_Base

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UC_FTP_Folders))
        Dim StateProperties5 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties6 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties7 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties8 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim TreeNodeAdvStyleInfo1 As Syncfusion.Windows.Forms.Tools.TreeNodeAdvStyleInfo = New Syncfusion.Windows.Forms.Tools.TreeNodeAdvStyleInfo()
        Dim TreeNodeAdvStyleInfo2 As Syncfusion.Windows.Forms.Tools.TreeNodeAdvStyleInfo = New Syncfusion.Windows.Forms.Tools.TreeNodeAdvStyleInfo()
        Dim TreeNodeAdvStyleInfo3 As Syncfusion.Windows.Forms.Tools.TreeNodeAdvStyleInfo = New Syncfusion.Windows.Forms.Tools.TreeNodeAdvStyleInfo()
        Dim TreeNodeAdvStyleInfo4 As Syncfusion.Windows.Forms.Tools.TreeNodeAdvStyleInfo = New Syncfusion.Windows.Forms.Tools.TreeNodeAdvStyleInfo()
        Dim TreeNodeAdvStyleInfo5 As Syncfusion.Windows.Forms.Tools.TreeNodeAdvStyleInfo = New Syncfusion.Windows.Forms.Tools.TreeNodeAdvStyleInfo()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.lblFileName = New System.Windows.Forms.Label()
        Me.grpLocationInfo = New Guna.UI2.WinForms.Guna2GroupBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblFolderChosenName = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnOpenFileToSave = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.CtrMyLabel1 = New NorreNor.ctrMyLabel()
        Me.txtNoteType = New NorreNor.ctrTextBox()
        Me.CtrSaveCancle1 = New NorreNor.ctrSaveCancle()
        Me.TreeMenuItem2 = New Syncfusion.Windows.Forms.Tools.TreeMenuItem()
        Me.TreeMenuItem3 = New Syncfusion.Windows.Forms.Tools.TreeMenuItem()
        Me.ParentBarItem1 = New Syncfusion.Windows.Forms.Tools.XPMenus.ParentBarItem()
        Me.BarItem1 = New Syncfusion.Windows.Forms.Tools.XPMenus.BarItem()
        Me.BarItem2 = New Syncfusion.Windows.Forms.Tools.XPMenus.BarItem()
        Me.BarItem3 = New Syncfusion.Windows.Forms.Tools.XPMenus.BarItem()
        Me.BarItem4 = New Syncfusion.Windows.Forms.Tools.XPMenus.BarItem()
        Me.ContextMenuStripEx1 = New Syncfusion.Windows.Forms.Tools.ContextMenuStripEx()
        Me.tsmAddFolder = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmDeleteFolder = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmAddFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmDeleteFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.UploadFileToServer = New System.Windows.Forms.ToolStripMenuItem()
        Me.TreeViewAdv1 = New Syncfusion.Windows.Forms.Tools.TreeViewAdv()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtRecord_Count = New System.Windows.Forms.Label()
        Me.txtRecord_Size = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblMustSaveNote = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.grpLocationInfo.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.ContextMenuStripEx1.SuspendLayout()
        CType(Me.TreeViewAdv1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'SaveFileDialog1
        '
        '
        'lblFileName
        '
        Me.lblFileName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lblFileName.AutoSize = True
        Me.lblFileName.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblFileName.Location = New System.Drawing.Point(3, 0)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.Size = New System.Drawing.Size(453, 25)
        Me.lblFileName.TabIndex = 10
        Me.lblFileName.Text = "--"
        Me.lblFileName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpLocationInfo
        '
        Me.grpLocationInfo.BackColor = System.Drawing.Color.White
        Me.grpLocationInfo.BorderColor = System.Drawing.Color.DodgerBlue
        Me.grpLocationInfo.BorderRadius = 1
        Me.grpLocationInfo.Controls.Add(Me.TableLayoutPanel3)
        Me.grpLocationInfo.Controls.Add(Me.Panel1)
        Me.grpLocationInfo.Controls.Add(Me.CtrSaveCancle1)
        Me.grpLocationInfo.CustomBorderColor = System.Drawing.Color.Teal
        Me.grpLocationInfo.CustomBorderThickness = New System.Windows.Forms.Padding(0, 32, 0, 0)
        Me.grpLocationInfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grpLocationInfo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpLocationInfo.ForeColor = System.Drawing.Color.White
        Me.grpLocationInfo.Location = New System.Drawing.Point(0, 264)
        Me.grpLocationInfo.Name = "grpLocationInfo"
        Me.grpLocationInfo.ShadowDecoration.Parent = Me.grpLocationInfo
        Me.grpLocationInfo.Size = New System.Drawing.Size(826, 154)
        Me.grpLocationInfo.TabIndex = 13
        Me.grpLocationInfo.Text = "معلومات المستند"
        Me.grpLocationInfo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 88.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.lblFolderChosenName, 0, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(301, 39)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(521, 25)
        Me.TableLayoutPanel3.TabIndex = 3
        Me.TableLayoutPanel3.Visible = False
        '
        'lblFolderChosenName
        '
        Me.lblFolderChosenName.AutoSize = True
        Me.lblFolderChosenName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFolderChosenName.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFolderChosenName.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblFolderChosenName.Location = New System.Drawing.Point(3, 0)
        Me.lblFolderChosenName.Name = "lblFolderChosenName"
        Me.lblFolderChosenName.Size = New System.Drawing.Size(427, 25)
        Me.lblFolderChosenName.TabIndex = 2
        Me.lblFolderChosenName.Text = "----"
        Me.lblFolderChosenName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel1.Location = New System.Drawing.Point(199, 67)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(624, 41)
        Me.Panel1.TabIndex = 1
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 83.33334!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 99.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.btnOpenFileToSave, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.CtrMyLabel1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtNoteType, 1, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 58.33333!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 41.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(624, 41)
        Me.TableLayoutPanel2.TabIndex = 2
        '
        'btnOpenFileToSave
        '
        Me.btnOpenFileToSave.Animated = True
        Me.btnOpenFileToSave.AnimationHoverSpeed = 0.07!
        Me.btnOpenFileToSave.AnimationSpeed = 0.03!
        Me.btnOpenFileToSave.BackColor = System.Drawing.Color.Transparent
        Me.btnOpenFileToSave.BaseColor = System.Drawing.Color.White
        Me.btnOpenFileToSave.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.btnOpenFileToSave.CheckedBaseColor = System.Drawing.Color.Gray
        Me.btnOpenFileToSave.CheckedBorderColor = System.Drawing.Color.Black
        Me.btnOpenFileToSave.CheckedForeColor = System.Drawing.Color.White
        Me.btnOpenFileToSave.CheckedImage = Nothing
        Me.btnOpenFileToSave.CheckedLineColor = System.Drawing.Color.DimGray
        Me.btnOpenFileToSave.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnOpenFileToSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnOpenFileToSave.FocusedColor = System.Drawing.Color.Empty
        Me.btnOpenFileToSave.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenFileToSave.ForeColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.btnOpenFileToSave.Image = CType(resources.GetObject("btnOpenFileToSave.Image"), System.Drawing.Image)
        Me.btnOpenFileToSave.ImageAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.btnOpenFileToSave.ImageSize = New System.Drawing.Size(25, 25)
        Me.btnOpenFileToSave.LineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btnOpenFileToSave.Location = New System.Drawing.Point(3, 3)
        Me.btnOpenFileToSave.Name = "btnOpenFileToSave"
        Me.btnOpenFileToSave.OnHoverBaseColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnOpenFileToSave.OnHoverBorderColor = System.Drawing.Color.Black
        Me.btnOpenFileToSave.OnHoverForeColor = System.Drawing.Color.White
        Me.btnOpenFileToSave.OnHoverImage = Nothing
        Me.btnOpenFileToSave.OnHoverLineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btnOpenFileToSave.OnPressedColor = System.Drawing.Color.Black
        Me.btnOpenFileToSave.Size = New System.Drawing.Size(94, 35)
        Me.btnOpenFileToSave.TabIndex = 74
        Me.btnOpenFileToSave.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CtrMyLabel1
        '
        Me.CtrMyLabel1.BackColor = System.Drawing.Color.White
        Me.CtrMyLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel1.Location = New System.Drawing.Point(538, 1)
        Me.CtrMyLabel1.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel1.Name = "CtrMyLabel1"
        Me.CtrMyLabel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CtrMyLabel1.Size = New System.Drawing.Size(85, 39)
        Me.CtrMyLabel1.strSetLabelName = Nothing
        Me.CtrMyLabel1.strSetLabelText = "اسم المستند:"
        Me.CtrMyLabel1.TabIndex = 15
        '
        'txtNoteType
        '
        Me.txtNoteType.AcceptsReturn = False
        Me.txtNoteType.AcceptsTab = False
        Me.txtNoteType.AnimationSpeed = 200
        Me.txtNoteType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtNoteType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtNoteType.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtNoteType.BackgroundImage = CType(resources.GetObject("txtNoteType.BackgroundImage"), System.Drawing.Image)
        Me.txtNoteType.blnApplyLanguageOnFocus = True
        Me.txtNoteType.blnInputParmeter = False
        Me.txtNoteType.blnSkipEnter = False
        Me.txtNoteType.blnUseArabicLanguage = True
        Me.txtNoteType.BorderColorActive = System.Drawing.Color.DodgerBlue
        Me.txtNoteType.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtNoteType.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNoteType.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtNoteType.BorderRadius = 1
        Me.txtNoteType.BorderThickness = 1
        Me.txtNoteType.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtNoteType.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNoteType.dblRangeEnd = Nothing
        Me.txtNoteType.dblRangeStart = Nothing
        Me.txtNoteType.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtNoteType.DefaultText = ""
        Me.txtNoteType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNoteType.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtNoteType.FillColor = System.Drawing.Color.White
        Me.txtNoteType.ForeColor = System.Drawing.Color.Black
        Me.txtNoteType.HideSelection = True
        Me.txtNoteType.IconLeft = Nothing
        Me.txtNoteType.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNoteType.IconPadding = 10
        Me.txtNoteType.IconRight = Nothing
        Me.txtNoteType.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNoteType.Lines = New String(-1) {}
        Me.txtNoteType.Location = New System.Drawing.Point(103, 3)
        Me.txtNoteType.MaxLength = 32767
        Me.txtNoteType.MinimumSize = New System.Drawing.Size(100, 25)
        Me.txtNoteType.Modified = False
        Me.txtNoteType.Multiline = False
        Me.txtNoteType.Name = "txtNoteType"
        StateProperties5.BorderColor = System.Drawing.Color.DodgerBlue
        StateProperties5.FillColor = System.Drawing.Color.Empty
        StateProperties5.ForeColor = System.Drawing.Color.Empty
        StateProperties5.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtNoteType.OnActiveState = StateProperties5
        StateProperties6.BorderColor = System.Drawing.Color.Empty
        StateProperties6.FillColor = System.Drawing.Color.White
        StateProperties6.ForeColor = System.Drawing.Color.Empty
        StateProperties6.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtNoteType.OnDisabledState = StateProperties6
        StateProperties7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties7.FillColor = System.Drawing.Color.Empty
        StateProperties7.ForeColor = System.Drawing.Color.Empty
        StateProperties7.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtNoteType.OnHoverState = StateProperties7
        StateProperties8.BorderColor = System.Drawing.Color.Silver
        StateProperties8.FillColor = System.Drawing.Color.White
        StateProperties8.ForeColor = System.Drawing.Color.Empty
        StateProperties8.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtNoteType.OnIdleState = StateProperties8
        Me.txtNoteType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtNoteType.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtNoteType.PlaceholderText = "أدخل الإسم"
        Me.txtNoteType.ReadOnly = False
        Me.txtNoteType.Required = False
        Me.txtNoteType.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtNoteType.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtNoteType.SelectedText = ""
        Me.txtNoteType.SelectionLength = 0
        Me.txtNoteType.SelectionStart = 0
        Me.txtNoteType.ShortcutsEnabled = True
        Me.txtNoteType.Size = New System.Drawing.Size(431, 35)
        Me.txtNoteType.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtNoteType.TabIndex = 4
        Me.txtNoteType.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtNoteType.TextMarginBottom = 0
        Me.txtNoteType.TextMarginLeft = 5
        Me.txtNoteType.TextMarginTop = 0
        Me.txtNoteType.TextPlaceholder = "أدخل الإسم"
        Me.txtNoteType.UseSystemPasswordChar = False
        Me.txtNoteType.WordWrap = True
        '
        'CtrSaveCancle1
        '
        Me.CtrSaveCancle1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.CtrSaveCancle1.btnSaveEnable = True
        Me.CtrSaveCancle1.btnSaveVisible = True
        Me.CtrSaveCancle1.Location = New System.Drawing.Point(322, 117)
        Me.CtrSaveCancle1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CtrSaveCancle1.Name = "CtrSaveCancle1"
        Me.CtrSaveCancle1.Size = New System.Drawing.Size(170, 32)
        Me.CtrSaveCancle1.TabIndex = 0
        '
        'TreeMenuItem2
        '
        Me.TreeMenuItem2.ItemBackColor = System.Drawing.SystemColors.Control
        Me.TreeMenuItem2.Location = New System.Drawing.Point(0, 0)
        Me.TreeMenuItem2.Name = "TreeMenuItem2"
        Me.TreeMenuItem2.Size = New System.Drawing.Size(0, 0)
        Me.TreeMenuItem2.TabIndex = 0
        '
        'TreeMenuItem3
        '
        Me.TreeMenuItem3.ItemBackColor = System.Drawing.SystemColors.Control
        Me.TreeMenuItem3.Location = New System.Drawing.Point(0, 0)
        Me.TreeMenuItem3.Name = "TreeMenuItem3"
        Me.TreeMenuItem3.Size = New System.Drawing.Size(0, 0)
        Me.TreeMenuItem3.TabIndex = 0
        '
        'ParentBarItem1
        '
        Me.ParentBarItem1.BarName = "ParentBarItem1"
        Me.ParentBarItem1.Items.AddRange(New Syncfusion.Windows.Forms.Tools.XPMenus.BarItem() {Me.BarItem1, Me.BarItem2, Me.BarItem3, Me.BarItem4})
        Me.ParentBarItem1.MetroColor = System.Drawing.Color.LightSkyBlue
        Me.ParentBarItem1.ShowToolTipInPopUp = False
        Me.ParentBarItem1.SizeToFit = True
        Me.ParentBarItem1.Style = Syncfusion.Windows.Forms.VisualStyle.Office2016Black
        Me.ParentBarItem1.WrapLength = 20
        '
        'BarItem1
        '
        Me.BarItem1.BarName = "BarItem1"
        Me.BarItem1.ID = "Add Folder"
        Me.BarItem1.ShowToolTipInPopUp = False
        Me.BarItem1.SizeToFit = True
        Me.BarItem1.Text = "Add Folder"
        '
        'BarItem2
        '
        Me.BarItem2.BarName = "BarItem2"
        Me.BarItem2.ID = "Delete Folder"
        Me.BarItem2.ShowToolTipInPopUp = False
        Me.BarItem2.SizeToFit = True
        Me.BarItem2.Text = "Delete Folder"
        '
        'BarItem3
        '
        Me.BarItem3.BarName = "BarItem3"
        Me.BarItem3.ID = "Add File"
        Me.BarItem3.ShowToolTipInPopUp = False
        Me.BarItem3.SizeToFit = True
        Me.BarItem3.Text = "Add File"
        '
        'BarItem4
        '
        Me.BarItem4.BarName = "BarItem4"
        Me.BarItem4.ID = "Delete File"
        Me.BarItem4.ShowToolTipInPopUp = False
        Me.BarItem4.SizeToFit = True
        Me.BarItem4.Text = "Delete File"
        '
        'ContextMenuStripEx1
        '
        Me.ContextMenuStripEx1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmAddFolder, Me.tsmDeleteFolder, Me.tsmAddFile, Me.tsmDeleteFile, Me.UploadFileToServer})
        Me.ContextMenuStripEx1.MetroColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.ContextMenuStripEx1.Name = "ContextMenuStripEx1"
        Me.ContextMenuStripEx1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ContextMenuStripEx1.Size = New System.Drawing.Size(186, 114)
        Me.ContextMenuStripEx1.Style = Syncfusion.Windows.Forms.Tools.ContextMenuStripEx.ContextMenuStyle.Default
        Me.ContextMenuStripEx1.ThemeName = "Default"
        '
        'tsmAddFolder
        '
        Me.tsmAddFolder.Name = "tsmAddFolder"
        Me.tsmAddFolder.Size = New System.Drawing.Size(185, 22)
        Me.tsmAddFolder.Text = "اضف ملف"
        '
        'tsmDeleteFolder
        '
        Me.tsmDeleteFolder.Name = "tsmDeleteFolder"
        Me.tsmDeleteFolder.Size = New System.Drawing.Size(185, 22)
        Me.tsmDeleteFolder.Text = "حذف ملف"
        '
        'tsmAddFile
        '
        Me.tsmAddFile.Name = "tsmAddFile"
        Me.tsmAddFile.Size = New System.Drawing.Size(185, 22)
        Me.tsmAddFile.Text = "أضف مستند"
        '
        'tsmDeleteFile
        '
        Me.tsmDeleteFile.Name = "tsmDeleteFile"
        Me.tsmDeleteFile.Size = New System.Drawing.Size(185, 22)
        Me.tsmDeleteFile.Text = "حذف مستند"
        '
        'UploadFileToServer
        '
        Me.UploadFileToServer.Name = "UploadFileToServer"
        Me.UploadFileToServer.Size = New System.Drawing.Size(185, 22)
        Me.UploadFileToServer.Text = "Upload File To Server"
        '
        'TreeViewAdv1
        '
        TreeNodeAdvStyleInfo1.CheckBoxTickThickness = 1
        TreeNodeAdvStyleInfo1.CheckColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer))
        TreeNodeAdvStyleInfo1.EnsureDefaultOptionedChild = True
        TreeNodeAdvStyleInfo1.IntermediateCheckColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer))
        TreeNodeAdvStyleInfo1.OptionButtonColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer))
        TreeNodeAdvStyleInfo1.SelectedOptionButtonColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        TreeNodeAdvStyleInfo1.TextColor = System.Drawing.Color.SlateBlue
        TreeNodeAdvStyleInfo1.ThemesEnabled = True
        TreeNodeAdvStyleInfo2.CheckBoxTickThickness = 1
        TreeNodeAdvStyleInfo2.CheckColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer))
        TreeNodeAdvStyleInfo2.EnsureDefaultOptionedChild = True
        TreeNodeAdvStyleInfo2.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        TreeNodeAdvStyleInfo2.IntermediateCheckColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer))
        TreeNodeAdvStyleInfo2.OptionButtonColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer))
        TreeNodeAdvStyleInfo2.SelectedOptionButtonColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        TreeNodeAdvStyleInfo2.TextColor = System.Drawing.Color.CornflowerBlue
        TreeNodeAdvStyleInfo2.ThemesEnabled = True
        TreeNodeAdvStyleInfo3.CheckBoxTickThickness = 1
        TreeNodeAdvStyleInfo3.CheckColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer))
        TreeNodeAdvStyleInfo3.EnsureDefaultOptionedChild = True
        TreeNodeAdvStyleInfo3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        TreeNodeAdvStyleInfo3.IntermediateCheckColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer))
        TreeNodeAdvStyleInfo3.OptionButtonColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer))
        TreeNodeAdvStyleInfo3.SelectedOptionButtonColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        TreeNodeAdvStyleInfo3.TextColor = System.Drawing.Color.Purple
        TreeNodeAdvStyleInfo3.ThemesEnabled = True
        TreeNodeAdvStyleInfo4.CheckBoxTickThickness = 1
        TreeNodeAdvStyleInfo4.CheckColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer))
        TreeNodeAdvStyleInfo4.EnsureDefaultOptionedChild = True
        TreeNodeAdvStyleInfo4.Font = New System.Drawing.Font("Tahoma", 13.0!, System.Drawing.FontStyle.Bold)
        TreeNodeAdvStyleInfo4.IntermediateCheckColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer))
        TreeNodeAdvStyleInfo4.OptionButtonColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer))
        TreeNodeAdvStyleInfo4.SelectedOptionButtonColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        TreeNodeAdvStyleInfo4.TextColor = System.Drawing.Color.DarkBlue
        TreeNodeAdvStyleInfo4.ThemesEnabled = True
        TreeNodeAdvStyleInfo5.BaseStyle = ""
        TreeNodeAdvStyleInfo5.CheckBoxTickThickness = 1
        TreeNodeAdvStyleInfo5.CheckColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer))
        TreeNodeAdvStyleInfo5.EnsureDefaultOptionedChild = True
        TreeNodeAdvStyleInfo5.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        TreeNodeAdvStyleInfo5.IntermediateCheckColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer))
        TreeNodeAdvStyleInfo5.OptionButtonColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer))
        TreeNodeAdvStyleInfo5.SelectedOptionButtonColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        TreeNodeAdvStyleInfo5.TextColor = System.Drawing.Color.DarkSlateGray
        TreeNodeAdvStyleInfo5.ThemesEnabled = False
        Me.TreeViewAdv1.BaseStylePairs.AddRange(New Syncfusion.Windows.Forms.Tools.StyleNamePair() {New Syncfusion.Windows.Forms.Tools.StyleNamePair("NodeLevel4", TreeNodeAdvStyleInfo1), New Syncfusion.Windows.Forms.Tools.StyleNamePair("NodeLevel3", TreeNodeAdvStyleInfo2), New Syncfusion.Windows.Forms.Tools.StyleNamePair("NodeLevel2", TreeNodeAdvStyleInfo3), New Syncfusion.Windows.Forms.Tools.StyleNamePair("NodeLevel1", TreeNodeAdvStyleInfo4), New Syncfusion.Windows.Forms.Tools.StyleNamePair("Standard", TreeNodeAdvStyleInfo5)})
        Me.TreeViewAdv1.BeforeTouchSize = New System.Drawing.Size(565, 264)
        Me.TreeViewAdv1.BorderColor = System.Drawing.Color.DodgerBlue
        Me.TreeViewAdv1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeViewAdv1.ContextMenuStrip = Me.ContextMenuStripEx1
        Me.TreeViewAdv1.Dock = System.Windows.Forms.DockStyle.Right
        Me.TreeViewAdv1.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TreeViewAdv1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.TreeViewAdv1.HelpTextControl.BaseThemeName = Nothing
        Me.TreeViewAdv1.HelpTextControl.Location = New System.Drawing.Point(0, 0)
        Me.TreeViewAdv1.HelpTextControl.Name = ""
        Me.TreeViewAdv1.HelpTextControl.Size = New System.Drawing.Size(392, 112)
        Me.TreeViewAdv1.HelpTextControl.TabIndex = 0
        Me.TreeViewAdv1.HelpTextControl.Visible = True
        Me.TreeViewAdv1.InactiveSelectedNodeForeColor = System.Drawing.SystemColors.ControlText
        Me.TreeViewAdv1.Indent = 25
        Me.TreeViewAdv1.ItemHeight = 25
        Me.TreeViewAdv1.LineColor = System.Drawing.Color.IndianRed
        Me.TreeViewAdv1.LineStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.TreeViewAdv1.Location = New System.Drawing.Point(261, 0)
        Me.TreeViewAdv1.MetroColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.TreeViewAdv1.Name = "TreeViewAdv1"
        Me.TreeViewAdv1.SelectedNodeForeColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TreeViewAdv1.ShowDragNodeCue = False
        Me.TreeViewAdv1.Size = New System.Drawing.Size(565, 264)
        Me.TreeViewAdv1.TabIndex = 75
        Me.TreeViewAdv1.Text = "TreeViewAdv1"
        Me.TreeViewAdv1.ThemesEnabled = False
        Me.TreeViewAdv1.ThemeStyle.TreeNodeAdvStyle.CheckBoxTickThickness = 0
        Me.TreeViewAdv1.ThemeStyle.TreeNodeAdvStyle.EnsureDefaultOptionedChild = True
        Me.TreeViewAdv1.ToolTipControl.BaseThemeName = Nothing
        Me.TreeViewAdv1.ToolTipControl.Location = New System.Drawing.Point(0, 0)
        Me.TreeViewAdv1.ToolTipControl.Name = ""
        Me.TreeViewAdv1.ToolTipControl.Size = New System.Drawing.Size(392, 112)
        Me.TreeViewAdv1.ToolTipControl.TabIndex = 0
        Me.TreeViewAdv1.ToolTipControl.Visible = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(129, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 25)
        Me.Label1.TabIndex = 76
        Me.Label1.Text = "حجم الملفات:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 43.75!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 56.25!))
        Me.TableLayoutPanel1.Controls.Add(Me.txtRecord_Count, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtRecord_Size, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 209)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(224, 49)
        Me.TableLayoutPanel1.TabIndex = 77
        '
        'txtRecord_Count
        '
        Me.txtRecord_Count.AutoSize = True
        Me.txtRecord_Count.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRecord_Count.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecord_Count.Location = New System.Drawing.Point(3, 0)
        Me.txtRecord_Count.Name = "txtRecord_Count"
        Me.txtRecord_Count.Size = New System.Drawing.Size(120, 24)
        Me.txtRecord_Count.TabIndex = 76
        Me.txtRecord_Count.Text = "0"
        Me.txtRecord_Count.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtRecord_Size
        '
        Me.txtRecord_Size.AutoSize = True
        Me.txtRecord_Size.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRecord_Size.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecord_Size.Location = New System.Drawing.Point(3, 24)
        Me.txtRecord_Size.Name = "txtRecord_Size"
        Me.txtRecord_Size.Size = New System.Drawing.Size(120, 25)
        Me.txtRecord_Size.TabIndex = 76
        Me.txtRecord_Size.Text = "0"
        Me.txtRecord_Size.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(129, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 24)
        Me.Label2.TabIndex = 76
        Me.Label2.Text = "عدد الملفات:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMustSaveNote
        '
        Me.lblMustSaveNote.AutoSize = True
        Me.lblMustSaveNote.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblMustSaveNote.Location = New System.Drawing.Point(20, 16)
        Me.lblMustSaveNote.Name = "lblMustSaveNote"
        Me.lblMustSaveNote.Size = New System.Drawing.Size(186, 19)
        Me.lblMustSaveNote.TabIndex = 2
        Me.lblMustSaveNote.Text = "Case Data Must be Saved"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Label3.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label3.Location = New System.Drawing.Point(20, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(164, 19)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Press F1 to add folder"
        Me.Label3.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Label4.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.Label4.Location = New System.Drawing.Point(20, 93)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(147, 19)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Press F2 to add File"
        Me.Label4.Visible = False
        '
        'UC_FTP_Folders
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblMustSaveNote)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.TreeViewAdv1)
        Me.Controls.Add(Me.grpLocationInfo)
        Me.Name = "UC_FTP_Folders"
        Me.Size = New System.Drawing.Size(826, 418)
        Me.grpLocationInfo.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.ContextMenuStripEx1.ResumeLayout(False)
        CType(Me.TreeViewAdv1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CtrSaveCancle1 As NorreNor.ctrSaveCancle
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtNoteType As NorreNor.ctrTextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents lblFileName As System.Windows.Forms.Label
    Friend WithEvents grpLocationInfo As Guna.UI2.WinForms.Guna2GroupBox
    Friend WithEvents CtrMyLabel1 As NorreNor.ctrMyLabel
    Friend WithEvents btnOpenFileToSave As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents TreeMenuItem2 As Syncfusion.Windows.Forms.Tools.TreeMenuItem
    Friend WithEvents TreeMenuItem3 As Syncfusion.Windows.Forms.Tools.TreeMenuItem
    Friend WithEvents ParentBarItem1 As Syncfusion.Windows.Forms.Tools.XPMenus.ParentBarItem
    Friend WithEvents BarItem1 As Syncfusion.Windows.Forms.Tools.XPMenus.BarItem
    Friend WithEvents BarItem2 As Syncfusion.Windows.Forms.Tools.XPMenus.BarItem
    Friend WithEvents BarItem3 As Syncfusion.Windows.Forms.Tools.XPMenus.BarItem
    Friend WithEvents BarItem4 As Syncfusion.Windows.Forms.Tools.XPMenus.BarItem
    Friend WithEvents ContextMenuStripEx1 As Syncfusion.Windows.Forms.Tools.ContextMenuStripEx
    Friend WithEvents tsmAddFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmDeleteFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmAddFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmDeleteFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TreeViewAdv1 As Syncfusion.Windows.Forms.Tools.TreeViewAdv
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtRecord_Count As System.Windows.Forms.Label
    Friend WithEvents txtRecord_Size As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblMustSaveNote As System.Windows.Forms.Label
    Friend WithEvents UploadFileToServer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblFolderChosenName As Label
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
End Class
