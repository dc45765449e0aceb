' Stand-in for MailBee.Global, MailBee.OAuth2 and MailBee.AuthenticationMethods.
Namespace MailBee
    Public NotInheritable Class [Global]
        Public Shared Property LicenseKey As String
    End Class

    ''' <summary>The files set it by number only (2048, with an XOAUTH2 key as password).</summary>
    Public Enum AuthenticationMethods
        None = 0
    End Enum

    Public Class OAuth2
        ''' <summary>The XOAUTH2 string (user, bearer token) in Base64, used as the SMTP/IMAP password.</summary>
        Public Shared Function GetXOAuthKeyStatic(ByVal userEmail As String, ByVal accessToken As String) As String
            Dim raw As String = "user=" & userEmail & ChrW(1) & "auth=Bearer " & accessToken & ChrW(1) & ChrW(1)
            Return Convert.ToBase64String(Text.Encoding.UTF8.GetBytes(raw))
        End Function
    End Class
End Namespace
