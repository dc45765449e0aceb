' Wraps Google OAuth2 and Calendar access for the application through several authorization
' routines: browser consent via GoogleWebAuthorizationBroker, a service-account key with user
' impersonation, and an authorization code flow. Each routine builds a CalendarService and stores
' it in one of two places: the private CalendarService property or the public Google_Service
' property. The calling methods depend on which one is filled. InserGoogleEvent calls NewAuth
' itself and uses CalendarService, while Getevent_id and GetCalendar read Google_Service, so
' Auth_Calender or Authenticate must run first. Several routines catch every exception and report
' only False or nothing, while GetCalendarService rethrows.
Imports System
Imports System.Collections.Generic
Imports System.IO
Imports System.Threading
Imports Google.Apis.Auth.OAuth2
Imports Google.Apis.Calendar.v3
Imports Google.Apis.Calendar.v3.Data
Imports Google.Apis.Services
Imports Google.Apis.Util.Store

Public Class ClsGoogle
    ''' <summary>
    ''' Filled only by GetCalendar, which appends without clearing, so calls over overlapping ranges
    ''' add the same events again.
    ''' </summary>
    Public CalEvents As List(Of [Event]) = New List(Of [Event])()
    Private _strFilePath As String
    Property strMainOwner As String = "calendar.admin@mail.example"
    Public Property strFilePath As String
        Get
            Return _strFilePath
        End Get
        Set(value As String)
            _strFilePath = value
        End Set
    End Property
    Private lstUserData As Common.SerializableList(Of Common.UserData)

    Public Sub New()
        ' NewAuth opens this path, so the secrets file must sit beside the executable; otherwise
        ' the FileStream throws and NewAuth returns False.
        strFilePath = Application.StartupPath & "\client_secret_HK.json"
    End Sub

    Public Function GetProfile()

    End Function
    ''' <summary>
    ''' Runs browser consent for mail access, refreshes an expired token, then looks up the
    ''' account's e-mail and pairs it with the access token to build an XOAUTH2 key; any exception
    ''' is swallowed, so callers get no signal of failure.
    ''' </summary>
    Public Sub AuthEmail()
        Try
            Dim currentClientID As String = "YOUR_MAIL_CLIENT_ID.apps.googleusercontent.com"
            Dim currentClientSecret As String = "YOUR_MAIL_CLIENT_SECRET"
            ' When True, a stored token is deleted before consent and the newly obtained token is
            ' revoked at the end, so the next run asks for consent again.
            Dim shouldRevoke As Boolean = False
            If shouldRevoke Then
                Dim fds = New FileDataStore(GoogleWebAuthorizationBroker.Folder, False)
                fds.DeleteAsync(Of Google.Apis.Auth.OAuth2.Responses.TokenResponse)("user").Wait()
            End If

            Dim username As String = Nothing

            Dim mailScope As String = "https://mail.google.com/"
            Dim mailScopes As String()
            ' With no known username the array gets a second slot for the e-mail scope, so the
            ' address can be fetched later; username starts as Nothing here, so two scopes are
            ' requested.
            If username IsNot Nothing Then
                mailScopes = New String(0) {}
            Else
                ' Also retrieve the user's e-mail address.
                mailScopes = New String(1) {}
            End If
            mailScopes(0) = mailScope

            ' Here we can choose various options to ask user's permission about
            ' (openid, profile, email, https://mail.google.com/, etc.). For now let's use
            ' "https://mail.google.com/" because we use it in SASL/XOAUTH2 authentication,
            ' and the user's e-mail address.
            If username Is Nothing Then mailScopes(1) = "https://www.googleapis.com/auth/userinfo.email"

            Console.WriteLine("Requesting authorization")

            ' Following function automates the OAuth2 consent process to the maximum.
            ' It will first check whether there's a saved refresh token (usually saved
            ' to %appdata%) and if it exists, it will try to use it. If the refresh
            ' token was not found (usually the first run), or if the refresh token was
            ' rejected by Google servers, then the authorization process restarts, i.e.
            ' the browser window opens, goes to Google servers, then redirects back to
            ' a locally listening web server which will confirm the successful consent
            ' and let the application saves the refresh token for future use.
            Dim credential = GoogleWebAuthorizationBroker.AuthorizeAsync(
        New ClientSecrets With {
            .ClientId = currentClientID,
            .ClientSecret = currentClientSecret
        },
        mailScopes,
        "me",
        CancellationToken.None,
        Nothing, Nothing
    ).Result

            Console.WriteLine("Authorization granted or not required (if the saved access token already available)")

            ' Here we can check whether the access_token is expired.
            If credential.Token.IsExpired(credential.Flow.Clock) Then
                Console.WriteLine("The access token has expired, refreshing it")

                ' This method directly asks the Google servers to refresh the access token.
                If credential.RefreshTokenAsync(CancellationToken.None).Result Then
                    Console.WriteLine("The access token is now refreshed")
                Else
                    Console.WriteLine("The access token has expired but we can't refresh it :(")
                    ' Leaving here skips both the e-mail lookup and the key building, and since
                    ' this is a Sub the caller cannot tell it happened.
                    Return
                End If
            Else
                Console.WriteLine("The access token is OK, continue")
            End If

            If username Is Nothing Then
                Console.WriteLine("Requesting the e-mail address of the user from Google")

                ' The userinfo service reuses the same credential, so its request carries the
                ' access token granted with the e-mail scope requested above.
                Dim oauth2Service = New Google.Apis.Oauth2.v2.Oauth2Service(New BaseClientService.Initializer() With {
            .HttpClientInitializer = credential
        })
                Dim userInfo = oauth2Service.Userinfo.Get().ExecuteAsync().Result
                username = userInfo.Email

                Console.WriteLine("E-mail address is " & username)
            End If

            ' This shows how to get XOAUTH2 string without making the auth object
            ' (but still you have to set the username/email).
            MailBee.OAuth2.GetXOAuthKeyStatic(username, credential.Token.AccessToken)

            If shouldRevoke Then credential.RevokeTokenAsync(CancellationToken.None).Wait()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Loads client secrets from strFilePath, authorizes five scopes under the key "user" with
    ''' tokens cached in a .credentials folder under the Personal folder, reads the profile, and
    ''' stores a new CalendarService; any failure, including a missing file or refused consent,
    ''' returns False.
    ''' </summary>
    Public Function NewAuth() As Boolean
        Try

            ' Assigns the Shared Scopes field, replacing its calendar-only default for every
            ' instance, so later readers of Scopes see this five-scope list.
            Scopes = { _
   "https://www.googleapis.com/auth/calendar.app.created" _
  , "https://www.googleapis.com/auth/userinfo.email" _
  , "https://www.googleapis.com/auth/calendar" _
  , "https://www.googleapis.com/auth/userinfo.profile" _
  , "https://mail.google.com/" _
          }
            Dim credential As UserCredential
            Using stream As New FileStream(strFilePath, FileMode.Open, FileAccess.Read)

                Dim credPath As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
                credPath = Path.Combine(credPath, ".credentials")
                ' Result blocks until consent completes, which on a first run means waiting for
                ' the browser round trip; later runs reuse the token cached under "user", and True
                ' makes credPath a full path rather than a folder name.
                credential = GoogleWebAuthorizationBroker.AuthorizeAsync(GoogleClientSecrets.Load(stream).Secrets, Scopes, "user", CancellationToken.None, New FileDataStore(credPath, True)).Result
            End Using
            Dim service As Google.Apis.Oauth2.v2.Oauth2Service = New Google.Apis.Oauth2.v2.Oauth2Service(New BaseClientService.Initializer() With {.HttpClientInitializer = credential})
            Dim userInfo = service.Userinfo.Get().ExecuteAsync().Result

            Dim Profile As GoogleProfile = New GoogleProfile()
            Profile.Id = userInfo.Id
            Profile.Name = userInfo.Email
            Profile.Email = userInfo.Email
            ' Only this private property is set here; Google_Service is left untouched, so
            ' Getevent_id and GetCalendar still need their own authorization.
            CalendarService = New CalendarService(New BaseClientService.Initializer() With {
.HttpClientInitializer = credential,
.ApplicationName = ApplicationName
})
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Needs Google_Service to be set; it looks for an event titled by the query whose start
    ''' matches the current short date and short time.
    ''' </summary>
    Public Sub UpdateCalendar()
        Dim test As String = CStr(Getevent_id("Test Title", DateTime.Now.ToShortDateString(), DateTime.Now.ToShortTimeString()))
    End Sub
    ''' <summary>
    ''' Re-authorizes through NewAuth on every call, ignoring its result, then inserts one event
    ''' built from fixed values; if no service was ever created, Insert throws and the catch returns
    ''' False.
    ''' </summary>
    Public Function InserGoogleEvent(enmTowhom As Common.Globals.enumAlertCatType, objcalendar As Common.CalenderData) As Boolean
        Try

            Me.NewAuth()

            Dim ResultCalendar As New CalendarListEntry()
            Dim Myrec As Google.Apis.Calendar.v3.Data.Calendar = New Google.Apis.Calendar.v3.Data.Calendar()

            Dim calendarid As String = ""
            calendarid = "organizer.user@mail.example"
            ' When calendarid is empty, a new calendar is created under a GUID id and that id is
            ' saved in My.Settings so later runs can find it.
            If calendarid = "" Then
                Dim crid = System.Guid.NewGuid()
                calendarid = crid.ToString()
                Myrec.Id = calendarid
                Myrec.Summary = "GalreniaCalendar"
                Myrec.TimeZone = "Asia/Amman"
                Dim insertedCalendar As Google.Apis.Calendar.v3.Data.Calendar = CalendarService.Calendars.Insert(Myrec).Execute()
                My.Settings.MycalendarID = calendarid
                My.Settings.Save()
            End If
            calendarid = "YOUR_CALENDAR_ID@group.calendar.google.com"
            Dim myevent As New [Event]()
            Dim Newdate As New EventDateTime()
            Dim mydate As Date = Date.Now.AddDays(4)
            ' For an entry created Monday at 09:00, the start is Friday at 11:00: four days plus
            ' two hours; the end is two hours after the start.
            Newdate.DateTime = mydate.AddHours(2)
            Newdate.TimeZone = "America/Los_Angeles"
            Dim mydateto As Date = mydate.AddHours(4)
            Dim Newdateto As New EventDateTime()
            Newdateto.TimeZone = "America/Los_Angeles"
            Newdateto.DateTime = mydateto
            myevent.Start = Newdate
            myevent.End = Newdateto
            Dim organizer = New [Event].OrganizerData
            organizer.Email = "organizer.user@mail.example"
            organizer.DisplayName = "my display nameeeeeee"
            organizer.Id = "organizer.user@mail.example"

            myevent.Organizer = organizer

            ' Stripping hyphens leaves 32 lowercase hex characters, which fit the Calendar API's
            ' event id rules, whose allowed characters exclude hyphens.
            myevent.Id = System.Guid.NewGuid().ToString().Replace("-", "")
            myevent.Description = "Case Number 36-66-2021 a new hearing is coming "
            myevent.Summary = "a New Hearing Reminder"
            myevent.Location = "court something"
            Dim mieve = New EventAttendee()
            Dim atend As List(Of EventAttendee) = New List(Of EventAttendee)()
            mieve.Email = "organizer.user@mail.example"
            mieve.Organizer = False
            atend.Add(mieve)
            mieve = New EventAttendee()

            mieve.Email = "calendar.admin@mail.example"
            mieve.Organizer = True
            mieve.DisplayName = "my display"
            mieve.Id = "calendar.admin@mail.example"
            atend.Add(mieve)
            myevent.Attendees = atend
            ' UseDefault False means only these overrides apply: an e-mail 1440 minutes (24 × 60,
            ' one day) before the start and a popup 10 minutes before.
            myevent.Reminders = New [Event].RemindersData() With {
.UseDefault = False,
.Overrides = New EventReminder() {
New EventReminder With {
.Method = "email",
.Minutes = (60 * 24)
},
New EventReminder With {
.Method = "popup",
.Minutes = 10
}
}
}
            myevent.Recurrence = Nothing
            ' The target is "primary", the default calendar of the account authorized in NewAuth;
            ' Execute is synchronous, and any API error becomes False.
            CalendarService.Events.Insert(myevent, "primary").Execute()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Searches the first calendar in Google_Service with a free-text query and returns the id of
    ''' the first hit whose start, written as current-culture short date, a space and short time,
    ''' equals data &amp; " " &amp; ora; returns 0 when none match.
    ''' </summary>
    Public Function Getevent_id(testo As String, data As String, ora As String)
        ' No handler surrounds this, so an empty calendar list makes the index below throw to the
        ' caller.
        Dim calendarList As IList(Of CalendarListEntry) = Google_Service.CalendarList.List().Execute().Items
        Dim Myrequest As EventsResource.ListRequest = Google_Service.Events.List(calendarList(0).Id)
        Myrequest.Q = testo
        For Each currenteventforid As [Event] In Myrequest.Execute().Items
            Dim eventid As String = data.ToString() + " " + ora.ToString()

            ' All-day events carry only Start.Date, so DateTime has no value; its ToString gives
            ' "", which VB treats as equal to Nothing, and they are skipped before .Value could
            ' throw.
            If currenteventforid.Start.DateTime.ToString <> Nothing Then
                If currenteventforid.Start.DateTime.Value.ToShortDateString() & " " & currenteventforid.Start.DateTime.Value.ToShortTimeString() = eventid Then
                    Return currenteventforid.Id
                End If
            End If
        Next

        Return 0
    End Function
    Public Sub CreateEvent(_service As CalendarService, objTask As Common.CalenderData, mylstAlertsParty As Common.SerializableList(Of Common.AlertPartyData))
        Dim calevent As New [Event]()
        Dim start = New EventDateTime()
        Dim enddate = New EventDateTime()
    End Sub
    Private privateCalendarService As CalendarService
    ''' <summary>
    ''' Set only by NewAuth and read by InserGoogleEvent; it stays Nothing until NewAuth succeeds.
    ''' </summary>
    Private Property CalendarService As CalendarService
        Get
            Return privateCalendarService
        End Get
        Set(ByVal value As CalendarService)
            privateCalendarService = value
        End Set
    End Property
    ''' <summary>
    ''' Lists up to ten non-deleted events from now on in the given service's primary calendar,
    ''' earliest first, and shows them in one message box.
    ''' </summary>
    Public Sub GetEvents(_service As CalendarService)
        Dim calEventsRequest As EventsResource.ListRequest = _service.Events.List("primary")
        calEventsRequest.TimeMin = Date.Now
        calEventsRequest.ShowDeleted = False
        ' Expanding recurring events into single instances is what lets the API accept ordering by
        ' StartTime.
        calEventsRequest.SingleEvents = True
        calEventsRequest.MaxResults = 10
        calEventsRequest.OrderBy = EventsResource.ListRequest.OrderByEnum.StartTime
        ' List events.
        Dim upcomingEvents As Events = calEventsRequest.Execute()
        Dim resstr As String = ""
        resstr = "Upcoming events:" & vbLf
        If upcomingEvents.Items IsNot Nothing AndAlso upcomingEvents.Items.Count > 0 Then

            For Each EventRecord As [Event] In upcomingEvents.Items
                Dim Startwhen As String = EventRecord.Start.DateTime.ToString()
                ' All-day events have no DateTime, so the string is empty and the Date value (a
                ' date-only string) is shown instead.
                If [String].IsNullOrEmpty(Startwhen) Then
                    Startwhen = EventRecord.Start.[Date]
                End If

                resstr = resstr & String.Format("{0} ({1})", EventRecord.Summary, Startwhen) & vbLf
            Next
            MessageBox.Show(resstr)
        Else
            MessageBox.Show("No upcoming events found.")
        End If
    End Sub
    Private Shared ApplicationName As String = "GoogleCalendarExample"
    Private Shared Scopes As String() = {Google.Apis.Calendar.v3.CalendarService.Scope.Calendar}
    ''' <summary>
    ''' Shared across instances and appended to on every Authenticate call without clearing.
    ''' </summary>
    Private Shared lstscopes As IList(Of String) = New List(Of String)()
    ''' <summary>
    ''' Builds a service from a service-account key file with three calendar scopes, acting as
    ''' MainOwner, with no user prompt; the service is returned, not stored, so callers keep it
    ''' themselves, for example to pass to GetEvents.
    ''' </summary>
    Public Function GetCalendarService(keyfilepath As String, MainOwner As String) As CalendarService
        Try
            Dim serviceScopes As String() = New String() {
             Google.Apis.Calendar.v3.CalendarService.Scope.Calendar _
            , Google.Apis.Calendar.v3.CalendarService.Scope.CalendarEvents _
            , Google.Apis.Calendar.v3.CalendarService.Scope.CalendarEventsReadonly
                }
            Dim service As CalendarService
            Using stream = New FileStream(keyfilepath, FileMode.Open, FileAccess.Read)
                ' CreateWithUser sets the subject, so requests act on behalf of MainOwner instead
                ' of the service account itself.
                Dim credential As GoogleCredential = GoogleCredential.FromStream(stream).CreateScoped(serviceScopes).CreateWithUser(MainOwner)
                service = New CalendarService(New BaseClientService.Initializer() With {.HttpClientInitializer = credential, .ApplicationName = "Galrenia Calender"})
            End Using
            Return service
        Catch ex As Exception
            ' Plain Throw rethrows the caught exception with its original stack trace.
            Throw
        End Try

    End Function
    ''' <summary>
    ''' The default MaxDate is Date's default value and serves as "no upper bound"; fetched events
    ''' are appended to CalEvents.
    ''' </summary>
    Public Sub GetCalendar(ByVal MinDate As Date, Optional ByVal MaxDate As Date = #12:00:00 AM#)
        Dim calendarList As IList(Of CalendarListEntry) = Google_Service.CalendarList.List().Execute().Items
        Dim myrequest = Google_Service.Events.List(calendarList(0).Id)
        myrequest.TimeMin = MinDate
        ' Passing exactly Date's default value is indistinguishable from omitting MaxDate, so
        ' TimeMax stays unset in both cases.
        If Not MaxDate = #12:00:00 AM# Then
            myrequest.TimeMax = MaxDate
        End If

        For Each item As [Event] In myrequest.Execute().Items

            CalEvents.Add(item)

        Next

    End Sub
    ''' <summary>
    ''' Prepares a code flow and loads a stored token, then runs browser consent for the calendar
    ''' scope under "user" and stores the service in Google_Service; failures inside the Try show
    ''' the message and return False.
    ''' </summary>
    Public Function Auth_Calender() As Boolean
        Dim secrets = New ClientSecrets()
        secrets.ClientId = "YOUR_CALENDAR_CLIENT_ID.apps.googleusercontent.com"
        secrets.ClientSecret = "YOUR_CALENDAR_CLIENT_SECRET"

        Dim initializer As New Google.Apis.Auth.OAuth2.Flows.AuthorizationCodeFlow.Initializer("https://accounts.google.com/o/oauth2/auth", "https://accounts.google.com/o/oauth2/token")

        initializer.ClientSecrets = secrets
        Dim apiMessagingFlow = New Google.Apis.Auth.OAuth2.Flows.AuthorizationCodeFlow(initializer)
        ' This runs before the Try, so an exception here reaches the caller instead of the message
        ' box.
        Dim Myresp = apiMessagingFlow.LoadTokenAsync("calendar.admin@mail.example", CancellationToken.None).Result
        Dim logCred = New UserCredential(apiMessagingFlow, "calendar.admin@mail.example", Myresp)
        Dim cred As UserCredential
        Try

            ' With no data store argument, the broker uses its default file store, so a token
            ' saved under "user" there is reused on later runs.
            cred = GoogleWebAuthorizationBroker.AuthorizeAsync(secrets, {Google.Apis.Calendar.v3.CalendarService.Scope.Calendar}, "user", CancellationToken.None).Result
            Dim servInitializer As New BaseClientService.Initializer()
            servInitializer.HttpClientInitializer = cred
            servInitializer.ApplicationName = "Galrenia Calendar"
            Google_Service = New CalendarService(servInitializer)

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Like Auth_Calender, it fills Google_Service, but it reads secrets from a relative file name
    ''' and has no handler, so it either returns True or throws.
    ''' </summary>
    Private Function Authenticate() As Boolean

        lstscopes.Add(Google.Apis.Calendar.v3.CalendarService.Scope.Calendar)
        Dim credential As UserCredential
        ' A relative path resolves against the process's current directory, which can differ from
        ' the startup folder used in the constructor.
        Using stream As New FileStream("GalreniaCAL.json", FileMode.Open, FileAccess.Read)
            ' False makes the store folder name relative to the user's application data folder.
            credential = GoogleWebAuthorizationBroker.AuthorizeAsync(GoogleClientSecrets.Load(stream).Secrets, lstscopes, "user", CancellationToken.None, New FileDataStore("galrenia5000.Calendar", False)).Result
        End Using
        Dim servInitializer As New BaseClientService.Initializer()
        servInitializer.HttpClientInitializer = credential
        servInitializer.ApplicationName = "Galrenia Calendar"

        Google_Service = New CalendarService(servInitializer)


        Return True
    End Function
    Protected Sub LoginTogoogle(sender As Object, e As EventArgs)

    End Sub
    Protected Sub SiginOff_google(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' Filled by Auth_Calender or Authenticate; until one of them runs it is Nothing, and
    ''' Getevent_id and GetCalendar throw NullReferenceException.
    ''' </summary>
    Public Property Google_Service As CalendarService
        Get
            Return _google_service
        End Get
        Set(ByVal value As CalendarService)
            _google_service = value
        End Set
    End Property
    ''' <summary>
    ''' A plain holder that only NewAuth fills, with Name taking the e-mail value as well.
    ''' </summary>
    Public Class GoogleProfile
        Public Property [Id] As String
        Public Property [Name] As String
        Public Property [Picture] As String
        Public Property [Email] As String
        Public Property [Verified_Email] As String
    End Class
    Private _google_service As CalendarService
End Class
