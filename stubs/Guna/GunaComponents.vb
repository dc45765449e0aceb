' Stand-in for Guna.UI.WinForms.GunaElipse, GunaAnimateWindow and GunaColorTransition (Guna UI is not served
' by a registry here): form decorations (rounded corners, an opening animation, a colour fade) that the
' program only declares; each is a plain Component that does nothing.
Namespace Guna.UI.WinForms
    Public Class GunaElipse
        Inherits System.ComponentModel.Component
        Public Sub New()
        End Sub
        Public Sub New(container As System.ComponentModel.IContainer)
            container?.Add(Me)
        End Sub
    End Class

    Public Class GunaAnimateWindow
        Inherits System.ComponentModel.Component
        Public Sub New()
        End Sub
        Public Sub New(container As System.ComponentModel.IContainer)
            container?.Add(Me)
        End Sub
    End Class

    Public Class GunaColorTransition
        Inherits System.ComponentModel.Component
        Public Sub New()
        End Sub
        Public Sub New(container As System.ComponentModel.IContainer)
            container?.Add(Me)
        End Sub
    End Class
End Namespace
