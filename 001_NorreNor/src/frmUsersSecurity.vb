' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmUsersSecurity
    Inherits BaseForm

    Public Sub New()
        Name = "frmUsersSecurity"
    End Sub

    Private Sub frmUsersSecurity_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenUserSecurity = False
    End Sub
End Class
