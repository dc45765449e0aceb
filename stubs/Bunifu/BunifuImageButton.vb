' Stand-in for Bunifu.Framework.UI.BunifuImageButton (Bunifu is not served by a registry here): a picture box that raises Click.
Namespace Bunifu.Framework.UI
    Public Class BunifuImageButton
        Inherits PictureBox
        Public Property ImageActive As Image
        Public Property Zoom As Integer
    End Class
End Namespace
