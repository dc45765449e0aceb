' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmRegBook
    Inherits BaseForm

    Public Sub New()
        Name = "frmRegBook"
    End Sub

    Private Sub frmRegBook_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenRegBook = False
    End Sub
End Class
