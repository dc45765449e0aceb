' Stand-in for the buttons of Guna.UI.WinForms (Guna UI is not served by a registry here):
' GunaButton, GunaAdvenceButton, GunaTileButton, GunaCircleButton, GunaImageButton and GunaControlBox.
' Each is a plain WinForms Button; the colours, speeds and hover looks are plain properties, except that
' BaseColor also paints the button's back colour so it looks as the designer set it.
Namespace Guna.UI.WinForms
    Public Class GunaButton
        Inherits Button
        Private _baseColor As Color
        Public Property Animated As Boolean
        Public Property AnimationHoverSpeed As Single
        Public Property AnimationSpeed As Single
        Public Property BaseColor As Color
            Get
                Return _baseColor
            End Get
            Set(value As Color)
                _baseColor = value
                If Not value.IsEmpty Then BackColor = value
            End Set
        End Property
        Public Property BorderColor As Color
        Public Property BorderSize As Integer
        Public Property FocusedColor As Color
        Public Shadows Property ImageAlign As HorizontalAlignment = HorizontalAlignment.Left
        Public Property ImageSize As Size
        Public Property OnHoverBaseColor As Color
        Public Property OnHoverBorderColor As Color
        Public Property OnHoverForeColor As Color
        Public Property OnHoverImage As Image
        Public Property OnPressedColor As Color
        Public Property OnPressedDepth As Integer
        Public Property Radius As Integer
        Public Shadows Property TextAlign As HorizontalAlignment = HorizontalAlignment.Center
    End Class

    ''' <summary>A GunaButton with a Checked state; CheckedChanged is raised when it changes.</summary>
    Public Class GunaAdvenceButton
        Inherits GunaButton
        Private _checked As Boolean
        Public Event CheckedChanged As EventHandler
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
        Public Property CheckedBaseColor As Color
        Public Property CheckedBorderColor As Color
        Public Property CheckedForeColor As Color
        Public Property CheckedImage As Image
        Public Property CheckedLineColor As Color
        Public Property LineColor As Color
        Public Property OnHoverLineColor As Color
    End Class

    Public Class GunaTileButton
        Inherits GunaButton
    End Class

    Public Class GunaCircleButton
        Inherits GunaButton
    End Class

    Public Class GunaImageButton
        Inherits Button
        Public Property ImageSize As Size
        Public Property OnHoverImage As Image
        Public Property OnHoverImageOffset As Point
    End Class

    ''' <summary>A window button (close, maximise, minimise) of a borderless form.</summary>
    Public Class GunaControlBox
        Inherits Button
    End Class
End Namespace
