<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmGovProc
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

    ' The procedures of each government department, laid out after the lookup screens (ctrBasic): the
    ' department and the procedure's name, CtrEditDeleteAdd1 and CtrSaveCancle1, the procedures' grid and its pager.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.grpLocationInfo = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtGovProcName = New ctrTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboDepartments = New ctrComboBox()
        Me.CtrSaveCancle1 = New ctrSaveCancle()
        Me.CtrEditDeleteAdd1 = New CtrEditDeleteAdd()
        Me.dgvExecutionMethod = New ctrDataGridView()
        Me.strGovProcName = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.grpLocationInfo.Controls.Add(Me.txtGovProcName)
        Me.grpLocationInfo.Controls.Add(Me.Label2)
        Me.grpLocationInfo.Controls.Add(Me.cboDepartments)
        Me.grpLocationInfo.Controls.Add(Me.CtrSaveCancle1)
        Me.grpLocationInfo.Controls.Add(Me.CtrEditDeleteAdd1)
        Me.grpLocationInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpLocationInfo.Name = "grpLocationInfo"
        Me.grpLocationInfo.Size = New System.Drawing.Size(600, 210)
        Me.grpLocationInfo.Text = "إجراءات الدوائر"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(500, 110)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 20)
        Me.Label1.Text = "اسم الإجراء:"
        '
        'txtGovProcName
        '
        Me.txtGovProcName.Location = New System.Drawing.Point(200, 106)
        Me.txtGovProcName.Name = "txtGovProcName"
        Me.txtGovProcName.Size = New System.Drawing.Size(290, 30)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(500, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 20)
        Me.Label2.Text = "الدائرة:"
        '
        'cboDepartments
        '
        Me.cboDepartments.Location = New System.Drawing.Point(200, 64)
        Me.cboDepartments.LookupType = ctrComboBox.LookupEnum.Departments
        Me.cboDepartments.Name = "cboDepartments"
        Me.cboDepartments.Size = New System.Drawing.Size(290, 31)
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
        Me.dgvExecutionMethod.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.strGovProcName})
        Me.dgvExecutionMethod.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvExecutionMethod.Name = "dgvExecutionMethod"
        Me.dgvExecutionMethod.ReadOnly = True
        Me.dgvExecutionMethod.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'strGovProcName
        '
        Me.strGovProcName.DataPropertyName = "strGovProcName"
        Me.strGovProcName.HeaderText = "الإجراء"
        Me.strGovProcName.Name = "strGovProcName"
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
        'frmGovProc
        '
        Me.ClientSize = New System.Drawing.Size(600, 520)
        Me.Controls.Add(Me.dgvExecutionMethod)
        Me.Controls.Add(Me.pnlPaging)
        Me.Controls.Add(Me.grpLocationInfo)
        Me.Name = "frmGovProc"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Text = "إجراءات الدوائر"
        Me.grpLocationInfo.ResumeLayout(False)
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPaging.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents grpLocationInfo As GroupBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtGovProcName As ctrTextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents cboDepartments As ctrComboBox
    Friend WithEvents CtrSaveCancle1 As ctrSaveCancle
    Friend WithEvents CtrEditDeleteAdd1 As CtrEditDeleteAdd
    Friend WithEvents dgvExecutionMethod As ctrDataGridView
    Friend WithEvents strGovProcName As DataGridViewTextBoxColumn
    Friend WithEvents pnlPaging As Panel
    Friend WithEvents btnFirst As VIBlend.WinForms.Controls.vButton
    Friend WithEvents btnPre As VIBlend.WinForms.Controls.vButton
    Friend WithEvents lblPageNo As Label
    Friend WithEvents btnNext As VIBlend.WinForms.Controls.vButton
    Friend WithEvents btnLast As VIBlend.WinForms.Controls.vButton
End Class
