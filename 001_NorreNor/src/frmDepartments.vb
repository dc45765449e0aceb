' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmDepartments
    Inherits BaseForm

    Public Sub New()
        Name = "frmDepartments"
    End Sub

    Private Sub frmDepartments_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenDepartments = False
    End Sub
End Class
