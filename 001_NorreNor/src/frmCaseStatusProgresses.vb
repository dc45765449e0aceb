' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmCaseStatusProgresses
    Inherits BaseForm

    Public Property intCaseCodeSP As Long?

    Public Sub New()
        Name = "frmCaseStatusProgresses"
    End Sub

    Private Sub frmCaseStatusProgresses_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenStatusProgress = False
    End Sub
End Class
