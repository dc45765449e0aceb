' Stand-in for Bunifu.Framework.UI.BunifuElipse (Bunifu is not served by a registry here): rounded corners are cosmetic, so it only keeps its settings.
Imports System.ComponentModel
Namespace Bunifu.Framework.UI
    Public Class BunifuElipse
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property ElipseRadius As Integer
        Public Property TargetControl As Control
    End Class
End Namespace
