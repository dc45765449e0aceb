' Declares the designer-side half of the partial class frmCase, a form that inherits BaseForm. It
' overrides Dispose so that the designer's component container is released before the base form
' cleans up. It also holds the form's child controls and grid columns as Friend WithEvents fields.
' Private state follows: typed SerializableList collections, single CaseData objects, nullable
' Long values, references to other forms and two Boolean flags. No field here has an initialiser,
' so each list and reference starts as Nothing until other code of the class assigns it.
Imports Common

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCase
    Inherits BaseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True. On the finalizer path,
        ' where disposing is False, they are left alone. The Nothing check covers a form whose
        ' designer code never created the container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether or not disposing is True, and after the container is
        ' released. Leaving it out would skip BaseForm's own cleanup.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any handler declared with a Handles clause on these fields attach to the
    ''' control automatically. Assigning a different control to such a field moves those handlers to
    ''' the new instance. Friend makes the controls reachable from other code in the same assembly.
    ''' </summary>
    Friend WithEvents pnlSaveCase As System.Windows.Forms.Panel
    Friend WithEvents CtrOpenReport1 As ctrOpenReport
    Friend WithEvents CtrCaseWarning2 As ctrCaseWarning
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents Label1 As Label
    Friend WithEvents txtHNote As ctrTextBox
    Friend WithEvents grpHearing As GroupBox
    Friend WithEvents CtrRowCounterHearing As ctrRowCounter
    Friend WithEvents dgvExecutionMethod As ctrDataGridView
    Friend WithEvents CtrNotes1 As ctrNotes
    Friend WithEvents cboCaseStatus As ctrComboBox
    Friend WithEvents CtrLabel5 As ctrLabel
    Friend WithEvents CtrLabel2 As ctrLabel
    Friend WithEvents CtrOpenReport2 As ctrOpenReport
    Friend WithEvents cboCaseType As ctrComboBox
    Friend WithEvents CtrLabel11 As ctrLabel
    Friend WithEvents lblUpdatedBy As ctrLabel
    Friend WithEvents CtrLabel4 As ctrLabel
    Friend WithEvents CtrCaseResults1 As ctrCaseResults
    Friend WithEvents CtrCaseClassAssign2 As ctrCaseClassAssign
    Friend WithEvents CtrRelatedCases2 As ctrRelatedCases
    Friend WithEvents CtrCaseClassAssign1 As ctrCaseClassAssign
    Friend WithEvents CtrRelatedCases1 As ctrRelatedCases
    Friend WithEvents Panel4 As Panel
    Friend WithEvents pnlGetLink As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents CtrLabel9 As ctrLabel
    Friend WithEvents CtrLabel8 As ctrLabel
    Friend WithEvents pnlGetNew As Panel
    Friend WithEvents Panel9 As Panel
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents CtrLabel6 As ctrLabel
    Friend WithEvents CtrLabel7 As ctrLabel
    ''' <summary>
    ''' The five grid columns are declared WithEvents like the controls, so each can be referred to
    ''' through its own field rather than looked up in a Columns collection.
    ''' </summary>
    Friend WithEvents dtmFromDate As DataGridViewTextBoxColumn
    Friend WithEvents dtmTimeDate As DataGridViewTextBoxColumn
    Friend WithEvents strHearingReason As DataGridViewTextBoxColumn
    Friend WithEvents strHearingType As DataGridViewTextBoxColumn
    Friend WithEvents strUserName As DataGridViewTextBoxColumn
    Friend WithEvents lblCaseMoney As ctrLabel
    Friend WithEvents txtCaseMoneyRecord As ctrTextBox
    Friend WithEvents CtrCaseParties1 As ctrCaseParties
    Friend WithEvents CtrPanelAssign2 As ctrPanelAssign
    Friend WithEvents ctrCaseNoCreate As CaseSRH
    Friend WithEvents pnl_case_leftMenu As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents BunifuPages1 As Bunifu.UI.WinForms.BunifuPages
    Friend WithEvents tb_cases As TabPage
    Friend WithEvents tb_Case_Link As TabPage
    Friend WithEvents tb_Parties As TabPage
    Friend WithEvents tb_Jury As TabPage
    Friend WithEvents tb_Case_Subject As TabPage
    Friend WithEvents tb_Case_Notes As TabPage
    Friend WithEvents tb_Case_Warning As TabPage
    Friend WithEvents tb_Hearing As TabPage
    Friend WithEvents tb_Case_Results As TabPage
    Friend WithEvents tb_Case_Files As TabPage
    Friend WithEvents ItemPanel As Panel
    Friend WithEvents btnGetCase As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents GunaAdvenceButton1 As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents GunaAdvenceButton2 As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents dtpCaseDate As Guna.UI.WinForms.GunaDateTimePicker
    Friend WithEvents btnUP_Custom As Bunifu.Framework.UI.BunifuImageButton
    Friend WithEvents btnUP_Folder As Bunifu.Framework.UI.BunifuImageButton
    Friend WithEvents btnUP_work As Bunifu.Framework.UI.BunifuImageButton
    Friend WithEvents SfButton2 As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents SfButton4 As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents SfButton3 As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents SfButton1 As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents CtrTextBox1 As ctrTextBox
    Friend WithEvents CtrLabel16 As ctrLabel
    Friend WithEvents BunifuCards2 As Bunifu.Framework.UI.BunifuCards
    Friend WithEvents BunifuCards3 As Bunifu.Framework.UI.BunifuCards
    Friend WithEvents txtCaseStatusDesc As ctrTextBox
    Friend WithEvents SfToolTip1 As Syncfusion.Windows.Forms.SfToolTip
    Friend WithEvents btnUP_Inv As Bunifu.Framework.UI.BunifuImageButton
    Friend WithEvents UC_Fav1 As UC_Fav

#Region "Variables"
    ''' <summary>
    ''' Fields from here on carry no initialiser. Code that reads any list or object here must
    ''' either run after it is assigned or test for Nothing first.
    ''' </summary>
    Private _enmFormType As FormType
    Private MySearchCaseForm As frmSearchCases
    Private objCaseData As CaseData

    Private objLinkedCaseData As CaseData

    Private _lstCaseData As SerializableList(Of CaseData)
    Private lstCaseData_Related As SerializableList(Of CaseData)
    Private lstLinkCaseData As SerializableList(Of CaseData)
    Private lstLinkCaseData_Related As SerializableList(Of CaseData)
    Private lstCassClassData As SerializableList(Of CaseClassData)
    Private lstCassClassData_Assigned As SerializableList(Of CaseClassData)
    Private lstPartyData As SerializableList(Of PartyData)
    Private lstContractData As SerializableList(Of ContractData)
    Private lstFTP_FolderData As SerializableList(Of FTP_FolderData)
    Private lstNoteData As SerializableList(Of NoteData)
    Private lstJudgeData As SerializableList(Of JudgeData)

    Private lstAppearanceData As SerializableList(Of AppearanceData)
    Private lstAppearanceJudgesData As SerializableList(Of AppearanceJudgesData)

    Private lstCaseAppearance As SerializableList(Of AppearanceData)
    Private lstSavedCaseAppearance As SerializableList(Of AppearanceJudgesData)

    Private lstCaseHearing As SerializableList(Of HearingData)
    ''' <summary>
    ''' lstCaseResultData is Public, unlike the other lists, so code outside the class can read it
    ''' and replace it.
    ''' </summary>
    Public lstCaseResultData As SerializableList(Of CaseResultData)
    Private lstCust_BuildData As SerializableList(Of CaseType_CustomField_Data)
    Private lstCust_CaseData As SerializableList(Of Case_CustomField_Data)

    Private lstCalenderData As SerializableList(Of CalenderData)
    ''' <summary>
    ''' A class-level Dim is Private. Each Nullable(Of Long) starts with HasValue False, so reading
    ''' .Value before assignment throws an InvalidOperationException.
    ''' </summary>
    Dim _intLocation As Nullable(Of Long)
    Dim _intCourtType As Nullable(Of Long)
    Dim _intSerial As Nullable(Of Long)
    Dim _intYear As Nullable(Of Long)
    Dim _intCaseCode_Sened As Nullable(Of Long)

    ''' <summary>
    ''' HearingForm is Public, so other code can reach the form instance it holds. It is Nothing
    ''' until something assigns it.
    ''' </summary>
    Public HearingForm As frmHearing
#End Region

    ''' <summary>
    ''' These two sit outside the Variables region but follow the same rules: they are private and
    ''' start as Nothing.
    ''' </summary>
    Private AlertAllForm As frmAllAlerts
    Private lstMyAlertData As SerializableList(Of AlertData)

    ''' <summary>
    ''' Both flags are False when a new instance of the form is constructed, until code in the class
    ''' sets them.
    ''' </summary>
    Dim _dataLoaded As Boolean
    Dim _FirstTimeCaseSave As Boolean

End Class
