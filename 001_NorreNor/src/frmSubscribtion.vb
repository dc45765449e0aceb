' Partial class declaration for a form derived from BaseForm. It disposes the designer's component
' container and declares form-level state: voucher master, detail and payment data and lists,
' lookup settings, references to other forms, FTP folder and file data, and optional numeric
' codes.
Imports Common
Imports DAL
Imports System.ServiceModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmSubscribtion
    Inherits BaseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

        ' The container is disposed only on an explicit dispose, and only if it was created; the
        ' finalizer path passes disposing as False and leaves managed components untouched.
        If disposing AndAlso components IsNot Nothing Then

            components.Dispose()

        End If

        ' The base call runs on both paths, so BaseForm's own cleanup always happens.
        MyBase.Dispose(disposing)

    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private objExecutionMethodData As Common.VoucherMasteData
    Private lstInvMasterData As Common.SerializableList(Of Common.VoucherMasteData)
    Private lstPaymentData As Common.SerializableList(Of Common.VoucherMasterPaymentData)
    Private objExecutionMethodDetailsData As Common.VoucherDetailsData
    Private lstVoucherDetailsData As Common.SerializableList(Of Common.VoucherDetailsData)
    Public _objEnumSelectedOperation As Globals.LookUpOperationEnm
    Private _blnSucessOperation As Boolean
    ''' <summary>
    ''' Handlers must match the btnOpenLookupClosedEventHandler delegate signature.
    ''' </summary>
    Public Event btnOpenLookupClosed As btnOpenLookupClosedEventHandler
    Private lstTemp As SerializableList(Of VoucherMasteData)
    Public finlookupForm As frmFinLookUp
    Private lstTempreport As SerializableList(Of VoucherMasteData)
    ''' <summary>
    ''' Nullable, so Nothing (HasValue False) can mean no voucher type selected, apart from every
    ''' enum value.
    ''' </summary>
    Private _intInvoiceType As System.Nullable(Of Globals.VoucherTypes)
    Private BochNoString As String
    Private _strSendVoucherNo As String
    Private PaymentForm As frmPayments
    Private AlertForm As frmAllAlerts
    Private lstFolder As SerializableList(Of FTP_FolderData)
    Private _IsPostedInvoice As Boolean
    ''' <summary>
    ''' Each Nullable(Of Int64) code below uses Nothing for "no code set" rather than reserving a
    ''' number such as 0.
    ''' </summary>
    Private _intCaseCode As System.Nullable(Of Int64)
    Private _intContractCode As System.Nullable(Of Int64)
    Private _intRelatedCode As System.Nullable(Of Int64)
    Private _intRelated_Category As System.Nullable(Of Int64)
    Private _OpenFrom_UC_ShowSummary As Boolean
    Private _strDesc_RelatedName As String
    Private objCaseFileData As FTP_FileData
    Private objCaseFolderData As FTP_FolderData
    Private IsSuccessTrans As Boolean
    Private _intFileFolderCode As System.Nullable(Of Int64)
End Class
