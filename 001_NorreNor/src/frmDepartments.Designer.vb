<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmDepartments
    Inherits BaseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    ' The government departments, laid out after the lookup screens (ctrBasic): the department's name and
    ' whether it is active, CtrEditDeleteAdd1 and CtrSaveCancle1, the departments' grid and its pager.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.grpLocationInfo = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDepartmentName = New ctrTextBox()
        Me.chkActive = New System.Windows.Forms.CheckBox()
        Me.CtrSaveCancle1 = New ctrSaveCancle()
        Me.CtrEditDeleteAdd1 = New CtrEditDeleteAdd()
        Me.dgvExecutionMethod = New ctrDataGridView()
        Me.strDepartmentName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.intActive = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlPaging = New System.Windows.Forms.Panel()
        Me.btnFirst = New VIBlend.WinForms.Controls.vButton()
        Me.btnPre = New VIBlend.WinForms.Controls.vButton()
        Me.lblPageNo = New System.Windows.Forms.Label()
        Me.btnNext = New VIBlend.WinForms.Controls.vButton()
        Me.btnLast = New VIBlend.WinForms.Controls.vButton()
        Me.grpLocationInfo.SuspendLayout()
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPaging.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpLocationInfo
        '
        Me.grpLocationInfo.Controls.Add(Me.Label1)
        Me.grpLocationInfo.Controls.Add(Me.txtDepartmentName)
        Me.grpLocationInfo.Controls.Add(Me.chkActive)
        Me.grpLocationInfo.Controls.Add(Me.CtrSaveCancle1)
        Me.grpLocationInfo.Controls.Add(Me.CtrEditDeleteAdd1)
        Me.grpLocationInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpLocationInfo.Name = "grpLocationInfo"
        Me.grpLocationInfo.Size = New System.Drawing.Size(600, 210)
        Me.grpLocationInfo.Text = "الدوائر الحكومية"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(500, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 20)
        Me.Label1.Text = "اسم الدائرة:"
        '
        'txtDepartmentName
        '
        Me.txtDepartmentName.Location = New System.Drawing.Point(200, 26)
        Me.txtDepartmentName.Name = "txtDepartmentName"
        Me.txtDepartmentName.Size = New System.Drawing.Size(290, 30)
        '
        'chkActive
        '
        Me.chkActive.Checked = True
        Me.chkActive.Location = New System.Drawing.Point(400, 66)
        Me.chkActive.Name = "chkActive"
        Me.chkActive.Size = New System.Drawing.Size(90, 24)
        Me.chkActive.Text = "فعال"
        '
        'CtrSaveCancle1
        '
        Me.CtrSaveCancle1.Location = New System.Drawing.Point(200, 160)
        Me.CtrSaveCancle1.Name = "CtrSaveCancle1"
        Me.CtrSaveCancle1.Size = New System.Drawing.Size(195, 38)
        '
        'CtrEditDeleteAdd1
        '
        Me.CtrEditDeleteAdd1.btnSearchVisible = False
        Me.CtrEditDeleteAdd1.btnSelectVisible = False
        Me.CtrEditDeleteAdd1.Location = New System.Drawing.Point(6, 19)
        Me.CtrEditDeleteAdd1.MajorFourmEnmType = Common.Globals.MajorFourmEnm.Master
        Me.CtrEditDeleteAdd1.Name = "CtrEditDeleteAdd1"
        Me.CtrEditDeleteAdd1.Size = New System.Drawing.Size(93, 180)
        '
        'dgvExecutionMethod
        '
        Me.dgvExecutionMethod.AllowUserToAddRows = False
        Me.dgvExecutionMethod.AllowUserToDeleteRows = False
        Me.dgvExecutionMethod.AutoGenerateColumns = False
        Me.dgvExecutionMethod.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvExecutionMethod.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.strDepartmentName, Me.intActive})
        Me.dgvExecutionMethod.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvExecutionMethod.Name = "dgvExecutionMethod"
        Me.dgvExecutionMethod.ReadOnly = True
        Me.dgvExecutionMethod.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'strDepartmentName
        '
        Me.strDepartmentName.DataPropertyName = "strDepartmentName"
        Me.strDepartmentName.HeaderText = "الدائرة"
        Me.strDepartmentName.Name = "strDepartmentName"
        '
        'intActive
        '
        Me.intActive.DataPropertyName = "intActive"
        Me.intActive.HeaderText = "فعال"
        Me.intActive.Name = "intActive"
        '
        'pnlPaging
        '
        Me.pnlPaging.Controls.Add(Me.btnFirst)
        Me.pnlPaging.Controls.Add(Me.btnPre)
        Me.pnlPaging.Controls.Add(Me.lblPageNo)
        Me.pnlPaging.Controls.Add(Me.btnNext)
        Me.pnlPaging.Controls.Add(Me.btnLast)
        Me.pnlPaging.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlPaging.Name = "pnlPaging"
        Me.pnlPaging.Size = New System.Drawing.Size(600, 34)
        '
        'btnFirst
        '
        Me.btnFirst.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(40, 34)
        Me.btnFirst.Text = "|<"
        '
        'btnPre
        '
        Me.btnPre.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPre.Name = "btnPre"
        Me.btnPre.Size = New System.Drawing.Size(40, 34)
        Me.btnPre.Text = "<"
        '
        'lblPageNo
        '
        Me.lblPageNo.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblPageNo.Name = "lblPageNo"
        Me.lblPageNo.Size = New System.Drawing.Size(80, 34)
        Me.lblPageNo.Text = "1 / 1"
        Me.lblPageNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnNext
        '
        Me.btnNext.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(40, 34)
        Me.btnNext.Text = ">"
        '
        'btnLast
        '
        Me.btnLast.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(40, 34)
        Me.btnLast.Text = ">|"
        '
        'frmDepartments
        '
        Me.ClientSize = New System.Drawing.Size(600, 520)
        Me.Controls.Add(Me.dgvExecutionMethod)
        Me.Controls.Add(Me.pnlPaging)
        Me.Controls.Add(Me.grpLocationInfo)
        Me.Name = "frmDepartments"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Text = "الدوائر الحكومية"
        Me.grpLocationInfo.ResumeLayout(False)
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPaging.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents grpLocationInfo As GroupBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtDepartmentName As ctrTextBox
    Friend WithEvents chkActive As CheckBox
    Friend WithEvents CtrSaveCancle1 As ctrSaveCancle
    Friend WithEvents CtrEditDeleteAdd1 As CtrEditDeleteAdd
    Friend WithEvents dgvExecutionMethod As ctrDataGridView
    Friend WithEvents strDepartmentName As DataGridViewTextBoxColumn
    Friend WithEvents intActive As DataGridViewTextBoxColumn
    Friend WithEvents pnlPaging As Panel
    Friend WithEvents btnFirst As VIBlend.WinForms.Controls.vButton
    Friend WithEvents btnPre As VIBlend.WinForms.Controls.vButton
    Friend WithEvents lblPageNo As Label
    Friend WithEvents btnNext As VIBlend.WinForms.Controls.vButton
    Friend WithEvents btnLast As VIBlend.WinForms.Controls.vButton
End Class
