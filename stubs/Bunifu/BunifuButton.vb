' Stand-in for Bunifu.UI.WinForms.BunifuButton.BunifuButton (Bunifu is not served by a registry here): a button that raises Click;
' ButtonText is its text, the idle fill colour its back colour, the other looks are plain properties.
Namespace Bunifu.UI.WinForms.BunifuButton
    Public Class BunifuButton
        Inherits Button

        Public Enum BorderStyles
            Solid
            Dash
            Dot
        End Enum

        Public Enum ButtonStates
            Idle
            Hover
            Pressed
            Disabled
        End Enum

        Public Class StateProperties
            Public Property BorderColor As Color
            Public Property BorderRadius As Integer
            Public Property BorderStyle As BorderStyles
            Public Property BorderThickness As Integer
            Public Property FillColor As Color
            Public Property ForeColor As Color
            Public Property IconLeftImage As Image
            Public Property IconRightImage As Image
        End Class

        Public Class BorderEdges
            Public Property BottomLeft As Boolean = True
            Public Property BottomRight As Boolean = True
            Public Property TopLeft As Boolean = True
            Public Property TopRight As Boolean = True
        End Class

        Private _idleFillColor As Color

        Public Property ButtonText As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property

        Public Property IdleFillColor As Color
            Get
                Return _idleFillColor
            End Get
            Set(value As Color)
                _idleFillColor = value
                If Not value.IsEmpty Then BackColor = value
            End Set
        End Property

        Public Property AllowToggling As Boolean
        Public Property AnimationSpeed As Integer
        Public Property AutoGenerateColors As Boolean
        Public Property BackColor1 As Color
        Public Property BorderStyle As BorderStyles
        Public Property ButtonTextMarginLeft As Integer
        Public Property ColorContrastOnClick As Integer
        Public Property ColorContrastOnHover As Integer
        Public Property CustomizableEdges As BorderEdges
        Public Property DisabledBorderColor As Color
        Public Property DisabledFillColor As Color
        Public Property DisabledForecolor As Color
        Public Property FocusState As ButtonStates
        Public Property IconLeftCursor As Cursor
        Public Property IconMarginLeft As Integer
        Public Property IconPadding As Integer
        Public Property IconRightCursor As Cursor
        Public Property IdleBorderColor As Color
        Public Property IdleBorderRadius As Integer
        Public Property IdleBorderThickness As Integer
        Public Property IdleIconLeftImage As Image
        Public Property IdleIconRightImage As Image
        Public Property IndicateFocus As Boolean
        Public Property OnPressedState As StateProperties
        Public Property onHoverState As StateProperties
        Public Property TextMarginLeft As Integer
        Public Property UseDefaultRadiusAndThickness As Boolean
    End Class
End Namespace
