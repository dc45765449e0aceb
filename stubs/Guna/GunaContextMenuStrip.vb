' Stand-in for Guna.UI.WinForms.GunaContextMenuStrip and its render settings (Guna UI is not served by a
' registry here): a plain WinForms ContextMenuStrip; RenderStyle holds the designer's colours as plain properties.
Namespace Guna.UI.WinForms
    Public Class GunaContextMenuStrip
        Inherits ContextMenuStrip
        Public Sub New()
        End Sub
        Public Sub New(container As System.ComponentModel.IContainer)
            MyBase.New(container)
        End Sub
        Public ReadOnly Property RenderStyle As New GunaMenuRenderStyle
    End Class

    ''' <summary>The colours the designers give a GunaContextMenuStrip.</summary>
    Public Class GunaMenuRenderStyle
        Public Property ArrowColor As Color
        Public Property BorderColor As Color
        Public Property ColorTable As ProfessionalColorTable
        Public Property RoundedEdges As Boolean
        Public Property SelectionArrowColor As Color
        Public Property SelectionBackColor As Color
        Public Property SelectionForeColor As Color
        Public Property SeparatorColor As Color
        Public Property TextRenderingHint As DrawingTextRenderingHint
    End Class

    ''' <summary>How menu text is drawn; the same values as System.Drawing.Text.TextRenderingHint.</summary>
    Public Enum DrawingTextRenderingHint
        SystemDefault = 0
        SingleBitPerPixelGridFit = 1
        SingleBitPerPixel = 2
        AntiAliasGridFit = 3
        AntiAlias = 4
        ClearTypeGridFit = 5
    End Enum
End Namespace
