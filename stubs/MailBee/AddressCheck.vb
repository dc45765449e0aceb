' Stand-in for MailBee.AddressCheck (e-mail address validation). No DNS or SMTP probing here:
' Verify checks the address's form only.
Imports System.Text.RegularExpressions

Namespace MailBee.AddressCheck
    ''' <summary>How far an address got: Syntax = its form is wrong, OK = it passed.</summary>
    Public Enum AddressValidationLevel
        Syntax
        SendAttempt
        OK
    End Enum

    Public Class DnsServerCollection
        Inherits List(Of String)

        Public Sub Autodetect()
        End Sub
    End Class

    Public Class VerifiedEventArgs
        Inherits EventArgs

        Public Sub New(ByVal email As String, ByVal result As AddressValidationLevel, ByVal reason As Exception)
            Me.Email = email
            Me.Result = result
            Me.Reason = reason
        End Sub

        Public ReadOnly Property Email As String
        Public ReadOnly Property Result As AddressValidationLevel
        Public ReadOnly Property Reason As Exception
    End Class

    Public Class EmailAddressValidator
        Private Shared ReadOnly AddressForm As New Regex("^[^@\s""<>()\[\],;:]+@[A-Za-z0-9](?:[A-Za-z0-9-]*[A-Za-z0-9])?(?:\.[A-Za-z0-9](?:[A-Za-z0-9-]*[A-Za-z0-9])?)+$")

        Public Sub New(ByVal licenseKey As String)
        End Sub

        Public ReadOnly Property DnsServers As New DnsServerCollection()

        Public Event Verified As EventHandler(Of VerifiedEventArgs)

        Public Function Verify(ByVal email As String) As AddressValidationLevel
            Dim ok As Boolean = email IsNot Nothing AndAlso AddressForm.IsMatch(email.Trim())
            Dim result As AddressValidationLevel = If(ok, AddressValidationLevel.OK, AddressValidationLevel.Syntax)
            RaiseEvent Verified(Me, New VerifiedEventArgs(email, result, If(ok, Nothing, New FormatException("The address is not in a valid form."))))
            Return result
        End Function
    End Class
End Namespace
