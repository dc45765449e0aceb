' Stand-in for Google.Apis.Oauth2.v2 (the signed-in user's profile): its user info answers the user the
' credential signed in (Google.Apis.Auth's stand-in), with the user id as id, name and e-mail.
Imports System.Threading
Imports System.Threading.Tasks
Imports Google.Apis.Auth.OAuth2
Imports Google.Apis.Services

Namespace Google.Apis.Oauth2.v2.Data
    Public Class Userinfo
        Public Property Id As String
        Public Property Email As String
        Public Property Name As String
        Public Property Picture As String
    End Class
End Namespace

Namespace Google.Apis.Oauth2.v2
    Public Class Oauth2Service
        Public Class Scope
            Public Const UserinfoEmail As String = "https://www.googleapis.com/auth/userinfo.email"
        End Class

        Public Sub New(ByVal initializer As BaseClientService.Initializer)
            Userinfo = New UserinfoResource(TryCast(initializer.HttpClientInitializer, UserCredential))
        End Sub

        Public ReadOnly Property Userinfo As UserinfoResource
    End Class

    Public Class UserinfoResource
        Private ReadOnly _credential As UserCredential

        Friend Sub New(ByVal credential As UserCredential)
            _credential = credential
        End Sub

        Public Function [Get]() As GetRequest
            Return New GetRequest(_credential)
        End Function

        Public Class GetRequest
            Private ReadOnly _credential As UserCredential

            Friend Sub New(ByVal credential As UserCredential)
                _credential = credential
            End Sub

            Public Function ExecuteAsync(Optional ByVal cancellationToken As CancellationToken = Nothing) As Task(Of Data.Userinfo)
                If _credential Is Nothing Then Throw New GoogleApiException("oauth2", "Login Required.") With {.HttpStatusCode = Net.HttpStatusCode.Unauthorized}
                Return Task.FromResult(New Data.Userinfo With {.Id = _credential.UserId, .Email = _credential.UserId, .Name = _credential.UserId})
            End Function
        End Class
    End Class
End Namespace
