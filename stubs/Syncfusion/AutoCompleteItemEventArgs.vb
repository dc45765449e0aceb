' Stand-in for Syncfusion.Windows.Forms.Tools.AutoCompleteItemEventArgs (Syncfusion is not served by a registry here):
' the arguments of an auto-complete item event.
Namespace Syncfusion.Windows.Forms.Tools
    Public Class AutoCompleteItemEventArgs
        Inherits EventArgs
    End Class
End Namespace
