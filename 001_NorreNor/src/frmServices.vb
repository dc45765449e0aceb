' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmServices
    Inherits BaseForm

    Public Sub New()
        Name = "frmServices"
    End Sub

    Private Sub frmServices_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenServices = False
    End Sub
End Class
