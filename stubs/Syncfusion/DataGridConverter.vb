' Stand-in for Syncfusion.WinForms.DataGridConverter (the SfDataGrid's Excel and PDF export), Syncfusion.XlsIO's
' ExcelEngine and Syncfusion.Pdf's PdfDocument (Syncfusion is not served by a registry here): an export takes the
' grid's visible columns (in display order, their header texts) and its rows as the grid shows them; the workbook
' is written as .xlsx by ClosedXML, the document as a PDF table by PDFsharp.
Imports System.IO
Imports System.Runtime.CompilerServices
Imports Syncfusion.WinForms.DataGrid

Namespace Syncfusion.WinForms.DataGridConverter
    Public Class ExcelExportingOptions
    End Class

    Public Class PdfExportingOptions
    End Class

    Public Module DataGridExcelExportExtension
        ''' <summary>One sheet: the header texts in row 1, then a row for each grid row.</summary>
        <Extension>
        Public Function ExportToExcel(grid As SfDataGrid, view As Syncfusion.Data.CollectionView, options As ExcelExportingOptions) As Syncfusion.XlsIO.ExcelEngine
            Dim book As New ClosedXML.Excel.XLWorkbook()
            Dim sheet = book.Worksheets.Add("Sheet1")
            Dim table = GridTable(grid)
            For r = 0 To table.Count - 1
                For c = 0 To table(r).Length - 1
                    sheet.Cell(r + 1, c + 1).Value = table(r)(c)
                Next
            Next
            Return New Syncfusion.XlsIO.ExcelEngine(book)
        End Function

        ''' <summary>The header texts, then each row's shown texts, of the visible columns.</summary>
        Friend Function GridTable(grid As SfDataGrid) As List(Of String())
            Dim cols = grid.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList()
            Dim table As New List(Of String()) From {cols.Select(Function(c) c.HeaderText).ToArray()}
            For Each row As DataGridViewRow In grid.Rows
                If row.Visible Then table.Add(cols.Select(Function(c) Convert.ToString(row.Cells(c.Index).FormattedValue)).ToArray())
            Next
            Return table
        End Function
    End Module

    Public Module DataGridPdfExportExtension
        ''' <summary>The grid as a table on landscape A4 pages, the header row on each page.</summary>
        <Extension>
        Public Function ExportToPdf(grid As SfDataGrid, options As PdfExportingOptions) As Syncfusion.Pdf.PdfDocument
            GridFonts.Use()
            Dim table = DataGridExcelExportExtension.GridTable(grid)
            Dim doc As New PdfSharp.Pdf.PdfDocument()
            Dim font As New PdfSharp.Drawing.XFont("Grid", 8)
            Dim page As PdfSharp.Pdf.PdfPage = Nothing, gfx As PdfSharp.Drawing.XGraphics = Nothing
            Dim y As Double = 0, rowHeight As Double = 16, cellWidth As Double = 0
            For r = 1 To Math.Max(1, table.Count - 1)
                If page Is Nothing OrElse y + rowHeight > page.Height.Point - 30 Then
                    If gfx IsNot Nothing Then gfx.Dispose()
                    page = doc.AddPage()
                    page.Orientation = PdfSharp.PageOrientation.Landscape
                    gfx = PdfSharp.Drawing.XGraphics.FromPdfPage(page)
                    cellWidth = (page.Width.Point - 60) / Math.Max(1, table(0).Length)
                    y = 30
                    DrawRow(gfx, table(0), font, y, cellWidth, rowHeight, True)
                    y += rowHeight
                End If
                If r < table.Count Then
                    DrawRow(gfx, table(r), font, y, cellWidth, rowHeight, False)
                    y += rowHeight
                End If
            Next
            gfx.Dispose()
            Return New Syncfusion.Pdf.PdfDocument(doc)
        End Function

        Private Sub DrawRow(gfx As PdfSharp.Drawing.XGraphics, cells As String(), font As PdfSharp.Drawing.XFont, y As Double, cellWidth As Double, rowHeight As Double, header As Boolean)
            For c = 0 To cells.Length - 1
                Dim rect As New PdfSharp.Drawing.XRect(30 + c * cellWidth, y, cellWidth, rowHeight)
                If header Then gfx.DrawRectangle(PdfSharp.Drawing.XBrushes.LightGray, rect)
                gfx.DrawRectangle(PdfSharp.Drawing.XPens.Gray, rect)
                gfx.DrawString(cells(c), font, PdfSharp.Drawing.XBrushes.Black, New PdfSharp.Drawing.XRect(rect.X + 2, rect.Y, rect.Width - 4, rect.Height), PdfSharp.Drawing.XStringFormats.CenterLeft)
            Next
        End Sub
    End Module

    ''' <summary>PDFsharp's fonts: every face is one TrueType file of this machine that holds Arabic (Tahoma or Arial on
    ''' Windows, DejaVu Sans elsewhere).</summary>
    Friend Class GridFonts
        Implements PdfSharp.Fonts.IFontResolver
        Private Shared _file As String

        Friend Shared Sub Use()
            If _file IsNot Nothing Then Return
            Dim winFonts = Environment.GetFolderPath(Environment.SpecialFolder.Fonts)
            _file = {Path.Combine(winFonts, "tahoma.ttf"), Path.Combine(winFonts, "arial.ttf"), "/usr/share/fonts/truetype/dejavu/DejaVuSans.ttf"}.FirstOrDefault(AddressOf File.Exists)
            If _file Is Nothing Then _file = Directory.GetFiles("/usr/share/fonts", "*.ttf", SearchOption.AllDirectories).First()
            PdfSharp.Fonts.GlobalFontSettings.FontResolver = New GridFonts()
        End Sub

        Public Function ResolveTypeface(familyName As String, isBold As Boolean, isItalic As Boolean) As PdfSharp.Fonts.FontResolverInfo Implements PdfSharp.Fonts.IFontResolver.ResolveTypeface
            Return New PdfSharp.Fonts.FontResolverInfo("Grid")
        End Function

        Public Function GetFont(faceName As String) As Byte() Implements PdfSharp.Fonts.IFontResolver.GetFont
            Return File.ReadAllBytes(_file)
        End Function
    End Class
End Namespace

Namespace Syncfusion.XlsIO
    ''' <summary>What an Excel export gives: its workbooks (one).</summary>
    Public Class ExcelEngine
        Friend Sub New(book As ClosedXML.Excel.XLWorkbook)
            Excel.Workbooks.Add(New Workbook(book))
        End Sub
        Public ReadOnly Property Excel As New ExcelApplication
    End Class

    Public Class ExcelApplication
        Public ReadOnly Property Workbooks As New List(Of Workbook)
    End Class

    Public Class Workbook
        Private ReadOnly _book As ClosedXML.Excel.XLWorkbook
        Friend Sub New(book As ClosedXML.Excel.XLWorkbook)
            _book = book
        End Sub
        Public Sub SaveAs(fileName As String)
            _book.SaveAs(fileName)
        End Sub
    End Class
End Namespace

Namespace Syncfusion.Pdf
    ''' <summary>What a PDF export gives: the document, saved to a file.</summary>
    Public Class PdfDocument
        Private ReadOnly _doc As PdfSharp.Pdf.PdfDocument
        Friend Sub New(doc As PdfSharp.Pdf.PdfDocument)
            _doc = doc
        End Sub
        Public Sub Save(fileName As String)
            _doc.Save(fileName)
        End Sub
    End Class
End Namespace
