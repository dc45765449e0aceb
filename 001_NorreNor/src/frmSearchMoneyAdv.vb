' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmSearchMoneyAdv
    Inherits BaseForm

    Public Sub New()
        Name = "frmSearchMoneyAdv"
    End Sub

    Private Sub frmSearchMoneyAdv_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenSearchCaseMoney = False
    End Sub
End Class
