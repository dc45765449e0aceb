''' <summary>
''' Empty form; its designer adds only the component container.
''' </summary>
Public Class frmSendEmail
    Inherits BaseForm

End Class
