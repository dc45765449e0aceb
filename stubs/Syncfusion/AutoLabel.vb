' Stand-in for Syncfusion.Windows.Forms.Tools.AutoLabel (Syncfusion is not served by a registry here): a WinForms Label.
Imports System.Windows.Forms

Namespace Syncfusion.Windows.Forms.Tools
    Public Class AutoLabel
        Inherits Label
    End Class
End Namespace
