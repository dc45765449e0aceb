' Stand-in for Guna.UI.WinForms.GunaDateTimePicker (Guna UI is not served by a registry here):
' a plain WinForms DateTimePicker; the colours and border are plain properties.
Namespace Guna.UI.WinForms
    Public Class GunaDateTimePicker
        Inherits DateTimePicker
        Public Property BaseColor As Color
        Public Property BorderColor As Color
        Public Property BorderSize As Integer
        Public Property FocusedColor As Color
        Public Property OnHoverBaseColor As Color
        Public Property OnHoverBorderColor As Color
        Public Property OnHoverForeColor As Color
        Public Property OnPressedColor As Color
    End Class
End Namespace
