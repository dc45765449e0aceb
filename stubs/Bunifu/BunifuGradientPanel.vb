' Stand-in for Bunifu.Framework.UI.BunifuGradientPanel (Bunifu is not served by a registry here): a panel; the gradient colours are plain properties.
Namespace Bunifu.Framework.UI
    Public Class BunifuGradientPanel
        Inherits Panel
        Public Property GradientBottomLeft As Color
        Public Property GradientBottomRight As Color
        Public Property GradientTopLeft As Color
        Public Property GradientTopRight As Color
        Public Property Quality As Integer
    End Class
End Namespace
