' Stand-in for Guna.UI2.WinForms.Guna2Panel, Guna2GroupBox and Guna2Separator (Guna UI2 is not served by a
' registry here): a WinForms Panel, a WinForms GroupBox, and a small control that draws a line across its
' middle. FillColor also paints the panel's and group box's back colour; the other looks are plain properties.
Imports Guna.UI2.WinForms.Suite

Namespace Guna.UI2.WinForms
    Public Class Guna2Panel
        Inherits Panel
        Private _fillColor As Color
        Public Property BorderColor As Color
        Public Property BorderRadius As Integer
        Public Property BorderThickness As Integer
        Public Property FillColor As Color
            Get
                Return _fillColor
            End Get
            Set(value As Color)
                _fillColor = value
                If Not value.IsEmpty Then BackColor = value
            End Set
        End Property
        Public ReadOnly Property ShadowDecoration As New ShadowLook
    End Class

    Public Class Guna2GroupBox
        Inherits GroupBox
        Private _fillColor As Color
        Public Property BorderColor As Color
        Public Property BorderRadius As Integer
        Public Property CustomBorderColor As Color
        Public Property CustomBorderThickness As Padding
        Public Property FillColor As Color
            Get
                Return _fillColor
            End Get
            Set(value As Color)
                _fillColor = value
                If Not value.IsEmpty Then BackColor = value
            End Set
        End Property
        Public ReadOnly Property ShadowDecoration As New ShadowLook
        Public Property TextAlign As HorizontalAlignment
    End Class

    Public Class Guna2Separator
        Inherits Control
        Public Property FillColor As Color = Color.Silver
        Public Property FillThickness As Integer = 1

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using pen As New Pen(FillColor, Math.Max(1, FillThickness))
                Dim y = Height \ 2
                e.Graphics.DrawLine(pen, 0, y, Width, y)
            End Using
        End Sub
    End Class
End Namespace
