' Stand-in for Syncfusion.Schedule (appointments, appointment lists, data providers) and
' Syncfusion.Windows.Forms.Schedule (ScheduleControl and its event types) (Syncfusion is not served by a
' registry here). The control is a WinForms Panel: a header label ("MMMM yyyy" in month view), a
' MonthCalendar to move through dates, and the schedule host, a ListView listing the appointments of the
' day, week or month shown. Clicking an appointment (or the empty list) raises ScheduleAppointmentClick
' with its date; a double click raises ShowingAppointmentForm. No appointment form of its own is shown.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Drawing
Imports System.Globalization
Imports System.Windows.Forms

Namespace Syncfusion.Schedule
    Public Enum SaveOnCloseBehavior
        SaveWithoutPrompt
        DiscardChanges
    End Enum

    Public Interface IScheduleAppointment
        Property UniqueID As Integer
        Property Subject As String
        Property Content As String
        Property StartTime As DateTime
        Property EndTime As DateTime
        Property AllDay As Boolean
        Property LabelValue As Integer
        Property MarkerValue As Integer
        Property LocationValue As String
        Property Owner As Integer
        Property Dirty As Boolean
    End Interface

    Public Class ScheduleAppointment
        Implements IScheduleAppointment
        Public Property UniqueID As Integer Implements IScheduleAppointment.UniqueID
        Public Property Subject As String = "" Implements IScheduleAppointment.Subject
        Public Property Content As String = "" Implements IScheduleAppointment.Content
        Public Property StartTime As DateTime = DateTime.Now Implements IScheduleAppointment.StartTime
        Public Property EndTime As DateTime = DateTime.Now.AddHours(1) Implements IScheduleAppointment.EndTime
        Public Property AllDay As Boolean Implements IScheduleAppointment.AllDay
        Public Property LabelValue As Integer Implements IScheduleAppointment.LabelValue
        Public Property MarkerValue As Integer Implements IScheduleAppointment.MarkerValue
        Public Property LocationValue As String = "" Implements IScheduleAppointment.LocationValue
        Public Property Owner As Integer Implements IScheduleAppointment.Owner
        Public Property Dirty As Boolean Implements IScheduleAppointment.Dirty
    End Class

    Public Class ScheduleAppointmentList
        Inherits List(Of IScheduleAppointment)
    End Class

    Public Interface IScheduleDataProvider
        Property SaveOnCloseBehaviorAction As SaveOnCloseBehavior
        Function GetSchedule(startDate As DateTime, endDate As DateTime) As ScheduleAppointmentList
        Function GetScheduleForDay(day As DateTime) As ScheduleAppointmentList
        Function NewScheduleAppointment() As IScheduleAppointment
        Sub AddItem(item As IScheduleAppointment)
        Sub RemoveItem(item As IScheduleAppointment)
    End Interface

    ''' <summary>A data provider that holds its appointments in memory, in MasterList.</summary>
    Public Class ScheduleDataProvider
        Implements IScheduleDataProvider

        Public Property MasterList As ScheduleAppointmentList = New ScheduleAppointmentList
        Public Property SaveOnCloseBehaviorAction As SaveOnCloseBehavior Implements IScheduleDataProvider.SaveOnCloseBehaviorAction

        ''' <summary>The appointments that overlap [startDate, endDate), earliest first.</summary>
        Public Overridable Function GetSchedule(startDate As DateTime, endDate As DateTime) As ScheduleAppointmentList Implements IScheduleDataProvider.GetSchedule
            Dim result As New ScheduleAppointmentList
            If MasterList IsNot Nothing Then
                For Each a In MasterList
                    If a.StartTime < endDate AndAlso (a.EndTime > startDate OrElse a.StartTime >= startDate) Then result.Add(a)
                Next
            End If
            result.Sort(Function(x, y) x.StartTime.CompareTo(y.StartTime))
            Return result
        End Function

        Public Overridable Function GetScheduleForDay(day As DateTime) As ScheduleAppointmentList Implements IScheduleDataProvider.GetScheduleForDay
            Return GetSchedule(day.Date, day.Date.AddDays(1))
        End Function

        Public Overridable Function NewScheduleAppointment() As IScheduleAppointment Implements IScheduleDataProvider.NewScheduleAppointment
            Return New ScheduleAppointment
        End Function

        Public Overridable Sub AddItem(item As IScheduleAppointment) Implements IScheduleDataProvider.AddItem
            If MasterList Is Nothing Then MasterList = New ScheduleAppointmentList
            MasterList.Add(item)
        End Sub

        Public Overridable Sub RemoveItem(item As IScheduleAppointment) Implements IScheduleDataProvider.RemoveItem
            MasterList?.Remove(item)
        End Sub
    End Class

    Public Class ArrayListDataProvider
        Inherits ScheduleDataProvider
    End Class
End Namespace

Namespace Syncfusion.Windows.Forms.Schedule
    Public Enum ScheduleViewType
        Day
        Week
        Month
    End Enum

    Public Enum ScheduleAppointmentClickType
        LeftClick
        RightClick
    End Enum

    Public Class ScheduleAppointmentClickEventArgs
        Inherits EventArgs
        Public Sub New(clickType As ScheduleAppointmentClickType, clickDateTime As DateTime, item As Syncfusion.Schedule.IScheduleAppointment)
            Me.ClickType = clickType
            Me.ClickDateTime = clickDateTime
            Me.Item = item
        End Sub
        Public ReadOnly Property ClickType As ScheduleAppointmentClickType
        Public ReadOnly Property ClickDateTime As DateTime
        Public ReadOnly Property Item As Syncfusion.Schedule.IScheduleAppointment
    End Class

    Public Class ScheduleContextMenuClickEventArgs
        Inherits CancelEventArgs
        Public Sub New(clickDateTime As DateTime)
            Me.ClickDateTime = clickDateTime
        End Sub
        Public ReadOnly Property ClickDateTime As DateTime
    End Class

    Public Class ShowingAppointFormEventArgs
        Inherits CancelEventArgs
        Public Sub New(item As Syncfusion.Schedule.IScheduleAppointment)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As Syncfusion.Schedule.IScheduleAppointment
    End Class

    Public Delegate Sub ScheduleAppointmentClickEventHandler(sender As Object, e As ScheduleAppointmentClickEventArgs)
    Public Delegate Sub ScheduleContextMenuClickEventHandler(sender As Object, e As ScheduleContextMenuClickEventArgs)
    Public Delegate Sub ShowingAppointmentFormEventHandler(sender As Object, e As ShowingAppointFormEventArgs)

    Public Class ScheduleAppearance
        Public Property AllDayBackColor As Color
        Public Property AllDayItemFormat As String
        Public Property Hours24 As Boolean
        Public Property MonthCalendarStartDayOfWeek As DayOfWeek
        Public Property MonthShowFullWeek As Boolean
        Public Property VisualStyle As Syncfusion.Windows.Forms.GridVisualStyles
        Public Property WeekCalendarStartDayOfWeek As DayOfWeek
        Public Property WeekHeaderFormat As String = "MMMM dd"
        Public Property WeekMonthFullFormat As String = "dddd, dd MMMM yyyy"
    End Class

    ''' <summary>The selected dates of the calendar; SelectionsChanged is raised with the list as sender.</summary>
    Public Class SelectedDatesList
        Inherits List(Of DateTime)
        Public Event SelectionsChanged As EventHandler
        Friend Sub Reset(dates As IEnumerable(Of DateTime))
            Clear()
            AddRange(dates)
            RaiseEvent SelectionsChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class CalendarGridInfo
        Private ReadOnly _hidden As New Dictionary(Of Integer, Boolean)
        Public Property HideCols(col As Integer) As Boolean
            Get
                Return _hidden.ContainsKey(col) AndAlso _hidden(col)
            End Get
            Set(value As Boolean)
                _hidden(col) = value
            End Set
        End Property
    End Class

    ''' <summary>The navigation calendar of the schedule: a WinForms MonthCalendar.</summary>
    Public Class ScheduleCalendar
        Inherits MonthCalendar

        Public Event DateValueChanged As EventHandler

        Public Sub New()
            MaxSelectionCount = 1
            SelectedDates.Add(DateTime.Today)
        End Sub

        Public ReadOnly Property SelectedDates As New SelectedDatesList
        Public ReadOnly Property CalenderGrid As New CalendarGridInfo

        ''' <summary>The first day shown in the calendar.</summary>
        Public ReadOnly Property TopLeftDate As DateTime
            Get
                Return GetDisplayRange(False).Start
            End Get
        End Property

        Protected Overrides Sub OnDateChanged(e As DateRangeEventArgs)
            MyBase.OnDateChanged(e)
            Dim dates As New List(Of DateTime)
            Dim d = e.Start.Date
            While d <= e.End.Date
                dates.Add(d)
                d = d.AddDays(1)
            End While
            SelectedDates.Reset(dates)
            RaiseEvent DateValueChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>The schedule host: a ListView of the appointments in the range shown.</summary>
    Public Class ScheduleGrid
        Inherits ListView

        Private ReadOnly _rowHeights As New Dictionary(Of Integer, Integer)
        Friend Owner As ScheduleControl

        Public Sub New()
            View = System.Windows.Forms.View.Details
            FullRowSelect = True
            HideSelection = False
            Columns.Add("Start", 130)
            Columns.Add("End", 130)
            Columns.Add("Subject", 250)
            Columns.Add("Note", 300)
        End Sub

        Public ReadOnly Property Calendar As ScheduleCalendar
            Get
                Return Owner?.Calendar
            End Get
        End Property

        Public ReadOnly Property DataSource As Syncfusion.Schedule.IScheduleDataProvider
            Get
                Return Owner?.DataSource
            End Get
        End Property

        Public Property RowHeights(row As Integer) As Integer
            Get
                Return If(_rowHeights.ContainsKey(row), _rowHeights(row), 0)
            End Get
            Set(value As Integer)
                _rowHeights(row) = value
            End Set
        End Property

        ''' <summary>The appointments of the selected rows.</summary>
        Public ReadOnly Property SelectedAppointments As Syncfusion.Schedule.ScheduleAppointmentList
            Get
                Dim result As New Syncfusion.Schedule.ScheduleAppointmentList
                For Each item As ListViewItem In SelectedItems
                    result.Add(CType(item.Tag, Syncfusion.Schedule.IScheduleAppointment))
                Next
                Return result
            End Get
        End Property

        ''' <summary>Lists again the appointments of the range shown.</summary>
        Public Sub SetDataToDayPanels()
            Owner?.ShowAppointments()
        End Sub

        Private Function ItemAt(e As MouseEventArgs) As Syncfusion.Schedule.IScheduleAppointment
            Dim hit = GetItemAt(e.X, e.Y)
            Return If(hit Is Nothing, Nothing, CType(hit.Tag, Syncfusion.Schedule.IScheduleAppointment))
        End Function

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            Dim hit = GetItemAt(e.X, e.Y)
            If hit IsNot Nothing AndAlso e.Button = MouseButtons.Right AndAlso Not hit.Selected Then
                SelectedItems.Clear()
                hit.Selected = True
            End If
            MyBase.OnMouseDown(e)
            Owner?.AppointmentClicked(ItemAt(e), e.Button = MouseButtons.Right)
        End Sub

        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            Owner?.AppointmentDoubleClicked(ItemAt(e))
        End Sub
    End Class

    Public Class ScheduleControl
        Inherits Panel

        Private _dataSource As Syncfusion.Schedule.IScheduleDataProvider
        Private _type As ScheduleViewType = ScheduleViewType.Month
        Private ReadOnly _host As New ScheduleGrid

        Public Event ScheduleAppointmentClick As ScheduleAppointmentClickEventHandler
        Public Event ScheduleContextMenuClick As ScheduleContextMenuClickEventHandler
        Public Event ShowingAppointmentForm As ShowingAppointmentFormEventHandler

        Public Sub New()
            _host.Owner = Me
            _host.Dock = DockStyle.Fill
            Calendar.Dock = DockStyle.Left
            HeaderLabel.Dock = DockStyle.Top
            HeaderLabel.Height = 28
            HeaderLabel.TextAlign = ContentAlignment.MiddleCenter
            HeaderLabel.Font = New Font(SystemFonts.DefaultFont.FontFamily, 11, FontStyle.Bold)
            Controls.Add(_host)
            Controls.Add(Calendar)
            Controls.Add(HeaderLabel)
            AddHandler Calendar.DateValueChanged, Sub(s, e) ShowAppointments()
            ShowAppointments()
        End Sub

        Public ReadOnly Property Appearance As New ScheduleAppearance
        Public ReadOnly Property Calendar As New ScheduleCalendar
        Public ReadOnly Property HeaderLabel As New Label
        Public Property AllowAdjustAppointmentsWithMouse As Boolean
        Public Property Culture As CultureInfo = CultureInfo.InvariantCulture
        Public Property ISO8601CalenderFormat As Boolean
        Public Property ShowAllSpansInAllDayPanel As Boolean
        Public Property ShowRoundedCorners As Boolean

        Public Property DataSource As Syncfusion.Schedule.IScheduleDataProvider
            Get
                Return _dataSource
            End Get
            Set(value As Syncfusion.Schedule.IScheduleDataProvider)
                _dataSource = value
                ShowAppointments()
            End Set
        End Property

        Public Property ScheduleType As ScheduleViewType
            Get
                Return _type
            End Get
            Set(value As ScheduleViewType)
                _type = value
                ShowAppointments()
            End Set
        End Property

        Public Function GetScheduleHost() As ScheduleGrid
            Return _host
        End Function

        Public Sub PerformSwitchToScheduleViewTypeClick(type As ScheduleViewType)
            ScheduleType = type
        End Sub

        Public Overrides Sub Refresh()
            ShowAppointments()
            MyBase.Refresh()
        End Sub

        ''' <summary>The first day and the day after the last day of the range shown.</summary>
        Private Function Range() As DateTime()
            Dim day = Calendar.SelectionStart.Date
            Select Case _type
                Case ScheduleViewType.Day
                    Return {day, day.AddDays(1)}
                Case ScheduleViewType.Week
                    Dim first = day.AddDays(-((7 + day.DayOfWeek - Appearance.WeekCalendarStartDayOfWeek) Mod 7))
                    Return {first, first.AddDays(7)}
                Case Else
                    Dim first As New DateTime(day.Year, day.Month, 1)
                    Return {first, first.AddMonths(1)}
            End Select
        End Function

        Friend Sub ShowAppointments()
            Dim r = Range()
            Dim culture = If(Me.Culture, CultureInfo.InvariantCulture)
            Select Case _type
                Case ScheduleViewType.Day
                    HeaderLabel.Text = r(0).ToString(Appearance.WeekMonthFullFormat, culture)
                Case ScheduleViewType.Week
                    HeaderLabel.Text = r(0).ToString(Appearance.WeekHeaderFormat, culture) & " - " & r(1).AddDays(-1).ToString(Appearance.WeekHeaderFormat, culture)
                Case Else
                    HeaderLabel.Text = r(0).ToString("MMMM yyyy", culture)
            End Select
            _host.BeginUpdate()
            _host.Items.Clear()
            If _dataSource IsNot Nothing Then
                Dim list = If(_type = ScheduleViewType.Day, _dataSource.GetScheduleForDay(r(0)), _dataSource.GetSchedule(r(0), r(1)))
                For Each a In list
                    Dim item As New ListViewItem(If(a.AllDay, a.StartTime.ToString("yyyy/MM/dd", culture), a.StartTime.ToString("yyyy/MM/dd HH:mm", culture)))
                    item.SubItems.Add(If(a.AllDay, a.EndTime.ToString("yyyy/MM/dd", culture), a.EndTime.ToString("yyyy/MM/dd HH:mm", culture)))
                    item.SubItems.Add(a.Subject)
                    item.SubItems.Add(a.Content)
                    item.Tag = a
                    If a.AllDay AndAlso Not Appearance.AllDayBackColor.IsEmpty Then item.BackColor = Appearance.AllDayBackColor
                    _host.Items.Add(item)
                Next
            End If
            _host.EndUpdate()
        End Sub

        Friend Sub AppointmentClicked(item As Syncfusion.Schedule.IScheduleAppointment, right As Boolean)
            Dim clicked = If(item Is Nothing, Calendar.SelectionStart.Date, item.StartTime)
            RaiseEvent ScheduleAppointmentClick(Me, New ScheduleAppointmentClickEventArgs(
                If(right, ScheduleAppointmentClickType.RightClick, ScheduleAppointmentClickType.LeftClick), clicked, item))
            If right Then RaiseEvent ScheduleContextMenuClick(Me, New ScheduleContextMenuClickEventArgs(clicked))
        End Sub

        Friend Sub AppointmentDoubleClicked(item As Syncfusion.Schedule.IScheduleAppointment)
            RaiseEvent ShowingAppointmentForm(Me, New ShowingAppointFormEventArgs(item))
        End Sub
    End Class
End Namespace
