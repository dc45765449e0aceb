' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmLeftMenu
    Inherits Form

    Public Sub New()
        Name = "frmLeftMenu"
        ' MDIMain finds this pane by its caption.
        Text = "شاشة الاختصارات"
    End Sub

    Private Sub frmLeftMenu_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenShortCut = False
    End Sub
End Class
