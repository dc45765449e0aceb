' Stand-in for Guna.UI.WinForms.GunaLabel (Guna UI is not served by a registry here): a plain WinForms Label.
Namespace Guna.UI.WinForms
    Public Class GunaLabel
        Inherits Label
    End Class
End Namespace
