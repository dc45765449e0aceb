' Binds location data to a Syncfusion grid, and runs a console walk-through of the Google Calendar
' API. The whole walk-through happens inside the class constructor: OAuth authorization from a
' JSON client-credentials file in the working directory, creation of a CalendarService, a printed
' list of every reachable calendar, then the first events of each. The event-listing method relies
' on the service field that the constructor sets, and construction ends by waiting for a key
' press.
Imports System.IO
Imports System.Threading
Imports Common
Imports Google.Apis
Imports Google.Apis.Calendar.v3
Imports Google.Apis.Calendar.v3.Data
Imports Google.Apis.Services
Imports Google.Apis.Util.Store

Public Class frmTEST
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Sub loaddatas(ByVal lstdata As SerializableList(Of CLocationData))
        SfDataGrid1.DataSource = lstdata
        ' Extended mode lets users pick several rows with Ctrl and Shift clicks.
        SfDataGrid1.SelectionMode = Syncfusion.WinForms.DataGrid.Enums.GridSelectionMode.Extended
    End Sub
End Class


Public Class ClsGoogle_test

    Dim scopes As IList(Of String) = New List(Of String)()
    Dim service As CalendarService


    Sub New()
        scopes.Add(CalendarService.Scope.Calendar)

        Console.WriteLine("Google.Apis.Calendar.v3 Sample")
        Console.WriteLine("==============================")

        Dim credential As Auth.OAuth2.UserCredential

        Using stream = New FileStream("client_secrets.json", FileMode.Open, FileAccess.Read)
            Dim creds = Google.Apis.Auth.OAuth2.GoogleClientSecrets.Load(stream).Secrets
            ' Waits synchronously on the async broker, and the granted token is cached in a file
            ' data store under the key "user", so later runs can reuse it instead of prompting
            ' again.
            credential = Google.Apis.Auth.OAuth2.GoogleWebAuthorizationBroker.AuthorizeAsync(
                creds,
                scopes,
                "user",
                CancellationToken.None,
                New FileDataStore("Calendar.VB.Sample")).Result
        End Using

        Dim x = New BaseClientService.Initializer()
        x.HttpClientInitializer = credential
        x.ApplicationName = "VB.NET Calendar Sample"

        ' Create Calendar API service.
        service = New CalendarService(x)

        ' Request list of calendars which user has access to
        Dim calendarList = service.CalendarList.List().Execute().Items
        DisplayList(calendarList)

        For Each item In calendarList
            DisplayFirstCalendarEvents(item)
        Next

        Console.WriteLine("Press any key to continue...")
        Console.ReadKey()
    End Sub

    Private Sub DisplayList(ByVal list As IList(Of CalendarListEntry))
        Console.WriteLine("Lists of calendars:")
        For Each entry As CalendarListEntry In list
            Console.WriteLine(entry.Summary & ". " & "Location: " & entry.Location & ", " &
                "TimeZone: " & entry.TimeZone)
        Next

    End Sub

    Private Sub DisplayFirstCalendarEvents(ByVal list As CalendarListEntry)
        Console.WriteLine(Environment.NewLine & "Maximum 5 first events from {0}:", list.Summary)

        ' Only the first page of results is executed, so each calendar shows at most five events
        ' starting from the fixed lower bound.
        Dim request As EventsResource.ListRequest = service.Events.List(list.Id)
        request.MaxResults = 5
        request.TimeMin = New DateTime(2013, 10, 1, 20, 0, 0)

        For Each eventItem As [Event] In request.Execute().Items
            ' Stays Unspecified when Start is missing or neither of its fields is set.
            Dim [when] As String = "Unspecified"
            ' All-day events fill Start.Date; timed events fill Start.DateTime instead.
            If eventItem.Start IsNot Nothing AndAlso eventItem.Start.DateTime.HasValue Then
                [when] = eventItem.Start.DateTime.Value.ToString()
            ElseIf eventItem.Start IsNot Nothing AndAlso eventItem.Start.Date IsNot Nothing Then
                [when] = eventItem.Start.Date.ToString()
            End If
            Console.WriteLine(eventItem.Summary & ". " & "Start at: " & [when])
        Next
    End Sub

End Class
