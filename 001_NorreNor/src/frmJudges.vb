' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmJudges
    Inherits BaseForm

    Public Property intCourtID As Long?
    Public Property intLocationID As Long?

    Public Sub New()
        Name = "frmJudges"
    End Sub

    Private Sub frmJudges_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenJudges = False
    End Sub
End Class
