' Stand-in for Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox (Bunifu is not served by a registry here): a text box that edits
' its text and raises TextChanged; borders, icons, placeholder and state colours are plain properties.
Namespace Bunifu.UI.WinForms.BunifuTextbox
    Public Class BunifuTextBox
        Inherits TextBox

        Public Enum _Style
            Bunifu
            GMAIL
        End Enum

        Public Class StateProperties
            Public Property BorderColor As Color
            Public Property FillColor As Color
            Public Property ForeColor As Color
            Public Property PlaceholderForeColor As Color
        End Class

        Public Property AnimationSpeed As Integer
        Public Property AutoScroll As Boolean
        Public Property BorderColorActive As Color
        Public Property BorderColorDisabled As Color
        Public Property BorderColorHover As Color
        Public Property BorderColorIdle As Color
        Public Property BorderRadius As Integer
        Public Property BorderThickness As Integer
        Public Shadows Property DefaultFont As Font
        Public Property DefaultText As String
        Public Property FillColor As Color
        Public Property IconLeft As Image
        Public Property IconLeftCursor As Cursor
        Public Property IconPadding As Integer
        Public Property IconRight As Image
        Public Property IconRightCursor As Cursor
        Public Property OnActiveState As StateProperties
        Public Property OnDisabledState As StateProperties
        Public Property OnHoverState As StateProperties
        Public Property OnIdleState As StateProperties
        Public Property PlaceholderForeColor As Color
        Public Property PlaceholderText As String
        Private _theStyle As _Style
        Public Property Style As _Style
            Get
                Return _theStyle
            End Get
            Set(value As _Style)
                _theStyle = value
            End Set
        End Property
        Public Property TextMarginBottom As Integer
        Public Property TextMarginLeft As Integer
        Public Property TextMarginTop As Integer
        Public Property TextPlaceholder As String
    End Class
End Namespace
