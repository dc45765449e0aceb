' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmSearchBasicExpenss
    Inherits BaseForm

    Public Sub New()
        Name = "frmSearchBasicExpenss"
    End Sub

    Private Sub frmSearchBasicExpenss_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenBaseExpSearch = False
    End Sub
End Class
