' Stand-in for Guna.UI.WinForms.GunaGradientButton (Guna UI is not served by a registry here):
' a plain WinForms Button; the gradient and hover colours are kept as plain properties.

Namespace Guna.UI.WinForms
    Public Class GunaGradientButton
        Inherits Button
        Public Property AnimationHoverSpeed As Single
        Public Property AnimationSpeed As Single
        Public Property BaseColor1 As Color
        Public Property BaseColor2 As Color
        Public Property BorderColor As Color
        Public Property FocusedColor As Color
        Public Property ImageSize As Size
        Public Property OnHoverBaseColor1 As Color
        Public Property OnHoverBaseColor2 As Color
        Public Property OnHoverBorderColor As Color
        Public Property OnHoverForeColor As Color
        Public Property OnHoverImage As Image
        Public Property OnPressedColor As Color
    End Class
End Namespace
