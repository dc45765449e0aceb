' The notice splash MajorDashBoard keeps in SplashNotifiy, not built yet: the class its callers create, with the members they use.
Public Class frmShowSplash
    Inherits Form

    Public Sub New()
        Name = "frmShowSplash"
    End Sub
End Class
