' Stand-in for the setting objects of the Guna.UI2.WinForms controls (Guna UI2 is not served by a registry
' here): the hover, checked, unchecked, disabled and focused looks, the list-item colours, the custom
' images and the shadow that the designers fill in. All are plain properties; Parent is the owning control.

Namespace Guna.UI2.WinForms.Suite
    ''' <summary>The colours and image a control takes in one state (hover, checked, disabled, ...).</summary>
    Public Class ControlStateLook
        Public Property Parent As Control
        Public Property BorderColor As Color
        Public Property CustomBorderColor As Color
        Public Property FillColor As Color
        Public Property ForeColor As Color
        Public Property Image As Image
        Public Property InnerBorderColor As Color
        Public Property InnerColor As Color
        Public Property PlaceholderForeColor As Color
    End Class

    ''' <summary>The colours of a combo box's drop-down items.</summary>
    Public Class ItemsLook
        Public Property Parent As Control
        Public Property BackColor As Color
        Public Property SelectedBackColor As Color
    End Class

    ''' <summary>The extra images of a button.</summary>
    Public Class ButtonImages
        Public Property Parent As Control
    End Class

    ''' <summary>The shadow drawn around a control.</summary>
    Public Class ShadowLook
        Public Property Parent As Control
        Public Property Mode As Enums.ShadowMode
    End Class
End Namespace
