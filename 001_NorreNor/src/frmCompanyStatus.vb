' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmCompanyStatus
    Inherits BaseForm

    Public Sub New()
        Name = "frmCompanyStatus"
    End Sub

    Private Sub frmCompanyStatus_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenCCompanyStatus = False
    End Sub
End Class
