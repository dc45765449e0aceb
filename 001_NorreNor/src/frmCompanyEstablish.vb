' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmCompanyEstablish
    Inherits BaseForm

    Public Sub New()
        Name = "frmCompanyEstablish"
    End Sub

    Private Sub frmCompanyEstablish_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenCCompanyEstablish = False
    End Sub
End Class
