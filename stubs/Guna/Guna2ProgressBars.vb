' Stand-in for Guna.UI2.WinForms.Guna2ProgressBar and Guna2CircleProgressBar (Guna UI2 is not served by a
' registry here): plain WinForms ProgressBars (Value within Minimum..Maximum); the ring's colours,
' thicknesses and animation are plain properties.
Imports Guna.UI2.WinForms.Suite

Namespace Guna.UI2.WinForms
    Public Class Guna2ProgressBar
        Inherits ProgressBar
    End Class

    Public Class Guna2CircleProgressBar
        Inherits ProgressBar
        Public Property Animated As Boolean
        Public Property AnimationSpeed As Single
        Public Property Backwards As Boolean
        Public Property FillColor As Color
        Public Property FillThickness As Integer
        Public Property ProgressColor As Color
        Public Property ProgressColor2 As Color
        Public Property ProgressEndCap As System.Drawing.Drawing2D.LineCap
        Public Property ProgressThickness As Integer
        Public ReadOnly Property ShadowDecoration As New ShadowLook
        Public Property ShowPercentage As Boolean
    End Class
End Namespace
