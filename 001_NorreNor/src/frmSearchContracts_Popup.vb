' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmSearchContracts_Popup
    Inherits BaseForm

    Public Sub New()
        Name = "frmSearchContracts_Popup"
    End Sub

    Private Sub frmSearchContracts_Popup_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenWorkSearch_Popup = False
    End Sub
End Class
