' Stand-in for Bunifu.UI.WinForms.BunifuFormDock (Bunifu is not served by a registry here): a component with nothing to do here.
Imports System.ComponentModel
Namespace Bunifu.UI.WinForms
    Public Class BunifuFormDock
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
    End Class
End Namespace
