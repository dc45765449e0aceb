' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmUsers
    Inherits BaseForm

    Public Sub New()
        Name = "frmUsers"
    End Sub

    Private Sub frmUsers_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenUsers = False
    End Sub
End Class
