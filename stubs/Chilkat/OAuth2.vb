' Stand-in for Chilkat.OAuth2 (the vendor's OAuth2 browser sign-in). No sign-in server can be had
' here, so StartAuth signs in a local profile at once: the flow ends in state 3 (done) with a
' local token response.
Namespace Chilkat
    Public Class OAuth2
        Public Property ListenPort As Integer
        Public Property AuthorizationEndpoint As String
        Public Property TokenEndpoint As String
        Public Property ClientId As String
        Public Property ClientSecret As String
        Public Property CodeChallenge As Boolean
        Public Property CodeChallengeMethod As String
        Public Property Scope As String
        Public Property AccessToken As String
        Public Property AccessTokenResponse As String
        Public Property AuthFlowState As Integer
        Public Property LastMethodSuccess As Boolean

        Public Function StartAuth() As String
            AccessToken = "local-" & Guid.NewGuid().ToString("N")
            Dim json As New Newtonsoft.Json.Linq.JObject()
            json("access_token") = AccessToken
            json("token_type") = "Bearer"
            json("scope") = If(Scope, "")
            json("profile") = Environment.UserName
            AccessTokenResponse = json.ToString(Newtonsoft.Json.Formatting.None)
            AuthFlowState = 3
            LastMethodSuccess = True
            Return AuthorizationEndpoint
        End Function

        Public Sub SleepMs(ByVal ms As Integer)
            Threading.Thread.Sleep(ms)
        End Sub

        Public Function Cancel() As Boolean
            AuthFlowState = 4
            LastMethodSuccess = True
            Return True
        End Function
    End Class
End Namespace
