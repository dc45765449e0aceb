' Stands in for Microsoft's report viewer for WinForms, namespace Microsoft.Reporting.WinForms
' (outside library, not served here). It renders no report definition: it shows the report's
' parameters and each of its data sources as a table, a DataGridView per data source.
Imports System.Collections.ObjectModel

Namespace Microsoft.Reporting.WinForms

    Public Enum ZoomMode
        FullPage = 0
        PageWidth
        Percent
    End Enum

    Public Enum DisplayMode
        Normal = 0
        PrintLayout
    End Enum

    ''' <summary>One named data set of a report: a list, a DataTable or any other bindable value.</summary>
    Public Class ReportDataSource
        Public Sub New(name As String, value As Object)
            Me.Name = name
            Me.Value = value
        End Sub
        Public Property Name As String
        Public Property Value As Object
    End Class

    Public Class ReportDataSourceCollection
        Inherits Collection(Of ReportDataSource)
    End Class

    Public Class ReportParameter
        Public Sub New(name As String, value As String)
            Me.Name = name
            Values.Add(value)
        End Sub
        Public Property Name As String
        Public ReadOnly Property Values As New List(Of String)
    End Class

    Public Class RenderingCompleteEventArgs
        Inherits EventArgs
        Public Sub New(exception As Exception)
            Me.Exception = exception
        End Sub
        Public ReadOnly Property Exception As Exception
    End Class

    ''' <summary>The report the viewer shows; Refresh has the viewer show it again.</summary>
    Public Class LocalReport
        Private ReadOnly _viewer As ReportViewer
        Private ReadOnly _parameters As New List(Of ReportParameter)

        Friend Sub New(viewer As ReportViewer)
            _viewer = viewer
        End Sub

        Public ReadOnly Property DataSources As New ReportDataSourceCollection
        Public Property ReportEmbeddedResource As String
        Public Property EnableExternalImages As Boolean

        ''' <summary>Sets the given parameters; one of the same name is replaced.</summary>
        Public Sub SetParameters(parameters As IEnumerable(Of ReportParameter))
            For Each p In parameters
                _parameters.RemoveAll(Function(x) String.Equals(x.Name, p.Name, StringComparison.OrdinalIgnoreCase))
                _parameters.Add(p)
            Next
        End Sub

        Public Function GetParameters() As IList(Of ReportParameter)
            Return _parameters.AsReadOnly()
        End Function

        Public Sub Refresh()
            _viewer.RefreshReport()
        End Sub
    End Class

    Public Class ReportViewer
        Inherits System.Windows.Forms.UserControl

        Private ReadOnly _pages As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown, .WrapContents = False}

        Public Event RenderingComplete(sender As Object, e As RenderingCompleteEventArgs)

        Public Sub New()
            LocalReport = New LocalReport(Me)
            Controls.Add(_pages)
        End Sub

        Public ReadOnly Property LocalReport As LocalReport
        Public Property ZoomMode As ZoomMode = ZoomMode.PageWidth
        Public ReadOnly Property DisplayMode As DisplayMode

        Public Sub SetDisplayMode(mode As DisplayMode)
            _DisplayMode = mode
        End Sub

        ''' <summary>Shows the parameters, then one titled table per data source, and raises RenderingComplete.</summary>
        Public Sub RefreshReport()
            Dim failure As Exception = Nothing
            _pages.SuspendLayout()
            Try
                For Each c As Control In _pages.Controls.Cast(Of Control).ToList()
                    c.Dispose()
                Next
                _pages.Controls.Clear()
                Dim params = LocalReport.GetParameters()
                If params.Count > 0 Then
                    Dim table As New DataTable()
                    table.Columns.Add("Name")
                    table.Columns.Add("Value")
                    For Each p In params
                        table.Rows.Add(p.Name, String.Join(", ", p.Values))
                    Next
                    AddTable(LocalReport.ReportEmbeddedResource, table)
                End If
                For Each ds In LocalReport.DataSources
                    AddTable(ds.Name, ds.Value)
                Next
            Catch ex As Exception
                failure = ex
            Finally
                _pages.ResumeLayout()
            End Try
            RaiseEvent RenderingComplete(Me, New RenderingCompleteEventArgs(failure))
        End Sub

        Private Sub AddTable(title As String, value As Object)
            Dim width = Math.Max(200, _pages.ClientSize.Width - 25)
            _pages.Controls.Add(New Label With {.Text = title, .AutoSize = True, .Font = New Font(Font, FontStyle.Bold)})
            Dim grid As New DataGridView With {
                .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
                .Width = width, .Height = 200, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells}
            If value IsNot Nothing Then
                Dim rows As New BindingSource With {.DataSource = value}
                grid.DataSource = rows
                grid.Height = Math.Min(400, grid.ColumnHeadersHeight + (rows.Count + 1) * grid.RowTemplate.Height)
            End If
            _pages.Controls.Add(grid)
        End Sub
    End Class

End Namespace
