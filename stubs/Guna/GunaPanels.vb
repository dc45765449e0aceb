' Stand-in for Guna.UI.WinForms.GunaPanel, GunaElipsePanel and GunaPictureBox (Guna UI is not served by a
' registry here): plain WinForms Panels and PictureBox; BaseColor also paints the back colour.
Namespace Guna.UI.WinForms
    Public Class GunaPanel
        Inherits Panel
    End Class

    Public Class GunaElipsePanel
        Inherits Panel
        Private _baseColor As Color
        Public Property BaseColor As Color
            Get
                Return _baseColor
            End Get
            Set(value As Color)
                _baseColor = value
                If Not value.IsEmpty Then BackColor = value
            End Set
        End Property
    End Class

    Public Class GunaPictureBox
        Inherits PictureBox
        Public Property BaseColor As Color
    End Class
End Namespace
