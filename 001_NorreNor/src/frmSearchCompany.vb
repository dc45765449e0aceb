' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmSearchCompany
    Inherits BaseForm

    Public Sub New()
        Name = "frmSearchCompany"
    End Sub

    Private Sub frmSearchCompany_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenCompanySearch = False
    End Sub
End Class
