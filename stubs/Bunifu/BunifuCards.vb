' Stand-in for Bunifu.Framework.UI.BunifuCards (Bunifu is not served by a registry here): a panel card.
Namespace Bunifu.Framework.UI
    Public Class BunifuCards
        Inherits Panel
        Public Property BorderRadius As Integer
        Public Property BottomSahddow As Boolean
        Public Property LeftSahddow As Boolean
        Public Property RightSahddow As Boolean
        Public Property ShadowDepth As Integer
        Public Property color As Color
    End Class
End Namespace
