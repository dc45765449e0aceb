' Stand-in for the enums of Guna.UI2 (Guna UI2 is not served by a registry here): only the members the
' program names (and a default); Guna.UI2.AnimatorNS.AnimationType is only ever cast from a number.
Namespace Guna.UI2.WinForms.Enums
    ''' <summary>The shape of a control's shadow.</summary>
    Public Enum ShadowMode
        Rectangle = 0
        Circle = 1
    End Enum

    ''' <summary>Whether a click only clicks, or also toggles Checked.</summary>
    Public Enum ButtonMode
        DefaultButton = 0
        ToggleButton = 1
    End Enum

    ''' <summary>How a control's text is cased when shown.</summary>
    Public Enum TextTransform
        None = 0
    End Enum
End Namespace

Namespace Guna.UI2.AnimatorNS
    ''' <summary>A kind of show/hide animation of a control.</summary>
    Public Enum AnimationType
        None = 0
    End Enum
End Namespace
