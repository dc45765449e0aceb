' Stand-in for Guna.UI.WinForms.GunaProgressBar (Guna UI is not served by a registry here):
' a plain WinForms ProgressBar; the colours and corner radius are plain properties.
Namespace Guna.UI.WinForms
    Public Class GunaProgressBar
        Inherits ProgressBar
        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub
        Public Property BorderColor As Color
        Public Property ColorStyle As ColorStyle
        Public Property IdleColor As Color
        Public Property ProgressMaxColor As Color
        Public Property ProgressMinColor As Color
        Public Property Radius As Integer
    End Class

    ''' <summary>How the progress colour is drawn.</summary>
    Public Enum ColorStyle
        [Default] = 0
    End Enum
End Namespace
