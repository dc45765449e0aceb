' frmSearchCases_Popup's page number and count, and the clearing its pager calls.
Partial Public Class frmSearchCases_Popup

    Private Property intPageNo As Nullable(Of Long)
        Get
            Return _intPageNo
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intPageNo = value
        End Set
    End Property

    Private Property intPageCount As Nullable(Of Long)
        Get
            Return _intPageCount
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intPageCount = value
        End Set
    End Property

    ''' <summary>After a page is shown: no row selected, the page number shown.</summary>
    Private Sub ClearForm()
        dgvExecutionMethod.ClearSelection()
        lblPageNo.Text = (If(intPageNo, 0) + 1).ToString() & " / " & If(intPageCount, 1).ToString()
    End Sub

End Class
