' Stands in for MarqueControl's MarqueControl.Entity.TextElement (outside library, not served here):
' one piece of text the marquee scrolls.
Namespace MarqueControl.Entity

    Public Class TextElement
        Private _text As String = ""
        Private _foreColor As Color = Color.Black
        Private _font As Font

        ''' <summary>The marquee that shows this element; set when it is added.</summary>
        Friend Owner As System.Windows.Forms.Control

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
                Owner?.Invalidate()
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _foreColor
            End Get
            Set(value As Color)
                _foreColor = value
                Owner?.Invalidate()
            End Set
        End Property

        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(value As Font)
                _font = value
                Owner?.Invalidate()
            End Set
        End Property

        Public Property Tag As Object
        Public Property ToolTipText As String

        ''' <summary>Where the element was last drawn, for hit-testing a double-click.</summary>
        Friend Bounds As RectangleF
    End Class

End Namespace
