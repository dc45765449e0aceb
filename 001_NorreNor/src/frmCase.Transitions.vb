' How frmCase shows and hides its panels.
Partial Public Class frmCase

    ''' <summary>
    ''' Shows or hides a panel (the link-case panel when a case is fetched or reset); the animation
    ''' kind is taken and not played.
    ''' </summary>
    Private Sub ShowHide_GunaTransitions(ByVal ctrl As Control, ByVal animation As Guna.UI2.AnimatorNS.AnimationType, ByVal showHide As Common.Globals.ShowHide)
        If showHide = Common.Globals.ShowHide.Show Then
            ctrl.Visible = True
        ElseIf showHide = Common.Globals.ShowHide.Hide Then
            ctrl.Visible = False
        End If
    End Sub

End Class
