' Stand-in for Guna.UI2.WinForms.Guna2ToggleSwitch (Guna UI2 is not served by a registry here): a WinForms
' CheckBox, so a click toggles Checked and raises CheckedChanged; the on/off looks are plain properties.
Imports Guna.UI2.WinForms.Suite

Namespace Guna.UI2.WinForms
    Public Class Guna2ToggleSwitch
        Inherits CheckBox
        Public ReadOnly Property CheckedState As New ControlStateLook
        Public ReadOnly Property ShadowDecoration As New ShadowLook
        Public ReadOnly Property UncheckedState As New ControlStateLook
    End Class
End Namespace
