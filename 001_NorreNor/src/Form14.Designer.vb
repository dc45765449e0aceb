<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form14
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.grpLocation = New System.Windows.Forms.GroupBox()
        Me.btnView = New VIBlend.WinForms.Controls.vButton()
        Me.dgvExecutionMethod = New ctrDataGridView(Me.components)
        Me.strContractName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dtmLastUpdateDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strLastUpdatedBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CtrEditDeleteAdd1 = New NorreNor.CtrEditDeleteAdd()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtClocation = New NorreNor.ctrTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CtrSaveCancle1 = New NorreNor.ctrSaveCancle()
        Me.chkActive = New VIBlend.WinForms.Controls.vCheckBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtContractNote = New NorreNor.ctrTextBox()
        Me.grpLocationInfo2 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.cboUserID = New NorreNor.ctrComboBox()
        Me.cboGovProc = New NorreNor.ctrComboBox()
        Me.cboDepartments = New NorreNor.ctrComboBox()
        Me.lblDepartments = New System.Windows.Forms.Label()
        Me.lblWarning = New System.Windows.Forms.Label()
        Me.CtrMyLabel1 = New NorreNor.ctrMyLabel()
        Me.CtrMyLabel2 = New NorreNor.ctrMyLabel()
        Me.CtrMyLabel3 = New NorreNor.ctrMyLabel()
        Me.CtrMyLabel4 = New NorreNor.ctrMyLabel()
        Me.CtrMyLabel5 = New NorreNor.ctrMyLabel()
        Me.CtrMyLabel6 = New NorreNor.ctrMyLabel()
        Me.dtpWarningDate = New Guna.UI.WinForms.GunaDateTimePicker()
        Me.grpLocationInfo = New Guna.UI2.WinForms.Guna2GroupBox()
        Me.CtrMyLabel7 = New NorreNor.ctrMyLabel()
        Me.dtpNoneCaseDate = New Guna.UI.WinForms.GunaDateTimePicker()
        Me.Guna2GroupBox1 = New Guna.UI2.WinForms.Guna2GroupBox()
        Me.pnlHeader = New System.Windows.Forms.Panel()
        Me.CtrOpenReport2 = New NorreNor.ctrOpenReport()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.pnlGetNew = New System.Windows.Forms.Panel()
        Me.btnGetCase = New VIBlend.WinForms.Controls.vButton()
        Me.CtrOpenReport1 = New NorreNor.ctrOpenReport()
        Me.cboContractType = New System.Windows.Forms.ComboBox()
        Me.ctrPartyName = New NorreNor.ctrUsersLookup()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblSelectedContractName = New System.Windows.Forms.Label()
        Me.tblPager = New System.Windows.Forms.TableLayoutPanel()
        Me.CtrRowCounter1 = New NorreNor.ctrRowCounter()
        Me.btnFirst = New Guna.UI2.WinForms.Guna2Button()
        Me.btnPre = New Guna.UI2.WinForms.Guna2Button()
        Me.lblPageNo = New System.Windows.Forms.Label()
        Me.btnNext = New Guna.UI2.WinForms.Guna2Button()
        Me.btnLast = New Guna.UI2.WinForms.Guna2Button()
        Me.grpLocation.SuspendLayout()
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.grpLocationInfo2.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.grpLocationInfo.SuspendLayout()
        Me.pnlHeader.SuspendLayout()
        Me.pnlGetNew.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.tblPager.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpLocation
        '
        Me.grpLocation.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.grpLocation.Controls.Add(Me.tblPager)
        Me.grpLocation.Controls.Add(Me.btnView)
        Me.grpLocation.Controls.Add(Me.dgvExecutionMethod)
        Me.grpLocation.Controls.Add(Me.CtrEditDeleteAdd1)
        Me.grpLocation.Location = New System.Drawing.Point(354, 58)
        Me.grpLocation.Name = "grpLocation"
        Me.grpLocation.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.grpLocation.Size = New System.Drawing.Size(682, 260)
        Me.grpLocation.TabIndex = 1
        Me.grpLocation.TabStop = False
        '
        'btnView
        '
        Me.btnView.AllowAnimations = True
        Me.btnView.BackColor = System.Drawing.Color.Transparent
        Me.btnView.Location = New System.Drawing.Point(6, 161)
        Me.btnView.Name = "btnView"
        Me.btnView.RoundedCornersMask = CType(15, Byte)
        Me.btnView.Size = New System.Drawing.Size(63, 23)
        Me.btnView.TabIndex = 15
        Me.btnView.Text = "إختيار"
        Me.btnView.UseVisualStyleBackColor = False
        Me.btnView.VIBlendTheme = CType(10, VIBlend.Utilities.VIBLEND_THEME)
        '
        'dgvExecutionMethod
        '
        Me.dgvExecutionMethod.AllowCustomTheming = True
        Me.dgvExecutionMethod.AllowUserToAddRows = False
        Me.dgvExecutionMethod.AllowUserToDeleteRows = False
        Me.dgvExecutionMethod.AllowUserToResizeRows = False
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Black
        Me.dgvExecutionMethod.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle12
        Me.dgvExecutionMethod.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvExecutionMethod.BackgroundColor = System.Drawing.Color.White
        Me.dgvExecutionMethod.blnGridHaveSelectedItem = False
        Me.dgvExecutionMethod.blnIsModle = False
        Me.dgvExecutionMethod.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvExecutionMethod.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SunkenHorizontal
        Me.dgvExecutionMethod.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.DodgerBlue
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Segoe UI Semibold", 11.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.OrangeRed
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvExecutionMethod.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.dgvExecutionMethod.ColumnHeadersHeight = 40
        Me.dgvExecutionMethod.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvExecutionMethod.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.strContractName, Me.dtmLastUpdateDate, Me.strLastUpdatedBy})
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
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvExecutionMethod.DefaultCellStyle = DataGridViewCellStyle14
        Me.dgvExecutionMethod.EnableHeadersVisualStyles = False
        Me.dgvExecutionMethod.GridColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvExecutionMethod.HeaderBackColor = System.Drawing.Color.DodgerBlue
        Me.dgvExecutionMethod.HeaderBgColor = System.Drawing.Color.Empty
        Me.dgvExecutionMethod.HeaderForeColor = System.Drawing.Color.White
        Me.dgvExecutionMethod.intCourtId = Nothing
        Me.dgvExecutionMethod.Location = New System.Drawing.Point(132, 13)
        Me.dgvExecutionMethod.MultiSelect = False
        Me.dgvExecutionMethod.Name = "dgvExecutionMethod"
        Me.dgvExecutionMethod.objParentForm = Nothing
        Me.dgvExecutionMethod.objScreenParam = Nothing
        Me.dgvExecutionMethod.objScreenTypeEnum = Common.Globals.ScreenTypeEnum.List
        Me.dgvExecutionMethod.ReadOnly = True
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.Color.IndianRed
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvExecutionMethod.RowHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.dgvExecutionMethod.RowHeadersVisible = False
        Me.dgvExecutionMethod.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvExecutionMethod.RowTemplate.Height = 29
        Me.dgvExecutionMethod.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvExecutionMethod.Size = New System.Drawing.Size(542, 191)
        Me.dgvExecutionMethod.strLogicalName = Nothing
        Me.dgvExecutionMethod.TabIndex = 10
        Me.dgvExecutionMethod.Theme = CType(1, Bunifu.UI.WinForms.BunifuDataGridView.PresetThemes)
        '
        'strContractName
        '
        Me.strContractName.DataPropertyName = "strContractName"
        Me.strContractName.HeaderText = "العمل"
        Me.strContractName.Name = "strContractName"
        Me.strContractName.ReadOnly = True
        Me.strContractName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'dtmLastUpdateDate
        '
        Me.dtmLastUpdateDate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dtmLastUpdateDate.DataPropertyName = "dtmLastUpdateDate"
        DataGridViewCellStyle17.Format = "yyyy/MM/dd"
        DataGridViewCellStyle17.NullValue = Nothing
        Me.dtmLastUpdateDate.DefaultCellStyle = DataGridViewCellStyle17
        Me.dtmLastUpdateDate.HeaderText = "تاريخ التعديل"
        Me.dtmLastUpdateDate.Name = "dtmLastUpdateDate"
        Me.dtmLastUpdateDate.ReadOnly = True
        Me.dtmLastUpdateDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'strLastUpdatedBy
        '
        Me.strLastUpdatedBy.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.strLastUpdatedBy.DataPropertyName = "strLastUpdatedBy"
        Me.strLastUpdatedBy.HeaderText = "تعديل بواسطة"
        Me.strLastUpdatedBy.Name = "strLastUpdatedBy"
        Me.strLastUpdatedBy.ReadOnly = True
        Me.strLastUpdatedBy.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.strLastUpdatedBy.Visible = False
        '
        'CtrEditDeleteAdd1
        '
        Me.CtrEditDeleteAdd1.BackColor = System.Drawing.SystemColors.Control
        Me.CtrEditDeleteAdd1.btnAddEnabled = True
        Me.CtrEditDeleteAdd1.btnAddVisible = True
        Me.CtrEditDeleteAdd1.btnDeleteEnabled = True
        Me.CtrEditDeleteAdd1.btnDeleteVisible = True
        Me.CtrEditDeleteAdd1.btnSearchEnabled = True
        Me.CtrEditDeleteAdd1.btnSearchVisible = True
        Me.CtrEditDeleteAdd1.btnSelectEnabled = True
        Me.CtrEditDeleteAdd1.btnSelectVisible = True
        Me.CtrEditDeleteAdd1.btnUpdateEnabled = True
        Me.CtrEditDeleteAdd1.btnUpdateVisible = True
        Me.CtrEditDeleteAdd1.enmStatusMsg = NorreNor.CtrEditDeleteAdd.StatusEnum.None
        Me.CtrEditDeleteAdd1.Location = New System.Drawing.Point(6, 19)
        Me.CtrEditDeleteAdd1.MajorFourmEnmType = Common.Globals.MajorFourmEnm.frmManageTeamWorkEfforts
        Me.CtrEditDeleteAdd1.Margin = New System.Windows.Forms.Padding(4)
        Me.CtrEditDeleteAdd1.Name = "CtrEditDeleteAdd1"
        Me.CtrEditDeleteAdd1.Size = New System.Drawing.Size(80, 126)
        Me.CtrEditDeleteAdd1.TabIndex = 0
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.58774!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 85.41226!))
        Me.TableLayoutPanel2.Controls.Add(Me.txtClocation, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.CtrMyLabel5, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(247, 34)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 38.27161!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(473, 58)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'txtClocation
        '
        Me.txtClocation.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.txtClocation.blnApplyLanguageOnFocus = True
        Me.txtClocation.blnInputParmeter = False
        Me.txtClocation.blnSkipEnter = False
        Me.txtClocation.blnUseArabicLanguage = True
        Me.txtClocation.dblRangeEnd = Nothing
        Me.txtClocation.dblRangeStart = Nothing
        Me.txtClocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtClocation.enmValidationPattern = ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtClocation.Location = New System.Drawing.Point(3, 3)
        Me.txtClocation.MaxLength = 350
        Me.txtClocation.Multiline = True
        Me.txtClocation.Name = "txtClocation"
        Me.txtClocation.Required = True
        Me.txtClocation.Size = New System.Drawing.Size(398, 52)
        Me.txtClocation.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(51, 102)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 14)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "تفعيل:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.Visible = False
        '
        'CtrSaveCancle1
        '
        Me.CtrSaveCancle1.btnSaveEnable = True
        Me.CtrSaveCancle1.btnSaveVisible = True
        Me.CtrSaveCancle1.Location = New System.Drawing.Point(29, 62)
        Me.CtrSaveCancle1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CtrSaveCancle1.Name = "CtrSaveCancle1"
        Me.CtrSaveCancle1.Size = New System.Drawing.Size(168, 32)
        Me.CtrSaveCancle1.TabIndex = 1
        '
        'chkActive
        '
        Me.chkActive.BackColor = System.Drawing.Color.Transparent
        Me.chkActive.Location = New System.Drawing.Point(29, 124)
        Me.chkActive.Name = "chkActive"
        Me.chkActive.Size = New System.Drawing.Size(17, 19)
        Me.chkActive.TabIndex = 20
        Me.chkActive.TabStop = False
        Me.chkActive.Tag = ""
        Me.chkActive.UseVisualStyleBackColor = False
        Me.chkActive.VIBlendTheme = CType(3, VIBlend.Utilities.VIBLEND_THEME)
        Me.chkActive.Visible = False
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.09615!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 89.90385!))
        Me.TableLayoutPanel3.Controls.Add(Me.txtContractNote, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.CtrMyLabel6, 0, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(95, 95)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 38.27161!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(624, 33)
        Me.TableLayoutPanel3.TabIndex = 21
        '
        'txtContractNote
        '
        Me.txtContractNote.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.txtContractNote.blnApplyLanguageOnFocus = True
        Me.txtContractNote.blnInputParmeter = False
        Me.txtContractNote.blnSkipEnter = False
        Me.txtContractNote.blnUseArabicLanguage = True
        Me.txtContractNote.dblRangeEnd = Nothing
        Me.txtContractNote.dblRangeStart = Nothing
        Me.txtContractNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtContractNote.enmValidationPattern = ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtContractNote.Location = New System.Drawing.Point(65, 3)
        Me.txtContractNote.MaxLength = 350
        Me.txtContractNote.Multiline = True
        Me.txtContractNote.Name = "txtContractNote"
        Me.txtContractNote.Required = True
        Me.txtContractNote.Size = New System.Drawing.Size(556, 27)
        Me.txtContractNote.TabIndex = 23
        '
        'grpLocationInfo2
        '
        Me.grpLocationInfo2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.grpLocationInfo2.Controls.Add(Me.TableLayoutPanel4)
        Me.grpLocationInfo2.Dock = System.Windows.Forms.DockStyle.Left
        Me.grpLocationInfo2.Location = New System.Drawing.Point(0, 0)
        Me.grpLocationInfo2.Name = "grpLocationInfo2"
        Me.grpLocationInfo2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.grpLocationInfo2.Size = New System.Drawing.Size(253, 387)
        Me.grpLocationInfo2.TabIndex = 16
        Me.grpLocationInfo2.TabStop = False
        Me.grpLocationInfo2.Text = "معلومات الإجراء"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.cboUserID, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.CtrMyLabel4, 0, 9)
        Me.TableLayoutPanel4.Controls.Add(Me.cboGovProc, 0, 7)
        Me.TableLayoutPanel4.Controls.Add(Me.CtrMyLabel3, 0, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.CtrMyLabel2, 0, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.cboDepartments, 0, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.CtrMyLabel1, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.lblDepartments, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.lblWarning, 0, 8)
        Me.TableLayoutPanel4.Controls.Add(Me.dtpWarningDate, 0, 10)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(6, 22)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel4.RowCount = 12
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 43.39622!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 56.60378!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 37.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 21.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 37.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 51.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(240, 370)
        Me.TableLayoutPanel4.TabIndex = 15
        '
        'cboUserID
        '
        Me.cboUserID.DataSource = Nothing
        Me.cboUserID.DisplayMember = Nothing
        Me.cboUserID.dtmNewspaperReportDateFrom = Nothing
        Me.cboUserID.dtmNewsPaperReportDateTo = Nothing
        Me.cboUserID.EnableSearch = False
        Me.cboUserID.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cboUserID.intAccountType = Nothing
        Me.cboUserID.intAssessmentCategoryId = Nothing
        Me.cboUserID.intCaseID = Nothing
        Me.cboUserID.intCourtId = Nothing
        Me.cboUserID.intCourtJudgmentType = Nothing
        Me.cboUserID.intCourtLocation = -1
        Me.cboUserID.intCourtType = Nothing
        Me.cboUserID.intCourtTypeCode = Nothing
        Me.cboUserID.intDepartmentCode = Nothing
        Me.cboUserID.intDocumentTypeCode = Nothing
        Me.cboUserID.intEventStatusCode = 0
        Me.cboUserID.IntExcePartyTypCode = -1
        Me.cboUserID.intNewsPaperReportClosed = Nothing
        Me.cboUserID.intNpDocumentCategoryCode = Nothing
        Me.cboUserID.IntPartyCode = -1
        Me.cboUserID.IntPartyTypCode = -1
        Me.cboUserID.intPetitionTemplete = Nothing
        Me.cboUserID.intPropertyTypeCode = Nothing
        Me.cboUserID.intRegBook = 0
        Me.cboUserID.KeepYellowIfReadOnly = False
        Me.cboUserID.Location = New System.Drawing.Point(2, 33)
        Me.cboUserID.LookupType = ctrComboBox.LookupEnum.Users
        Me.cboUserID.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboUserID.Name = "cboUserID"
        Me.cboUserID.Required = True
        Me.cboUserID.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboUserID.SelectedText = ""
        Me.cboUserID.SelectedValue = Nothing
        Me.cboUserID.Size = New System.Drawing.Size(236, 26)
        Me.cboUserID.TabIndex = 12
        Me.cboUserID.ValueMember = Nothing
        '
        'cboGovProc
        '
        Me.cboGovProc.DataSource = Nothing
        Me.cboGovProc.DisplayMember = Nothing
        Me.cboGovProc.dtmNewspaperReportDateFrom = Nothing
        Me.cboGovProc.dtmNewsPaperReportDateTo = Nothing
        Me.cboGovProc.EnableSearch = False
        Me.cboGovProc.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cboGovProc.intAccountType = Nothing
        Me.cboGovProc.intAssessmentCategoryId = Nothing
        Me.cboGovProc.intCaseID = Nothing
        Me.cboGovProc.intCourtId = Nothing
        Me.cboGovProc.intCourtJudgmentType = Nothing
        Me.cboGovProc.intCourtLocation = -1
        Me.cboGovProc.intCourtType = Nothing
        Me.cboGovProc.intCourtTypeCode = Nothing
        Me.cboGovProc.intDepartmentCode = Nothing
        Me.cboGovProc.intDocumentTypeCode = Nothing
        Me.cboGovProc.intEventStatusCode = 0
        Me.cboGovProc.IntExcePartyTypCode = -1
        Me.cboGovProc.intNewsPaperReportClosed = Nothing
        Me.cboGovProc.intNpDocumentCategoryCode = Nothing
        Me.cboGovProc.IntPartyCode = -1
        Me.cboGovProc.IntPartyTypCode = -1
        Me.cboGovProc.intPetitionTemplete = Nothing
        Me.cboGovProc.intPropertyTypeCode = Nothing
        Me.cboGovProc.intRegBook = 0
        Me.cboGovProc.KeepYellowIfReadOnly = False
        Me.cboGovProc.Location = New System.Drawing.Point(2, 197)
        Me.cboGovProc.LookupType = ctrComboBox.LookupEnum.GovProc
        Me.cboGovProc.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboGovProc.Name = "cboGovProc"
        Me.cboGovProc.Required = True
        Me.cboGovProc.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboGovProc.SelectedText = ""
        Me.cboGovProc.SelectedValue = Nothing
        Me.cboGovProc.Size = New System.Drawing.Size(236, 26)
        Me.cboGovProc.TabIndex = 22
        Me.cboGovProc.ValueMember = Nothing
        '
        'cboDepartments
        '
        Me.cboDepartments.DataSource = Nothing
        Me.cboDepartments.DisplayMember = Nothing
        Me.cboDepartments.dtmNewspaperReportDateFrom = Nothing
        Me.cboDepartments.dtmNewsPaperReportDateTo = Nothing
        Me.cboDepartments.EnableSearch = False
        Me.cboDepartments.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cboDepartments.intAccountType = Nothing
        Me.cboDepartments.intAssessmentCategoryId = Nothing
        Me.cboDepartments.intCaseID = Nothing
        Me.cboDepartments.intCourtId = Nothing
        Me.cboDepartments.intCourtJudgmentType = Nothing
        Me.cboDepartments.intCourtLocation = -1
        Me.cboDepartments.intCourtType = Nothing
        Me.cboDepartments.intCourtTypeCode = Nothing
        Me.cboDepartments.intDepartmentCode = Nothing
        Me.cboDepartments.intDocumentTypeCode = Nothing
        Me.cboDepartments.intEventStatusCode = 0
        Me.cboDepartments.IntExcePartyTypCode = -1
        Me.cboDepartments.intNewsPaperReportClosed = Nothing
        Me.cboDepartments.intNpDocumentCategoryCode = Nothing
        Me.cboDepartments.IntPartyCode = -1
        Me.cboDepartments.IntPartyTypCode = -1
        Me.cboDepartments.intPetitionTemplete = Nothing
        Me.cboDepartments.intPropertyTypeCode = Nothing
        Me.cboDepartments.intRegBook = 0
        Me.cboDepartments.KeepYellowIfReadOnly = False
        Me.cboDepartments.Location = New System.Drawing.Point(6, 144)
        Me.cboDepartments.LookupType = ctrComboBox.LookupEnum.Departments
        Me.cboDepartments.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboDepartments.Name = "cboDepartments"
        Me.cboDepartments.Required = False
        Me.cboDepartments.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboDepartments.SelectedText = ""
        Me.cboDepartments.SelectedValue = Nothing
        Me.cboDepartments.Size = New System.Drawing.Size(232, 21)
        Me.cboDepartments.TabIndex = 21
        Me.cboDepartments.ValueMember = Nothing
        '
        'lblDepartments
        '
        Me.lblDepartments.AutoSize = True
        Me.lblDepartments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDepartments.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblDepartments.ForeColor = System.Drawing.Color.Navy
        Me.lblDepartments.Location = New System.Drawing.Point(3, 80)
        Me.lblDepartments.Name = "lblDepartments"
        Me.lblDepartments.Size = New System.Drawing.Size(234, 30)
        Me.lblDepartments.TabIndex = 27
        Me.lblDepartments.Text = "الدوائر الحكومية"
        Me.lblDepartments.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWarning
        '
        Me.lblWarning.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lblWarning.AutoSize = True
        Me.lblWarning.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblWarning.ForeColor = System.Drawing.Color.Navy
        Me.lblWarning.Location = New System.Drawing.Point(3, 231)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(234, 21)
        Me.lblWarning.TabIndex = 26
        Me.lblWarning.Text = "الإنذارات"
        Me.lblWarning.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CtrMyLabel1
        '
        Me.CtrMyLabel1.Location = New System.Drawing.Point(163, 1)
        Me.CtrMyLabel1.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel1.Name = "CtrMyLabel1"
        Me.CtrMyLabel1.Size = New System.Drawing.Size(76, 24)
        Me.CtrMyLabel1.strSetLabelText = "الحضور:"
        Me.CtrMyLabel1.TabIndex = 17
        '
        'CtrMyLabel2
        '
        Me.CtrMyLabel2.Location = New System.Drawing.Point(163, 111)
        Me.CtrMyLabel2.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel2.Name = "CtrMyLabel2"
        Me.CtrMyLabel2.Size = New System.Drawing.Size(76, 24)
        Me.CtrMyLabel2.strSetLabelText = "الدائرة:"
        Me.CtrMyLabel2.TabIndex = 18
        '
        'CtrMyLabel3
        '
        Me.CtrMyLabel3.Location = New System.Drawing.Point(163, 173)
        Me.CtrMyLabel3.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel3.Name = "CtrMyLabel3"
        Me.CtrMyLabel3.Size = New System.Drawing.Size(76, 20)
        Me.CtrMyLabel3.strSetLabelText = "إجراء الدائرة"
        Me.CtrMyLabel3.TabIndex = 19
        '
        'CtrMyLabel4
        '
        Me.CtrMyLabel4.Location = New System.Drawing.Point(163, 253)
        Me.CtrMyLabel4.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel4.Name = "CtrMyLabel4"
        Me.CtrMyLabel4.Size = New System.Drawing.Size(76, 24)
        Me.CtrMyLabel4.strSetLabelText = "تاريخ التبليغ:"
        Me.CtrMyLabel4.TabIndex = 19
        '
        'CtrMyLabel5
        '
        Me.CtrMyLabel5.Location = New System.Drawing.Point(405, 1)
        Me.CtrMyLabel5.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel5.Name = "CtrMyLabel5"
        Me.CtrMyLabel5.Size = New System.Drawing.Size(67, 24)
        Me.CtrMyLabel5.strSetLabelText = "الإسم:"
        Me.CtrMyLabel5.TabIndex = 19
        '
        'CtrMyLabel6
        '
        Me.CtrMyLabel6.Location = New System.Drawing.Point(1, 1)
        Me.CtrMyLabel6.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel6.Name = "CtrMyLabel6"
        Me.CtrMyLabel6.Size = New System.Drawing.Size(60, 24)
        Me.CtrMyLabel6.strSetLabelText = "ملاحظات:"
        Me.CtrMyLabel6.TabIndex = 19
        '
        'dtpWarningDate
        '
        Me.dtpWarningDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpWarningDate.BaseColor = System.Drawing.Color.White
        Me.dtpWarningDate.BorderColor = System.Drawing.Color.DodgerBlue
        Me.dtpWarningDate.BorderSize = 1
        Me.dtpWarningDate.CustomFormat = "yyyy/MM/dd"
        Me.dtpWarningDate.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.dtpWarningDate.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtpWarningDate.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpWarningDate.ForeColor = System.Drawing.Color.Black
        Me.dtpWarningDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpWarningDate.Location = New System.Drawing.Point(3, 284)
        Me.dtpWarningDate.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.dtpWarningDate.MinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.dtpWarningDate.Name = "dtpWarningDate"
        Me.dtpWarningDate.OnHoverBaseColor = System.Drawing.Color.White
        Me.dtpWarningDate.OnHoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtpWarningDate.OnHoverForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtpWarningDate.OnPressedColor = System.Drawing.Color.Black
        Me.dtpWarningDate.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.dtpWarningDate.Size = New System.Drawing.Size(231, 27)
        Me.dtpWarningDate.TabIndex = 66
        Me.dtpWarningDate.Text = "2020/11/03"
        Me.dtpWarningDate.Value = New Date(2020, 11, 3, 11, 32, 35, 35)
        '
        'grpLocationInfo
        '
        Me.grpLocationInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpLocationInfo.BorderColor = System.Drawing.Color.DodgerBlue
        Me.grpLocationInfo.BorderRadius = 1
        Me.grpLocationInfo.Controls.Add(Me.CtrMyLabel7)
        Me.grpLocationInfo.Controls.Add(Me.chkActive)
        Me.grpLocationInfo.Controls.Add(Me.Label3)
        Me.grpLocationInfo.Controls.Add(Me.TableLayoutPanel2)
        Me.grpLocationInfo.Controls.Add(Me.CtrSaveCancle1)
        Me.grpLocationInfo.Controls.Add(Me.dtpNoneCaseDate)
        Me.grpLocationInfo.Controls.Add(Me.TableLayoutPanel3)
        Me.grpLocationInfo.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.grpLocationInfo.CustomBorderThickness = New System.Windows.Forms.Padding(0, 32, 0, 0)
        Me.grpLocationInfo.FillColor = System.Drawing.Color.White
        Me.grpLocationInfo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpLocationInfo.ForeColor = System.Drawing.Color.White
        Me.grpLocationInfo.Location = New System.Drawing.Point(710, 319)
        Me.grpLocationInfo.Name = "grpLocationInfo"
        Me.grpLocationInfo.ShadowDecoration.Parent = Me.grpLocationInfo
        Me.grpLocationInfo.Size = New System.Drawing.Size(272, 68)
        Me.grpLocationInfo.TabIndex = 20
        Me.grpLocationInfo.Text = "معلومات الإجراء"
        Me.grpLocationInfo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CtrMyLabel7
        '
        Me.CtrMyLabel7.Location = New System.Drawing.Point(129, 47)
        Me.CtrMyLabel7.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel7.Name = "CtrMyLabel7"
        Me.CtrMyLabel7.Size = New System.Drawing.Size(70, 26)
        Me.CtrMyLabel7.strSetLabelText = "التاريخ:"
        Me.CtrMyLabel7.TabIndex = 21
        '
        'dtpNoneCaseDate
        '
        Me.dtpNoneCaseDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpNoneCaseDate.BaseColor = System.Drawing.Color.White
        Me.dtpNoneCaseDate.BorderColor = System.Drawing.Color.DodgerBlue
        Me.dtpNoneCaseDate.BorderSize = 1
        Me.dtpNoneCaseDate.CustomFormat = "yyyy/MM/dd"
        Me.dtpNoneCaseDate.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.dtpNoneCaseDate.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtpNoneCaseDate.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpNoneCaseDate.ForeColor = System.Drawing.Color.Black
        Me.dtpNoneCaseDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpNoneCaseDate.Location = New System.Drawing.Point(-410, 44)
        Me.dtpNoneCaseDate.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.dtpNoneCaseDate.MinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.dtpNoneCaseDate.Name = "dtpNoneCaseDate"
        Me.dtpNoneCaseDate.OnHoverBaseColor = System.Drawing.Color.White
        Me.dtpNoneCaseDate.OnHoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtpNoneCaseDate.OnHoverForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtpNoneCaseDate.OnPressedColor = System.Drawing.Color.Black
        Me.dtpNoneCaseDate.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.dtpNoneCaseDate.Size = New System.Drawing.Size(118, 27)
        Me.dtpNoneCaseDate.TabIndex = 67
        Me.dtpNoneCaseDate.Text = "2020/11/03"
        Me.dtpNoneCaseDate.Value = New Date(2020, 11, 3, 11, 32, 35, 35)
        '
        'Guna2GroupBox1
        '
        Me.Guna2GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2GroupBox1.BorderColor = System.Drawing.Color.DodgerBlue
        Me.Guna2GroupBox1.BorderRadius = 1
        Me.Guna2GroupBox1.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.Guna2GroupBox1.CustomBorderThickness = New System.Windows.Forms.Padding(0, 32, 0, 0)
        Me.Guna2GroupBox1.FillColor = System.Drawing.Color.White
        Me.Guna2GroupBox1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Guna2GroupBox1.ForeColor = System.Drawing.Color.White
        Me.Guna2GroupBox1.Location = New System.Drawing.Point(283, 326)
        Me.Guna2GroupBox1.Name = "Guna2GroupBox1"
        Me.Guna2GroupBox1.ShadowDecoration.Parent = Me.Guna2GroupBox1
        Me.Guna2GroupBox1.Size = New System.Drawing.Size(196, 58)
        Me.Guna2GroupBox1.TabIndex = 21
        Me.Guna2GroupBox1.Text = "معلومات الموقع"
        Me.Guna2GroupBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'pnlHeader
        '
        Me.pnlHeader.BackColor = System.Drawing.Color.Gainsboro
        Me.pnlHeader.Controls.Add(Me.CtrOpenReport2)
        Me.pnlHeader.Controls.Add(Me.Label8)
        Me.pnlHeader.Controls.Add(Me.Label7)
        Me.pnlHeader.Controls.Add(Me.pnlGetNew)
        Me.pnlHeader.Controls.Add(Me.CtrOpenReport1)
        Me.pnlHeader.Controls.Add(Me.cboContractType)
        Me.pnlHeader.Controls.Add(Me.ctrPartyName)
        Me.pnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHeader.Location = New System.Drawing.Point(253, 0)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.Size = New System.Drawing.Size(795, 35)
        Me.pnlHeader.TabIndex = 22
        '
        'CtrOpenReport2
        '
        Me.CtrOpenReport2.intCourtType = Nothing
        Me.CtrOpenReport2.intLocation = Nothing
        Me.CtrOpenReport2.intRegBook = Nothing
        Me.CtrOpenReport2.Location = New System.Drawing.Point(65, 8)
        Me.CtrOpenReport2.lstBaseData = Nothing
        Me.CtrOpenReport2.lstBaseDataTwo = Nothing
        Me.CtrOpenReport2.lstBasicMoneyData = Nothing
        Me.CtrOpenReport2.lstCaseResultData = Nothing
        Me.CtrOpenReport2.lstClassData = Nothing
        Me.CtrOpenReport2.lstCompanyCommData = Nothing
        Me.CtrOpenReport2.lstCompanyContactData = Nothing
        Me.CtrOpenReport2.lstCompanyData = Nothing
        Me.CtrOpenReport2.lstCompanyMGTData = Nothing
        Me.CtrOpenReport2.lstCompanyShareData = Nothing
        Me.CtrOpenReport2.lstContractData = Nothing
        Me.CtrOpenReport2.lstContractMoneyData = Nothing
        Me.CtrOpenReport2.lstContractPartyData = Nothing
        Me.CtrOpenReport2.lstCustomBasicAndExpensData = Nothing
        Me.CtrOpenReport2.lstExpensMoneyData = Nothing
        Me.CtrOpenReport2.lstHearingData = Nothing
        Me.CtrOpenReport2.lstInvoicesData = Nothing
        Me.CtrOpenReport2.lstInvoicesDetailData = Nothing
        Me.CtrOpenReport2.lstMoneyData = Nothing
        Me.CtrOpenReport2.lstNoteData = Nothing
        Me.CtrOpenReport2.lstParticipantData = Nothing
        Me.CtrOpenReport2.lstPartyData = Nothing
        Me.CtrOpenReport2.lstRelatedData = Nothing
        Me.CtrOpenReport2.lstWarningData = Nothing
        Me.CtrOpenReport2.MajorFourmEnmType = Common.Globals.MajorFourmEnm.frmManageTeamWorkEfforts
        Me.CtrOpenReport2.Margin = New System.Windows.Forms.Padding(0)
        Me.CtrOpenReport2.MyObjData = Nothing
        Me.CtrOpenReport2.Name = "CtrOpenReport2"
        Me.CtrOpenReport2.ScreenLookupType = ctrOpenReport.LookupEnum.NONE
        Me.CtrOpenReport2.Size = New System.Drawing.Size(64, 24)
        Me.CtrOpenReport2.strButtonText = "طباعة"
        Me.CtrOpenReport2.strReportName = Nothing
        Me.CtrOpenReport2.TabIndex = 9
        Me.CtrOpenReport2.Visible = False
        '
        'Label8
        '
        Me.Label8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(870, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(46, 13)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "الموكل:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(464, 14)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(36, 13)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "النوع:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'pnlGetNew
        '
        Me.pnlGetNew.Controls.Add(Me.btnGetCase)
        Me.pnlGetNew.Location = New System.Drawing.Point(132, 8)
        Me.pnlGetNew.Name = "pnlGetNew"
        Me.pnlGetNew.Size = New System.Drawing.Size(82, 23)
        Me.pnlGetNew.TabIndex = 21
        '
        'btnGetCase
        '
        Me.btnGetCase.AllowAnimations = True
        Me.btnGetCase.BackColor = System.Drawing.Color.Transparent
        Me.btnGetCase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnGetCase.Location = New System.Drawing.Point(0, 0)
        Me.btnGetCase.Name = "btnGetCase"
        Me.btnGetCase.RoundedCornersMask = CType(15, Byte)
        Me.btnGetCase.Size = New System.Drawing.Size(82, 23)
        Me.btnGetCase.TabIndex = 1
        Me.btnGetCase.Text = "إحضار"
        Me.btnGetCase.UseVisualStyleBackColor = False
        Me.btnGetCase.VIBlendTheme = CType(18, VIBlend.Utilities.VIBLEND_THEME)
        '
        'CtrOpenReport1
        '
        Me.CtrOpenReport1.Enabled = False
        Me.CtrOpenReport1.intCourtType = Nothing
        Me.CtrOpenReport1.intLocation = Nothing
        Me.CtrOpenReport1.intRegBook = Nothing
        Me.CtrOpenReport1.Location = New System.Drawing.Point(9, 6)
        Me.CtrOpenReport1.lstBaseData = Nothing
        Me.CtrOpenReport1.lstBaseDataTwo = Nothing
        Me.CtrOpenReport1.lstBasicMoneyData = Nothing
        Me.CtrOpenReport1.lstCaseResultData = Nothing
        Me.CtrOpenReport1.lstClassData = Nothing
        Me.CtrOpenReport1.lstCompanyCommData = Nothing
        Me.CtrOpenReport1.lstCompanyContactData = Nothing
        Me.CtrOpenReport1.lstCompanyData = Nothing
        Me.CtrOpenReport1.lstCompanyMGTData = Nothing
        Me.CtrOpenReport1.lstCompanyShareData = Nothing
        Me.CtrOpenReport1.lstContractData = Nothing
        Me.CtrOpenReport1.lstContractMoneyData = Nothing
        Me.CtrOpenReport1.lstContractPartyData = Nothing
        Me.CtrOpenReport1.lstCustomBasicAndExpensData = Nothing
        Me.CtrOpenReport1.lstExpensMoneyData = Nothing
        Me.CtrOpenReport1.lstHearingData = Nothing
        Me.CtrOpenReport1.lstInvoicesData = Nothing
        Me.CtrOpenReport1.lstInvoicesDetailData = Nothing
        Me.CtrOpenReport1.lstMoneyData = Nothing
        Me.CtrOpenReport1.lstNoteData = Nothing
        Me.CtrOpenReport1.lstParticipantData = Nothing
        Me.CtrOpenReport1.lstPartyData = Nothing
        Me.CtrOpenReport1.lstRelatedData = Nothing
        Me.CtrOpenReport1.lstWarningData = Nothing
        Me.CtrOpenReport1.MajorFourmEnmType = Common.Globals.MajorFourmEnm.frmManageTeamWorkEfforts
        Me.CtrOpenReport1.Margin = New System.Windows.Forms.Padding(0)
        Me.CtrOpenReport1.MyObjData = Nothing
        Me.CtrOpenReport1.Name = "CtrOpenReport1"
        Me.CtrOpenReport1.ScreenLookupType = ctrOpenReport.LookupEnum.NONE
        Me.CtrOpenReport1.Size = New System.Drawing.Size(75, 24)
        Me.CtrOpenReport1.strButtonText = "طباعة العمل المختار"
        Me.CtrOpenReport1.strReportName = Nothing
        Me.CtrOpenReport1.TabIndex = 21
        '
        'cboContractType
        '
        Me.cboContractType.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cboContractType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboContractType.FormattingEnabled = True
        Me.cboContractType.Location = New System.Drawing.Point(228, 8)
        Me.cboContractType.Name = "cboContractType"
        Me.cboContractType.Size = New System.Drawing.Size(231, 21)
        Me.cboContractType.TabIndex = 20
        '
        'ctrPartyName
        '
        Me.ctrPartyName.AllowSearch = False
        Me.ctrPartyName.blnAddMode = False
        Me.ctrPartyName.blnAddressRequired = False
        Me.ctrPartyName.blnClickSearchInParticipantForm = False
        Me.ctrPartyName.blnNationalNoRequired = False
        Me.ctrPartyName.blnOpenManageUsersFormAsAdmin = False
        Me.ctrPartyName.blnOpenManageUsersWithAddEdit = True
        Me.ctrPartyName.blnRemoveOrganizationTabFromfrmParticipant = False
        Me.ctrPartyName.blnReplaceParticipantMode = False
        Me.ctrPartyName.dtmBirthDate = Nothing
        Me.ctrPartyName.dtmLastUpdateDate = Nothing
        Me.ctrPartyName.FullNameFieldIsRequired = False
        Me.ctrPartyName.intAddressCode = 0
        Me.ctrPartyName.intCityCode = Nothing
        Me.ctrPartyName.intCourtCodeForUserSearch = Nothing
        Me.ctrPartyName.intDocumentTypeCode = Nothing
        Me.ctrPartyName.intIsPerson = Nothing
        Me.ctrPartyName.intIsPrimary = Nothing
        Me.ctrPartyName.intJudgmentTypeAllowObjection = Nothing
        Me.ctrPartyName.intLoginId = 0
        Me.ctrPartyName.intNationCode = Nothing
        Me.ctrPartyName.intParticipantId = Nothing
        Me.ctrPartyName.intParticipantIdForParticipantForm = Nothing
        Me.ctrPartyName.intParticipantIsPerson = Nothing
        Me.ctrPartyName.intPrimaryParticipantId = Nothing
        Me.ctrPartyName.intReplaceNationCode = Nothing
        Me.ctrPartyName.KeepYellowIfReadOnly = False
        Me.ctrPartyName.Location = New System.Drawing.Point(501, 5)
        Me.ctrPartyName.Lookup = ctrUsersLookup.LookupEnum.Participant
        Me.ctrPartyName.lstCustomPartyData = Nothing
        Me.ctrPartyName.lstCustomPaticipantData = Nothing
        Me.ctrPartyName.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrPartyName.Name = "ctrPartyName"
        Me.ctrPartyName.objCustomPaticipantData = Nothing
        Me.ctrPartyName.Required = False
        Me.ctrPartyName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ctrPartyName.ScreenParticipantType = Common.Globals.ParticipantType.Partner
        Me.ctrPartyName.Size = New System.Drawing.Size(365, 25)
        Me.ctrPartyName.strCity = Nothing
        Me.ctrPartyName.strLoginName = Nothing
        Me.ctrPartyName.strMotherName = Nothing
        Me.ctrPartyName.strNationalID = Nothing
        Me.ctrPartyName.strNationality = Nothing
        Me.ctrPartyName.strOccupation = Nothing
        Me.ctrPartyName.strParticipantAddress = Nothing
        Me.ctrPartyName.strParticipantEmail = Nothing
        Me.ctrPartyName.strParticipantMobile = Nothing
        Me.ctrPartyName.strParticipantPhone = Nothing
        Me.ctrPartyName.strPartyNationalNo = Nothing
        Me.ctrPartyName.strPoBox = Nothing
        Me.ctrPartyName.strUserFamilyName = Nothing
        Me.ctrPartyName.strUserFirstName = Nothing
        Me.ctrPartyName.strUserSecondName = Nothing
        Me.ctrPartyName.strUserThirdName = Nothing
        Me.ctrPartyName.TabIndex = 1
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.287257!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 90.71275!))
        Me.TableLayoutPanel5.Controls.Add(Me.Label11, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.lblSelectedContractName, 1, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(253, 35)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(795, 27)
        Me.TableLayoutPanel5.TabIndex = 26
        '
        'Label11
        '
        Me.Label11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(3, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(67, 27)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "إسم العمل:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSelectedContractName
        '
        Me.lblSelectedContractName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lblSelectedContractName.AutoSize = True
        Me.lblSelectedContractName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblSelectedContractName.ForeColor = System.Drawing.Color.Firebrick
        Me.lblSelectedContractName.Location = New System.Drawing.Point(76, 0)
        Me.lblSelectedContractName.Name = "lblSelectedContractName"
        Me.lblSelectedContractName.Size = New System.Drawing.Size(716, 27)
        Me.lblSelectedContractName.TabIndex = 24
        Me.lblSelectedContractName.Text = "---"
        Me.lblSelectedContractName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.tblPager.Location = New System.Drawing.Point(282, 228)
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
        Me.lblPageNo.Location = New System.Drawing.Point(115, 0)
        Me.lblPageNo.Name = "lblPageNo"
        Me.lblPageNo.Size = New System.Drawing.Size(13, 24)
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
        'Form14
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1048, 387)
        Me.Controls.Add(Me.TableLayoutPanel5)
        Me.Controls.Add(Me.pnlHeader)
        Me.Controls.Add(Me.Guna2GroupBox1)
        Me.Controls.Add(Me.grpLocationInfo)
        Me.Controls.Add(Me.grpLocationInfo2)
        Me.Controls.Add(Me.grpLocation)
        Me.Name = "Form14"
        Me.Text = "Form14"
        Me.grpLocation.ResumeLayout(False)
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.grpLocationInfo2.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.grpLocationInfo.ResumeLayout(False)
        Me.grpLocationInfo.PerformLayout()
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlHeader.PerformLayout()
        Me.pnlGetNew.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.tblPager.ResumeLayout(False)
        Me.tblPager.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpLocation As GroupBox
    Friend WithEvents btnView As VIBlend.WinForms.Controls.vButton
    Friend WithEvents dgvExecutionMethod As ctrDataGridView
    Friend WithEvents strContractName As DataGridViewTextBoxColumn
    Friend WithEvents dtmLastUpdateDate As DataGridViewTextBoxColumn
    Friend WithEvents strLastUpdatedBy As DataGridViewTextBoxColumn
    Friend WithEvents CtrEditDeleteAdd1 As CtrEditDeleteAdd
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents txtClocation As ctrTextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents CtrSaveCancle1 As ctrSaveCancle
    Friend WithEvents chkActive As VIBlend.WinForms.Controls.vCheckBox
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents txtContractNote As ctrTextBox
    Friend WithEvents grpLocationInfo2 As GroupBox
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents cboUserID As ctrComboBox
    Friend WithEvents cboGovProc As ctrComboBox
    Friend WithEvents cboDepartments As ctrComboBox
    Friend WithEvents lblDepartments As Label
    Friend WithEvents lblWarning As Label
    Friend WithEvents CtrMyLabel4 As ctrMyLabel
    Friend WithEvents CtrMyLabel3 As ctrMyLabel
    Friend WithEvents CtrMyLabel2 As ctrMyLabel
    Friend WithEvents CtrMyLabel1 As ctrMyLabel
    Friend WithEvents CtrMyLabel5 As ctrMyLabel
    Friend WithEvents CtrMyLabel6 As ctrMyLabel
    Friend WithEvents dtpWarningDate As Guna.UI.WinForms.GunaDateTimePicker
    Friend WithEvents grpLocationInfo As Guna.UI2.WinForms.Guna2GroupBox
    Friend WithEvents CtrMyLabel7 As ctrMyLabel
    Friend WithEvents dtpNoneCaseDate As Guna.UI.WinForms.GunaDateTimePicker
    Friend WithEvents Guna2GroupBox1 As Guna.UI2.WinForms.Guna2GroupBox
    Friend WithEvents pnlHeader As Panel
    Friend WithEvents CtrOpenReport2 As ctrOpenReport
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents pnlGetNew As Panel
    Friend WithEvents btnGetCase As VIBlend.WinForms.Controls.vButton
    Friend WithEvents CtrOpenReport1 As ctrOpenReport
    Friend WithEvents cboContractType As ComboBox
    Friend WithEvents ctrPartyName As ctrUsersLookup
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents Label11 As Label
    Friend WithEvents lblSelectedContractName As Label
    Friend WithEvents tblPager As TableLayoutPanel
    Friend WithEvents CtrRowCounter1 As ctrRowCounter
    Friend WithEvents btnFirst As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnPre As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents lblPageNo As Label
    Friend WithEvents btnNext As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnLast As Guna.UI2.WinForms.Guna2Button
End Class
