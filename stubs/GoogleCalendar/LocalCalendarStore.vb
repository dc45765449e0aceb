' Part of the stand-in for Google.Apis.Calendar.v3: Google's calendar server can't be had, so each
' signed-in profile keeps its calendars and each calendar's events as JSON files in a folder
' under the user's local app data.
Imports System.IO
Imports System.Net
Imports Google.Apis.Calendar.v3.Data
Imports Newtonsoft.Json

Namespace Google.Apis.Calendar.v3
    Friend Class LocalCalendarStore
        Private Shared ReadOnly Gate As New Object()
        Private ReadOnly _folder As String
        Private ReadOnly _profile As String

        Public Sub New(ByVal profile As String)
            _profile = profile
            For Each c As Char In Path.GetInvalidFileNameChars()
                profile = profile.Replace(c, "_"c)
            Next
            _folder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "Google.Apis.Calendar.v3", profile)
        End Sub

        Private Function FilePath(ByVal name As String) As String
            For Each c As Char In Path.GetInvalidFileNameChars()
                name = name.Replace(c, "_"c)
            Next
            Return Path.Combine(_folder, name & ".json")
        End Function

        Private Function Read(Of T)(ByVal name As String) As List(Of T)
            Dim file As String = FilePath(name)
            If Not IO.File.Exists(file) Then Return New List(Of T)
            Return If(JsonConvert.DeserializeObject(Of List(Of T))(IO.File.ReadAllText(file)), New List(Of T))
        End Function

        Private Sub Write(Of T)(ByVal name As String, ByVal items As List(Of T))
            Directory.CreateDirectory(_folder)
            IO.File.WriteAllText(FilePath(name), JsonConvert.SerializeObject(items, Formatting.Indented, New JsonSerializerSettings With {.NullValueHandling = NullValueHandling.Ignore}))
        End Sub

        Private Shared Function Copy(Of T)(ByVal item As T) As T
            Return JsonConvert.DeserializeObject(Of T)(JsonConvert.SerializeObject(item))
        End Function

        Private Shared Function NotFound(ByVal what As String) As GoogleApiException
            Return New GoogleApiException("calendar", what & " not found.") With {.HttpStatusCode = HttpStatusCode.NotFound}
        End Function

        ''' <summary>The profile's calendars; the primary calendar is always first.</summary>
        Public Function Calendars() As List(Of Data.Calendar)
            SyncLock Gate
                Dim list As List(Of Data.Calendar) = Read(Of Data.Calendar)("calendars")
                list.Insert(0, New Data.Calendar With {.Id = "primary", .Summary = _profile})
                Return list
            End SyncLock
        End Function

        Public Function InsertCalendar(ByVal body As Data.Calendar) As Data.Calendar
            SyncLock Gate
                Dim item As Data.Calendar = Copy(body)
                If String.IsNullOrEmpty(item.Id) Then item.Id = Guid.NewGuid().ToString("N") & "@group.calendar.local"
                Dim list As List(Of Data.Calendar) = Read(Of Data.Calendar)("calendars")
                If item.Id = "primary" OrElse list.Exists(Function(c) c.Id = item.Id) Then
                    Throw New GoogleApiException("calendar", "The calendar " & item.Id & " already exists.") With {.HttpStatusCode = HttpStatusCode.Conflict}
                End If
                list.Add(item)
                Write("calendars", list)
                Return Copy(item)
            End SyncLock
        End Function

        Private Function EventsOf(ByVal calendarId As String) As List(Of [Event])
            If Not Calendars().Exists(Function(c) c.Id = calendarId) Then Throw NotFound("Calendar " & calendarId)
            Return Read(Of [Event])("events-" & calendarId)
        End Function

        Public Function ListEvents(ByVal calendarId As String) As List(Of [Event])
            SyncLock Gate
                Return EventsOf(calendarId)
            End SyncLock
        End Function

        Public Function GetEvent(ByVal calendarId As String, ByVal eventId As String) As [Event]
            SyncLock Gate
                Dim found As [Event] = EventsOf(calendarId).Find(Function(e) e.Id = eventId)
                If found Is Nothing Then Throw NotFound("Event " & eventId)
                Return found
            End SyncLock
        End Function

        Public Function InsertEvent(ByVal calendarId As String, ByVal body As [Event]) As [Event]
            SyncLock Gate
                Dim list As List(Of [Event]) = EventsOf(calendarId)
                Dim item As [Event] = Copy(body)
                If String.IsNullOrEmpty(item.Id) Then item.Id = Guid.NewGuid().ToString("N")
                If list.Exists(Function(e) e.Id = item.Id) Then
                    Throw New GoogleApiException("calendar", "The requested identifier already exists.") With {.HttpStatusCode = HttpStatusCode.Conflict}
                End If
                list.Add(item)
                Write("events-" & calendarId, list)
                Return Copy(item)
            End SyncLock
        End Function

        Public Function UpdateEvent(ByVal calendarId As String, ByVal eventId As String, ByVal body As [Event]) As [Event]
            SyncLock Gate
                Dim list As List(Of [Event]) = EventsOf(calendarId)
                Dim index As Integer = list.FindIndex(Function(e) e.Id = eventId)
                If index < 0 Then Throw NotFound("Event " & eventId)
                Dim item As [Event] = Copy(body)
                item.Id = eventId
                list(index) = item
                Write("events-" & calendarId, list)
                Return Copy(item)
            End SyncLock
        End Function

        Public Sub DeleteEvent(ByVal calendarId As String, ByVal eventId As String)
            SyncLock Gate
                Dim list As List(Of [Event]) = EventsOf(calendarId)
                If list.RemoveAll(Function(e) e.Id = eventId) = 0 Then Throw NotFound("Event " & eventId)
                Write("events-" & calendarId, list)
            End SyncLock
        End Sub
    End Class
End Namespace
