<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOfficeExpensSearch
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
        Me.intExpYear = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strMonthName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strExp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strPaidBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dblExpAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.blnIsPaid = New System.Windows.Forms.DataGridViewCheckBoxColumn()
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
        Me.txtYear = New NorreNor.ctrTextBox()
        Me.CtrMyLabel2 = New NorreNor.ctrMyLabel()
        Me.cboMonth = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.CtrMyLabel3 = New NorreNor.ctrMyLabel()
        Me.cboPaidBy = New NorreNor.ctrComboBox()
        Me.CtrMyLabel4 = New NorreNor.ctrMyLabel()
        Me.cboPaid = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.chkByMonth = New System.Windows.Forms.CheckBox()
        Me.btnSearch = New Guna.UI.WinForms.GunaButton()
        Me.CtrMyLabel5 = New NorreNor.ctrMyLabel()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.Guna2Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpLocation
        '
        Me.grpLocation.BackColor = System.Drawing.Color.White
        Me.grpLocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpLocation.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.grpLocation.Text = "مصاريف المكتب"
        Me.grpLocation.Name = "grpLocation"
        Me.Guna2Panel1.Controls.Add(Me.grpLocation)
        '
        'intExpYear
        '
        Me.intExpYear.DataPropertyName = "intExpYear"
        Me.intExpYear.FillWeight = 10!
        Me.intExpYear.HeaderText = "السنة"
        Me.intExpYear.Name = "intExpYear"
        Me.intExpYear.ReadOnly = True
        Me.intExpYear.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'strMonthName
        '
        Me.strMonthName.DataPropertyName = "strMonthName"
        Me.strMonthName.FillWeight = 15!
        Me.strMonthName.HeaderText = "الشهر"
        Me.strMonthName.Name = "strMonthName"
        Me.strMonthName.ReadOnly = True
        Me.strMonthName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'strExp
        '
        Me.strExp.DataPropertyName = "strExp"
        Me.strExp.FillWeight = 30!
        Me.strExp.HeaderText = "المصروف"
        Me.strExp.Name = "strExp"
        Me.strExp.ReadOnly = True
        Me.strExp.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'strPaidBy
        '
        Me.strPaidBy.DataPropertyName = "strPaidBy"
        Me.strPaidBy.FillWeight = 20!
        Me.strPaidBy.HeaderText = "الدافع"
        Me.strPaidBy.Name = "strPaidBy"
        Me.strPaidBy.ReadOnly = True
        Me.strPaidBy.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'dblExpAmount
        '
        Me.dblExpAmount.DataPropertyName = "dblExpAmount"
        Me.dblExpAmount.FillWeight = 15!
        Me.dblExpAmount.HeaderText = "المبلغ"
        Me.dblExpAmount.Name = "dblExpAmount"
        Me.dblExpAmount.ReadOnly = True
        Me.dblExpAmount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'blnIsPaid
        '
        Me.blnIsPaid.DataPropertyName = "blnIsPaid"
        Me.blnIsPaid.FillWeight = 10!
        Me.blnIsPaid.HeaderText = "مدفوعة"
        Me.blnIsPaid.Name = "blnIsPaid"
        Me.blnIsPaid.ReadOnly = True
        Me.blnIsPaid.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.blnIsPaid.TrueValue = "1"
        Me.blnIsPaid.FalseValue = "0"
        '
        'dgvExecutionMethod
        '
        Me.dgvExecutionMethod.AllowUserToAddRows = False
        Me.dgvExecutionMethod.AllowUserToDeleteRows = False
        Me.dgvExecutionMethod.AllowUserToResizeRows = False
        Me.dgvExecutionMethod.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvExecutionMethod.BackgroundColor = System.Drawing.Color.White
        Me.dgvExecutionMethod.ColumnHeadersHeight = 40
        Me.dgvExecutionMethod.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.intExpYear, Me.strMonthName, Me.strExp, Me.strPaidBy, Me.dblExpAmount, Me.blnIsPaid})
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
        Me.pnlHeader.Size = New System.Drawing.Size(800, 110)
        Me.pnlHeader.Name = "pnlHeader"
        Me.Guna2Panel1.Controls.Add(Me.pnlHeader)
        '
        'tblFilters
        '
        Me.tblFilters.ColumnCount = 6
        Me.tblFilters.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblFilters.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tblFilters.RowCount = 3
        Me.tblFilters.Size = New System.Drawing.Size(700, 106)
        Me.tblFilters.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15!))
        Me.tblFilters.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35!))
        Me.tblFilters.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15!))
        Me.tblFilters.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35!))
        Me.tblFilters.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15!))
        Me.tblFilters.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35!))
        Me.tblFilters.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblFilters.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblFilters.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblFilters.Name = "tblFilters"
        '
        'CtrMyLabel1
        '
        Me.CtrMyLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel1.strSetLabelText = "السنة:"
        Me.CtrMyLabel1.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel1.Name = "CtrMyLabel1"
        Me.tblFilters.Controls.Add(Me.CtrMyLabel1, 0, 0)
        '
        'txtYear
        '
        Me.txtYear.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtYear.Size = New System.Drawing.Size(200, 28)
        Me.txtYear.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtYear.Name = "txtYear"
        Me.tblFilters.Controls.Add(Me.txtYear, 1, 0)
        '
        'CtrMyLabel2
        '
        Me.CtrMyLabel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel2.strSetLabelText = "الشهر:"
        Me.CtrMyLabel2.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel2.Name = "CtrMyLabel2"
        Me.tblFilters.Controls.Add(Me.CtrMyLabel2, 2, 0)
        '
        'cboMonth
        '
        Me.cboMonth.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboMonth.Size = New System.Drawing.Size(200, 28)
        Me.cboMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonth.ItemHeight = 22
        Me.cboMonth.Name = "cboMonth"
        Me.tblFilters.Controls.Add(Me.cboMonth, 3, 0)
        '
        'CtrMyLabel3
        '
        Me.CtrMyLabel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel3.strSetLabelText = "الدافع:"
        Me.CtrMyLabel3.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel3.Name = "CtrMyLabel3"
        Me.tblFilters.Controls.Add(Me.CtrMyLabel3, 4, 0)
        '
        'cboPaidBy
        '
        Me.cboPaidBy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboPaidBy.Size = New System.Drawing.Size(200, 28)
        Me.cboPaidBy.LookupType = NorreNor.ctrComboBox.LookupEnum.Users
        Me.cboPaidBy.EnableSearch = False
        Me.cboPaidBy.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboPaidBy.Name = "cboPaidBy"
        Me.tblFilters.Controls.Add(Me.cboPaidBy, 5, 0)
        '
        'CtrMyLabel4
        '
        Me.CtrMyLabel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel4.strSetLabelText = "الدفع:"
        Me.CtrMyLabel4.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel4.Name = "CtrMyLabel4"
        Me.tblFilters.Controls.Add(Me.CtrMyLabel4, 0, 1)
        '
        'cboPaid
        '
        Me.cboPaid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboPaid.Size = New System.Drawing.Size(200, 28)
        Me.cboPaid.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPaid.ItemHeight = 22
        Me.cboPaid.Name = "cboPaid"
        Me.tblFilters.Controls.Add(Me.cboPaid, 1, 1)
        '
        'chkByMonth
        '
        Me.chkByMonth.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkByMonth.Text = "مجموع كل شهر"
        Me.chkByMonth.Size = New System.Drawing.Size(150, 28)
        Me.chkByMonth.Name = "chkByMonth"
        Me.tblFilters.Controls.Add(Me.chkByMonth, 2, 1)
        Me.tblFilters.SetColumnSpan(Me.chkByMonth, 2)
        '
        'btnSearch
        '
        Me.btnSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSearch.Text = "بحث"
        Me.btnSearch.Size = New System.Drawing.Size(150, 28)
        Me.btnSearch.Name = "btnSearch"
        Me.tblFilters.Controls.Add(Me.btnSearch, 4, 1)
        Me.tblFilters.SetColumnSpan(Me.btnSearch, 2)
        '
        'CtrMyLabel5
        '
        Me.CtrMyLabel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel5.strSetLabelText = "المجموع:"
        Me.CtrMyLabel5.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel5.Name = "CtrMyLabel5"
        Me.tblFilters.Controls.Add(Me.CtrMyLabel5, 0, 2)
        '
        'lblTotal
        '
        Me.lblTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTotal.Text = "0"
        Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTotal.Name = "lblTotal"
        Me.tblFilters.Controls.Add(Me.lblTotal, 1, 2)
        Me.pnlHeader.Controls.Add(Me.tblFilters)
        '
        'frmOfficeExpensSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Name = "frmOfficeExpensSearch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.strSetScreenName = "بحث مصاريف المكتب"
        Me.Text = "بحث مصاريف المكتب"
        Me.Guna2Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpLocation As System.Windows.Forms.GroupBox
    Friend WithEvents intExpYear As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents strMonthName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents strExp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents strPaidBy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dblExpAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents blnIsPaid As System.Windows.Forms.DataGridViewCheckBoxColumn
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
    Friend WithEvents txtYear As NorreNor.ctrTextBox
    Friend WithEvents CtrMyLabel2 As NorreNor.ctrMyLabel
    Friend WithEvents cboMonth As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents CtrMyLabel3 As NorreNor.ctrMyLabel
    Friend WithEvents cboPaidBy As NorreNor.ctrComboBox
    Friend WithEvents CtrMyLabel4 As NorreNor.ctrMyLabel
    Friend WithEvents cboPaid As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents chkByMonth As System.Windows.Forms.CheckBox
    Friend WithEvents btnSearch As Guna.UI.WinForms.GunaButton
    Friend WithEvents CtrMyLabel5 As NorreNor.ctrMyLabel
    Friend WithEvents lblTotal As System.Windows.Forms.Label
End Class
