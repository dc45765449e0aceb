' Stand-in for Syncfusion.WinForms.DataGridConverter (Syncfusion is not served by a registry here): the
' forms only declare the grid's Excel and PDF export options and never export, so these are plain classes.
Namespace Syncfusion.WinForms.DataGridConverter
    Public Class ExcelExportingOptions
    End Class

    Public Class PdfExportingOptions
    End Class
End Namespace
