' Stand-in for Guna.UI.WinForms.GunaLineTextBox (Guna UI is not served by a registry here):
' a plain WinForms TextBox; the underline colours and size are plain properties.
Namespace Guna.UI.WinForms
    Public Class GunaLineTextBox
        Inherits TextBox
        Public Property FocusedLineColor As Color
        Public Property LineColor As Color
        Public Property LineSize As Integer
    End Class
End Namespace
