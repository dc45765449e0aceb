<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSearchBasicExpenss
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
        Me.strMoneyType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strCaseName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strBase = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dblBaseAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.blnIsPaid = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dblRemain = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strBasePaidType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dtmBaseReceiveDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.cboMoneyType = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.CtrMyLabel2 = New NorreNor.ctrMyLabel()
        Me.dtpFrom = New NorreNor.ctrDateTime()
        Me.CtrMyLabel3 = New NorreNor.ctrMyLabel()
        Me.dtpTo = New NorreNor.ctrDateTime()
        Me.CtrMyLabel4 = New NorreNor.ctrMyLabel()
        Me.txtMinAmount = New NorreNor.ctrTextBox()
        Me.CtrMyLabel5 = New NorreNor.ctrMyLabel()
        Me.txtMaxAmount = New NorreNor.ctrTextBox()
        Me.btnSearch = New Guna.UI.WinForms.GunaButton()
        Me.Guna2Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpLocation
        '
        Me.grpLocation.BackColor = System.Drawing.Color.White
        Me.grpLocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpLocation.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.grpLocation.Text = "الدفعات و المصاريف"
        Me.grpLocation.Name = "grpLocation"
        Me.Guna2Panel1.Controls.Add(Me.grpLocation)
        '
        'strMoneyType
        '
        Me.strMoneyType.DataPropertyName = "strMoneyType"
        Me.strMoneyType.FillWeight = 10!
        Me.strMoneyType.HeaderText = "النوع"
        Me.strMoneyType.Name = "strMoneyType"
        Me.strMoneyType.ReadOnly = True
        Me.strMoneyType.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'strCaseName
        '
        Me.strCaseName.DataPropertyName = "strCaseName"
        Me.strCaseName.FillWeight = 20!
        Me.strCaseName.HeaderText = "القضية"
        Me.strCaseName.Name = "strCaseName"
        Me.strCaseName.ReadOnly = True
        Me.strCaseName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'strBase
        '
        Me.strBase.DataPropertyName = "strBase"
        Me.strBase.FillWeight = 20!
        Me.strBase.HeaderText = "البند"
        Me.strBase.Name = "strBase"
        Me.strBase.ReadOnly = True
        Me.strBase.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'dblBaseAmount
        '
        Me.dblBaseAmount.DataPropertyName = "dblBaseAmount"
        Me.dblBaseAmount.FillWeight = 10!
        Me.dblBaseAmount.HeaderText = "المبلغ"
        Me.dblBaseAmount.Name = "dblBaseAmount"
        Me.dblBaseAmount.ReadOnly = True
        Me.dblBaseAmount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'blnIsPaid
        '
        Me.blnIsPaid.DataPropertyName = "blnIsPaid"
        Me.blnIsPaid.FillWeight = 8!
        Me.blnIsPaid.HeaderText = "مدفوعة"
        Me.blnIsPaid.Name = "blnIsPaid"
        Me.blnIsPaid.ReadOnly = True
        Me.blnIsPaid.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.blnIsPaid.TrueValue = "1"
        Me.blnIsPaid.FalseValue = "0"
        '
        'dblRemain
        '
        Me.dblRemain.DataPropertyName = "dblRemain"
        Me.dblRemain.FillWeight = 10!
        Me.dblRemain.HeaderText = "المتبقي"
        Me.dblRemain.Name = "dblRemain"
        Me.dblRemain.ReadOnly = True
        Me.dblRemain.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'strBasePaidType
        '
        Me.strBasePaidType.DataPropertyName = "strBasePaidType"
        Me.strBasePaidType.FillWeight = 10!
        Me.strBasePaidType.HeaderText = "طريقة الدفع"
        Me.strBasePaidType.Name = "strBasePaidType"
        Me.strBasePaidType.ReadOnly = True
        Me.strBasePaidType.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'dtmBaseReceiveDate
        '
        Me.dtmBaseReceiveDate.DataPropertyName = "dtmBaseReceiveDate"
        Me.dtmBaseReceiveDate.FillWeight = 12!
        Me.dtmBaseReceiveDate.HeaderText = "تاريخ الدفع"
        Me.dtmBaseReceiveDate.Name = "dtmBaseReceiveDate"
        Me.dtmBaseReceiveDate.ReadOnly = True
        Me.dtmBaseReceiveDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'dgvExecutionMethod
        '
        Me.dgvExecutionMethod.AllowUserToAddRows = False
        Me.dgvExecutionMethod.AllowUserToDeleteRows = False
        Me.dgvExecutionMethod.AllowUserToResizeRows = False
        Me.dgvExecutionMethod.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvExecutionMethod.BackgroundColor = System.Drawing.Color.White
        Me.dgvExecutionMethod.ColumnHeadersHeight = 40
        Me.dgvExecutionMethod.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.strMoneyType, Me.strCaseName, Me.strBase, Me.dblBaseAmount, Me.blnIsPaid, Me.dblRemain, Me.strBasePaidType, Me.dtmBaseReceiveDate})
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
        Me.CtrMyLabel1.strSetLabelText = "النوع:"
        Me.CtrMyLabel1.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel1.Name = "CtrMyLabel1"
        Me.tblFilters.Controls.Add(Me.CtrMyLabel1, 0, 0)
        '
        'cboMoneyType
        '
        Me.cboMoneyType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboMoneyType.Size = New System.Drawing.Size(200, 28)
        Me.cboMoneyType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMoneyType.ItemHeight = 22
        Me.cboMoneyType.Name = "cboMoneyType"
        Me.tblFilters.Controls.Add(Me.cboMoneyType, 1, 0)
        '
        'CtrMyLabel2
        '
        Me.CtrMyLabel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel2.strSetLabelText = "من تاريخ:"
        Me.CtrMyLabel2.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel2.Name = "CtrMyLabel2"
        Me.tblFilters.Controls.Add(Me.CtrMyLabel2, 2, 0)
        '
        'dtpFrom
        '
        Me.dtpFrom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtpFrom.Size = New System.Drawing.Size(200, 28)
        Me.dtpFrom.Required = False
        Me.dtpFrom.Name = "dtpFrom"
        Me.tblFilters.Controls.Add(Me.dtpFrom, 3, 0)
        '
        'CtrMyLabel3
        '
        Me.CtrMyLabel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel3.strSetLabelText = "الى تاريخ:"
        Me.CtrMyLabel3.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel3.Name = "CtrMyLabel3"
        Me.tblFilters.Controls.Add(Me.CtrMyLabel3, 4, 0)
        '
        'dtpTo
        '
        Me.dtpTo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtpTo.Size = New System.Drawing.Size(200, 28)
        Me.dtpTo.Required = False
        Me.dtpTo.Name = "dtpTo"
        Me.tblFilters.Controls.Add(Me.dtpTo, 5, 0)
        '
        'CtrMyLabel4
        '
        Me.CtrMyLabel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel4.strSetLabelText = "أقل مبلغ:"
        Me.CtrMyLabel4.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel4.Name = "CtrMyLabel4"
        Me.tblFilters.Controls.Add(Me.CtrMyLabel4, 0, 1)
        '
        'txtMinAmount
        '
        Me.txtMinAmount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMinAmount.Size = New System.Drawing.Size(200, 28)
        Me.txtMinAmount.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Money
        Me.txtMinAmount.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtMinAmount.Name = "txtMinAmount"
        Me.tblFilters.Controls.Add(Me.txtMinAmount, 1, 1)
        '
        'CtrMyLabel5
        '
        Me.CtrMyLabel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel5.strSetLabelText = "أعلى مبلغ:"
        Me.CtrMyLabel5.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel5.Name = "CtrMyLabel5"
        Me.tblFilters.Controls.Add(Me.CtrMyLabel5, 2, 1)
        '
        'txtMaxAmount
        '
        Me.txtMaxAmount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMaxAmount.Size = New System.Drawing.Size(200, 28)
        Me.txtMaxAmount.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Money
        Me.txtMaxAmount.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtMaxAmount.Name = "txtMaxAmount"
        Me.tblFilters.Controls.Add(Me.txtMaxAmount, 3, 1)
        '
        'btnSearch
        '
        Me.btnSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSearch.Text = "بحث"
        Me.btnSearch.Size = New System.Drawing.Size(150, 28)
        Me.btnSearch.Name = "btnSearch"
        Me.tblFilters.Controls.Add(Me.btnSearch, 4, 1)
        Me.tblFilters.SetColumnSpan(Me.btnSearch, 2)
        Me.pnlHeader.Controls.Add(Me.tblFilters)
        '
        'frmSearchBasicExpenss
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(1000, 600)
        Me.Name = "frmSearchBasicExpenss"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.strSetScreenName = "بحث الدفعات و المصاريف"
        Me.Text = "بحث الدفعات و المصاريف"
        Me.Guna2Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpLocation As System.Windows.Forms.GroupBox
    Friend WithEvents strMoneyType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents strCaseName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents strBase As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dblBaseAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents blnIsPaid As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dblRemain As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents strBasePaidType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtmBaseReceiveDate As System.Windows.Forms.DataGridViewTextBoxColumn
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
    Friend WithEvents cboMoneyType As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents CtrMyLabel2 As NorreNor.ctrMyLabel
    Friend WithEvents dtpFrom As NorreNor.ctrDateTime
    Friend WithEvents CtrMyLabel3 As NorreNor.ctrMyLabel
    Friend WithEvents dtpTo As NorreNor.ctrDateTime
    Friend WithEvents CtrMyLabel4 As NorreNor.ctrMyLabel
    Friend WithEvents txtMinAmount As NorreNor.ctrTextBox
    Friend WithEvents CtrMyLabel5 As NorreNor.ctrMyLabel
    Friend WithEvents txtMaxAmount As NorreNor.ctrTextBox
    Friend WithEvents btnSearch As Guna.UI.WinForms.GunaButton
End Class
