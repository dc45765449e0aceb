' Stand-in for Chilkat.Rest: a REST client that hands each request on to System.Net.HttpWebRequest.
Imports System.IO
Imports System.Net

Namespace Chilkat
    Public Class Rest
        Private _baseUrl As String
        Private _token As String
        Private ReadOnly _headers As New Dictionary(Of String, String)

        Public Property ResponseStatusCode As Integer
        Public Property LastErrorText As String

        Public Function SetAuthOAuth2(ByVal oauth2 As OAuth2) As Boolean
            _token = oauth2.AccessToken
            Return True
        End Function

        Public Function Connect(ByVal hostname As String, ByVal port As Integer, ByVal tls As Boolean, ByVal autoReconnect As Boolean) As Boolean
            _baseUrl = If(tls, "https://", "http://") & hostname & ":" & port
            Return True
        End Function

        Public Function AddHeader(ByVal name As String, ByVal value As String) As Boolean
            _headers(name) = value
            Return True
        End Function

        Public Function FullRequestSb(ByVal httpVerb As String, ByVal uriPath As String, ByVal requestBody As StringBuilder, ByVal responseBody As StringBuilder) As Boolean
            Try
                Dim req As HttpWebRequest = CType(WebRequest.Create(_baseUrl & uriPath), HttpWebRequest)
                req.Method = httpVerb
                For Each h In _headers
                    If String.Equals(h.Key, "Content-Type", StringComparison.OrdinalIgnoreCase) Then req.ContentType = h.Value Else req.Headers(h.Key) = h.Value
                Next
                If _token IsNot Nothing Then req.Headers("Authorization") = "Bearer " & _token
                Dim body As Byte() = Text.Encoding.UTF8.GetBytes(requestBody.GetAsString())
                Using s As Stream = req.GetRequestStream()
                    s.Write(body, 0, body.Length)
                End Using
                Dim resp As HttpWebResponse
                Try
                    resp = CType(req.GetResponse(), HttpWebResponse)
                Catch ex As WebException When ex.Response IsNot Nothing
                    resp = CType(ex.Response, HttpWebResponse)
                End Try
                ResponseStatusCode = CInt(resp.StatusCode)
                Using r As New StreamReader(resp.GetResponseStream())
                    responseBody.Append(r.ReadToEnd())
                End Using
                resp.Close()
                Return True
            Catch ex As Exception
                LastErrorText = ex.Message
                Return False
            End Try
        End Function
    End Class
End Namespace
