Imports System.Threading
Imports Google.Apis.Auth.OAuth2
Imports Google.Apis.Calendar.v3
Imports Google.Apis.Calendar.v3.Data
Imports Google.Apis.Oauth2.v2
Imports MailBee.ImapMail
Imports MailBee.SmtpMail
Imports Common

Public Class GoogleUtli
    Const ImapServerName As String = "imap.gmail.com"
    Const SmtpServerName As String = "smtp.gmail.com"
    Private Shared Scopes As String()
    Private Shared clientID As String = "YOUR_CLIENT_ID.apps.googleusercontent.com"
    Private Shared clientSecret As String = "YOUR_CLIENT_SECRET"
    Private Shared userID As String = "user"
    ''' <summary>
    ''' Shared by all calls. SiginOff_google and CheckOrSendMailAsync replace it, while
    ''' LoginTogoogleAsync uses whichever source is current.
    ''' </summary>
    Private Shared cancelSource As New CancellationTokenSource()
    Private Shared isFormClosing As Boolean = False
    Private Shared imp As Imap = Nothing
    Private Shared mailer As Smtp = Nothing
    Private Shared _my_CalendarService As CalendarService

    Private Shared Property My_CalendarService() As CalendarService
        Get
            Return _my_CalendarService
        End Get
        Set(ByVal value As CalendarService)
            _my_CalendarService = value
        End Set
    End Property
    Private Shared _my_googleProfileData As GoogleProfileData
    Public Shared Property My_GoogleProfileData() As GoogleProfileData
        Get
            Return _my_googleProfileData
        End Get
        Set(ByVal value As GoogleProfileData)
            _my_googleProfileData = value
        End Set
    End Property

    ''' <summary>
    ''' Replaces any existing profile with an empty one. LoginTogoogleAsync later assigns a new
    ''' instance again.
    ''' </summary>
    Public Shared Sub initaiteGoogle()
        Try
            My_GoogleProfileData = New GoogleProfileData

        Catch ex As Exception

        End Try

    End Sub


    Public Class SampleHelpers
        ''' <summary>
        ''' Copies each public property of MyOptionals onto the same-named property of request by
        ''' reflection. Returns the same request instance, unchanged when MyOptionals is Nothing.
        ''' </summary>
        Public Shared Function ApplyOptionalParms(ByVal request As Object, ByVal MyOptionals As Object)
            If (MyOptionals Is Nothing) Then
                Return request
            End If

            Dim optionalProperties As System.Reflection.PropertyInfo() = MyOptionals.GetType().GetProperties()
            For Each property_ As System.Reflection.PropertyInfo In optionalProperties
                ' Every property of the options class must exist under the same name on the
                ' request type; otherwise GetProperty returns Nothing and the SetValue call below
                ' throws.
                Dim p_request As System.Reflection.PropertyInfo = request.GetType().GetProperty(property_.Name)
                ' Only values that are not Nothing are copied, so unset String options leave the
                ' request untouched. Boolean and Integer options are boxed and are never Nothing;
                ' False is copied every time, while an Integer of 0 is treated as unset and skipped.
                If (Not (property_.GetValue(MyOptionals, Nothing)) Is Nothing) AndAlso Not (TypeOf property_.GetValue(MyOptionals, Nothing) Is Integer AndAlso CInt(property_.GetValue(MyOptionals, Nothing)) = 0) Then
                    p_request.SetValue(request, property_.GetValue(MyOptionals, Nothing), Nothing)
                End If
            Next


            Return request
        End Function
    End Class
    '<summary>
    '   Optional paramater for Request Events.List(String) method.
    '</summary>
    Public Class EventsListOptionalParms

        '   Whether to always include a value in the email field for the organizer, creator and attendees, even if no real email is available (i.e. a generated, non-working value will be provided).
        Private _AlwaysIncludeEmail As Boolean

        '   Specifies event ID in the iCalendar format to be included in the response. Optional.
        Private _ICalUID As String

        '   The maximum number of attendees to include in the response. If there are more than the specified number, only the participant is returned. Optional.
        Private _MaxAttendees As Integer

        '   Maximum number of events returned on one result page. By default the value is 250 events. The page size can never be larger than 2500 events. Optional.
        Private _MaxResults As Integer

        '   The order of the events returned in the result. Optional. The default is an unspecified, stable order.
        Private _OrderBy As String

        '   Token specifying which result page to return. Optional.
        Private _PageToken As String

        '   Extended properties constraint specified as propertyName=value. Matches only private properties. This parameter might be repeated multiple times to return events that match all given constraints.
        Private _PrivateExtendedProperty As String

        '   Free text search terms to find events that match these terms in any field, except for extended properties. Optional.
        Private _Q As String

        '   Extended properties constraint specified as propertyName=value. Matches only shared properties. This parameter might be repeated multiple times to return events that match all given constraints.
        Private _SharedExtendedProperty As String

        '   Whether to include deleted events (with status equals "cancelled") in the result. Cancelled instances of recurring events (but not the underlying recurring event) will still be included if showDeleted and singleEvents are both False. If showDeleted and singleEvents are both True, only single instances of deleted events (but not the underlying recurring events) are returned. Optional. The default is False.
        Private _ShowDeleted As Boolean

        '   Whether to include hidden invitations in the result. Optional. The default is False.
        Private _ShowHiddenInvitations As Boolean

        '   Whether to expand recurring events into instances and only return single one-off events and instances of recurring events, but not the underlying recurring events themselves. Optional. The default is False.
        Private _SingleEvents As Boolean

        '   Token obtained from the nextSyncToken field returned on the last page of results from the previous list request. It makes the result of this list request contain only entries that have changed since then. If the syncToken expires, the server will respond with a 410 GONE response code and the client should clear its storage and perform a full synchronization without any syncToken.
        '   Learn more about incremental synchronization.
        '   Optional. The default is to return all entries.
        Private _SyncToken As String

        '   Upper bound (exclusive) for an event's start time to filter by. Optional. The default is not to filter by start time. Must be an RFC3339 timestamp with mandatory time zone offset, for example, 2011-06-03T10:00:00-07:00, 2011-06-03T10:00:00Z. Milliseconds may be provided but will be ignored.
        Private _TimeMax As String

        '   Lower bound (exclusive) for an event's end time to filter by. Optional. The default is not to filter by end time. Must be an RFC3339 timestamp with mandatory time zone offset, for example, 2011-06-03T10:00:00-07:00, 2011-06-03T10:00:00Z. Milliseconds may be provided but will be ignored.
        Private _TimeMin As String

        '   Time zone used in the response. Optional. The default is the time zone of the calendar.
        Private _TimeZone As String

        '   Lower bound for an event's last modification time (as a RFC3339 timestamp) to filter by. When specified, entries deleted since this time will always be included regardless of showDeleted. Optional. The default is not to filter by last modification time.
        Private _UpdatedMin As String


        Public Property AlwaysIncludeEmail() As Boolean
            Get
                Return Me._AlwaysIncludeEmail
            End Get
            Set
                Me._AlwaysIncludeEmail = Value
            End Set
        End Property


        Public Property ICalUID() As String
            Get
                Return Me._ICalUID
            End Get
            Set
                Me._ICalUID = Value
            End Set
        End Property


        Public Property MaxAttendees() As Integer
            Get
                Return Me._MaxAttendees
            End Get
            Set
                Me._MaxAttendees = Value
            End Set
        End Property


        Public Property MaxResults() As Integer
            Get
                Return Me._MaxResults
            End Get
            Set
                Me._MaxResults = Value
            End Set
        End Property


        Public Property OrderBy() As String
            Get
                Return Me._OrderBy
            End Get
            Set
                Me._OrderBy = Value
            End Set
        End Property


        Public Property PageToken() As String
            Get
                Return Me._PageToken
            End Get
            Set
                Me._PageToken = Value
            End Set
        End Property


        Public Property PrivateExtendedProperty() As String
            Get
                Return Me._PrivateExtendedProperty
            End Get
            Set
                Me._PrivateExtendedProperty = Value
            End Set
        End Property


        Public Property Q() As String
            Get
                Return Me._Q
            End Get
            Set
                Me._Q = Value
            End Set
        End Property


        Public Property SharedExtendedProperty() As String
            Get
                Return Me._SharedExtendedProperty
            End Get
            Set
                Me._SharedExtendedProperty = Value
            End Set
        End Property


        Public Property ShowDeleted() As Boolean
            Get
                Return Me._ShowDeleted
            End Get
            Set
                Me._ShowDeleted = Value
            End Set
        End Property


        Public Property ShowHiddenInvitations() As Boolean
            Get
                Return Me._ShowHiddenInvitations
            End Get
            Set
                Me._ShowHiddenInvitations = Value
            End Set
        End Property


        Public Property SingleEvents() As Boolean
            Get
                Return Me._SingleEvents
            End Get
            Set
                Me._SingleEvents = Value
            End Set
        End Property


        Public Property SyncToken() As String
            Get
                Return Me._SyncToken
            End Get
            Set
                Me._SyncToken = Value
            End Set
        End Property


        Public Property TimeMax() As String
            Get
                Return Me._TimeMax
            End Get
            Set
                Me._TimeMax = Value
            End Set
        End Property


        Public Property TimeMin() As String
            Get
                Return Me._TimeMin
            End Get
            Set
                Me._TimeMin = Value
            End Set
        End Property


        Public Property TimeZone() As String
            Get
                Return Me._TimeZone
            End Get
            Set
                Me._TimeZone = Value
            End Set
        End Property


        Public Property UpdatedMin() As String
            Get
                Return Me._UpdatedMin
            End Get
            Set
                Me._UpdatedMin = Value
            End Set
        End Property
    End Class

    '<summary>
    '   Optional paramater for Request Events.Patch(Event, String, String) method.
    '</summary>
    Public Class EventsPatchOptionalParms

        ''' <summary>
        ''' Typed as Object so that an unset value stays Nothing and ApplyOptionalParms skips it. A
        ''' set value must match the type of the same-named property on the request.
        ''' </summary>
        Private _SendNotifications As [Object]
        Public Property SendNotifications() As [Object]
            Get
                Return Me._SendNotifications
            End Get
            Set
                Me._SendNotifications = Value
            End Set
        End Property

    End Class


    '   Calendar API service.
    '   Calendar ID.
    '<returns>Events</returns>
    Public Shared Function Get_EventList(ByVal service As CalendarService, ByVal calendarId As String, Optional ByVal MyOptional As EventsListOptionalParms = Nothing) As Events
        ' Every failure, including the argument checks above, is rethrown as a plain Exception
        ' with the original as InnerException, so callers must look at InnerException to tell a
        ' bad argument from an API error.
        Try

            ' Initial validation.
            If service Is Nothing Then
                Throw New ArgumentNullException("service")
            End If
            If calendarId Is Nothing Then
                Throw New ArgumentNullException("calendarId")
            End If

            ' Make the request.
            Return CType(SampleHelpers.ApplyOptionalParms(service.Events.List(calendarId), MyOptional), Google.Apis.Calendar.v3.EventsResource.ListRequest).Execute()
        Catch ex As Exception
            Throw New Exception("Request Events.List failed.", ex)
        End Try
    End Function
    ''' <summary>
    ''' Create a calands event 
    ''' </summary>
    ''' <param name="lstParty">List of alert party </param>
    Public Shared Sub CreateEventBody(ByVal objMycalendat As CalenderData, ByVal lstParty As SerializableList(Of AlertPartyData))
        Dim body As Google.Apis.Calendar.v3.Data.Event

        ' Any exception while building the event is rethrown to the caller.
        Try

            body = New Google.Apis.Calendar.v3.Data.Event
            Dim listeventDate As EventDateTime = New EventDateTime


            body.Start = New EventDateTime
            body.[End] = New EventDateTime
            body.Start.DateTime = objMycalendat.dtmDueDateFrom
            body.[End].DateTime = objMycalendat.dtmDueDateTo

            Dim single_attendee As New EventAttendee
            Dim lstAttendees As List(Of EventAttendee) = New List(Of EventAttendee)
            For Each Mydata As AlertPartyData In lstParty
                single_attendee = New EventAttendee
                single_attendee.Email = Mydata.strPartyEmail
                lstAttendees.Add(single_attendee)

            Next
            body.Attendees = lstAttendees
            ' UseDefault is False, so only these two reminders apply: an e-mail intRMD_Dur_Time
            ' minutes before the start and a pop-up 60 minutes before. For example,
            ' intRMD_Dur_Time = 1440 sends the e-mail one day ahead.
            body.Reminders = New Google.Apis.Calendar.v3.Data.Event.RemindersData() With {.UseDefault = False, .Overrides = New EventReminder() {New EventReminder() With {.Method = "email", .Minutes = objMycalendat.intRMD_Dur_Time}, New EventReminder() With {.Method = "popup", .Minutes = 60}}}
        Catch ex As Exception
            Throw
        End Try

    End Sub

    '   Calendar API service.
    '   Calendar ID.
    '   Event.
    '<returns>Event</returns>
    Public Shared Function Insert(ByVal service As CalendarService, ByVal calendarId As String, ByVal body As [Event]) As [Event]
        Try

            ' Initial validation.
            If service Is Nothing Then
                Throw New ArgumentNullException("service")
            End If
            If body Is Nothing Then
                Throw New ArgumentNullException("body")
            End If
            If calendarId Is Nothing Then
                Throw New ArgumentNullException("calendarId")
            End If

            ' Make the request.
            Return service.Events.Insert(body, calendarId).Execute()
        Catch ex As Exception
            Throw New Exception("Request Events.Insert failed.", ex)
        End Try
    End Function
    Public Shared Function UpdateEvent(ByVal service As CalendarService, ByVal calendarId As String, ByVal eventId As String, ByVal body As [Event], Optional ByVal MyOptional As EventsPatchOptionalParms = Nothing) As [Event]


        Try

            '   Initial validation.
            If service Is Nothing Then
                Throw New ArgumentNullException("service")
            End If
            If body Is Nothing Then
                Throw New ArgumentNullException("body")
            End If
            If calendarId Is Nothing Then
                Throw New ArgumentNullException("calendarId")
            End If
            If eventId Is Nothing Then
                Throw New ArgumentNullException(eventId)
            End If

            '   Make the request.
            Return CType(SampleHelpers.ApplyOptionalParms(service.Events.Update(body, calendarId, eventId), MyOptional), Google.Apis.Calendar.v3.EventsResource.UpdateRequest).Execute()
        Catch ex As Exception
            Throw New Exception("Request Events.Patch failed.", ex)
        End Try
    End Function
    '<summary>
    '   Get an event 
    '</summary>
    '   Calendar API service.
    '   Calendar ID.
    '   Event ID.
    '<returns>Event</returns>
    Public Shared Function GetEvent(ByVal service As CalendarService, ByVal calendarId As String, ByVal eventId As String) As [Event]
        Try

            ' Initial validation.
            If service Is Nothing Then
                Throw New ArgumentNullException("service")
            End If
            If calendarId Is Nothing Then
                Throw New ArgumentNullException("calendarId")
            End If
            If eventId Is Nothing Then
                Throw New ArgumentNullException(eventId)
            End If

            ' Make the request.
            Return service.Events.[Get](calendarId, eventId).Execute()

        Catch ex As Exception
            Throw New Exception("Request Events.Get failed.", ex)
        End Try
    End Function
    ''' <summary>
    ''' Stores the id of the app's calendar in My_GoogleProfileData.My_CalendarID, creating the
    ''' calendar when none matches. It needs My_CalendarService and My_GoogleProfileData to be set
    ''' already. Errors are rethrown to the caller.
    ''' </summary>
    Public Shared Function CheckCalenderExists()

        Try
            Dim CalendarList As IList(Of CalendarListEntry) = (My_CalendarService.CalendarList.List().Execute()).Items
            Dim CalendarID As CalendarListEntry
            Dim CalendarIDExists As Boolean = False
            For i As Integer = 0 To CalendarList.Count - 1
                ' Matching is on the exact display summary, and the first match wins. If the
                ' calendar is renamed in the account, the next check finds no match and creates
                ' another one.
                If CalendarList(i).Summary = "GalreniaCalendar" Then
                    My_GoogleProfileData.My_CalendarID = CalendarList(i).Id
                    CalendarIDExists = True
                    Exit For
                End If
            Next
            If Not CalendarIDExists Then
                Dim mycalendardata As Calendar = New Calendar
                Dim mycalendarlist As Calendar = New Calendar
                ' An empty Calendar is enough because InsertCalendar sets Summary and TimeZone
                ' itself.
                mycalendarlist = GoogleUtli.InsertCalendar(My_CalendarService, mycalendardata)
                My_GoogleProfileData.My_CalendarID = mycalendarlist.Id
            End If
        Catch ex As Exception
            Throw
        End Try


    End Function

    '   Calendar API service.
    '   Calendar.
    '<returns>Calendar</returns>
    Public Shared Function InsertCalendar(ByVal service As CalendarService, ByVal body As Calendar) As Calendar
        Try

            ' Initial validation.
            If service Is Nothing Then
                Throw New ArgumentNullException("service")
            End If
            If body Is Nothing Then
                Throw New ArgumentNullException("body")
            End If
            ' These fields are forced on every insert, so the summary always equals the name
            ' CheckCalenderExists searches for. Changing one string without the other would create
            ' a new calendar on every sign-in.
            body.Summary = "GalreniaCalendar"
            body.TimeZone = "Asia/Amman"
            ' Make the request.
            Return service.Calendars.Insert(body).Execute()
        Catch ex As Exception
            Throw New Exception("Request Calendars.Insert failed.", ex)
        End Try
    End Function


    Private Shared Property objcredential As UserCredential = Nothing ' Needed to handle mail messages


    ''' <summary>
    ''' Output is suppressed once isFormClosing is True.
    ''' </summary>
    Private Shared Sub ReportExceptionAndEnableControls(ByVal e As Exception)
        If Not isFormClosing Then
            Debug.WriteLine(e.ToString())
        End If
    End Sub
    ''' <summary>
    ''' Returns Nothing when authorization throws, or when an expired token cannot be refreshed (the
    ''' refresh throws or returns False). A token that is still valid is returned without a refresh
    ''' call.
    ''' </summary>
    Private Shared Async Function GetAndRefreshCredentialIfNeededAsync() As Task(Of UserCredential)
        Try
            Scopes = {
                 "https://www.googleapis.com/auth/calendar.app.created",
                      "https://www.googleapis.com/auth/userinfo.email",
                     "https://www.googleapis.com/auth/calendar",
                      "https://www.googleapis.com/auth/userinfo.profile",
                      "https://mail.google.com/",
                      Oauth2Service.Scope.UserinfoEmail
            }
            ' Cleared first so that a failed authorization cannot hand back the credential from an
            ' earlier sign-in. LoginTogoogleAsync also reads this field for the profile.
            objcredential = Nothing

            Dim Mycredentialstore As Google.Apis.Util.Store.IDataStore = Nothing
            Try
                objcredential = Await GoogleWebAuthorizationBroker.AuthorizeAsync(
                     New ClientSecrets() With {
                     .ClientId = clientID,
                     .ClientSecret = clientSecret
                },
                     Scopes,
                     userID,
                     cancelSource.Token,
                     Mycredentialstore,
                     Nothing
                )
            Catch ex As Exception
                ReportExceptionAndEnableControls(ex)
                Return Nothing ' End task
            End Try

            Dim GetrefToken As Boolean
            ' Expiry is judged against the flow's own clock, not the local DateTime.
            If objcredential.Token.IsExpired(objcredential.Flow.Clock) Then
                ' Need to refresh the token
                GetrefToken = False
                Try
                    GetrefToken = Await objcredential.RefreshTokenAsync(cancelSource.Token) ' This updates the credential
                Catch ex As Exception
                    ReportExceptionAndEnableControls(ex)
                    Return Nothing ' End task if refresh fails
                End Try
                If Not GetrefToken Then
                    ' Token refresh fail
                    Return Nothing ' End task if refresh fails
                End If
            End If
        Catch ex As Exception
        End Try

        ' Return the credential
        Return objcredential
    End Function


    ''' <summary>
    ''' Steps run in order: credential, then user info, then profile, then calendar service and
    ''' calendar check. Every error is swallowed, so callers cannot tell a completed sign-in from a
    ''' failed one except by inspecting My_GoogleProfileData.
    ''' </summary>
    Public Shared Async Function LoginTogoogleAsync() As Task
        Try

            Dim credential As UserCredential = Await GetAndRefreshCredentialIfNeededAsync()

            ' Check for task cancelling (such as form closing) and for credential invalidation (expired and failed to refresh)
            If credential Is Nothing Then Return

            Dim service As New Oauth2Service(New Google.Apis.Services.BaseClientService.Initializer() With {
                        .HttpClientInitializer = credential}) ' We need this service to get the e-mail address
            Dim userinfo As Google.Apis.Oauth2.v2.Data.Userinfo = Nothing
            Try
                userinfo = Await service.Userinfo.Get().ExecuteAsync(cancelSource.Token)
            Catch ex As Exception
                ReportExceptionAndEnableControls(ex)
                Return ' End task if refresh fails
            End Try
            ' The profile is replaced only after user info has arrived, so a failed lookup leaves
            ' the previous profile in place.
            My_GoogleProfileData = New GoogleProfileData
            My_GoogleProfileData.Id = userinfo.Id
            My_GoogleProfileData.Email = userinfo.Email
            My_GoogleProfileData.Name = userinfo.Name
            My_GoogleProfileData.Picture = userinfo.Picture
            My_GoogleProfileData.My_UserCredential = objcredential
            ' GetService_Calendar runs after the new profile is assigned because
            ' CheckCalenderExists writes My_CalendarID into My_GoogleProfileData; swapping the
            ' order would store the calendar id in the old profile, which is then discarded.
            Await GetService_Calendar(credential)
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Revokes the current token. A revoke failure is only reported, never thrown. The local
    ''' profile and calendar service are left as they are.
    ''' </summary>
    Public Shared Async Function SiginOff_google() As Task
        Dim credential As UserCredential
        Try
            ' A cancelled CancellationTokenSource stays cancelled, so a fresh one is needed for
            ' the calls below to run.
            cancelSource = New CancellationTokenSource()
            credential = Await GetAndRefreshCredentialIfNeededAsync()
            If credential Is Nothing Then
                Return
            Else
                Try
                    Await credential.RevokeTokenAsync(cancelSource.Token)
                Catch ex As Exception
                    ReportExceptionAndEnableControls(ex)
                End Try
                Return
            End If
        Catch ex As Exception
        End Try
    End Function


    ''' <summary>
    ''' Sends an empty test message from the signed-in user to themselves over SMTP, authenticated
    ''' with the OAuth access token. Failures are reported or swallowed and never thrown.
    ''' </summary>
    Private Async Function CheckOrSendMailAsync(ByVal checkMail As Boolean) As Task
        Dim credential As UserCredential ' Resulting OAuth2 credential from the above helper

        Try
            Debug.WriteLine("Hit ESC to abort")


            cancelSource = New CancellationTokenSource()
            credential = Await GetAndRefreshCredentialIfNeededAsync()

            If credential Is Nothing Then Return

            Dim User_SiginName As String = Nothing
            If User_SiginName Is Nothing Then
                Debug.WriteLine("Requesting the e-mail address of the user from Google")
                Dim service As New Oauth2Service(New Google.Apis.Services.BaseClientService.Initializer() With {
                            .HttpClientInitializer = credential}) ' We need this service to get the e-mail address
                Dim userinfo As Google.Apis.Oauth2.v2.Data.Userinfo = Nothing
                Try
                    userinfo = Await service.Userinfo.Get().ExecuteAsync(cancelSource.Token)
                Catch ex As Exception
                    ReportExceptionAndEnableControls(ex)
                    Return ' End task if refresh fails
                End Try

                User_SiginName = userinfo.Email
            End If


            ' The address must belong to the account the token was issued for, which is why it
            ' comes from user info fetched with the same credential. The resulting key is used as
            ' the SMTP password.
            Dim password As String = MailBee.OAuth2.GetXOAuthKeyStatic(User_SiginName, credential.Token.AccessToken)


            MailBee.Global.LicenseKey = "YOUR-MAILBEE-LICENSE-KEY"
            mailer = New MailBee.SmtpMail.Smtp()


            Dim smtpServer As New MailBee.SmtpMail.SmtpServer()
            smtpServer.SmtpOptions = CType(1, MailBee.SmtpMail.ExtendedSmtpOptions)
            smtpServer.Name = SmtpServerName
            smtpServer.Port = 465 ' For direct ssl
            smtpServer.AccountName = Nothing ' Must be null, not empty string
            smtpServer.Password = password
            smtpServer.AuthMethods = CType(2048, MailBee.AuthenticationMethods)

            mailer.SmtpServers.Add(smtpServer)

            ' Sender and recipient are both the signed-in address, so the test needs no other
            ' mailbox.
            mailer.From.Email = User_SiginName
            mailer.To.Add(User_SiginName)
            mailer.Subject = "empty email to myself"

            Debug.WriteLine("Sending e-mail")
            Try
                mailer.Send() ' Error will not pass this point if the setting have been done
            Catch ex As Exception
                ReportExceptionAndEnableControls(ex)
                Return ' End task if send fails
            End Try
            Debug.WriteLine("E-mail sent")
        Catch ex As Exception
        End Try
    End Function


    ''' <summary>
    ''' Unlike the other steps of sign-in, this rethrows wrapped; LoginTogoogleAsync swallows it.
    ''' A failure in CheckCalenderExists is also caught here and wrapped.
    ''' </summary>
    Private Shared Async Function GetService_Calendar(ByVal credential As UserCredential) As Task
        Try
            If credential Is Nothing Then
                Throw New ArgumentNullException("credential")
            End If
            My_CalendarService = New CalendarService(New Google.Apis.Services.BaseClientService.Initializer() With {
                                                .HttpClientInitializer = credential,
                                                .ApplicationName = "GalreniaCalendar"
                                               }) ' Our actual service
            If My_CalendarService IsNot Nothing Then CheckCalenderExists()


        Catch ex As Exception
            Throw New Exception("Get Calendar service failed.", ex)
        End Try
    End Function

End Class
