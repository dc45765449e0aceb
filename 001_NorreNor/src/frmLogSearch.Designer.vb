<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogSearch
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.grpLocation = New System.Windows.Forms.GroupBox()
        Me.dtmLastUpdatedDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strUserName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strLogCategoryDesc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strPageName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strLogDesc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvExecutionMethod = New NorreNor.ctrDataGridView(Me.components)
        Me.tblPager = New System.Windows.Forms.TableLayoutPanel()
        Me.CtrRowCounter1 = New NorreNor.ctrRowCounter()
        Me.btnLast = New Guna.UI2.WinForms.Guna2Button()
        Me.btnNext = New Guna.UI2.WinForms.Guna2Button()
        Me.lblPageNo = New System.Windows.Forms.Label()
        Me.btnPre = New Guna.UI2.WinForms.Guna2Button()
        Me.btnFirst = New Guna.UI2.WinForms.Guna2Button()
        Me.pnlHeader = New System.Windows.Forms.Panel()
        Me.tblFilters = New System.Windows.Forms.TableLayoutPanel()
        Me.CtrMyLabel1 = New NorreNor.ctrMyLabel()
        Me.dtpFrom = New NorreNor.ctrDateTime()
        Me.CtrMyLabel2 = New NorreNor.ctrMyLabel()
        Me.dtpTo = New NorreNor.ctrDateTime()
        Me.CtrMyLabel3 = New NorreNor.ctrMyLabel()
        Me.cboUser = New NorreNor.ctrComboBox()
        Me.CtrMyLabel4 = New NorreNor.ctrMyLabel()
        Me.cboCategory = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.btnSearch = New Guna.UI.WinForms.GunaButton()
        Me.Guna2Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpLocation
        '
        Me.grpLocation.BackColor = System.Drawing.Color.White
        Me.grpLocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpLocation.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.grpLocation.Text = "سجل العمليات"
        Me.grpLocation.Name = "grpLocation"
        Me.Guna2Panel1.Controls.Add(Me.grpLocation)
        '
        'dtmLastUpdatedDate
        '
        Me.dtmLastUpdatedDate.DataPropertyName = "dtmLastUpdatedDate"
        Me.dtmLastUpdatedDate.FillWeight = 18!
        Me.dtmLastUpdatedDate.HeaderText = "التاريخ"
        Me.dtmLastUpdatedDate.Name = "dtmLastUpdatedDate"
        Me.dtmLastUpdatedDate.ReadOnly = True
        Me.dtmLastUpdatedDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'strUserName
        '
        Me.strUserName.DataPropertyName = "strUserName"
        Me.strUserName.FillWeight = 17!
        Me.strUserName.HeaderText = "المستخدم"
        Me.strUserName.Name = "strUserName"
        Me.strUserName.ReadOnly = True
        Me.strUserName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'strLogCategoryDesc
        '
        Me.strLogCategoryDesc.DataPropertyName = "strLogCategoryDesc"
        Me.strLogCategoryDesc.FillWeight = 12!
        Me.strLogCategoryDesc.HeaderText = "العملية"
        Me.strLogCategoryDesc.Name = "strLogCategoryDesc"
        Me.strLogCategoryDesc.ReadOnly = True
        Me.strLogCategoryDesc.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'strPageName
        '
        Me.strPageName.DataPropertyName = "strPageName"
        Me.strPageName.FillWeight = 20!
        Me.strPageName.HeaderText = "الشاشة"
        Me.strPageName.Name = "strPageName"
        Me.strPageName.ReadOnly = True
        Me.strPageName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'strLogDesc
        '
        Me.strLogDesc.DataPropertyName = "strLogDesc"
        Me.strLogDesc.FillWeight = 33!
        Me.strLogDesc.HeaderText = "الوصف"
        Me.strLogDesc.Name = "strLogDesc"
        Me.strLogDesc.ReadOnly = True
        Me.strLogDesc.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'dgvExecutionMethod
        '
        Me.dgvExecutionMethod.AllowUserToAddRows = False
        Me.dgvExecutionMethod.AllowUserToDeleteRows = False
        Me.dgvExecutionMethod.AllowUserToResizeRows = False
        Me.dgvExecutionMethod.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvExecutionMethod.BackgroundColor = System.Drawing.Color.White
        Me.dgvExecutionMethod.ColumnHeadersHeight = 40
        Me.dgvExecutionMethod.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dtmLastUpdatedDate, Me.strUserName, Me.strLogCategoryDesc, Me.strPageName, Me.strLogDesc})
        Me.dgvExecutionMethod.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvExecutionMethod.MultiSelect = False
        Me.dgvExecutionMethod.ReadOnly = True
        Me.dgvExecutionMethod.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.dgvExecutionMethod.RowHeadersVisible = False
        Me.dgvExecutionMethod.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvExecutionMethod.Name = "dgvExecutionMethod"
        Me.grpLocation.Controls.Add(Me.dgvExecutionMethod)
        '
        'tblPager
        '
        Me.tblPager.ColumnCount = 6
        Me.tblPager.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tblPager.RowCount = 1
        Me.tblPager.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tblPager.Size = New System.Drawing.Size(400, 28)
        Me.tblPager.Name = "tblPager"
        '
        'CtrRowCounter1
        '
        Me.CtrRowCounter1.Size = New System.Drawing.Size(150, 22)
        Me.CtrRowCounter1.Name = "CtrRowCounter1"
        Me.tblPager.Controls.Add(Me.CtrRowCounter1, 0, 0)
        '
        'btnLast
        '
        Me.btnLast.BorderRadius = 5
        Me.btnLast.Size = New System.Drawing.Size(40, 22)
        Me.btnLast.Text = ">>"
        Me.btnLast.Name = "btnLast"
        Me.tblPager.Controls.Add(Me.btnLast, 1, 0)
        '
        'btnNext
        '
        Me.btnNext.BorderRadius = 5
        Me.btnNext.Size = New System.Drawing.Size(40, 22)
        Me.btnNext.Text = ">"
        Me.btnNext.Name = "btnNext"
        Me.tblPager.Controls.Add(Me.btnNext, 2, 0)
        '
        'lblPageNo
        '
        Me.lblPageNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPageNo.Text = "1"
        Me.lblPageNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPageNo.Size = New System.Drawing.Size(60, 22)
        Me.lblPageNo.Name = "lblPageNo"
        Me.tblPager.Controls.Add(Me.lblPageNo, 3, 0)
        '
        'btnPre
        '
        Me.btnPre.BorderRadius = 5
        Me.btnPre.Size = New System.Drawing.Size(40, 22)
        Me.btnPre.Text = "<"
        Me.btnPre.Name = "btnPre"
        Me.tblPager.Controls.Add(Me.btnPre, 4, 0)
        '
        'btnFirst
        '
        Me.btnFirst.BorderRadius = 5
        Me.btnFirst.Size = New System.Drawing.Size(40, 22)
        Me.btnFirst.Text = "<<"
        Me.btnFirst.Name = "btnFirst"
        Me.tblPager.Controls.Add(Me.btnFirst, 5, 0)
        Me.grpLocation.Controls.Add(Me.tblPager)
        '
        'pnlHeader
        '
        Me.pnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHeader.Size = New System.Drawing.Size(800, 76)
        Me.pnlHeader.Name = "pnlHeader"
        Me.Guna2Panel1.Controls.Add(Me.pnlHeader)
        '
        'tblFilters
        '
        Me.tblFilters.ColumnCount = 6
        Me.tblFilters.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblFilters.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tblFilters.RowCount = 2
        Me.tblFilters.Size = New System.Drawing.Size(700, 72)
        Me.tblFilters.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15!))
        Me.tblFilters.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35!))
        Me.tblFilters.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15!))
        Me.tblFilters.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35!))
        Me.tblFilters.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15!))
        Me.tblFilters.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35!))
        Me.tblFilters.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblFilters.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblFilters.Name = "tblFilters"
        '
        'CtrMyLabel1
        '
        Me.CtrMyLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel1.strSetLabelText = "من تاريخ:"
        Me.CtrMyLabel1.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel1.Name = "CtrMyLabel1"
        Me.tblFilters.Controls.Add(Me.CtrMyLabel1, 0, 0)
        '
        'dtpFrom
        '
        Me.dtpFrom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtpFrom.Size = New System.Drawing.Size(200, 28)
        Me.dtpFrom.Name = "dtpFrom"
        Me.tblFilters.Controls.Add(Me.dtpFrom, 1, 0)
        '
        'CtrMyLabel2
        '
        Me.CtrMyLabel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel2.strSetLabelText = "الى تاريخ:"
        Me.CtrMyLabel2.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel2.Name = "CtrMyLabel2"
        Me.tblFilters.Controls.Add(Me.CtrMyLabel2, 2, 0)
        '
        'dtpTo
        '
        Me.dtpTo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtpTo.Size = New System.Drawing.Size(200, 28)
        Me.dtpTo.Name = "dtpTo"
        Me.tblFilters.Controls.Add(Me.dtpTo, 3, 0)
        '
        'CtrMyLabel3
        '
        Me.CtrMyLabel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel3.strSetLabelText = "المستخدم:"
        Me.CtrMyLabel3.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel3.Name = "CtrMyLabel3"
        Me.tblFilters.Controls.Add(Me.CtrMyLabel3, 4, 0)
        '
        'cboUser
        '
        Me.cboUser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboUser.Size = New System.Drawing.Size(200, 28)
        Me.cboUser.LookupType = NorreNor.ctrComboBox.LookupEnum.Users
        Me.cboUser.EnableSearch = False
        Me.cboUser.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboUser.Name = "cboUser"
        Me.tblFilters.Controls.Add(Me.cboUser, 5, 0)
        '
        'CtrMyLabel4
        '
        Me.CtrMyLabel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel4.strSetLabelText = "العملية:"
        Me.CtrMyLabel4.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel4.Name = "CtrMyLabel4"
        Me.tblFilters.Controls.Add(Me.CtrMyLabel4, 0, 1)
        '
        'cboCategory
        '
        Me.cboCategory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboCategory.Size = New System.Drawing.Size(200, 28)
        Me.cboCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCategory.ItemHeight = 22
        Me.cboCategory.Name = "cboCategory"
        Me.tblFilters.Controls.Add(Me.cboCategory, 1, 1)
        '
        'btnSearch
        '
        Me.btnSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSearch.Text = "بحث"
        Me.btnSearch.Size = New System.Drawing.Size(150, 28)
        Me.btnSearch.Name = "btnSearch"
        Me.tblFilters.Controls.Add(Me.btnSearch, 2, 1)
        Me.tblFilters.SetColumnSpan(Me.btnSearch, 2)
        Me.pnlHeader.Controls.Add(Me.tblFilters)
        '
        'frmLogSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Name = "frmLogSearch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.strSetScreenName = "سجل العمليات"
        Me.Text = "سجل العمليات"
        Me.Guna2Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpLocation As System.Windows.Forms.GroupBox
    Friend WithEvents dtmLastUpdatedDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents strUserName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents strLogCategoryDesc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents strPageName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents strLogDesc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvExecutionMethod As NorreNor.ctrDataGridView
    Friend WithEvents tblPager As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CtrRowCounter1 As NorreNor.ctrRowCounter
    Friend WithEvents btnLast As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnNext As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents lblPageNo As System.Windows.Forms.Label
    Friend WithEvents btnPre As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnFirst As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents pnlHeader As System.Windows.Forms.Panel
    Friend WithEvents tblFilters As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CtrMyLabel1 As NorreNor.ctrMyLabel
    Friend WithEvents dtpFrom As NorreNor.ctrDateTime
    Friend WithEvents CtrMyLabel2 As NorreNor.ctrMyLabel
    Friend WithEvents dtpTo As NorreNor.ctrDateTime
    Friend WithEvents CtrMyLabel3 As NorreNor.ctrMyLabel
    Friend WithEvents cboUser As NorreNor.ctrComboBox
    Friend WithEvents CtrMyLabel4 As NorreNor.ctrMyLabel
    Friend WithEvents cboCategory As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents btnSearch As Guna.UI.WinForms.GunaButton
End Class
