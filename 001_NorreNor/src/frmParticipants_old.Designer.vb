Partial Class frmParticipants_old
    Inherits NorreNor.BaseForm

    Friend WithEvents CtrSaveCancle1 As ctrSaveCancle
    Friend WithEvents grpGeneral As GroupBox

    Friend WithEvents dgvExecutionMethod As ctrDataGridView

    Friend WithEvents CtrEditDeleteAdd1 As CtrEditDeleteAdd
    Private WithEvents tblNames As System.Windows.Forms.TableLayoutPanel
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents tblTel As System.Windows.Forms.TableLayoutPanel
    Private WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents tblNotes As System.Windows.Forms.TableLayoutPanel
    Private WithEvents label13 As System.Windows.Forms.Label
    Private WithEvents tblAddress As System.Windows.Forms.TableLayoutPanel
    Private WithEvents Label7 As System.Windows.Forms.Label
    Private WithEvents Label8 As System.Windows.Forms.Label
    Private WithEvents Label14 As System.Windows.Forms.Label
    Private WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtFirstName As ctrTextBox
    Friend WithEvents txtSecondName As ctrTextBox
    Friend WithEvents txtThirdname As ctrTextBox
    Friend WithEvents txtFamilyName As ctrTextBox
    Friend WithEvents txtSrhTel As ctrTextBox
    Friend WithEvents txtMobTwo As ctrTextBox
    Friend WithEvents txtMobThree As ctrTextBox
    Friend WithEvents txtOfcOne As ctrTextBox
    Friend WithEvents txtOfcTwo As ctrTextBox
    Friend WithEvents txtOfcThree As ctrTextBox
    Friend WithEvents txtHomeOne As ctrTextBox
    Friend WithEvents txtHomeTwo As ctrTextBox
    Friend WithEvents txtHomeThree As ctrTextBox
    Friend WithEvents txtPBOX As ctrTextBox
    Friend WithEvents txtAddress As ctrTextBox
    Friend WithEvents txtwebSite As ctrTextBox
    Friend WithEvents txtMail As ctrTextBox
    Friend WithEvents txtNote As ctrTextBox
    Friend WithEvents txtFax As ctrTextBox
    Private WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtPBoxCode As ctrTextBox
    Private WithEvents Label9 As System.Windows.Forms.Label
    Private WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tblpartyType As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cboParticipantType As ctrComboBox
    Friend WithEvents strFullName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents strParticipantType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents intIsLawyer As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents intIsOfficeLawyer As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dtmLastUpdateDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents strLastUpdatedBy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CtrOpenReport1 As ctrOpenReport
    Friend WithEvents txtMoneyRecored As ctrTextBox
    Private WithEvents lblPartyMoney As Label
    Friend WithEvents lblNote As Label
    Friend WithEvents Panel2 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents tblPager As TableLayoutPanel
    Friend WithEvents CtrRowCounter1 As ctrRowCounter
    Friend WithEvents btnFirst As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnPre As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents lblPageNo As Label
    Friend WithEvents btnNext As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnLast As Guna.UI2.WinForms.Guna2Button

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim StateProperties67 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties68 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties69 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties70 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties71 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties72 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties73 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties74 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties75 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties76 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties77 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties78 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties79 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties80 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties81 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties82 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties83 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties84 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties85 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties86 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties87 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties88 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties89 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties90 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties91 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties92 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties93 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties94 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties95 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties96 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties97 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties98 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties99 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties100 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties101 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties102 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties103 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties104 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties105 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties106 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties107 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties108 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties109 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties110 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties111 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties112 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties113 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties114 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties115 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties116 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties117 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties118 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties119 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties120 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties121 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties122 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties123 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties124 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties125 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties126 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties127 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties128 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties129 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties130 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties131 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties132 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties133 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties134 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties135 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties136 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties137 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties138 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties139 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties140 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties141 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties142 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties143 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties144 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties145 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties146 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim StateProperties147 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties148 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties149 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties150 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties151 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties152 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties153 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties154 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties155 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties156 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties157 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties158 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Me.tblNotes = New System.Windows.Forms.TableLayoutPanel()
        Me.label13 = New System.Windows.Forms.Label()
        Me.txtNote = New ctrTextBox()
        Me.tblAddress = New System.Windows.Forms.TableLayoutPanel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtPBOX = New ctrTextBox()
        Me.txtPBoxCode = New ctrTextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtwebSite = New ctrTextBox()
        Me.txtFax = New ctrTextBox()
        Me.txtAddress = New ctrTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtMail = New ctrTextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.tblTel = New System.Windows.Forms.TableLayoutPanel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtOfcOne = New ctrTextBox()
        Me.txtOfcTwo = New ctrTextBox()
        Me.txtOfcThree = New ctrTextBox()
        Me.txtHomeOne = New ctrTextBox()
        Me.txtHomeTwo = New ctrTextBox()
        Me.txtHomeThree = New ctrTextBox()
        Me.txtMobTwo = New ctrTextBox()
        Me.txtMobThree = New ctrTextBox()
        Me.lblNote = New System.Windows.Forms.Label()
        Me.CtrOpenReport1 = New ctrOpenReport()
        Me.tblpartyType = New System.Windows.Forms.TableLayoutPanel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cboParticipantType = New ctrComboBox()
        Me.tblNames = New System.Windows.Forms.TableLayoutPanel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtFirstName = New ctrTextBox()
        Me.txtSecondName = New ctrTextBox()
        Me.txtThirdname = New ctrTextBox()
        Me.txtFamilyName = New ctrTextBox()
        Me.lblPartyMoney = New System.Windows.Forms.Label()
        Me.txtMoneyRecored = New ctrTextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.CtrSaveCancle1 = New ctrSaveCancle()
        Me.grpGeneral = New System.Windows.Forms.GroupBox()
        Me.tblPager = New System.Windows.Forms.TableLayoutPanel()
        Me.CtrRowCounter1 = New ctrRowCounter()
        Me.btnFirst = New Guna.UI2.WinForms.Guna2Button()
        Me.btnPre = New Guna.UI2.WinForms.Guna2Button()
        Me.lblPageNo = New System.Windows.Forms.Label()
        Me.btnNext = New Guna.UI2.WinForms.Guna2Button()
        Me.btnLast = New Guna.UI2.WinForms.Guna2Button()
        Me.dgvExecutionMethod = New NorreNor.ctrDataGridView(components)
        Me.strFullName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strParticipantType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dtmLastUpdateDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.strLastUpdatedBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CtrEditDeleteAdd1 = New NorreNor.CtrEditDeleteAdd()
        Me.Panel2 = New Guna.UI2.WinForms.Guna2Panel()
        Me.grpInfo = New Guna.UI2.WinForms.Guna2GroupBox()
        Me.tcParticipantInfo = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.txtMobOne = New ctrTextBox()
        Me.pnlMybnt = New System.Windows.Forms.Panel()
        Me.btnAddTrans = New Guna.UI.WinForms.GunaButton()
        Me.chkActive = New ctrChkBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtSocialNo = New ctrTextBox()
        Me.lblTell = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.tblNotes.SuspendLayout()
        Me.tblAddress.SuspendLayout()
        Me.tblTel.SuspendLayout()
        Me.tblpartyType.SuspendLayout()
        Me.tblNames.SuspendLayout()
        Me.grpGeneral.SuspendLayout()
        Me.tblPager.SuspendLayout()
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.grpInfo.SuspendLayout()
        Me.tcParticipantInfo.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.pnlMybnt.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        '
        '
        'tblNotes
        '
        Me.tblNotes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tblNotes.BackColor = System.Drawing.Color.White
        Me.tblNotes.ColumnCount = 2
        Me.tblNotes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 17.48428!))
        Me.tblNotes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 82.51572!))
        Me.tblNotes.Controls.Add(Me.label13, 0, 0)
        Me.tblNotes.Controls.Add(Me.txtNote, 1, 0)
        Me.tblNotes.Location = New System.Drawing.Point(327, 103)
        Me.tblNotes.Name = "tblNotes"
        Me.tblNotes.RowCount = 1
        Me.tblNotes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblNotes.Size = New System.Drawing.Size(795, 64)
        Me.tblNotes.TabIndex = 3
        '
        'label13
        '
        Me.label13.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.label13.AutoSize = True
        Me.label13.Location = New System.Drawing.Point(659, 25)
        Me.label13.Name = "label13"
        Me.label13.Size = New System.Drawing.Size(61, 14)
        Me.label13.TabIndex = 5
        Me.label13.Text = "ملاحظات:"
        '
        'txtNote
        '
        Me.txtNote.AcceptsReturn = False
        Me.txtNote.AcceptsTab = False
        Me.txtNote.AnimationSpeed = 200
        Me.txtNote.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtNote.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtNote.BackColor = System.Drawing.Color.White
        Me.txtNote.blnApplyLanguageOnFocus = True
        Me.txtNote.blnInputParmeter = False
        Me.txtNote.blnSkipEnter = False
        Me.txtNote.blnUseArabicLanguage = True
        Me.txtNote.BorderColorActive = System.Drawing.Color.DodgerBlue
        Me.txtNote.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtNote.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNote.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtNote.BorderRadius = 1
        Me.txtNote.BorderThickness = 1
        Me.txtNote.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtNote.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNote.dblRangeEnd = Nothing
        Me.txtNote.dblRangeStart = Nothing
        Me.txtNote.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtNote.DefaultText = ""
        Me.txtNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNote.enmValidationPattern = ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtNote.FillColor = System.Drawing.Color.White
        Me.txtNote.ForeColor = System.Drawing.Color.Black
        Me.txtNote.HideSelection = True
        Me.txtNote.IconLeft = Nothing
        Me.txtNote.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNote.IconPadding = 10
        Me.txtNote.IconRight = Nothing
        Me.txtNote.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNote.Lines = New String(-1) {}
        Me.txtNote.Location = New System.Drawing.Point(3, 3)
        Me.txtNote.MaxLength = 32767
        Me.txtNote.MinimumSize = New System.Drawing.Size(100, 25)
        Me.txtNote.Modified = False
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        StateProperties67.BorderColor = System.Drawing.Color.DodgerBlue
        StateProperties67.FillColor = System.Drawing.Color.Empty
        StateProperties67.ForeColor = System.Drawing.Color.Empty
        StateProperties67.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtNote.OnActiveState = StateProperties67
        StateProperties68.BorderColor = System.Drawing.Color.Empty
        StateProperties68.FillColor = System.Drawing.Color.White
        StateProperties68.ForeColor = System.Drawing.Color.Empty
        StateProperties68.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtNote.OnDisabledState = StateProperties68
        StateProperties69.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties69.FillColor = System.Drawing.Color.Empty
        StateProperties69.ForeColor = System.Drawing.Color.Empty
        StateProperties69.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtNote.OnHoverState = StateProperties69
        StateProperties70.BorderColor = System.Drawing.Color.Silver
        StateProperties70.FillColor = System.Drawing.Color.White
        StateProperties70.ForeColor = System.Drawing.Color.Empty
        StateProperties70.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtNote.OnIdleState = StateProperties70
        Me.txtNote.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtNote.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtNote.PlaceholderText = "Enter text"
        Me.txtNote.ReadOnly = False
        Me.txtNote.Required = False
        Me.txtNote.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtNote.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtNote.SelectedText = ""
        Me.txtNote.SelectionLength = 0
        Me.txtNote.SelectionStart = 0
        Me.txtNote.ShortcutsEnabled = True
        Me.txtNote.Size = New System.Drawing.Size(650, 58)
        Me.txtNote.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtNote.TabIndex = 0
        Me.txtNote.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtNote.TextMarginBottom = 0
        Me.txtNote.TextMarginLeft = 5
        Me.txtNote.TextMarginTop = 0
        Me.txtNote.TextPlaceholder = "Enter text"
        Me.txtNote.UseSystemPasswordChar = False
        Me.txtNote.WordWrap = True
        '
        'tblAddress
        '
        Me.tblAddress.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tblAddress.BackColor = System.Drawing.Color.White
        Me.tblAddress.ColumnCount = 4
        Me.tblAddress.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.80952!))
        Me.tblAddress.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 66.19048!))
        Me.tblAddress.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 92.0!))
        Me.tblAddress.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 424.0!))
        Me.tblAddress.Controls.Add(Me.Label10, 0, 2)
        Me.tblAddress.Controls.Add(Me.Label14, 0, 0)
        Me.tblAddress.Controls.Add(Me.txtPBOX, 1, 0)
        Me.tblAddress.Controls.Add(Me.txtPBoxCode, 3, 0)
        Me.tblAddress.Controls.Add(Me.Label9, 2, 0)
        Me.tblAddress.Controls.Add(Me.Label7, 0, 1)
        Me.tblAddress.Controls.Add(Me.txtwebSite, 1, 1)
        Me.tblAddress.Controls.Add(Me.txtFax, 1, 2)
        Me.tblAddress.Location = New System.Drawing.Point(202, 6)
        Me.tblAddress.Name = "tblAddress"
        Me.tblAddress.RowCount = 3
        Me.tblAddress.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblAddress.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tblAddress.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.tblAddress.Size = New System.Drawing.Size(921, 94)
        Me.tblAddress.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(788, 71)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(47, 14)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "فاكس:"
        '
        'Label14
        '
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(788, 10)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(43, 14)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "ص.ب:"
        '
        'txtPBOX
        '
        Me.txtPBOX.AcceptsReturn = False
        Me.txtPBOX.AcceptsTab = False
        Me.txtPBOX.AnimationSpeed = 200
        Me.txtPBOX.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtPBOX.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtPBOX.BackColor = System.Drawing.Color.White
        Me.txtPBOX.blnApplyLanguageOnFocus = True
        Me.txtPBOX.blnInputParmeter = False
        Me.txtPBOX.blnSkipEnter = False
        Me.txtPBOX.blnUseArabicLanguage = True
        Me.txtPBOX.BorderColorActive = System.Drawing.Color.DodgerBlue
        Me.txtPBOX.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtPBOX.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPBOX.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtPBOX.BorderRadius = 1
        Me.txtPBOX.BorderThickness = 1
        Me.txtPBOX.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtPBOX.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPBOX.dblRangeEnd = Nothing
        Me.txtPBOX.dblRangeStart = Nothing
        Me.txtPBOX.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtPBOX.DefaultText = ""
        Me.txtPBOX.enmValidationPattern = ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtPBOX.FillColor = System.Drawing.Color.White
        Me.txtPBOX.ForeColor = System.Drawing.Color.Black
        Me.txtPBOX.HideSelection = True
        Me.txtPBOX.IconLeft = Nothing
        Me.txtPBOX.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPBOX.IconPadding = 10
        Me.txtPBOX.IconRight = Nothing
        Me.txtPBOX.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPBOX.Lines = New String(-1) {}
        Me.txtPBOX.Location = New System.Drawing.Point(533, 3)
        Me.txtPBOX.MaxLength = 32767
        Me.txtPBOX.MinimumSize = New System.Drawing.Size(100, 25)
        Me.txtPBOX.Modified = False
        Me.txtPBOX.Multiline = False
        Me.txtPBOX.Name = "txtPBOX"
        StateProperties71.BorderColor = System.Drawing.Color.DodgerBlue
        StateProperties71.FillColor = System.Drawing.Color.Empty
        StateProperties71.ForeColor = System.Drawing.Color.Empty
        StateProperties71.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtPBOX.OnActiveState = StateProperties71
        StateProperties72.BorderColor = System.Drawing.Color.Empty
        StateProperties72.FillColor = System.Drawing.Color.White
        StateProperties72.ForeColor = System.Drawing.Color.Empty
        StateProperties72.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtPBOX.OnDisabledState = StateProperties72
        StateProperties73.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties73.FillColor = System.Drawing.Color.Empty
        StateProperties73.ForeColor = System.Drawing.Color.Empty
        StateProperties73.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtPBOX.OnHoverState = StateProperties73
        StateProperties74.BorderColor = System.Drawing.Color.Silver
        StateProperties74.FillColor = System.Drawing.Color.White
        StateProperties74.ForeColor = System.Drawing.Color.Empty
        StateProperties74.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtPBOX.OnIdleState = StateProperties74
        Me.txtPBOX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtPBOX.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtPBOX.PlaceholderText = "Enter text"
        Me.txtPBOX.ReadOnly = False
        Me.txtPBOX.Required = False
        Me.txtPBOX.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtPBOX.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtPBOX.SelectedText = ""
        Me.txtPBOX.SelectionLength = 0
        Me.txtPBOX.SelectionStart = 0
        Me.txtPBOX.ShortcutsEnabled = True
        Me.txtPBOX.Size = New System.Drawing.Size(249, 29)
        Me.txtPBOX.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtPBOX.TabIndex = 0
        Me.txtPBOX.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtPBOX.TextMarginBottom = 0
        Me.txtPBOX.TextMarginLeft = 5
        Me.txtPBOX.TextMarginTop = 0
        Me.txtPBOX.TextPlaceholder = "Enter text"
        Me.txtPBOX.UseSystemPasswordChar = False
        Me.txtPBOX.WordWrap = True
        '
        'txtPBoxCode
        '
        Me.txtPBoxCode.AcceptsReturn = False
        Me.txtPBoxCode.AcceptsTab = False
        Me.txtPBoxCode.AnimationSpeed = 200
        Me.txtPBoxCode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtPBoxCode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtPBoxCode.BackColor = System.Drawing.Color.White
        Me.txtPBoxCode.blnApplyLanguageOnFocus = True
        Me.txtPBoxCode.blnInputParmeter = False
        Me.txtPBoxCode.blnSkipEnter = False
        Me.txtPBoxCode.blnUseArabicLanguage = True
        Me.txtPBoxCode.BorderColorActive = System.Drawing.Color.DodgerBlue
        Me.txtPBoxCode.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtPBoxCode.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPBoxCode.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtPBoxCode.BorderRadius = 1
        Me.txtPBoxCode.BorderThickness = 1
        Me.txtPBoxCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtPBoxCode.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPBoxCode.dblRangeEnd = Nothing
        Me.txtPBoxCode.dblRangeStart = Nothing
        Me.txtPBoxCode.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtPBoxCode.DefaultText = ""
        Me.txtPBoxCode.enmValidationPattern = ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtPBoxCode.FillColor = System.Drawing.Color.White
        Me.txtPBoxCode.ForeColor = System.Drawing.Color.Black
        Me.txtPBoxCode.HideSelection = True
        Me.txtPBoxCode.IconLeft = Nothing
        Me.txtPBoxCode.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPBoxCode.IconPadding = 10
        Me.txtPBoxCode.IconRight = Nothing
        Me.txtPBoxCode.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPBoxCode.Lines = New String(-1) {}
        Me.txtPBoxCode.Location = New System.Drawing.Point(135, 3)
        Me.txtPBoxCode.MaxLength = 32767
        Me.txtPBoxCode.MinimumSize = New System.Drawing.Size(100, 25)
        Me.txtPBoxCode.Modified = False
        Me.txtPBoxCode.Multiline = False
        Me.txtPBoxCode.Name = "txtPBoxCode"
        StateProperties75.BorderColor = System.Drawing.Color.DodgerBlue
        StateProperties75.FillColor = System.Drawing.Color.Empty
        StateProperties75.ForeColor = System.Drawing.Color.Empty
        StateProperties75.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtPBoxCode.OnActiveState = StateProperties75
        StateProperties76.BorderColor = System.Drawing.Color.Empty
        StateProperties76.FillColor = System.Drawing.Color.White
        StateProperties76.ForeColor = System.Drawing.Color.Empty
        StateProperties76.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtPBoxCode.OnDisabledState = StateProperties76
        StateProperties77.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties77.FillColor = System.Drawing.Color.Empty
        StateProperties77.ForeColor = System.Drawing.Color.Empty
        StateProperties77.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtPBoxCode.OnHoverState = StateProperties77
        StateProperties78.BorderColor = System.Drawing.Color.Silver
        StateProperties78.FillColor = System.Drawing.Color.White
        StateProperties78.ForeColor = System.Drawing.Color.Empty
        StateProperties78.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtPBoxCode.OnIdleState = StateProperties78
        Me.txtPBoxCode.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtPBoxCode.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtPBoxCode.PlaceholderText = "Enter text"
        Me.txtPBoxCode.ReadOnly = False
        Me.txtPBoxCode.Required = False
        Me.txtPBoxCode.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtPBoxCode.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtPBoxCode.SelectedText = ""
        Me.txtPBoxCode.SelectionLength = 0
        Me.txtPBoxCode.SelectionStart = 0
        Me.txtPBoxCode.ShortcutsEnabled = True
        Me.txtPBoxCode.Size = New System.Drawing.Size(287, 29)
        Me.txtPBoxCode.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtPBoxCode.TabIndex = 1
        Me.txtPBoxCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtPBoxCode.TextMarginBottom = 0
        Me.txtPBoxCode.TextMarginLeft = 5
        Me.txtPBoxCode.TextMarginTop = 0
        Me.txtPBoxCode.TextPlaceholder = "Enter text"
        Me.txtPBoxCode.UseSystemPasswordChar = False
        Me.txtPBoxCode.WordWrap = True
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(428, 10)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(84, 14)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "الرمز البريدي:"
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(788, 41)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(112, 14)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "الموقع الالكتروني:"
        '
        'txtwebSite
        '
        Me.txtwebSite.AcceptsReturn = False
        Me.txtwebSite.AcceptsTab = False
        Me.txtwebSite.AnimationSpeed = 200
        Me.txtwebSite.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtwebSite.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtwebSite.BackColor = System.Drawing.Color.White
        Me.txtwebSite.blnApplyLanguageOnFocus = True
        Me.txtwebSite.blnInputParmeter = False
        Me.txtwebSite.blnSkipEnter = False
        Me.txtwebSite.blnUseArabicLanguage = False
        Me.txtwebSite.BorderColorActive = System.Drawing.Color.DodgerBlue
        Me.txtwebSite.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtwebSite.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtwebSite.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtwebSite.BorderRadius = 1
        Me.txtwebSite.BorderThickness = 1
        Me.txtwebSite.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtwebSite.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtwebSite.dblRangeEnd = Nothing
        Me.txtwebSite.dblRangeStart = Nothing
        Me.txtwebSite.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtwebSite.DefaultText = ""
        Me.txtwebSite.enmValidationPattern = ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtwebSite.FillColor = System.Drawing.Color.White
        Me.txtwebSite.ForeColor = System.Drawing.Color.Black
        Me.txtwebSite.HideSelection = True
        Me.txtwebSite.IconLeft = Nothing
        Me.txtwebSite.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtwebSite.IconPadding = 10
        Me.txtwebSite.IconRight = Nothing
        Me.txtwebSite.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtwebSite.Lines = New String(-1) {}
        Me.txtwebSite.Location = New System.Drawing.Point(533, 38)
        Me.txtwebSite.MaxLength = 32767
        Me.txtwebSite.MinimumSize = New System.Drawing.Size(100, 25)
        Me.txtwebSite.Modified = False
        Me.txtwebSite.Multiline = False
        Me.txtwebSite.Name = "txtwebSite"
        StateProperties79.BorderColor = System.Drawing.Color.DodgerBlue
        StateProperties79.FillColor = System.Drawing.Color.Empty
        StateProperties79.ForeColor = System.Drawing.Color.Empty
        StateProperties79.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtwebSite.OnActiveState = StateProperties79
        StateProperties80.BorderColor = System.Drawing.Color.Empty
        StateProperties80.FillColor = System.Drawing.Color.White
        StateProperties80.ForeColor = System.Drawing.Color.Empty
        StateProperties80.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtwebSite.OnDisabledState = StateProperties80
        StateProperties81.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties81.FillColor = System.Drawing.Color.Empty
        StateProperties81.ForeColor = System.Drawing.Color.Empty
        StateProperties81.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtwebSite.OnHoverState = StateProperties81
        StateProperties82.BorderColor = System.Drawing.Color.Silver
        StateProperties82.FillColor = System.Drawing.Color.White
        StateProperties82.ForeColor = System.Drawing.Color.Empty
        StateProperties82.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtwebSite.OnIdleState = StateProperties82
        Me.txtwebSite.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtwebSite.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtwebSite.PlaceholderText = "Enter text"
        Me.txtwebSite.ReadOnly = False
        Me.txtwebSite.Required = False
        Me.txtwebSite.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtwebSite.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtwebSite.SelectedText = ""
        Me.txtwebSite.SelectionLength = 0
        Me.txtwebSite.SelectionStart = 0
        Me.txtwebSite.ShortcutsEnabled = True
        Me.txtwebSite.Size = New System.Drawing.Size(249, 25)
        Me.txtwebSite.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtwebSite.TabIndex = 3
        Me.txtwebSite.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtwebSite.TextMarginBottom = 0
        Me.txtwebSite.TextMarginLeft = 5
        Me.txtwebSite.TextMarginTop = 0
        Me.txtwebSite.TextPlaceholder = "Enter text"
        Me.txtwebSite.UseSystemPasswordChar = False
        Me.txtwebSite.WordWrap = True
        '
        'txtFax
        '
        Me.txtFax.AcceptsReturn = False
        Me.txtFax.AcceptsTab = False
        Me.txtFax.AnimationSpeed = 200
        Me.txtFax.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtFax.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtFax.BackColor = System.Drawing.Color.White
        Me.txtFax.blnApplyLanguageOnFocus = True
        Me.txtFax.blnInputParmeter = False
        Me.txtFax.blnSkipEnter = False
        Me.txtFax.blnUseArabicLanguage = True
        Me.txtFax.BorderColorActive = System.Drawing.Color.DodgerBlue
        Me.txtFax.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtFax.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFax.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtFax.BorderRadius = 1
        Me.txtFax.BorderThickness = 1
        Me.txtFax.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtFax.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFax.dblRangeEnd = Nothing
        Me.txtFax.dblRangeStart = Nothing
        Me.txtFax.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtFax.DefaultText = ""
        Me.txtFax.enmValidationPattern = ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtFax.FillColor = System.Drawing.Color.White
        Me.txtFax.ForeColor = System.Drawing.Color.Black
        Me.txtFax.HideSelection = True
        Me.txtFax.IconLeft = Nothing
        Me.txtFax.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFax.IconPadding = 10
        Me.txtFax.IconRight = Nothing
        Me.txtFax.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFax.Lines = New String(-1) {}
        Me.txtFax.Location = New System.Drawing.Point(533, 65)
        Me.txtFax.MaxLength = 32767
        Me.txtFax.MinimumSize = New System.Drawing.Size(100, 25)
        Me.txtFax.Modified = False
        Me.txtFax.Multiline = False
        Me.txtFax.Name = "txtFax"
        StateProperties83.BorderColor = System.Drawing.Color.DodgerBlue
        StateProperties83.FillColor = System.Drawing.Color.Empty
        StateProperties83.ForeColor = System.Drawing.Color.Empty
        StateProperties83.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtFax.OnActiveState = StateProperties83
        StateProperties84.BorderColor = System.Drawing.Color.Empty
        StateProperties84.FillColor = System.Drawing.Color.White
        StateProperties84.ForeColor = System.Drawing.Color.Empty
        StateProperties84.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtFax.OnDisabledState = StateProperties84
        StateProperties85.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties85.FillColor = System.Drawing.Color.Empty
        StateProperties85.ForeColor = System.Drawing.Color.Empty
        StateProperties85.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtFax.OnHoverState = StateProperties85
        StateProperties86.BorderColor = System.Drawing.Color.Silver
        StateProperties86.FillColor = System.Drawing.Color.White
        StateProperties86.ForeColor = System.Drawing.Color.Empty
        StateProperties86.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtFax.OnIdleState = StateProperties86
        Me.txtFax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtFax.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtFax.PlaceholderText = "Enter text"
        Me.txtFax.ReadOnly = False
        Me.txtFax.Required = False
        Me.txtFax.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtFax.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtFax.SelectedText = ""
        Me.txtFax.SelectionLength = 0
        Me.txtFax.SelectionStart = 0
        Me.txtFax.ShortcutsEnabled = True
        Me.txtFax.Size = New System.Drawing.Size(249, 26)
        Me.txtFax.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtFax.TabIndex = 4
        Me.txtFax.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtFax.TextMarginBottom = 0
        Me.txtFax.TextMarginLeft = 5
        Me.txtFax.TextMarginTop = 0
        Me.txtFax.TextPlaceholder = "Enter text"
        Me.txtFax.UseSystemPasswordChar = False
        Me.txtFax.WordWrap = True
        '
        'txtAddress
        '
        Me.txtAddress.AcceptsReturn = False
        Me.txtAddress.AcceptsTab = False
        Me.txtAddress.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAddress.AnimationSpeed = 200
        Me.txtAddress.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtAddress.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtAddress.BackColor = System.Drawing.Color.White
        Me.txtAddress.blnApplyLanguageOnFocus = True
        Me.txtAddress.blnInputParmeter = False
        Me.txtAddress.blnSkipEnter = False
        Me.txtAddress.blnUseArabicLanguage = True
        Me.txtAddress.BorderColorActive = System.Drawing.Color.DodgerBlue
        Me.txtAddress.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtAddress.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAddress.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtAddress.BorderRadius = 1
        Me.txtAddress.BorderThickness = 1
        Me.txtAddress.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtAddress.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAddress.dblRangeEnd = Nothing
        Me.txtAddress.dblRangeStart = Nothing
        Me.txtAddress.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtAddress.DefaultText = ""
        Me.txtAddress.enmValidationPattern = ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtAddress.FillColor = System.Drawing.Color.White
        Me.txtAddress.ForeColor = System.Drawing.Color.Black
        Me.txtAddress.HideSelection = True
        Me.txtAddress.IconLeft = Nothing
        Me.txtAddress.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAddress.IconPadding = 10
        Me.txtAddress.IconRight = Nothing
        Me.txtAddress.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAddress.Lines = New String(-1) {}
        Me.txtAddress.Location = New System.Drawing.Point(469, 87)
        Me.txtAddress.MaxLength = 32767
        Me.txtAddress.MinimumSize = New System.Drawing.Size(100, 25)
        Me.txtAddress.Modified = False
        Me.txtAddress.Multiline = False
        Me.txtAddress.Name = "txtAddress"
        StateProperties87.BorderColor = System.Drawing.Color.DodgerBlue
        StateProperties87.FillColor = System.Drawing.Color.Empty
        StateProperties87.ForeColor = System.Drawing.Color.Empty
        StateProperties87.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtAddress.OnActiveState = StateProperties87
        StateProperties88.BorderColor = System.Drawing.Color.Empty
        StateProperties88.FillColor = System.Drawing.Color.White
        StateProperties88.ForeColor = System.Drawing.Color.Empty
        StateProperties88.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtAddress.OnDisabledState = StateProperties88
        StateProperties89.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties89.FillColor = System.Drawing.Color.Empty
        StateProperties89.ForeColor = System.Drawing.Color.Empty
        StateProperties89.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtAddress.OnHoverState = StateProperties89
        StateProperties90.BorderColor = System.Drawing.Color.Silver
        StateProperties90.FillColor = System.Drawing.Color.White
        StateProperties90.ForeColor = System.Drawing.Color.Empty
        StateProperties90.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtAddress.OnIdleState = StateProperties90
        Me.txtAddress.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAddress.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtAddress.PlaceholderText = "ضع العنوان"
        Me.txtAddress.ReadOnly = False
        Me.txtAddress.Required = False
        Me.txtAddress.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtAddress.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtAddress.SelectedText = ""
        Me.txtAddress.SelectionLength = 0
        Me.txtAddress.SelectionStart = 0
        Me.txtAddress.ShortcutsEnabled = True
        Me.txtAddress.Size = New System.Drawing.Size(568, 29)
        Me.txtAddress.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtAddress.TabIndex = 9
        Me.txtAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtAddress.TextMarginBottom = 0
        Me.txtAddress.TextMarginLeft = 5
        Me.txtAddress.TextMarginTop = 0
        Me.txtAddress.TextPlaceholder = "ضع العنوان"
        Me.txtAddress.UseSystemPasswordChar = False
        Me.txtAddress.WordWrap = True
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(1043, 94)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(51, 14)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "العنوان:"
        '
        'txtMail
        '
        Me.txtMail.AcceptsReturn = False
        Me.txtMail.AcceptsTab = False
        Me.txtMail.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMail.AnimationSpeed = 200
        Me.txtMail.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtMail.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtMail.BackColor = System.Drawing.Color.White
        Me.txtMail.blnApplyLanguageOnFocus = True
        Me.txtMail.blnInputParmeter = False
        Me.txtMail.blnSkipEnter = False
        Me.txtMail.blnUseArabicLanguage = False
        Me.txtMail.BorderColorActive = System.Drawing.Color.DodgerBlue
        Me.txtMail.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtMail.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtMail.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtMail.BorderRadius = 1
        Me.txtMail.BorderThickness = 1
        Me.txtMail.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtMail.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMail.dblRangeEnd = Nothing
        Me.txtMail.dblRangeStart = Nothing
        Me.txtMail.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtMail.DefaultText = ""
        Me.txtMail.enmValidationPattern = ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtMail.FillColor = System.Drawing.Color.White
        Me.txtMail.ForeColor = System.Drawing.Color.Black
        Me.txtMail.HideSelection = True
        Me.txtMail.IconLeft = Nothing
        Me.txtMail.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMail.IconPadding = 10
        Me.txtMail.IconRight = Nothing
        Me.txtMail.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMail.Lines = New String(-1) {}
        Me.txtMail.Location = New System.Drawing.Point(35, 51)
        Me.txtMail.MaxLength = 32767
        Me.txtMail.MinimumSize = New System.Drawing.Size(100, 25)
        Me.txtMail.Modified = False
        Me.txtMail.Multiline = False
        Me.txtMail.Name = "txtMail"
        StateProperties91.BorderColor = System.Drawing.Color.DodgerBlue
        StateProperties91.FillColor = System.Drawing.Color.Empty
        StateProperties91.ForeColor = System.Drawing.Color.Empty
        StateProperties91.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtMail.OnActiveState = StateProperties91
        StateProperties92.BorderColor = System.Drawing.Color.Empty
        StateProperties92.FillColor = System.Drawing.Color.White
        StateProperties92.ForeColor = System.Drawing.Color.Empty
        StateProperties92.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtMail.OnDisabledState = StateProperties92
        StateProperties93.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties93.FillColor = System.Drawing.Color.Empty
        StateProperties93.ForeColor = System.Drawing.Color.Empty
        StateProperties93.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtMail.OnHoverState = StateProperties93
        StateProperties94.BorderColor = System.Drawing.Color.Silver
        StateProperties94.FillColor = System.Drawing.Color.White
        StateProperties94.ForeColor = System.Drawing.Color.Empty
        StateProperties94.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtMail.OnIdleState = StateProperties94
        Me.txtMail.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtMail.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtMail.PlaceholderText = "ضع البريد الالكتروني"
        Me.txtMail.ReadOnly = False
        Me.txtMail.Required = False
        Me.txtMail.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtMail.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtMail.SelectedText = ""
        Me.txtMail.SelectionLength = 0
        Me.txtMail.SelectionStart = 0
        Me.txtMail.ShortcutsEnabled = True
        Me.txtMail.Size = New System.Drawing.Size(279, 29)
        Me.txtMail.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtMail.TabIndex = 8
        Me.txtMail.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtMail.TextMarginBottom = 0
        Me.txtMail.TextMarginLeft = 5
        Me.txtMail.TextMarginTop = 0
        Me.txtMail.TextPlaceholder = "ضع البريد الالكتروني"
        Me.txtMail.UseSystemPasswordChar = False
        Me.txtMail.WordWrap = True
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(318, 58)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(104, 14)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "البريد الالكتروني:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tblTel
        '
        Me.tblTel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tblTel.BackColor = System.Drawing.Color.White
        Me.tblTel.ColumnCount = 4
        Me.tblTel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 27.76025!))
        Me.tblTel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 72.23975!))
        Me.tblTel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 181.0!))
        Me.tblTel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 218.0!))
        Me.tblTel.Controls.Add(Me.Label4, 0, 0)
        Me.tblTel.Controls.Add(Me.Label5, 0, 1)
        Me.tblTel.Controls.Add(Me.Label6, 0, 2)
        Me.tblTel.Controls.Add(Me.txtOfcOne, 1, 1)
        Me.tblTel.Controls.Add(Me.txtOfcTwo, 2, 1)
        Me.tblTel.Controls.Add(Me.txtOfcThree, 3, 1)
        Me.tblTel.Controls.Add(Me.txtHomeOne, 1, 2)
        Me.tblTel.Controls.Add(Me.txtHomeTwo, 2, 2)
        Me.tblTel.Controls.Add(Me.txtHomeThree, 3, 2)
        Me.tblTel.Controls.Add(Me.txtMobTwo, 1, 0)
        Me.tblTel.Controls.Add(Me.txtMobThree, 2, 0)
        Me.tblTel.Location = New System.Drawing.Point(442, 13)
        Me.tblTel.Name = "tblTel"
        Me.tblTel.RowCount = 3
        Me.tblTel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblTel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.tblTel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.tblTel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tblTel.Size = New System.Drawing.Size(688, 89)
        Me.tblTel.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(626, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 14)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "خلوي:"
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(627, 35)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(42, 14)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "مكتب:"
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(625, 66)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 14)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "المنزل:"
        '
        'txtOfcOne
        '
        Me.txtOfcOne.AcceptsReturn = False
        Me.txtOfcOne.AcceptsTab = False
        Me.txtOfcOne.AnimationSpeed = 200
        Me.txtOfcOne.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtOfcOne.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtOfcOne.BackColor = System.Drawing.Color.White
        Me.txtOfcOne.blnApplyLanguageOnFocus = True
        Me.txtOfcOne.blnInputParmeter = False
        Me.txtOfcOne.blnSkipEnter = False
        Me.txtOfcOne.blnUseArabicLanguage = True
        Me.txtOfcOne.BorderColorActive = System.Drawing.Color.DodgerBlue
        Me.txtOfcOne.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtOfcOne.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtOfcOne.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtOfcOne.BorderRadius = 1
        Me.txtOfcOne.BorderThickness = 1
        Me.txtOfcOne.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtOfcOne.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOfcOne.dblRangeEnd = Nothing
        Me.txtOfcOne.dblRangeStart = Nothing
        Me.txtOfcOne.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtOfcOne.DefaultText = ""
        Me.txtOfcOne.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtOfcOne.enmValidationPattern = ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtOfcOne.FillColor = System.Drawing.Color.White
        Me.txtOfcOne.ForeColor = System.Drawing.Color.Black
        Me.txtOfcOne.HideSelection = True
        Me.txtOfcOne.IconLeft = Nothing
        Me.txtOfcOne.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOfcOne.IconPadding = 10
        Me.txtOfcOne.IconRight = Nothing
        Me.txtOfcOne.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOfcOne.Lines = New String(-1) {}
        Me.txtOfcOne.Location = New System.Drawing.Point(403, 30)
        Me.txtOfcOne.MaxLength = 32767
        Me.txtOfcOne.MinimumSize = New System.Drawing.Size(100, 25)
        Me.txtOfcOne.Modified = False
        Me.txtOfcOne.Multiline = False
        Me.txtOfcOne.Name = "txtOfcOne"
        StateProperties95.BorderColor = System.Drawing.Color.DodgerBlue
        StateProperties95.FillColor = System.Drawing.Color.Empty
        StateProperties95.ForeColor = System.Drawing.Color.Empty
        StateProperties95.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtOfcOne.OnActiveState = StateProperties95
        StateProperties96.BorderColor = System.Drawing.Color.Empty
        StateProperties96.FillColor = System.Drawing.Color.White
        StateProperties96.ForeColor = System.Drawing.Color.Empty
        StateProperties96.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtOfcOne.OnDisabledState = StateProperties96
        StateProperties97.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties97.FillColor = System.Drawing.Color.Empty
        StateProperties97.ForeColor = System.Drawing.Color.Empty
        StateProperties97.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtOfcOne.OnHoverState = StateProperties97
        StateProperties98.BorderColor = System.Drawing.Color.Silver
        StateProperties98.FillColor = System.Drawing.Color.White
        StateProperties98.ForeColor = System.Drawing.Color.Empty
        StateProperties98.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtOfcOne.OnIdleState = StateProperties98
        Me.txtOfcOne.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtOfcOne.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtOfcOne.PlaceholderText = "Enter text"
        Me.txtOfcOne.ReadOnly = False
        Me.txtOfcOne.Required = False
        Me.txtOfcOne.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtOfcOne.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtOfcOne.SelectedText = ""
        Me.txtOfcOne.SelectionLength = 0
        Me.txtOfcOne.SelectionStart = 0
        Me.txtOfcOne.ShortcutsEnabled = True
        Me.txtOfcOne.Size = New System.Drawing.Size(202, 25)
        Me.txtOfcOne.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtOfcOne.TabIndex = 3
        Me.txtOfcOne.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtOfcOne.TextMarginBottom = 0
        Me.txtOfcOne.TextMarginLeft = 5
        Me.txtOfcOne.TextMarginTop = 0
        Me.txtOfcOne.TextPlaceholder = "Enter text"
        Me.txtOfcOne.UseSystemPasswordChar = False
        Me.txtOfcOne.WordWrap = True
        '
        'txtOfcTwo
        '
        Me.txtOfcTwo.AcceptsReturn = False
        Me.txtOfcTwo.AcceptsTab = False
        Me.txtOfcTwo.AnimationSpeed = 200
        Me.txtOfcTwo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtOfcTwo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtOfcTwo.BackColor = System.Drawing.Color.White
        Me.txtOfcTwo.blnApplyLanguageOnFocus = True
        Me.txtOfcTwo.blnInputParmeter = False
        Me.txtOfcTwo.blnSkipEnter = False
        Me.txtOfcTwo.blnUseArabicLanguage = True
        Me.txtOfcTwo.BorderColorActive = System.Drawing.Color.DodgerBlue
        Me.txtOfcTwo.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtOfcTwo.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtOfcTwo.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtOfcTwo.BorderRadius = 1
        Me.txtOfcTwo.BorderThickness = 1
        Me.txtOfcTwo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtOfcTwo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOfcTwo.dblRangeEnd = Nothing
        Me.txtOfcTwo.dblRangeStart = Nothing
        Me.txtOfcTwo.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtOfcTwo.DefaultText = ""
        Me.txtOfcTwo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtOfcTwo.enmValidationPattern = ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtOfcTwo.FillColor = System.Drawing.Color.White
        Me.txtOfcTwo.ForeColor = System.Drawing.Color.Black
        Me.txtOfcTwo.HideSelection = True
        Me.txtOfcTwo.IconLeft = Nothing
        Me.txtOfcTwo.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOfcTwo.IconPadding = 10
        Me.txtOfcTwo.IconRight = Nothing
        Me.txtOfcTwo.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOfcTwo.Lines = New String(-1) {}
        Me.txtOfcTwo.Location = New System.Drawing.Point(222, 30)
        Me.txtOfcTwo.MaxLength = 32767
        Me.txtOfcTwo.MinimumSize = New System.Drawing.Size(100, 25)
        Me.txtOfcTwo.Modified = False
        Me.txtOfcTwo.Multiline = False
        Me.txtOfcTwo.Name = "txtOfcTwo"
        StateProperties99.BorderColor = System.Drawing.Color.DodgerBlue
        StateProperties99.FillColor = System.Drawing.Color.Empty
        StateProperties99.ForeColor = System.Drawing.Color.Empty
        StateProperties99.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtOfcTwo.OnActiveState = StateProperties99
        StateProperties100.BorderColor = System.Drawing.Color.Empty
        StateProperties100.FillColor = System.Drawing.Color.White
        StateProperties100.ForeColor = System.Drawing.Color.Empty
        StateProperties100.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtOfcTwo.OnDisabledState = StateProperties100
        StateProperties101.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties101.FillColor = System.Drawing.Color.Empty
        StateProperties101.ForeColor = System.Drawing.Color.Empty
        StateProperties101.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtOfcTwo.OnHoverState = StateProperties101
        StateProperties102.BorderColor = System.Drawing.Color.Silver
        StateProperties102.FillColor = System.Drawing.Color.White
        StateProperties102.ForeColor = System.Drawing.Color.Empty
        StateProperties102.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtOfcTwo.OnIdleState = StateProperties102
        Me.txtOfcTwo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtOfcTwo.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtOfcTwo.PlaceholderText = "Enter text"
        Me.txtOfcTwo.ReadOnly = False
        Me.txtOfcTwo.Required = False
        Me.txtOfcTwo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtOfcTwo.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtOfcTwo.SelectedText = ""
        Me.txtOfcTwo.SelectionLength = 0
        Me.txtOfcTwo.SelectionStart = 0
        Me.txtOfcTwo.ShortcutsEnabled = True
        Me.txtOfcTwo.Size = New System.Drawing.Size(175, 25)
        Me.txtOfcTwo.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtOfcTwo.TabIndex = 4
        Me.txtOfcTwo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtOfcTwo.TextMarginBottom = 0
        Me.txtOfcTwo.TextMarginLeft = 5
        Me.txtOfcTwo.TextMarginTop = 0
        Me.txtOfcTwo.TextPlaceholder = "Enter text"
        Me.txtOfcTwo.UseSystemPasswordChar = False
        Me.txtOfcTwo.WordWrap = True
        '
        'txtOfcThree
        '
        Me.txtOfcThree.AcceptsReturn = False
        Me.txtOfcThree.AcceptsTab = False
        Me.txtOfcThree.AnimationSpeed = 200
        Me.txtOfcThree.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtOfcThree.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtOfcThree.BackColor = System.Drawing.Color.White
        Me.txtOfcThree.blnApplyLanguageOnFocus = True
        Me.txtOfcThree.blnInputParmeter = False
        Me.txtOfcThree.blnSkipEnter = False
        Me.txtOfcThree.blnUseArabicLanguage = True
        Me.txtOfcThree.BorderColorActive = System.Drawing.Color.DodgerBlue
        Me.txtOfcThree.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtOfcThree.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtOfcThree.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtOfcThree.BorderRadius = 1
        Me.txtOfcThree.BorderThickness = 1
        Me.txtOfcThree.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtOfcThree.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOfcThree.dblRangeEnd = Nothing
        Me.txtOfcThree.dblRangeStart = Nothing
        Me.txtOfcThree.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtOfcThree.DefaultText = ""
        Me.txtOfcThree.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtOfcThree.enmValidationPattern = ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtOfcThree.FillColor = System.Drawing.Color.White
        Me.txtOfcThree.ForeColor = System.Drawing.Color.Black
        Me.txtOfcThree.HideSelection = True
        Me.txtOfcThree.IconLeft = Nothing
        Me.txtOfcThree.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOfcThree.IconPadding = 10
        Me.txtOfcThree.IconRight = Nothing
        Me.txtOfcThree.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOfcThree.Lines = New String(-1) {}
        Me.txtOfcThree.Location = New System.Drawing.Point(3, 30)
        Me.txtOfcThree.MaxLength = 32767
        Me.txtOfcThree.MinimumSize = New System.Drawing.Size(100, 25)
        Me.txtOfcThree.Modified = False
        Me.txtOfcThree.Multiline = False
        Me.txtOfcThree.Name = "txtOfcThree"
        StateProperties103.BorderColor = System.Drawing.Color.DodgerBlue
        StateProperties103.FillColor = System.Drawing.Color.Empty
        StateProperties103.ForeColor = System.Drawing.Color.Empty
        StateProperties103.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtOfcThree.OnActiveState = StateProperties103
        StateProperties104.BorderColor = System.Drawing.Color.Empty
        StateProperties104.FillColor = System.Drawing.Color.White
        StateProperties104.ForeColor = System.Drawing.Color.Empty
        StateProperties104.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtOfcThree.OnDisabledState = StateProperties104
        StateProperties105.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties105.FillColor = System.Drawing.Color.Empty
        StateProperties105.ForeColor = System.Drawing.Color.Empty
        StateProperties105.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtOfcThree.OnHoverState = StateProperties105
        StateProperties106.BorderColor = System.Drawing.Color.Silver
        StateProperties106.FillColor = System.Drawing.Color.White
        StateProperties106.ForeColor = System.Drawing.Color.Empty
        StateProperties106.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtOfcThree.OnIdleState = StateProperties106
        Me.txtOfcThree.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtOfcThree.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtOfcThree.PlaceholderText = "Enter text"
        Me.txtOfcThree.ReadOnly = False
        Me.txtOfcThree.Required = False
        Me.txtOfcThree.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtOfcThree.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtOfcThree.SelectedText = ""
        Me.txtOfcThree.SelectionLength = 0
        Me.txtOfcThree.SelectionStart = 0
        Me.txtOfcThree.ShortcutsEnabled = True
        Me.txtOfcThree.Size = New System.Drawing.Size(213, 25)
        Me.txtOfcThree.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtOfcThree.TabIndex = 5
        Me.txtOfcThree.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtOfcThree.TextMarginBottom = 0
        Me.txtOfcThree.TextMarginLeft = 5
        Me.txtOfcThree.TextMarginTop = 0
        Me.txtOfcThree.TextPlaceholder = "Enter text"
        Me.txtOfcThree.UseSystemPasswordChar = False
        Me.txtOfcThree.WordWrap = True
        '
        'txtHomeOne
        '
        Me.txtHomeOne.AcceptsReturn = False
        Me.txtHomeOne.AcceptsTab = False
        Me.txtHomeOne.AnimationSpeed = 200
        Me.txtHomeOne.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtHomeOne.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtHomeOne.BackColor = System.Drawing.Color.White
        Me.txtHomeOne.blnApplyLanguageOnFocus = True
        Me.txtHomeOne.blnInputParmeter = False
        Me.txtHomeOne.blnSkipEnter = False
        Me.txtHomeOne.blnUseArabicLanguage = True
        Me.txtHomeOne.BorderColorActive = System.Drawing.Color.DodgerBlue
        Me.txtHomeOne.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtHomeOne.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtHomeOne.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtHomeOne.BorderRadius = 1
        Me.txtHomeOne.BorderThickness = 1
        Me.txtHomeOne.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtHomeOne.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHomeOne.dblRangeEnd = Nothing
        Me.txtHomeOne.dblRangeStart = Nothing
        Me.txtHomeOne.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtHomeOne.DefaultText = ""
        Me.txtHomeOne.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHomeOne.enmValidationPattern = ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtHomeOne.FillColor = System.Drawing.Color.White
        Me.txtHomeOne.ForeColor = System.Drawing.Color.Black
        Me.txtHomeOne.HideSelection = True
        Me.txtHomeOne.IconLeft = Nothing
        Me.txtHomeOne.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHomeOne.IconPadding = 10
        Me.txtHomeOne.IconRight = Nothing
        Me.txtHomeOne.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHomeOne.Lines = New String(-1) {}
        Me.txtHomeOne.Location = New System.Drawing.Point(403, 61)
        Me.txtHomeOne.MaxLength = 32767
        Me.txtHomeOne.MinimumSize = New System.Drawing.Size(100, 25)
        Me.txtHomeOne.Modified = False
        Me.txtHomeOne.Multiline = False
        Me.txtHomeOne.Name = "txtHomeOne"
        StateProperties107.BorderColor = System.Drawing.Color.DodgerBlue
        StateProperties107.FillColor = System.Drawing.Color.Empty
        StateProperties107.ForeColor = System.Drawing.Color.Empty
        StateProperties107.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtHomeOne.OnActiveState = StateProperties107
        StateProperties108.BorderColor = System.Drawing.Color.Empty
        StateProperties108.FillColor = System.Drawing.Color.White
        StateProperties108.ForeColor = System.Drawing.Color.Empty
        StateProperties108.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtHomeOne.OnDisabledState = StateProperties108
        StateProperties109.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties109.FillColor = System.Drawing.Color.Empty
        StateProperties109.ForeColor = System.Drawing.Color.Empty
        StateProperties109.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtHomeOne.OnHoverState = StateProperties109
        StateProperties110.BorderColor = System.Drawing.Color.Silver
        StateProperties110.FillColor = System.Drawing.Color.White
        StateProperties110.ForeColor = System.Drawing.Color.Empty
        StateProperties110.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtHomeOne.OnIdleState = StateProperties110
        Me.txtHomeOne.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtHomeOne.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtHomeOne.PlaceholderText = "Enter text"
        Me.txtHomeOne.ReadOnly = False
        Me.txtHomeOne.Required = False
        Me.txtHomeOne.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtHomeOne.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtHomeOne.SelectedText = ""
        Me.txtHomeOne.SelectionLength = 0
        Me.txtHomeOne.SelectionStart = 0
        Me.txtHomeOne.ShortcutsEnabled = True
        Me.txtHomeOne.Size = New System.Drawing.Size(202, 25)
        Me.txtHomeOne.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtHomeOne.TabIndex = 6
        Me.txtHomeOne.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtHomeOne.TextMarginBottom = 0
        Me.txtHomeOne.TextMarginLeft = 5
        Me.txtHomeOne.TextMarginTop = 0
        Me.txtHomeOne.TextPlaceholder = "Enter text"
        Me.txtHomeOne.UseSystemPasswordChar = False
        Me.txtHomeOne.WordWrap = True
        '
        'txtHomeTwo
        '
        Me.txtHomeTwo.AcceptsReturn = False
        Me.txtHomeTwo.AcceptsTab = False
        Me.txtHomeTwo.AnimationSpeed = 200
        Me.txtHomeTwo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtHomeTwo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtHomeTwo.BackColor = System.Drawing.Color.White
        Me.txtHomeTwo.blnApplyLanguageOnFocus = True
        Me.txtHomeTwo.blnInputParmeter = False
        Me.txtHomeTwo.blnSkipEnter = False
        Me.txtHomeTwo.blnUseArabicLanguage = True
        Me.txtHomeTwo.BorderColorActive = System.Drawing.Color.DodgerBlue
        Me.txtHomeTwo.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtHomeTwo.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtHomeTwo.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtHomeTwo.BorderRadius = 1
        Me.txtHomeTwo.BorderThickness = 1
        Me.txtHomeTwo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtHomeTwo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHomeTwo.dblRangeEnd = Nothing
        Me.txtHomeTwo.dblRangeStart = Nothing
        Me.txtHomeTwo.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtHomeTwo.DefaultText = ""
        Me.txtHomeTwo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHomeTwo.enmValidationPattern = ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtHomeTwo.FillColor = System.Drawing.Color.White
        Me.txtHomeTwo.ForeColor = System.Drawing.Color.Black
        Me.txtHomeTwo.HideSelection = True
        Me.txtHomeTwo.IconLeft = Nothing
        Me.txtHomeTwo.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHomeTwo.IconPadding = 10
        Me.txtHomeTwo.IconRight = Nothing
        Me.txtHomeTwo.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHomeTwo.Lines = New String(-1) {}
        Me.txtHomeTwo.Location = New System.Drawing.Point(222, 61)
        Me.txtHomeTwo.MaxLength = 32767
        Me.txtHomeTwo.MinimumSize = New System.Drawing.Size(100, 25)
        Me.txtHomeTwo.Modified = False
        Me.txtHomeTwo.Multiline = False
        Me.txtHomeTwo.Name = "txtHomeTwo"
        StateProperties111.BorderColor = System.Drawing.Color.DodgerBlue
        StateProperties111.FillColor = System.Drawing.Color.Empty
        StateProperties111.ForeColor = System.Drawing.Color.Empty
        StateProperties111.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtHomeTwo.OnActiveState = StateProperties111
        StateProperties112.BorderColor = System.Drawing.Color.Empty
        StateProperties112.FillColor = System.Drawing.Color.White
        StateProperties112.ForeColor = System.Drawing.Color.Empty
        StateProperties112.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtHomeTwo.OnDisabledState = StateProperties112
        StateProperties113.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties113.FillColor = System.Drawing.Color.Empty
        StateProperties113.ForeColor = System.Drawing.Color.Empty
        StateProperties113.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtHomeTwo.OnHoverState = StateProperties113
        StateProperties114.BorderColor = System.Drawing.Color.Silver
        StateProperties114.FillColor = System.Drawing.Color.White
        StateProperties114.ForeColor = System.Drawing.Color.Empty
        StateProperties114.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtHomeTwo.OnIdleState = StateProperties114
        Me.txtHomeTwo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtHomeTwo.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtHomeTwo.PlaceholderText = "Enter text"
        Me.txtHomeTwo.ReadOnly = False
        Me.txtHomeTwo.Required = False
        Me.txtHomeTwo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtHomeTwo.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtHomeTwo.SelectedText = ""
        Me.txtHomeTwo.SelectionLength = 0
        Me.txtHomeTwo.SelectionStart = 0
        Me.txtHomeTwo.ShortcutsEnabled = True
        Me.txtHomeTwo.Size = New System.Drawing.Size(175, 25)
        Me.txtHomeTwo.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtHomeTwo.TabIndex = 7
        Me.txtHomeTwo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtHomeTwo.TextMarginBottom = 0
        Me.txtHomeTwo.TextMarginLeft = 5
        Me.txtHomeTwo.TextMarginTop = 0
        Me.txtHomeTwo.TextPlaceholder = "Enter text"
        Me.txtHomeTwo.UseSystemPasswordChar = False
        Me.txtHomeTwo.WordWrap = True
        '
        'txtHomeThree
        '
        Me.txtHomeThree.AcceptsReturn = False
        Me.txtHomeThree.AcceptsTab = False
        Me.txtHomeThree.AnimationSpeed = 200
        Me.txtHomeThree.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtHomeThree.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtHomeThree.BackColor = System.Drawing.Color.White
        Me.txtHomeThree.blnApplyLanguageOnFocus = True
        Me.txtHomeThree.blnInputParmeter = False
        Me.txtHomeThree.blnSkipEnter = False
        Me.txtHomeThree.blnUseArabicLanguage = True
        Me.txtHomeThree.BorderColorActive = System.Drawing.Color.DodgerBlue
        Me.txtHomeThree.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtHomeThree.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtHomeThree.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtHomeThree.BorderRadius = 1
        Me.txtHomeThree.BorderThickness = 1
        Me.txtHomeThree.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtHomeThree.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHomeThree.dblRangeEnd = Nothing
        Me.txtHomeThree.dblRangeStart = Nothing
        Me.txtHomeThree.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtHomeThree.DefaultText = ""
        Me.txtHomeThree.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHomeThree.enmValidationPattern = ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtHomeThree.FillColor = System.Drawing.Color.White
        Me.txtHomeThree.ForeColor = System.Drawing.Color.Black
        Me.txtHomeThree.HideSelection = True
        Me.txtHomeThree.IconLeft = Nothing
        Me.txtHomeThree.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHomeThree.IconPadding = 10
        Me.txtHomeThree.IconRight = Nothing
        Me.txtHomeThree.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHomeThree.Lines = New String(-1) {}
        Me.txtHomeThree.Location = New System.Drawing.Point(3, 61)
        Me.txtHomeThree.MaxLength = 32767
        Me.txtHomeThree.MinimumSize = New System.Drawing.Size(100, 25)
        Me.txtHomeThree.Modified = False
        Me.txtHomeThree.Multiline = False
        Me.txtHomeThree.Name = "txtHomeThree"
        StateProperties115.BorderColor = System.Drawing.Color.DodgerBlue
        StateProperties115.FillColor = System.Drawing.Color.Empty
        StateProperties115.ForeColor = System.Drawing.Color.Empty
        StateProperties115.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtHomeThree.OnActiveState = StateProperties115
        StateProperties116.BorderColor = System.Drawing.Color.Empty
        StateProperties116.FillColor = System.Drawing.Color.White
        StateProperties116.ForeColor = System.Drawing.Color.Empty
        StateProperties116.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtHomeThree.OnDisabledState = StateProperties116
        StateProperties117.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties117.FillColor = System.Drawing.Color.Empty
        StateProperties117.ForeColor = System.Drawing.Color.Empty
        StateProperties117.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtHomeThree.OnHoverState = StateProperties117
        StateProperties118.BorderColor = System.Drawing.Color.Silver
        StateProperties118.FillColor = System.Drawing.Color.White
        StateProperties118.ForeColor = System.Drawing.Color.Empty
        StateProperties118.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtHomeThree.OnIdleState = StateProperties118
        Me.txtHomeThree.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtHomeThree.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtHomeThree.PlaceholderText = "Enter text"
        Me.txtHomeThree.ReadOnly = False
        Me.txtHomeThree.Required = False
        Me.txtHomeThree.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtHomeThree.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtHomeThree.SelectedText = ""
        Me.txtHomeThree.SelectionLength = 0
        Me.txtHomeThree.SelectionStart = 0
        Me.txtHomeThree.ShortcutsEnabled = True
        Me.txtHomeThree.Size = New System.Drawing.Size(213, 25)
        Me.txtHomeThree.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtHomeThree.TabIndex = 8
        Me.txtHomeThree.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtHomeThree.TextMarginBottom = 0
        Me.txtHomeThree.TextMarginLeft = 5
        Me.txtHomeThree.TextMarginTop = 0
        Me.txtHomeThree.TextPlaceholder = "Enter text"
        Me.txtHomeThree.UseSystemPasswordChar = False
        Me.txtHomeThree.WordWrap = True
        '
        'txtMobTwo
        '
        Me.txtMobTwo.AcceptsReturn = False
        Me.txtMobTwo.AcceptsTab = False
        Me.txtMobTwo.AnimationSpeed = 200
        Me.txtMobTwo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtMobTwo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtMobTwo.BackColor = System.Drawing.Color.White
        Me.txtMobTwo.blnApplyLanguageOnFocus = True
        Me.txtMobTwo.blnInputParmeter = False
        Me.txtMobTwo.blnSkipEnter = False
        Me.txtMobTwo.blnUseArabicLanguage = True
        Me.txtMobTwo.BorderColorActive = System.Drawing.Color.DodgerBlue
        Me.txtMobTwo.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtMobTwo.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtMobTwo.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtMobTwo.BorderRadius = 1
        Me.txtMobTwo.BorderThickness = 1
        Me.txtMobTwo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtMobTwo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMobTwo.dblRangeEnd = Nothing
        Me.txtMobTwo.dblRangeStart = Nothing
        Me.txtMobTwo.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtMobTwo.DefaultText = ""
        Me.txtMobTwo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMobTwo.enmValidationPattern = ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtMobTwo.FillColor = System.Drawing.Color.White
        Me.txtMobTwo.ForeColor = System.Drawing.Color.Black
        Me.txtMobTwo.HideSelection = True
        Me.txtMobTwo.IconLeft = Nothing
        Me.txtMobTwo.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMobTwo.IconPadding = 10
        Me.txtMobTwo.IconRight = Nothing
        Me.txtMobTwo.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMobTwo.Lines = New String(-1) {}
        Me.txtMobTwo.Location = New System.Drawing.Point(403, 3)
        Me.txtMobTwo.MaxLength = 32767
        Me.txtMobTwo.MinimumSize = New System.Drawing.Size(100, 25)
        Me.txtMobTwo.Modified = False
        Me.txtMobTwo.Multiline = False
        Me.txtMobTwo.Name = "txtMobTwo"
        StateProperties119.BorderColor = System.Drawing.Color.DodgerBlue
        StateProperties119.FillColor = System.Drawing.Color.Empty
        StateProperties119.ForeColor = System.Drawing.Color.Empty
        StateProperties119.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtMobTwo.OnActiveState = StateProperties119
        StateProperties120.BorderColor = System.Drawing.Color.Empty
        StateProperties120.FillColor = System.Drawing.Color.White
        StateProperties120.ForeColor = System.Drawing.Color.Empty
        StateProperties120.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtMobTwo.OnDisabledState = StateProperties120
        StateProperties121.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties121.FillColor = System.Drawing.Color.Empty
        StateProperties121.ForeColor = System.Drawing.Color.Empty
        StateProperties121.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtMobTwo.OnHoverState = StateProperties121
        StateProperties122.BorderColor = System.Drawing.Color.Silver
        StateProperties122.FillColor = System.Drawing.Color.White
        StateProperties122.ForeColor = System.Drawing.Color.Empty
        StateProperties122.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtMobTwo.OnIdleState = StateProperties122
        Me.txtMobTwo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtMobTwo.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtMobTwo.PlaceholderText = "Enter text"
        Me.txtMobTwo.ReadOnly = False
        Me.txtMobTwo.Required = False
        Me.txtMobTwo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtMobTwo.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtMobTwo.SelectedText = ""
        Me.txtMobTwo.SelectionLength = 0
        Me.txtMobTwo.SelectionStart = 0
        Me.txtMobTwo.ShortcutsEnabled = True
        Me.txtMobTwo.Size = New System.Drawing.Size(202, 25)
        Me.txtMobTwo.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtMobTwo.TabIndex = 1
        Me.txtMobTwo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtMobTwo.TextMarginBottom = 0
        Me.txtMobTwo.TextMarginLeft = 5
        Me.txtMobTwo.TextMarginTop = 0
        Me.txtMobTwo.TextPlaceholder = "Enter text"
        Me.txtMobTwo.UseSystemPasswordChar = False
        Me.txtMobTwo.WordWrap = True
        '
        'txtMobThree
        '
        Me.txtMobThree.AcceptsReturn = False
        Me.txtMobThree.AcceptsTab = False
        Me.txtMobThree.AnimationSpeed = 200
        Me.txtMobThree.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtMobThree.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtMobThree.BackColor = System.Drawing.Color.White
        Me.txtMobThree.blnApplyLanguageOnFocus = True
        Me.txtMobThree.blnInputParmeter = False
        Me.txtMobThree.blnSkipEnter = False
        Me.txtMobThree.blnUseArabicLanguage = True
        Me.txtMobThree.BorderColorActive = System.Drawing.Color.DodgerBlue
        Me.txtMobThree.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtMobThree.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtMobThree.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtMobThree.BorderRadius = 1
        Me.txtMobThree.BorderThickness = 1
        Me.txtMobThree.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtMobThree.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMobThree.dblRangeEnd = Nothing
        Me.txtMobThree.dblRangeStart = Nothing
        Me.txtMobThree.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtMobThree.DefaultText = ""
        Me.txtMobThree.enmValidationPattern = ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtMobThree.FillColor = System.Drawing.Color.White
        Me.txtMobThree.ForeColor = System.Drawing.Color.Black
        Me.txtMobThree.HideSelection = True
        Me.txtMobThree.IconLeft = Nothing
        Me.txtMobThree.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMobThree.IconPadding = 10
        Me.txtMobThree.IconRight = Nothing
        Me.txtMobThree.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMobThree.Lines = New String(-1) {}
        Me.txtMobThree.Location = New System.Drawing.Point(222, 3)
        Me.txtMobThree.MaxLength = 32767
        Me.txtMobThree.MinimumSize = New System.Drawing.Size(100, 25)
        Me.txtMobThree.Modified = False
        Me.txtMobThree.Multiline = False
        Me.txtMobThree.Name = "txtMobThree"
        StateProperties123.BorderColor = System.Drawing.Color.DodgerBlue
        StateProperties123.FillColor = System.Drawing.Color.Empty
        StateProperties123.ForeColor = System.Drawing.Color.Empty
        StateProperties123.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtMobThree.OnActiveState = StateProperties123
        StateProperties124.BorderColor = System.Drawing.Color.Empty
        StateProperties124.FillColor = System.Drawing.Color.White
        StateProperties124.ForeColor = System.Drawing.Color.Empty
        StateProperties124.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtMobThree.OnDisabledState = StateProperties124
        StateProperties125.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties125.FillColor = System.Drawing.Color.Empty
        StateProperties125.ForeColor = System.Drawing.Color.Empty
        StateProperties125.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtMobThree.OnHoverState = StateProperties125
        StateProperties126.BorderColor = System.Drawing.Color.Silver
        StateProperties126.FillColor = System.Drawing.Color.White
        StateProperties126.ForeColor = System.Drawing.Color.Empty
        StateProperties126.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtMobThree.OnIdleState = StateProperties126
        Me.txtMobThree.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtMobThree.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtMobThree.PlaceholderText = "Enter text"
        Me.txtMobThree.ReadOnly = False
        Me.txtMobThree.Required = False
        Me.txtMobThree.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtMobThree.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtMobThree.SelectedText = ""
        Me.txtMobThree.SelectionLength = 0
        Me.txtMobThree.SelectionStart = 0
        Me.txtMobThree.ShortcutsEnabled = True
        Me.txtMobThree.Size = New System.Drawing.Size(175, 25)
        Me.txtMobThree.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtMobThree.TabIndex = 2
        Me.txtMobThree.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtMobThree.TextMarginBottom = 0
        Me.txtMobThree.TextMarginLeft = 5
        Me.txtMobThree.TextMarginTop = 0
        Me.txtMobThree.TextPlaceholder = "Enter text"
        Me.txtMobThree.UseSystemPasswordChar = False
        Me.txtMobThree.WordWrap = True
        '
        'lblNote
        '
        Me.lblNote.AutoSize = True
        Me.lblNote.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblNote.ForeColor = System.Drawing.Color.Maroon
        Me.lblNote.Location = New System.Drawing.Point(36, 14)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(350, 13)
        Me.lblNote.TabIndex = 16
        Me.lblNote.Text = "*اسماء الشركات تكتب في الخانة الاولى و الافراد في الاربع خانات"
        '
        'CtrOpenReport1
        '
        Me.CtrOpenReport1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.CtrOpenReport1.intCourtType = Nothing
        Me.CtrOpenReport1.intLocation = Nothing
        Me.CtrOpenReport1.intRegBook = Nothing
        Me.CtrOpenReport1.Location = New System.Drawing.Point(439, 183)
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
        Me.CtrOpenReport1.MajorFourmEnmType = Common.Globals.MajorFourmEnm.Participants
        Me.CtrOpenReport1.Margin = New System.Windows.Forms.Padding(0)
        Me.CtrOpenReport1.MyObjData = Nothing
        Me.CtrOpenReport1.Name = "CtrOpenReport1"
        Me.CtrOpenReport1.ScreenLookupType = ctrOpenReport.LookupEnum.NONE
        Me.CtrOpenReport1.Size = New System.Drawing.Size(88, 26)
        Me.CtrOpenReport1.strButtonText = "طباعة"
        Me.CtrOpenReport1.strReportName = Nothing
        Me.CtrOpenReport1.TabIndex = 21
        '
        'tblpartyType
        '
        Me.tblpartyType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tblpartyType.ColumnCount = 2
        Me.tblpartyType.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 21.65899!))
        Me.tblpartyType.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 78.34101!))
        Me.tblpartyType.Controls.Add(Me.Label11, 0, 0)
        Me.tblpartyType.Controls.Add(Me.cboParticipantType, 1, 0)
        Me.tblpartyType.Location = New System.Drawing.Point(912, 6)
        Me.tblpartyType.Name = "tblpartyType"
        Me.tblpartyType.RowCount = 1
        Me.tblpartyType.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblpartyType.Size = New System.Drawing.Size(217, 35)
        Me.tblpartyType.TabIndex = 20
        Me.tblpartyType.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label11.Location = New System.Drawing.Point(173, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 35)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "نوعه:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboParticipantType
        '
        Me.cboParticipantType.DataSource = Nothing
        Me.cboParticipantType.DisplayMember = Nothing
        Me.cboParticipantType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboParticipantType.dtmNewspaperReportDateFrom = Nothing
        Me.cboParticipantType.dtmNewsPaperReportDateTo = Nothing
        Me.cboParticipantType.EnableSearch = False
        Me.cboParticipantType.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cboParticipantType.intAccountType = Nothing
        Me.cboParticipantType.intAssessmentCategoryId = Nothing
        Me.cboParticipantType.intCaseID = Nothing
        Me.cboParticipantType.intCourtId = Nothing
        Me.cboParticipantType.intCourtJudgmentType = Nothing
        Me.cboParticipantType.intCourtLocation = -1
        Me.cboParticipantType.intCourtType = Nothing
        Me.cboParticipantType.intCourtTypeCode = Nothing
        Me.cboParticipantType.intDepartmentCode = Nothing
        Me.cboParticipantType.intDocumentTypeCode = Nothing
        Me.cboParticipantType.intEventStatusCode = 0
        Me.cboParticipantType.IntExcePartyTypCode = -1
        Me.cboParticipantType.intIsWork = Nothing
        Me.cboParticipantType.intNewsPaperReportClosed = Nothing
        Me.cboParticipantType.intNpDocumentCategoryCode = Nothing
        Me.cboParticipantType.intParaFirst = Nothing
        Me.cboParticipantType.IntPartyCode = -1
        Me.cboParticipantType.IntPartyTypCode = -1
        Me.cboParticipantType.intPetitionTemplete = Nothing
        Me.cboParticipantType.intPropertyTypeCode = Nothing
        Me.cboParticipantType.intRegBook = 0
        Me.cboParticipantType.KeepYellowIfReadOnly = False
        Me.cboParticipantType.Location = New System.Drawing.Point(2, 3)
        Me.cboParticipantType.LookupType = ctrComboBox.LookupEnum.ParticipantType
        Me.cboParticipantType.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboParticipantType.Name = "cboParticipantType"
        Me.cboParticipantType.Required = True
        Me.cboParticipantType.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboParticipantType.SelectedText = ""
        Me.cboParticipantType.SelectedValue = Nothing
        Me.cboParticipantType.Size = New System.Drawing.Size(166, 29)
        Me.cboParticipantType.TabIndex = 1
        Me.cboParticipantType.ValueMember = Nothing
        '
        'tblNames
        '
        Me.tblNames.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tblNames.BackColor = System.Drawing.Color.White
        Me.tblNames.ColumnCount = 5
        Me.tblNames.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.27297!))
        Me.tblNames.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 83.72704!))
        Me.tblNames.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 151.0!))
        Me.tblNames.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 139.0!))
        Me.tblNames.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 149.0!))
        Me.tblNames.Controls.Add(Me.Label3, 0, 0)
        Me.tblNames.Controls.Add(Me.txtFirstName, 1, 0)
        Me.tblNames.Controls.Add(Me.txtSecondName, 2, 0)
        Me.tblNames.Controls.Add(Me.txtThirdname, 3, 0)
        Me.tblNames.Controls.Add(Me.txtFamilyName, 4, 0)
        Me.tblNames.Location = New System.Drawing.Point(29, 9)
        Me.tblNames.Name = "tblNames"
        Me.tblNames.RowCount = 1
        Me.tblNames.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblNames.Size = New System.Drawing.Size(877, 31)
        Me.tblNames.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.Location = New System.Drawing.Point(809, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 31)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "الاسم:*"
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
        Me.txtFirstName.blnApplyLanguageOnFocus = True
        Me.txtFirstName.blnInputParmeter = False
        Me.txtFirstName.blnSkipEnter = False
        Me.txtFirstName.blnUseArabicLanguage = True
        Me.txtFirstName.BorderColorActive = System.Drawing.Color.DodgerBlue
        Me.txtFirstName.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtFirstName.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFirstName.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtFirstName.BorderRadius = 1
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
        Me.txtFirstName.Location = New System.Drawing.Point(443, 3)
        Me.txtFirstName.MaxLength = 32767
        Me.txtFirstName.MinimumSize = New System.Drawing.Size(100, 25)
        Me.txtFirstName.Modified = False
        Me.txtFirstName.Multiline = False
        Me.txtFirstName.Name = "txtFirstName"
        StateProperties127.BorderColor = System.Drawing.Color.DodgerBlue
        StateProperties127.FillColor = System.Drawing.Color.Empty
        StateProperties127.ForeColor = System.Drawing.Color.Empty
        StateProperties127.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtFirstName.OnActiveState = StateProperties127
        StateProperties128.BorderColor = System.Drawing.Color.Empty
        StateProperties128.FillColor = System.Drawing.Color.White
        StateProperties128.ForeColor = System.Drawing.Color.Empty
        StateProperties128.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtFirstName.OnDisabledState = StateProperties128
        StateProperties129.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties129.FillColor = System.Drawing.Color.Empty
        StateProperties129.ForeColor = System.Drawing.Color.Empty
        StateProperties129.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtFirstName.OnHoverState = StateProperties129
        StateProperties130.BorderColor = System.Drawing.Color.Silver
        StateProperties130.FillColor = System.Drawing.Color.White
        StateProperties130.ForeColor = System.Drawing.Color.Empty
        StateProperties130.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtFirstName.OnIdleState = StateProperties130
        Me.txtFirstName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtFirstName.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtFirstName.PlaceholderText = ""
        Me.txtFirstName.ReadOnly = False
        Me.txtFirstName.Required = False
        Me.txtFirstName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtFirstName.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtFirstName.SelectedText = ""
        Me.txtFirstName.SelectionLength = 0
        Me.txtFirstName.SelectionStart = 0
        Me.txtFirstName.ShortcutsEnabled = True
        Me.txtFirstName.Size = New System.Drawing.Size(360, 25)
        Me.txtFirstName.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtFirstName.TabIndex = 2
        Me.txtFirstName.Tag = ""
        Me.txtFirstName.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtFirstName.TextMarginBottom = 0
        Me.txtFirstName.TextMarginLeft = 5
        Me.txtFirstName.TextMarginTop = 0
        Me.txtFirstName.TextPlaceholder = ""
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
        Me.txtSecondName.blnApplyLanguageOnFocus = True
        Me.txtSecondName.blnInputParmeter = False
        Me.txtSecondName.blnSkipEnter = False
        Me.txtSecondName.blnUseArabicLanguage = True
        Me.txtSecondName.BorderColorActive = System.Drawing.Color.DodgerBlue
        Me.txtSecondName.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtSecondName.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSecondName.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtSecondName.BorderRadius = 1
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
        Me.txtSecondName.Location = New System.Drawing.Point(292, 3)
        Me.txtSecondName.MaxLength = 32767
        Me.txtSecondName.MinimumSize = New System.Drawing.Size(100, 25)
        Me.txtSecondName.Modified = False
        Me.txtSecondName.Multiline = False
        Me.txtSecondName.Name = "txtSecondName"
        StateProperties131.BorderColor = System.Drawing.Color.DodgerBlue
        StateProperties131.FillColor = System.Drawing.Color.Empty
        StateProperties131.ForeColor = System.Drawing.Color.Empty
        StateProperties131.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtSecondName.OnActiveState = StateProperties131
        StateProperties132.BorderColor = System.Drawing.Color.Empty
        StateProperties132.FillColor = System.Drawing.Color.White
        StateProperties132.ForeColor = System.Drawing.Color.Empty
        StateProperties132.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtSecondName.OnDisabledState = StateProperties132
        StateProperties133.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties133.FillColor = System.Drawing.Color.Empty
        StateProperties133.ForeColor = System.Drawing.Color.Empty
        StateProperties133.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtSecondName.OnHoverState = StateProperties133
        StateProperties134.BorderColor = System.Drawing.Color.Silver
        StateProperties134.FillColor = System.Drawing.Color.White
        StateProperties134.ForeColor = System.Drawing.Color.Empty
        StateProperties134.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtSecondName.OnIdleState = StateProperties134
        Me.txtSecondName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtSecondName.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtSecondName.PlaceholderText = ""
        Me.txtSecondName.ReadOnly = False
        Me.txtSecondName.Required = False
        Me.txtSecondName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSecondName.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtSecondName.SelectedText = ""
        Me.txtSecondName.SelectionLength = 0
        Me.txtSecondName.SelectionStart = 0
        Me.txtSecondName.ShortcutsEnabled = True
        Me.txtSecondName.Size = New System.Drawing.Size(145, 25)
        Me.txtSecondName.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtSecondName.TabIndex = 3
        Me.txtSecondName.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtSecondName.TextMarginBottom = 0
        Me.txtSecondName.TextMarginLeft = 5
        Me.txtSecondName.TextMarginTop = 0
        Me.txtSecondName.TextPlaceholder = ""
        Me.txtSecondName.UseSystemPasswordChar = False
        Me.txtSecondName.WordWrap = True
        '
        'txtThirdname
        '
        Me.txtThirdname.AcceptsReturn = False
        Me.txtThirdname.AcceptsTab = False
        Me.txtThirdname.AnimationSpeed = 200
        Me.txtThirdname.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtThirdname.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtThirdname.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtThirdname.blnApplyLanguageOnFocus = True
        Me.txtThirdname.blnInputParmeter = False
        Me.txtThirdname.blnSkipEnter = False
        Me.txtThirdname.blnUseArabicLanguage = True
        Me.txtThirdname.BorderColorActive = System.Drawing.Color.DodgerBlue
        Me.txtThirdname.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtThirdname.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtThirdname.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtThirdname.BorderRadius = 1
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
        Me.txtThirdname.Location = New System.Drawing.Point(153, 3)
        Me.txtThirdname.MaxLength = 32767
        Me.txtThirdname.MinimumSize = New System.Drawing.Size(100, 25)
        Me.txtThirdname.Modified = False
        Me.txtThirdname.Multiline = False
        Me.txtThirdname.Name = "txtThirdname"
        StateProperties135.BorderColor = System.Drawing.Color.DodgerBlue
        StateProperties135.FillColor = System.Drawing.Color.Empty
        StateProperties135.ForeColor = System.Drawing.Color.Empty
        StateProperties135.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtThirdname.OnActiveState = StateProperties135
        StateProperties136.BorderColor = System.Drawing.Color.Empty
        StateProperties136.FillColor = System.Drawing.Color.White
        StateProperties136.ForeColor = System.Drawing.Color.Empty
        StateProperties136.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtThirdname.OnDisabledState = StateProperties136
        StateProperties137.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties137.FillColor = System.Drawing.Color.Empty
        StateProperties137.ForeColor = System.Drawing.Color.Empty
        StateProperties137.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtThirdname.OnHoverState = StateProperties137
        StateProperties138.BorderColor = System.Drawing.Color.Silver
        StateProperties138.FillColor = System.Drawing.Color.White
        StateProperties138.ForeColor = System.Drawing.Color.Empty
        StateProperties138.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtThirdname.OnIdleState = StateProperties138
        Me.txtThirdname.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtThirdname.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtThirdname.PlaceholderText = ""
        Me.txtThirdname.ReadOnly = False
        Me.txtThirdname.Required = False
        Me.txtThirdname.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtThirdname.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtThirdname.SelectedText = ""
        Me.txtThirdname.SelectionLength = 0
        Me.txtThirdname.SelectionStart = 0
        Me.txtThirdname.ShortcutsEnabled = True
        Me.txtThirdname.Size = New System.Drawing.Size(133, 25)
        Me.txtThirdname.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtThirdname.TabIndex = 4
        Me.txtThirdname.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtThirdname.TextMarginBottom = 0
        Me.txtThirdname.TextMarginLeft = 5
        Me.txtThirdname.TextMarginTop = 0
        Me.txtThirdname.TextPlaceholder = ""
        Me.txtThirdname.UseSystemPasswordChar = False
        Me.txtThirdname.WordWrap = True
        '
        'txtFamilyName
        '
        Me.txtFamilyName.AcceptsReturn = False
        Me.txtFamilyName.AcceptsTab = False
        Me.txtFamilyName.AnimationSpeed = 200
        Me.txtFamilyName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtFamilyName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtFamilyName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtFamilyName.blnApplyLanguageOnFocus = True
        Me.txtFamilyName.blnInputParmeter = False
        Me.txtFamilyName.blnSkipEnter = False
        Me.txtFamilyName.blnUseArabicLanguage = True
        Me.txtFamilyName.BorderColorActive = System.Drawing.Color.DodgerBlue
        Me.txtFamilyName.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtFamilyName.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFamilyName.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtFamilyName.BorderRadius = 1
        Me.txtFamilyName.BorderThickness = 1
        Me.txtFamilyName.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtFamilyName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFamilyName.dblRangeEnd = Nothing
        Me.txtFamilyName.dblRangeStart = Nothing
        Me.txtFamilyName.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtFamilyName.DefaultText = ""
        Me.txtFamilyName.Dock = System.Windows.Forms.DockStyle.Fill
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
        Me.txtFamilyName.Location = New System.Drawing.Point(3, 3)
        Me.txtFamilyName.MaxLength = 32767
        Me.txtFamilyName.MinimumSize = New System.Drawing.Size(100, 25)
        Me.txtFamilyName.Modified = False
        Me.txtFamilyName.Multiline = False
        Me.txtFamilyName.Name = "txtFamilyName"
        StateProperties139.BorderColor = System.Drawing.Color.DodgerBlue
        StateProperties139.FillColor = System.Drawing.Color.Empty
        StateProperties139.ForeColor = System.Drawing.Color.Empty
        StateProperties139.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtFamilyName.OnActiveState = StateProperties139
        StateProperties140.BorderColor = System.Drawing.Color.Empty
        StateProperties140.FillColor = System.Drawing.Color.White
        StateProperties140.ForeColor = System.Drawing.Color.Empty
        StateProperties140.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtFamilyName.OnDisabledState = StateProperties140
        StateProperties141.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties141.FillColor = System.Drawing.Color.Empty
        StateProperties141.ForeColor = System.Drawing.Color.Empty
        StateProperties141.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtFamilyName.OnHoverState = StateProperties141
        StateProperties142.BorderColor = System.Drawing.Color.Silver
        StateProperties142.FillColor = System.Drawing.Color.White
        StateProperties142.ForeColor = System.Drawing.Color.Empty
        StateProperties142.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtFamilyName.OnIdleState = StateProperties142
        Me.txtFamilyName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtFamilyName.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtFamilyName.PlaceholderText = ""
        Me.txtFamilyName.ReadOnly = False
        Me.txtFamilyName.Required = False
        Me.txtFamilyName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtFamilyName.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtFamilyName.SelectedText = ""
        Me.txtFamilyName.SelectionLength = 0
        Me.txtFamilyName.SelectionStart = 0
        Me.txtFamilyName.ShortcutsEnabled = True
        Me.txtFamilyName.Size = New System.Drawing.Size(144, 25)
        Me.txtFamilyName.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtFamilyName.TabIndex = 5
        Me.txtFamilyName.Tag = ""
        Me.txtFamilyName.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtFamilyName.TextMarginBottom = 0
        Me.txtFamilyName.TextMarginLeft = 5
        Me.txtFamilyName.TextMarginTop = 0
        Me.txtFamilyName.TextPlaceholder = ""
        Me.txtFamilyName.UseSystemPasswordChar = False
        Me.txtFamilyName.WordWrap = True
        '
        'lblPartyMoney
        '
        Me.lblPartyMoney.AutoSize = True
        Me.lblPartyMoney.ForeColor = System.Drawing.Color.Black
        Me.lblPartyMoney.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblPartyMoney.Location = New System.Drawing.Point(254, 166)
        Me.lblPartyMoney.Name = "lblPartyMoney"
        Me.lblPartyMoney.Size = New System.Drawing.Size(80, 14)
        Me.lblPartyMoney.TabIndex = 22
        Me.lblPartyMoney.Text = "القيد المالي:"
        Me.lblPartyMoney.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblPartyMoney.Visible = False
        '
        'txtMoneyRecored
        '
        Me.txtMoneyRecored.AcceptsReturn = False
        Me.txtMoneyRecored.AcceptsTab = False
        Me.txtMoneyRecored.AnimationSpeed = 200
        Me.txtMoneyRecored.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtMoneyRecored.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtMoneyRecored.BackColor = System.Drawing.Color.White
        Me.txtMoneyRecored.blnApplyLanguageOnFocus = True
        Me.txtMoneyRecored.blnInputParmeter = False
        Me.txtMoneyRecored.blnSkipEnter = False
        Me.txtMoneyRecored.blnUseArabicLanguage = True
        Me.txtMoneyRecored.BorderColorActive = System.Drawing.Color.DodgerBlue
        Me.txtMoneyRecored.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtMoneyRecored.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtMoneyRecored.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtMoneyRecored.BorderRadius = 1
        Me.txtMoneyRecored.BorderThickness = 1
        Me.txtMoneyRecored.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtMoneyRecored.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMoneyRecored.dblRangeEnd = Nothing
        Me.txtMoneyRecored.dblRangeStart = Nothing
        Me.txtMoneyRecored.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtMoneyRecored.DefaultText = ""
        Me.txtMoneyRecored.enmValidationPattern = ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtMoneyRecored.FillColor = System.Drawing.Color.White
        Me.txtMoneyRecored.ForeColor = System.Drawing.Color.Black
        Me.txtMoneyRecored.HideSelection = True
        Me.txtMoneyRecored.IconLeft = Nothing
        Me.txtMoneyRecored.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMoneyRecored.IconPadding = 10
        Me.txtMoneyRecored.IconRight = Nothing
        Me.txtMoneyRecored.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMoneyRecored.Lines = New String(-1) {}
        Me.txtMoneyRecored.Location = New System.Drawing.Point(72, 158)
        Me.txtMoneyRecored.MaxLength = 32767
        Me.txtMoneyRecored.MinimumSize = New System.Drawing.Size(100, 25)
        Me.txtMoneyRecored.Modified = False
        Me.txtMoneyRecored.Multiline = False
        Me.txtMoneyRecored.Name = "txtMoneyRecored"
        StateProperties143.BorderColor = System.Drawing.Color.DodgerBlue
        StateProperties143.FillColor = System.Drawing.Color.Empty
        StateProperties143.ForeColor = System.Drawing.Color.Empty
        StateProperties143.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtMoneyRecored.OnActiveState = StateProperties143
        StateProperties144.BorderColor = System.Drawing.Color.Empty
        StateProperties144.FillColor = System.Drawing.Color.White
        StateProperties144.ForeColor = System.Drawing.Color.Empty
        StateProperties144.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtMoneyRecored.OnDisabledState = StateProperties144
        StateProperties145.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties145.FillColor = System.Drawing.Color.Empty
        StateProperties145.ForeColor = System.Drawing.Color.Empty
        StateProperties145.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtMoneyRecored.OnHoverState = StateProperties145
        StateProperties146.BorderColor = System.Drawing.Color.Silver
        StateProperties146.FillColor = System.Drawing.Color.White
        StateProperties146.ForeColor = System.Drawing.Color.Empty
        StateProperties146.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtMoneyRecored.OnIdleState = StateProperties146
        Me.txtMoneyRecored.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtMoneyRecored.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtMoneyRecored.PlaceholderText = ""
        Me.txtMoneyRecored.ReadOnly = False
        Me.txtMoneyRecored.Required = False
        Me.txtMoneyRecored.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtMoneyRecored.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtMoneyRecored.SelectedText = ""
        Me.txtMoneyRecored.SelectionLength = 0
        Me.txtMoneyRecored.SelectionStart = 0
        Me.txtMoneyRecored.ShortcutsEnabled = True
        Me.txtMoneyRecored.Size = New System.Drawing.Size(140, 29)
        Me.txtMoneyRecored.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtMoneyRecored.TabIndex = 22
        Me.txtMoneyRecored.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtMoneyRecored.TextMarginBottom = 0
        Me.txtMoneyRecored.TextMarginLeft = 5
        Me.txtMoneyRecored.TextMarginTop = 0
        Me.txtMoneyRecored.TextPlaceholder = ""
        Me.txtMoneyRecored.UseSystemPasswordChar = False
        Me.txtMoneyRecored.Visible = False
        Me.txtMoneyRecored.WordWrap = True
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label16.Location = New System.Drawing.Point(1043, 125)
        Me.Label16.Margin = New System.Windows.Forms.Padding(1)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(38, 14)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "فعال:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CtrSaveCancle1
        '
        Me.CtrSaveCancle1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.CtrSaveCancle1.BackColor = System.Drawing.Color.White
        Me.CtrSaveCancle1.btnSaveEnable = True
        Me.CtrSaveCancle1.btnSaveVisible = True
        Me.CtrSaveCancle1.Location = New System.Drawing.Point(540, 179)
        Me.CtrSaveCancle1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CtrSaveCancle1.Name = "CtrSaveCancle1"
        Me.CtrSaveCancle1.Size = New System.Drawing.Size(135, 32)
        Me.CtrSaveCancle1.TabIndex = 12
        '
        'grpGeneral
        '
        Me.grpGeneral.Controls.Add(Me.tblPager)
        Me.grpGeneral.Controls.Add(Me.dgvExecutionMethod)
        Me.grpGeneral.Controls.Add(Me.CtrEditDeleteAdd1)
        Me.grpGeneral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpGeneral.Location = New System.Drawing.Point(0, 0)
        Me.grpGeneral.Name = "grpGeneral"
        Me.grpGeneral.Size = New System.Drawing.Size(1150, 299)
        Me.grpGeneral.TabIndex = 0
        Me.grpGeneral.TabStop = False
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
        Me.tblPager.Location = New System.Drawing.Point(752, 269)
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
        Me.dgvExecutionMethod.AllowCustomTheming = False
        Me.dgvExecutionMethod.AllowUserToAddRows = False
        Me.dgvExecutionMethod.AllowUserToDeleteRows = False
        Me.dgvExecutionMethod.AllowUserToResizeRows = False
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        Me.dgvExecutionMethod.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle11
        Me.dgvExecutionMethod.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvExecutionMethod.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvExecutionMethod.BackgroundColor = System.Drawing.Color.White
        Me.dgvExecutionMethod.blnGridHaveSelectedItem = False
        Me.dgvExecutionMethod.blnIsModle = False
        Me.dgvExecutionMethod.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvExecutionMethod.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dgvExecutionMethod.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.DodgerBlue
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Segoe UI Semibold", 11.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvExecutionMethod.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.dgvExecutionMethod.ColumnHeadersHeight = 40
        Me.dgvExecutionMethod.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.strFullName, Me.strParticipantType, Me.dtmLastUpdateDate, Me.strLastUpdatedBy})
        Me.dgvExecutionMethod.CurrentTheme.AlternatingRowsStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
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
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvExecutionMethod.DefaultCellStyle = DataGridViewCellStyle13
        Me.dgvExecutionMethod.EnableHeadersVisualStyles = False
        Me.dgvExecutionMethod.GridColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvExecutionMethod.HeaderBackColor = System.Drawing.Color.DodgerBlue
        Me.dgvExecutionMethod.HeaderBgColor = System.Drawing.Color.Empty
        Me.dgvExecutionMethod.HeaderForeColor = System.Drawing.Color.White
        Me.dgvExecutionMethod.intCourtId = Nothing
        Me.dgvExecutionMethod.Location = New System.Drawing.Point(109, 10)
        Me.dgvExecutionMethod.MultiSelect = False
        Me.dgvExecutionMethod.Name = "dgvExecutionMethod"
        Me.dgvExecutionMethod.objParentForm = Nothing
        Me.dgvExecutionMethod.objScreenParam = Nothing
        Me.dgvExecutionMethod.objScreenTypeEnum = Common.Globals.ScreenTypeEnum.Search
        Me.dgvExecutionMethod.ReadOnly = True
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.IndianRed
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvExecutionMethod.RowHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.dgvExecutionMethod.RowHeadersVisible = False
        Me.dgvExecutionMethod.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvExecutionMethod.RowTemplate.Height = 40
        Me.dgvExecutionMethod.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvExecutionMethod.Size = New System.Drawing.Size(1033, 253)
        Me.dgvExecutionMethod.strLogicalName = Nothing
        Me.dgvExecutionMethod.TabIndex = 0
        Me.dgvExecutionMethod.Theme = Bunifu.UI.WinForms.BunifuDataGridView.PresetThemes.Light
        '
        'strFullName
        '
        Me.strFullName.DataPropertyName = "strFullName"
        Me.strFullName.FillWeight = 93.27411!
        Me.strFullName.HeaderText = "الاسم"
        Me.strFullName.Name = "strFullName"
        Me.strFullName.ReadOnly = True
        Me.strFullName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'strParticipantType
        '
        Me.strParticipantType.DataPropertyName = "strParticipantType"
        Me.strParticipantType.FillWeight = 93.27411!
        Me.strParticipantType.HeaderText = "نوعه"
        Me.strParticipantType.Name = "strParticipantType"
        Me.strParticipantType.ReadOnly = True
        '
        'dtmLastUpdateDate
        '
        Me.dtmLastUpdateDate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.dtmLastUpdateDate.DataPropertyName = "dtmLastUpdateDate"
        DataGridViewCellStyle15.Format = "yyyy/MM/dd"
        DataGridViewCellStyle15.NullValue = Nothing
        Me.dtmLastUpdateDate.DefaultCellStyle = DataGridViewCellStyle15
        Me.dtmLastUpdateDate.FillWeight = 93.27411!
        Me.dtmLastUpdateDate.HeaderText = "تاريخ التعديل"
        Me.dtmLastUpdateDate.Name = "dtmLastUpdateDate"
        Me.dtmLastUpdateDate.ReadOnly = True
        Me.dtmLastUpdateDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.dtmLastUpdateDate.Width = 114
        '
        'strLastUpdatedBy
        '
        Me.strLastUpdatedBy.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.strLastUpdatedBy.DataPropertyName = "strLastUpdatedBy"
        Me.strLastUpdatedBy.FillWeight = 93.27411!
        Me.strLastUpdatedBy.HeaderText = "تعديل بواسطة"
        Me.strLastUpdatedBy.Name = "strLastUpdatedBy"
        Me.strLastUpdatedBy.ReadOnly = True
        '
        '
        '
        'CtrEditDeleteAdd1
        '
        Me.CtrEditDeleteAdd1.BackColor = System.Drawing.Color.White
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
        Me.CtrEditDeleteAdd1.Location = New System.Drawing.Point(6, 12)
        Me.CtrEditDeleteAdd1.MajorFourmEnmType = Common.Globals.MajorFourmEnm.Participants
        Me.CtrEditDeleteAdd1.Margin = New System.Windows.Forms.Padding(4)
        Me.CtrEditDeleteAdd1.Name = "CtrEditDeleteAdd1"
        Me.CtrEditDeleteAdd1.Size = New System.Drawing.Size(82, 147)
        Me.CtrEditDeleteAdd1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.Panel2.BorderRadius = 4
        Me.Panel2.BorderThickness = 1
        Me.Panel2.Controls.Add(Me.grpGeneral)
        Me.Panel2.Controls.Add(Me.grpInfo)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 42)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.ShadowDecoration.Parent = Me.Panel2
        Me.Panel2.Size = New System.Drawing.Size(1150, 583)
        Me.Panel2.TabIndex = 5
        '
        'grpInfo
        '
        Me.grpInfo.BorderColor = System.Drawing.Color.DodgerBlue
        Me.grpInfo.BorderRadius = 1
        Me.grpInfo.Controls.Add(Me.tcParticipantInfo)
        Me.grpInfo.Controls.Add(Me.lblNote)
        Me.grpInfo.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.grpInfo.CustomBorderThickness = New System.Windows.Forms.Padding(0, 32, 0, 0)
        Me.grpInfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grpInfo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpInfo.ForeColor = System.Drawing.Color.White
        Me.grpInfo.Location = New System.Drawing.Point(0, 299)
        Me.grpInfo.Name = "grpInfo"
        Me.grpInfo.ShadowDecoration.Parent = Me.grpInfo
        Me.grpInfo.Size = New System.Drawing.Size(1150, 284)
        Me.grpInfo.TabIndex = 4
        Me.grpInfo.Text = "معلومات المشاركين"
        Me.grpInfo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tcParticipantInfo
        '
        Me.tcParticipantInfo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tcParticipantInfo.Controls.Add(Me.TabPage1)
        Me.tcParticipantInfo.Controls.Add(Me.TabPage2)
        Me.tcParticipantInfo.Controls.Add(Me.TabPage3)
        Me.tcParticipantInfo.Location = New System.Drawing.Point(3, 31)
        Me.tcParticipantInfo.Name = "tcParticipantInfo"
        Me.tcParticipantInfo.RightToLeftLayout = True
        Me.tcParticipantInfo.SelectedIndex = 0
        Me.tcParticipantInfo.Size = New System.Drawing.Size(1144, 250)
        Me.tcParticipantInfo.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.txtMobOne)
        Me.TabPage1.Controls.Add(Me.pnlMybnt)
        Me.TabPage1.Controls.Add(Me.txtAddress)
        Me.TabPage1.Controls.Add(Me.txtMail)
        Me.TabPage1.Controls.Add(Me.chkActive)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.txtSocialNo)
        Me.TabPage1.Controls.Add(Me.CtrOpenReport1)
        Me.TabPage1.Controls.Add(Me.lblTell)
        Me.TabPage1.Controls.Add(Me.lblPartyMoney)
        Me.TabPage1.Controls.Add(Me.txtMoneyRecored)
        Me.TabPage1.Controls.Add(Me.tblpartyType)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.tblNames)
        Me.TabPage1.Controls.Add(Me.CtrSaveCancle1)
        Me.TabPage1.ForeColor = System.Drawing.Color.Black
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1136, 223)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "الرئيسية"
        '
        'txtMobOne
        '
        Me.txtMobOne.AcceptsReturn = False
        Me.txtMobOne.AcceptsTab = False
        Me.txtMobOne.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMobOne.AnimationSpeed = 200
        Me.txtMobOne.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtMobOne.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtMobOne.BackColor = System.Drawing.Color.White
        Me.txtMobOne.blnApplyLanguageOnFocus = True
        Me.txtMobOne.blnInputParmeter = False
        Me.txtMobOne.blnSkipEnter = False
        Me.txtMobOne.blnUseArabicLanguage = True
        Me.txtMobOne.BorderColorActive = System.Drawing.Color.DodgerBlue
        Me.txtMobOne.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtMobOne.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtMobOne.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtMobOne.BorderRadius = 1
        Me.txtMobOne.BorderThickness = 1
        Me.txtMobOne.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtMobOne.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMobOne.dblRangeEnd = Nothing
        Me.txtMobOne.dblRangeStart = Nothing
        Me.txtMobOne.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtMobOne.DefaultText = ""
        Me.txtMobOne.enmValidationPattern = ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtMobOne.FillColor = System.Drawing.Color.White
        Me.txtMobOne.ForeColor = System.Drawing.Color.Black
        Me.txtMobOne.HideSelection = True
        Me.txtMobOne.IconLeft = Nothing
        Me.txtMobOne.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMobOne.IconPadding = 10
        Me.txtMobOne.IconRight = Nothing
        Me.txtMobOne.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMobOne.Lines = New String(-1) {}
        Me.txtMobOne.Location = New System.Drawing.Point(469, 50)
        Me.txtMobOne.MaxLength = 32767
        Me.txtMobOne.MinimumSize = New System.Drawing.Size(100, 25)
        Me.txtMobOne.Modified = False
        Me.txtMobOne.Multiline = False
        Me.txtMobOne.Name = "txtMobOne"
        StateProperties147.BorderColor = System.Drawing.Color.DodgerBlue
        StateProperties147.FillColor = System.Drawing.Color.Empty
        StateProperties147.ForeColor = System.Drawing.Color.Empty
        StateProperties147.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtMobOne.OnActiveState = StateProperties147
        StateProperties148.BorderColor = System.Drawing.Color.Empty
        StateProperties148.FillColor = System.Drawing.Color.White
        StateProperties148.ForeColor = System.Drawing.Color.Empty
        StateProperties148.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtMobOne.OnDisabledState = StateProperties148
        StateProperties149.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties149.FillColor = System.Drawing.Color.Empty
        StateProperties149.ForeColor = System.Drawing.Color.Empty
        StateProperties149.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtMobOne.OnHoverState = StateProperties149
        StateProperties150.BorderColor = System.Drawing.Color.Silver
        StateProperties150.FillColor = System.Drawing.Color.White
        StateProperties150.ForeColor = System.Drawing.Color.Empty
        StateProperties150.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtMobOne.OnIdleState = StateProperties150
        Me.txtMobOne.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtMobOne.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtMobOne.PlaceholderText = "ضع رقم الهاتف"
        Me.txtMobOne.ReadOnly = False
        Me.txtMobOne.Required = False
        Me.txtMobOne.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtMobOne.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtMobOne.SelectedText = ""
        Me.txtMobOne.SelectionLength = 0
        Me.txtMobOne.SelectionStart = 0
        Me.txtMobOne.ShortcutsEnabled = True
        Me.txtMobOne.Size = New System.Drawing.Size(161, 29)
        Me.txtMobOne.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtMobOne.TabIndex = 7
        Me.txtMobOne.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtMobOne.TextMarginBottom = 0
        Me.txtMobOne.TextMarginLeft = 5
        Me.txtMobOne.TextMarginTop = 0
        Me.txtMobOne.TextPlaceholder = "ضع رقم الهاتف"
        Me.txtMobOne.UseSystemPasswordChar = False
        Me.txtMobOne.WordWrap = True
        '
        'pnlMybnt
        '
        Me.pnlMybnt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlMybnt.BackColor = System.Drawing.Color.White
        Me.pnlMybnt.Controls.Add(Me.btnAddTrans)
        Me.pnlMybnt.Location = New System.Drawing.Point(218, 158)
        Me.pnlMybnt.Name = "pnlMybnt"
        Me.pnlMybnt.Size = New System.Drawing.Size(37, 28)
        Me.pnlMybnt.TabIndex = 73
        Me.pnlMybnt.Visible = False
        '
        'btnAddTrans
        '
        Me.btnAddTrans.Animated = True
        Me.btnAddTrans.AnimationHoverSpeed = 0.07!
        Me.btnAddTrans.AnimationSpeed = 0.03!
        Me.btnAddTrans.BackColor = System.Drawing.Color.Transparent
        Me.btnAddTrans.BaseColor = System.Drawing.Color.White
        Me.btnAddTrans.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.btnAddTrans.BorderSize = 1
        Me.btnAddTrans.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAddTrans.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAddTrans.FocusedColor = System.Drawing.Color.Empty
        Me.btnAddTrans.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddTrans.ForeColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.btnAddTrans.ImageSize = New System.Drawing.Size(20, 20)
        Me.btnAddTrans.Location = New System.Drawing.Point(0, 0)
        Me.btnAddTrans.Name = "btnAddTrans"
        Me.btnAddTrans.OnHoverBaseColor = System.Drawing.Color.White
        Me.btnAddTrans.OnHoverBorderColor = System.Drawing.Color.DarkGoldenrod
        Me.btnAddTrans.OnHoverForeColor = System.Drawing.Color.White
        Me.btnAddTrans.OnHoverImage = Nothing
        Me.btnAddTrans.OnPressedColor = System.Drawing.Color.Black
        Me.btnAddTrans.Radius = 2
        Me.btnAddTrans.Size = New System.Drawing.Size(37, 28)
        Me.btnAddTrans.TabIndex = 72
        Me.btnAddTrans.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '
        StateProperties151.BorderColor = System.Drawing.Color.DodgerBlue
        StateProperties151.FillColor = System.Drawing.Color.Empty
        StateProperties151.ForeColor = System.Drawing.Color.Empty
        StateProperties151.PlaceholderForeColor = System.Drawing.Color.Empty
        StateProperties152.BorderColor = System.Drawing.Color.Empty
        StateProperties152.FillColor = System.Drawing.Color.White
        StateProperties152.ForeColor = System.Drawing.Color.Empty
        StateProperties152.PlaceholderForeColor = System.Drawing.Color.Silver
        StateProperties153.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties153.FillColor = System.Drawing.Color.Empty
        StateProperties153.ForeColor = System.Drawing.Color.Empty
        StateProperties153.PlaceholderForeColor = System.Drawing.Color.Empty
        StateProperties154.BorderColor = System.Drawing.Color.Silver
        StateProperties154.FillColor = System.Drawing.Color.White
        StateProperties154.ForeColor = System.Drawing.Color.Empty
        StateProperties154.PlaceholderForeColor = System.Drawing.Color.Empty
        '
        'chkActive
        '
        Me.chkActive.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkActive.BackColor = System.Drawing.Color.White
        Me.chkActive.Location = New System.Drawing.Point(1015, 122)
        Me.chkActive.Name = "chkActive"
        Me.chkActive.Size = New System.Drawing.Size(27, 24)
        Me.chkActive.TabIndex = 11
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(320, 93)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 14)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "الرقم النقابي:"
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label12.Location = New System.Drawing.Point(1043, 58)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(89, 14)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "الرقم الوطني:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSocialNo
        '
        Me.txtSocialNo.AcceptsReturn = False
        Me.txtSocialNo.AcceptsTab = True
        Me.txtSocialNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSocialNo.AnimationSpeed = 200
        Me.txtSocialNo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtSocialNo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtSocialNo.BackColor = System.Drawing.Color.White
        Me.txtSocialNo.blnApplyLanguageOnFocus = True
        Me.txtSocialNo.blnInputParmeter = False
        Me.txtSocialNo.blnSkipEnter = False
        Me.txtSocialNo.blnUseArabicLanguage = True
        Me.txtSocialNo.BorderColorActive = System.Drawing.Color.SeaGreen
        Me.txtSocialNo.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtSocialNo.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSocialNo.BorderColorIdle = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(87, Byte), Integer))
        Me.txtSocialNo.BorderRadius = 1
        Me.txtSocialNo.BorderThickness = 1
        Me.txtSocialNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtSocialNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSocialNo.dblRangeEnd = Nothing
        Me.txtSocialNo.dblRangeStart = Nothing
        Me.txtSocialNo.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtSocialNo.DefaultText = ""
        Me.txtSocialNo.enmValidationPattern = ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtSocialNo.FillColor = System.Drawing.Color.White
        Me.txtSocialNo.ForeColor = System.Drawing.Color.Black
        Me.txtSocialNo.HideSelection = False
        Me.txtSocialNo.IconLeft = Nothing
        Me.txtSocialNo.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSocialNo.IconPadding = 10
        Me.txtSocialNo.IconRight = Nothing
        Me.txtSocialNo.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSocialNo.Lines = New String(-1) {}
        Me.txtSocialNo.Location = New System.Drawing.Point(838, 50)
        Me.txtSocialNo.MaxLength = 32767
        Me.txtSocialNo.MinimumSize = New System.Drawing.Size(100, 25)
        Me.txtSocialNo.Modified = False
        Me.txtSocialNo.Multiline = False
        Me.txtSocialNo.Name = "txtSocialNo"
        StateProperties155.BorderColor = System.Drawing.Color.SeaGreen
        StateProperties155.FillColor = System.Drawing.Color.Empty
        StateProperties155.ForeColor = System.Drawing.Color.Empty
        StateProperties155.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtSocialNo.OnActiveState = StateProperties155
        StateProperties156.BorderColor = System.Drawing.Color.Empty
        StateProperties156.FillColor = System.Drawing.Color.White
        StateProperties156.ForeColor = System.Drawing.Color.Empty
        StateProperties156.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtSocialNo.OnDisabledState = StateProperties156
        StateProperties157.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties157.FillColor = System.Drawing.Color.Empty
        StateProperties157.ForeColor = System.Drawing.Color.Empty
        StateProperties157.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtSocialNo.OnHoverState = StateProperties157
        StateProperties158.BorderColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(87, Byte), Integer))
        StateProperties158.FillColor = System.Drawing.Color.White
        StateProperties158.ForeColor = System.Drawing.Color.Empty
        StateProperties158.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtSocialNo.OnIdleState = StateProperties158
        Me.txtSocialNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtSocialNo.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtSocialNo.PlaceholderText = "ضع الرقم الوطني"
        Me.txtSocialNo.ReadOnly = False
        Me.txtSocialNo.Required = False
        Me.txtSocialNo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSocialNo.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtSocialNo.SelectedText = ""
        Me.txtSocialNo.SelectionLength = 0
        Me.txtSocialNo.SelectionStart = 0
        Me.txtSocialNo.ShortcutsEnabled = True
        Me.txtSocialNo.Size = New System.Drawing.Size(199, 29)
        Me.txtSocialNo.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtSocialNo.TabIndex = 6
        Me.txtSocialNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtSocialNo.TextMarginBottom = 0
        Me.txtSocialNo.TextMarginLeft = 5
        Me.txtSocialNo.TextMarginTop = 0
        Me.txtSocialNo.TextPlaceholder = "ضع الرقم الوطني"
        Me.txtSocialNo.UseSystemPasswordChar = False
        Me.txtSocialNo.WordWrap = False
        '
        'lblTell
        '
        Me.lblTell.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTell.AutoSize = True
        Me.lblTell.ForeColor = System.Drawing.Color.Black
        Me.lblTell.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTell.Location = New System.Drawing.Point(636, 58)
        Me.lblTell.Name = "lblTell"
        Me.lblTell.Size = New System.Drawing.Size(133, 14)
        Me.lblTell.TabIndex = 22
        Me.lblTell.Text = "رقم الهاتف الاساسي:"
        Me.lblTell.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.tblTel)
        Me.TabPage2.ForeColor = System.Drawing.Color.Black
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1136, 223)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "الإتصالات"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.tblNotes)
        Me.TabPage3.Controls.Add(Me.tblAddress)
        Me.TabPage3.ForeColor = System.Drawing.Color.Black
        Me.TabPage3.Location = New System.Drawing.Point(4, 23)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(1136, 223)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "معلومات إضافية"
        '
        '
        'chkTel
        '
        Me.chkTel = New ctrChkBox()
        Me.chkTel.Location = New System.Drawing.Point(320, 125)
        Me.chkTel.Name = "chkTel"
        Me.chkTel.Size = New System.Drawing.Size(80, 24)
        Me.chkTel.TabIndex = 26
        Me.chkTel.Text = "هاتف"
        Me.TabPage1.Controls.Add(Me.chkTel)
        '
        'txtSrhTel
        '
        Me.txtSrhTel = New ctrTextBox()
        Me.txtSrhTel.Location = New System.Drawing.Point(32, 120)
        Me.txtSrhTel.Name = "txtSrhTel"
        Me.txtSrhTel.Size = New System.Drawing.Size(282, 29)
        Me.txtSrhTel.TabIndex = 27
        Me.TabPage1.Controls.Add(Me.txtSrhTel)
        '
        'intIsLawyer
        '
        Me.intIsLawyer = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.intIsLawyer.DataPropertyName = "intIsLawyer"
        Me.intIsLawyer.HeaderText = "محامي"
        Me.intIsLawyer.Name = "intIsLawyer"
        Me.intIsLawyer.ReadOnly = True
        Me.dgvExecutionMethod.Columns.Insert(2, Me.intIsLawyer)
        '
        'intIsOfficeLawyer
        '
        Me.intIsOfficeLawyer = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.intIsOfficeLawyer.DataPropertyName = "intIsOfficeLawyer"
        Me.intIsOfficeLawyer.HeaderText = "محامي المكتب"
        Me.intIsOfficeLawyer.Name = "intIsOfficeLawyer"
        Me.intIsOfficeLawyer.ReadOnly = True
        Me.dgvExecutionMethod.Columns.Insert(3, Me.intIsOfficeLawyer)
        'frmParticipants_old
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(1150, 625)
        Me.Guna2Panel1.Controls.Add(Me.Panel2)
        Me.intDEFPageSize = 5
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmParticipants_old"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.strSetScreenName = " المشاركين"
        Me.Text = " المشاركين"
        Me.tblNotes.ResumeLayout(False)
        Me.tblNotes.PerformLayout()
        Me.tblAddress.ResumeLayout(False)
        Me.tblAddress.PerformLayout()
        Me.tblTel.ResumeLayout(False)
        Me.tblTel.PerformLayout()
        Me.tblpartyType.ResumeLayout(False)
        Me.tblpartyType.PerformLayout()
        Me.tblNames.ResumeLayout(False)
        Me.tblNames.PerformLayout()
        Me.grpGeneral.ResumeLayout(False)
        Me.tblPager.ResumeLayout(False)
        Me.tblPager.PerformLayout()
        CType(Me.dgvExecutionMethod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.grpInfo.ResumeLayout(False)
        Me.grpInfo.PerformLayout()
        Me.tcParticipantInfo.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.pnlMybnt.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
