' Stand-in for Google.Apis.Auth (its OAuth2 sign-in): Google's sign-in can't be had here, so the sign-in
' signs in at once, with no browser, as the user id it is asked for, and keeps a token of its own making in
' the data store it is given (as the real one keeps Google's). Only the members the program calls.
Imports System.IO
Imports System.Threading
Imports System.Threading.Tasks
Imports Google.Apis.Auth.OAuth2.Flows
Imports Google.Apis.Auth.OAuth2.Responses
Imports Google.Apis.Http
Imports Google.Apis.Util
Imports Google.Apis.Util.Store
Imports Newtonsoft.Json.Linq

Namespace Google.Apis.Auth.OAuth2.Responses
    Public Class TokenResponse
        Public Property AccessToken As String
        Public Property TokenType As String
        Public Property ExpiresInSeconds As Long?
        Public Property RefreshToken As String
        Public Property Scope As String
        Public Property IssuedUtc As DateTime

        Public Function IsExpired(ByVal clock As IClock) As Boolean
            Return AccessToken Is Nothing OrElse Not ExpiresInSeconds.HasValue OrElse IssuedUtc.AddSeconds(ExpiresInSeconds.Value) <= clock.UtcNow
        End Function
    End Class
End Namespace

Namespace Google.Apis.Auth.OAuth2.Flows
    Public Class AuthorizationCodeFlow
        Public Class Initializer
            Public Sub New(ByVal authorizationServerUrl As String, ByVal tokenServerUrl As String)
                Me.AuthorizationServerUrl = authorizationServerUrl
                Me.TokenServerUrl = tokenServerUrl
            End Sub

            Public ReadOnly Property AuthorizationServerUrl As String
            Public ReadOnly Property TokenServerUrl As String
            Public Property ClientSecrets As ClientSecrets
            Public Property Scopes As IEnumerable(Of String)
            Public Property DataStore As IDataStore
            Public Property Clock As IClock = SystemClock.Default
        End Class

        Public Sub New(ByVal initializer As Initializer)
            Me.ClientSecrets = initializer.ClientSecrets
            Me.Scopes = initializer.Scopes
            Me.DataStore = initializer.DataStore
            Me.Clock = initializer.Clock
        End Sub

        Public ReadOnly Property ClientSecrets As ClientSecrets
        Public ReadOnly Property Scopes As IEnumerable(Of String)
        Public ReadOnly Property DataStore As IDataStore
        Public ReadOnly Property Clock As IClock

        ''' <summary>The user's token kept in the data store, or Nothing.</summary>
        Public Async Function LoadTokenAsync(ByVal userId As String, ByVal taskCancellationToken As CancellationToken) As Task(Of TokenResponse)
            If DataStore Is Nothing Then Return Nothing
            Return Await DataStore.GetAsync(Of TokenResponse)(userId)
        End Function

        ''' <summary>A new token for the user (an hour long), kept in the data store.</summary>
        Friend Async Function NewTokenAsync(ByVal userId As String) As Task(Of TokenResponse)
            Dim token As New TokenResponse With {.AccessToken = Guid.NewGuid().ToString("N"), .TokenType = "Bearer", .ExpiresInSeconds = 3600,
                .RefreshToken = Guid.NewGuid().ToString("N"), .Scope = String.Join(" ", If(Scopes, New String() {})), .IssuedUtc = Clock.UtcNow}
            If DataStore IsNot Nothing Then Await DataStore.StoreAsync(userId, token)
            Return token
        End Function
    End Class
End Namespace

Namespace Google.Apis.Auth.OAuth2
    Public Class ClientSecrets
        Public Property ClientId As String
        Public Property ClientSecret As String
    End Class

    ''' <summary>A client secrets file: {"installed": {"client_id": ..., "client_secret": ...}} (or "web").</summary>
    Public Class GoogleClientSecrets
        Public Property Secrets As ClientSecrets

        Public Shared Function Load(ByVal stream As Stream) As GoogleClientSecrets
            Dim json As JObject = JObject.Parse(New StreamReader(stream).ReadToEnd())
            Dim client As JToken = If(json("installed"), json("web"))
            If client Is Nothing Then Throw New InvalidOperationException("The client secrets file holds neither ""installed"" nor ""web"".")
            Return New GoogleClientSecrets With {.Secrets = New ClientSecrets With {.ClientId = CStr(client("client_id")), .ClientSecret = CStr(client("client_secret"))}}
        End Function
    End Class

    Public Class UserCredential
        Implements IConfigurableHttpClientInitializer

        Public Sub New(ByVal flow As AuthorizationCodeFlow, ByVal userId As String, ByVal token As TokenResponse)
            Me.Flow = flow
            Me.UserId = userId
            Me.Token = token
        End Sub

        Public ReadOnly Property Flow As AuthorizationCodeFlow
        Public ReadOnly Property UserId As String
        Public Property Token As TokenResponse

        ''' <summary>No request goes out: the services of the stand-ins read the user id.</summary>
        Public Sub Initialize(ByVal httpClient As ConfigurableHttpClient) Implements IConfigurableHttpClientInitializer.Initialize
        End Sub

        Public Async Function RefreshTokenAsync(ByVal taskCancellationToken As CancellationToken) As Task(Of Boolean)
            Token = Await Flow.NewTokenAsync(UserId)
            Return True
        End Function

        ''' <summary>The token goes from the data store.</summary>
        Public Async Function RevokeTokenAsync(ByVal taskCancellationToken As CancellationToken) As Task
            If Flow.DataStore IsNot Nothing Then Await Flow.DataStore.DeleteAsync(Of TokenResponse)(UserId)
        End Function
    End Class

    Public Class GoogleWebAuthorizationBroker
        ''' <summary>The folder (under the user's application data) of the token store when none is given.</summary>
        Public Shared Folder As String = "Google.Apis.Auth"

        ''' <summary>Signs in as user at once: the token kept in dataStore for user, or a new one kept there.</summary>
        Public Shared Async Function AuthorizeAsync(ByVal clientSecrets As ClientSecrets, ByVal scopes As IEnumerable(Of String), ByVal user As String,
                ByVal taskCancellationToken As CancellationToken, Optional ByVal dataStore As IDataStore = Nothing, Optional ByVal codeReceiver As Object = Nothing) As Task(Of UserCredential)
            Dim flow As New AuthorizationCodeFlow(New AuthorizationCodeFlow.Initializer("https://accounts.google.com/o/oauth2/v2/auth", "https://oauth2.googleapis.com/token") With {
                .ClientSecrets = clientSecrets, .Scopes = scopes, .DataStore = If(dataStore, New FileDataStore(Folder))})
            Dim token As TokenResponse = Await flow.LoadTokenAsync(user, taskCancellationToken)
            If token Is Nothing Then token = Await flow.NewTokenAsync(user)
            Return New UserCredential(flow, user, token)
        End Function
    End Class

    ''' <summary>A service account's credential: nothing signs in, so the key file is not read.</summary>
    Public Class GoogleCredential
        Implements IConfigurableHttpClientInitializer

        Public Shared Function FromStream(ByVal stream As Stream) As GoogleCredential
            Return New GoogleCredential()
        End Function

        Public Function CreateScoped(ByVal scopes As IEnumerable(Of String)) As GoogleCredential
            Return Me
        End Function

        Public Function CreateWithUser(ByVal user As String) As GoogleCredential
            Return Me
        End Function

        Public Sub Initialize(ByVal httpClient As ConfigurableHttpClient) Implements IConfigurableHttpClientInitializer.Initialize
        End Sub
    End Class
End Namespace
