' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmCaseType
    Inherits BaseForm

    Public Sub New()
        Name = "frmCaseType"
    End Sub

    Private Sub frmCaseType_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenCaseType = False
    End Sub
End Class
