<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShowFav
    Inherits NorreNor.BaseForm

    'Form overrides dispose to clean up the component list.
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.grpLocation = New System.Windows.Forms.GroupBox()
        Me.tblPager = New System.Windows.Forms.TableLayoutPanel()
        Me.CtrRowCounter1 = New NorreNor.ctrRowCounter()
        Me.btnFirst = New Guna.UI2.WinForms.Guna2Button()
        Me.btnPre = New Guna.UI2.WinForms.Guna2Button()
        Me.lblPageNo = New System.Windows.Forms.Label()
        Me.btnNext = New Guna.UI2.WinForms.Guna2Button()
        Me.btnLast = New Guna.UI2.WinForms.Guna2Button()
        Me.dgvExecutionMethod = New NorreNor.ctrDataGridView(Me.components)
        Me.strCategoryName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strRelatedName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Guna2Panel1.SuspendLayout()
        Me.grpLocation.SuspendLayout()
        Me.tblPager.SuspendLayout()
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Guna2Panel1
        '
        Me.Guna2Panel1.Controls.Add(Me.grpLocation)
        Me.Guna2Panel1.ShadowDecoration.Parent = Me.Guna2Panel1
        Me.Guna2Panel1.Size = New System.Drawing.Size(1006, 458)
        Me.Guna2Panel1.Controls.SetChildIndex(Me.grpLocation, 0)
        '
        'grpLocation
        '
        Me.grpLocation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grpLocation.BackColor = System.Drawing.Color.White
        Me.grpLocation.Controls.Add(Me.tblPager)
        Me.grpLocation.Controls.Add(Me.dgvExecutionMethod)
        Me.grpLocation.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.grpLocation.Location = New System.Drawing.Point(6, 6)
        Me.grpLocation.Name = "grpLocation"
        Me.grpLocation.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.grpLocation.Size = New System.Drawing.Size(993, 448)
        Me.grpLocation.TabIndex = 0
        Me.grpLocation.TabStop = False
        Me.grpLocation.Text = "قائمة القضايا و الأعمال و الفواتير المفضلة"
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
        Me.tblPager.Location = New System.Drawing.Point(595, 416)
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
        Me.lblPageNo.Location = New System.Drawing.Point(113, 0)
        Me.lblPageNo.Name = "lblPageNo"
        Me.lblPageNo.Size = New System.Drawing.Size(17, 24)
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
        'dgvExecutionMethod
        '
        Me.dgvExecutionMethod.AllowCustomTheming = True
        Me.dgvExecutionMethod.AllowUserToAddRows = False
        Me.dgvExecutionMethod.AllowUserToDeleteRows = False
        Me.dgvExecutionMethod.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        Me.dgvExecutionMethod.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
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
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.DodgerBlue
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI Semibold", 11.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.OrangeRed
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvExecutionMethod.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvExecutionMethod.ColumnHeadersHeight = 40
        Me.dgvExecutionMethod.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.strCategoryName, Me.strRelatedName})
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
        Me.dgvExecutionMethod.CurrentTheme.RowsStyle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgvExecutionMethod.CurrentTheme.RowsStyle.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.dgvExecutionMethod.CurrentTheme.RowsStyle.ForeColor = System.Drawing.Color.Black
        Me.dgvExecutionMethod.CurrentTheme.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvExecutionMethod.CurrentTheme.RowsStyle.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvExecutionMethod.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvExecutionMethod.EnableHeadersVisualStyles = False
        Me.dgvExecutionMethod.GridColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvExecutionMethod.HeaderBackColor = System.Drawing.Color.DodgerBlue
        Me.dgvExecutionMethod.HeaderBgColor = System.Drawing.Color.White
        Me.dgvExecutionMethod.HeaderForeColor = System.Drawing.Color.White
        Me.dgvExecutionMethod.intCourtId = Nothing
        Me.dgvExecutionMethod.Location = New System.Drawing.Point(6, 19)
        Me.dgvExecutionMethod.MultiSelect = False
        Me.dgvExecutionMethod.Name = "dgvExecutionMethod"
        Me.dgvExecutionMethod.objParentForm = Nothing
        Me.dgvExecutionMethod.objScreenParam = Nothing
        Me.dgvExecutionMethod.objScreenTypeEnum = Common.Globals.ScreenTypeEnum.GridView
        Me.dgvExecutionMethod.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.IndianRed
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvExecutionMethod.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvExecutionMethod.RowHeadersVisible = False
        Me.dgvExecutionMethod.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvExecutionMethod.RowTemplate.Height = 40
        Me.dgvExecutionMethod.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvExecutionMethod.Size = New System.Drawing.Size(982, 391)
        Me.dgvExecutionMethod.strLogicalName = Nothing
        Me.dgvExecutionMethod.TabIndex = 10
        Me.dgvExecutionMethod.TabStop = False
        Me.dgvExecutionMethod.Theme = Bunifu.UI.WinForms.BunifuDataGridView.PresetThemes.Light
        '
        'strCategoryName
        '
        Me.strCategoryName.DataPropertyName = "strCategoryName"
        Me.strCategoryName.FillWeight = 15.0!
        Me.strCategoryName.HeaderText = "النوع"
        Me.strCategoryName.Name = "strCategoryName"
        Me.strCategoryName.ReadOnly = True
        Me.strCategoryName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'strRelatedName
        '
        Me.strRelatedName.DataPropertyName = "strRelatedName"
        Me.strRelatedName.FillWeight = 85.0!
        Me.strRelatedName.HeaderText = "المفضل"
        Me.strRelatedName.Name = "strRelatedName"
        Me.strRelatedName.ReadOnly = True
        Me.strRelatedName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'Label2
        '
        Me.Label2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(406, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 25)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "ÊÝÚíá:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TTip
        '
        Me.TTip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TTip.ToolTipTitle = "Help"
        '
        'frmShowFav
        '
        Me.AccessibleDescription = "testdescrip"
        Me.AccessibleName = "TESTnAME"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Change_My_HeaderColor_Value = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1006, 500)
        Me.intDEFPageSize = 5
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmShowFav"
        Me.strSetScreenName = "المفضل لدي"
        Me.Text = "المفضل لدي"
        Me.Controls.SetChildIndex(Me.Guna2Panel1, 0)
        Me.Guna2Panel1.ResumeLayout(False)
        Me.grpLocation.ResumeLayout(False)
        Me.tblPager.ResumeLayout(False)
        Me.tblPager.PerformLayout()
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpLocation As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dgvExecutionMethod As ctrDataGridView
    Friend WithEvents TTip As System.Windows.Forms.ToolTip
    Friend WithEvents tblPager As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CtrRowCounter1 As ctrRowCounter
    Friend WithEvents btnFirst As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnPre As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents lblPageNo As Label
    Friend WithEvents btnNext As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnLast As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents strCategoryName As DataGridViewTextBoxColumn
    Friend WithEvents strRelatedName As DataGridViewTextBoxColumn
End Class
