' Holds the form's disposal override, the WithEvents control fields, and fields typed as contract,
' case, party, alert and folder data lists and records, along with lookup-operation, template and
' flag state. Dispose frees the designer component container before the base form disposes itself.
Imports System.Data.OleDb
Imports DAL
Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms
Imports System.Management
Imports Common
Imports TMS.Cloud.WinForms
Imports Syncfusion.XlsIO
Imports VIBlend.WinForms.Core.Carousel
Imports Syncfusion.Grid.SelectionType
Imports Syncfusion.WinForms.ListView.Enums
Imports TMS.Cloud


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmContracts_V2
    Inherits BaseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is freed only on an explicit dispose, not from the finalizer path, and
        ' only when the designer created one, so a form without components skips it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the form's own resources are released even when no
        ' container exists.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events through Handles clauses; Friend
    ''' exposes them within the assembly.
    ''' </summary>
    Friend WithEvents Panel5 As Panel
    Friend WithEvents btn_C_File As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents btn_C_Party As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents btn_C_Home As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents CtrOpenReport1 As ctrOpenReport
    Friend WithEvents pnlSaveCase As Panel
    Friend WithEvents btnSave As Guna.UI.WinForms.GunaButton
    Friend WithEvents btnUP_Folder As Bunifu.Framework.UI.BunifuImageButton
    Friend WithEvents dtpWarningDate As ctrDateTime
    Friend WithEvents UC_Fav1 As UC_Fav

    Private objExecutionMethodData As ContractData

    Public objCaseData As CaseData

    Private objExecutionMethodData_Alert As AlertData

    Public _lstContractData As SerializableList(Of ContractData)

    Public lstContractPartyData As SerializableList(Of PartyData)

    Public lstContract_FTP As SerializableList(Of FTP_FolderData)

    Private dsRuslt_parties As DataSet

    Private _objEnumSelectedOperation As Globals.LookUpOperationEnm

    Private _objenumTemplate As TemplateNames

    Private _strTempleFileName As String

    Private _strPartySide_Client As String

    Private _strPartySide_Oppsite As String

    Private _blnSucessOperation As Boolean

    ''' <summary>
    ''' Hold Contract Code The Selected Case go to complete Case Details 
    ''' </summary>
    Private _intContractCode As Long?
    ''' <summary>
    ''' Nullable, so Nothing marks an unset value apart from zero.
    ''' </summary>
    Private _intContractType As Long?
    Private _intParticipantCode As Long?

    Private AlertAllForm As frmAllAlerts
    Dim catDesc As String
    Private _FormOpend As Boolean

End Class
