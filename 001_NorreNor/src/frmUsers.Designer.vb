<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUsers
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
        Me.strUserLogin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strUserName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.intActive = New System.Windows.Forms.DataGridViewCheckBoxColumn()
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
        Me.txtUserName = New NorreNor.ctrTextBox()
        Me.CtrMyLabel2 = New NorreNor.ctrMyLabel()
        Me.txtUserLogin = New NorreNor.ctrTextBox()
        Me.CtrMyLabel3 = New NorreNor.ctrMyLabel()
        Me.txtPassword = New NorreNor.ctrTextBox()
        Me.CtrMyLabel4 = New NorreNor.ctrMyLabel()
        Me.txtPasswordConfirm = New NorreNor.ctrTextBox()
        Me.CtrMyLabel5 = New NorreNor.ctrMyLabel()
        Me.cboRole = New NorreNor.ctrComboBox()
        Me.CtrMyLabel6 = New NorreNor.ctrMyLabel()
        Me.cboGroup = New NorreNor.ctrComboBox()
        Me.CtrMyLabel7 = New NorreNor.ctrMyLabel()
        Me.chkActive = New NorreNor.ctrChkBox()
        Me.CtrSaveCancle1 = New NorreNor.ctrSaveCancle()
        Me.Guna2Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpLocation
        '
        Me.grpLocation.BackColor = System.Drawing.Color.White
        Me.grpLocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpLocation.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.grpLocation.Text = "المستخدمين"
        Me.grpLocation.Name = "grpLocation"
        Me.Guna2Panel1.Controls.Add(Me.grpLocation)
        '
        'strUserLogin
        '
        Me.strUserLogin.DataPropertyName = "strUserLogin"
        Me.strUserLogin.FillWeight = 25!
        Me.strUserLogin.HeaderText = "اسم الدخول"
        Me.strUserLogin.Name = "strUserLogin"
        Me.strUserLogin.ReadOnly = True
        Me.strUserLogin.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'strUserName
        '
        Me.strUserName.DataPropertyName = "strUserName"
        Me.strUserName.FillWeight = 45!
        Me.strUserName.HeaderText = "الاسم"
        Me.strUserName.Name = "strUserName"
        Me.strUserName.ReadOnly = True
        Me.strUserName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'intActive
        '
        Me.intActive.DataPropertyName = "intActive"
        Me.intActive.FillWeight = 10!
        Me.intActive.HeaderText = "فعال"
        Me.intActive.Name = "intActive"
        Me.intActive.ReadOnly = True
        Me.intActive.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.intActive.TrueValue = "1"
        Me.intActive.FalseValue = "0"
        '
        'dgvExecutionMethod
        '
        Me.dgvExecutionMethod.AllowUserToAddRows = False
        Me.dgvExecutionMethod.AllowUserToDeleteRows = False
        Me.dgvExecutionMethod.AllowUserToResizeRows = False
        Me.dgvExecutionMethod.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvExecutionMethod.BackgroundColor = System.Drawing.Color.White
        Me.dgvExecutionMethod.ColumnHeadersHeight = 40
        Me.dgvExecutionMethod.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.strUserLogin, Me.strUserName, Me.intActive})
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
        Me.grpLocationInfo.Size = New System.Drawing.Size(800, 226)
        Me.grpLocationInfo.Text = "معلومات المستخدم"
        Me.grpLocationInfo.Name = "grpLocationInfo"
        Me.Guna2Panel1.Controls.Add(Me.grpLocationInfo)
        '
        'tblFields
        '
        Me.tblFields.ColumnCount = 4
        Me.tblFields.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblFields.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tblFields.RowCount = 4
        Me.tblFields.Size = New System.Drawing.Size(700, 140)
        Me.tblFields.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15!))
        Me.tblFields.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35!))
        Me.tblFields.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15!))
        Me.tblFields.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35!))
        Me.tblFields.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblFields.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblFields.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblFields.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblFields.Name = "tblFields"
        '
        'CtrMyLabel1
        '
        Me.CtrMyLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel1.strSetLabelText = "الاسم:"
        Me.CtrMyLabel1.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel1.Name = "CtrMyLabel1"
        Me.tblFields.Controls.Add(Me.CtrMyLabel1, 0, 0)
        '
        'txtUserName
        '
        Me.txtUserName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtUserName.Size = New System.Drawing.Size(200, 28)
        Me.txtUserName.Required = True
        Me.txtUserName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtUserName.Name = "txtUserName"
        Me.tblFields.Controls.Add(Me.txtUserName, 1, 0)
        '
        'CtrMyLabel2
        '
        Me.CtrMyLabel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel2.strSetLabelText = "اسم الدخول:"
        Me.CtrMyLabel2.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel2.Name = "CtrMyLabel2"
        Me.tblFields.Controls.Add(Me.CtrMyLabel2, 2, 0)
        '
        'txtUserLogin
        '
        Me.txtUserLogin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtUserLogin.Size = New System.Drawing.Size(200, 28)
        Me.txtUserLogin.Required = True
        Me.txtUserLogin.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtUserLogin.Name = "txtUserLogin"
        Me.tblFields.Controls.Add(Me.txtUserLogin, 3, 0)
        '
        'CtrMyLabel3
        '
        Me.CtrMyLabel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel3.strSetLabelText = "كلمة السر:"
        Me.CtrMyLabel3.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel3.Name = "CtrMyLabel3"
        Me.tblFields.Controls.Add(Me.CtrMyLabel3, 0, 1)
        '
        'txtPassword
        '
        Me.txtPassword.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPassword.Size = New System.Drawing.Size(200, 28)
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtPassword.Name = "txtPassword"
        Me.tblFields.Controls.Add(Me.txtPassword, 1, 1)
        '
        'CtrMyLabel4
        '
        Me.CtrMyLabel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel4.strSetLabelText = "تأكيد كلمة السر:"
        Me.CtrMyLabel4.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel4.Name = "CtrMyLabel4"
        Me.tblFields.Controls.Add(Me.CtrMyLabel4, 2, 1)
        '
        'txtPasswordConfirm
        '
        Me.txtPasswordConfirm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPasswordConfirm.Size = New System.Drawing.Size(200, 28)
        Me.txtPasswordConfirm.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPasswordConfirm.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtPasswordConfirm.Name = "txtPasswordConfirm"
        Me.tblFields.Controls.Add(Me.txtPasswordConfirm, 3, 1)
        '
        'CtrMyLabel5
        '
        Me.CtrMyLabel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel5.strSetLabelText = "الصلاحية:"
        Me.CtrMyLabel5.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel5.Name = "CtrMyLabel5"
        Me.tblFields.Controls.Add(Me.CtrMyLabel5, 0, 2)
        '
        'cboRole
        '
        Me.cboRole.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboRole.Size = New System.Drawing.Size(200, 28)
        Me.cboRole.LookupType = NorreNor.ctrComboBox.LookupEnum.UsersRoles
        Me.cboRole.Required = True
        Me.cboRole.EnableSearch = False
        Me.cboRole.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboRole.Name = "cboRole"
        Me.tblFields.Controls.Add(Me.cboRole, 1, 2)
        '
        'CtrMyLabel6
        '
        Me.CtrMyLabel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel6.strSetLabelText = "المجموعة:"
        Me.CtrMyLabel6.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel6.Name = "CtrMyLabel6"
        Me.tblFields.Controls.Add(Me.CtrMyLabel6, 2, 2)
        '
        'cboGroup
        '
        Me.cboGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboGroup.Size = New System.Drawing.Size(200, 28)
        Me.cboGroup.Required = True
        Me.cboGroup.EnableSearch = False
        Me.cboGroup.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboGroup.Name = "cboGroup"
        Me.tblFields.Controls.Add(Me.cboGroup, 3, 2)
        '
        'CtrMyLabel7
        '
        Me.CtrMyLabel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel7.strSetLabelText = "فعال:"
        Me.CtrMyLabel7.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel7.Name = "CtrMyLabel7"
        Me.tblFields.Controls.Add(Me.CtrMyLabel7, 0, 3)
        '
        'chkActive
        '
        Me.chkActive.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkActive.Size = New System.Drawing.Size(200, 28)
        Me.chkActive.Dock = System.Windows.Forms.DockStyle.None
        Me.chkActive.Name = "chkActive"
        Me.tblFields.Controls.Add(Me.chkActive, 1, 3)
        Me.grpLocationInfo.Controls.Add(Me.tblFields)
        '
        'CtrSaveCancle1
        '
        Me.CtrSaveCancle1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CtrSaveCancle1.Size = New System.Drawing.Size(150, 36)
        Me.CtrSaveCancle1.Name = "CtrSaveCancle1"
        Me.grpLocationInfo.Controls.Add(Me.CtrSaveCancle1)
        '
        'frmUsers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(820, 600)
        Me.Name = "frmUsers"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.strSetScreenName = "المستخدمين"
        Me.Text = "المستخدمين"
        Me.Guna2Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpLocation As System.Windows.Forms.GroupBox
    Friend WithEvents strUserLogin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents strUserName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents intActive As System.Windows.Forms.DataGridViewCheckBoxColumn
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
    Friend WithEvents txtUserName As NorreNor.ctrTextBox
    Friend WithEvents CtrMyLabel2 As NorreNor.ctrMyLabel
    Friend WithEvents txtUserLogin As NorreNor.ctrTextBox
    Friend WithEvents CtrMyLabel3 As NorreNor.ctrMyLabel
    Friend WithEvents txtPassword As NorreNor.ctrTextBox
    Friend WithEvents CtrMyLabel4 As NorreNor.ctrMyLabel
    Friend WithEvents txtPasswordConfirm As NorreNor.ctrTextBox
    Friend WithEvents CtrMyLabel5 As NorreNor.ctrMyLabel
    Friend WithEvents cboRole As NorreNor.ctrComboBox
    Friend WithEvents CtrMyLabel6 As NorreNor.ctrMyLabel
    Friend WithEvents cboGroup As NorreNor.ctrComboBox
    Friend WithEvents CtrMyLabel7 As NorreNor.ctrMyLabel
    Friend WithEvents chkActive As NorreNor.ctrChkBox
    Friend WithEvents CtrSaveCancle1 As NorreNor.ctrSaveCancle
End Class
