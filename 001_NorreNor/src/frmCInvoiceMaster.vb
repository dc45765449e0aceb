' Declares the state for an invoice master form built on BaseForm: invoice master and detail
' records with their lists, the current lookup operation, and optional paging and invoice-type
' values. The constructor builds the designer controls, and Dispose releases the designer
' component container before the base form's own cleanup.
Imports Common.Globals
Imports System.ComponentModel
Imports Syncfusion.XlsIO
Imports Common
Imports System.Drawing.Printing
Imports Microsoft.Reporting.WinForms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCInvoiceMaster
    Inherits BaseForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents CtrMyLabel3 As ctrMyLabel

#Region "Declarations"
    Private objExecutionMethodData As Common.InvoiceMasteData
    Private lstInvMasterData As New Common.SerializableList(Of Common.InvoiceMasteData)


    Private objExecutionMethodDetailsData As Common.InvoiceDetailsData
    Private lstInvoiceDetailsData As New Common.SerializableList(Of Common.InvoiceDetailsData)


    ''' <summary>
    ''' Starts as Add until a caller changes it; being Public, other forms can set it before showing
    ''' this one.
    ''' </summary>
    Public _objEnumSelectedOperation As LookUpOperationEnm = LookUpOperationEnm.Add
    Private _blnSucessOperation As Boolean
    Public Event btnOpenLookupClosed As btnOpenLookupClosedEventHandler
    Private lstTempPaging As New Common.SerializableList(Of Common.InvoiceMasteData)

    Private lstTemp As New Common.SerializableList(Of Common.InvoiceMasteData)
    Public finlookupForm As frmFinLookUp
    Private xobject As InvoiceMasteData
    Private InvoiceDetails As frmCInvoiceDetail
    Private lstTempreport As New Common.SerializableList(Of Common.InvoiceMasteData)
    ''' <summary>
    ''' Nullable, so an unset value stays distinct from zero.
    ''' </summary>
    Private _intInvoiceType As Nullable(Of Long)
    Private _intPageNo As Nullable(Of Long)
    Private _intPageCount As Nullable(Of Long)
#End Region

#Region "Form Events"
    Public Sub New()

        ' InitializeComponent() calls are required by the Windows Form Designer.
        InitializeComponent()

    End Sub


#End Region

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is only created when the designer adds components. Managed objects are
        ' released only when disposing is True.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in every case so BaseForm's cleanup always happens.
        MyBase.Dispose(disposing)
    End Sub

End Class
