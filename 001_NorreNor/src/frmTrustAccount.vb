' Designer-side part of the trust account form: it frees the component container when the form is
' disposed, declares two check box grid columns, and holds the working fields that the rest of the
' partial class shares.
Imports Common
Imports Common.Globals

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmTrustAccount
    Inherits NorreNor.BaseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit dispose, not during finalization, when
        ' managed objects may already be gone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths so the form's own resources are always released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Column1 As DataGridViewCheckBoxColumn
    Friend WithEvents Column2 As DataGridViewCheckBoxColumn

#Region "  Private Variables  "

    ''' <summary>
    ''' Nullable, so a total not yet computed differs from a total of zero.
    ''' </summary>
    Private _TotalSavedInv_Col As Nullable(Of Double)
    Private objExecutionMethodData As TrustAccountData
    ''' <summary>
    ''' Created at declaration, so the list exists from construction onward.
    ''' </summary>
    Private _lstTransData As New SerializableList(Of TrustAccountData)
    Public _objEnumSelectedOperation As LookUpOperationEnm = LookUpOperationEnm.None

    Private _blnSucessOperation As Boolean
    Public Event btnOpenLookupClosed As btnOpenLookupClosedEventHandler

    Private lstTempPaging As New SerializableList(Of TrustAccountData)
    Private lstTemp As New SerializableList(Of TrustAccountData)
    Public finlookupForm As frmFinLookUp
    Dim xobject As TrustAccountData
    Private InvoiceDetails As frmCInvoiceDetail
    Dim lstTempreport As New SerializableList(Of TrustAccountData)
    Private _intInvoiceType As Nullable(Of VoucherTypes)
    Private _strSendVoucherNo As String
    Private _enmVoucherDebitCredit As VoucherDebitCredit
    Private lstFolder As SerializableList(Of FTP_FolderData)
    Private _strTransBehav As String
    Private _TotalPaidReceive As Nullable(Of Double)
    Private _TotalTransfered As Nullable(Of Double)
    Private _intPageNo As Nullable(Of Int64)
    Private _intPageCount As Nullable(Of Int64)

#End Region

    ''' <summary>
    ''' InitializeComponent builds the designer controls, so any code that touches them must run
    ''' after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
