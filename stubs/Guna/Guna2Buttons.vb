' Stand-in for Guna.UI2.WinForms.Guna2Button, Guna2CircleButton, Guna2TileButton and Guna2ImageButton
' (Guna UI2 is not served by a registry here): WinForms Buttons. A button in ButtonMode.ToggleButton flips
' Checked when clicked; CheckedChanged is raised whenever Checked changes. FillColor also paints the back
' colour; the other looks are plain properties.
Imports Guna.UI2.WinForms.Suite

Namespace Guna.UI2.WinForms
    Public Class Guna2Button
        Inherits Button
        Private _checked As Boolean
        Private _fillColor As Color
        Public Event CheckedChanged As EventHandler
        Public Property Animated As Boolean
        Public Property BorderColor As Color
        Public Property BorderRadius As Integer
        Public Property BorderThickness As Integer
        Public Property ButtonMode As Enums.ButtonMode
        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                If _checked = value Then Return
                _checked = value
                RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Public ReadOnly Property CheckedState As New ControlStateLook
        Public ReadOnly Property CustomImages As New ButtonImages
        Public Property FillColor As Color
            Get
                Return _fillColor
            End Get
            Set(value As Color)
                _fillColor = value
                If Not value.IsEmpty Then BackColor = value
            End Set
        End Property
        Public ReadOnly Property HoverState As New ControlStateLook
        Public Property ImageOffset As Point
        Public Property ImageSize As Size
        Public Property PressedDepth As Integer
        Public ReadOnly Property ShadowDecoration As New ShadowLook
        Public Shadows Property TextAlign As HorizontalAlignment = HorizontalAlignment.Center

        Protected Overrides Sub OnClick(e As EventArgs)
            If ButtonMode = Enums.ButtonMode.ToggleButton Then Checked = Not Checked
            MyBase.OnClick(e)
        End Sub
    End Class

    Public Class Guna2CircleButton
        Inherits Guna2Button
    End Class

    Public Class Guna2TileButton
        Inherits Guna2Button
    End Class

    Public Class Guna2ImageButton
        Inherits Button
    End Class
End Namespace
