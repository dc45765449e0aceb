' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmSearchPayments
    Inherits BaseForm

    Public Sub New()
        Name = "frmSearchPayments"
    End Sub

    Private Sub frmSearchPayments_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenPaymentsSearch = False
    End Sub
End Class
