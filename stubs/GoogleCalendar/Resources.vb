' Stand-in for the Google.Apis.Calendar.v3 resources (Events, CalendarList, Calendars) and their
' requests. Execute works on the local calendar files (LocalCalendarStore).
Imports Google.Apis.Calendar.v3.Data

Namespace Google.Apis.Calendar.v3
    Public Class EventsResource
        Private ReadOnly _store As LocalCalendarStore

        Friend Sub New(ByVal store As LocalCalendarStore)
            _store = store
        End Sub

        Public Function List(ByVal calendarId As String) As ListRequest
            Return New ListRequest(_store, calendarId)
        End Function

        Public Function [Get](ByVal calendarId As String, ByVal eventId As String) As GetRequest
            Return New GetRequest(_store, calendarId, eventId)
        End Function

        Public Function Insert(ByVal body As [Event], ByVal calendarId As String) As InsertRequest
            Return New InsertRequest(_store, body, calendarId)
        End Function

        Public Function Update(ByVal body As [Event], ByVal calendarId As String, ByVal eventId As String) As UpdateRequest
            Return New UpdateRequest(_store, body, calendarId, eventId)
        End Function

        Public Function Delete(ByVal calendarId As String, ByVal eventId As String) As DeleteRequest
            Return New DeleteRequest(_store, calendarId, eventId)
        End Function

        ''' <summary>Lists a calendar's events. Every option the files set, by name or by reflection, is here.</summary>
        Public Class ListRequest
            Private ReadOnly _store As LocalCalendarStore
            Private ReadOnly _calendarId As String

            Public Enum OrderByEnum
                StartTime
                Updated
            End Enum

            Friend Sub New(ByVal store As LocalCalendarStore, ByVal calendarId As String)
                _store = store
                _calendarId = calendarId
            End Sub

            Public Property AlwaysIncludeEmail As Boolean?
            Public Property ICalUID As String
            Public Property MaxAttendees As Integer?
            Public Property MaxResults As Integer?
            Public Property OrderBy As OrderByEnum?
            Public Property PageToken As String
            Public Property PrivateExtendedProperty As String
            Public Property Q As String
            Public Property SharedExtendedProperty As String
            Public Property ShowDeleted As Boolean?
            Public Property ShowHiddenInvitations As Boolean?
            Public Property SingleEvents As Boolean?
            Public Property SyncToken As String
            Public Property TimeMax As Date?
            Public Property TimeMin As Date?
            Public Property TimeZone As String
            Public Property UpdatedMin As Date?

            Private Shared Function StartOf(ByVal e As [Event]) As Date
                Return WhenOf(e.Start, Date.MinValue)
            End Function

            Private Shared Function WhenOf(ByVal d As EventDateTime, ByVal none As Date) As Date
                If d Is Nothing Then Return none
                If d.DateTime.HasValue Then Return d.DateTime.Value
                Dim day As Date
                If d.Date IsNot Nothing AndAlso Date.TryParse(d.Date, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, day) Then Return day
                Return none
            End Function

            Private Function Matches(ByVal e As [Event]) As Boolean
                If Not String.IsNullOrEmpty(Q) Then
                    Dim text As String = String.Join(" ", e.Summary, e.Description, e.Location)
                    If text.IndexOf(Q, StringComparison.OrdinalIgnoreCase) < 0 Then Return False
                End If
                If TimeMin.HasValue AndAlso WhenOf(e.End, Date.MaxValue) <= TimeMin.Value Then Return False
                If TimeMax.HasValue AndAlso StartOf(e) >= TimeMax.Value Then Return False
                If Not String.IsNullOrEmpty(ICalUID) AndAlso e.Id <> ICalUID Then Return False
                Return True
            End Function

            Public Function Execute() As Events
                Dim items As IEnumerable(Of [Event]) = _store.ListEvents(_calendarId).Where(AddressOf Matches)
                If OrderBy = OrderByEnum.StartTime Then items = items.OrderBy(AddressOf StartOf)
                If MaxResults.HasValue AndAlso MaxResults.Value > 0 Then items = items.Take(MaxResults.Value)
                Return New Events With {.Items = items.ToList()}
            End Function
        End Class

        Public Class GetRequest
            Private ReadOnly _store As LocalCalendarStore
            Private ReadOnly _calendarId, _eventId As String

            Friend Sub New(ByVal store As LocalCalendarStore, ByVal calendarId As String, ByVal eventId As String)
                _store = store
                _calendarId = calendarId
                _eventId = eventId
            End Sub

            Public Function Execute() As [Event]
                Return _store.GetEvent(_calendarId, _eventId)
            End Function
        End Class

        Public Class InsertRequest
            Private ReadOnly _store As LocalCalendarStore
            Private ReadOnly _body As [Event]
            Private ReadOnly _calendarId As String

            Friend Sub New(ByVal store As LocalCalendarStore, ByVal body As [Event], ByVal calendarId As String)
                _store = store
                _body = body
                _calendarId = calendarId
            End Sub

            Public Function Execute() As [Event]
                Return _store.InsertEvent(_calendarId, _body)
            End Function
        End Class

        Public Class UpdateRequest
            Private ReadOnly _store As LocalCalendarStore
            Private ReadOnly _body As [Event]
            Private ReadOnly _calendarId, _eventId As String

            Friend Sub New(ByVal store As LocalCalendarStore, ByVal body As [Event], ByVal calendarId As String, ByVal eventId As String)
                _store = store
                _body = body
                _calendarId = calendarId
                _eventId = eventId
            End Sub

            ''' <summary>No attendee is mailed here; kept so the files' option can be set.</summary>
            Public Property SendNotifications As Boolean?

            Public Function Execute() As [Event]
                Return _store.UpdateEvent(_calendarId, _eventId, _body)
            End Function
        End Class

        Public Class DeleteRequest
            Private ReadOnly _store As LocalCalendarStore
            Private ReadOnly _calendarId, _eventId As String

            Friend Sub New(ByVal store As LocalCalendarStore, ByVal calendarId As String, ByVal eventId As String)
                _store = store
                _calendarId = calendarId
                _eventId = eventId
            End Sub

            Public Function Execute() As String
                _store.DeleteEvent(_calendarId, _eventId)
                Return ""
            End Function
        End Class
    End Class

    Public Class CalendarListResource
        Private ReadOnly _store As LocalCalendarStore

        Friend Sub New(ByVal store As LocalCalendarStore)
            _store = store
        End Sub

        Public Function List() As ListRequest
            Return New ListRequest(_store)
        End Function

        Public Class ListRequest
            Private ReadOnly _store As LocalCalendarStore

            Friend Sub New(ByVal store As LocalCalendarStore)
                _store = store
            End Sub

            Public Function Execute() As CalendarList
                Dim items As New List(Of CalendarListEntry)
                For Each c As Data.Calendar In _store.Calendars()
                    items.Add(New CalendarListEntry With {.Id = c.Id, .Summary = c.Summary, .TimeZone = c.TimeZone})
                Next
                Return New CalendarList With {.Items = items}
            End Function
        End Class
    End Class

    Public Class CalendarsResource
        Private ReadOnly _store As LocalCalendarStore

        Friend Sub New(ByVal store As LocalCalendarStore)
            _store = store
        End Sub

        Public Function Insert(ByVal body As Data.Calendar) As InsertRequest
            Return New InsertRequest(_store, body)
        End Function

        Public Class InsertRequest
            Private ReadOnly _store As LocalCalendarStore
            Private ReadOnly _body As Data.Calendar

            Friend Sub New(ByVal store As LocalCalendarStore, ByVal body As Data.Calendar)
                _store = store
                _body = body
            End Sub

            Public Function Execute() As Data.Calendar
                Return _store.InsertCalendar(_body)
            End Function
        End Class
    End Class
End Namespace
