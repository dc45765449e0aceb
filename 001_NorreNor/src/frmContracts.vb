' Declares the controls and working fields of a contracts form derived from BaseForm, and frees
' its designer component container on disposal. The fields hold case, contract, party, alert and
' FTP folder data for use by the rest of the partial class.
Imports Common

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmContracts
    Inherits BaseForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btn_C_File As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents btn_C_Party As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents btn_C_Home As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents CtrOpenReport1 As ctrOpenReport
    Friend WithEvents pnlSaveCase As Panel
    Friend WithEvents btnSave As Guna.UI.WinForms.GunaButton
    Friend WithEvents btnUP_Folder As Bunifu.Framework.UI.BunifuImageButton
    Friend WithEvents dtpWarningDate As ctrDateTime
    Friend WithEvents UC_Fav1 As UC_Fav
    Friend WithEvents CtrNoneCaseParties1 As ctrNoneCaseParties

    Public objCaseData As CaseData

    Private objExecutionMethodData As ContractData
    Private objExecutionMethodData_Alert As AlertData
    Public _lstContractData As SerializableList(Of ContractData)
    Public lstContractPartyData As SerializableList(Of PartyData)
    Public lstContract_FTP As SerializableList(Of FTP_FolderData)
    Private dsRuslt_parties As DataSet

    Private _objEnumSelectedOperation As Common.Globals.LookUpOperationEnm
    Private _objenumTemplate As frmContracts.TemplateNames
    Private _strTempleFileName As String


    Private _strPartySide_Client As String
    Private _strPartySide_Oppsite As String

    Private _blnSucessOperation As Boolean

    ''' <summary>
    ''' Nullable, so each code can be left without a value instead of defaulting to zero.
    ''' </summary>
    Private _intContractCode As Long?
    Private _intContractType As Long?
    Private _intParticipantCode As Long?
    Private AlertAllForm As frmAllAlerts
    Private catDesc As String
    Private _FormOpend As Boolean

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose (disposing True); the step is
        ' skipped during finalization or when the form has no designer components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form always receives the call, whether or not the branch above ran.
        MyBase.Dispose(disposing)
    End Sub
End Class
