' Declares the controls and private state of a form class derived from BaseForm, and frees its
' designer container when the form is disposed. The class is partial, so every part of it shares
' these fields: the Friend WithEvents controls, the voucher, payment and folder lists, and the
' nullable codes. Dispose releases the components container before the base class does its own
' cleanup.
#Region "Imports"
Imports System.Data.SqlClient
Imports Common.Globals
Imports Syncfusion.WinForms.DataGrid.Enums
Imports Syncfusion.WinForms.DataGrid
Imports Syncfusion.WinForms.Input.Events
Imports Syncfusion.WinForms.ListView
Imports System.Drawing.Drawing2D
Imports System.ComponentModel
Imports Syncfusion.WinForms.Input
Imports Syncfusion.Windows.Forms.Grid.Grouping
Imports Syncfusion.WinForms.DataGrid.Events
#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmVoucherMaster_Collect
    Inherits BaseForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are declared WithEvents, Handles clauses in the class can bind to their
    ''' events, and assigning a new control to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents cboCashAccount As ctrComboBox
    Friend WithEvents btn_I_Add_Payment As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents btn_I_Files As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents TP_Files As TabPage
    Friend WithEvents cboDiscType As ctrComboBox
    Friend WithEvents CtrMyLabel2 As ctrMyLabel
    Friend WithEvents UC_FTP_Folders1 As UC_FTP_Folders
    Friend WithEvents cboRelatedCategory As ctrComboBox
    Friend WithEvents CtrMyLabel4 As ctrMyLabel
    Friend WithEvents btnOpen As Guna.UI.WinForms.GunaTileButton
    Friend WithEvents txtMoneyRelatedTo As ctrTextBox
    Friend WithEvents btnAddAlert_Voucher As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents btn_I_DeleteInv As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents btn_I_ReceivedAll As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents btnUP_Folder As Bunifu.Framework.UI.BunifuImageButton
    Friend WithEvents SfToolTip1 As Syncfusion.Windows.Forms.SfToolTip
    Friend WithEvents pnlRelated As Panel
    Friend WithEvents btnUP_FIN As Bunifu.Framework.UI.BunifuImageButton
    Friend WithEvents UC_Fav1 As UC_Fav
    Friend WithEvents Label7 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents ctrPartyCollectTo As ctrUsersLookup
    Friend WithEvents cboCollector As ctrComboBox

#Region "Variables & Structures"
#Region "Data_Objects"
    Private objExecutionMethodData As Common.VoucherMasteData
    Private _lstInvMasterData As Common.SerializableList(Of Common.VoucherMasteData)

    Private lstPaymentData As Common.SerializableList(Of Common.VoucherMasterPaymentData)

    Private objExecutionMethodDetailsData As Common.VoucherDetailsData
    Private lstVoucherDetailsData As Common.SerializableList(Of Common.VoucherDetailsData)
#End Region

    ''' <summary>
    ''' This field is public, so code outside the form can read or set the selected lookup operation
    ''' directly.
    ''' </summary>
    Public _objEnumSelectedOperation As Common.Globals.LookUpOperationEnm

    Private _blnSucessOperation As Boolean

    ''' <summary>
    ''' Other classes can subscribe to this event with AddHandler, and the signature comes from
    ''' btnOpenLookupClosedEventHandler.
    ''' </summary>
    Public Event btnOpenLookupClosed As btnOpenLookupClosedEventHandler


    Public finlookupForm As frmFinLookUp

    ''' <summary>
    ''' This is nullable, so Nothing means no voucher type has been assigned yet.
    ''' </summary>
    Private _intInvoiceType As Common.Globals.VoucherTypes?
    Private BochNoString As String
    Private _strSendVoucherNo As String

    Private PaymentForm As frmPayments
    Private AlertForm As frmAllAlerts

    Private lstFolder As Common.SerializableList(Of Common.FTP_FolderData)
    Private _IsPostedInvoice As Boolean

    ''' <summary>
    ''' Each of these Long? codes is Nothing until a value is assigned, so readers must check
    ''' HasValue before using Value.
    ''' </summary>
    Private _intCaseCode As Long?
    Private _intContractCode As Long?
    Private _intRelatedCode As Long?
    Private _intRelated_Category As Long?
    Private _OpenFrom_UC_ShowSummary As Boolean
    Private _strDesc_RelatedName As String

    Private objCaseFileData As Common.FTP_FileData
    Private objCaseFolderData As Common.FTP_FolderData
    Private IsSuccessTrans As Boolean

    Private _intFileFolderCode As Long?


#End Region

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components field stays Nothing when no designer components were created, so the
        ' check prevents a NullReferenceException. Managed components are only released when
        ' disposing is True, that is, on an explicit Dispose rather than finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs outside the If, so the base form's cleanup happens on every call, whether or
        ' not disposing is True.
        MyBase.Dispose(disposing)
    End Sub


End Class
