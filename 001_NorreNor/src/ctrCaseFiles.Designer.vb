<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctrCaseFiles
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctrCaseFiles))
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim StateProperties1 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties2 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties3 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties4 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties5 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties6 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties7 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties8 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnOpenFolder = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblFolderName = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.lblFileName = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.CtrFolders1 = New CtrFolders()
        Me.CtrRowCounter1 = New ctrRowCounter()
        Me.dgvExecutionMethod = New ctrDataGridView(Me.components)
        Me.strNoteType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CtrEditDeleteAdd1 = New CtrEditDeleteAdd()
        Me.grpLocationInfo = New Guna.UI2.WinForms.Guna2GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnOpenFileToSave = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.CtrMyLabel2 = New ctrMyLabel()
        Me.CtrMyLabel1 = New ctrMyLabel()
        Me.txtNote = New ctrTextBox()
        Me.txtNoteType = New ctrTextBox()
        Me.CtrSaveCancle1 = New ctrSaveCancle()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpLocationInfo.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 87.42603!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.57396!))
        Me.TableLayoutPanel3.Controls.Add(Me.CtrRowCounter1, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.btnOpenFolder, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.dgvExecutionMethod, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.CtrEditDeleteAdd1, 1, 1)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 32)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(2)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 2.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(676, 269)
        Me.TableLayoutPanel3.TabIndex = 12
        '
        'btnOpenFolder
        '
        Me.btnOpenFolder.Animated = True
        Me.btnOpenFolder.AnimationHoverSpeed = 0.07!
        Me.btnOpenFolder.AnimationSpeed = 0.03!
        Me.btnOpenFolder.BackColor = System.Drawing.Color.Transparent
        Me.btnOpenFolder.BaseColor = System.Drawing.Color.White
        Me.btnOpenFolder.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.btnOpenFolder.BorderSize = 2
        Me.btnOpenFolder.CheckedBaseColor = System.Drawing.Color.Gray
        Me.btnOpenFolder.CheckedBorderColor = System.Drawing.Color.Black
        Me.btnOpenFolder.CheckedForeColor = System.Drawing.Color.White
        Me.btnOpenFolder.CheckedImage = CType(resources.GetObject("btnOpenFolder.CheckedImage"), System.Drawing.Image)
        Me.btnOpenFolder.CheckedLineColor = System.Drawing.Color.DimGray
        Me.btnOpenFolder.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnOpenFolder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnOpenFolder.FocusedColor = System.Drawing.Color.Empty
        Me.btnOpenFolder.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenFolder.ForeColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.btnOpenFolder.Image = Nothing
        Me.btnOpenFolder.ImageSize = New System.Drawing.Size(20, 20)
        Me.btnOpenFolder.LineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btnOpenFolder.Location = New System.Drawing.Point(3, 236)
        Me.btnOpenFolder.Name = "btnOpenFolder"
        Me.btnOpenFolder.OnHoverBaseColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnOpenFolder.OnHoverBorderColor = System.Drawing.Color.Black
        Me.btnOpenFolder.OnHoverForeColor = System.Drawing.Color.White
        Me.btnOpenFolder.OnHoverImage = Nothing
        Me.btnOpenFolder.OnHoverLineColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.btnOpenFolder.OnPressedColor = System.Drawing.Color.Black
        Me.btnOpenFolder.Size = New System.Drawing.Size(79, 30)
        Me.btnOpenFolder.TabIndex = 74
        Me.btnOpenFolder.Text = "فتح المستند"
        Me.btnOpenFolder.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.55224!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 85.44776!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblFolderName, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(676, 29)
        Me.TableLayoutPanel1.TabIndex = 11
        '
        'lblFolderName
        '
        Me.lblFolderName.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFolderName.AutoSize = True
        Me.lblFolderName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFolderName.Location = New System.Drawing.Point(3, 0)
        Me.lblFolderName.Name = "lblFolderName"
        Me.lblFolderName.Size = New System.Drawing.Size(572, 29)
        Me.lblFolderName.TabIndex = 10
        Me.lblFolderName.Text = "--"
        Me.lblFolderName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Brown
        Me.Label3.Location = New System.Drawing.Point(581, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 29)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "اسم الملف:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'lblFileName
        '
        Me.lblFileName.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFileName.AutoSize = True
        Me.lblFileName.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblFileName.Location = New System.Drawing.Point(3, 0)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.Size = New System.Drawing.Size(453, 25)
        Me.lblFileName.TabIndex = 10
        Me.lblFileName.Text = "--"
        Me.lblFileName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(690, 503)
        Me.TabControl1.TabIndex = 5
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.CtrFolders1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(682, 477)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "الملفات"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel3)
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage2.Controls.Add(Me.grpLocationInfo)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(682, 477)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "المستندات"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'CtrFolders1
        '
        Me.CtrFolders1.BackColor = System.Drawing.Color.White
        Me.CtrFolders1.blnSucessOperation = False
        Me.CtrFolders1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrFolders1.enumFilesType = CType(0, Common.Globals.FilesTypeLocations)
        Me.CtrFolders1.intMyCaseID = Nothing
        Me.CtrFolders1.intSubFolderCode = Nothing
        Me.CtrFolders1.Location = New System.Drawing.Point(3, 3)
        Me.CtrFolders1.lstFolderData = Nothing
        Me.CtrFolders1.lstOrginalFolderData = Nothing
        Me.CtrFolders1.Margin = New System.Windows.Forms.Padding(4)
        Me.CtrFolders1.Name = "CtrFolders1"
        Me.CtrFolders1.Size = New System.Drawing.Size(676, 471)
        Me.CtrFolders1.strCategoryFolderName = Nothing
        Me.CtrFolders1.strCFilePath = Nothing
        Me.CtrFolders1.strOldFilePath = Nothing
        Me.CtrFolders1.strOldFolderName = Nothing
        Me.CtrFolders1.strOldFolderPath = Nothing
        Me.CtrFolders1.strSubFolderName = Nothing
        Me.CtrFolders1.TabIndex = 17
        '
        'CtrRowCounter1
        '
        Me.CtrRowCounter1.BackColor = System.Drawing.Color.White
        Me.CtrRowCounter1.CountableGrid = Nothing
        Me.CtrRowCounter1.ForeColor = System.Drawing.Color.Brown
        Me.CtrRowCounter1.Location = New System.Drawing.Point(520, 237)
        Me.CtrRowCounter1.Margin = New System.Windows.Forms.Padding(4)
        Me.CtrRowCounter1.Name = "CtrRowCounter1"
        Me.CtrRowCounter1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CtrRowCounter1.Size = New System.Drawing.Size(152, 18)
        Me.CtrRowCounter1.strRowNumber = 0
        Me.CtrRowCounter1.strTotalRowNumber = "0"
        Me.CtrRowCounter1.TabIndex = 1
        '
        'dgvExecutionMethod
        '
        Me.dgvExecutionMethod.AllowCustomTheming = False
        Me.dgvExecutionMethod.AllowUserToAddRows = False
        Me.dgvExecutionMethod.AllowUserToDeleteRows = False
        Me.dgvExecutionMethod.AllowUserToResizeRows = False
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        Me.dgvExecutionMethod.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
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
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.Teal
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Segoe UI Semibold", 11.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvExecutionMethod.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dgvExecutionMethod.ColumnHeadersHeight = 40
        Me.dgvExecutionMethod.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.strNoteType})
        Me.dgvExecutionMethod.CurrentTheme.AlternatingRowsStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.dgvExecutionMethod.CurrentTheme.AlternatingRowsStyle.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.dgvExecutionMethod.CurrentTheme.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Black
        Me.dgvExecutionMethod.CurrentTheme.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.dgvExecutionMethod.CurrentTheme.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.White
        Me.dgvExecutionMethod.CurrentTheme.BackColor = System.Drawing.Color.Teal
        Me.dgvExecutionMethod.CurrentTheme.GridColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.dgvExecutionMethod.CurrentTheme.HeaderStyle.BackColor = System.Drawing.Color.Teal
        Me.dgvExecutionMethod.CurrentTheme.HeaderStyle.Font = New System.Drawing.Font("Segoe UI Semibold", 11.75!, System.Drawing.FontStyle.Bold)
        Me.dgvExecutionMethod.CurrentTheme.HeaderStyle.ForeColor = System.Drawing.Color.White
        Me.dgvExecutionMethod.CurrentTheme.Name = Nothing
        Me.dgvExecutionMethod.CurrentTheme.RowsStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvExecutionMethod.CurrentTheme.RowsStyle.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.dgvExecutionMethod.CurrentTheme.RowsStyle.ForeColor = System.Drawing.Color.Black
        Me.dgvExecutionMethod.CurrentTheme.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.dgvExecutionMethod.CurrentTheme.RowsStyle.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvExecutionMethod.DefaultCellStyle = DataGridViewCellStyle9
        Me.dgvExecutionMethod.EnableHeadersVisualStyles = False
        Me.dgvExecutionMethod.GridColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.dgvExecutionMethod.HeaderBackColor = System.Drawing.Color.Teal
        Me.dgvExecutionMethod.HeaderBgColor = System.Drawing.Color.Empty
        Me.dgvExecutionMethod.HeaderForeColor = System.Drawing.Color.White
        Me.dgvExecutionMethod.intCourtId = Nothing
        Me.dgvExecutionMethod.Location = New System.Drawing.Point(88, 5)
        Me.dgvExecutionMethod.MultiSelect = False
        Me.dgvExecutionMethod.Name = "dgvExecutionMethod"
        Me.dgvExecutionMethod.objParentForm = Nothing
        Me.dgvExecutionMethod.objScreenParam = Nothing
        Me.dgvExecutionMethod.objScreenTypeEnum = Common.Globals.ScreenTypeEnum.Search
        Me.dgvExecutionMethod.ReadOnly = True
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.IndianRed
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvExecutionMethod.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvExecutionMethod.RowHeadersVisible = False
        Me.dgvExecutionMethod.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvExecutionMethod.RowTemplate.Height = 40
        Me.dgvExecutionMethod.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvExecutionMethod.Size = New System.Drawing.Size(585, 225)
        Me.dgvExecutionMethod.strLogicalName = Nothing
        Me.dgvExecutionMethod.TabIndex = 0
        Me.dgvExecutionMethod.Theme = CType(11, Bunifu.UI.WinForms.BunifuDataGridView.PresetThemes)
        '
        'strNoteType
        '
        Me.strNoteType.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.strNoteType.DataPropertyName = "strFileName"
        Me.strNoteType.HeaderText = "اسم المستند"
        Me.strNoteType.Name = "strNoteType"
        Me.strNoteType.ReadOnly = True
        Me.strNoteType.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.strNoteType.ToolTipText = "أنقر لفتح الملف"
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
        Me.CtrEditDeleteAdd1.btnSelectEnabled = True
        Me.CtrEditDeleteAdd1.btnSelectVisible = False
        Me.CtrEditDeleteAdd1.btnUpdateEnabled = False
        Me.CtrEditDeleteAdd1.btnUpdateVisible = False
        Me.CtrEditDeleteAdd1.enmStatusMsg = CtrEditDeleteAdd.StatusEnum.None
        Me.CtrEditDeleteAdd1.Location = New System.Drawing.Point(12, 6)
        Me.CtrEditDeleteAdd1.MajorFourmEnmType = CType(0, Common.Globals.MajorFourmEnm)
        Me.CtrEditDeleteAdd1.Margin = New System.Windows.Forms.Padding(4)
        Me.CtrEditDeleteAdd1.Name = "CtrEditDeleteAdd1"
        Me.CtrEditDeleteAdd1.Size = New System.Drawing.Size(69, 63)
        Me.CtrEditDeleteAdd1.TabIndex = 0
        '
        'grpLocationInfo
        '
        Me.grpLocationInfo.BackColor = System.Drawing.Color.White
        Me.grpLocationInfo.BorderColor = System.Drawing.Color.DodgerBlue
        Me.grpLocationInfo.BorderRadius = 1
        Me.grpLocationInfo.Controls.Add(Me.Panel1)
        Me.grpLocationInfo.Controls.Add(Me.CtrSaveCancle1)
        Me.grpLocationInfo.CustomBorderColor = System.Drawing.Color.Teal
        Me.grpLocationInfo.CustomBorderThickness = New System.Windows.Forms.Padding(0, 32, 0, 0)
        Me.grpLocationInfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grpLocationInfo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpLocationInfo.ForeColor = System.Drawing.Color.White
        Me.grpLocationInfo.Location = New System.Drawing.Point(3, 301)
        Me.grpLocationInfo.Name = "grpLocationInfo"
        Me.grpLocationInfo.ShadowDecoration.Parent = Me.grpLocationInfo
        Me.grpLocationInfo.Size = New System.Drawing.Size(676, 173)
        Me.grpLocationInfo.TabIndex = 13
        Me.grpLocationInfo.Text = "معلومات المستند"
        Me.grpLocationInfo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel1.Location = New System.Drawing.Point(45, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(624, 92)
        Me.Panel1.TabIndex = 1
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 83.33334!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 52.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.btnOpenFileToSave, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.CtrMyLabel2, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.CtrMyLabel1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtNote, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.txtNoteType, 1, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 58.33333!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 58.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(624, 92)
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
        Me.btnOpenFileToSave.CheckedImage = CType(resources.GetObject("btnOpenFileToSave.CheckedImage"), System.Drawing.Image)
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
        Me.btnOpenFileToSave.Size = New System.Drawing.Size(47, 28)
        Me.btnOpenFileToSave.TabIndex = 74
        Me.btnOpenFileToSave.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CtrMyLabel2
        '
        Me.CtrMyLabel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel2.Location = New System.Drawing.Point(530, 35)
        Me.CtrMyLabel2.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel2.Name = "CtrMyLabel2"
        Me.CtrMyLabel2.Size = New System.Drawing.Size(93, 56)
        Me.CtrMyLabel2.strSetLabelName = Nothing
        Me.CtrMyLabel2.strSetLabelText = "الملاحظات:"
        Me.CtrMyLabel2.TabIndex = 14
        '
        'CtrMyLabel1
        '
        Me.CtrMyLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel1.Location = New System.Drawing.Point(530, 1)
        Me.CtrMyLabel1.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel1.Name = "CtrMyLabel1"
        Me.CtrMyLabel1.Size = New System.Drawing.Size(93, 32)
        Me.CtrMyLabel1.strSetLabelName = Nothing
        Me.CtrMyLabel1.strSetLabelText = "اسم المستند:"
        Me.CtrMyLabel1.TabIndex = 15
        '
        'txtNote
        '
        Me.txtNote.AcceptsReturn = False
        Me.txtNote.AcceptsTab = False
        Me.txtNote.AnimationSpeed = 200
        Me.txtNote.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtNote.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtNote.AutoScroll = True
        Me.txtNote.BackColor = System.Drawing.Color.White
        Me.txtNote.BackgroundImage = CType(resources.GetObject("txtNote.BackgroundImage"), System.Drawing.Image)
        Me.txtNote.blnApplyLanguageOnFocus = True
        Me.txtNote.blnInputParmeter = False
        Me.txtNote.blnSkipEnter = False
        Me.txtNote.blnUseArabicLanguage = True
        Me.txtNote.BorderColorActive = System.Drawing.Color.DodgerBlue
        Me.txtNote.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtNote.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNote.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtNote.BorderRadius = 1
        Me.txtNote.BorderThickness = 1
        Me.txtNote.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtNote.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNote.dblRangeEnd = Nothing
        Me.txtNote.dblRangeStart = Nothing
        Me.txtNote.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtNote.DefaultText = ""
        Me.txtNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNote.enmValidationPattern = ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtNote.FillColor = System.Drawing.Color.White
        Me.txtNote.ForeColor = System.Drawing.Color.Black
        Me.txtNote.HideSelection = True
        Me.txtNote.IconLeft = Nothing
        Me.txtNote.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNote.IconPadding = 10
        Me.txtNote.IconRight = Nothing
        Me.txtNote.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNote.Lines = New String(-1) {}
        Me.txtNote.Location = New System.Drawing.Point(56, 37)
        Me.txtNote.MaxLength = 32767
        Me.txtNote.MinimumSize = New System.Drawing.Size(100, 25)
        Me.txtNote.Modified = False
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        StateProperties1.BorderColor = System.Drawing.Color.DodgerBlue
        StateProperties1.FillColor = System.Drawing.Color.Empty
        StateProperties1.ForeColor = System.Drawing.Color.Empty
        StateProperties1.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtNote.OnActiveState = StateProperties1
        StateProperties2.BorderColor = System.Drawing.Color.Empty
        StateProperties2.FillColor = System.Drawing.Color.White
        StateProperties2.ForeColor = System.Drawing.Color.Empty
        StateProperties2.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtNote.OnDisabledState = StateProperties2
        StateProperties3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties3.FillColor = System.Drawing.Color.Empty
        StateProperties3.ForeColor = System.Drawing.Color.Empty
        StateProperties3.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtNote.OnHoverState = StateProperties3
        StateProperties4.BorderColor = System.Drawing.Color.Silver
        StateProperties4.FillColor = System.Drawing.Color.White
        StateProperties4.ForeColor = System.Drawing.Color.Empty
        StateProperties4.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtNote.OnIdleState = StateProperties4
        Me.txtNote.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtNote.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtNote.PlaceholderText = "أدخل ملاحظة"
        Me.txtNote.ReadOnly = False
        Me.txtNote.Required = False
        Me.txtNote.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtNote.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtNote.SelectedText = ""
        Me.txtNote.SelectionLength = 0
        Me.txtNote.SelectionStart = 0
        Me.txtNote.ShortcutsEnabled = True
        Me.txtNote.Size = New System.Drawing.Size(470, 52)
        Me.txtNote.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtNote.TabIndex = 8
        Me.txtNote.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtNote.TextMarginBottom = 0
        Me.txtNote.TextMarginLeft = 5
        Me.txtNote.TextMarginTop = 0
        Me.txtNote.TextPlaceholder = "أدخل ملاحظة"
        Me.txtNote.UseSystemPasswordChar = False
        Me.txtNote.WordWrap = True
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
        Me.txtNoteType.enmValidationPattern = ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtNoteType.FillColor = System.Drawing.Color.White
        Me.txtNoteType.ForeColor = System.Drawing.Color.Black
        Me.txtNoteType.HideSelection = True
        Me.txtNoteType.IconLeft = Nothing
        Me.txtNoteType.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNoteType.IconPadding = 10
        Me.txtNoteType.IconRight = Nothing
        Me.txtNoteType.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNoteType.Lines = New String(-1) {}
        Me.txtNoteType.Location = New System.Drawing.Point(56, 3)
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
        Me.txtNoteType.Size = New System.Drawing.Size(470, 28)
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
        Me.CtrSaveCancle1.Location = New System.Drawing.Point(276, 136)
        Me.CtrSaveCancle1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CtrSaveCancle1.Name = "CtrSaveCancle1"
        Me.CtrSaveCancle1.Size = New System.Drawing.Size(170, 32)
        Me.CtrSaveCancle1.TabIndex = 0
        '
        'ctrCaseFiles
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "ctrCaseFiles"
        Me.Size = New System.Drawing.Size(690, 503)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpLocationInfo.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtrSaveCancle1 As ctrSaveCancle
    Friend WithEvents dgvExecutionMethod As ctrDataGridView
    Friend WithEvents CtrEditDeleteAdd1 As CtrEditDeleteAdd
    Friend WithEvents Panel1 As Panel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents txtNoteType As ctrTextBox
    Friend WithEvents CtrRowCounter1 As ctrRowCounter
    Friend WithEvents txtNote As ctrTextBox
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents strNoteType As DataGridViewTextBoxColumn
    Friend WithEvents CtrFolders1 As CtrFolders
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Label3 As Label
    Friend WithEvents lblFolderName As Label
    Friend WithEvents lblFileName As Label
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents grpLocationInfo As Guna.UI2.WinForms.Guna2GroupBox
    Friend WithEvents CtrMyLabel2 As ctrMyLabel
    Friend WithEvents CtrMyLabel1 As ctrMyLabel
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents btnOpenFolder As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents btnOpenFileToSave As Guna.UI.WinForms.GunaAdvenceButton
End Class
