' Stand-in for Syncfusion.Windows.Forms.Tools.HubTile and TextItem (Syncfusion is not served by a registry
' here): a WinForms Control that paints its title, body and footer over its images; as a live tile it
' moves to its next image every few seconds and raises TransitionCompleted.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Syncfusion.Windows.Forms.Tools
    Public Enum HubTileType
        DefaultTile
        PulsingTile
    End Enum

    Public Enum TransitionDirection
        TopToBottom
        LeftToRight
    End Enum

    Public Class TransitionCompletedEventArgs
        Inherits EventArgs
    End Class

    Public Delegate Sub TransitionCompletedEventHandler(sender As Object, e As TransitionCompletedEventArgs)

    Public Class TextItem
        Private _text As String = ""
        Public Property Font As Font
        Public Property HubTile As HubTile
        Public Property TextColor As Color = Color.White
        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                HubTile?.Invalidate()
            End Set
        End Property
    End Class

    Public Class HubTile
        Inherits Control

        Private ReadOnly _timer As New Timer With {.Interval = 3000}
        Private _imageIndex As Integer
        Private _live As Boolean

        Public Event TransitionCompleted As TransitionCompletedEventHandler

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            AddHandler _timer.Tick, AddressOf NextTransition
        End Sub

        Public Property Banner As New TextItem
        Public Property Body As New TextItem
        Public Property Footer As New TextItem
        Public Property Title As New TextItem
        Public Property ImageListAdv As ImageListAdv
        Public Property ImageTransitionSpeed As Double = 1
        Public Property IsFrozen As Boolean
        Public Property SlideTransition As TransitionDirection
        Public Property TileType As HubTileType

        Public Property TurnLiveTileOn As Boolean
            Get
                Return _live
            End Get
            Set(value As Boolean)
                _live = value
                _timer.Enabled = value
            End Set
        End Property

        Private Sub NextTransition(sender As Object, e As EventArgs)
            If IsFrozen Then Return
            _imageIndex += 1
            Invalidate()
            RaiseEvent TransitionCompleted(Me, New TransitionCompletedEventArgs)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            Dim r = ClientRectangle
            Using b As New SolidBrush(BackColor)
                g.FillRectangle(b, r)
            End Using
            If ImageListAdv IsNot Nothing AndAlso ImageListAdv.Images.Count > 0 Then
                Dim img = ImageListAdv.Images(_imageIndex Mod ImageListAdv.Images.Count)
                If img IsNot Nothing Then g.DrawImage(img, New Rectangle(r.Right - 36, 4, 32, 32))
            End If
            Dim h = r.Height \ 3
            DrawItem(g, Title, New Rectangle(4, 4, r.Width - 44, h), TextFormatFlags.Top Or TextFormatFlags.WordBreak)
            DrawItem(g, Body, New Rectangle(4, h, r.Width - 8, h), TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak)
            DrawItem(g, Footer, New Rectangle(4, r.Height - h, r.Width - 8, h - 4), TextFormatFlags.Bottom Or TextFormatFlags.WordBreak)
        End Sub

        Private Sub DrawItem(g As Graphics, item As TextItem, r As Rectangle, flags As TextFormatFlags)
            If item Is Nothing OrElse String.IsNullOrEmpty(item.Text) Then Return
            TextRenderer.DrawText(g, item.Text, If(item.Font, Font), r, item.TextColor, flags Or TextFormatFlags.Right Or TextFormatFlags.RightToLeft)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _timer.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace
