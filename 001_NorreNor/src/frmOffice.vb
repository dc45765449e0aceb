' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmOffice
    Inherits BaseForm

    Public Sub New()
        Name = "frmOffice"
    End Sub

    Private Sub frmOffice_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenOffice = False
    End Sub
End Class
