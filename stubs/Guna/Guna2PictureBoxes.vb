' Stand-in for Guna.UI2.WinForms.Guna2PictureBox and Guna2CirclePictureBox (Guna UI2 is not served by a
' registry here): plain WinForms PictureBoxes; the shadow is a plain property.
Imports Guna.UI2.WinForms.Suite

Namespace Guna.UI2.WinForms
    Public Class Guna2PictureBox
        Inherits PictureBox
        Public ReadOnly Property ShadowDecoration As New ShadowLook
    End Class

    Public Class Guna2CirclePictureBox
        Inherits Guna2PictureBox
    End Class
End Namespace
