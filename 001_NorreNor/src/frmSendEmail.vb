''' <summary>
''' An alert's e-mail screen; its handlers are in frmSendEmail.Events.vb.
''' </summary>
Public Class frmSendEmail
    Inherits BaseForm

End Class
