<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ctrPanelAssign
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.grbAssignJudges = New System.Windows.Forms.GroupBox()
        Me.CtrLabel1 = New Global.NorreNor.ctrLabel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblAllJudges = New Global.NorreNor.ctrLabel()
        Me.lsbAlljudges = New Global.NorreNor.ctrListBox()
        Me.tblAssignedJudges = New System.Windows.Forms.TableLayoutPanel()
        Me.lsbAssignedJudges = New Global.NorreNor.ctrListBox()
        Me.lblAssignedJudges = New Global.NorreNor.ctrLabel()
        Me.CtrScreenOpener1 = New Global.NorreNor.ctrScreenOpener()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnAssignJudge = New Guna.UI.WinForms.GunaButton()
        Me.pnlGetNew = New System.Windows.Forms.Panel()
        Me.btnRemoveAssignedJudge = New Guna.UI.WinForms.GunaButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnGetCase = New Guna.UI.WinForms.GunaButton()
        Me.dgvExecutionMethod = New Global.NorreNor.ctrDataGridView(Me.components)
        Me.strFullName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grbAssignJudges.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tblAssignedJudges.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnlGetNew.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grbAssignJudges
        '
        Me.grbAssignJudges.BackColor = System.Drawing.Color.White
        Me.grbAssignJudges.Controls.Add(Me.CtrLabel1)
        Me.grbAssignJudges.Controls.Add(Me.TableLayoutPanel1)
        Me.grbAssignJudges.Controls.Add(Me.tblAssignedJudges)
        Me.grbAssignJudges.Controls.Add(Me.CtrScreenOpener1)
        Me.grbAssignJudges.Controls.Add(Me.Panel2)
        Me.grbAssignJudges.Controls.Add(Me.pnlGetNew)
        Me.grbAssignJudges.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grbAssignJudges.Location = New System.Drawing.Point(0, 0)
        Me.grbAssignJudges.Name = "grbAssignJudges"
        Me.grbAssignJudges.Size = New System.Drawing.Size(734, 471)
        Me.grbAssignJudges.TabIndex = 0
        Me.grbAssignJudges.TabStop = False
        '
        'CtrLabel1
        '
        Me.CtrLabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CtrLabel1.AutoSize = True
        Me.CtrLabel1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.CtrLabel1.ForeColor = System.Drawing.Color.MediumBlue
        Me.CtrLabel1.Location = New System.Drawing.Point(63, 443)
        Me.CtrLabel1.Name = "CtrLabel1"
        Me.CtrLabel1.Required = False
        Me.CtrLabel1.Size = New System.Drawing.Size(651, 13)
        Me.CtrLabel1.TabIndex = 10
        Me.CtrLabel1.Text = "لإضافة هيئة جديدة الرجاء الذهاب الى شاشة القضاء في قائمة الاعدادات بعد حفظ التعدي" &
    "لات و اغلاق شاشة انشاء\تجديد قضية"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblAllJudges, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lsbAlljudges, 0, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(432, 13)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.796163!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 95.20383!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(293, 417)
        Me.TableLayoutPanel1.TabIndex = 8
        '
        'lblAllJudges
        '
        Me.lblAllJudges.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblAllJudges.AutoSize = True
        Me.lblAllJudges.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAllJudges.Location = New System.Drawing.Point(86, 0)
        Me.lblAllJudges.Name = "lblAllJudges"
        Me.lblAllJudges.Required = False
        Me.lblAllJudges.Size = New System.Drawing.Size(121, 16)
        Me.lblAllJudges.TabIndex = 5
        Me.lblAllJudges.Text = "الهيئات الغير معينة"
        '
        'lsbAlljudges
        '
        Me.lsbAlljudges.blnAllowSearch = True
        Me.lsbAlljudges.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lsbAlljudges.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsbAlljudges.FormattingEnabled = True
        Me.lsbAlljudges.HorizontalScrollbar = True
        Me.lsbAlljudges.KeepYellowIfReadOnly = False
        Me.lsbAlljudges.Location = New System.Drawing.Point(3, 23)
        Me.lsbAlljudges.Name = "lsbAlljudges"
        Me.lsbAlljudges.RelatedToScreenOperation = True
        Me.lsbAlljudges.Required = False
        Me.lsbAlljudges.ScrollAlwaysVisible = True
        Me.lsbAlljudges.Size = New System.Drawing.Size(287, 391)
        Me.lsbAlljudges.TabIndex = 1
        '
        'tblAssignedJudges
        '
        Me.tblAssignedJudges.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tblAssignedJudges.ColumnCount = 1
        Me.tblAssignedJudges.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblAssignedJudges.Controls.Add(Me.lsbAssignedJudges, 0, 1)
        Me.tblAssignedJudges.Controls.Add(Me.lblAssignedJudges, 0, 0)
        Me.tblAssignedJudges.Location = New System.Drawing.Point(8, 13)
        Me.tblAssignedJudges.Name = "tblAssignedJudges"
        Me.tblAssignedJudges.RowCount = 2
        Me.tblAssignedJudges.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.076739!))
        Me.tblAssignedJudges.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 95.92326!))
        Me.tblAssignedJudges.Size = New System.Drawing.Size(336, 417)
        Me.tblAssignedJudges.TabIndex = 7
        '
        'lsbAssignedJudges
        '
        Me.lsbAssignedJudges.blnAllowSearch = True
        Me.lsbAssignedJudges.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lsbAssignedJudges.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsbAssignedJudges.FormattingEnabled = True
        Me.lsbAssignedJudges.HorizontalScrollbar = True
        Me.lsbAssignedJudges.KeepYellowIfReadOnly = False
        Me.lsbAssignedJudges.Location = New System.Drawing.Point(3, 20)
        Me.lsbAssignedJudges.Name = "lsbAssignedJudges"
        Me.lsbAssignedJudges.RelatedToScreenOperation = True
        Me.lsbAssignedJudges.Required = True
        Me.lsbAssignedJudges.ScrollAlwaysVisible = True
        Me.lsbAssignedJudges.Size = New System.Drawing.Size(330, 394)
        Me.lsbAssignedJudges.TabIndex = 0
        '
        'lblAssignedJudges
        '
        Me.lblAssignedJudges.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblAssignedJudges.AutoSize = True
        Me.lblAssignedJudges.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAssignedJudges.Location = New System.Drawing.Point(123, 0)
        Me.lblAssignedJudges.Name = "lblAssignedJudges"
        Me.lblAssignedJudges.Required = False
        Me.lblAssignedJudges.Size = New System.Drawing.Size(91, 16)
        Me.lblAssignedJudges.TabIndex = 4
        Me.lblAssignedJudges.Text = "الهيئة المعينة"
        '
        'CtrScreenOpener1
        '
        Me.CtrScreenOpener1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CtrScreenOpener1.BackColor = System.Drawing.Color.Black
        Me.CtrScreenOpener1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.CtrScreenOpener1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CtrScreenOpener1.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.CtrScreenOpener1.intCourtType = Nothing
        Me.CtrScreenOpener1.intLocation = Nothing
        Me.CtrScreenOpener1.intPartyCode = Nothing
        Me.CtrScreenOpener1.intRegBook = Nothing
        Me.CtrScreenOpener1.Location = New System.Drawing.Point(349, 146)
        Me.CtrScreenOpener1.lstBaseData = Nothing
        Me.CtrScreenOpener1.lstBaseDataThree = Nothing
        Me.CtrScreenOpener1.lstBaseDataTwo = Nothing
        Me.CtrScreenOpener1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CtrScreenOpener1.MyObjData = Nothing
        Me.CtrScreenOpener1.Name = "CtrScreenOpener1"
        Me.CtrScreenOpener1.ScreenLookupType = ctrScreenOpener.LookupEnum.NONE
        Me.CtrScreenOpener1.ScreenParticipantType = Common.Globals.ParticipantType.Appeal
        Me.CtrScreenOpener1.Size = New System.Drawing.Size(25, 18)
        Me.CtrScreenOpener1.strButtonText = "..."
        Me.CtrScreenOpener1.TabIndex = 9
        Me.CtrScreenOpener1.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.btnAssignJudge)
        Me.Panel2.Location = New System.Drawing.Point(359, 68)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(59, 26)
        Me.Panel2.TabIndex = 70
        '
        'btnAssignJudge
        '
        Me.btnAssignJudge.AnimationHoverSpeed = 0.07!
        Me.btnAssignJudge.AnimationSpeed = 0.03!
        Me.btnAssignJudge.BackColor = System.Drawing.Color.White
        Me.btnAssignJudge.BaseColor = System.Drawing.Color.White
        Me.btnAssignJudge.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.btnAssignJudge.BorderSize = 1
        Me.btnAssignJudge.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAssignJudge.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAssignJudge.FocusedColor = System.Drawing.Color.Empty
        Me.btnAssignJudge.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAssignJudge.ForeColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.btnAssignJudge.Image = Nothing
        Me.btnAssignJudge.ImageAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.btnAssignJudge.ImageSize = New System.Drawing.Size(20, 20)
        Me.btnAssignJudge.Location = New System.Drawing.Point(0, 0)
        Me.btnAssignJudge.Name = "btnAssignJudge"
        Me.btnAssignJudge.OnHoverBaseColor = System.Drawing.Color.Khaki
        Me.btnAssignJudge.OnHoverBorderColor = System.Drawing.Color.DarkGoldenrod
        Me.btnAssignJudge.OnHoverForeColor = System.Drawing.Color.DarkGoldenrod
        Me.btnAssignJudge.OnHoverImage = Nothing
        Me.btnAssignJudge.OnPressedColor = System.Drawing.Color.Black
        Me.btnAssignJudge.Radius = 2
        Me.btnAssignJudge.Size = New System.Drawing.Size(59, 26)
        Me.btnAssignJudge.TabIndex = 72
        Me.btnAssignJudge.Text = "<<"
        Me.btnAssignJudge.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pnlGetNew
        '
        Me.pnlGetNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlGetNew.BackColor = System.Drawing.Color.White
        Me.pnlGetNew.Controls.Add(Me.btnRemoveAssignedJudge)
        Me.pnlGetNew.Location = New System.Drawing.Point(359, 36)
        Me.pnlGetNew.Name = "pnlGetNew"
        Me.pnlGetNew.Size = New System.Drawing.Size(59, 26)
        Me.pnlGetNew.TabIndex = 69
        '
        'btnRemoveAssignedJudge
        '
        Me.btnRemoveAssignedJudge.AnimationHoverSpeed = 0.07!
        Me.btnRemoveAssignedJudge.AnimationSpeed = 0.03!
        Me.btnRemoveAssignedJudge.BackColor = System.Drawing.Color.White
        Me.btnRemoveAssignedJudge.BaseColor = System.Drawing.Color.White
        Me.btnRemoveAssignedJudge.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.btnRemoveAssignedJudge.BorderSize = 1
        Me.btnRemoveAssignedJudge.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnRemoveAssignedJudge.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnRemoveAssignedJudge.FocusedColor = System.Drawing.Color.Empty
        Me.btnRemoveAssignedJudge.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemoveAssignedJudge.ForeColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.btnRemoveAssignedJudge.Image = Nothing
        Me.btnRemoveAssignedJudge.ImageAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.btnRemoveAssignedJudge.ImageSize = New System.Drawing.Size(25, 25)
        Me.btnRemoveAssignedJudge.Location = New System.Drawing.Point(0, 0)
        Me.btnRemoveAssignedJudge.Name = "btnRemoveAssignedJudge"
        Me.btnRemoveAssignedJudge.OnHoverBaseColor = System.Drawing.Color.Khaki
        Me.btnRemoveAssignedJudge.OnHoverBorderColor = System.Drawing.Color.DarkGoldenrod
        Me.btnRemoveAssignedJudge.OnHoverForeColor = System.Drawing.Color.DarkGoldenrod
        Me.btnRemoveAssignedJudge.OnHoverImage = Nothing
        Me.btnRemoveAssignedJudge.OnPressedColor = System.Drawing.Color.Black
        Me.btnRemoveAssignedJudge.Radius = 2
        Me.btnRemoveAssignedJudge.Size = New System.Drawing.Size(59, 26)
        Me.btnRemoveAssignedJudge.TabIndex = 72
        Me.btnRemoveAssignedJudge.Text = ">>"
        Me.btnRemoveAssignedJudge.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.dgvExecutionMethod)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 471)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(734, 153)
        Me.Panel1.TabIndex = 1
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.btnGetCase)
        Me.Panel3.Location = New System.Drawing.Point(8, 11)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(76, 29)
        Me.Panel3.TabIndex = 67
        '
        'btnGetCase
        '
        Me.btnGetCase.AnimationHoverSpeed = 0.07!
        Me.btnGetCase.AnimationSpeed = 0.03!
        Me.btnGetCase.BackColor = System.Drawing.Color.Transparent
        Me.btnGetCase.BaseColor = System.Drawing.Color.White
        Me.btnGetCase.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.btnGetCase.BorderSize = 1
        Me.btnGetCase.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnGetCase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnGetCase.FocusedColor = System.Drawing.Color.Empty
        Me.btnGetCase.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGetCase.ForeColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.btnGetCase.Image = Nothing
        Me.btnGetCase.ImageSize = New System.Drawing.Size(20, 20)
        Me.btnGetCase.Location = New System.Drawing.Point(0, 0)
        Me.btnGetCase.Name = "btnGetCase"
        Me.btnGetCase.OnHoverBaseColor = System.Drawing.Color.Khaki
        Me.btnGetCase.OnHoverBorderColor = System.Drawing.Color.Goldenrod
        Me.btnGetCase.OnHoverForeColor = System.Drawing.Color.Goldenrod
        Me.btnGetCase.OnHoverImage = Nothing
        Me.btnGetCase.OnPressedColor = System.Drawing.Color.Black
        Me.btnGetCase.Radius = 4
        Me.btnGetCase.Size = New System.Drawing.Size(76, 29)
        Me.btnGetCase.TabIndex = 72
        Me.btnGetCase.Text = "تحديد رئيس"
        Me.btnGetCase.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dgvExecutionMethod
        '
        Me.dgvExecutionMethod.AllowCustomTheming = True
        Me.dgvExecutionMethod.AllowUserToAddRows = False
        Me.dgvExecutionMethod.AllowUserToDeleteRows = False
        Me.dgvExecutionMethod.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        Me.dgvExecutionMethod.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvExecutionMethod.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvExecutionMethod.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvExecutionMethod.BackgroundColor = System.Drawing.Color.White
        Me.dgvExecutionMethod.blnGridHaveSelectedItem = False
        Me.dgvExecutionMethod.blnIsModle = False
        Me.dgvExecutionMethod.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvExecutionMethod.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SunkenHorizontal
        Me.dgvExecutionMethod.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.DodgerBlue
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI Semibold", 11.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvExecutionMethod.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvExecutionMethod.ColumnHeadersHeight = 30
        Me.dgvExecutionMethod.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvExecutionMethod.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.strFullName})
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
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvExecutionMethod.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvExecutionMethod.EnableHeadersVisualStyles = False
        Me.dgvExecutionMethod.GridColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvExecutionMethod.HeaderBackColor = System.Drawing.Color.DodgerBlue
        Me.dgvExecutionMethod.HeaderBgColor = System.Drawing.Color.Empty
        Me.dgvExecutionMethod.HeaderForeColor = System.Drawing.Color.White
        Me.dgvExecutionMethod.intCourtId = Nothing
        Me.dgvExecutionMethod.Location = New System.Drawing.Point(90, 5)
        Me.dgvExecutionMethod.MultiSelect = False
        Me.dgvExecutionMethod.Name = "dgvExecutionMethod"
        Me.dgvExecutionMethod.objParentForm = Nothing
        Me.dgvExecutionMethod.objScreenParam = Nothing
        Me.dgvExecutionMethod.objScreenTypeEnum = Common.Globals.ScreenTypeEnum.ListForm
        Me.dgvExecutionMethod.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.IndianRed
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvExecutionMethod.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvExecutionMethod.RowHeadersVisible = False
        Me.dgvExecutionMethod.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvExecutionMethod.RowTemplate.Height = 29
        Me.dgvExecutionMethod.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvExecutionMethod.Size = New System.Drawing.Size(632, 144)
        Me.dgvExecutionMethod.strLogicalName = Nothing
        Me.dgvExecutionMethod.TabIndex = 1
        Me.dgvExecutionMethod.Theme = Bunifu.UI.WinForms.BunifuDataGridView.PresetThemes.Light
        '
        'strFullName
        '
        Me.strFullName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.strFullName.DataPropertyName = "strFullName"
        Me.strFullName.HeaderText = "القضاة"
        Me.strFullName.Name = "strFullName"
        Me.strFullName.ReadOnly = True
        Me.strFullName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'ctrPanelAssign
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.Controls.Add(Me.grbAssignJudges)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "ctrPanelAssign"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Size = New System.Drawing.Size(734, 624)
        Me.grbAssignJudges.ResumeLayout(False)
        Me.grbAssignJudges.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.tblAssignedJudges.ResumeLayout(False)
        Me.tblAssignedJudges.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.pnlGetNew.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents lblAllJudges As Global.NorreNor.ctrLabel
    Public WithEvents lblAssignedJudges As Global.NorreNor.ctrLabel
    Public WithEvents lsbAlljudges As Global.NorreNor.ctrListBox
    Public WithEvents lsbAssignedJudges As Global.NorreNor.ctrListBox
    Public WithEvents grbAssignJudges As GroupBox
    Friend WithEvents tblAssignedJudges As TableLayoutPanel
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents CtrLabel1 As ctrLabel
    Friend WithEvents CtrScreenOpener1 As ctrScreenOpener
    Friend WithEvents Panel1 As Panel
    Friend WithEvents dgvExecutionMethod As ctrDataGridView
    Friend WithEvents strFullName As DataGridViewTextBoxColumn
    Friend WithEvents Panel2 As Panel
    Friend WithEvents btnAssignJudge As Guna.UI.WinForms.GunaButton
    Friend WithEvents pnlGetNew As Panel
    Friend WithEvents btnRemoveAssignedJudge As Guna.UI.WinForms.GunaButton
    Friend WithEvents Panel3 As Panel
    Friend WithEvents btnGetCase As Guna.UI.WinForms.GunaButton
End Class
