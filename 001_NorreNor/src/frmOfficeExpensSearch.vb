' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmOfficeExpensSearch
    Inherits BaseForm

    Public Sub New()
        Name = "frmOfficeExpensSearch"
    End Sub

    Private Sub frmOfficeExpensSearch_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenOfficeExpensSearch = False
    End Sub
End Class
