' Designer partial of a popup form built on NorreNor.BaseForm; it frees the designer's component
' container on dispose and declares fields for case records, paged and grouped case lists, a
' lookup operation, a dashboard search value, a nullable year and Excel/PDF export settings.
Imports MarqueControl
Imports Microsoft.Reporting.WinForms
Imports Microsoft.SqlServer.Server
Imports Syncfusion.Compression
Imports Syncfusion.DocIO.ActiveLayout
Imports Syncfusion.DocIO.DLS
Imports Syncfusion.DocIO.Rendering
Imports Syncfusion.DocIO.ReportWriter
Imports Syncfusion.DocIO.XmlDocx
Imports Syncfusion.Licensing
Imports Syncfusion.Pdf.Interactive
Imports Syncfusion.WinForms.DataGridConverter
Imports VIBlend.Utilities
Imports VIBlend.WinForms.Controls
Imports VIBlend.WinForms.DataGridView

Imports ToolTip = VIBlend.WinForms.Controls.ToolTip

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSearchCases_PopupV2
    Inherits NorreNor.BaseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose call, not during finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base dispose runs in every case, so the form's own resources are released even when
        ' the container is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region "Variables and Objects"


    Dim objExecutionMethodData As Common.CaseData
    Dim lstCaseData As Common.SerializableList(Of Common.CaseData)
    Public objEnumSelectedOperation As Common.Globals.LookUpOperationEnm
    Dim _blnSucessOperation As Boolean
    Public CaseForm As frmCase
    Dim lstTempPaging As Common.SerializableList(Of Common.CaseData)
    Dim lstCaseGroupSum As Common.SerializableList(Of Common.CaseData)
    Dim _SearchFromDashBoard As Common.Globals.SearchFromDashBoard

    ''' <summary>
    ''' Nullable, so having no year is kept apart from zero.
    ''' </summary>
    Dim _intDBYear As Nullable(Of Long)

    Dim exportingOptions_Excel As ExcelExportingOptions
    Dim exportingOptions_PDF As PdfExportingOptions
    Dim strMyPdfHeader As String
#End Region

End Class
