<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUsersSecurity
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
        Me.strGroupName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvExecutionMethod = New NorreNor.ctrDataGridView(Me.components)
        Me.CtrEditDeleteAdd1 = New NorreNor.CtrEditDeleteAdd()
        Me.tblPager = New System.Windows.Forms.TableLayoutPanel()
        Me.CtrRowCounter1 = New NorreNor.ctrRowCounter()
        Me.btnLast = New Guna.UI2.WinForms.Guna2Button()
        Me.btnNext = New Guna.UI2.WinForms.Guna2Button()
        Me.lblPageNo = New System.Windows.Forms.Label()
        Me.btnPre = New Guna.UI2.WinForms.Guna2Button()
        Me.btnFirst = New Guna.UI2.WinForms.Guna2Button()
        Me.grpLocationInfo = New Guna.UI2.WinForms.Guna2GroupBox()
        Me.tblFields = New System.Windows.Forms.TableLayoutPanel()
        Me.CtrMyLabel1 = New NorreNor.ctrMyLabel()
        Me.txtGroupName = New NorreNor.ctrTextBox()
        Me.chkCaseAccess = New System.Windows.Forms.CheckBox()
        Me.chkCaseDelete = New System.Windows.Forms.CheckBox()
        Me.chkCaseReport = New System.Windows.Forms.CheckBox()
        Me.chkCaseUnlink = New System.Windows.Forms.CheckBox()
        Me.chkCaseViewOnly = New System.Windows.Forms.CheckBox()
        Me.chkWorkAccess = New System.Windows.Forms.CheckBox()
        Me.chkWorkDelete = New System.Windows.Forms.CheckBox()
        Me.chkWorkReport = New System.Windows.Forms.CheckBox()
        Me.chkWorkViewOnly = New System.Windows.Forms.CheckBox()
        Me.chkMoneyAccess = New System.Windows.Forms.CheckBox()
        Me.chkMoneyDelete = New System.Windows.Forms.CheckBox()
        Me.chkMoneyReport = New System.Windows.Forms.CheckBox()
        Me.chkMoneyViewOnly = New System.Windows.Forms.CheckBox()
        Me.chkMoneyPost = New System.Windows.Forms.CheckBox()
        Me.chkExpenseAccess = New System.Windows.Forms.CheckBox()
        Me.chkExpensDelete = New System.Windows.Forms.CheckBox()
        Me.chkExpensReport = New System.Windows.Forms.CheckBox()
        Me.chkExpensViewOnly = New System.Windows.Forms.CheckBox()
        Me.chkExpensPost = New System.Windows.Forms.CheckBox()
        Me.chkCollectAccess = New System.Windows.Forms.CheckBox()
        Me.chkCollectDelete = New System.Windows.Forms.CheckBox()
        Me.chkCollectReport = New System.Windows.Forms.CheckBox()
        Me.chkCollectViewOnly = New System.Windows.Forms.CheckBox()
        Me.chkCollectPost = New System.Windows.Forms.CheckBox()
        Me.chkSettingAccess = New System.Windows.Forms.CheckBox()
        Me.chkSettingDelete = New System.Windows.Forms.CheckBox()
        Me.chkSettingReport = New System.Windows.Forms.CheckBox()
        Me.chkAdminAccess = New System.Windows.Forms.CheckBox()
        Me.chkOfficeAccess = New System.Windows.Forms.CheckBox()
        Me.chkBalanceAccess = New System.Windows.Forms.CheckBox()
        Me.chkPartyAccess = New System.Windows.Forms.CheckBox()
        Me.chkClientPortal = New System.Windows.Forms.CheckBox()
        Me.CtrSaveCancle1 = New NorreNor.ctrSaveCancle()
        Me.Guna2Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpLocation
        '
        Me.grpLocation.BackColor = System.Drawing.Color.White
        Me.grpLocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpLocation.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.grpLocation.Text = "مجموعات الصلاحيات"
        Me.grpLocation.Name = "grpLocation"
        Me.Guna2Panel1.Controls.Add(Me.grpLocation)
        '
        'strGroupName
        '
        Me.strGroupName.DataPropertyName = "strGroupName"
        Me.strGroupName.FillWeight = 100!
        Me.strGroupName.HeaderText = "المجموعة"
        Me.strGroupName.Name = "strGroupName"
        Me.strGroupName.ReadOnly = True
        Me.strGroupName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'dgvExecutionMethod
        '
        Me.dgvExecutionMethod.AllowUserToAddRows = False
        Me.dgvExecutionMethod.AllowUserToDeleteRows = False
        Me.dgvExecutionMethod.AllowUserToResizeRows = False
        Me.dgvExecutionMethod.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvExecutionMethod.BackgroundColor = System.Drawing.Color.White
        Me.dgvExecutionMethod.ColumnHeadersHeight = 40
        Me.dgvExecutionMethod.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.strGroupName})
        Me.dgvExecutionMethod.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvExecutionMethod.MultiSelect = False
        Me.dgvExecutionMethod.ReadOnly = True
        Me.dgvExecutionMethod.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.dgvExecutionMethod.RowHeadersVisible = False
        Me.dgvExecutionMethod.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvExecutionMethod.Name = "dgvExecutionMethod"
        Me.grpLocation.Controls.Add(Me.dgvExecutionMethod)
        '
        'CtrEditDeleteAdd1
        '
        Me.CtrEditDeleteAdd1.btnSearchVisible = False
        Me.CtrEditDeleteAdd1.btnSelectVisible = False
        Me.CtrEditDeleteAdd1.Dock = System.Windows.Forms.DockStyle.Right
        Me.CtrEditDeleteAdd1.MajorFourmEnmType = Common.Globals.MajorFourmEnm.Master
        Me.CtrEditDeleteAdd1.Size = New System.Drawing.Size(90, 150)
        Me.CtrEditDeleteAdd1.Name = "CtrEditDeleteAdd1"
        Me.grpLocation.Controls.Add(Me.CtrEditDeleteAdd1)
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
        'grpLocationInfo
        '
        Me.grpLocationInfo.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.grpLocationInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpLocationInfo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.grpLocationInfo.Size = New System.Drawing.Size(800, 396)
        Me.grpLocationInfo.Text = "صلاحيات المجموعة"
        Me.grpLocationInfo.Name = "grpLocationInfo"
        Me.Guna2Panel1.Controls.Add(Me.grpLocationInfo)
        '
        'tblFields
        '
        Me.tblFields.ColumnCount = 8
        Me.tblFields.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblFields.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tblFields.RowCount = 9
        Me.tblFields.Size = New System.Drawing.Size(700, 310)
        Me.tblFields.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15!))
        Me.tblFields.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35!))
        Me.tblFields.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15!))
        Me.tblFields.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35!))
        Me.tblFields.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15!))
        Me.tblFields.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35!))
        Me.tblFields.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15!))
        Me.tblFields.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35!))
        Me.tblFields.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblFields.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblFields.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblFields.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblFields.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblFields.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblFields.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblFields.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblFields.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblFields.Name = "tblFields"
        '
        'CtrMyLabel1
        '
        Me.CtrMyLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel1.strSetLabelText = "اسم المجموعة:"
        Me.CtrMyLabel1.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel1.Name = "CtrMyLabel1"
        Me.tblFields.Controls.Add(Me.CtrMyLabel1, 0, 0)
        '
        'txtGroupName
        '
        Me.txtGroupName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtGroupName.Size = New System.Drawing.Size(200, 28)
        Me.txtGroupName.Required = True
        Me.txtGroupName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtGroupName.Name = "txtGroupName"
        Me.tblFields.Controls.Add(Me.txtGroupName, 1, 0)
        '
        'chkCaseAccess
        '
        Me.chkCaseAccess.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkCaseAccess.Size = New System.Drawing.Size(200, 28)
        Me.chkCaseAccess.Text = "القضايا"
        Me.chkCaseAccess.Tag = "intCaseAccess"
        Me.chkCaseAccess.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkCaseAccess.Name = "chkCaseAccess"
        Me.tblFields.Controls.Add(Me.chkCaseAccess, 4, 0)
        Me.tblFields.SetColumnSpan(Me.chkCaseAccess, 2)
        '
        'chkCaseDelete
        '
        Me.chkCaseDelete.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkCaseDelete.Size = New System.Drawing.Size(200, 28)
        Me.chkCaseDelete.Text = "حذف القضايا"
        Me.chkCaseDelete.Tag = "intCaseDelete"
        Me.chkCaseDelete.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkCaseDelete.Name = "chkCaseDelete"
        Me.tblFields.Controls.Add(Me.chkCaseDelete, 6, 0)
        Me.tblFields.SetColumnSpan(Me.chkCaseDelete, 2)
        '
        'chkCaseReport
        '
        Me.chkCaseReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkCaseReport.Size = New System.Drawing.Size(200, 28)
        Me.chkCaseReport.Text = "تقارير القضايا"
        Me.chkCaseReport.Tag = "intCaseReport"
        Me.chkCaseReport.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkCaseReport.Name = "chkCaseReport"
        Me.tblFields.Controls.Add(Me.chkCaseReport, 0, 1)
        Me.tblFields.SetColumnSpan(Me.chkCaseReport, 2)
        '
        'chkCaseUnlink
        '
        Me.chkCaseUnlink.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkCaseUnlink.Size = New System.Drawing.Size(200, 28)
        Me.chkCaseUnlink.Text = "فك ربط القضايا"
        Me.chkCaseUnlink.Tag = "intCaseUnlink"
        Me.chkCaseUnlink.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkCaseUnlink.Name = "chkCaseUnlink"
        Me.tblFields.Controls.Add(Me.chkCaseUnlink, 2, 1)
        Me.tblFields.SetColumnSpan(Me.chkCaseUnlink, 2)
        '
        'chkCaseViewOnly
        '
        Me.chkCaseViewOnly.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkCaseViewOnly.Size = New System.Drawing.Size(200, 28)
        Me.chkCaseViewOnly.Text = "القضايا للعرض فقط"
        Me.chkCaseViewOnly.Tag = "intCaseViewOnly"
        Me.chkCaseViewOnly.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkCaseViewOnly.Name = "chkCaseViewOnly"
        Me.tblFields.Controls.Add(Me.chkCaseViewOnly, 4, 1)
        Me.tblFields.SetColumnSpan(Me.chkCaseViewOnly, 2)
        '
        'chkWorkAccess
        '
        Me.chkWorkAccess.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkWorkAccess.Size = New System.Drawing.Size(200, 28)
        Me.chkWorkAccess.Text = "الأعمال"
        Me.chkWorkAccess.Tag = "intWorkAccess"
        Me.chkWorkAccess.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkWorkAccess.Name = "chkWorkAccess"
        Me.tblFields.Controls.Add(Me.chkWorkAccess, 6, 1)
        Me.tblFields.SetColumnSpan(Me.chkWorkAccess, 2)
        '
        'chkWorkDelete
        '
        Me.chkWorkDelete.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkWorkDelete.Size = New System.Drawing.Size(200, 28)
        Me.chkWorkDelete.Text = "حذف الأعمال"
        Me.chkWorkDelete.Tag = "intWorkDelete"
        Me.chkWorkDelete.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkWorkDelete.Name = "chkWorkDelete"
        Me.tblFields.Controls.Add(Me.chkWorkDelete, 0, 2)
        Me.tblFields.SetColumnSpan(Me.chkWorkDelete, 2)
        '
        'chkWorkReport
        '
        Me.chkWorkReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkWorkReport.Size = New System.Drawing.Size(200, 28)
        Me.chkWorkReport.Text = "تقارير الأعمال"
        Me.chkWorkReport.Tag = "intWorkReport"
        Me.chkWorkReport.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkWorkReport.Name = "chkWorkReport"
        Me.tblFields.Controls.Add(Me.chkWorkReport, 2, 2)
        Me.tblFields.SetColumnSpan(Me.chkWorkReport, 2)
        '
        'chkWorkViewOnly
        '
        Me.chkWorkViewOnly.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkWorkViewOnly.Size = New System.Drawing.Size(200, 28)
        Me.chkWorkViewOnly.Text = "الأعمال للعرض فقط"
        Me.chkWorkViewOnly.Tag = "intWorkViewOnly"
        Me.chkWorkViewOnly.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkWorkViewOnly.Name = "chkWorkViewOnly"
        Me.tblFields.Controls.Add(Me.chkWorkViewOnly, 4, 2)
        Me.tblFields.SetColumnSpan(Me.chkWorkViewOnly, 2)
        '
        'chkMoneyAccess
        '
        Me.chkMoneyAccess.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkMoneyAccess.Size = New System.Drawing.Size(200, 28)
        Me.chkMoneyAccess.Text = "المالية"
        Me.chkMoneyAccess.Tag = "intMoneyAccess"
        Me.chkMoneyAccess.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkMoneyAccess.Name = "chkMoneyAccess"
        Me.tblFields.Controls.Add(Me.chkMoneyAccess, 6, 2)
        Me.tblFields.SetColumnSpan(Me.chkMoneyAccess, 2)
        '
        'chkMoneyDelete
        '
        Me.chkMoneyDelete.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkMoneyDelete.Size = New System.Drawing.Size(200, 28)
        Me.chkMoneyDelete.Text = "حذف المالية"
        Me.chkMoneyDelete.Tag = "intMoneyDelete"
        Me.chkMoneyDelete.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkMoneyDelete.Name = "chkMoneyDelete"
        Me.tblFields.Controls.Add(Me.chkMoneyDelete, 0, 3)
        Me.tblFields.SetColumnSpan(Me.chkMoneyDelete, 2)
        '
        'chkMoneyReport
        '
        Me.chkMoneyReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkMoneyReport.Size = New System.Drawing.Size(200, 28)
        Me.chkMoneyReport.Text = "تقارير المالية"
        Me.chkMoneyReport.Tag = "intMoneyReport"
        Me.chkMoneyReport.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkMoneyReport.Name = "chkMoneyReport"
        Me.tblFields.Controls.Add(Me.chkMoneyReport, 2, 3)
        Me.tblFields.SetColumnSpan(Me.chkMoneyReport, 2)
        '
        'chkMoneyViewOnly
        '
        Me.chkMoneyViewOnly.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkMoneyViewOnly.Size = New System.Drawing.Size(200, 28)
        Me.chkMoneyViewOnly.Text = "المالية للعرض فقط"
        Me.chkMoneyViewOnly.Tag = "intMoneyViewOnly"
        Me.chkMoneyViewOnly.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkMoneyViewOnly.Name = "chkMoneyViewOnly"
        Me.tblFields.Controls.Add(Me.chkMoneyViewOnly, 4, 3)
        Me.tblFields.SetColumnSpan(Me.chkMoneyViewOnly, 2)
        '
        'chkMoneyPost
        '
        Me.chkMoneyPost.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkMoneyPost.Size = New System.Drawing.Size(200, 28)
        Me.chkMoneyPost.Text = "ترحيل المالية"
        Me.chkMoneyPost.Tag = "intMoneyPost"
        Me.chkMoneyPost.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkMoneyPost.Name = "chkMoneyPost"
        Me.tblFields.Controls.Add(Me.chkMoneyPost, 6, 3)
        Me.tblFields.SetColumnSpan(Me.chkMoneyPost, 2)
        '
        'chkExpenseAccess
        '
        Me.chkExpenseAccess.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkExpenseAccess.Size = New System.Drawing.Size(200, 28)
        Me.chkExpenseAccess.Text = "المصاريف"
        Me.chkExpenseAccess.Tag = "intExpenseAccess"
        Me.chkExpenseAccess.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkExpenseAccess.Name = "chkExpenseAccess"
        Me.tblFields.Controls.Add(Me.chkExpenseAccess, 0, 4)
        Me.tblFields.SetColumnSpan(Me.chkExpenseAccess, 2)
        '
        'chkExpensDelete
        '
        Me.chkExpensDelete.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkExpensDelete.Size = New System.Drawing.Size(200, 28)
        Me.chkExpensDelete.Text = "حذف المصاريف"
        Me.chkExpensDelete.Tag = "intExpensDelete"
        Me.chkExpensDelete.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkExpensDelete.Name = "chkExpensDelete"
        Me.tblFields.Controls.Add(Me.chkExpensDelete, 2, 4)
        Me.tblFields.SetColumnSpan(Me.chkExpensDelete, 2)
        '
        'chkExpensReport
        '
        Me.chkExpensReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkExpensReport.Size = New System.Drawing.Size(200, 28)
        Me.chkExpensReport.Text = "تقارير المصاريف"
        Me.chkExpensReport.Tag = "intExpensReport"
        Me.chkExpensReport.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkExpensReport.Name = "chkExpensReport"
        Me.tblFields.Controls.Add(Me.chkExpensReport, 4, 4)
        Me.tblFields.SetColumnSpan(Me.chkExpensReport, 2)
        '
        'chkExpensViewOnly
        '
        Me.chkExpensViewOnly.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkExpensViewOnly.Size = New System.Drawing.Size(200, 28)
        Me.chkExpensViewOnly.Text = "المصاريف للعرض فقط"
        Me.chkExpensViewOnly.Tag = "intExpensViewOnly"
        Me.chkExpensViewOnly.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkExpensViewOnly.Name = "chkExpensViewOnly"
        Me.tblFields.Controls.Add(Me.chkExpensViewOnly, 6, 4)
        Me.tblFields.SetColumnSpan(Me.chkExpensViewOnly, 2)
        '
        'chkExpensPost
        '
        Me.chkExpensPost.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkExpensPost.Size = New System.Drawing.Size(200, 28)
        Me.chkExpensPost.Text = "ترحيل المصاريف"
        Me.chkExpensPost.Tag = "intExpensPost"
        Me.chkExpensPost.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkExpensPost.Name = "chkExpensPost"
        Me.tblFields.Controls.Add(Me.chkExpensPost, 0, 5)
        Me.tblFields.SetColumnSpan(Me.chkExpensPost, 2)
        '
        'chkCollectAccess
        '
        Me.chkCollectAccess.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkCollectAccess.Size = New System.Drawing.Size(200, 28)
        Me.chkCollectAccess.Text = "التحصيل"
        Me.chkCollectAccess.Tag = "intCollectAccess"
        Me.chkCollectAccess.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkCollectAccess.Name = "chkCollectAccess"
        Me.tblFields.Controls.Add(Me.chkCollectAccess, 2, 5)
        Me.tblFields.SetColumnSpan(Me.chkCollectAccess, 2)
        '
        'chkCollectDelete
        '
        Me.chkCollectDelete.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkCollectDelete.Size = New System.Drawing.Size(200, 28)
        Me.chkCollectDelete.Text = "حذف التحصيل"
        Me.chkCollectDelete.Tag = "intCollectDelete"
        Me.chkCollectDelete.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkCollectDelete.Name = "chkCollectDelete"
        Me.tblFields.Controls.Add(Me.chkCollectDelete, 4, 5)
        Me.tblFields.SetColumnSpan(Me.chkCollectDelete, 2)
        '
        'chkCollectReport
        '
        Me.chkCollectReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkCollectReport.Size = New System.Drawing.Size(200, 28)
        Me.chkCollectReport.Text = "تقارير التحصيل"
        Me.chkCollectReport.Tag = "intCollectReport"
        Me.chkCollectReport.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkCollectReport.Name = "chkCollectReport"
        Me.tblFields.Controls.Add(Me.chkCollectReport, 6, 5)
        Me.tblFields.SetColumnSpan(Me.chkCollectReport, 2)
        '
        'chkCollectViewOnly
        '
        Me.chkCollectViewOnly.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkCollectViewOnly.Size = New System.Drawing.Size(200, 28)
        Me.chkCollectViewOnly.Text = "التحصيل للعرض فقط"
        Me.chkCollectViewOnly.Tag = "intCollectViewOnly"
        Me.chkCollectViewOnly.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkCollectViewOnly.Name = "chkCollectViewOnly"
        Me.tblFields.Controls.Add(Me.chkCollectViewOnly, 0, 6)
        Me.tblFields.SetColumnSpan(Me.chkCollectViewOnly, 2)
        '
        'chkCollectPost
        '
        Me.chkCollectPost.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkCollectPost.Size = New System.Drawing.Size(200, 28)
        Me.chkCollectPost.Text = "ترحيل التحصيل"
        Me.chkCollectPost.Tag = "intCollectPost"
        Me.chkCollectPost.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkCollectPost.Name = "chkCollectPost"
        Me.tblFields.Controls.Add(Me.chkCollectPost, 2, 6)
        Me.tblFields.SetColumnSpan(Me.chkCollectPost, 2)
        '
        'chkSettingAccess
        '
        Me.chkSettingAccess.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkSettingAccess.Size = New System.Drawing.Size(200, 28)
        Me.chkSettingAccess.Text = "الإعدادات"
        Me.chkSettingAccess.Tag = "intSettingAccess"
        Me.chkSettingAccess.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkSettingAccess.Name = "chkSettingAccess"
        Me.tblFields.Controls.Add(Me.chkSettingAccess, 4, 6)
        Me.tblFields.SetColumnSpan(Me.chkSettingAccess, 2)
        '
        'chkSettingDelete
        '
        Me.chkSettingDelete.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkSettingDelete.Size = New System.Drawing.Size(200, 28)
        Me.chkSettingDelete.Text = "حذف الإعدادات"
        Me.chkSettingDelete.Tag = "intSettingDelete"
        Me.chkSettingDelete.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkSettingDelete.Name = "chkSettingDelete"
        Me.tblFields.Controls.Add(Me.chkSettingDelete, 6, 6)
        Me.tblFields.SetColumnSpan(Me.chkSettingDelete, 2)
        '
        'chkSettingReport
        '
        Me.chkSettingReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkSettingReport.Size = New System.Drawing.Size(200, 28)
        Me.chkSettingReport.Text = "تقارير الإعدادات"
        Me.chkSettingReport.Tag = "intSettingReport"
        Me.chkSettingReport.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkSettingReport.Name = "chkSettingReport"
        Me.tblFields.Controls.Add(Me.chkSettingReport, 0, 7)
        Me.tblFields.SetColumnSpan(Me.chkSettingReport, 2)
        '
        'chkAdminAccess
        '
        Me.chkAdminAccess.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkAdminAccess.Size = New System.Drawing.Size(200, 28)
        Me.chkAdminAccess.Text = "إدارة النظام"
        Me.chkAdminAccess.Tag = "intAdminAccess"
        Me.chkAdminAccess.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkAdminAccess.Name = "chkAdminAccess"
        Me.tblFields.Controls.Add(Me.chkAdminAccess, 2, 7)
        Me.tblFields.SetColumnSpan(Me.chkAdminAccess, 2)
        '
        'chkOfficeAccess
        '
        Me.chkOfficeAccess.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkOfficeAccess.Size = New System.Drawing.Size(200, 28)
        Me.chkOfficeAccess.Text = "المكتب"
        Me.chkOfficeAccess.Tag = "intOfficeAccess"
        Me.chkOfficeAccess.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkOfficeAccess.Name = "chkOfficeAccess"
        Me.tblFields.Controls.Add(Me.chkOfficeAccess, 4, 7)
        Me.tblFields.SetColumnSpan(Me.chkOfficeAccess, 2)
        '
        'chkBalanceAccess
        '
        Me.chkBalanceAccess.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkBalanceAccess.Size = New System.Drawing.Size(200, 28)
        Me.chkBalanceAccess.Text = "الميزانية"
        Me.chkBalanceAccess.Tag = "intBalanceAccess"
        Me.chkBalanceAccess.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkBalanceAccess.Name = "chkBalanceAccess"
        Me.tblFields.Controls.Add(Me.chkBalanceAccess, 6, 7)
        Me.tblFields.SetColumnSpan(Me.chkBalanceAccess, 2)
        '
        'chkPartyAccess
        '
        Me.chkPartyAccess.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkPartyAccess.Size = New System.Drawing.Size(200, 28)
        Me.chkPartyAccess.Text = "الأطراف"
        Me.chkPartyAccess.Tag = "intPartyAccess"
        Me.chkPartyAccess.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkPartyAccess.Name = "chkPartyAccess"
        Me.tblFields.Controls.Add(Me.chkPartyAccess, 0, 8)
        Me.tblFields.SetColumnSpan(Me.chkPartyAccess, 2)
        '
        'chkClientPortal
        '
        Me.chkClientPortal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkClientPortal.Size = New System.Drawing.Size(200, 28)
        Me.chkClientPortal.Text = "بوابة العملاء"
        Me.chkClientPortal.Tag = "intClientPortal"
        Me.chkClientPortal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkClientPortal.Name = "chkClientPortal"
        Me.tblFields.Controls.Add(Me.chkClientPortal, 2, 8)
        Me.tblFields.SetColumnSpan(Me.chkClientPortal, 2)
        Me.grpLocationInfo.Controls.Add(Me.tblFields)
        '
        'CtrSaveCancle1
        '
        Me.CtrSaveCancle1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CtrSaveCancle1.Size = New System.Drawing.Size(150, 36)
        Me.CtrSaveCancle1.Name = "CtrSaveCancle1"
        Me.grpLocationInfo.Controls.Add(Me.CtrSaveCancle1)
        '
        'frmUsersSecurity
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(900, 720)
        Me.Name = "frmUsersSecurity"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.strSetScreenName = "الصلاحيات"
        Me.Text = "الصلاحيات"
        Me.Guna2Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpLocation As System.Windows.Forms.GroupBox
    Friend WithEvents strGroupName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvExecutionMethod As NorreNor.ctrDataGridView
    Friend WithEvents CtrEditDeleteAdd1 As NorreNor.CtrEditDeleteAdd
    Friend WithEvents tblPager As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CtrRowCounter1 As NorreNor.ctrRowCounter
    Friend WithEvents btnLast As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnNext As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents lblPageNo As System.Windows.Forms.Label
    Friend WithEvents btnPre As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnFirst As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents grpLocationInfo As Guna.UI2.WinForms.Guna2GroupBox
    Friend WithEvents tblFields As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CtrMyLabel1 As NorreNor.ctrMyLabel
    Friend WithEvents txtGroupName As NorreNor.ctrTextBox
    Friend WithEvents chkCaseAccess As System.Windows.Forms.CheckBox
    Friend WithEvents chkCaseDelete As System.Windows.Forms.CheckBox
    Friend WithEvents chkCaseReport As System.Windows.Forms.CheckBox
    Friend WithEvents chkCaseUnlink As System.Windows.Forms.CheckBox
    Friend WithEvents chkCaseViewOnly As System.Windows.Forms.CheckBox
    Friend WithEvents chkWorkAccess As System.Windows.Forms.CheckBox
    Friend WithEvents chkWorkDelete As System.Windows.Forms.CheckBox
    Friend WithEvents chkWorkReport As System.Windows.Forms.CheckBox
    Friend WithEvents chkWorkViewOnly As System.Windows.Forms.CheckBox
    Friend WithEvents chkMoneyAccess As System.Windows.Forms.CheckBox
    Friend WithEvents chkMoneyDelete As System.Windows.Forms.CheckBox
    Friend WithEvents chkMoneyReport As System.Windows.Forms.CheckBox
    Friend WithEvents chkMoneyViewOnly As System.Windows.Forms.CheckBox
    Friend WithEvents chkMoneyPost As System.Windows.Forms.CheckBox
    Friend WithEvents chkExpenseAccess As System.Windows.Forms.CheckBox
    Friend WithEvents chkExpensDelete As System.Windows.Forms.CheckBox
    Friend WithEvents chkExpensReport As System.Windows.Forms.CheckBox
    Friend WithEvents chkExpensViewOnly As System.Windows.Forms.CheckBox
    Friend WithEvents chkExpensPost As System.Windows.Forms.CheckBox
    Friend WithEvents chkCollectAccess As System.Windows.Forms.CheckBox
    Friend WithEvents chkCollectDelete As System.Windows.Forms.CheckBox
    Friend WithEvents chkCollectReport As System.Windows.Forms.CheckBox
    Friend WithEvents chkCollectViewOnly As System.Windows.Forms.CheckBox
    Friend WithEvents chkCollectPost As System.Windows.Forms.CheckBox
    Friend WithEvents chkSettingAccess As System.Windows.Forms.CheckBox
    Friend WithEvents chkSettingDelete As System.Windows.Forms.CheckBox
    Friend WithEvents chkSettingReport As System.Windows.Forms.CheckBox
    Friend WithEvents chkAdminAccess As System.Windows.Forms.CheckBox
    Friend WithEvents chkOfficeAccess As System.Windows.Forms.CheckBox
    Friend WithEvents chkBalanceAccess As System.Windows.Forms.CheckBox
    Friend WithEvents chkPartyAccess As System.Windows.Forms.CheckBox
    Friend WithEvents chkClientPortal As System.Windows.Forms.CheckBox
    Friend WithEvents CtrSaveCancle1 As NorreNor.ctrSaveCancle
End Class
