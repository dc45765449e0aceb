' Stand-in for Google.Apis.Calendar.v3.CalendarService: the calendar API's service object. It
' signs in nowhere; it works on the local calendar files of the profile its credential names.
Imports Google.Apis.Services

Namespace Google.Apis.Calendar.v3
    Public Class CalendarService
        Public Class Scope
            Public Const Calendar As String = "https://www.googleapis.com/auth/calendar"
            Public Const CalendarEvents As String = "https://www.googleapis.com/auth/calendar.events"
            Public Const CalendarEventsReadonly As String = "https://www.googleapis.com/auth/calendar.events.readonly"
        End Class

        Public Sub New(ByVal initializer As BaseClientService.Initializer)
            Dim profile As String = "default"
            Dim user = TryCast(initializer.HttpClientInitializer, Google.Apis.Auth.OAuth2.UserCredential)
            If user IsNot Nothing AndAlso Not String.IsNullOrEmpty(user.UserId) Then profile = user.UserId
            ApplicationName = initializer.ApplicationName
            Dim store As New LocalCalendarStore(profile)
            Events = New EventsResource(store)
            CalendarList = New CalendarListResource(store)
            Calendars = New CalendarsResource(store)
        End Sub

        Public ReadOnly Property ApplicationName As String
        Public ReadOnly Property Events As EventsResource
        Public ReadOnly Property CalendarList As CalendarListResource
        Public ReadOnly Property Calendars As CalendarsResource
    End Class
End Namespace
