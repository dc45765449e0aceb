' Declares part of a voucher form: how it disposes its component container, the WithEvents
' controls whose events the form can handle, and the state it keeps per instance. That state
' covers voucher, payment and detail lists, the selected lookup operation, related case, contract
' and category codes, and FTP file and folder records. No field is initialized where it is
' declared, so each starts as Nothing, False or an empty Nullable.
Imports System.ComponentModel
Imports Common
Imports Common.Globals.LookUpOperationEnm
Imports DAL
Imports Syncfusion.Drawing
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.ServiceModel
Imports Syncfusion.XlsIO

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmVoucherMaster
    Inherits BaseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container can be Nothing when the form has no container-owned components. disposing
        ' is False on the finalizer path, where managed objects must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs last and whether or not the container existed, so BaseForm releases
        ' its own resources after the components.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls, and assigning a new instance to a
    ''' field moves those handlers with it.
    ''' </summary>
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
    Friend WithEvents cboCashAccount As ctrComboBox

    Dim objExecutionMethodData As VoucherMasteData
    Dim _lstInvMasterData As SerializableList(Of VoucherMasteData)
    Dim lstPaymentData As SerializableList(Of VoucherMasterPaymentData)
    Dim objExecutionMethodDetailsData As VoucherDetailsData
    Dim lstVoucherDetailsData As SerializableList(Of VoucherDetailsData)
    Public _objEnumSelectedOperation As Globals.LookUpOperationEnm
    Dim _blnSucessOperation As Boolean

    Public Event btnOpenLookupClosed As btnOpenLookupClosedEventHandler

    Public finlookupForm As frmFinLookUp
    ''' <summary>
    ''' Nullable means that no voucher type is stored as no value rather than as the enum's zero
    ''' member.
    ''' </summary>
    Dim _intInvoiceType As Nullable(Of Common.Globals.VoucherTypes)
    ''' <summary>
    ''' Mean payment type if Voucher Cash or Cheque
    ''' </summary>
    ''' <remarks></remarks>
    Dim BochNoString As String
    Dim _strSendVoucherNo As String

    ''' <summary>
    ''' Mean payment form, so in save payed voucher opened just once time
    ''' </summary>
    ''' <remarks></remarks>
    Dim PaymentForm As frmPayments
    Dim AlertForm As frmAllAlerts

    Dim lstFolder As SerializableList(Of FTP_FolderData)

    Dim _IsPostedInvoice As Boolean

    ''' <summary>
    ''' HasValue stays False until a code is assigned, so a missing link is kept apart from a code
    ''' of zero.
    ''' </summary>
    Dim _intCaseCode As Nullable(Of Long)
    Dim _intContractCode As Nullable(Of Long)
    Dim _intRelatedCode As Nullable(Of Long)
    Dim _intRelated_Category As Nullable(Of Long)
    Dim _OpenFrom_UC_ShowSummary As Boolean
    Dim _strDesc_RelatedName As String

    'variables for save files
    Dim objCaseFileData As FTP_FileData
    Dim objCaseFolderData As FTP_FolderData
    ''' <summary>
    ''' Starts False at construction, like the other Boolean flags here.
    ''' </summary>
    Dim IsSuccessTrans As Boolean

    ''' <summary>
    ''' ID File inside file table DB, auto generated when File is insert
    ''' </summary>
    ''' <remarks></remarks>
    Dim _intFileFolderCode As Nullable(Of Long)

End Class
