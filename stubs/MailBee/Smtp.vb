' Stand-in for MailBee.SmtpMail (Smtp, SmtpServer, ExtendedSmtpOptions): sending hands on to
' System.Net.Mail, to the host and port the program's SmtpServer names (TLS on the secure ports 465 and 587).
Imports System.Net
Imports System.Net.Mail

Namespace MailBee.SmtpMail
    Public Enum ExtendedSmtpOptions
        None = 0
    End Enum

    Public Class SmtpServer
        Public Property Name As String
        Public Property Port As Integer = 25
        Public Property AccountName As String
        Public Property Password As String
        Public Property AuthMethods As AuthenticationMethods
        Public Property SmtpOptions As ExtendedSmtpOptions
    End Class

    Public Class EmailAddress
        Public Property Email As String
    End Class

    Public Class Smtp
        Public ReadOnly Property SmtpServers As New List(Of SmtpServer)
        Public ReadOnly Property From As New EmailAddress()
        Public ReadOnly Property [To] As New List(Of String)
        Public Property Subject As String
        Public Property BodyPlainText As String

        Public Function Send() As Boolean
            If SmtpServers.Count = 0 Then Throw New InvalidOperationException("No SMTP server is set.")
            Dim server As SmtpServer = SmtpServers(0)
            Using msg As New MailMessage()
                msg.From = New MailAddress(From.Email)
                For Each addr As String In [To]
                    msg.To.Add(addr)
                Next
                msg.Subject = If(Subject, "")
                msg.Body = If(BodyPlainText, "")
                Using client As New SmtpClient(server.Name, server.Port)
                    client.EnableSsl = server.Port = 465 OrElse server.Port = 587
                    If server.Password IsNot Nothing Then
                        client.Credentials = New NetworkCredential(If(server.AccountName, From.Email), server.Password)
                    End If
                    client.Send(msg)
                End Using
            End Using
            Return True
        End Function
    End Class
End Namespace
