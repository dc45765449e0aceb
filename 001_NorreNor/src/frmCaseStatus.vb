' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmCaseStatus
    Inherits BaseForm

    Public Sub New()
        Name = "frmCaseStatus"
    End Sub

    Private Sub frmCaseStatus_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenCaseStatus = False
    End Sub
End Class
