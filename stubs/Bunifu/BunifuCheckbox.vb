' Stand-in for Bunifu.Framework.UI.BunifuCheckbox (Bunifu is not served by a registry here): a check box that also raises OnChange.
Namespace Bunifu.Framework.UI
    Public Class BunifuCheckbox
        Inherits CheckBox
        Public Event OnChange As EventHandler
        Public Property ChechedOffColor As Color
        Public Property CheckedOnColor As Color

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            MyBase.OnCheckedChanged(e)
            RaiseEvent OnChange(Me, e)
        End Sub
    End Class
End Namespace
