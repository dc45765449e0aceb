' Stands in for MarqueControl's MarqueControl.Controls.SuperMarquee and
' MarqueControl.EventArguments.ItemClickEventArgs (outside library, not served here):
' a control that scrolls its text elements right to left on a timer and raises
' ItemDoubleClicked for the element under the mouse.
Imports System.Collections.ObjectModel
Imports MarqueControl.Entity

Namespace MarqueControl.EventArguments

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public Sub New(item As TextElement)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As TextElement
    End Class

End Namespace

Namespace MarqueControl.Controls

    Public Class ElementCollection
        Inherits Collection(Of TextElement)
        Private ReadOnly _owner As SuperMarquee

        Friend Sub New(owner As SuperMarquee)
            _owner = owner
        End Sub

        Public Sub AddRange(items As TextElement())
            For Each element In items
                Add(element)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, element As TextElement)
            MyBase.InsertItem(index, element)
            element.Owner = _owner
            _owner.Invalidate()
        End Sub

        Protected Overrides Sub SetItem(index As Integer, element As TextElement)
            MyBase.SetItem(index, element)
            element.Owner = _owner
            _owner.Invalidate()
        End Sub
    End Class

    Public Class SuperMarquee
        Inherits System.Windows.Forms.Control

        Private Const Gap As Single = 40
        Private ReadOnly _timer As New System.Windows.Forms.Timer With {.Interval = 30}
        Private ReadOnly _tip As New System.Windows.Forms.ToolTip()
        Private _offset As Single

        Public Event ItemDoubleClicked(sender As Object, e As MarqueControl.EventArguments.ItemClickEventArgs)

        Public Sub New()
            Elements = New ElementCollection(Me)
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
            AddHandler _timer.Tick, AddressOf OnTick
        End Sub

        Public ReadOnly Property Elements As ElementCollection
        Public Property ImageList As ImageList

        ''' <summary>Whether the text moves; setting it starts or stops the timer.</summary>
        Public Property Running As Boolean
            Get
                Return _timer.Enabled
            End Get
            Set(value As Boolean)
                _timer.Enabled = value
            End Set
        End Property

        Public Sub StartMarquee()
            Running = True
        End Sub

        Private Sub OnTick(sender As Object, e As EventArgs)
            _offset += 2
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim widths As New List(Of Single)
            Dim total As Single = 0
            For Each el In Elements
                Dim w = e.Graphics.MeasureString(el.Text, If(el.Font, Font)).Width
                widths.Add(w)
                total += w + Gap
            Next
            If total <= 0 Then Return
            ' The strip starts at the right edge and moves left; it starts again once it has passed.
            If _offset > Width + total Then _offset = 0
            Dim x As Single = Width - _offset
            For i = 0 To Elements.Count - 1
                Dim el = Elements(i)
                Dim f = If(el.Font, Font)
                Dim y = (Height - f.GetHeight(e.Graphics)) / 2
                Using b As New SolidBrush(el.ForeColor)
                    e.Graphics.DrawString(el.Text, f, b, x, y)
                End Using
                el.Bounds = New RectangleF(x, 0, widths(i), Height)
                x += widths(i) + Gap
            Next
        End Sub

        Private Function ElementAt(p As Point) As TextElement
            For Each el In Elements
                If el.Bounds.Contains(p) Then Return el
            Next
            Return Nothing
        End Function

        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            Dim el = ElementAt(e.Location)
            If el IsNot Nothing Then RaiseEvent ItemDoubleClicked(Me, New MarqueControl.EventArguments.ItemClickEventArgs(el))
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim el = ElementAt(e.Location)
            Dim tipText = If(el?.ToolTipText, "")
            If _tip.GetToolTip(Me) <> tipText Then _tip.SetToolTip(Me, tipText)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                _timer.Dispose()
                _tip.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
