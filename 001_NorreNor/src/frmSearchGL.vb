' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmSearchGL
    Inherits BaseForm

    Public Sub New()
        Name = "frmSearchGL"
    End Sub

    Private Sub frmSearchGL_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenSearchTrans = False
    End Sub
End Class
