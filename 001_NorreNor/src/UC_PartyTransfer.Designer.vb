<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UC_PartyTransfer
    Inherits UC_Base

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim GridTextColumn1 As Syncfusion.WinForms.DataGrid.GridCheckBoxColumn = New Syncfusion.WinForms.DataGrid.GridCheckBoxColumn()
        Dim GridTextColumn27 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim GridTextColumn28 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim GridTextColumn29 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UC_PartyTransfer))
        Dim GridTextColumn30 As Syncfusion.WinForms.DataGrid.GridCheckBoxColumn = New Syncfusion.WinForms.DataGrid.GridCheckBoxColumn()
        Dim GridTextColumn31 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim GridTextColumn32 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim GridTextColumn33 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.cboPartySide = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.CtrMyLabel2 = New NorreNor.ctrMyLabel()
        Me.CtrMyLabel1 = New NorreNor.ctrMyLabel()
        Me.cboPartyType = New NorreNor.ctrComboBox()
        Me.dgvParent = New Syncfusion.WinForms.DataGrid.SfDataGrid()
        Me.CtrSaveCancle1 = New NorreNor.ctrSaveCancle()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnAddSelected = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnRemoveParty = New Syncfusion.WinForms.Controls.SfButton()
        Me.dgvChild = New Syncfusion.WinForms.DataGrid.SfDataGrid()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnRest = New Syncfusion.WinForms.Controls.SfButton()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.dgvParent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvChild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 18.04734!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 81.95266!))
        Me.TableLayoutPanel1.Controls.Add(Me.cboPartySide, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.CtrMyLabel2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CtrMyLabel1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.cboPartyType, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(557, 341)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.TableLayoutPanel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(388, 69)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'cboPartySide
        '
        Me.cboPartySide.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboPartySide.BackColor = System.Drawing.Color.Azure
        Me.cboPartySide.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.cboPartySide.BorderRadius = 1
        Me.cboPartySide.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboPartySide.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPartySide.FocusedColor = System.Drawing.Color.Empty
        Me.cboPartySide.FocusedState.Parent = Me.cboPartySide
        Me.cboPartySide.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cboPartySide.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.cboPartySide.FormattingEnabled = True
        Me.cboPartySide.HoverState.FillColor = System.Drawing.Color.PaleGreen
        Me.cboPartySide.HoverState.Parent = Me.cboPartySide
        Me.cboPartySide.IntegralHeight = False
        Me.cboPartySide.ItemHeight = 20
        Me.cboPartySide.ItemsAppearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cboPartySide.ItemsAppearance.Parent = Me.cboPartySide
        Me.cboPartySide.ItemsAppearance.SelectedBackColor = System.Drawing.Color.PaleGreen
        Me.cboPartySide.Location = New System.Drawing.Point(3, 40)
        Me.cboPartySide.MaxDropDownItems = 12
        Me.cboPartySide.Name = "cboPartySide"
        Me.cboPartySide.ShadowDecoration.Parent = Me.cboPartySide
        Me.cboPartySide.Size = New System.Drawing.Size(311, 26)
        Me.cboPartySide.TabIndex = 69
        Me.cboPartySide.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cboPartySide.Visible = False
        '
        'CtrMyLabel2
        '
        Me.CtrMyLabel2.BackColor = System.Drawing.Color.White
        Me.CtrMyLabel2.Location = New System.Drawing.Point(336, 1)
        Me.CtrMyLabel2.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel2.Name = "CtrMyLabel2"
        Me.CtrMyLabel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CtrMyLabel2.Size = New System.Drawing.Size(49, 28)
        Me.CtrMyLabel2.strSetLabelName = Nothing
        Me.CtrMyLabel2.strSetLabelText = "صفته:"
        Me.CtrMyLabel2.TabIndex = 4
        '
        'CtrMyLabel1
        '
        Me.CtrMyLabel1.BackColor = System.Drawing.Color.White
        Me.CtrMyLabel1.Location = New System.Drawing.Point(336, 38)
        Me.CtrMyLabel1.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel1.Name = "CtrMyLabel1"
        Me.CtrMyLabel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CtrMyLabel1.Size = New System.Drawing.Size(49, 25)
        Me.CtrMyLabel1.strSetLabelName = Nothing
        Me.CtrMyLabel1.strSetLabelText = "نوعه:"
        Me.CtrMyLabel1.TabIndex = 4
        Me.CtrMyLabel1.Visible = False
        '
        'cboPartyType
        '
        Me.cboPartyType.DataSource = Nothing
        Me.cboPartyType.DisplayMember = Nothing
        Me.cboPartyType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboPartyType.dtmNewspaperReportDateFrom = Nothing
        Me.cboPartyType.dtmNewsPaperReportDateTo = Nothing
        Me.cboPartyType.EnableSearch = False
        Me.cboPartyType.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cboPartyType.intAccountType = Nothing
        Me.cboPartyType.intAssessmentCategoryId = Nothing
        Me.cboPartyType.intCaseID = Nothing
        Me.cboPartyType.intCourtId = Nothing
        Me.cboPartyType.intCourtJudgmentType = Nothing
        Me.cboPartyType.intCourtLocation = CType(-1, Long)
        Me.cboPartyType.intCourtType = Nothing
        Me.cboPartyType.intCourtTypeCode = Nothing
        Me.cboPartyType.intDepartmentCode = Nothing
        Me.cboPartyType.intDocumentTypeCode = Nothing
        Me.cboPartyType.intEventStatusCode = CType(0, Long)
        Me.cboPartyType.IntExcePartyTypCode = CType(-1, Long)
        Me.cboPartyType.intIsWork = Nothing
        Me.cboPartyType.intNewsPaperReportClosed = Nothing
        Me.cboPartyType.intNpDocumentCategoryCode = Nothing
        Me.cboPartyType.intParaFirst = Nothing
        Me.cboPartyType.IntPartyCode = CType(-1, Long)
        Me.cboPartyType.IntPartyTypCode = CType(-1, Long)
        Me.cboPartyType.intPetitionTemplete = Nothing
        Me.cboPartyType.intPropertyTypeCode = Nothing
        Me.cboPartyType.intRegBook = CType(0, Long)
        Me.cboPartyType.KeepYellowIfReadOnly = False
        Me.cboPartyType.Location = New System.Drawing.Point(2, 3)
        Me.cboPartyType.LookupType = NorreNor.ctrComboBox.LookupEnum.PartyType
        Me.cboPartyType.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboPartyType.Name = "cboPartyType"
        Me.cboPartyType.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.cboPartyType.Required = False
        Me.cboPartyType.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboPartyType.SelectedText = ""
        Me.cboPartyType.SelectedValue = Nothing
        Me.cboPartyType.Size = New System.Drawing.Size(313, 31)
        Me.cboPartyType.TabIndex = 2
        Me.cboPartyType.ValueMember = Nothing
        '
        'dgvParent
        '
        Me.dgvParent.AccessibleName = "Table"
        Me.dgvParent.AutoGenerateColumns = False
        GridTextColumn1.AllowCheckBoxOnHeader = True
        GridTextColumn1.FalseValue = "False"
        GridTextColumn1.HeaderText = "إختيار"
        GridTextColumn1.MappingName = "intSelectedRow"
        GridTextColumn1.TrueValue = "True"
        GridTextColumn27.HeaderText = "الاسم"
        GridTextColumn27.MappingName = "strPartyName"
        GridTextColumn28.HeaderText = "صفته"
        GridTextColumn28.MappingName = "strPartyTypeName"
        GridTextColumn29.HeaderText = "نوعه"
        GridTextColumn29.MappingName = "strPartySideName"
        Me.dgvParent.Columns.Add(GridTextColumn1)
        Me.dgvParent.Columns.Add(GridTextColumn27)
        Me.dgvParent.Columns.Add(GridTextColumn28)
        Me.dgvParent.Columns.Add(GridTextColumn29)
        Me.dgvParent.Location = New System.Drawing.Point(486, 41)
        Me.dgvParent.Name = "dgvParent"
        Me.dgvParent.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.dgvParent.Size = New System.Drawing.Size(459, 238)
        Me.dgvParent.TabIndex = 3
        Me.dgvParent.Text = "SfDataGrid1"
        '
        'CtrSaveCancle1
        '
        Me.CtrSaveCancle1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.CtrSaveCancle1.btnSaveEnable = True
        Me.CtrSaveCancle1.btnSaveVisible = True
        Me.CtrSaveCancle1.Location = New System.Drawing.Point(375, 412)
        Me.CtrSaveCancle1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CtrSaveCancle1.Name = "CtrSaveCancle1"
        Me.CtrSaveCancle1.Size = New System.Drawing.Size(150, 32)
        Me.CtrSaveCancle1.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(375, 32)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnAddSelected
        '
        Me.btnAddSelected.AccessibleName = "Button"
        Me.btnAddSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddSelected.BackColor = System.Drawing.Color.SeaGreen
        Me.btnAddSelected.Font = New System.Drawing.Font("Segoe UI Semibold", 11.0!)
        Me.btnAddSelected.ForeColor = System.Drawing.Color.Ivory
        Me.btnAddSelected.ImageMargin = New System.Windows.Forms.Padding(1)
        Me.btnAddSelected.ImageSize = New System.Drawing.Size(18, 18)
        Me.btnAddSelected.Location = New System.Drawing.Point(826, 296)
        Me.btnAddSelected.Name = "btnAddSelected"
        Me.btnAddSelected.Size = New System.Drawing.Size(116, 28)
        Me.btnAddSelected.Style.BackColor = System.Drawing.Color.SeaGreen
        Me.btnAddSelected.Style.ForeColor = System.Drawing.Color.Ivory
        Me.btnAddSelected.Style.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        Me.btnAddSelected.TabIndex = 6
        Me.btnAddSelected.Text = "إضافة المختار"
        Me.btnAddSelected.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnAddSelected.UseVisualStyleBackColor = False
        '
        'btnRemoveParty
        '
        Me.btnRemoveParty.AccessibleName = "Button"
        Me.btnRemoveParty.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemoveParty.BackColor = System.Drawing.Color.Tomato
        Me.btnRemoveParty.Font = New System.Drawing.Font("Segoe UI Semibold", 11.0!)
        Me.btnRemoveParty.ForeColor = System.Drawing.Color.SeaShell
        Me.btnRemoveParty.ImageSize = New System.Drawing.Size(18, 18)
        Me.btnRemoveParty.Location = New System.Drawing.Point(347, 296)
        Me.btnRemoveParty.Name = "btnRemoveParty"
        Me.btnRemoveParty.Size = New System.Drawing.Size(112, 28)
        Me.btnRemoveParty.Style.BackColor = System.Drawing.Color.Tomato
        Me.btnRemoveParty.Style.ForeColor = System.Drawing.Color.SeaShell
        Me.btnRemoveParty.Style.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        Me.btnRemoveParty.TabIndex = 6
        Me.btnRemoveParty.Text = "حذف المختار"
        Me.btnRemoveParty.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnRemoveParty.UseVisualStyleBackColor = False
        '
        'dgvChild
        '
        Me.dgvChild.AccessibleName = "Table"
        Me.dgvChild.AutoGenerateColumns = False
        GridTextColumn30.AllowCheckBoxOnHeader = True
        GridTextColumn30.FalseValue = "False"
        GridTextColumn30.HeaderText = "إختيار"
        GridTextColumn30.MappingName = "intSelectedRow"
        GridTextColumn30.TrueValue = "True"
        GridTextColumn31.HeaderText = "الاسم"
        GridTextColumn31.MappingName = "strPartyName"
        GridTextColumn32.HeaderText = "صفته"
        GridTextColumn32.MappingName = "strPartyTypeName"
        GridTextColumn33.HeaderText = "نوعه"
        GridTextColumn33.MappingName = "strPartySideName"
        Me.dgvChild.Columns.Add(GridTextColumn30)
        Me.dgvChild.Columns.Add(GridTextColumn31)
        Me.dgvChild.Columns.Add(GridTextColumn32)
        Me.dgvChild.Columns.Add(GridTextColumn33)
        Me.dgvChild.Location = New System.Drawing.Point(13, 41)
        Me.dgvChild.Name = "dgvChild"
        Me.dgvChild.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.dgvChild.Size = New System.Drawing.Size(446, 238)
        Me.dgvChild.TabIndex = 3
        Me.dgvChild.Text = "SfDataGrid1"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(557, 5)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(381, 32)
        Me.TableLayoutPanel2.TabIndex = 7
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Label3, 0, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(81, 3)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(381, 32)
        Me.TableLayoutPanel3.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.DeepPink
        Me.Label3.Location = New System.Drawing.Point(3, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(375, 32)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Label1"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnRest
        '
        Me.btnRest.AccessibleName = "Button"
        Me.btnRest.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnRest.Font = New System.Drawing.Font("Segoe UI Semibold", 11.0!)
        Me.btnRest.ForeColor = System.Drawing.Color.GhostWhite
        Me.btnRest.Location = New System.Drawing.Point(13, 296)
        Me.btnRest.Name = "btnRest"
        Me.btnRest.Size = New System.Drawing.Size(163, 28)
        Me.btnRest.Style.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnRest.Style.ForeColor = System.Drawing.Color.GhostWhite
        Me.btnRest.TabIndex = 6
        Me.btnRest.Text = "ارجاع الاطراف الاصليين"
        Me.btnRest.UseVisualStyleBackColor = False
        '
        'UC_PartyTransfer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Controls.Add(Me.TableLayoutPanel3)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.btnRest)
        Me.Controls.Add(Me.btnRemoveParty)
        Me.Controls.Add(Me.btnAddSelected)
        Me.Controls.Add(Me.CtrSaveCancle1)
        Me.Controls.Add(Me.dgvChild)
        Me.Controls.Add(Me.dgvParent)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "UC_PartyTransfer"
        Me.Size = New System.Drawing.Size(959, 465)
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.dgvParent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvChild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents cboPartySide As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents CtrMyLabel2 As ctrMyLabel
    Friend WithEvents CtrMyLabel1 As ctrMyLabel
    Friend WithEvents cboPartyType As ctrComboBox
    Friend WithEvents dgvParent As Syncfusion.WinForms.DataGrid.SfDataGrid
    Friend WithEvents CtrSaveCancle1 As ctrSaveCancle
    Friend WithEvents Label1 As Label
    Friend WithEvents btnAddSelected As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnRemoveParty As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents dgvChild As Syncfusion.WinForms.DataGrid.SfDataGrid
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents Label3 As Label
    Friend WithEvents btnRest As Syncfusion.WinForms.Controls.SfButton
End Class
