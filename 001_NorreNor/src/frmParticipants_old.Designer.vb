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
End Class
