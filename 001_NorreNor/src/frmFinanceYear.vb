' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmFinanceYear
    Inherits BaseForm

    Public Sub New()
        Name = "frmFinanceYear"
    End Sub

    Private Sub frmFinanceYear_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenFinanceYear = False
    End Sub
End Class
