' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmRate
    Inherits BaseForm

    Public Sub New()
        Name = "frmRate"
    End Sub

    Private Sub frmRate_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenRate = False
    End Sub
End Class
