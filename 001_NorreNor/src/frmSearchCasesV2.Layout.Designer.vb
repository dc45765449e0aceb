Partial Class frmSearchCasesV2
    Inherits NorreNor.BaseForm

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
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSearchCases))
        Dim txtSearchCustomField_OnActiveState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtSearchCustomField_OnDisabledState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtSearchCustomField_OnHoverState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtSearchCustomField_OnIdleState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtFirstName_OnActiveState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtFirstName_OnDisabledState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtFirstName_OnHoverState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtFirstName_OnIdleState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtSecondName_OnActiveState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtSecondName_OnDisabledState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtSecondName_OnHoverState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtSecondName_OnIdleState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtThirdname_OnActiveState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtThirdname_OnDisabledState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtThirdname_OnHoverState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtThirdname_OnIdleState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtFamilyName_OnActiveState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtFamilyName_OnDisabledState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtFamilyName_OnHoverState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtFamilyName_OnIdleState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtSrhTel_OnActiveState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtSrhTel_OnDisabledState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtSrhTel_OnHoverState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtSrhTel_OnIdleState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtJFirstName_OnActiveState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtJFirstName_OnDisabledState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtJFirstName_OnHoverState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtJFirstName_OnIdleState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtJSecondName_OnActiveState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtJSecondName_OnDisabledState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtJSecondName_OnHoverState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtJSecondName_OnIdleState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtJThirdName_OnActiveState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtJThirdName_OnDisabledState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtJThirdName_OnHoverState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtJThirdName_OnIdleState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtJFamilyName_OnActiveState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtJFamilyName_OnDisabledState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtJFamilyName_OnHoverState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtJFamilyName_OnIdleState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtTelNo_OnActiveState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtTelNo_OnDisabledState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtTelNo_OnHoverState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim txtTelNo_OnIdleState As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Me.Panel1 = New Guna.UI2.WinForms.Guna2Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.tblPager = New System.Windows.Forms.TableLayoutPanel()
        Me.CtrRowCounter1 = New ctrRowCounter()
        Me.btnFirst = New Guna.UI2.WinForms.Guna2Button()
        Me.btnPre = New Guna.UI2.WinForms.Guna2Button()
        Me.lblPageNo = New System.Windows.Forms.Label()
        Me.btnNext = New Guna.UI2.WinForms.Guna2Button()
        Me.btnLast = New Guna.UI2.WinForms.Guna2Button()
        Me.dgvExecutionMethod = New ctrDataGridView(Me.components)
        Me.strCaseName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strCaseCodeCustom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strCaseTypeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strCaseStatusName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strOfficeAttParty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strPlaintiffAttParty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dtmCaseDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strAppearanceCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strCaseClassName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strCaseResultName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strExculsiveTo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvExecutionMethodGroup = New ctrDataGridView(Me.components)
        Me.strCourtTypeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strLocationName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.intYear = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.intNoofCases = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.pnl_search_buttons = New Guna.UI2.WinForms.Guna2Panel()
        Me.pnlMybnt = New System.Windows.Forms.Panel()
        Me.btnSearch = New Guna.UI.WinForms.GunaButton()
        Me.pnlMyButton2 = New System.Windows.Forms.Panel()
        Me.btnSearchGroup = New Guna.UI.WinForms.GunaButton()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CtrOpenReport3 = New ctrOpenReport()
        Me.CtrOpenReport1 = New ctrOpenReport()
        Me.CtrOpenReport2 = New ctrOpenReport()
        Me.tbSearch = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.txtSearchCustomField = New ctrTextBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.dtpTo = New ctrDateTime()
        Me.CtrLabel1 = New ctrLabel()
        Me.dtpFrm = New ctrDateTime()
        Me.CtrLabel3 = New ctrLabel()
        Me.btnClearParty = New VIBlend.WinForms.Controls.vButton()
        Me.ctrCaseNoCreate = New CaseSRH()
        Me.CtrLabel10 = New ctrLabel()
        Me.ctrPartyName = New ctrUsersLookup()
        Me.cboCaseStatus = New ctrComboBox()
        Me.lblCustomLabel = New ctrLabel()
        Me.CtrLabel4 = New ctrLabel()
        Me.CtrLabel5 = New ctrLabel()
        Me.cboCaseType = New ctrComboBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.tblpartyType = New System.Windows.Forms.TableLayoutPanel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cboParticipantType = New System.Windows.Forms.ComboBox()
        Me.tblNames = New System.Windows.Forms.TableLayoutPanel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtFirstName = New ctrTextBox()
        Me.txtSecondName = New ctrTextBox()
        Me.txtThirdname = New ctrTextBox()
        Me.txtFamilyName = New ctrTextBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.chkTel = New System.Windows.Forms.CheckBox()
        Me.txtSrhTel = New ctrTextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtJFirstName = New ctrTextBox()
        Me.txtJSecondName = New ctrTextBox()
        Me.txtJThirdName = New ctrTextBox()
        Me.txtJFamilyName = New ctrTextBox()
        Me.txtTelNo = New ctrTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.tblPager.SuspendLayout()
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvExecutionMethodGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.pnl_search_buttons.SuspendLayout()
        Me.pnlMybnt.SuspendLayout()
        Me.pnlMyButton2.SuspendLayout()
        Me.tbSearch.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.tblpartyType.SuspendLayout()
        Me.tblNames.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Guna2Panel1
        '
        Me.Guna2Panel1.ShadowDecoration.Parent = Me.Guna2Panel1
        Me.Guna2Panel1.Size = New System.Drawing.Size(950, 600)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.Panel1.BorderRadius = 1
        Me.Panel1.BorderThickness = 1
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 42)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel1.ShadowDecoration.Parent = Me.Panel1
        Me.Panel1.Size = New System.Drawing.Size(950, 600)
        Me.Panel1.TabIndex = 1
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.tblPager)
        Me.Panel4.Controls.Add(Me.dgvExecutionMethod)
        Me.Panel4.Controls.Add(Me.dgvExecutionMethodGroup)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(2, 188)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(946, 410)
        Me.Panel4.TabIndex = 1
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
        Me.tblPager.Location = New System.Drawing.Point(545, 381)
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
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvExecutionMethod.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvExecutionMethod.ColumnHeadersHeight = 30
        Me.dgvExecutionMethod.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvExecutionMethod.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.strCaseName, Me.strCaseCodeCustom, Me.strCaseTypeName, Me.strCaseStatusName, Me.strOfficeAttParty, Me.strPlaintiffAttParty, Me.dtmCaseDate, Me.strAppearanceCode, Me.strCaseClassName, Me.strCaseResultName, Me.strExculsiveTo})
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
        Me.dgvExecutionMethod.Location = New System.Drawing.Point(7, 6)
        Me.dgvExecutionMethod.MultiSelect = False
        Me.dgvExecutionMethod.Name = "dgvExecutionMethod"
        Me.dgvExecutionMethod.objParentForm = Nothing
        Me.dgvExecutionMethod.objScreenParam = Nothing
        Me.dgvExecutionMethod.objScreenTypeEnum = Common.Globals.ScreenTypeEnum.LookUP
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
        Me.dgvExecutionMethod.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvExecutionMethod.Size = New System.Drawing.Size(935, 371)
        Me.dgvExecutionMethod.strLogicalName = Nothing
        Me.dgvExecutionMethod.TabIndex = 1
        Me.dgvExecutionMethod.Theme = Bunifu.UI.WinForms.BunifuDataGridView.PresetThemes.Light
        '
        'strCaseName
        '
        Me.strCaseName.DataPropertyName = "strCaseName"
        Me.strCaseName.HeaderText = "القضية"
        Me.strCaseName.MinimumWidth = 130
        Me.strCaseName.Name = "strCaseName"
        Me.strCaseName.ReadOnly = True
        Me.strCaseName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'strCaseCodeCustom
        '
        Me.strCaseCodeCustom.DataPropertyName = "strCaseCodeCustom"
        Me.strCaseCodeCustom.HeaderText = "الرمز"
        Me.strCaseCodeCustom.Name = "strCaseCodeCustom"
        Me.strCaseCodeCustom.ReadOnly = True
        Me.strCaseCodeCustom.Visible = False
        '
        'strCaseTypeName
        '
        Me.strCaseTypeName.DataPropertyName = "strCaseTypeName"
        Me.strCaseTypeName.HeaderText = "نوع القضية"
        Me.strCaseTypeName.MinimumWidth = 80
        Me.strCaseTypeName.Name = "strCaseTypeName"
        Me.strCaseTypeName.ReadOnly = True
        Me.strCaseTypeName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'strCaseStatusName
        '
        Me.strCaseStatusName.DataPropertyName = "strCaseStatusName"
        Me.strCaseStatusName.FillWeight = 75.0!
        Me.strCaseStatusName.HeaderText = "حالة القضية"
        Me.strCaseStatusName.MinimumWidth = 75
        Me.strCaseStatusName.Name = "strCaseStatusName"
        Me.strCaseStatusName.ReadOnly = True
        Me.strCaseStatusName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'strOfficeAttParty
        '
        Me.strOfficeAttParty.DataPropertyName = "strOfficeAttParty"
        Me.strOfficeAttParty.HeaderText = "الموكل"
        Me.strOfficeAttParty.MinimumWidth = 105
        Me.strOfficeAttParty.Name = "strOfficeAttParty"
        Me.strOfficeAttParty.ReadOnly = True
        '
        'strPlaintiffAttParty
        '
        Me.strPlaintiffAttParty.DataPropertyName = "strPlaintiffAttParty"
        Me.strPlaintiffAttParty.HeaderText = "الخصم"
        Me.strPlaintiffAttParty.MinimumWidth = 100
        Me.strPlaintiffAttParty.Name = "strPlaintiffAttParty"
        Me.strPlaintiffAttParty.ReadOnly = True
        '
        'dtmCaseDate
        '
        Me.dtmCaseDate.DataPropertyName = "dtmCaseDate"
        Me.dtmCaseDate.HeaderText = "تاريخ القضية"
        Me.dtmCaseDate.MinimumWidth = 75
        Me.dtmCaseDate.Name = "dtmCaseDate"
        Me.dtmCaseDate.ReadOnly = True
        '
        'strAppearanceCode
        '
        Me.strAppearanceCode.DataPropertyName = "strAppearanceCode"
        Me.strAppearanceCode.HeaderText = "الهيئة"
        Me.strAppearanceCode.MinimumWidth = 100
        Me.strAppearanceCode.Name = "strAppearanceCode"
        Me.strAppearanceCode.ReadOnly = True
        Me.strAppearanceCode.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'strCaseClassName
        '
        Me.strCaseClassName.DataPropertyName = "strCaseClassName"
        Me.strCaseClassName.HeaderText = "موضوعات القضية "
        Me.strCaseClassName.MinimumWidth = 100
        Me.strCaseClassName.Name = "strCaseClassName"
        Me.strCaseClassName.ReadOnly = True
        Me.strCaseClassName.Visible = False
        '
        'strCaseResultName
        '
        Me.strCaseResultName.DataPropertyName = "strCaseResultName"
        Me.strCaseResultName.HeaderText = "نتيجة القضية "
        Me.strCaseResultName.MinimumWidth = 100
        Me.strCaseResultName.Name = "strCaseResultName"
        Me.strCaseResultName.ReadOnly = True
        Me.strCaseResultName.Visible = False
        '
        'strExculsiveTo
        '
        Me.strExculsiveTo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.strExculsiveTo.DataPropertyName = "strExculsiveTo"
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        Me.strExculsiveTo.DefaultCellStyle = DataGridViewCellStyle5
        Me.strExculsiveTo.HeaderText = "خاصة فقط ل"
        Me.strExculsiveTo.MinimumWidth = 75
        Me.strExculsiveTo.Name = "strExculsiveTo"
        Me.strExculsiveTo.ReadOnly = True
        Me.strExculsiveTo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.strExculsiveTo.Visible = False
        '
        'dgvExecutionMethodGroup
        '
        Me.dgvExecutionMethodGroup.AllowCustomTheming = True
        Me.dgvExecutionMethodGroup.AllowUserToAddRows = False
        Me.dgvExecutionMethodGroup.AllowUserToDeleteRows = False
        Me.dgvExecutionMethodGroup.AllowUserToResizeRows = False
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        Me.dgvExecutionMethodGroup.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvExecutionMethodGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvExecutionMethodGroup.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvExecutionMethodGroup.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.dgvExecutionMethodGroup.blnGridHaveSelectedItem = False
        Me.dgvExecutionMethodGroup.blnIsModle = False
        Me.dgvExecutionMethodGroup.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvExecutionMethodGroup.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SunkenHorizontal
        Me.dgvExecutionMethodGroup.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.DodgerBlue
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Segoe UI Semibold", 11.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvExecutionMethodGroup.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvExecutionMethodGroup.ColumnHeadersHeight = 30
        Me.dgvExecutionMethodGroup.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvExecutionMethodGroup.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.strCourtTypeName, Me.strLocationName, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.intYear, Me.intNoofCases})
        Me.dgvExecutionMethodGroup.CurrentTheme.AlternatingRowsStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.dgvExecutionMethodGroup.CurrentTheme.AlternatingRowsStyle.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.dgvExecutionMethodGroup.CurrentTheme.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Black
        Me.dgvExecutionMethodGroup.CurrentTheme.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvExecutionMethodGroup.CurrentTheme.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.dgvExecutionMethodGroup.CurrentTheme.BackColor = System.Drawing.Color.White
        Me.dgvExecutionMethodGroup.CurrentTheme.GridColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvExecutionMethodGroup.CurrentTheme.HeaderStyle.BackColor = System.Drawing.Color.DodgerBlue
        Me.dgvExecutionMethodGroup.CurrentTheme.HeaderStyle.Font = New System.Drawing.Font("Segoe UI Semibold", 11.75!, System.Drawing.FontStyle.Bold)
        Me.dgvExecutionMethodGroup.CurrentTheme.HeaderStyle.ForeColor = System.Drawing.Color.White
        Me.dgvExecutionMethodGroup.CurrentTheme.Name = Nothing
        Me.dgvExecutionMethodGroup.CurrentTheme.RowsStyle.BackColor = System.Drawing.Color.White
        Me.dgvExecutionMethodGroup.CurrentTheme.RowsStyle.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.dgvExecutionMethodGroup.CurrentTheme.RowsStyle.ForeColor = System.Drawing.Color.Black
        Me.dgvExecutionMethodGroup.CurrentTheme.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvExecutionMethodGroup.CurrentTheme.RowsStyle.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvExecutionMethodGroup.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgvExecutionMethodGroup.EnableHeadersVisualStyles = False
        Me.dgvExecutionMethodGroup.GridColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvExecutionMethodGroup.HeaderBackColor = System.Drawing.Color.DodgerBlue
        Me.dgvExecutionMethodGroup.HeaderBgColor = System.Drawing.Color.Empty
        Me.dgvExecutionMethodGroup.HeaderForeColor = System.Drawing.Color.White
        Me.dgvExecutionMethodGroup.intCourtId = Nothing
        Me.dgvExecutionMethodGroup.Location = New System.Drawing.Point(7, 6)
        Me.dgvExecutionMethodGroup.MultiSelect = False
        Me.dgvExecutionMethodGroup.Name = "dgvExecutionMethodGroup"
        Me.dgvExecutionMethodGroup.objParentForm = Nothing
        Me.dgvExecutionMethodGroup.objScreenParam = Nothing
        Me.dgvExecutionMethodGroup.objScreenTypeEnum = Common.Globals.ScreenTypeEnum.LookUP
        Me.dgvExecutionMethodGroup.ReadOnly = True
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.IndianRed
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvExecutionMethodGroup.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvExecutionMethodGroup.RowHeadersVisible = False
        Me.dgvExecutionMethodGroup.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvExecutionMethodGroup.RowTemplate.Height = 29
        Me.dgvExecutionMethodGroup.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvExecutionMethodGroup.Size = New System.Drawing.Size(935, 369)
        Me.dgvExecutionMethodGroup.strLogicalName = Nothing
        Me.dgvExecutionMethodGroup.TabIndex = 16
        Me.dgvExecutionMethodGroup.Theme = Bunifu.UI.WinForms.BunifuDataGridView.PresetThemes.Light
        '
        'strCourtTypeName
        '
        Me.strCourtTypeName.DataPropertyName = "strCourtTypeName"
        Me.strCourtTypeName.HeaderText = "نوع المحكمة"
        Me.strCourtTypeName.Name = "strCourtTypeName"
        Me.strCourtTypeName.ReadOnly = True
        '
        'strLocationName
        '
        Me.strLocationName.DataPropertyName = "strLocationName"
        Me.strLocationName.HeaderText = "الموقع"
        Me.strLocationName.Name = "strLocationName"
        Me.strLocationName.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "strCaseTypeName"
        Me.DataGridViewTextBoxColumn3.HeaderText = "نوع القضية"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "strCaseStatusName"
        Me.DataGridViewTextBoxColumn4.FillWeight = 75.0!
        Me.DataGridViewTextBoxColumn4.HeaderText = "حالة القضية"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'intYear
        '
        Me.intYear.DataPropertyName = "intYear"
        Me.intYear.HeaderText = "السنة"
        Me.intYear.Name = "intYear"
        Me.intYear.ReadOnly = True
        '
        'intNoofCases
        '
        Me.intNoofCases.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.intNoofCases.DataPropertyName = "intNoofCases"
        Me.intNoofCases.HeaderText = "العدد"
        Me.intNoofCases.Name = "intNoofCases"
        Me.intNoofCases.ReadOnly = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.pnl_search_buttons)
        Me.Panel3.Controls.Add(Me.tbSearch)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(2, 2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(946, 186)
        Me.Panel3.TabIndex = 0
        '
        'pnl_search_buttons
        '
        Me.pnl_search_buttons.Controls.Add(Me.pnlMybnt)
        Me.pnl_search_buttons.Controls.Add(Me.pnlMyButton2)
        Me.pnl_search_buttons.Controls.Add(Me.Button1)
        Me.pnl_search_buttons.Controls.Add(Me.CtrOpenReport3)
        Me.pnl_search_buttons.Controls.Add(Me.CtrOpenReport1)
        Me.pnl_search_buttons.Controls.Add(Me.CtrOpenReport2)
        Me.pnl_search_buttons.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl_search_buttons.Location = New System.Drawing.Point(0, 134)
        Me.pnl_search_buttons.Name = "pnl_search_buttons"
        Me.pnl_search_buttons.ShadowDecoration.Parent = Me.pnl_search_buttons
        Me.pnl_search_buttons.Size = New System.Drawing.Size(946, 38)
        Me.pnl_search_buttons.TabIndex = 5
        '
        'pnlMybnt
        '
        Me.pnlMybnt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlMybnt.BackColor = System.Drawing.Color.White
        Me.pnlMybnt.Controls.Add(Me.btnSearch)
        Me.pnlMybnt.Location = New System.Drawing.Point(873, 6)
        Me.pnlMybnt.Name = "pnlMybnt"
        Me.pnlMybnt.Size = New System.Drawing.Size(65, 28)
        Me.pnlMybnt.TabIndex = 71
        '
        'btnSearch
        '
        Me.btnSearch.Animated = True
        Me.btnSearch.AnimationHoverSpeed = 0.07!
        Me.btnSearch.AnimationSpeed = 0.03!
        Me.btnSearch.BackColor = System.Drawing.Color.Transparent
        Me.btnSearch.BaseColor = System.Drawing.Color.White
        Me.btnSearch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.btnSearch.BorderSize = 1
        Me.btnSearch.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSearch.FocusedColor = System.Drawing.Color.Empty
        Me.btnSearch.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.ImageSize = New System.Drawing.Size(20, 20)
        Me.btnSearch.Location = New System.Drawing.Point(0, 0)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.OnHoverBaseColor = System.Drawing.Color.White
        Me.btnSearch.OnHoverBorderColor = System.Drawing.Color.DarkGoldenrod
        Me.btnSearch.OnHoverForeColor = System.Drawing.Color.White
        Me.btnSearch.OnHoverImage = Nothing
        Me.btnSearch.OnPressedColor = System.Drawing.Color.Black
        Me.btnSearch.Radius = 2
        Me.btnSearch.Size = New System.Drawing.Size(65, 28)
        Me.btnSearch.TabIndex = 72
        Me.btnSearch.Text = "بحث"
        Me.btnSearch.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'pnlMyButton2
        '
        Me.pnlMyButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlMyButton2.BackColor = System.Drawing.Color.White
        Me.pnlMyButton2.Controls.Add(Me.btnSearchGroup)
        Me.pnlMyButton2.Location = New System.Drawing.Point(669, 6)
        Me.pnlMyButton2.Name = "pnlMyButton2"
        Me.pnlMyButton2.Size = New System.Drawing.Size(103, 28)
        Me.pnlMyButton2.TabIndex = 71
        Me.pnlMyButton2.Visible = False
        '
        'btnSearchGroup
        '
        Me.btnSearchGroup.Animated = True
        Me.btnSearchGroup.AnimationHoverSpeed = 0.07!
        Me.btnSearchGroup.AnimationSpeed = 0.03!
        Me.btnSearchGroup.BackColor = System.Drawing.Color.Transparent
        Me.btnSearchGroup.BaseColor = System.Drawing.Color.White
        Me.btnSearchGroup.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.btnSearchGroup.BorderSize = 1
        Me.btnSearchGroup.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSearchGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSearchGroup.FocusedColor = System.Drawing.Color.Empty
        Me.btnSearchGroup.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearchGroup.ForeColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.btnSearchGroup.Image = CType(resources.GetObject("btnSearchGroup.Image"), System.Drawing.Image)
        Me.btnSearchGroup.ImageSize = New System.Drawing.Size(20, 20)
        Me.btnSearchGroup.Location = New System.Drawing.Point(0, 0)
        Me.btnSearchGroup.Name = "btnSearchGroup"
        Me.btnSearchGroup.OnHoverBaseColor = System.Drawing.Color.Khaki
        Me.btnSearchGroup.OnHoverBorderColor = System.Drawing.Color.Goldenrod
        Me.btnSearchGroup.OnHoverForeColor = System.Drawing.Color.Goldenrod
        Me.btnSearchGroup.OnHoverImage = Nothing
        Me.btnSearchGroup.OnPressedColor = System.Drawing.Color.Black
        Me.btnSearchGroup.Radius = 2
        Me.btnSearchGroup.Size = New System.Drawing.Size(103, 28)
        Me.btnSearchGroup.TabIndex = 72
        Me.btnSearchGroup.Text = "جرد القضايا"
        Me.btnSearchGroup.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(144, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 11
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'CtrOpenReport3
        '
        Me.CtrOpenReport3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CtrOpenReport3.intCourtType = Nothing
        Me.CtrOpenReport3.intLocation = Nothing
        Me.CtrOpenReport3.intRegBook = Nothing
        Me.CtrOpenReport3.Location = New System.Drawing.Point(506, 6)
        Me.CtrOpenReport3.lstBaseData = Nothing
        Me.CtrOpenReport3.lstBaseDataTwo = Nothing
        Me.CtrOpenReport3.lstBasicMoneyData = Nothing
        Me.CtrOpenReport3.lstCaseResultData = Nothing
        Me.CtrOpenReport3.lstClassData = Nothing
        Me.CtrOpenReport3.lstCompanyCommData = Nothing
        Me.CtrOpenReport3.lstCompanyContactData = Nothing
        Me.CtrOpenReport3.lstCompanyData = Nothing
        Me.CtrOpenReport3.lstCompanyMGTData = Nothing
        Me.CtrOpenReport3.lstCompanyShareData = Nothing
        Me.CtrOpenReport3.lstContractData = Nothing
        Me.CtrOpenReport3.lstContractMoneyData = Nothing
        Me.CtrOpenReport3.lstContractPartyData = Nothing
        Me.CtrOpenReport3.lstCustomBasicAndExpensData = Nothing
        Me.CtrOpenReport3.lstExpensMoneyData = Nothing
        Me.CtrOpenReport3.lstHearingData = Nothing
        Me.CtrOpenReport3.lstInvoicesData = Nothing
        Me.CtrOpenReport3.lstInvoicesDetailData = Nothing
        Me.CtrOpenReport3.lstMoneyData = Nothing
        Me.CtrOpenReport3.lstNoteData = Nothing
        Me.CtrOpenReport3.lstParticipantData = Nothing
        Me.CtrOpenReport3.lstPartyData = Nothing
        Me.CtrOpenReport3.lstPayReceiveData = Nothing
        Me.CtrOpenReport3.lstRelatedData = Nothing
        Me.CtrOpenReport3.lstWarningData = Nothing
        Me.CtrOpenReport3.MajorFourmEnmType = Common.Globals.MajorFourmEnm.frmPrintSearchLookupList
        Me.CtrOpenReport3.Margin = New System.Windows.Forms.Padding(0)
        Me.CtrOpenReport3.MyObjData = Nothing
        Me.CtrOpenReport3.Name = "CtrOpenReport3"
        Me.CtrOpenReport3.ScreenLookupType = ctrOpenReport.LookupEnum.NONE
        Me.CtrOpenReport3.Size = New System.Drawing.Size(153, 28)
        Me.CtrOpenReport3.strButtonText = "طباعة جرد القضايا"
        Me.CtrOpenReport3.strReportName = Nothing
        Me.CtrOpenReport3.TabIndex = 10
        Me.CtrOpenReport3.Visible = False
        '
        'CtrOpenReport1
        '
        Me.CtrOpenReport1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CtrOpenReport1.intCourtType = Nothing
        Me.CtrOpenReport1.intLocation = Nothing
        Me.CtrOpenReport1.intRegBook = Nothing
        Me.CtrOpenReport1.Location = New System.Drawing.Point(782, 6)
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
        Me.CtrOpenReport1.lstPayReceiveData = Nothing
        Me.CtrOpenReport1.lstRelatedData = Nothing
        Me.CtrOpenReport1.lstWarningData = Nothing
        Me.CtrOpenReport1.MajorFourmEnmType = Common.Globals.MajorFourmEnm.frmPrintSearchLookupList
        Me.CtrOpenReport1.Margin = New System.Windows.Forms.Padding(0)
        Me.CtrOpenReport1.MyObjData = Nothing
        Me.CtrOpenReport1.Name = "CtrOpenReport1"
        Me.CtrOpenReport1.ScreenLookupType = ctrOpenReport.LookupEnum.NONE
        Me.CtrOpenReport1.Size = New System.Drawing.Size(81, 28)
        Me.CtrOpenReport1.strButtonText = "طباعة"
        Me.CtrOpenReport1.strReportName = Nothing
        Me.CtrOpenReport1.TabIndex = 7
        '
        'CtrOpenReport2
        '
        Me.CtrOpenReport2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CtrOpenReport2.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(186, Byte), Integer))
        Me.CtrOpenReport2.intCourtType = Nothing
        Me.CtrOpenReport2.intLocation = Nothing
        Me.CtrOpenReport2.intRegBook = Nothing
        Me.CtrOpenReport2.Location = New System.Drawing.Point(339, 6)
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
        Me.CtrOpenReport2.lstPayReceiveData = Nothing
        Me.CtrOpenReport2.lstRelatedData = Nothing
        Me.CtrOpenReport2.lstWarningData = Nothing
        Me.CtrOpenReport2.MajorFourmEnmType = Common.Globals.MajorFourmEnm.frmPrintSearchLookupList
        Me.CtrOpenReport2.Margin = New System.Windows.Forms.Padding(0)
        Me.CtrOpenReport2.MyObjData = Nothing
        Me.CtrOpenReport2.Name = "CtrOpenReport2"
        Me.CtrOpenReport2.ScreenLookupType = ctrOpenReport.LookupEnum.NONE
        Me.CtrOpenReport2.Size = New System.Drawing.Size(157, 28)
        Me.CtrOpenReport2.strButtonText = "طباعة نتائج القضية"
        Me.CtrOpenReport2.strReportName = Nothing
        Me.CtrOpenReport2.TabIndex = 9
        Me.CtrOpenReport2.Visible = False
        '
        'tbSearch
        '
        Me.tbSearch.Controls.Add(Me.TabPage1)
        Me.tbSearch.Controls.Add(Me.TabPage2)
        Me.tbSearch.Controls.Add(Me.TabPage3)
        Me.tbSearch.Dock = System.Windows.Forms.DockStyle.Top
        Me.tbSearch.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSearch.Location = New System.Drawing.Point(0, 0)
        Me.tbSearch.Name = "tbSearch"
        Me.tbSearch.RightToLeftLayout = True
        Me.tbSearch.SelectedIndex = 0
        Me.tbSearch.Size = New System.Drawing.Size(946, 134)
        Me.tbSearch.TabIndex = 4
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtSearchCustomField)
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel2)
        Me.TabPage1.Controls.Add(Me.btnClearParty)
        Me.TabPage1.Controls.Add(Me.ctrCaseNoCreate)
        Me.TabPage1.Controls.Add(Me.CtrLabel10)
        Me.TabPage1.Controls.Add(Me.ctrPartyName)
        Me.TabPage1.Controls.Add(Me.cboCaseStatus)
        Me.TabPage1.Controls.Add(Me.lblCustomLabel)
        Me.TabPage1.Controls.Add(Me.CtrLabel4)
        Me.TabPage1.Controls.Add(Me.CtrLabel5)
        Me.TabPage1.Controls.Add(Me.cboCaseType)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(938, 108)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "قضايا"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'txtSearchCustomField
        '
        Me.txtSearchCustomField.AcceptsReturn = False
        Me.txtSearchCustomField.AcceptsTab = True
        Me.txtSearchCustomField.AnimationSpeed = 200
        Me.txtSearchCustomField.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtSearchCustomField.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtSearchCustomField.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSearchCustomField.BackgroundImage = CType(resources.GetObject("txtSearchCustomField.BackgroundImage"), System.Drawing.Image)
        Me.txtSearchCustomField.blnApplyLanguageOnFocus = True
        Me.txtSearchCustomField.blnInputParmeter = False
        Me.txtSearchCustomField.blnSkipEnter = False
        Me.txtSearchCustomField.blnUseArabicLanguage = True
        Me.txtSearchCustomField.BorderColorActive = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.txtSearchCustomField.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtSearchCustomField.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSearchCustomField.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtSearchCustomField.BorderRadius = 2
        Me.txtSearchCustomField.BorderThickness = 1
        Me.txtSearchCustomField.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtSearchCustomField.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSearchCustomField.dblRangeEnd = Nothing
        Me.txtSearchCustomField.dblRangeStart = Nothing
        Me.txtSearchCustomField.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtSearchCustomField.DefaultText = ""
        Me.txtSearchCustomField.enmValidationPattern = ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtSearchCustomField.FillColor = System.Drawing.Color.White
        Me.txtSearchCustomField.ForeColor = System.Drawing.Color.Black
        Me.txtSearchCustomField.HideSelection = True
        Me.txtSearchCustomField.IconLeft = Nothing
        Me.txtSearchCustomField.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSearchCustomField.IconPadding = 10
        Me.txtSearchCustomField.IconRight = Nothing
        Me.txtSearchCustomField.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSearchCustomField.Lines = New String(-1) {}
        Me.txtSearchCustomField.Location = New System.Drawing.Point(6, 74)
        Me.txtSearchCustomField.MaxLength = 32767
        Me.txtSearchCustomField.MinimumSize = New System.Drawing.Size(2, 25)
        Me.txtSearchCustomField.Modified = False
        Me.txtSearchCustomField.Multiline = False
        Me.txtSearchCustomField.Name = "txtSearchCustomField"
        txtSearchCustomField_OnActiveState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        txtSearchCustomField_OnActiveState.FillColor = System.Drawing.Color.Empty
        txtSearchCustomField_OnActiveState.ForeColor = System.Drawing.Color.Empty
        txtSearchCustomField_OnActiveState.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtSearchCustomField.OnActiveState = txtSearchCustomField_OnActiveState
        txtSearchCustomField_OnDisabledState.BorderColor = System.Drawing.Color.Empty
        txtSearchCustomField_OnDisabledState.FillColor = System.Drawing.Color.White
        txtSearchCustomField_OnDisabledState.ForeColor = System.Drawing.Color.Empty
        txtSearchCustomField_OnDisabledState.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtSearchCustomField.OnDisabledState = txtSearchCustomField_OnDisabledState
        txtSearchCustomField_OnHoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        txtSearchCustomField_OnHoverState.FillColor = System.Drawing.Color.Empty
        txtSearchCustomField_OnHoverState.ForeColor = System.Drawing.Color.Empty
        txtSearchCustomField_OnHoverState.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtSearchCustomField.OnHoverState = txtSearchCustomField_OnHoverState
        txtSearchCustomField_OnIdleState.BorderColor = System.Drawing.Color.Silver
        txtSearchCustomField_OnIdleState.FillColor = System.Drawing.Color.White
        txtSearchCustomField_OnIdleState.ForeColor = System.Drawing.Color.Black
        txtSearchCustomField_OnIdleState.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtSearchCustomField.OnIdleState = txtSearchCustomField_OnIdleState
        Me.txtSearchCustomField.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtSearchCustomField.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtSearchCustomField.PlaceholderText = "أدخل معلومة"
        Me.txtSearchCustomField.ReadOnly = False
        Me.txtSearchCustomField.Required = False
        Me.txtSearchCustomField.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSearchCustomField.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtSearchCustomField.SelectedText = ""
        Me.txtSearchCustomField.SelectionLength = 0
        Me.txtSearchCustomField.SelectionStart = 0
        Me.txtSearchCustomField.ShortcutsEnabled = True
        Me.txtSearchCustomField.Size = New System.Drawing.Size(147, 29)
        Me.txtSearchCustomField.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtSearchCustomField.TabIndex = 26
        Me.txtSearchCustomField.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtSearchCustomField.TextMarginBottom = 0
        Me.txtSearchCustomField.TextMarginLeft = 5
        Me.txtSearchCustomField.TextMarginTop = 0
        Me.txtSearchCustomField.TextPlaceholder = "أدخل معلومة"
        Me.txtSearchCustomField.UseSystemPasswordChar = False
        Me.txtSearchCustomField.WordWrap = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 22.7027!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 77.29729!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 46.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 163.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.dtpTo, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.CtrLabel1, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.dtpFrm, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.CtrLabel3, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(518, 77)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.67797!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(396, 28)
        Me.TableLayoutPanel2.TabIndex = 25
        '
        'dtpTo
        '
        Me.dtpTo.BackColor = System.Drawing.Color.White
        Me.dtpTo.BorderThickness = 1
        Me.dtpTo.CheckedState.Parent = Me.dtpTo
        Me.dtpTo.CustomFormat = "'----'"
        Me.dtpTo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtpTo.FillColor = System.Drawing.Color.White
        Me.dtpTo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTo.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.dtpTo.HoverState.Parent = Me.dtpTo
        Me.dtpTo.KeepYellowIfReadOnly = False
        Me.dtpTo.Location = New System.Drawing.Point(3, 3)
        Me.dtpTo.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.dtpTo.MinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.RelatedToScreenOperation = True
        Me.dtpTo.Required = False
        Me.dtpTo.ShadowDecoration.Parent = Me.dtpTo
        Me.dtpTo.ShowCheckBox = True
        Me.dtpTo.Size = New System.Drawing.Size(158, 22)
        Me.dtpTo.TabIndex = 10
        Me.dtpTo.value = New Date(2011, 10, 7, 0, 0, 0, 0)
        Me.dtpTo.value = New Date(2011, 10, 7, 0, 0, 0, 0)
        '
        'CtrLabel1
        '
        Me.CtrLabel1.AutoSize = True
        Me.CtrLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtrLabel1.Location = New System.Drawing.Point(167, 0)
        Me.CtrLabel1.Name = "CtrLabel1"
        Me.CtrLabel1.Required = False
        Me.CtrLabel1.Size = New System.Drawing.Size(40, 28)
        Me.CtrLabel1.TabIndex = 9
        Me.CtrLabel1.Text = "الى:"
        Me.CtrLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpFrm
        '
        Me.dtpFrm.BackColor = System.Drawing.Color.White
        Me.dtpFrm.BorderThickness = 1
        Me.dtpFrm.CheckedState.Parent = Me.dtpFrm
        Me.dtpFrm.CustomFormat = "'----'"
        Me.dtpFrm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtpFrm.FillColor = System.Drawing.Color.White
        Me.dtpFrm.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFrm.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFrm.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.dtpFrm.HoverState.Parent = Me.dtpFrm
        Me.dtpFrm.KeepYellowIfReadOnly = False
        Me.dtpFrm.Location = New System.Drawing.Point(213, 3)
        Me.dtpFrm.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.dtpFrm.MinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.dtpFrm.Name = "dtpFrm"
        Me.dtpFrm.RelatedToScreenOperation = True
        Me.dtpFrm.Required = False
        Me.dtpFrm.ShadowDecoration.Parent = Me.dtpFrm
        Me.dtpFrm.ShowCheckBox = True
        Me.dtpFrm.Size = New System.Drawing.Size(138, 22)
        Me.dtpFrm.TabIndex = 11
        Me.dtpFrm.value = New Date(2011, 10, 7, 0, 0, 0, 0)
        Me.dtpFrm.value = New Date(2011, 10, 7, 0, 0, 0, 0)
        '
        'CtrLabel3
        '
        Me.CtrLabel3.AutoSize = True
        Me.CtrLabel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrLabel3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtrLabel3.Location = New System.Drawing.Point(357, 0)
        Me.CtrLabel3.Name = "CtrLabel3"
        Me.CtrLabel3.Required = False
        Me.CtrLabel3.Size = New System.Drawing.Size(36, 28)
        Me.CtrLabel3.TabIndex = 12
        Me.CtrLabel3.Text = "من:"
        Me.CtrLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnClearParty
        '
        Me.btnClearParty.AllowAnimations = True
        Me.btnClearParty.BackColor = System.Drawing.Color.Transparent
        Me.btnClearParty.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearParty.Location = New System.Drawing.Point(286, 28)
        Me.btnClearParty.Name = "btnClearParty"
        Me.btnClearParty.RoundedCornersMask = CType(15, Byte)
        Me.btnClearParty.Size = New System.Drawing.Size(18, 18)
        Me.btnClearParty.TabIndex = 20
        Me.btnClearParty.Text = "X"
        Me.btnClearParty.UseVisualStyleBackColor = False
        Me.btnClearParty.VIBlendTheme = VIBlend.Utilities.VIBLEND_THEME.OFFICEXP
        Me.btnClearParty.Visible = False
        '
        'ctrCaseNoCreate
        '
        Me.ctrCaseNoCreate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ctrCaseNoCreate.BackColor = System.Drawing.Color.White
        Me.ctrCaseNoCreate.blnCityEnabled = True
        Me.ctrCaseNoCreate.blnCityVisible = True
        Me.ctrCaseNoCreate.blnCourtLocationReadOnly = True
        Me.ctrCaseNoCreate.blnCourtLocationVisible = True
        Me.ctrCaseNoCreate.blnCourtTypeReadOnly = True
        Me.ctrCaseNoCreate.blnCourtTypeVisible = True
        Me.ctrCaseNoCreate.blnHandelTxtYearAsRequired = False
        Me.ctrCaseNoCreate.blnKeepYellow = False
        Me.ctrCaseNoCreate.blnlblCaseNoIsVisible = True
        Me.ctrCaseNoCreate.blnSerialReadOnly = False
        Me.ctrCaseNoCreate.blnYearReadOnly = False
        Me.ctrCaseNoCreate.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.ctrCaseNoCreate.intCityCode = 0
        Me.ctrCaseNoCreate.intRegBookCourtCode = Nothing
        Me.ctrCaseNoCreate.lblCaseNo_Name = "القضية:"
        Me.ctrCaseNoCreate.Location = New System.Drawing.Point(409, 6)
        Me.ctrCaseNoCreate.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ctrCaseNoCreate.Name = "ctrCaseNoCreate"
        Me.ctrCaseNoCreate.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ctrCaseNoCreate.Size = New System.Drawing.Size(522, 40)
        Me.ctrCaseNoCreate.strCaseSerial = ""
        Me.ctrCaseNoCreate.strCaseYear = ""
        Me.ctrCaseNoCreate.strCourtLocation = ""
        Me.ctrCaseNoCreate.strCourtType = ""
        Me.ctrCaseNoCreate.TabIndex = 0
        '
        'CtrLabel10
        '
        Me.CtrLabel10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CtrLabel10.AutoSize = True
        Me.CtrLabel10.ForeColor = System.Drawing.Color.Black
        Me.CtrLabel10.Location = New System.Drawing.Point(884, 53)
        Me.CtrLabel10.Name = "CtrLabel10"
        Me.CtrLabel10.Required = False
        Me.CtrLabel10.Size = New System.Drawing.Size(46, 13)
        Me.CtrLabel10.TabIndex = 16
        Me.CtrLabel10.Text = "الموكل:"
        '
        'ctrPartyName
        '
        Me.ctrPartyName.AllowSearch = False
        Me.ctrPartyName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ctrPartyName.BackColor = System.Drawing.SystemColors.Control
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
        Me.ctrPartyName.intRelatedCategory = Nothing
        Me.ctrPartyName.intRelatedCode = Nothing
        Me.ctrPartyName.intReplaceNationCode = Nothing
        Me.ctrPartyName.KeepYellowIfReadOnly = False
        Me.ctrPartyName.Location = New System.Drawing.Point(511, 43)
        Me.ctrPartyName.Lookup = ctrUsersLookup.LookupEnum.Participant
        Me.ctrPartyName.lstCustomPartyData = Nothing
        Me.ctrPartyName.lstCustomPaticipantData = Nothing
        Me.ctrPartyName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ctrPartyName.Name = "ctrPartyName"
        Me.ctrPartyName.objCustomPaticipantData = Nothing
        Me.ctrPartyName.Required = False
        Me.ctrPartyName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ctrPartyName.ScreenParticipantType = Common.Globals.ParticipantType.All
        Me.ctrPartyName.ShowRelatedParty = False
        Me.ctrPartyName.Size = New System.Drawing.Size(367, 32)
        Me.ctrPartyName.strAddress = Nothing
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
        Me.ctrPartyName.TabIndex = 15
        '
        'cboCaseStatus
        '
        Me.cboCaseStatus.DataSource = Nothing
        Me.cboCaseStatus.DisplayMember = Nothing
        Me.cboCaseStatus.dtmNewspaperReportDateFrom = Nothing
        Me.cboCaseStatus.dtmNewsPaperReportDateTo = Nothing
        Me.cboCaseStatus.EnableSearch = False
        Me.cboCaseStatus.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cboCaseStatus.intAccountType = Nothing
        Me.cboCaseStatus.intAssessmentCategoryId = Nothing
        Me.cboCaseStatus.intCaseID = Nothing
        Me.cboCaseStatus.intCourtId = Nothing
        Me.cboCaseStatus.intCourtJudgmentType = Nothing
        Me.cboCaseStatus.intCourtLocation = -1
        Me.cboCaseStatus.intCourtType = Nothing
        Me.cboCaseStatus.intCourtTypeCode = Nothing
        Me.cboCaseStatus.intDepartmentCode = Nothing
        Me.cboCaseStatus.intDocumentTypeCode = Nothing
        Me.cboCaseStatus.intEventStatusCode = 0
        Me.cboCaseStatus.IntExcePartyTypCode = -1
        Me.cboCaseStatus.intIsWork = Nothing
        Me.cboCaseStatus.intNewsPaperReportClosed = Nothing
        Me.cboCaseStatus.intNpDocumentCategoryCode = Nothing
        Me.cboCaseStatus.intParaFirst = Nothing
        Me.cboCaseStatus.IntPartyCode = -1
        Me.cboCaseStatus.IntPartyTypCode = -1
        Me.cboCaseStatus.intPetitionTemplete = Nothing
        Me.cboCaseStatus.intPropertyTypeCode = Nothing
        Me.cboCaseStatus.intRegBook = 0
        Me.cboCaseStatus.KeepYellowIfReadOnly = False
        Me.cboCaseStatus.Location = New System.Drawing.Point(3, 5)
        Me.cboCaseStatus.LookupType = ctrComboBox.LookupEnum.CaseStatus
        Me.cboCaseStatus.Margin = New System.Windows.Forms.Padding(0)
        Me.cboCaseStatus.Name = "cboCaseStatus"
        Me.cboCaseStatus.Required = False
        Me.cboCaseStatus.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboCaseStatus.SelectedText = ""
        Me.cboCaseStatus.SelectedValue = Nothing
        Me.cboCaseStatus.Size = New System.Drawing.Size(150, 29)
        Me.cboCaseStatus.TabIndex = 6
        Me.cboCaseStatus.ValueMember = Nothing
        '
        'lblCustomLabel
        '
        Me.lblCustomLabel.AutoSize = True
        Me.lblCustomLabel.BackColor = System.Drawing.Color.Transparent
        Me.lblCustomLabel.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblCustomLabel.Location = New System.Drawing.Point(159, 84)
        Me.lblCustomLabel.Name = "lblCustomLabel"
        Me.lblCustomLabel.Required = False
        Me.lblCustomLabel.Size = New System.Drawing.Size(59, 12)
        Me.lblCustomLabel.TabIndex = 10
        Me.lblCustomLabel.Text = "نوع القضية:"
        '
        'CtrLabel4
        '
        Me.CtrLabel4.AutoSize = True
        Me.CtrLabel4.BackColor = System.Drawing.Color.Transparent
        Me.CtrLabel4.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.CtrLabel4.Location = New System.Drawing.Point(159, 50)
        Me.CtrLabel4.Name = "CtrLabel4"
        Me.CtrLabel4.Required = False
        Me.CtrLabel4.Size = New System.Drawing.Size(59, 12)
        Me.CtrLabel4.TabIndex = 10
        Me.CtrLabel4.Text = "نوع القضية:"
        '
        'CtrLabel5
        '
        Me.CtrLabel5.AutoSize = True
        Me.CtrLabel5.BackColor = System.Drawing.Color.Transparent
        Me.CtrLabel5.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.CtrLabel5.Location = New System.Drawing.Point(159, 16)
        Me.CtrLabel5.Name = "CtrLabel5"
        Me.CtrLabel5.Required = False
        Me.CtrLabel5.Size = New System.Drawing.Size(64, 12)
        Me.CtrLabel5.TabIndex = 11
        Me.CtrLabel5.Text = "حالة القضية:"
        '
        'cboCaseType
        '
        Me.cboCaseType.DataSource = Nothing
        Me.cboCaseType.DisplayMember = Nothing
        Me.cboCaseType.dtmNewspaperReportDateFrom = Nothing
        Me.cboCaseType.dtmNewsPaperReportDateTo = Nothing
        Me.cboCaseType.EnableSearch = False
        Me.cboCaseType.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cboCaseType.intAccountType = Nothing
        Me.cboCaseType.intAssessmentCategoryId = Nothing
        Me.cboCaseType.intCaseID = Nothing
        Me.cboCaseType.intCourtId = Nothing
        Me.cboCaseType.intCourtJudgmentType = Nothing
        Me.cboCaseType.intCourtLocation = -1
        Me.cboCaseType.intCourtType = Nothing
        Me.cboCaseType.intCourtTypeCode = Nothing
        Me.cboCaseType.intDepartmentCode = Nothing
        Me.cboCaseType.intDocumentTypeCode = Nothing
        Me.cboCaseType.intEventStatusCode = 0
        Me.cboCaseType.IntExcePartyTypCode = -1
        Me.cboCaseType.intIsWork = Nothing
        Me.cboCaseType.intNewsPaperReportClosed = Nothing
        Me.cboCaseType.intNpDocumentCategoryCode = Nothing
        Me.cboCaseType.intParaFirst = Nothing
        Me.cboCaseType.IntPartyCode = -1
        Me.cboCaseType.IntPartyTypCode = -1
        Me.cboCaseType.intPetitionTemplete = Nothing
        Me.cboCaseType.intPropertyTypeCode = Nothing
        Me.cboCaseType.intRegBook = 0
        Me.cboCaseType.KeepYellowIfReadOnly = False
        Me.cboCaseType.Location = New System.Drawing.Point(3, 39)
        Me.cboCaseType.LookupType = ctrComboBox.LookupEnum.CaseTypeAdv
        Me.cboCaseType.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboCaseType.Name = "cboCaseType"
        Me.cboCaseType.Required = False
        Me.cboCaseType.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboCaseType.SelectedText = ""
        Me.cboCaseType.SelectedValue = Nothing
        Me.cboCaseType.Size = New System.Drawing.Size(150, 29)
        Me.cboCaseType.TabIndex = 12
        Me.cboCaseType.ValueMember = Nothing
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.tblpartyType)
        Me.TabPage2.Controls.Add(Me.tblNames)
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(938, 108)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "الأطراف"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'tblpartyType
        '
        Me.tblpartyType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tblpartyType.ColumnCount = 2
        Me.tblpartyType.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 23.3463!))
        Me.tblpartyType.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 76.65369!))
        Me.tblpartyType.Controls.Add(Me.Label11, 0, 0)
        Me.tblpartyType.Controls.Add(Me.cboParticipantType, 1, 0)
        Me.tblpartyType.Location = New System.Drawing.Point(670, 90)
        Me.tblpartyType.Name = "tblpartyType"
        Me.tblpartyType.RowCount = 1
        Me.tblpartyType.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblpartyType.Size = New System.Drawing.Size(257, 26)
        Me.tblpartyType.TabIndex = 21
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label11.Location = New System.Drawing.Point(200, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(54, 26)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "صفته:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboParticipantType
        '
        Me.cboParticipantType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboParticipantType.FormattingEnabled = True
        Me.cboParticipantType.Location = New System.Drawing.Point(65, 3)
        Me.cboParticipantType.Name = "cboParticipantType"
        Me.cboParticipantType.Size = New System.Drawing.Size(129, 21)
        Me.cboParticipantType.TabIndex = 20
        '
        'tblNames
        '
        Me.tblNames.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tblNames.BackColor = System.Drawing.Color.Transparent
        Me.tblNames.ColumnCount = 5
        Me.tblNames.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.5178!))
        Me.tblNames.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 27.99353!))
        Me.tblNames.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.43551!))
        Me.tblNames.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.43551!))
        Me.tblNames.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.43551!))
        Me.tblNames.Controls.Add(Me.Label3, 0, 0)
        Me.tblNames.Controls.Add(Me.txtFirstName, 1, 0)
        Me.tblNames.Controls.Add(Me.txtSecondName, 2, 0)
        Me.tblNames.Controls.Add(Me.txtThirdname, 3, 0)
        Me.tblNames.Controls.Add(Me.txtFamilyName, 4, 0)
        Me.tblNames.Location = New System.Drawing.Point(249, 22)
        Me.tblNames.Name = "tblNames"
        Me.tblNames.RowCount = 1
        Me.tblNames.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblNames.Size = New System.Drawing.Size(683, 35)
        Me.tblNames.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.Location = New System.Drawing.Point(615, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 35)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "الطرف:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFirstName
        '
        Me.txtFirstName.AcceptsReturn = False
        Me.txtFirstName.AcceptsTab = True
        Me.txtFirstName.AnimationSpeed = 200
        Me.txtFirstName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtFirstName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtFirstName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtFirstName.BackgroundImage = CType(resources.GetObject("txtFirstName.BackgroundImage"), System.Drawing.Image)
        Me.txtFirstName.blnApplyLanguageOnFocus = True
        Me.txtFirstName.blnInputParmeter = False
        Me.txtFirstName.blnSkipEnter = False
        Me.txtFirstName.blnUseArabicLanguage = True
        Me.txtFirstName.BorderColorActive = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.txtFirstName.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtFirstName.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFirstName.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtFirstName.BorderRadius = 2
        Me.txtFirstName.BorderThickness = 1
        Me.txtFirstName.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtFirstName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFirstName.dblRangeEnd = Nothing
        Me.txtFirstName.dblRangeStart = Nothing
        Me.txtFirstName.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtFirstName.DefaultText = ""
        Me.txtFirstName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFirstName.enmValidationPattern = ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtFirstName.FillColor = System.Drawing.Color.White
        Me.txtFirstName.ForeColor = System.Drawing.Color.Black
        Me.txtFirstName.HideSelection = True
        Me.txtFirstName.IconLeft = Nothing
        Me.txtFirstName.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFirstName.IconPadding = 10
        Me.txtFirstName.IconRight = Nothing
        Me.txtFirstName.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFirstName.Lines = New String(-1) {}
        Me.txtFirstName.Location = New System.Drawing.Point(424, 3)
        Me.txtFirstName.MaxLength = 32767
        Me.txtFirstName.MinimumSize = New System.Drawing.Size(2, 25)
        Me.txtFirstName.Modified = False
        Me.txtFirstName.Multiline = False
        Me.txtFirstName.Name = "txtFirstName"
        txtFirstName_OnActiveState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        txtFirstName_OnActiveState.FillColor = System.Drawing.Color.Empty
        txtFirstName_OnActiveState.ForeColor = System.Drawing.Color.Empty
        txtFirstName_OnActiveState.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtFirstName.OnActiveState = txtFirstName_OnActiveState
        txtFirstName_OnDisabledState.BorderColor = System.Drawing.Color.Empty
        txtFirstName_OnDisabledState.FillColor = System.Drawing.Color.White
        txtFirstName_OnDisabledState.ForeColor = System.Drawing.Color.Empty
        txtFirstName_OnDisabledState.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtFirstName.OnDisabledState = txtFirstName_OnDisabledState
        txtFirstName_OnHoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        txtFirstName_OnHoverState.FillColor = System.Drawing.Color.Empty
        txtFirstName_OnHoverState.ForeColor = System.Drawing.Color.Empty
        txtFirstName_OnHoverState.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtFirstName.OnHoverState = txtFirstName_OnHoverState
        txtFirstName_OnIdleState.BorderColor = System.Drawing.Color.Silver
        txtFirstName_OnIdleState.FillColor = System.Drawing.Color.White
        txtFirstName_OnIdleState.ForeColor = System.Drawing.Color.Black
        txtFirstName_OnIdleState.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtFirstName.OnIdleState = txtFirstName_OnIdleState
        Me.txtFirstName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtFirstName.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtFirstName.PlaceholderText = "أدخل معلومة"
        Me.txtFirstName.ReadOnly = False
        Me.txtFirstName.Required = False
        Me.txtFirstName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtFirstName.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtFirstName.SelectedText = ""
        Me.txtFirstName.SelectionLength = 0
        Me.txtFirstName.SelectionStart = 0
        Me.txtFirstName.ShortcutsEnabled = True
        Me.txtFirstName.Size = New System.Drawing.Size(185, 29)
        Me.txtFirstName.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtFirstName.TabIndex = 11
        Me.txtFirstName.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtFirstName.TextMarginBottom = 0
        Me.txtFirstName.TextMarginLeft = 5
        Me.txtFirstName.TextMarginTop = 0
        Me.txtFirstName.TextPlaceholder = "أدخل معلومة"
        Me.txtFirstName.UseSystemPasswordChar = False
        Me.txtFirstName.WordWrap = True
        '
        'txtSecondName
        '
        Me.txtSecondName.AcceptsReturn = False
        Me.txtSecondName.AcceptsTab = True
        Me.txtSecondName.AnimationSpeed = 200
        Me.txtSecondName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtSecondName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtSecondName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSecondName.BackgroundImage = CType(resources.GetObject("txtSecondName.BackgroundImage"), System.Drawing.Image)
        Me.txtSecondName.blnApplyLanguageOnFocus = True
        Me.txtSecondName.blnInputParmeter = False
        Me.txtSecondName.blnSkipEnter = False
        Me.txtSecondName.blnUseArabicLanguage = True
        Me.txtSecondName.BorderColorActive = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.txtSecondName.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtSecondName.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSecondName.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtSecondName.BorderRadius = 2
        Me.txtSecondName.BorderThickness = 1
        Me.txtSecondName.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtSecondName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSecondName.dblRangeEnd = Nothing
        Me.txtSecondName.dblRangeStart = Nothing
        Me.txtSecondName.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtSecondName.DefaultText = ""
        Me.txtSecondName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSecondName.enmValidationPattern = ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtSecondName.FillColor = System.Drawing.Color.White
        Me.txtSecondName.ForeColor = System.Drawing.Color.Black
        Me.txtSecondName.HideSelection = True
        Me.txtSecondName.IconLeft = Nothing
        Me.txtSecondName.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSecondName.IconPadding = 10
        Me.txtSecondName.IconRight = Nothing
        Me.txtSecondName.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSecondName.Lines = New String(-1) {}
        Me.txtSecondName.Location = New System.Drawing.Point(285, 3)
        Me.txtSecondName.MaxLength = 32767
        Me.txtSecondName.MinimumSize = New System.Drawing.Size(2, 25)
        Me.txtSecondName.Modified = False
        Me.txtSecondName.Multiline = False
        Me.txtSecondName.Name = "txtSecondName"
        txtSecondName_OnActiveState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        txtSecondName_OnActiveState.FillColor = System.Drawing.Color.Empty
        txtSecondName_OnActiveState.ForeColor = System.Drawing.Color.Empty
        txtSecondName_OnActiveState.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtSecondName.OnActiveState = txtSecondName_OnActiveState
        txtSecondName_OnDisabledState.BorderColor = System.Drawing.Color.Empty
        txtSecondName_OnDisabledState.FillColor = System.Drawing.Color.White
        txtSecondName_OnDisabledState.ForeColor = System.Drawing.Color.Empty
        txtSecondName_OnDisabledState.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtSecondName.OnDisabledState = txtSecondName_OnDisabledState
        txtSecondName_OnHoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        txtSecondName_OnHoverState.FillColor = System.Drawing.Color.Empty
        txtSecondName_OnHoverState.ForeColor = System.Drawing.Color.Empty
        txtSecondName_OnHoverState.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtSecondName.OnHoverState = txtSecondName_OnHoverState
        txtSecondName_OnIdleState.BorderColor = System.Drawing.Color.Silver
        txtSecondName_OnIdleState.FillColor = System.Drawing.Color.White
        txtSecondName_OnIdleState.ForeColor = System.Drawing.Color.Black
        txtSecondName_OnIdleState.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtSecondName.OnIdleState = txtSecondName_OnIdleState
        Me.txtSecondName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtSecondName.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtSecondName.PlaceholderText = "أدخل معلومة"
        Me.txtSecondName.ReadOnly = False
        Me.txtSecondName.Required = False
        Me.txtSecondName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSecondName.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtSecondName.SelectedText = ""
        Me.txtSecondName.SelectionLength = 0
        Me.txtSecondName.SelectionStart = 0
        Me.txtSecondName.ShortcutsEnabled = True
        Me.txtSecondName.Size = New System.Drawing.Size(133, 29)
        Me.txtSecondName.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtSecondName.TabIndex = 12
        Me.txtSecondName.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtSecondName.TextMarginBottom = 0
        Me.txtSecondName.TextMarginLeft = 5
        Me.txtSecondName.TextMarginTop = 0
        Me.txtSecondName.TextPlaceholder = "أدخل معلومة"
        Me.txtSecondName.UseSystemPasswordChar = False
        Me.txtSecondName.WordWrap = True
        '
        'txtThirdname
        '
        Me.txtThirdname.AcceptsReturn = False
        Me.txtThirdname.AcceptsTab = True
        Me.txtThirdname.AnimationSpeed = 200
        Me.txtThirdname.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtThirdname.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtThirdname.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtThirdname.BackgroundImage = CType(resources.GetObject("txtThirdname.BackgroundImage"), System.Drawing.Image)
        Me.txtThirdname.blnApplyLanguageOnFocus = True
        Me.txtThirdname.blnInputParmeter = False
        Me.txtThirdname.blnSkipEnter = False
        Me.txtThirdname.blnUseArabicLanguage = True
        Me.txtThirdname.BorderColorActive = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.txtThirdname.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtThirdname.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtThirdname.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtThirdname.BorderRadius = 2
        Me.txtThirdname.BorderThickness = 1
        Me.txtThirdname.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtThirdname.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtThirdname.dblRangeEnd = Nothing
        Me.txtThirdname.dblRangeStart = Nothing
        Me.txtThirdname.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtThirdname.DefaultText = ""
        Me.txtThirdname.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtThirdname.enmValidationPattern = ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtThirdname.FillColor = System.Drawing.Color.White
        Me.txtThirdname.ForeColor = System.Drawing.Color.Black
        Me.txtThirdname.HideSelection = True
        Me.txtThirdname.IconLeft = Nothing
        Me.txtThirdname.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtThirdname.IconPadding = 10
        Me.txtThirdname.IconRight = Nothing
        Me.txtThirdname.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtThirdname.Lines = New String(-1) {}
        Me.txtThirdname.Location = New System.Drawing.Point(146, 3)
        Me.txtThirdname.MaxLength = 32767
        Me.txtThirdname.MinimumSize = New System.Drawing.Size(2, 25)
        Me.txtThirdname.Modified = False
        Me.txtThirdname.Multiline = False
        Me.txtThirdname.Name = "txtThirdname"
        txtThirdname_OnActiveState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        txtThirdname_OnActiveState.FillColor = System.Drawing.Color.Empty
        txtThirdname_OnActiveState.ForeColor = System.Drawing.Color.Empty
        txtThirdname_OnActiveState.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtThirdname.OnActiveState = txtThirdname_OnActiveState
        txtThirdname_OnDisabledState.BorderColor = System.Drawing.Color.Empty
        txtThirdname_OnDisabledState.FillColor = System.Drawing.Color.White
        txtThirdname_OnDisabledState.ForeColor = System.Drawing.Color.Empty
        txtThirdname_OnDisabledState.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtThirdname.OnDisabledState = txtThirdname_OnDisabledState
        txtThirdname_OnHoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        txtThirdname_OnHoverState.FillColor = System.Drawing.Color.Empty
        txtThirdname_OnHoverState.ForeColor = System.Drawing.Color.Empty
        txtThirdname_OnHoverState.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtThirdname.OnHoverState = txtThirdname_OnHoverState
        txtThirdname_OnIdleState.BorderColor = System.Drawing.Color.Silver
        txtThirdname_OnIdleState.FillColor = System.Drawing.Color.White
        txtThirdname_OnIdleState.ForeColor = System.Drawing.Color.Black
        txtThirdname_OnIdleState.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtThirdname.OnIdleState = txtThirdname_OnIdleState
        Me.txtThirdname.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtThirdname.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtThirdname.PlaceholderText = "أدخل معلومة"
        Me.txtThirdname.ReadOnly = False
        Me.txtThirdname.Required = False
        Me.txtThirdname.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtThirdname.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtThirdname.SelectedText = ""
        Me.txtThirdname.SelectionLength = 0
        Me.txtThirdname.SelectionStart = 0
        Me.txtThirdname.ShortcutsEnabled = True
        Me.txtThirdname.Size = New System.Drawing.Size(133, 29)
        Me.txtThirdname.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtThirdname.TabIndex = 13
        Me.txtThirdname.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtThirdname.TextMarginBottom = 0
        Me.txtThirdname.TextMarginLeft = 5
        Me.txtThirdname.TextMarginTop = 0
        Me.txtThirdname.TextPlaceholder = "أدخل معلومة"
        Me.txtThirdname.UseSystemPasswordChar = False
        Me.txtThirdname.WordWrap = True
        '
        'txtFamilyName
        '
        Me.txtFamilyName.AcceptsReturn = False
        Me.txtFamilyName.AcceptsTab = True
        Me.txtFamilyName.AnimationSpeed = 200
        Me.txtFamilyName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtFamilyName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtFamilyName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtFamilyName.BackgroundImage = CType(resources.GetObject("txtFamilyName.BackgroundImage"), System.Drawing.Image)
        Me.txtFamilyName.blnApplyLanguageOnFocus = True
        Me.txtFamilyName.blnInputParmeter = False
        Me.txtFamilyName.blnSkipEnter = False
        Me.txtFamilyName.blnUseArabicLanguage = True
        Me.txtFamilyName.BorderColorActive = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.txtFamilyName.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtFamilyName.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFamilyName.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtFamilyName.BorderRadius = 2
        Me.txtFamilyName.BorderThickness = 1
        Me.txtFamilyName.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtFamilyName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFamilyName.dblRangeEnd = Nothing
        Me.txtFamilyName.dblRangeStart = Nothing
        Me.txtFamilyName.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtFamilyName.DefaultText = ""
        Me.txtFamilyName.enmValidationPattern = ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtFamilyName.FillColor = System.Drawing.Color.White
        Me.txtFamilyName.ForeColor = System.Drawing.Color.Black
        Me.txtFamilyName.HideSelection = True
        Me.txtFamilyName.IconLeft = Nothing
        Me.txtFamilyName.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFamilyName.IconPadding = 10
        Me.txtFamilyName.IconRight = Nothing
        Me.txtFamilyName.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFamilyName.Lines = New String(-1) {}
        Me.txtFamilyName.Location = New System.Drawing.Point(18, 3)
        Me.txtFamilyName.MaxLength = 32767
        Me.txtFamilyName.MinimumSize = New System.Drawing.Size(2, 25)
        Me.txtFamilyName.Modified = False
        Me.txtFamilyName.Multiline = False
        Me.txtFamilyName.Name = "txtFamilyName"
        txtFamilyName_OnActiveState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        txtFamilyName_OnActiveState.FillColor = System.Drawing.Color.Empty
        txtFamilyName_OnActiveState.ForeColor = System.Drawing.Color.Empty
        txtFamilyName_OnActiveState.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtFamilyName.OnActiveState = txtFamilyName_OnActiveState
        txtFamilyName_OnDisabledState.BorderColor = System.Drawing.Color.Empty
        txtFamilyName_OnDisabledState.FillColor = System.Drawing.Color.White
        txtFamilyName_OnDisabledState.ForeColor = System.Drawing.Color.Empty
        txtFamilyName_OnDisabledState.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtFamilyName.OnDisabledState = txtFamilyName_OnDisabledState
        txtFamilyName_OnHoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        txtFamilyName_OnHoverState.FillColor = System.Drawing.Color.Empty
        txtFamilyName_OnHoverState.ForeColor = System.Drawing.Color.Empty
        txtFamilyName_OnHoverState.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtFamilyName.OnHoverState = txtFamilyName_OnHoverState
        txtFamilyName_OnIdleState.BorderColor = System.Drawing.Color.Silver
        txtFamilyName_OnIdleState.FillColor = System.Drawing.Color.White
        txtFamilyName_OnIdleState.ForeColor = System.Drawing.Color.Black
        txtFamilyName_OnIdleState.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtFamilyName.OnIdleState = txtFamilyName_OnIdleState
        Me.txtFamilyName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtFamilyName.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtFamilyName.PlaceholderText = "أدخل معلومة"
        Me.txtFamilyName.ReadOnly = False
        Me.txtFamilyName.Required = False
        Me.txtFamilyName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtFamilyName.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtFamilyName.SelectedText = ""
        Me.txtFamilyName.SelectionLength = 0
        Me.txtFamilyName.SelectionStart = 0
        Me.txtFamilyName.ShortcutsEnabled = True
        Me.txtFamilyName.Size = New System.Drawing.Size(122, 29)
        Me.txtFamilyName.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtFamilyName.TabIndex = 14
        Me.txtFamilyName.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtFamilyName.TextMarginBottom = 0
        Me.txtFamilyName.TextMarginLeft = 5
        Me.txtFamilyName.TextMarginTop = 0
        Me.txtFamilyName.TextPlaceholder = "أدخل معلومة"
        Me.txtFamilyName.UseSystemPasswordChar = False
        Me.txtFamilyName.WordWrap = True
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 28.97196!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 71.02804!))
        Me.TableLayoutPanel4.Controls.Add(Me.chkTel, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.txtSrhTel, 1, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(713, 54)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(214, 33)
        Me.TableLayoutPanel4.TabIndex = 2
        '
        'chkTel
        '
        Me.chkTel.AutoSize = True
        Me.chkTel.Location = New System.Drawing.Point(156, 3)
        Me.chkTel.Name = "chkTel"
        Me.chkTel.Size = New System.Drawing.Size(55, 17)
        Me.chkTel.TabIndex = 22
        Me.chkTel.Text = "هاتف"
        Me.chkTel.UseVisualStyleBackColor = True
        '
        'txtSrhTel
        '
        Me.txtSrhTel.AcceptsReturn = False
        Me.txtSrhTel.AcceptsTab = True
        Me.txtSrhTel.AnimationSpeed = 200
        Me.txtSrhTel.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtSrhTel.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtSrhTel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSrhTel.BackgroundImage = CType(resources.GetObject("txtSrhTel.BackgroundImage"), System.Drawing.Image)
        Me.txtSrhTel.blnApplyLanguageOnFocus = True
        Me.txtSrhTel.blnInputParmeter = False
        Me.txtSrhTel.blnSkipEnter = False
        Me.txtSrhTel.blnUseArabicLanguage = True
        Me.txtSrhTel.BorderColorActive = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.txtSrhTel.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtSrhTel.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSrhTel.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtSrhTel.BorderRadius = 2
        Me.txtSrhTel.BorderThickness = 1
        Me.txtSrhTel.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtSrhTel.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSrhTel.dblRangeEnd = Nothing
        Me.txtSrhTel.dblRangeStart = Nothing
        Me.txtSrhTel.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtSrhTel.DefaultText = ""
        Me.txtSrhTel.enmValidationPattern = ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Numeric
        Me.txtSrhTel.FillColor = System.Drawing.Color.White
        Me.txtSrhTel.ForeColor = System.Drawing.Color.Black
        Me.txtSrhTel.HideSelection = True
        Me.txtSrhTel.IconLeft = Nothing
        Me.txtSrhTel.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSrhTel.IconPadding = 10
        Me.txtSrhTel.IconRight = Nothing
        Me.txtSrhTel.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSrhTel.Lines = New String(-1) {}
        Me.txtSrhTel.Location = New System.Drawing.Point(3, 3)
        Me.txtSrhTel.MaxLength = 32767
        Me.txtSrhTel.MinimumSize = New System.Drawing.Size(2, 25)
        Me.txtSrhTel.Modified = False
        Me.txtSrhTel.Multiline = False
        Me.txtSrhTel.Name = "txtSrhTel"
        txtSrhTel_OnActiveState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        txtSrhTel_OnActiveState.FillColor = System.Drawing.Color.Empty
        txtSrhTel_OnActiveState.ForeColor = System.Drawing.Color.Empty
        txtSrhTel_OnActiveState.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtSrhTel.OnActiveState = txtSrhTel_OnActiveState
        txtSrhTel_OnDisabledState.BorderColor = System.Drawing.Color.Empty
        txtSrhTel_OnDisabledState.FillColor = System.Drawing.Color.White
        txtSrhTel_OnDisabledState.ForeColor = System.Drawing.Color.Empty
        txtSrhTel_OnDisabledState.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtSrhTel.OnDisabledState = txtSrhTel_OnDisabledState
        txtSrhTel_OnHoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        txtSrhTel_OnHoverState.FillColor = System.Drawing.Color.Empty
        txtSrhTel_OnHoverState.ForeColor = System.Drawing.Color.Empty
        txtSrhTel_OnHoverState.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtSrhTel.OnHoverState = txtSrhTel_OnHoverState
        txtSrhTel_OnIdleState.BorderColor = System.Drawing.Color.Silver
        txtSrhTel_OnIdleState.FillColor = System.Drawing.Color.White
        txtSrhTel_OnIdleState.ForeColor = System.Drawing.Color.Black
        txtSrhTel_OnIdleState.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtSrhTel.OnIdleState = txtSrhTel_OnIdleState
        Me.txtSrhTel.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtSrhTel.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtSrhTel.PlaceholderText = "أدخل معلومة"
        Me.txtSrhTel.ReadOnly = False
        Me.txtSrhTel.Required = False
        Me.txtSrhTel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSrhTel.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtSrhTel.SelectedText = ""
        Me.txtSrhTel.SelectionLength = 0
        Me.txtSrhTel.SelectionStart = 0
        Me.txtSrhTel.ShortcutsEnabled = True
        Me.txtSrhTel.Size = New System.Drawing.Size(147, 27)
        Me.txtSrhTel.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtSrhTel.TabIndex = 15
        Me.txtSrhTel.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtSrhTel.TextMarginBottom = 0
        Me.txtSrhTel.TextMarginLeft = 5
        Me.txtSrhTel.TextMarginTop = 0
        Me.txtSrhTel.TextPlaceholder = "أدخل معلومة"
        Me.txtSrhTel.UseSystemPasswordChar = False
        Me.txtSrhTel.WordWrap = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TableLayoutPanel3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(938, 108)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "القضاة"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel3.ColumnCount = 5
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 27.86259!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 72.13741!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 143.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 190.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 202.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.txtJFirstName, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.txtJSecondName, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.txtJThirdName, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.txtJFamilyName, 4, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.txtTelNo, 1, 1)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(102, 20)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(789, 87)
        Me.TableLayoutPanel3.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Location = New System.Drawing.Point(722, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 35)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "القاضي:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtJFirstName
        '
        Me.txtJFirstName.AcceptsReturn = False
        Me.txtJFirstName.AcceptsTab = True
        Me.txtJFirstName.AnimationSpeed = 200
        Me.txtJFirstName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtJFirstName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtJFirstName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtJFirstName.BackgroundImage = CType(resources.GetObject("txtJFirstName.BackgroundImage"), System.Drawing.Image)
        Me.txtJFirstName.blnApplyLanguageOnFocus = True
        Me.txtJFirstName.blnInputParmeter = False
        Me.txtJFirstName.blnSkipEnter = False
        Me.txtJFirstName.blnUseArabicLanguage = True
        Me.txtJFirstName.BorderColorActive = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.txtJFirstName.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtJFirstName.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtJFirstName.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtJFirstName.BorderRadius = 2
        Me.txtJFirstName.BorderThickness = 1
        Me.txtJFirstName.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtJFirstName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJFirstName.dblRangeEnd = Nothing
        Me.txtJFirstName.dblRangeStart = Nothing
        Me.txtJFirstName.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtJFirstName.DefaultText = ""
        Me.txtJFirstName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtJFirstName.enmValidationPattern = ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtJFirstName.FillColor = System.Drawing.Color.White
        Me.txtJFirstName.ForeColor = System.Drawing.Color.Black
        Me.txtJFirstName.HideSelection = True
        Me.txtJFirstName.IconLeft = Nothing
        Me.txtJFirstName.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJFirstName.IconPadding = 10
        Me.txtJFirstName.IconRight = Nothing
        Me.txtJFirstName.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJFirstName.Lines = New String(-1) {}
        Me.txtJFirstName.Location = New System.Drawing.Point(539, 3)
        Me.txtJFirstName.MaxLength = 32767
        Me.txtJFirstName.MinimumSize = New System.Drawing.Size(0, 25)
        Me.txtJFirstName.Modified = False
        Me.txtJFirstName.Multiline = False
        Me.txtJFirstName.Name = "txtJFirstName"
        txtJFirstName_OnActiveState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        txtJFirstName_OnActiveState.FillColor = System.Drawing.Color.Empty
        txtJFirstName_OnActiveState.ForeColor = System.Drawing.Color.Empty
        txtJFirstName_OnActiveState.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtJFirstName.OnActiveState = txtJFirstName_OnActiveState
        txtJFirstName_OnDisabledState.BorderColor = System.Drawing.Color.Empty
        txtJFirstName_OnDisabledState.FillColor = System.Drawing.Color.White
        txtJFirstName_OnDisabledState.ForeColor = System.Drawing.Color.Empty
        txtJFirstName_OnDisabledState.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtJFirstName.OnDisabledState = txtJFirstName_OnDisabledState
        txtJFirstName_OnHoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        txtJFirstName_OnHoverState.FillColor = System.Drawing.Color.Empty
        txtJFirstName_OnHoverState.ForeColor = System.Drawing.Color.Empty
        txtJFirstName_OnHoverState.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtJFirstName.OnHoverState = txtJFirstName_OnHoverState
        txtJFirstName_OnIdleState.BorderColor = System.Drawing.Color.Silver
        txtJFirstName_OnIdleState.FillColor = System.Drawing.Color.White
        txtJFirstName_OnIdleState.ForeColor = System.Drawing.Color.Black
        txtJFirstName_OnIdleState.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtJFirstName.OnIdleState = txtJFirstName_OnIdleState
        Me.txtJFirstName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtJFirstName.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtJFirstName.PlaceholderText = "الاسم الاول"
        Me.txtJFirstName.ReadOnly = False
        Me.txtJFirstName.Required = False
        Me.txtJFirstName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtJFirstName.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtJFirstName.SelectedText = ""
        Me.txtJFirstName.SelectionLength = 0
        Me.txtJFirstName.SelectionStart = 0
        Me.txtJFirstName.ShortcutsEnabled = True
        Me.txtJFirstName.Size = New System.Drawing.Size(177, 29)
        Me.txtJFirstName.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtJFirstName.TabIndex = 11
        Me.txtJFirstName.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtJFirstName.TextMarginBottom = 0
        Me.txtJFirstName.TextMarginLeft = 5
        Me.txtJFirstName.TextMarginTop = 0
        Me.txtJFirstName.TextPlaceholder = "الاسم الاول"
        Me.txtJFirstName.UseSystemPasswordChar = False
        Me.txtJFirstName.WordWrap = True
        '
        'txtJSecondName
        '
        Me.txtJSecondName.AcceptsReturn = False
        Me.txtJSecondName.AcceptsTab = True
        Me.txtJSecondName.AnimationSpeed = 200
        Me.txtJSecondName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtJSecondName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtJSecondName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtJSecondName.BackgroundImage = CType(resources.GetObject("txtJSecondName.BackgroundImage"), System.Drawing.Image)
        Me.txtJSecondName.blnApplyLanguageOnFocus = True
        Me.txtJSecondName.blnInputParmeter = False
        Me.txtJSecondName.blnSkipEnter = False
        Me.txtJSecondName.blnUseArabicLanguage = True
        Me.txtJSecondName.BorderColorActive = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.txtJSecondName.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtJSecondName.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtJSecondName.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtJSecondName.BorderRadius = 2
        Me.txtJSecondName.BorderThickness = 1
        Me.txtJSecondName.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtJSecondName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJSecondName.dblRangeEnd = Nothing
        Me.txtJSecondName.dblRangeStart = Nothing
        Me.txtJSecondName.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtJSecondName.DefaultText = ""
        Me.txtJSecondName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtJSecondName.enmValidationPattern = ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtJSecondName.FillColor = System.Drawing.Color.White
        Me.txtJSecondName.ForeColor = System.Drawing.Color.Black
        Me.txtJSecondName.HideSelection = True
        Me.txtJSecondName.IconLeft = Nothing
        Me.txtJSecondName.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJSecondName.IconPadding = 10
        Me.txtJSecondName.IconRight = Nothing
        Me.txtJSecondName.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJSecondName.Lines = New String(-1) {}
        Me.txtJSecondName.Location = New System.Drawing.Point(396, 3)
        Me.txtJSecondName.MaxLength = 32767
        Me.txtJSecondName.MinimumSize = New System.Drawing.Size(0, 25)
        Me.txtJSecondName.Modified = False
        Me.txtJSecondName.Multiline = False
        Me.txtJSecondName.Name = "txtJSecondName"
        txtJSecondName_OnActiveState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        txtJSecondName_OnActiveState.FillColor = System.Drawing.Color.Empty
        txtJSecondName_OnActiveState.ForeColor = System.Drawing.Color.Empty
        txtJSecondName_OnActiveState.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtJSecondName.OnActiveState = txtJSecondName_OnActiveState
        txtJSecondName_OnDisabledState.BorderColor = System.Drawing.Color.Empty
        txtJSecondName_OnDisabledState.FillColor = System.Drawing.Color.White
        txtJSecondName_OnDisabledState.ForeColor = System.Drawing.Color.Empty
        txtJSecondName_OnDisabledState.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtJSecondName.OnDisabledState = txtJSecondName_OnDisabledState
        txtJSecondName_OnHoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        txtJSecondName_OnHoverState.FillColor = System.Drawing.Color.Empty
        txtJSecondName_OnHoverState.ForeColor = System.Drawing.Color.Empty
        txtJSecondName_OnHoverState.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtJSecondName.OnHoverState = txtJSecondName_OnHoverState
        txtJSecondName_OnIdleState.BorderColor = System.Drawing.Color.Silver
        txtJSecondName_OnIdleState.FillColor = System.Drawing.Color.White
        txtJSecondName_OnIdleState.ForeColor = System.Drawing.Color.Black
        txtJSecondName_OnIdleState.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtJSecondName.OnIdleState = txtJSecondName_OnIdleState
        Me.txtJSecondName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtJSecondName.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtJSecondName.PlaceholderText = "الاب"
        Me.txtJSecondName.ReadOnly = False
        Me.txtJSecondName.Required = False
        Me.txtJSecondName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtJSecondName.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtJSecondName.SelectedText = ""
        Me.txtJSecondName.SelectionLength = 0
        Me.txtJSecondName.SelectionStart = 0
        Me.txtJSecondName.ShortcutsEnabled = True
        Me.txtJSecondName.Size = New System.Drawing.Size(137, 29)
        Me.txtJSecondName.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtJSecondName.TabIndex = 12
        Me.txtJSecondName.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtJSecondName.TextMarginBottom = 0
        Me.txtJSecondName.TextMarginLeft = 5
        Me.txtJSecondName.TextMarginTop = 0
        Me.txtJSecondName.TextPlaceholder = "الاب"
        Me.txtJSecondName.UseSystemPasswordChar = False
        Me.txtJSecondName.WordWrap = True
        '
        'txtJThirdName
        '
        Me.txtJThirdName.AcceptsReturn = False
        Me.txtJThirdName.AcceptsTab = True
        Me.txtJThirdName.AnimationSpeed = 200
        Me.txtJThirdName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtJThirdName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtJThirdName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtJThirdName.BackgroundImage = CType(resources.GetObject("txtJThirdName.BackgroundImage"), System.Drawing.Image)
        Me.txtJThirdName.blnApplyLanguageOnFocus = True
        Me.txtJThirdName.blnInputParmeter = False
        Me.txtJThirdName.blnSkipEnter = False
        Me.txtJThirdName.blnUseArabicLanguage = True
        Me.txtJThirdName.BorderColorActive = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.txtJThirdName.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtJThirdName.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtJThirdName.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtJThirdName.BorderRadius = 2
        Me.txtJThirdName.BorderThickness = 1
        Me.txtJThirdName.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtJThirdName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJThirdName.dblRangeEnd = Nothing
        Me.txtJThirdName.dblRangeStart = Nothing
        Me.txtJThirdName.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtJThirdName.DefaultText = ""
        Me.txtJThirdName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtJThirdName.enmValidationPattern = ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtJThirdName.FillColor = System.Drawing.Color.White
        Me.txtJThirdName.ForeColor = System.Drawing.Color.Black
        Me.txtJThirdName.HideSelection = True
        Me.txtJThirdName.IconLeft = Nothing
        Me.txtJThirdName.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJThirdName.IconPadding = 10
        Me.txtJThirdName.IconRight = Nothing
        Me.txtJThirdName.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJThirdName.Lines = New String(-1) {}
        Me.txtJThirdName.Location = New System.Drawing.Point(206, 3)
        Me.txtJThirdName.MaxLength = 32767
        Me.txtJThirdName.MinimumSize = New System.Drawing.Size(0, 25)
        Me.txtJThirdName.Modified = False
        Me.txtJThirdName.Multiline = False
        Me.txtJThirdName.Name = "txtJThirdName"
        txtJThirdName_OnActiveState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        txtJThirdName_OnActiveState.FillColor = System.Drawing.Color.Empty
        txtJThirdName_OnActiveState.ForeColor = System.Drawing.Color.Empty
        txtJThirdName_OnActiveState.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtJThirdName.OnActiveState = txtJThirdName_OnActiveState
        txtJThirdName_OnDisabledState.BorderColor = System.Drawing.Color.Empty
        txtJThirdName_OnDisabledState.FillColor = System.Drawing.Color.White
        txtJThirdName_OnDisabledState.ForeColor = System.Drawing.Color.Empty
        txtJThirdName_OnDisabledState.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtJThirdName.OnDisabledState = txtJThirdName_OnDisabledState
        txtJThirdName_OnHoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        txtJThirdName_OnHoverState.FillColor = System.Drawing.Color.Empty
        txtJThirdName_OnHoverState.ForeColor = System.Drawing.Color.Empty
        txtJThirdName_OnHoverState.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtJThirdName.OnHoverState = txtJThirdName_OnHoverState
        txtJThirdName_OnIdleState.BorderColor = System.Drawing.Color.Silver
        txtJThirdName_OnIdleState.FillColor = System.Drawing.Color.White
        txtJThirdName_OnIdleState.ForeColor = System.Drawing.Color.Black
        txtJThirdName_OnIdleState.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtJThirdName.OnIdleState = txtJThirdName_OnIdleState
        Me.txtJThirdName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtJThirdName.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtJThirdName.PlaceholderText = "الجد"
        Me.txtJThirdName.ReadOnly = False
        Me.txtJThirdName.Required = False
        Me.txtJThirdName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtJThirdName.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtJThirdName.SelectedText = ""
        Me.txtJThirdName.SelectionLength = 0
        Me.txtJThirdName.SelectionStart = 0
        Me.txtJThirdName.ShortcutsEnabled = True
        Me.txtJThirdName.Size = New System.Drawing.Size(184, 29)
        Me.txtJThirdName.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtJThirdName.TabIndex = 13
        Me.txtJThirdName.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtJThirdName.TextMarginBottom = 0
        Me.txtJThirdName.TextMarginLeft = 5
        Me.txtJThirdName.TextMarginTop = 0
        Me.txtJThirdName.TextPlaceholder = "الجد"
        Me.txtJThirdName.UseSystemPasswordChar = False
        Me.txtJThirdName.WordWrap = True
        '
        'txtJFamilyName
        '
        Me.txtJFamilyName.AcceptsReturn = False
        Me.txtJFamilyName.AcceptsTab = True
        Me.txtJFamilyName.AnimationSpeed = 200
        Me.txtJFamilyName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtJFamilyName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtJFamilyName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtJFamilyName.BackgroundImage = CType(resources.GetObject("txtJFamilyName.BackgroundImage"), System.Drawing.Image)
        Me.txtJFamilyName.blnApplyLanguageOnFocus = True
        Me.txtJFamilyName.blnInputParmeter = False
        Me.txtJFamilyName.blnSkipEnter = False
        Me.txtJFamilyName.blnUseArabicLanguage = True
        Me.txtJFamilyName.BorderColorActive = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.txtJFamilyName.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtJFamilyName.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtJFamilyName.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtJFamilyName.BorderRadius = 2
        Me.txtJFamilyName.BorderThickness = 1
        Me.txtJFamilyName.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtJFamilyName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJFamilyName.dblRangeEnd = Nothing
        Me.txtJFamilyName.dblRangeStart = Nothing
        Me.txtJFamilyName.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtJFamilyName.DefaultText = ""
        Me.txtJFamilyName.enmValidationPattern = ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtJFamilyName.FillColor = System.Drawing.Color.White
        Me.txtJFamilyName.ForeColor = System.Drawing.Color.Black
        Me.txtJFamilyName.HideSelection = True
        Me.txtJFamilyName.IconLeft = Nothing
        Me.txtJFamilyName.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJFamilyName.IconPadding = 10
        Me.txtJFamilyName.IconRight = Nothing
        Me.txtJFamilyName.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJFamilyName.Lines = New String(-1) {}
        Me.txtJFamilyName.Location = New System.Drawing.Point(50, 3)
        Me.txtJFamilyName.MaxLength = 32767
        Me.txtJFamilyName.MinimumSize = New System.Drawing.Size(0, 25)
        Me.txtJFamilyName.Modified = False
        Me.txtJFamilyName.Multiline = False
        Me.txtJFamilyName.Name = "txtJFamilyName"
        txtJFamilyName_OnActiveState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        txtJFamilyName_OnActiveState.FillColor = System.Drawing.Color.Empty
        txtJFamilyName_OnActiveState.ForeColor = System.Drawing.Color.Empty
        txtJFamilyName_OnActiveState.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtJFamilyName.OnActiveState = txtJFamilyName_OnActiveState
        txtJFamilyName_OnDisabledState.BorderColor = System.Drawing.Color.Empty
        txtJFamilyName_OnDisabledState.FillColor = System.Drawing.Color.White
        txtJFamilyName_OnDisabledState.ForeColor = System.Drawing.Color.Empty
        txtJFamilyName_OnDisabledState.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtJFamilyName.OnDisabledState = txtJFamilyName_OnDisabledState
        txtJFamilyName_OnHoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        txtJFamilyName_OnHoverState.FillColor = System.Drawing.Color.Empty
        txtJFamilyName_OnHoverState.ForeColor = System.Drawing.Color.Empty
        txtJFamilyName_OnHoverState.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtJFamilyName.OnHoverState = txtJFamilyName_OnHoverState
        txtJFamilyName_OnIdleState.BorderColor = System.Drawing.Color.Silver
        txtJFamilyName_OnIdleState.FillColor = System.Drawing.Color.White
        txtJFamilyName_OnIdleState.ForeColor = System.Drawing.Color.Black
        txtJFamilyName_OnIdleState.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtJFamilyName.OnIdleState = txtJFamilyName_OnIdleState
        Me.txtJFamilyName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtJFamilyName.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtJFamilyName.PlaceholderText = "العائلة"
        Me.txtJFamilyName.ReadOnly = False
        Me.txtJFamilyName.Required = False
        Me.txtJFamilyName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtJFamilyName.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtJFamilyName.SelectedText = ""
        Me.txtJFamilyName.SelectionLength = 0
        Me.txtJFamilyName.SelectionStart = 0
        Me.txtJFamilyName.ShortcutsEnabled = True
        Me.txtJFamilyName.Size = New System.Drawing.Size(150, 29)
        Me.txtJFamilyName.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtJFamilyName.TabIndex = 14
        Me.txtJFamilyName.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtJFamilyName.TextMarginBottom = 0
        Me.txtJFamilyName.TextMarginLeft = 5
        Me.txtJFamilyName.TextMarginTop = 0
        Me.txtJFamilyName.TextPlaceholder = "العائلة"
        Me.txtJFamilyName.UseSystemPasswordChar = False
        Me.txtJFamilyName.WordWrap = True
        '
        'txtTelNo
        '
        Me.txtTelNo.AcceptsReturn = False
        Me.txtTelNo.AcceptsTab = True
        Me.txtTelNo.AnimationSpeed = 200
        Me.txtTelNo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtTelNo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtTelNo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTelNo.BackgroundImage = CType(resources.GetObject("txtTelNo.BackgroundImage"), System.Drawing.Image)
        Me.txtTelNo.blnApplyLanguageOnFocus = True
        Me.txtTelNo.blnInputParmeter = False
        Me.txtTelNo.blnSkipEnter = False
        Me.txtTelNo.blnUseArabicLanguage = True
        Me.txtTelNo.BorderColorActive = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.txtTelNo.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtTelNo.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTelNo.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtTelNo.BorderRadius = 2
        Me.txtTelNo.BorderThickness = 1
        Me.txtTelNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtTelNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTelNo.dblRangeEnd = Nothing
        Me.txtTelNo.dblRangeStart = Nothing
        Me.txtTelNo.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtTelNo.DefaultText = ""
        Me.txtTelNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTelNo.enmValidationPattern = ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtTelNo.FillColor = System.Drawing.Color.White
        Me.txtTelNo.ForeColor = System.Drawing.Color.Black
        Me.txtTelNo.HideSelection = True
        Me.txtTelNo.IconLeft = Nothing
        Me.txtTelNo.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTelNo.IconPadding = 10
        Me.txtTelNo.IconRight = Nothing
        Me.txtTelNo.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTelNo.Lines = New String(-1) {}
        Me.txtTelNo.Location = New System.Drawing.Point(539, 38)
        Me.txtTelNo.MaxLength = 32767
        Me.txtTelNo.MinimumSize = New System.Drawing.Size(0, 25)
        Me.txtTelNo.Modified = False
        Me.txtTelNo.Multiline = False
        Me.txtTelNo.Name = "txtTelNo"
        txtTelNo_OnActiveState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        txtTelNo_OnActiveState.FillColor = System.Drawing.Color.Empty
        txtTelNo_OnActiveState.ForeColor = System.Drawing.Color.Empty
        txtTelNo_OnActiveState.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtTelNo.OnActiveState = txtTelNo_OnActiveState
        txtTelNo_OnDisabledState.BorderColor = System.Drawing.Color.Empty
        txtTelNo_OnDisabledState.FillColor = System.Drawing.Color.White
        txtTelNo_OnDisabledState.ForeColor = System.Drawing.Color.Empty
        txtTelNo_OnDisabledState.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtTelNo.OnDisabledState = txtTelNo_OnDisabledState
        txtTelNo_OnHoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        txtTelNo_OnHoverState.FillColor = System.Drawing.Color.Empty
        txtTelNo_OnHoverState.ForeColor = System.Drawing.Color.Empty
        txtTelNo_OnHoverState.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtTelNo.OnHoverState = txtTelNo_OnHoverState
        txtTelNo_OnIdleState.BorderColor = System.Drawing.Color.Silver
        txtTelNo_OnIdleState.FillColor = System.Drawing.Color.White
        txtTelNo_OnIdleState.ForeColor = System.Drawing.Color.Black
        txtTelNo_OnIdleState.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtTelNo.OnIdleState = txtTelNo_OnIdleState
        Me.txtTelNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtTelNo.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtTelNo.PlaceholderText = "رقم هاتف"
        Me.txtTelNo.ReadOnly = False
        Me.txtTelNo.Required = False
        Me.txtTelNo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtTelNo.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtTelNo.SelectedText = ""
        Me.txtTelNo.SelectionLength = 0
        Me.txtTelNo.SelectionStart = 0
        Me.txtTelNo.ShortcutsEnabled = True
        Me.txtTelNo.Size = New System.Drawing.Size(177, 28)
        Me.txtTelNo.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtTelNo.TabIndex = 15
        Me.txtTelNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtTelNo.TextMarginBottom = 0
        Me.txtTelNo.TextMarginLeft = 5
        Me.txtTelNo.TextMarginTop = 0
        Me.txtTelNo.TextPlaceholder = "رقم هاتف"
        Me.txtTelNo.UseSystemPasswordChar = False
        Me.txtTelNo.Visible = False
        Me.txtTelNo.WordWrap = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Location = New System.Drawing.Point(614, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 24)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "ÑÞã åÇÊÝ\Îáæí:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Visible = False
        '
        'frmSearchCases
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(950, 642)
        Me.Controls.Add(Me.Panel1)
        Me.intDEFPageSize = 5
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmSearchCases"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.strSetScreenName = "بحث القضايا"
        Me.Text = "بحث القضايا"
        Me.TopMost = True
        Me.Controls.SetChildIndex(Me.Guna2Panel1, 0)
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.tblPager.ResumeLayout(False)
        Me.tblPager.PerformLayout()
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvExecutionMethodGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.pnl_search_buttons.ResumeLayout(False)
        Me.pnlMybnt.ResumeLayout(False)
        Me.pnlMyButton2.ResumeLayout(False)
        Me.tbSearch.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.tblpartyType.ResumeLayout(False)
        Me.tblpartyType.PerformLayout()
        Me.tblNames.ResumeLayout(False)
        Me.tblNames.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
