' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmCompanyType
    Inherits BaseForm

    Public Sub New()
        Name = "frmCompanyType"
    End Sub

    Private Sub frmCompanyType_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenCCompanyType = False
    End Sub
End Class
