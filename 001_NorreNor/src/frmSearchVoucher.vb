' Declares the controls and fields of a form derived from BaseForm: filter inputs (a users lookup,
' two date pickers, type, status and category combos), export picture boxes, a page-size combo and
' a progress bar, plus fields for voucher data, a lookup operation and export options. Dispose
' frees the component container, then always hands off to the base form.
Option Strict On
Imports System.ComponentModel
Imports Bunifu
Imports Guna.UI.WinForms
Imports Syncfusion.WinForms.DataGrid
Imports Syncfusion.DocIO.DLS
Imports Syncfusion.DocIO
Imports System.Threading
Imports Common
Imports Common.Globals
Imports Syncfusion.XlsIO.Parser

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmSearchVoucher
    Inherits BaseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only when disposing is True and it was created; on the
        ' finalizer path (disposing False) managed objects are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs even when components is Nothing, so BaseForm cleanup is never skipped.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring controls WithEvents lets Handles clauses bind their events to methods.
    ''' </summary>
    Friend WithEvents Label2 As Label
    Friend WithEvents TTip As ToolTip
    Friend WithEvents pnlBody As Panel
    Friend WithEvents pnlHeader As Panel
    Friend WithEvents pnlFooter As Panel
    Friend WithEvents ctrPartyName As ctrUsersLookup
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents CtrLabel3 As ctrLabel
    Friend WithEvents dtpFrm As ctrDateTime
    Friend WithEvents CtrLabel2 As ctrLabel
    Friend WithEvents dtpTo As ctrDateTime
    Friend WithEvents CtrOpenReport3 As ctrOpenReport
    Friend WithEvents CtrOpenReport2 As ctrOpenReport
    Friend WithEvents Panel2 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents CtrOpenReport1 As ctrOpenReport
    Friend WithEvents Label4 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents pnlMybnt As Panel
    Friend WithEvents btnGetCase As Guna.UI.WinForms.GunaButton
    Friend WithEvents cboVStatus As ctrComboBox
    Friend WithEvents cboVType As ctrComboBox
    Friend WithEvents GPB_PrintPDF As Guna.UI.WinForms.GunaPictureBox
    Friend WithEvents GPD_PrintExcel As Guna.UI.WinForms.GunaPictureBox
    Friend WithEvents switchOnlySelected As Guna.UI.WinForms.GunaGoogleSwitch
    Friend WithEvents Label3 As Label
    Friend WithEvents btnOpen As Guna.UI.WinForms.GunaTileButton
    Friend WithEvents txtMoneyRelatedTo As ctrTextBox
    Friend WithEvents cboRelatedCategory As ctrComboBox
    Friend WithEvents CtrMyLabel4 As ctrMyLabel
    Friend WithEvents CtrScreenOpener1 As ctrScreenOpener
    Friend WithEvents lblCount As Label
    Friend WithEvents ProgressBarAdv1 As Syncfusion.Windows.Forms.Tools.ProgressBarAdv
    Friend WithEvents Label5 As Label
    Friend WithEvents cboPageSize As Syncfusion.WinForms.ListView.SfComboBox

    ''' <summary>
    ''' Holds a single VoucherMasteData, while lstCompanyData below is a public list of the same
    ''' type.
    ''' </summary>
    Private objExecutionMethodData As VoucherMasteData
    Public lstCompanyData As SerializableList(Of VoucherMasteData)
    Public objEnumSelectedOperation As LookUpOperationEnm
    Private _blnSucessOperation As Boolean

    ''' <summary>
    ''' Any subscriber attached through AddHandler or Handles receives this event when it is raised.
    ''' </summary>
    Public Event btnOpenLookupClosed As btnOpenLookupClosedEventHandler

    Private finlookupForm As frmFinLookUp
    Public InvoiceForm As frmVoucherMaster
    Public ExpensForm As frmExpense

    Private _SearchFromDashBoard As SearchFromDashBoard
    ''' <summary>
    ''' Nullable, so Nothing means no status was given, which differs from a status of 0.
    ''' </summary>
    Private _DB_StatusV As Long?
    ''' <summary>
    ''' A class-level Dim is Private by default, like the fields around it.
    ''' </summary>
    Dim xperc As Double

    ''' <summary>
    ''' Excel and PDF export settings are kept as separate fields, one per export format.
    ''' </summary>
    Private exportingOptions_Excel As Syncfusion.WinForms.DataGridConverter.ExcelExportingOptions
    Private exportingOptions_PDF As Syncfusion.WinForms.DataGridConverter.PdfExportingOptions
    Private strMyPdfHeader As String

End Class
