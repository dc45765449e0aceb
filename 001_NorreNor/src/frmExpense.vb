' Declares part of the expense voucher form: its disposal logic, its toolbar and input controls,
' and the fields that hold voucher, payment, detail and folder data. Disposal first frees the
' designer's component container and then hands control to BaseForm. The nullable code fields and
' the voucher-type field can stay empty, so "not set" is kept apart from any real value.
Imports Common
Imports Common.Globals
Imports DAL

Imports System.ServiceModel
Imports Syncfusion.Windows.Forms.Tools
Imports Syncfusion.Windows.Forms.Grid.Grouping
Imports System.Math

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmExpense
    Inherits BaseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only when disposing is True, so a finalizer-driven call with
        ' False does not touch other managed objects.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so BaseForm's own cleanup always happens after the container is
        ' freed.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods declared with Handles bind to these controls' events.
    ''' </summary>
    Friend WithEvents CtrMyLabel4 As ctrMyLabel
    Friend WithEvents btnOpen As Guna.UI.WinForms.GunaTileButton
    Friend WithEvents txtMoneyRelatedTo As ctrTextBox
    Friend WithEvents btnAddAlert_Voucher As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents btn_I_DeleteInv As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents btn_I_ReceivedAll As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents btnUP_Folder As Bunifu.Framework.UI.BunifuImageButton
    Friend WithEvents SfToolTip1 As Syncfusion.Windows.Forms.SfToolTip
    Friend WithEvents cboMonths As ctrComboBox
    Friend WithEvents txtYear As ctrTextBox
    Friend WithEvents btnUP_FIN As Bunifu.Framework.UI.BunifuImageButton
    Friend WithEvents UC_Fav1 As UC_Fav

    Private objExecutionMethodData As VoucherMasteData
    Private _lstInvMasterData As SerializableList(Of VoucherMasteData)
    Private lstPaymentData As SerializableList(Of VoucherMasterPaymentData)
    Private objExecutionMethodDetailsData As VoucherDetailsData
    Private lstVoucherDetailsData As SerializableList(Of VoucherDetailsData)
    Public _objEnumSelectedOperation As Globals.LookUpOperationEnm
    Private _blnSucessOperation As Boolean
    ''' <summary>
    ''' Because the event is Private, only this class can subscribe to or raise it.
    ''' </summary>
    Private Event btnOpenLookupClosed As btnOpenLookupClosedEventHandler
    Private lstTemp As SerializableList(Of VoucherMasteData)
    Public finlookupForm As frmFinLookUp
    Private lstTempreport As SerializableList(Of VoucherMasteData)
    ''' <summary>
    ''' Nothing here means no voucher type is selected, which no VoucherTypes member can express.
    ''' </summary>
    Private _intInvoiceType As Nullable(Of Globals.VoucherTypes)
    Private BochNoString As String
    Private _strSendVoucherNo As String
    Private PaymentForm As frmPayments
    Private AlertForm As frmAllAlerts
    Private lstFolder As SerializableList(Of FTP_FolderData)
    Private _IsPostedInvoice As Boolean
    ''' <summary>
    ''' Dim at class level declares Private fields, like the Private declarations above.
    ''' </summary>
    Dim _intCaseCode As Nullable(Of Long)
    Dim _intContractCode As Nullable(Of Long)
    Dim _intRelatedCode As Nullable(Of Long)
    Dim _intRelated_Category As Nullable(Of Long)
    Dim _OpenFrom_UC_ShowSummary As Boolean
    Dim _strDesc_RelatedName As String
    Dim objCaseFileData As FTP_FileData
    Dim objCaseFolderData As FTP_FolderData

    Dim IsSuccessTrans As Boolean

    Dim _intFileFolderCode As Nullable(Of Long)
End Class
