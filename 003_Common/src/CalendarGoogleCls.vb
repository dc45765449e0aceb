' Works with the Google Calendar API through Chilkat's OAuth2, Rest, JsonObject and StringBuilder
' types. Auth_Token runs a browser sign-in on the oauth2 property and saves the token response as
' JSON. Insert_Calendar separately connects over TLS and posts a new calendar. The two share no
' token: Insert_Calendar builds its own OAuth2 object with a fixed access token instead of reading
' the saved file. The oauth2 property must be assigned before Auth_Token runs.
Imports Chilkat

Public Class CalendarGoogleCls

    Public Property oauth2 As OAuth2

    ''' <summary>
    ''' Runs a PKCE (S256) browser sign-in and writes the token response to a file. Returns False if
    ''' the sign-in fails to start, is not done within 30 seconds, ends in any state other than 3,
    ''' or the token file cannot be written.
    ''' </summary>
    Private Function Auth_Token()

        ' This is the fixed local port the OAuth2 object listens on for the browser's redirect.
        Me.oauth2.ListenPort = 55568

        Me.oauth2.AuthorizationEndpoint = "https://accounts.google.com/o/oauth2/v2/auth"

        Me.oauth2.TokenEndpoint = "https://www.googleapis.com/oauth2/v4/token"

        Me.oauth2.ClientId = "YOUR_CLIENT_ID"

        Me.oauth2.ClientSecret = "YOUR_CLIENT_SECRET"

        Me.oauth2.CodeChallenge = True

        Me.oauth2.CodeChallengeMethod = "S256"

        Me.oauth2.Scope = "https://www.googleapis.com/auth/calendar"


        ' The return value of StartAuth is not used; the check below reads LastMethodSuccess
        ' instead.
        Dim success As Boolean = Me.oauth2.StartAuth()

        If (Me.oauth2.LastMethodSuccess = False) Then

            Return False

        End If

        Dim numMsWaited As Integer = 0

        ' Polling in 100 ms steps allows at most 300 polls, or about 30 seconds, before the state
        ' is checked.
        While ((numMsWaited < 30000) And (Me.oauth2.AuthFlowState < 3))
            Me.oauth2.SleepMs(100)
            numMsWaited += 100

        End While

        If (Me.oauth2.AuthFlowState < 3) Then
            Me.oauth2.Cancel()

            Return False

        End If

        If (Me.oauth2.AuthFlowState = 5) Then

            Return False

        End If

        If (Me.oauth2.AuthFlowState = 4) Then

            Return False

        End If

        If (Me.oauth2.AuthFlowState <> 3) Then

            Return False

        End If


        Dim sbTokenResponse As New StringBuilder()

        sbTokenResponse.Append(Me.oauth2.AccessTokenResponse)

        ' The path is relative to the process's current directory, and the final False writes the
        ' file without a byte-order mark.
        Return sbTokenResponse.WriteFile("qa_data/tokens/googleCalendar.json", "utf-8", False)


    End Function

    ''' <summary>
    ''' Builds a JSON body that holds only a summary and POSTs it to the calendars collection. On
    ''' status 200 it reads kind, etag, id and summary from the reply. Any connection or request
    ''' failure simply returns.
    ''' </summary>
    Private Sub Insert_Calendar()
        Dim rest As New Rest()

        Dim bTls As Boolean = True

        Dim port As Integer = 443

        Dim bAutoReconnect As Boolean = True

        Dim oauth2 As New OAuth2()

        oauth2.AccessToken = "OAUTH2_ACCESS_TOKEN"

        ' From here on, requests sent through this Rest object carry the OAuth2 access token.
        rest.SetAuthOAuth2(oauth2)


        ' bAutoReconnect lets the Rest object reopen the connection if it has closed before a
        ' request.
        Dim bSuccess As Boolean = rest.Connect("www.googleapis.com", port, bTls, bAutoReconnect)

        If (bSuccess <> True) Then

            Return
        End If

        Dim json As New JsonObject()

        json.UpdateString("summary", "test calendar abc")

        Dim sbRequestBody As New StringBuilder()

        json.EmitSb(sbRequestBody)

        rest.AddHeader("Content-Type", "application/json")


        Dim sbResponseBody As New StringBuilder()

        bSuccess = rest.FullRequestSb("POST", "/calendar/v3/calendars", sbRequestBody, sbResponseBody)

        If (bSuccess <> True) Then

            Return
        End If

        Dim statusCode As Integer = rest.ResponseStatusCode


        ' Only a 200 reply is parsed; any other status ends the method without reading the body.
        If (statusCode = 200) Then

            Dim jsonResponse As New JsonObject()

            jsonResponse.LoadSb(sbResponseBody)


            Dim kind As String = jsonResponse.StringOf("kind")


            Dim etag As String = jsonResponse.StringOf("etag")


            Dim id As String = jsonResponse.StringOf("id")


            Dim summary As String = jsonResponse.StringOf("summary")


        End If
    End Sub
End Class
