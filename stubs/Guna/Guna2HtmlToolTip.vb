' Stand-in for Guna.UI2.WinForms.Guna2HtmlToolTip (Guna UI2 is not served by a registry here): a plain
' WinForms ToolTip showing its text as it is; link handling and the size limit are plain properties.
Namespace Guna.UI2.WinForms
    Public Class Guna2HtmlToolTip
        Inherits ToolTip
        Public Sub New()
        End Sub
        Public Sub New(container As System.ComponentModel.IContainer)
            MyBase.New(container)
        End Sub
        Public Property AllowLinksHandling As Boolean
        Public Property MaximumSize As Size
    End Class
End Namespace
