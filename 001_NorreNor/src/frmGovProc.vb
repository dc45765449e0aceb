' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmGovProc
    Inherits BaseForm

    Public Sub New()
        Name = "frmGovProc"
    End Sub

    Private Sub frmGovProc_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenGovProcs = False
    End Sub
End Class
