' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmChartOfAccount
    Inherits BaseForm

    Public Sub New()
        Name = "frmChartOfAccount"
    End Sub

    Private Sub frmChartOfAccount_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenCOA = False
    End Sub
End Class
