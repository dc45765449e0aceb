Imports Chilkat
Public Class utliOutlookcls
    ''' <summary>
    ''' Runs an interactive OAuth2 sign-in that listens on local port 3017 for the redirect, then
    ''' saves the token response. It returns True only when AuthFlowState reaches exactly 3 and the
    ''' file write succeeds; every other outcome, including any exception, returns False.
    ''' </summary>
    Public Shared Function AuthUser()
        Dim oauth2 As New OAuth2()
        Try
            oauth2.ListenPort = 3017
            oauth2.AuthorizationEndpoint = "https://login.microsoftonline.com/common/oauth2/v2.0/authorize"
            oauth2.TokenEndpoint = "https://login.microsoftonline.com/common/oauth2/v2.0/token"
            oauth2.ClientId = "YOUR_CLIENT_ID"
            oauth2.ClientSecret = "YOUR_CLIENT_SECRET"
            oauth2.CodeChallenge = False
            oauth2.Scope = "openid profile offline_access user.readwrite calendars.readwrite files.readwrite"
            oauth2.StartAuth()
            If (oauth2.LastMethodSuccess <> True) Then Return False
            Dim numMsWaited As Integer
            numMsWaited = 0
            ' Polls every 100 ms, at most 300 times, which is 30000 ms, stopping early once the
            ' state reaches 3 or higher.
            While ((numMsWaited < 30000) And (oauth2.AuthFlowState < 3))
                oauth2.SleepMs(100)
                numMsWaited = numMsWaited + 100
            End While
            ' If the state is still below 3 after the wait, the flow has timed out and is
            ' cancelled.
            If (oauth2.AuthFlowState < 3) Then
                oauth2.Cancel()
                Return False
            End If
            If (oauth2.AuthFlowState = 5) Then
                Return False
            End If
            If (oauth2.AuthFlowState = 4) Then
                Return False
            End If
            If (oauth2.AuthFlowState <> 3) Then
                Return False
            End If
            Dim json As JsonObject
            json = New Chilkat.JsonObject()
            json.Load(oauth2.AccessTokenResponse)
            json.EmitCompact = False
            Dim fac As FileAccess
            fac = New FileAccess()
            ' The JSON is written indented to a relative path, so where it lands depends on the
            ' working directory. A failed write returns False.
            If (fac.WriteEntireTextFile("qa_data/tokens/outlookCalendar.json", json.Emit, "utf-8", False) <> True) Then Return False
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

End Class
