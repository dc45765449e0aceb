' Stand-in for Bunifu.Framework.UI.BunifuDragControl (Bunifu is not served by a registry here): dragging the target control moves its form.
Imports System.ComponentModel
Namespace Bunifu.Framework.UI
    Public Class BunifuDragControl
        Inherits Component
        Private _target As Control
        Private _start As Point
        Private _dragging As Boolean

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property Fixed As Boolean
        Public Property Horizontal As Boolean = True
        Public Property Vertical As Boolean = True

        Public Property TargetControl As Control
            Get
                Return _target
            End Get
            Set(value As Control)
                If _target IsNot Nothing Then
                    RemoveHandler _target.MouseDown, AddressOf Target_MouseDown
                    RemoveHandler _target.MouseMove, AddressOf Target_MouseMove
                    RemoveHandler _target.MouseUp, AddressOf Target_MouseUp
                End If
                _target = value
                If _target IsNot Nothing Then
                    AddHandler _target.MouseDown, AddressOf Target_MouseDown
                    AddHandler _target.MouseMove, AddressOf Target_MouseMove
                    AddHandler _target.MouseUp, AddressOf Target_MouseUp
                End If
            End Set
        End Property

        Private Sub Target_MouseDown(sender As Object, e As MouseEventArgs)
            _dragging = e.Button = MouseButtons.Left
            _start = e.Location
        End Sub

        Private Sub Target_MouseMove(sender As Object, e As MouseEventArgs)
            Dim frm = If(_target Is Nothing, Nothing, _target.FindForm())
            If Not _dragging OrElse frm Is Nothing Then Return
            Dim dx = If(Horizontal, e.X - _start.X, 0)
            Dim dy = If(Vertical, e.Y - _start.Y, 0)
            frm.Location = New Point(frm.Left + dx, frm.Top + dy)
        End Sub

        Private Sub Target_MouseUp(sender As Object, e As MouseEventArgs)
            _dragging = False
        End Sub
    End Class
End Namespace
