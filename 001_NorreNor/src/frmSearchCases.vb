' Designer half of the search form: it disposes the designer component container along with the
' form and declares the form's controls, plus fields for case lists, the selected lookup
' operation, a linked case form and Excel/PDF export options.
Imports Common
Imports Google.Apis.Calendar.v3.Data

Imports Guna.UI.WinForms
Imports Common.Globals
Imports Syncfusion.WinForms.DataGridConverter
Imports Syncfusion.DataSource
Imports Syncfusion.Pdf
Imports Syncfusion.DocIO.DLS
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSearchCases
    Inherits BaseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose call and only when it was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in both paths, after the container, so BaseForm still releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GPB_PrintPDF As Guna.UI.WinForms.GunaPictureBox
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents CtrTextBox1 As ctrTextBox
    Friend WithEvents CtrLabel2 As ctrLabel

    Dim objExecutionMethodData As CaseData
    Dim lstCaseData As SerializableList(Of CaseData)

    Public objEnumSelectedOperation As LookUpOperationEnm
    Private _blnSucessOperation As Boolean
    Public CaseForm As frmCase
    Dim lstTempPaging As SerializableList(Of CaseData)
    Dim lstCaseGroupSum As SerializableList(Of CaseData)
    Dim _SearchFromDashBoard As SearchFromDashBoard
    ''' <summary>
    ''' Nullable, so an unset year stays distinct from zero.
    ''' </summary>
    Dim _intDBYear As Long?
    Dim _objTheParty As ParticipantData
    Dim exportingOptions_Excel As ExcelExportingOptions
    Dim exportingOptions_PDF As PdfExportingOptions
    Dim strMyPdfHeader As String
End Class
