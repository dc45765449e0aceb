' Stand-in for Google.Apis.Calendar.v3.Data: the calendar and event records the files use. They
' are kept as JSON (Newtonsoft.Json) in the local calendar files.
Namespace Google.Apis.Calendar.v3.Data
    Public Class Calendar
        Public Property Id As String
        Public Property Summary As String
        Public Property TimeZone As String
    End Class

    Public Class CalendarListEntry
        Public Property Id As String
        Public Property Summary As String
        Public Property Location As String
        Public Property TimeZone As String
    End Class

    Public Class CalendarList
        Public Property Items As IList(Of CalendarListEntry)
    End Class

    Public Class EventDateTime
        ''' <summary>The day of an all-day event, as "yyyy-MM-dd".</summary>
        Public Property [Date] As String
        Public Property DateTime As Date?
        Public Property TimeZone As String
    End Class

    Public Class EventAttendee
        Public Property Id As String
        Public Property Email As String
        Public Property DisplayName As String
        Public Property Organizer As Boolean?
    End Class

    Public Class EventReminder
        Public Property Method As String
        Public Property Minutes As Integer?
    End Class

    Public Class [Event]
        Public Property Id As String
        Public Property Summary As String
        Public Property Description As String
        Public Property Location As String
        Public Property Start As EventDateTime
        Public Property [End] As EventDateTime
        Public Property Attendees As IList(Of EventAttendee)
        Public Property Organizer As OrganizerData
        Public Property Reminders As RemindersData
        Public Property Recurrence As IList(Of String)

        Public Class OrganizerData
            Public Property Id As String
            Public Property Email As String
            Public Property DisplayName As String
        End Class

        Public Class RemindersData
            Public Property UseDefault As Boolean?
            Public Property [Overrides] As IList(Of EventReminder)
        End Class
    End Class

    Public Class Events
        Public Property Items As IList(Of [Event])
    End Class
End Namespace
