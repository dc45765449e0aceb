' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmCompany
    Inherits BaseForm

    Public Sub New()
        Name = "frmCompany"
    End Sub

    Private Sub frmCompany_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenCompanyCreate = False
    End Sub
End Class
