' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmPartyType
    Inherits BaseForm

    Public Property intCourtType As Long?

    Public Sub New()
        Name = "frmPartyType"
    End Sub

    Private Sub frmPartyType_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenPartyType = False
    End Sub
End Class
