' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmCustomCType
    Inherits BaseForm

    Public Sub New()
        Name = "frmCustomCType"
    End Sub

    Private Sub frmCustomCType_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenCType_CustomField = False
    End Sub
End Class
