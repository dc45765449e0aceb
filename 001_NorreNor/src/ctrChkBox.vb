''' <summary>
''' Wraps the checkbox chkActive, showing a one-second keyboard hint on focus and raising
''' evChkBoxClicked whenever its state changes, whether by the Space key or otherwise; Enter sends a
''' Tab to move focus onward.
''' </summary>
Public Class ctrChkBox

    Private Sub chkActive_Enter(sender As Object, e As EventArgs) Handles chkActive.Enter
        Guna2HtmlToolTip1.Show("Click Space to Enter", sender, 1000)
    End Sub

    Public Event evChkBoxClicked()
    Private Sub chkActive_KeyPress(sender As Object, e As KeyPressEventArgs) Handles chkActive.KeyPress
        ' The key codes can be compared against the character because Keys.Space is 32 and
        ' Keys.Enter is 13, the codes of space and carriage return.
        Select Case AscW(e.KeyChar)
            Case Keys.Space
                If chkActive.Checked Then
                    chkActive.Checked = False
                    RaiseEvent evChkBoxClicked()
                Else
                    chkActive.Checked = True
                    RaiseEvent evChkBoxClicked()
                End If
            Case Keys.Enter
                SendKeys.Send("{TAB}")
        End Select
    End Sub

    Private Sub chkActive_OnChange(sender As Object, e As EventArgs) Handles chkActive.OnChange
        RaiseEvent evChkBoxClicked()
    End Sub
End Class
