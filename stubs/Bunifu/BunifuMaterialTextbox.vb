' Stand-in for Bunifu.Framework.UI.BunifuMaterialTextbox (Bunifu is not served by a registry here): a text box; the line colours are plain properties.
Namespace Bunifu.Framework.UI
    Public Class BunifuMaterialTextbox
        Inherits TextBox
        Public Property HintForeColor As Color
        Public Property HintText As String
        Public Property LineFocusedColor As Color
        Public Property LineIdleColor As Color
        Public Property LineMouseHoverColor As Color
        Public Property LineThickness As Integer

        Public Property isPassword As Boolean
            Get
                Return UseSystemPasswordChar
            End Get
            Set(value As Boolean)
                UseSystemPasswordChar = value
            End Set
        End Property
    End Class
End Namespace
