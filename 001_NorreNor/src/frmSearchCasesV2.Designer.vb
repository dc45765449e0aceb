Imports Common

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSearchCasesV2
    Inherits NorreNor.BaseForm

    Public Sub New()
        InitializeComponent()
    End Sub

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

    Friend WithEvents Panel4 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents dgvExecutionMethod As ctrDataGridView
    Friend WithEvents cboCaseStatus As ctrComboBox
    Friend WithEvents txtFirstName As ctrTextBox
    Friend WithEvents txtSecondName As ctrTextBox
    Friend WithEvents txtThirdname As ctrTextBox
    Friend WithEvents txtFamilyName As ctrTextBox
    Friend WithEvents txtSrhTel As ctrTextBox
    Friend WithEvents txtJFirstName As ctrTextBox
    Friend WithEvents txtJSecondName As ctrTextBox
    Friend WithEvents txtJThirdName As ctrTextBox
    Friend WithEvents txtJFamilyName As ctrTextBox
    Friend WithEvents txtTelNo As ctrTextBox
    Friend WithEvents cboCaseType As ctrComboBox
    Friend WithEvents CtrLabel5 As ctrLabel
    Friend WithEvents CtrLabel4 As ctrLabel
    Friend WithEvents CtrOpenReport1 As ctrOpenReport
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents tblpartyType As TableLayoutPanel
    Friend WithEvents cboParticipantType As ComboBox
    Friend WithEvents dgvExecutionMethodGroup As ctrDataGridView
    Friend WithEvents ctrPartyName As ctrUsersLookup
    Friend WithEvents CtrLabel10 As ctrLabel
    Private objExecutionMethodData As CaseData
    Private lstCaseData As New SerializableList(Of CaseData)
    Public objEnumSelectedOperation As Globals.LookUpOperationEnm = Globals.LookUpOperationEnm.ViewAllRegional
    Private _blnSucessOperation As Boolean
    Public CaseForm As frmCase
    Private lstTempPaging As New SerializableList(Of CaseData)
    Friend WithEvents CtrOpenReport2 As ctrOpenReport
    Friend WithEvents CtrOpenReport3 As ctrOpenReport
    Friend WithEvents strCourtTypeName As DataGridViewTextBoxColumn
    Friend WithEvents strLocationName As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Private lstCaseGroupSum As New SerializableList(Of CaseData)
    Private _SearchFromDashBoard As Globals.SearchFromDashBoard = Globals.SearchFromDashBoard.TotalCases
    Private _intDBYear As System.Nullable(Of Long)
    Private _intPageNo As System.Nullable(Of Long)
    Private _intPageCount As System.Nullable(Of Long)
    Friend WithEvents intYear As DataGridViewTextBoxColumn
    Friend WithEvents intNoofCases As DataGridViewTextBoxColumn
    Friend WithEvents btnClearParty As VIBlend.WinForms.Controls.vButton
    Friend WithEvents Button1 As Button
    Friend WithEvents tbSearch As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents Panel1 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents ctrCaseNoCreate As CaseSRH
    Friend WithEvents pnl_search_buttons As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents tblPager As TableLayoutPanel
    Friend WithEvents CtrRowCounter1 As ctrRowCounter
    Friend WithEvents btnFirst As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnPre As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents lblPageNo As Label
    Friend WithEvents btnNext As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnLast As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents pnlMyButton2 As Panel
    Friend WithEvents btnSearchGroup As Guna.UI.WinForms.GunaButton
    Friend WithEvents chkTel As CheckBox
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents dtpTo As ctrDateTime
    Friend WithEvents CtrLabel1 As ctrLabel
    Friend WithEvents dtpFrm As ctrDateTime
    Friend WithEvents CtrLabel3 As ctrLabel
    Friend WithEvents pnlMybnt As Panel
    Friend WithEvents btnSearch As Guna.UI.WinForms.GunaButton
    Friend WithEvents strCaseName As DataGridViewTextBoxColumn
    Friend WithEvents strCaseCodeCustom As DataGridViewTextBoxColumn
    Friend WithEvents strCaseTypeName As DataGridViewTextBoxColumn
    Friend WithEvents strCaseStatusName As DataGridViewTextBoxColumn
    Friend WithEvents strOfficeAttParty As DataGridViewTextBoxColumn
    Friend WithEvents strPlaintiffAttParty As DataGridViewTextBoxColumn
    Friend WithEvents dtmCaseDate As DataGridViewTextBoxColumn
    Friend WithEvents strAppearanceCode As DataGridViewTextBoxColumn
    Friend WithEvents strCaseClassName As DataGridViewTextBoxColumn
    Friend WithEvents strCaseResultName As DataGridViewTextBoxColumn
    Friend WithEvents strExculsiveTo As DataGridViewTextBoxColumn
    Friend WithEvents txtSearchCustomField As ctrTextBox
    Friend WithEvents lblCustomLabel As ctrLabel
End Class
