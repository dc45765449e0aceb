' Stand-in for MailBee.ImapMail.Imap: the files only keep a field of this type; no IMAP server is
' reached here.
Namespace MailBee.ImapMail
    Public Class Imap
    End Class
End Namespace
