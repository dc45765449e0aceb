' The shortcuts pane the old MDI shell opens (its shortcut item and LeftMenuForm), not built yet: the class, with the members its callers use.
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
