' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmEmpSalary
    Inherits BaseForm

    Public Sub New()
        Name = "frmEmpSalary"
    End Sub

    Private Sub frmEmpSalary_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenEMPSalary = False
    End Sub
End Class
