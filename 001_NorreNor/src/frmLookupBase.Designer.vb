<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLookupBase(Of T As {Common.BaseData, New})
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.grpGeneral = New System.Windows.Forms.GroupBox()
        Me.tblFilter = New System.Windows.Forms.TableLayoutPanel()
        Me.tblPager = New System.Windows.Forms.TableLayoutPanel()
        Me.CtrRowCounter1 = New NorreNor.ctrRowCounter()
        Me.btnFirst = New Guna.UI2.WinForms.Guna2Button()
        Me.btnPre = New Guna.UI2.WinForms.Guna2Button()
        Me.lblPageNo = New System.Windows.Forms.Label()
        Me.btnNext = New Guna.UI2.WinForms.Guna2Button()
        Me.btnLast = New Guna.UI2.WinForms.Guna2Button()
        Me.dgvExecutionMethod = New NorreNor.ctrDataGridView(Me.components)
        Me.dtmLastUpdateDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strLastUpdatedBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CtrEditDeleteAdd1 = New NorreNor.CtrEditDeleteAdd()
        Me.grpInfo = New Guna.UI2.WinForms.Guna2GroupBox()
        Me.tblFields = New System.Windows.Forms.TableLayoutPanel()
        Me.CtrSaveCancle1 = New NorreNor.ctrSaveCancle()
        Me.Guna2Panel1.SuspendLayout()
        Me.grpGeneral.SuspendLayout()
        Me.tblPager.SuspendLayout()
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'Guna2Panel1
        '
        Me.Guna2Panel1.Controls.Add(Me.grpGeneral)
        Me.Guna2Panel1.Controls.Add(Me.grpInfo)
        Me.Guna2Panel1.Controls.SetChildIndex(Me.grpInfo, 0)
        Me.Guna2Panel1.Controls.SetChildIndex(Me.grpGeneral, 0)
        '
        'grpGeneral
        '
        Me.grpGeneral.BackColor = System.Drawing.Color.White
        Me.grpGeneral.Controls.Add(Me.dgvExecutionMethod)
        Me.grpGeneral.Controls.Add(Me.tblFilter)
        Me.grpGeneral.Controls.Add(Me.tblPager)
        Me.grpGeneral.Controls.Add(Me.CtrEditDeleteAdd1)
        Me.grpGeneral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpGeneral.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.grpGeneral.Name = "grpGeneral"
        Me.grpGeneral.Size = New System.Drawing.Size(900, 330)
        Me.grpGeneral.TabIndex = 0
        Me.grpGeneral.TabStop = False
        '
        'tblFilter: the screen's filter (court, case type ...), shown by the screens that have one
        '
        Me.tblFilter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tblFilter.ColumnCount = 4
        Me.tblFilter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.tblFilter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblFilter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.tblFilter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblFilter.Location = New System.Drawing.Point(100, 16)
        Me.tblFilter.Name = "tblFilter"
        Me.tblFilter.RowCount = 1
        Me.tblFilter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblFilter.Size = New System.Drawing.Size(794, 34)
        Me.tblFilter.TabIndex = 1
        Me.tblFilter.Visible = False
        '
        'tblPager
        '
        Me.tblPager.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tblPager.ColumnCount = 9
        Me.tblPager.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tblPager.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.tblPager.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tblPager.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tblPager.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.tblPager.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.tblPager.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.tblPager.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tblPager.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tblPager.Controls.Add(Me.CtrRowCounter1, 0, 0)
        Me.tblPager.Controls.Add(Me.btnFirst, 8, 0)
        Me.tblPager.Controls.Add(Me.btnPre, 7, 0)
        Me.tblPager.Controls.Add(Me.lblPageNo, 5, 0)
        Me.tblPager.Controls.Add(Me.btnNext, 3, 0)
        Me.tblPager.Controls.Add(Me.btnLast, 2, 0)
        Me.tblPager.Location = New System.Drawing.Point(502, 300)
        Me.tblPager.Name = "tblPager"
        Me.tblPager.RowCount = 1
        Me.tblPager.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblPager.Size = New System.Drawing.Size(392, 24)
        Me.tblPager.TabIndex = 18
        '
        'CtrRowCounter1
        '
        Me.CtrRowCounter1.BackColor = System.Drawing.Color.White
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
        Me.btnFirst.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnFirst.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnFirst.ForeColor = System.Drawing.Color.White
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(36, 18)
        Me.btnFirst.TabIndex = 19
        Me.btnFirst.Text = "<<"
        '
        'btnPre
        '
        Me.btnPre.BorderRadius = 5
        Me.btnPre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPre.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnPre.ForeColor = System.Drawing.Color.White
        Me.btnPre.Name = "btnPre"
        Me.btnPre.Size = New System.Drawing.Size(31, 18)
        Me.btnPre.TabIndex = 18
        Me.btnPre.Text = "<"
        '
        'lblPageNo
        '
        Me.lblPageNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.lblPageNo.AutoSize = True
        Me.lblPageNo.Name = "lblPageNo"
        Me.lblPageNo.TabIndex = 13
        Me.lblPageNo.Text = "1"
        Me.lblPageNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnNext
        '
        Me.btnNext.BorderRadius = 5
        Me.btnNext.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnNext.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnNext.ForeColor = System.Drawing.Color.White
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(40, 18)
        Me.btnNext.TabIndex = 17
        Me.btnNext.Text = ">"
        '
        'btnLast
        '
        Me.btnLast.BorderRadius = 5
        Me.btnLast.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnLast.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnLast.ForeColor = System.Drawing.Color.White
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(40, 18)
        Me.btnLast.TabIndex = 18
        Me.btnLast.Text = ">>"
        '
        'dgvExecutionMethod
        '
        Me.dgvExecutionMethod.AllowUserToAddRows = False
        Me.dgvExecutionMethod.AllowUserToDeleteRows = False
        Me.dgvExecutionMethod.AllowUserToResizeRows = False
        Me.dgvExecutionMethod.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvExecutionMethod.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvExecutionMethod.BackgroundColor = System.Drawing.Color.White
        Me.dgvExecutionMethod.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvExecutionMethod.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.DodgerBlue
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI Semibold", 11.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        Me.dgvExecutionMethod.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvExecutionMethod.ColumnHeadersHeight = 30
        Me.dgvExecutionMethod.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dtmLastUpdateDate, Me.strLastUpdatedBy})
        Me.dgvExecutionMethod.EnableHeadersVisualStyles = False
        Me.dgvExecutionMethod.HeaderBackColor = System.Drawing.Color.DodgerBlue
        Me.dgvExecutionMethod.HeaderForeColor = System.Drawing.Color.White
        Me.dgvExecutionMethod.Location = New System.Drawing.Point(100, 52)
        Me.dgvExecutionMethod.MultiSelect = False
        Me.dgvExecutionMethod.Name = "dgvExecutionMethod"
        Me.dgvExecutionMethod.objScreenTypeEnum = Common.Globals.ScreenTypeEnum.Search
        Me.dgvExecutionMethod.ReadOnly = True
        Me.dgvExecutionMethod.RowHeadersVisible = False
        Me.dgvExecutionMethod.RowTemplate.Height = 30
        Me.dgvExecutionMethod.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvExecutionMethod.Size = New System.Drawing.Size(794, 244)
        Me.dgvExecutionMethod.TabIndex = 2
        Me.dgvExecutionMethod.Theme = Bunifu.UI.WinForms.BunifuDataGridView.PresetThemes.Light
        '
        'dtmLastUpdateDate
        '
        Me.dtmLastUpdateDate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.dtmLastUpdateDate.DataPropertyName = "dtmLastUpdateDate"
        DataGridViewCellStyle2.Format = "yyyy/MM/dd"
        Me.dtmLastUpdateDate.DefaultCellStyle = DataGridViewCellStyle2
        Me.dtmLastUpdateDate.HeaderText = "تاريخ التعديل"
        Me.dtmLastUpdateDate.Name = "dtmLastUpdateDate"
        Me.dtmLastUpdateDate.ReadOnly = True
        '
        'strLastUpdatedBy
        '
        Me.strLastUpdatedBy.DataPropertyName = "strLastUpdatedBy"
        Me.strLastUpdatedBy.HeaderText = "تعديل بواسطة"
        Me.strLastUpdatedBy.Name = "strLastUpdatedBy"
        Me.strLastUpdatedBy.ReadOnly = True
        '
        'CtrEditDeleteAdd1
        '
        Me.CtrEditDeleteAdd1.BackColor = System.Drawing.Color.White
        Me.CtrEditDeleteAdd1.btnSelectVisible = False
        Me.CtrEditDeleteAdd1.Location = New System.Drawing.Point(6, 18)
        Me.CtrEditDeleteAdd1.MajorFourmEnmType = Common.Globals.MajorFourmEnm.Master
        Me.CtrEditDeleteAdd1.Margin = New System.Windows.Forms.Padding(4)
        Me.CtrEditDeleteAdd1.Name = "CtrEditDeleteAdd1"
        Me.CtrEditDeleteAdd1.Size = New System.Drawing.Size(82, 147)
        Me.CtrEditDeleteAdd1.TabIndex = 0
        '
        'grpInfo
        '
        Me.grpInfo.BorderColor = System.Drawing.Color.DodgerBlue
        Me.grpInfo.Controls.Add(Me.tblFields)
        Me.grpInfo.Controls.Add(Me.CtrSaveCancle1)
        Me.grpInfo.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.grpInfo.CustomBorderThickness = New System.Windows.Forms.Padding(0, 32, 0, 0)
        Me.grpInfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grpInfo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.grpInfo.ForeColor = System.Drawing.Color.White
        Me.grpInfo.Name = "grpInfo"
        Me.grpInfo.Size = New System.Drawing.Size(900, 200)
        Me.grpInfo.TabIndex = 4
        Me.grpInfo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tblFields: the fields of the row, label and field side by side, two to a line
        '
        Me.tblFields.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tblFields.BackColor = System.Drawing.Color.White
        Me.tblFields.ColumnCount = 4
        Me.tblFields.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.tblFields.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblFields.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.tblFields.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblFields.ForeColor = System.Drawing.Color.Black
        Me.tblFields.Location = New System.Drawing.Point(3, 35)
        Me.tblFields.Name = "tblFields"
        Me.tblFields.RowCount = 3
        Me.tblFields.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.tblFields.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.tblFields.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.tblFields.Size = New System.Drawing.Size(894, 120)
        Me.tblFields.TabIndex = 0
        '
        'CtrSaveCancle1
        '
        Me.CtrSaveCancle1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.CtrSaveCancle1.BackColor = System.Drawing.Color.White
        Me.CtrSaveCancle1.btnSaveEnable = True
        Me.CtrSaveCancle1.btnSaveVisible = True
        Me.CtrSaveCancle1.Location = New System.Drawing.Point(382, 162)
        Me.CtrSaveCancle1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CtrSaveCancle1.Name = "CtrSaveCancle1"
        Me.CtrSaveCancle1.Size = New System.Drawing.Size(135, 32)
        Me.CtrSaveCancle1.TabIndex = 12
        '
        'frmLookupBase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.intDEFPageSize = 20
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Guna2Panel1.ResumeLayout(False)
        Me.grpGeneral.ResumeLayout(False)
        Me.tblPager.ResumeLayout(False)
        Me.tblPager.PerformLayout()
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpInfo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpGeneral As System.Windows.Forms.GroupBox
    Friend WithEvents tblFilter As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tblPager As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CtrRowCounter1 As ctrRowCounter
    Friend WithEvents btnFirst As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnPre As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents lblPageNo As System.Windows.Forms.Label
    Friend WithEvents btnNext As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnLast As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents dgvExecutionMethod As ctrDataGridView
    Friend WithEvents dtmLastUpdateDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents strLastUpdatedBy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CtrEditDeleteAdd1 As CtrEditDeleteAdd
    Friend WithEvents grpInfo As Guna.UI2.WinForms.Guna2GroupBox
    Friend WithEvents tblFields As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CtrSaveCancle1 As ctrSaveCancle
End Class
