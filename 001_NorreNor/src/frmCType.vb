' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmCType
    Inherits BaseForm

    Public Property intRegBook As Long?

    Public Sub New()
        Name = "frmCType"
    End Sub

    Private Sub frmCType_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenCType = False
    End Sub
End Class
