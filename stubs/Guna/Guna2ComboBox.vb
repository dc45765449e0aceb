' Stand-in for Guna.UI2.WinForms.Guna2ComboBox (Guna UI2 is not served by a registry here): a plain WinForms
' ComboBox; the border, fill, state and item looks are plain properties.
Imports Guna.UI2.WinForms.Suite

Namespace Guna.UI2.WinForms
    Public Class Guna2ComboBox
        Inherits ComboBox
        Public Property BorderColor As Color
        Public Property BorderRadius As Integer
        Public Property FillColor As Color
        Public Property FocusedColor As Color
        Public ReadOnly Property FocusedState As New ControlStateLook
        Public ReadOnly Property HoverState As New ControlStateLook
        Public ReadOnly Property ItemsAppearance As New ItemsLook
        Public ReadOnly Property ShadowDecoration As New ShadowLook
        Public Property TextAlign As HorizontalAlignment
    End Class
End Namespace
