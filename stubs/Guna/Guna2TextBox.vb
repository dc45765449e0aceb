' Stand-in for Guna.UI2.WinForms.Guna2TextBox (Guna UI2 is not served by a registry here): a plain WinForms
' TextBox; DefaultText is its starting text, the state looks and the placeholder are plain properties.
Imports Guna.UI2.WinForms.Suite

Namespace Guna.UI2.WinForms
    Public Class Guna2TextBox
        Inherits TextBox
        Public Property DefaultText As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property
        Public ReadOnly Property DisabledState As New ControlStateLook
        Public ReadOnly Property FocusedState As New ControlStateLook
        Public ReadOnly Property HoverState As New ControlStateLook
        Public Property PlaceholderText As String
        Public ReadOnly Property ShadowDecoration As New ShadowLook
    End Class
End Namespace
