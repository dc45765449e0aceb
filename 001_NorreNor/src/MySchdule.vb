' Shows a month, week or day calendar of calendar records, filtered by the chosen month and year,
' user, category and status. On load and whenever the header switches to a different month, filter
' asks FillObject to build a CalenderData query from the filter controls and runs the month
' search. LoadSchdule then turns the returned records into appointments and binds them through
' Fill_Schedule. The context menu opens frmAllAlerts as a modal dialog to add, edit or delete
' items, and rebinds the control from the dialog's data provider afterwards. The date of the last
' appointment click is kept in Selected_Date_cell and passed to that dialog.
Imports System.ComponentModel
Imports Common
Imports DAL

Public Class MySchdule

    ''' <summary>
    ''' Query object that FillObject rebuilds on every call and that filter passes to the month
    ''' search.
    ''' </summary>
    Dim objExecutionMethodData As CalenderData

    Private panel1 As System.Windows.Forms.Panel

    Public Event UC_CalenderChanged()

    Dim AlertForm As frmAllAlerts

    Dim grid As New Syncfusion.Windows.Forms.Schedule.ScheduleGrid
    ''' <summary>
    ''' Provider currently bound to the control; the provider-only Fill_Schedule overloads replace
    ''' it, while the master-list overload and deletion change it in place.
    ''' </summary>
    Dim scheduleProvider As New GridScheduleSample.SimpleScheduleDataProvider

    ''' <summary>
    ''' Assigned only by the two-argument Fill_Schedule, which gives it the same provider object as
    ''' scheduleProvider.
    ''' </summary>
    Dim scheduleProvider_orginal As New GridScheduleSample.SimpleScheduleDataProvider
    Dim menu As New ContextMenu

    ''' <summary>
    ''' Holds no value until the first appointment click, so the getter's .Value throws if it is
    ''' read before that.
    ''' </summary>
    Private _Selected_Date_cell As Date?
    ''' <summary>
    ''' Feeds myDate_Sended on the add and edit dialogs, so those menu items need an earlier click
    ''' on the grid.
    ''' </summary>
    Private Property Selected_Date_cell As Date
        Get
            Return Me._Selected_Date_cell.Value
        End Get
        Set(ByVal value As Date)
            Me._Selected_Date_cell = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the latest month search result; filter replaces it and the two-argument Fill_Schedule
    ''' can store a caller's list.
    ''' </summary>
    Private _lstCalenderData_RECIEVIED As New SerializableList(Of CalenderData)
    Private Property lstCalenderData_RECIEVIED As SerializableList(Of CalenderData)
        Get
            Return Me._lstCalenderData_RECIEVIED
        End Get
        Set(ByVal value As SerializableList(Of CalenderData))
            Me._lstCalenderData_RECIEVIED = value
        End Set
    End Property

    Private lstCalenderData_Filtered As New SerializableList(Of CalenderData)

    ''' <summary>
    ''' Binds a caller's provider and record list without raising UC_CalenderChanged, unlike the
    ''' provider-only overload.
    ''' </summary>
    Public Sub Fill_Schedule(xdata As GridScheduleSample.SimpleScheduleDataProvider, lstdata As SerializableList(Of CalenderData))
        Try

            ' Clearing DataSource before assigning makes the control rebind even when the same
            ' provider object is passed again.
            Me.scheduleControl1.DataSource = Nothing
            Me.scheduleProvider = xdata
            Me.scheduleProvider_orginal = xdata
            Me.scheduleControl1.DataSource = Me.scheduleProvider
            Me.scheduleControl1.Refresh()
            ' Set again after every rebind because each assignment can bring in a different
            ' provider object, and each one must discard unsaved changes on close.
            Me.scheduleControl1.DataSource.SaveOnCloseBehaviorAction = Syncfusion.Schedule.SaveOnCloseBehavior.DiscardChanges

            Me.lstCalenderData_RECIEVIED = lstdata

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Used by LoadSchdule, so every filter run ends by raising UC_CalenderChanged for the host.
    ''' </summary>
    Public Sub Fill_Schedule(xdata As GridScheduleSample.SimpleScheduleDataProvider)
        Try

            Me.scheduleProvider = xdata
            Me.scheduleControl1.DataSource = Me.scheduleProvider
            Me.scheduleControl1.Refresh()
            Me.scheduleControl1.DataSource.SaveOnCloseBehaviorAction = Syncfusion.Schedule.SaveOnCloseBehavior.DiscardChanges


            RaiseEvent UC_CalenderChanged()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Replaces only the master list of the current provider, so the provider object and its
    ''' settings stay the same.
    ''' </summary>
    Public Sub Fill_Schedule(xdata As GridScheduleSample.SimpleScheduleAppointmentList)
        Try
            Me.scheduleControl1.DataSource = Nothing
            Me.scheduleProvider.MasterList = xdata
            Me.scheduleControl1.DataSource = Me.scheduleProvider
            ' Pushes the new master list into the day panels, since only the list changed and not
            ' the provider reference.
            Me.scheduleControl1.GetScheduleHost.SetDataToDayPanels()
            Me.scheduleControl1.DataSource.SaveOnCloseBehaviorAction = Syncfusion.Schedule.SaveOnCloseBehavior.DiscardChanges

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Binds the given provider straight to the control and leaves scheduleProvider as it was.
    ''' </summary>
    Public Sub Fill_Schedule(xdata As Syncfusion.Schedule.ArrayListDataProvider)
        Try
            Me.scheduleControl1.DataSource = Nothing
            Me.scheduleControl1.DataSource = xdata
            Me.scheduleControl1.Refresh()
            Me.scheduleControl1.DataSource.SaveOnCloseBehaviorAction = Syncfusion.Schedule.SaveOnCloseBehavior.DiscardChanges
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sets up month view over an empty provider, wires the control's events and puts a five-item
    ''' context menu on the schedule grid.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' An empty master list gives the control a valid data source before Load runs the first
        ' query.
        Dim provider As New GridScheduleSample.SimpleScheduleDataProvider()
        Dim masterList As GridScheduleSample.SimpleScheduleAppointmentList = New GridScheduleSample.SimpleScheduleAppointmentList()
        provider.MasterList = masterList
        Me.scheduleControl1.ScheduleType = Syncfusion.Windows.Forms.Schedule.ScheduleViewType.Month
        Me.scheduleControl1.ShowAllSpansInAllDayPanel = True
        ' Hides column 1 of the small navigation calendar's grid and turns off week numbers.
        Me.scheduleControl1.GetScheduleHost().Calendar.CalenderGrid.HideCols(1) = True
        Me.scheduleControl1.GetScheduleHost().Calendar.ShowWeekNumbers = False
        Me.scheduleControl1.DataSource = provider
        Me.scheduleControl1.Appearance.VisualStyle = Syncfusion.Windows.Forms.GridVisualStyles.Metro
        ' ShowingAppointmentForm is cancelled in its handler, so the built-in appointment form
        ' never opens and editing goes through frmAllAlerts.
        AddHandler Me.scheduleControl1.ShowingAppointmentForm, AddressOf Me.scheduleControl1_ShowingAppointmentForm
        AddHandler Me.scheduleControl1.Calendar.DateValueChanged, AddressOf Me.Calendar_DateValueChanged
        AddHandler Me.scheduleControl1.Calendar.SelectedDates.SelectionsChanged, AddressOf Me.Calendar_Click
        AddHandler Me.scheduleControl1.HeaderLabel.TextChanged, AddressOf Me.HeaderMonth_Changed
        Me.scheduleControl1.DataSource.SaveOnCloseBehaviorAction = Syncfusion.Schedule.SaveOnCloseBehavior.DiscardChanges
        ' Holds the schedule grid host so that the context menu goes on the grid instead of the
        ' user control.
        grid = scheduleControl1.GetScheduleHost()

        Dim myMenuItem1 As MenuItem = New MenuItem("Add Event")
        Dim myMenuItem2 As MenuItem = New MenuItem("Edit appointments")
        Dim myMenuItem3 As MenuItem = New MenuItem("Delete appointments")
        Dim myMenuItem4 As MenuItem = New MenuItem("Add Task")
        Dim myMenuItem5 As MenuItem = New MenuItem("day")


        AddHandler myMenuItem1.Click, AddressOf item_add_event_Click
        AddHandler myMenuItem2.Click, AddressOf item_Edit_Click
        AddHandler myMenuItem3.Click, AddressOf item_Delete_Click
        AddHandler myMenuItem4.Click, AddressOf item_add_task_Click

        AddHandler myMenuItem5.Click, AddressOf item2_Click

        ' Items are added in the order Add Event, Edit, Delete, day, Add Task, so the "day" item
        ' appears before Add Task.
        menu.MenuItems.Add(myMenuItem1)
        menu.MenuItems.Add(myMenuItem2)
        menu.MenuItems.Add(myMenuItem3)
        menu.MenuItems.Add(myMenuItem5)
        menu.MenuItems.Add(myMenuItem4)
        grid.ContextMenu = menu
        btnShowAllDayEvents.Visible = False

    End Sub
    ''' <summary>
    ''' Nothing until Load seeds them from the current date; FillObject copies them into the query.
    ''' </summary>
    Property int_SelectedMonth As Nullable(Of Long)
    Property int_SelectedYear As Nullable(Of Long)

    ''' <summary>
    ''' Reads the month and year from the header label and runs filter only when either one differs
    ''' from the values loaded last.
    ''' </summary>
    Private Sub HeaderMonth_Changed(sender As Object, e As EventArgs)
        Try
            If CType(sender, System.Windows.Forms.Label).Text = "" Then


            End If
            Dim str As String = CType(sender, System.Windows.Forms.Label).Text


            ' A month header is a month name, a space and a four-digit year, at most 14 characters
            ' as with "September"; longer header text returns without querying.
            If str.Length > 15 Then
                Return
            End If
            Dim strmonth As String = ReturnMonthFrom_String(str)
            ' Takes the last four characters as the year: for a header of length 8, a three-letter
            ' month plus a space plus four digits, Substring(4, 4) gives the digits.
            Dim stryear As String = str.Substring(str.Length - 4, str.Length - (str.Length - 4))

            ' Only a change of month or year triggers a new query; repeated TextChanged for the
            ' month already loaded returns here. Load seeds the current month and year and loads
            ' that month itself, so the header for the opening month does not query it again.
            If Me.int_SelectedMonth = CDbl(strmonth) And Me.int_SelectedYear = CDbl(stryear) Then

                Return

            Else

                ' While the stored values are still Nothing, the comparison above is not True, so
                ' this branch stores the parsed month and year.
                Me.int_SelectedMonth = ReturnMonthFrom_String(str)
                Dim year As String = str.Substring(str.Length - 4, str.Length - (str.Length - 4))
                Me.int_SelectedYear = Convert.ToInt32(year)

            End If

            Me.filter()

        Catch ex As Exception


        End Try
    End Sub

    ''' <summary>
    ''' Finds the first English month name contained in the text and returns its number from 1 to
    ''' 12.
    ''' </summary>
    Private Function ReturnMonthFrom_String(theString As String) As Integer

        Try
            Dim theMonths As New Dictionary(Of String, Integer)()
            theMonths.Add("January", 1)
            theMonths.Add("February", 2)
            theMonths.Add("March", 3)
            theMonths.Add("April", 4)
            theMonths.Add("May", 5)
            theMonths.Add("June", 6)
            theMonths.Add("July", 7)
            theMonths.Add("August", 8)
            theMonths.Add("September", 9)
            theMonths.Add("October", 10)
            theMonths.Add("November", 11)
            theMonths.Add("December", 12)

            If theString.Contains("") Then
            End If

            ' Returns at the first match; if no name matches, or an exception is caught, the
            ' function ends with the Integer default 0.
            For Each i In theMonths

                If theString.Contains(i.Key) Then
                    Return i.Value
                End If

            Next
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Switches the control to week view by performing its own view-switch click, so the control
    ''' handles the redraw.
    ''' </summary>
    Private Sub Guna2Button3_Click_1(sender As Object, e As EventArgs) Handles Guna2Button3.Click
        If (Me.scheduleControl1.ScheduleType <> Syncfusion.Windows.Forms.Schedule.ScheduleViewType.Day Or Not (Me.scheduleControl1.ScheduleType = Syncfusion.Windows.Forms.Schedule.ScheduleViewType.Month)) Then
            Me.scheduleControl1.PerformSwitchToScheduleViewTypeClick(Syncfusion.Windows.Forms.Schedule.ScheduleViewType.Week)
        End If
    End Sub

    ''' <summary>
    ''' Switches to month view the same way.
    ''' </summary>
    Private Sub Guna2Button1_Click(sender As Object, e As EventArgs) Handles Guna2Button1.Click
        If (Me.scheduleControl1.ScheduleType <> Syncfusion.Windows.Forms.Schedule.ScheduleViewType.Day Or Not (Me.scheduleControl1.ScheduleType = Syncfusion.Windows.Forms.Schedule.ScheduleViewType.Week)) Then
            Me.scheduleControl1.PerformSwitchToScheduleViewTypeClick(Syncfusion.Windows.Forms.Schedule.ScheduleViewType.Month)
        End If
    End Sub

    ''' <summary>
    ''' Switches to day view unless the control is already showing it.
    ''' </summary>
    Private Sub Guna2Button2_Click(sender As Object, e As EventArgs) Handles btnShowDay.Click
        If (Me.scheduleControl1.ScheduleType <> Syncfusion.Windows.Forms.Schedule.ScheduleViewType.Day) Then
            Me.scheduleControl1.PerformSwitchToScheduleViewTypeClick(Syncfusion.Windows.Forms.Schedule.ScheduleViewType.Day)
        End If
    End Sub

    Private Sub SelectedDates_SelectionsChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub schedule_ContextMenuOpening(sender As Object, e As Syncfusion.Windows.Forms.Tools.ContextMenuOpeningEventArgs)
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Opens frmAllAlerts in add mode for tasks, then rebinds the control from the provider the
    ''' dialog holds when it closes.
    ''' </summary>
    Private Sub item_add_task_Click(sender As Object, e As EventArgs)

        Try
            ' The shared flag keeps a second alert dialog from opening; it is set before the
            ' dialog is created.
            If GlobalCls.IsOpenAllAlert = False Then
                GlobalCls.IsOpenAllAlert = True
                Me.AlertForm = New frmAllAlerts()
                Me.AlertForm.blnAddAlertFromMaster = Globals.LookUpOperationEnm.AddNew
                Me.AlertForm.ScreenType = Globals.ScreenCalenderCategoryEnum.tasks
                Me.AlertForm.DataProvider = Me.scheduleControl1.GetScheduleHost().DataSource
                Me.AlertForm.myDate_Sended = Me.Selected_Date_cell

                Me.AlertForm.ShowDialog()
            End If
            ' Runs whether or not the dialog opened here, and rebinds from whatever provider the
            ' form field holds.
            Fill_Schedule(AlertForm.DataProvider)

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Same as adding a task but for events, and it then refreshes the current view.
    ''' </summary>
    Private Sub item_add_event_Click(sender As Object, e As EventArgs)

        Try
            If GlobalCls.IsOpenAllAlert = False Then
                GlobalCls.IsOpenAllAlert = True
                Me.AlertForm = New frmAllAlerts()
                Me.AlertForm.blnAddAlertFromMaster = Globals.LookUpOperationEnm.AddNew
                Me.AlertForm.ScreenType = Globals.ScreenCalenderCategoryEnum.Events
                Me.AlertForm.DataProvider = Me.scheduleControl1.GetScheduleHost().DataSource
                Me.AlertForm.myDate_Sended = Me.Selected_Date_cell

                Me.AlertForm.ShowDialog()
            End If


            Fill_Schedule(AlertForm.DataProvider)

            ' Switching to the type already showing redraws the view with the new data; the
            ' all-day button is shown only in day view.
            If (Me.scheduleControl1.ScheduleType = Syncfusion.Windows.Forms.Schedule.ScheduleViewType.Month) Then
                Me.scheduleControl1.PerformSwitchToScheduleViewTypeClick(Syncfusion.Windows.Forms.Schedule.ScheduleViewType.Month)
                btnShowAllDayEvents.Visible = False
            ElseIf (Me.scheduleControl1.ScheduleType = Syncfusion.Windows.Forms.Schedule.ScheduleViewType.Day) Then
                Me.scheduleControl1.PerformSwitchToScheduleViewTypeClick(Syncfusion.Windows.Forms.Schedule.ScheduleViewType.Day)
                btnShowAllDayEvents.Visible = True
            End If


        Catch ex As Exception
            ' An exception here clears the flag so a later add can open the dialog again.
            GlobalCls.IsOpenAllAlert = False
        End Try

    End Sub

    ''' <summary>
    ''' Opens one edit dialog for each selected appointment, passing its UniqueID so the dialog
    ''' loads that record.
    ''' </summary>
    Private Sub item_Edit_Click(sender As Object, e As EventArgs)

        Try

            If (Me.scheduleControl1.GetScheduleHost().SelectedAppointments.Count > 0) Then
                ' A dialog opens for an appointment only while the shared flag is False, and the
                ' flag is set before ShowDialog.
                For Each boj_appoinment As Syncfusion.Schedule.IScheduleAppointment In Me.scheduleControl1.GetScheduleHost().SelectedAppointments()
                    If GlobalCls.IsOpenAllAlert = False Then
                        Me.AlertForm = New frmAllAlerts()
                        Me.AlertForm.ScreenType = Globals.ScreenCalenderCategoryEnum.Events
                        GlobalCls.IsOpenAllAlert = True
                        Me.AlertForm.blnAddAlertFromMaster = Globals.LookUpOperationEnm.Edit
                        Me.AlertForm.intSelectedTEM_From_Sch = boj_appoinment.UniqueID
                        ' it's  used to add exact date to edit or add 
                        Me.AlertForm.DataProvider = Me.scheduleControl1.GetScheduleHost().DataSource
                        Me.AlertForm.myDate_Sended = Me.Selected_Date_cell
                        Me.AlertForm.myDate_Sended = Me.Selected_Date_cell


                        Me.AlertForm.ShowDialog()

                    End If
                Next

                If (Me.scheduleControl1.ScheduleType = Syncfusion.Windows.Forms.Schedule.ScheduleViewType.Month) Then
                    Me.scheduleControl1.PerformSwitchToScheduleViewTypeClick(Syncfusion.Windows.Forms.Schedule.ScheduleViewType.Month)
                    btnShowAllDayEvents.Visible = False
                ElseIf (Me.scheduleControl1.ScheduleType = Syncfusion.Windows.Forms.Schedule.ScheduleViewType.Day) Then
                    Me.scheduleControl1.PerformSwitchToScheduleViewTypeClick(Syncfusion.Windows.Forms.Schedule.ScheduleViewType.Day)
                    btnShowAllDayEvents.Visible = True
                End If
                ' Rebinds once after the loop using the provider of the last dialog created.
                Fill_Schedule(AlertForm.DataProvider)

            Else

                ' With nothing selected, an error message is shown and nothing else happens.
                MessageShowCls.ShowError("الرجاء إختيار نشاط أو عمل للتعديل")
            End If


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Deletes each selected appointment the user confirms, first from the database by UniqueID and
    ''' then from the bound provider.
    ''' </summary>
    Private Sub item_Delete_Click(sender As Object, e As EventArgs)

        Try


            If (Me.scheduleControl1.GetScheduleHost().SelectedAppointments.Count > 0) Then
                For Each boj_appoinment As Syncfusion.Schedule.IScheduleAppointment In Me.scheduleControl1.GetScheduleHost().SelectedAppointments()


                    If MessageShowCls.ShowDialog(Dalvatra.ConfirmDelete, "") = Windows.Forms.DialogResult.Yes Then
                        DAL.CalenderCls.Sql_Calender_Trans(boj_appoinment.UniqueID)
                        ' Removing the item from the in-memory provider makes the grid match the
                        ' database without running the month query again.
                        Me.scheduleProvider.RemoveItem(boj_appoinment)
                        ' Setting DataSource to Nothing and back forces the control to rebind to
                        ' the changed provider.
                        Me.scheduleControl1.DataSource = Nothing
                        Me.scheduleControl1.DataSource = Me.scheduleProvider
                        Me.scheduleControl1.Refresh()

                    End If

                Next


                ' Raised once after the loop, even when every confirmation was declined.
                RaiseEvent UC_CalenderChanged()


            Else
                MessageShowCls.ShowError("الرجاء إختيار نشاط أو عمل للحذف")

            End If


        Catch ex As Exception
            MessageShowCls.ShowError(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Handler of the context menu's "day" item; it switches to day view.
    ''' </summary>
    Private Sub item2_Click(sender As Object, e As EventArgs)
        If (Me.scheduleControl1.ScheduleType <> Syncfusion.Windows.Forms.Schedule.ScheduleViewType.Day) Then
            Me.scheduleControl1.PerformSwitchToScheduleViewTypeClick(Syncfusion.Windows.Forms.Schedule.ScheduleViewType.Day)
        End If
    End Sub

    ' WhenEver user is trying to add new event it's excute
    Private Sub scheduleControl1_ShowingAppointmentForm(sender As Object, e As Syncfusion.Windows.Forms.Schedule.ShowingAppointFormEventArgs)
        Dim item As Syncfusion.Schedule.IScheduleAppointment = e.Item
        ' Cancelling keeps the control's own appointment form closed whenever it would open.
        e.Cancel = True
    End Sub
    Private Sub ToolTip()

    End Sub
    ''' <summary>
    ''' Both left and right clicks record the clicked date and time that the add and edit dialogs
    ''' receive.
    ''' </summary>
    Private Sub scheduleControl1_ScheduleAppointmentClick(sender As Object, e As Syncfusion.Windows.Forms.Schedule.ScheduleAppointmentClickEventArgs) Handles scheduleControl1.ScheduleAppointmentClick

        If (e.ClickType = Syncfusion.Windows.Forms.Schedule.ScheduleAppointmentClickType.RightClick) Then
            Dim grid = Me.scheduleControl1.GetScheduleHost()
            ' A right-click also puts the context menu back on the grid host.
            grid.ContextMenu = menu
            Me.Selected_Date_cell = e.ClickDateTime
        Else
            Me.Selected_Date_cell = e.ClickDateTime
        End If

    End Sub

    Private Sub scheduleControl1_ScheduleContextMenuClick(sender As Object, e As Syncfusion.Windows.Forms.Schedule.ScheduleContextMenuClickEventArgs) Handles scheduleControl1.ScheduleContextMenuClick
    End Sub

    Private Sub MySchdule_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed

    End Sub

    ''' <summary>
    ''' Fills the filter combos, seeds the current month and year and runs the first query.
    ''' </summary>
    Private Sub MySchdule_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            ' The positions matter: FillObject sends the selected index as the status code, so
            ' "ALL" at 0 means no status filter and 1 to 3 match the statuses LoadSchdule maps to
            ' markers.
            Me.cboStatus.Items.Insert(0, "ALL")
            Me.cboStatus.Items.Insert(1, "New")
            Me.cboStatus.Items.Insert(2, "In Progress")
            Me.cboStatus.Items.Insert(3, "Completed")
            Me.cboStatus.SelectedIndex = 0

            Me.cboTEMCategory.LookupType = ctrComboBox.LookupEnum.Alerts


            Me.cboUserID.LookupType = ctrComboBox.LookupEnum.TaskUsers
            Me.cboUserID.Fill()
            Me.cboTEMCategory.Fill()

            ' Seeding these means the header text for the opening month matches them and does not
            ' trigger a second query.
            Me.int_SelectedMonth = DateTime.Now.Month
            Me.int_SelectedYear = DateTime.Now.Year
            Me.filter()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Makes row 1 of the host grid 100 units tall for each entry in DayHasAppointmentList; three
    ''' entries give a height of 300.
    ''' </summary>
    Private Sub Guna2Button3_Click(sender As Object, e As EventArgs) Handles btnShowAllDayEvents.Click


        Dim i As Integer = Me.scheduleProvider.DayHasAppointmentList.Count() * 100


        Me.scheduleControl1.GetScheduleHost().RowHeights(1) = i

    End Sub

    ''' <summary>
    ''' Builds the query from the current controls, runs the month search, keeps the result and
    ''' loads it; exceptions are shown to the user.
    ''' </summary>
    Private Sub filter()

        Try

            If cboUserID.SelectedValue = -1 And Me.cboTEMCategory.SelectedValue = -1 And Me.cboStatus.SelectedIndex = 0 Then

                Me.FillObject()
                lstCalenderData_RECIEVIED = CalenderCls.Sql_Calender_Search_ByMonth(objExecutionMethodData)
                Me.LoadSchdule(lstCalenderData_RECIEVIED)

            Else

                Me.FillObject()
                lstCalenderData_RECIEVIED = CalenderCls.Sql_Calender_Search_ByMonth(objExecutionMethodData)
                Me.LoadSchdule(lstCalenderData_RECIEVIED)
            End If


        Catch ex As Exception
            MessageShowCls.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a new provider from the records and binds it; a Nothing list leaves the current
    ''' schedule unchanged.
    ''' </summary>
    Private Sub LoadSchdule(lstdata As SerializableList(Of CalenderData))

        If (lstdata IsNot Nothing) Then
            Dim data As New GridScheduleSample.SimpleScheduleDataProvider()
            Dim appoint As Syncfusion.Schedule.IScheduleAppointment
            For i = 0 To lstdata.Count - 1

                ' Each appointment is created through the new provider and added only if the
                ' provider returns one.
                appoint = data.NewScheduleAppointment()
                If appoint IsNot Nothing Then


                    appoint.UniqueID = lstdata(i).intTEMCode
                    appoint.Subject = lstdata(i).strTitle

                    appoint.LabelValue = lstdata(i).intTEMCategoryCode
                    appoint.Content = lstdata(i).strNote


                    ' An intAllDay of 1 marks the appointment all-day; any other value makes it a
                    ' timed appointment with the same start and end.
                    If (lstdata(i).intAllDay = 1) Then
                        appoint.AllDay = True
                        appoint.StartTime = lstdata(i).tmStart
                        appoint.EndTime = lstdata(i).tmEnd
                    Else
                        appoint.AllDay = False
                        appoint.StartTime = lstdata(i).tmStart
                        appoint.EndTime = lstdata(i).tmEnd
                    End If


                    ' Status codes 1, 2 and 3 become marker values 1, 2 and 3; any other status
                    ' leaves the marker at its default.
                    If lstdata(i).intTEMStatus = 1 Then
                        appoint.MarkerValue = 1

                    ElseIf lstdata(i).intTEMStatus = 2 Then
                        appoint.MarkerValue = 2

                    ElseIf lstdata(i).intTEMStatus = 3 Then
                        appoint.MarkerValue = 3

                    End If


                    ' Cleared so that appointments loaded from the database do not count as
                    ' unsaved edits.
                    appoint.Dirty = False

                    appoint.Owner = lstdata(i).intSendTo
                    appoint.LocationValue = ""
                    data.AddItem(appoint)
                End If

            Next
            ' Passes a provider, so the provider-only overload runs and UC_CalenderChanged is
            ' raised.
            Me.Fill_Schedule(data)
        End If

    End Sub

    Private Sub btnFilter_Click(sender As Object, e As EventArgs) Handles btnFilter.Click
        Me.filter()


    End Sub

    ''' <summary>
    ''' Creates a new query object each time, so no filter values carry over from an earlier search.
    ''' </summary>
    Private Sub FillObject()
        objExecutionMethodData = New CalenderData()
        objExecutionMethodData.strOpr = "Search"
        ' With the switch on, the search is limited to the logged-in user, taking the creator and
        ' recipient from the first login entry and ignoring the user combo.
        If switchOnlyMyMsgs.Checked = True Then

            objExecutionMethodData.strSearchMyTasks = "Inbox"
            objExecutionMethodData.intYear = Me.int_SelectedYear
            objExecutionMethodData.intMonth = Me.int_SelectedMonth
            objExecutionMethodData.intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode
            objExecutionMethodData.intSendTo = GlobalCls.lstLoginInfo(0).intParticipantCode

            ' In every combo a selection of -1 means no filter and becomes Nothing in the query.
            If Me.cboTEMCategory.SelectedValue = -1 Then
                objExecutionMethodData.intTEMCategoryCode = Nothing
            Else
                objExecutionMethodData.intTEMCategoryCode = Me.cboTEMCategory.SelectedValue
            End If


            ' Index 0 is "ALL" and -1 is no selection; both send no status, while indexes 1 to 3
            ' are sent as the status code.
            If Me.cboStatus.SelectedIndex = -1 Or Me.cboStatus.SelectedIndex = 0 Then
                objExecutionMethodData.intTEMStatus = Nothing
            Else
                objExecutionMethodData.intTEMStatus = Me.cboStatus.SelectedIndex
            End If
        Else

            ' With the switch off, the search covers any recipient, optionally narrowed to the
            ' user chosen in cboUserID.
            objExecutionMethodData.strSearchMyTasks = "SearchInbox"

            objExecutionMethodData.intYear = Me.int_SelectedYear
            objExecutionMethodData.intMonth = Me.int_SelectedMonth

            If cboUserID.SelectedValue = -1 Then
                objExecutionMethodData.intSendTo = Nothing
            Else
                objExecutionMethodData.intSendTo = Me.cboUserID.SelectedValue
            End If


            If Me.cboTEMCategory.SelectedValue = -1 Then
                objExecutionMethodData.intTEMCategoryCode = Nothing
            Else
                objExecutionMethodData.intTEMCategoryCode = Me.cboTEMCategory.SelectedValue
            End If


            If Me.cboStatus.SelectedIndex = -1 Or Me.cboStatus.SelectedIndex = 0 Then
                objExecutionMethodData.intTEMStatus = Nothing
            Else
                objExecutionMethodData.intTEMStatus = Me.cboStatus.SelectedIndex
            End If

        End If

    End Sub

    Private Sub Calendar_DateValueChanged(sender As Object, e As EventArgs)


        Dim _DaySTDDate = Me.scheduleControl1.Calendar.TopLeftDate
        Dim selectDate = Me.scheduleControl1.Calendar.SelectedDates
        Dim t = Me.scheduleControl1.ScheduleType

    End Sub

    ''' <summary>
    ''' A change of selection in the navigation calendar shows the all-day rows button.
    ''' </summary>
    Private Sub Calendar_Click(sender As Object, e As EventArgs)
        Dim _DaySTDDate = Me.scheduleControl1.Calendar.TopLeftDate
        Dim selectDate = sender(0)
        Dim t = Me.scheduleControl1.ScheduleType
        btnShowAllDayEvents.Visible = True

    End Sub

    ''' <summary>
    ''' Only changes the controls; the new setting is used at the next filter run.
    ''' </summary>
    Private Sub switchOnlyMyMsgs_CheckedChanged(sender As Object, e As EventArgs) Handles switchOnlyMyMsgs.CheckedChanged

        If switchOnlyMyMsgs.Checked Then

            Me.cboUserID.Enabled = False
            Me.lblSendTo.ForeColor = Color.Silver
            ' Resetting to "-1" means the user combo carries no value while it is disabled.
            cboUserID.SelectedValue = "-1"


        Else
            Me.cboUserID.Enabled = True
            Me.lblSendTo.ForeColor = Color.Black

        End If

    End Sub

    Private Sub cboLabelColored_DrawItem(sender As Object, e As DrawItemEventArgs)

    End Sub

    ''' <summary>
    ''' Colours TextBoxExt1 by the selected category's text; each listed name has a fixed colour and
    ''' any other text gives white.
    ''' </summary>
    Private Sub cboTEMCategory_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboTEMCategory.cboLookUpIndexChanged

        Try

            Dim categoryColor As New Color
            categoryColor = Nothing

            Dim str As String

            ' Compares SelectedText, the combo's text and not its lookup value, so the cases must
            ' match the text exactly.
            str = Me.cboTEMCategory.SelectedText.ToString
            Select Case (str)

                Case "قضايا"
                    categoryColor = Color.Olive


                Case "جلسات"
                    categoryColor = Color.LimeGreen


                Case "أعمال محاماة"
                    categoryColor = Color.Aqua


                Case "مشاركين"
                    categoryColor = Color.OrangeRed

                Case "شركات"
                    categoryColor = Color.Orange


                Case "مكتب"
                    categoryColor = Color.DodgerBlue


                Case "فواتير"
                    categoryColor = Color.DarkMagenta


                Case "مصاريف"
                    categoryColor = Color.DarkCyan


                Case "رواتب"
                    categoryColor = Color.Tan


                Case "تحصيلات"
                    categoryColor = Color.CornflowerBlue


                Case "محاسبة"
                    categoryColor = Color.DarkSlateBlue


                Case "أصول"
                    categoryColor = Color.Silver


                Case Else
                    categoryColor = Color.White

            End Select

            TextBoxExt1.BackColor = categoryColor
            TextBoxExt1.Refresh()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Colours txtstatuscolor by the chosen status name, the same names Load puts in the combo;
    ''' "ALL" and any other text give white.
    ''' </summary>
    Private Sub cboStatus_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboStatus.SelectedIndexChanged

        Try

            Dim statusColor As New Color
            statusColor = Nothing

            Dim str As String

            ' With no item selected, SelectedItem is Nothing, and the exception from ToString is
            ' caught, leaving the colour unchanged.
            str = Me.cboStatus.SelectedItem.ToString


            Select Case (str)

                Case "New"
                    statusColor = Color.DeepPink

                Case "Completed"
                    statusColor = Color.LimeGreen

                Case "In Progress"
                    statusColor = Color.Yellow


                Case Else
                    statusColor = Color.White

            End Select

            txtstatuscolor.BackColor = statusColor
            txtstatuscolor.Refresh()

        Catch ex As Exception

        End Try
    End Sub

End Class
