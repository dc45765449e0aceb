<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmSearchContracts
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

    ' The works' search, laid out after frmSearchVoucher: its filters in the header (type, party, dates),
    ' the search button, the row count, and the works' grid below.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.pnlHeader = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cboContractType = New ctrComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ctrPartyName = New ctrUsersLookup()
        Me.CtrLabel3 = New System.Windows.Forms.Label()
        Me.dtpFrm = New ctrDateTime()
        Me.CtrLabel2 = New System.Windows.Forms.Label()
        Me.dtpTo = New ctrDateTime()
        Me.btnGetCase = New Guna.UI.WinForms.GunaButton()
        Me.lblCount = New System.Windows.Forms.Label()
        Me.dgvExecutionMethod = New ctrDataGridView()
        Me.strContractName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strContractType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strContractType_Sub = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dtmContractDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strCaseName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strContractDepartment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlHeader.SuspendLayout()
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlHeader
        '
        Me.pnlHeader.Controls.Add(Me.Label4)
        Me.pnlHeader.Controls.Add(Me.cboContractType)
        Me.pnlHeader.Controls.Add(Me.Label6)
        Me.pnlHeader.Controls.Add(Me.ctrPartyName)
        Me.pnlHeader.Controls.Add(Me.CtrLabel3)
        Me.pnlHeader.Controls.Add(Me.dtpFrm)
        Me.pnlHeader.Controls.Add(Me.CtrLabel2)
        Me.pnlHeader.Controls.Add(Me.dtpTo)
        Me.pnlHeader.Controls.Add(Me.btnGetCase)
        Me.pnlHeader.Controls.Add(Me.lblCount)
        Me.pnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.Size = New System.Drawing.Size(1100, 84)
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(1030, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 20)
        Me.Label4.Text = "نوعها:"
        '
        'cboContractType
        '
        Me.cboContractType.Location = New System.Drawing.Point(800, 6)
        Me.cboContractType.LookupType = ctrComboBox.LookupEnum.ContractType
        Me.cboContractType.Name = "cboContractType"
        Me.cboContractType.Size = New System.Drawing.Size(225, 31)
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(730, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 20)
        Me.Label6.Text = "المعني:"
        '
        'ctrPartyName
        '
        Me.ctrPartyName.Location = New System.Drawing.Point(430, 6)
        Me.ctrPartyName.Lookup = ctrUsersLookup.LookupEnum.Participant
        Me.ctrPartyName.Name = "ctrPartyName"
        Me.ctrPartyName.Size = New System.Drawing.Size(295, 31)
        '
        'CtrLabel3
        '
        Me.CtrLabel3.Location = New System.Drawing.Point(1030, 50)
        Me.CtrLabel3.Name = "CtrLabel3"
        Me.CtrLabel3.Size = New System.Drawing.Size(60, 20)
        Me.CtrLabel3.Text = " من:"
        '
        'dtpFrm
        '
        Me.dtpFrm.Location = New System.Drawing.Point(880, 46)
        Me.dtpFrm.Name = "dtpFrm"
        Me.dtpFrm.Required = False
        Me.dtpFrm.Size = New System.Drawing.Size(145, 26)
        '
        'CtrLabel2
        '
        Me.CtrLabel2.Location = New System.Drawing.Point(815, 50)
        Me.CtrLabel2.Name = "CtrLabel2"
        Me.CtrLabel2.Size = New System.Drawing.Size(60, 20)
        Me.CtrLabel2.Text = " إلى:"
        '
        'dtpTo
        '
        Me.dtpTo.Location = New System.Drawing.Point(665, 46)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Required = False
        Me.dtpTo.Size = New System.Drawing.Size(145, 26)
        '
        'btnGetCase
        '
        Me.btnGetCase.Location = New System.Drawing.Point(330, 6)
        Me.btnGetCase.Name = "btnGetCase"
        Me.btnGetCase.Size = New System.Drawing.Size(90, 31)
        Me.btnGetCase.Text = "بحث"
        '
        'lblCount
        '
        Me.lblCount.Location = New System.Drawing.Point(10, 50)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(200, 20)
        Me.lblCount.Text = "No of Records: 0"
        '
        'dgvExecutionMethod
        '
        Me.dgvExecutionMethod.AllowUserToAddRows = False
        Me.dgvExecutionMethod.AllowUserToDeleteRows = False
        Me.dgvExecutionMethod.AutoGenerateColumns = False
        Me.dgvExecutionMethod.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvExecutionMethod.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.strContractName, Me.strContractType, Me.strContractType_Sub, Me.dtmContractDate, Me.strCaseName, Me.strContractDepartment})
        Me.dgvExecutionMethod.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvExecutionMethod.Name = "dgvExecutionMethod"
        Me.dgvExecutionMethod.ReadOnly = True
        Me.dgvExecutionMethod.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'strContractName
        '
        Me.strContractName.DataPropertyName = "strContractName"
        Me.strContractName.HeaderText = "العمل"
        Me.strContractName.Name = "strContractName"
        '
        'strContractType
        '
        Me.strContractType.DataPropertyName = "strContractType"
        Me.strContractType.HeaderText = "النوع"
        Me.strContractType.Name = "strContractType"
        '
        'strContractType_Sub
        '
        Me.strContractType_Sub.DataPropertyName = "strContractType_Sub"
        Me.strContractType_Sub.HeaderText = "النوع الفرعي"
        Me.strContractType_Sub.Name = "strContractType_Sub"
        '
        'dtmContractDate
        '
        Me.dtmContractDate.DataPropertyName = "dtmContractDate"
        Me.dtmContractDate.HeaderText = "التاريخ"
        Me.dtmContractDate.Name = "dtmContractDate"
        '
        'strCaseName
        '
        Me.strCaseName.DataPropertyName = "strCaseName"
        Me.strCaseName.HeaderText = "القضية"
        Me.strCaseName.Name = "strCaseName"
        '
        'strContractDepartment
        '
        Me.strContractDepartment.DataPropertyName = "strContractDepartment"
        Me.strContractDepartment.HeaderText = "الدائرة"
        Me.strContractDepartment.Name = "strContractDepartment"
        '
        'frmSearchContracts
        '
        Me.ClientSize = New System.Drawing.Size(1100, 547)
        Me.Guna2Panel1.Controls.Add(Me.dgvExecutionMethod)
        Me.Guna2Panel1.Controls.Add(Me.pnlHeader)
        Me.Name = "frmSearchContracts"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.strSetScreenName = "بحث اعمال المحاماة"
        Me.Text = "بحث اعمال المحاماة"
        Me.pnlHeader.ResumeLayout(False)
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlHeader As Panel
    Friend WithEvents Label4 As Label
    Friend WithEvents cboContractType As ctrComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents ctrPartyName As ctrUsersLookup
    Friend WithEvents CtrLabel3 As Label
    Friend WithEvents dtpFrm As ctrDateTime
    Friend WithEvents CtrLabel2 As Label
    Friend WithEvents dtpTo As ctrDateTime
    Friend WithEvents btnGetCase As Guna.UI.WinForms.GunaButton
    Friend WithEvents lblCount As Label
    Friend WithEvents dgvExecutionMethod As ctrDataGridView
    Friend WithEvents strContractName As DataGridViewTextBoxColumn
    Friend WithEvents strContractType As DataGridViewTextBoxColumn
    Friend WithEvents strContractType_Sub As DataGridViewTextBoxColumn
    Friend WithEvents dtmContractDate As DataGridViewTextBoxColumn
    Friend WithEvents strCaseName As DataGridViewTextBoxColumn
    Friend WithEvents strContractDepartment As DataGridViewTextBoxColumn
End Class
