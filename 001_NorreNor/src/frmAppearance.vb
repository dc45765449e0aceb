' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmAppearance
    Inherits BaseForm

    Public Property intCourtID As Long?
    Public Property intLocationID As Long?

    Public Sub New()
        Name = "frmAppearance"
    End Sub

    Private Sub frmAppearance_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenAppearance = False
    End Sub
End Class
