' Designer-side half of the payments form: the constructor builds the controls, Dispose releases
' the component container before the base form, and the fields hold grid columns plus working
' state for payment and voucher master lists, lookups, paging and FTP folder and file records.
Imports System.ComponentModel
Imports Common
Imports Guna.UI.WinForms
Imports Syncfusion.WinForms.DataGrid.Enums
Imports System.Data.SqlClient
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPayments
    Inherits BaseForm

    ''' <summary>
    ''' Controls exist only after InitializeComponent runs, so any setup must follow this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The check runs only for an explicit dispose, and skips disposal when the designer
        ' created no container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is disposed on both paths, including when disposing is False.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents so handlers with Handles clauses can attach to these grid columns.
    ''' </summary>
    Friend WithEvents strPaymentType As DataGridViewTextBoxColumn
    Friend WithEvents intPStatus As DataGridViewCheckBoxColumn
    Friend WithEvents مصدر As DataGridViewCheckBoxColumn
    Friend WithEvents dtmPayDate As DataGridViewTextBoxColumn
    Friend WithEvents dtmLastUpdateDate As DataGridViewTextBoxColumn
    Friend WithEvents strLastUpdatedBy As DataGridViewTextBoxColumn

    Private objExecutionMethodData As VoucherMasterPaymentData
    Private objExecutionMethodData_VM As VoucherMasteData
    ''' <summary>
    ''' The lists start empty rather than Nothing, so items can be added without a null check.
    ''' </summary>
    Private _lstPaymentData As New SerializableList(Of VoucherMasterPaymentData)
    Private _lstVoucherMasterData As New SerializableList(Of VoucherMasteData)
    Public _objEnumSelectedOperation As Common.Globals.LookUpOperationEnm = Common.Globals.LookUpOperationEnm.None
    Private _blnSucessOperation As Boolean
    ''' <summary>
    ''' A Private event, so only this class can raise or handle it.
    ''' </summary>
    Private Event btnOpenLookupClosed As btnOpenLookupClosedEventHandler
    Private lstTempPaging As New SerializableList(Of VoucherMasterPaymentData)
    Private lstTemp As New SerializableList(Of VoucherMasterPaymentData)
    Public finlookupForm As frmFinLookUp
    Private xobject As Common.VoucherMasterPaymentData
    Private InvoiceDetails As frmCInvoiceDetail
    Private lstTempreport As New SerializableList(Of VoucherMasterPaymentData)
    ''' <summary>
    ''' Nothing here means no invoice type has been set.
    ''' </summary>
    Private _intInvoiceType As Common.Globals.VoucherTypes?
    Private _strSendVoucherNo As String
    Private _enmVoucherDebitCredit As Common.Globals.VoucherDebitCredit
    Private lstFolder As SerializableList(Of FTP_FolderData)
    Private _strPaymentBehav As String
    Private _TotalPaidReceive As Double?
    ''' <summary>
    ''' Nullable page counters stay Nothing until paging assigns them.
    ''' </summary>
    Private _intPageNo As Long?
    Private _intPageCount As Long?
    Private objCaseFileData As FTP_FileData
    Private objCaseFolderData As FTP_FolderData
    Private IsSuccessTrans As Boolean = False
    Private _intFileFolderCode As Long?

End Class
