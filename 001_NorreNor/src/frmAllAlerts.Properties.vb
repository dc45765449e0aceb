' Holds the state an alert or task form is opened with, plus the helpers that fill, clear and bind
' that form. Most properties only store what the caller sets. Three setters also change the form:
' myDate_Sended moves the due-date picker, objCalenderData enables or disables the send-email
' button, and strMyCategoryDesc writes into the selected-form label. Attendees pass through two
' lists: lstLookupData_ALL is the choice list bound to MultiSelectionComboBox1, and
' lstAlertPartyData collects the chosen parties as AlertPartyData. Users from cboUserID and
' participants picked through CtrScreenOpener2 are merged into the choice list, and the combo is
' rebound after each merge.
Imports System.Data.SqlClient
Imports Common
Imports Syncfusion.Windows.Forms.Schedule
Imports DAL

Partial Public Class frmAllAlerts

    Inherits BaseForm

    ''' <summary>
    ''' Choice list behind MultiSelectionComboBox1. Code here only appends to it, from
    ''' GetAllUsers_addtoAttendance and the participant dialog handler, and never removes entries.
    ''' </summary>
    Dim lstLookupData_ALL As New SerializableList(Of LookupData)


#Region "Properties"


    Public Event btnOpenLookupClosed As btnOpenLookupClosedEventHandler

    ''' <summary>
    ''' Form-level instance; HandleAttendanceToList declares a local of the same name, so that
    ''' method does not touch this field.
    ''' </summary>
    Private objClass As New AlertPartyData

    Dim lstTempPaging As New SerializableList(Of CalenderData)

    Private DefaultvalueOthers As Long? = 5


#End Region
    Public Property intRelatedCategoryCode As Long?
        Get
            Return _intRelatedCategoryCode
        End Get
        Set(value As Long?)
            _intRelatedCategoryCode = value
        End Set
    End Property

    Public Property objExecutionMethodData_tosend_To_google As CalenderData
        Get
            Return _objExecutionMethodData_tosend_To_google
        End Get
        Set(ByVal value As CalenderData)
            _objExecutionMethodData_tosend_To_google = value
        End Set
    End Property

    Public Property intSubCategoryCode As Long?
        Get
            Return _intSubCategoryCode
        End Get
        Set(value As Long?)
            _intSubCategoryCode = value
        End Set
    End Property

    Public Property intRelatedCode As Long?
        Get
            Return _intRelatedCode
        End Get
        Set(value As Long?)
            _intRelatedCode = value
        End Set
    End Property


    Public Property intChangeTheStatusOfTask As Long?
        Get
            Return _intChangeTheStatusOfTask
        End Get
        Set(value As Long?)
            _intChangeTheStatusOfTask = value
        End Set
    End Property

    ''' <summary>
    ''' Setting this also moves dtpDueDate to the given date, or to today when Nothing is passed.
    ''' ClearForm reads it back to pick the day for the default times.
    ''' </summary>
    Public Property myDate_Sended As Date?
        Get
            Return _myDate_Sended
        End Get
        Set(value As Date?)
            _myDate_Sended = value
            If Not value.HasValue Then
                dtpDueDate.Value = Date.Today
            Else
                dtpDueDate.Value = value.Value
            End If

        End Set
    End Property

    Public Property schedulegrid As ScheduleControl
        Get
            Return _schedulegrid
        End Get
        Set(value As ScheduleControl)
            _schedulegrid = value

        End Set
    End Property

    Public Sub New()

        ' This call is required by the designer.

        InitializeComponent()

        ' Add any initialization after the InitializeComponent().
    End Sub

    Public Property DataProvider() As GridScheduleSample.SimpleScheduleDataProvider
        Get
            Return _dataProvider
        End Get
        Set(ByVal value As GridScheduleSample.SimpleScheduleDataProvider)
            _dataProvider = value
        End Set
    End Property

    Public Property intSelectedTEM_From_Sch As Long?
        Get
            Return _intSelectedTEM_From_Sch
        End Get
        Set(value As Long?)
            _intSelectedTEM_From_Sch = value
        End Set
    End Property

    Public Property ScreenCategory As Common.Globals.RelatedCategory
        Get
            Return _ScreenCategory
        End Get
        Set(value As Common.Globals.RelatedCategory)
            _ScreenCategory = value
        End Set
    End Property

    ''' <summary>
    ''' The send-email button can be used only while a calendar item is set; assigning Nothing
    ''' disables it again.
    ''' </summary>
    Public Property objCalenderData As CalenderData
        Get
            Return _objCalenderData
        End Get
        Set(value As CalenderData)
            _objCalenderData = value
            If value IsNot Nothing Then

                btn_A_SendEMail.Enabled = True

            Else

                btn_A_SendEMail.Enabled = False
            End If

        End Set
    End Property



    Public Property ScreenType As Globals.ScreenCalenderCategoryEnum
        Get
            Return _ScreenType
        End Get
        Set(value As Globals.ScreenCalenderCategoryEnum)
            _ScreenType = value
        End Set
    End Property

    Public Property SelectedCategoryEnum As BaseData.CalenderSelectedEnum
        Get
            Return _selectedCategoryEnum
        End Get
        Set(value As BaseData.CalenderSelectedEnum)
            _selectedCategoryEnum = value
        End Set
    End Property

    ''' <summary>
    ''' HandleAttendanceToList and the participant dialog handler both call Add on this list, so it
    ''' must be assigned before they run; otherwise the NullReferenceException is caught inside them
    ''' and nothing is added.
    ''' </summary>
    Public Property lstAlertPartyData As SerializableList(Of AlertPartyData)
        Get
            Return _lstAlertPartyData
        End Get
        Set(value As SerializableList(Of AlertPartyData))
            _lstAlertPartyData = value
        End Set
    End Property


    Public Property intSelectedRelatedToID As Long?
        Get
            Return _intSelectedRelatedToID
        End Get
        Set(value As Long?)
            _intSelectedRelatedToID = value


        End Set
    End Property

    Public Property intPartyCode As Long?
        Get
            Return _intPartyCode
        End Get
        Set(value As Long?)
            _intPartyCode = value


        End Set
    End Property


    Public Property intContractType As Long?
        Get
            Return _intContractType
        End Get
        Set(value As Long?)
            _intContractType = value
        End Set
    End Property

    Public Property intContractCode As Long?
        Get
            Return _intContractCode
        End Get
        Set(value As Long?)
            _intContractCode = value
        End Set
    End Property
    Public Property intIsopHear As Long?
        Get
            Return _intIsopHear
        End Get
        Set(value As Long?)
            _intIsopHear = value
        End Set
    End Property

    Public Property intHearCode As Long?
        Get
            Return _intHearCode
        End Get
        Set(value As Long?)
            _intHearCode = value
        End Set
    End Property

    Public Property intmyAlertCategory As Long?
        Get
            Return _intmyAlertCategory
        End Get
        Set(value As Long?)
            _intmyAlertCategory = value
        End Set
    End Property

    ''' <summary>
    ''' Also shows the text in TEMSelectedFormDesc. BindingData and ClearForm write that label
    ''' directly, so afterwards the label can differ from this property.
    ''' </summary>
    Public Property strMyCategoryDesc As String
        Get
            Return _strMyCategoryDesc
        End Get
        Set(value As String)
            _strMyCategoryDesc = value
            TEMSelectedFormDesc.Text = value

        End Set

    End Property

    Public Property strPartyName As String
        Get
            Return _strPartyName
        End Get
        Set(value As String)
            _strPartyName = value

        End Set
    End Property

    Public Property blnSucessOperation As Boolean
        Get
            Return _blnSucessOperation
        End Get
        Set(value As Boolean)
            _blnSucessOperation = value
        End Set

    End Property


    Public Property blnAddAlertFromMaster As Globals.LookUpOperationEnm
        Get
            Return _blnAddAlertFromMaster
        End Get
        Set(value As Globals.LookUpOperationEnm)
            _blnAddAlertFromMaster = value
        End Set
    End Property

    Public Property lstCalenderData_Sended_From_Master As SerializableList(Of CalenderData)
        Get
            Return _lstCalenderData_Sended_From_Master
        End Get
        Set(value As SerializableList(Of CalenderData))
            _lstCalenderData_Sended_From_Master = value
        End Set
    End Property



#Region "function"
    ''' <summary>
    ''' Switches the form between viewing and editing: True hides the save/cancel control and locks
    ''' the parties control, False shows and unlocks them.
    ''' </summary>
    Private Sub EnableDisableFormObjects(ByVal iblnBool As Boolean)
        CtrSaveCancle1.Visible = Not iblnBool
        CtrAlertParties1.Enabled = Not iblnBool
    End Sub


    ''' <summary>
    ''' Merges the users from cboUserID's lookup source into lstLookupData_ALL, then rebinds
    ''' MultiSelectionComboBox1. A user is added only when no entry already has the same
    ''' intUserCode, and entries with the ids -1, 9999990 or 9999999 are neither matched nor added.
    ''' For example, source ids -1, 7 and 12, where the list already holds 7's user code, add only
    ''' 12.
    ''' </summary>
    Private Sub GetAllUsers_addtoAttendance()
        Try
            Dim contains As Boolean = False

            ' For each attendee, the inner scan stops at the first entry with the same intUserCode
            ' and marks the attendee as already present.
            For Each objAttendee As LookupData In cboUserID.cboLookupData.DataSource
                For Each myobj As LookupData In lstLookupData_ALL

                    If objAttendee.intLookupId <> "-1" And objAttendee.intLookupId <> "9999990" And objAttendee.intLookupId <> "9999999" Then
                        If myobj.intUserCode = objAttendee.intUserCode Then
                            contains = True
                            Exit For
                        Else
                            contains = False
                        End If
                    End If

                Next
                If contains = False Then

                    If objAttendee.intLookupId <> "-1" Then

                        If objAttendee.intLookupId <> "9999990" Then

                            If objAttendee.intLookupId <> "9999999" Then
                                If cboUserID.SelectedValue = "9999990" Then
                                    lstLookupData_ALL.Add(objAttendee)
                                Else
                                    lstLookupData_ALL.Add(objAttendee)
                                End If


                            End If
                        End If
                    End If

                End If


            Next
            MultiSelectionComboBox1.DisplayMember = "strLookupText"
            MultiSelectionComboBox1.ValueMember = "intLookupId"
            ' Selections made before the merge are copied into lstAlertPartyData here; after the
            ' rebind below, the box starts with nothing selected.
            HandleAttendanceToList()
            MultiSelectionComboBox1.DataSource = Nothing
            ' Both calls drop every current selection, so HandleAttendanceToList reads the box
            ' before they run.
            MultiSelectionComboBox1.UnSelectAll()
            MultiSelectionComboBox1.SelectedItems.Clear()
            MultiSelectionComboBox1.DataSource = lstLookupData_ALL

        Catch ex As Exception
        End Try
    End Sub

    Private Sub MultiSelectionComboBox1_SelectedItemCollectionChanged(sender As Object, e As Syncfusion.Windows.Forms.Tools.SelectedItemCollectionChangedArgs) Handles MultiSelectionComboBox1.SelectedItemCollectionChanged
        Try
            Select Case e.Action

                Case Syncfusion.Windows.Forms.Tools.Actions.Add

                Case Syncfusion.Windows.Forms.Tools.Actions.Remove

            End Select
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Appends one AlertPartyData for each item currently selected in MultiSelectionComboBox1. It
    ''' does not clear lstAlertPartyData first, so earlier entries stay and each call adds the
    ''' current selections again. A failing cast or conversion ends the loop, and the parties added
    ''' up to that point are kept.
    ''' </summary>
    Private Sub HandleAttendanceToList()
        Try
            Dim objClass As AlertPartyData
            For index = 0 To MultiSelectionComboBox1.SelectedItems.Count - 1
                objClass = New AlertPartyData
                Dim selectedItem As LookupData = CType(MultiSelectionComboBox1.SelectedItems.Item(index), LookupData)
                ' The lookup id is the party code (a user's entry has his user code as its id, and
                ' no party code), intUserCode the user code and the extra value the email. Each
                ' code goes through Double before Long, so a value of 42 becomes 42.0 and then 42.
                objClass.intPartyCode = If(Object.Equals(selectedItem.intLookupId, selectedItem.intUserCode), Nothing, CType(CDbl(selectedItem.intLookupId), Long?))
                objClass.strPartyName = selectedItem.strLookupText
                objClass.intUserCode = CType(CDbl(selectedItem.intUserCode), Long?)
                objClass.strPartyEmail = selectedItem.objLookupExtraValue
                lstAlertPartyData.Add(objClass)
            Next

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets the lookup type to Participant when the opener button is pressed, so ShowDailogClosed
    ''' can cast the dialog's result to participant data.
    ''' </summary>
    Private Sub CtrScreenOpener2_btnOpenFrom(sender As Object, e As EventArgs) Handles CtrScreenOpener2.btnOpenFrom
        CtrScreenOpener2.ScreenLookupType = ctrScreenOpener.LookupEnum.Participant
    End Sub
    ''' <summary>
    ''' Handles the participant dialog closing: objlstData is the result list and ObjSendBaseData
    ''' the chosen participant. Nothing or an empty list leaves both lists unchanged. A new
    ''' participant is appended to lstLookupData_ALL and lstAlertPartyData, then the combo is
    ''' rebound and every party in lstAlertPartyData is selected again by name, so earlier picks
    ''' stay selected.
    ''' </summary>
    Private Sub CtrScreenOpener2_ShowDailogClosed(ByVal iLookupEnum As ctrScreenOpener.LookupEnum, ByVal ObjSendBaseData As BaseData, ByVal objlstData As Object) Handles CtrScreenOpener2.ShowDailogClosed
        Try

            If objlstData IsNot Nothing Then
                ' The cast expects a participant list; a result of any other type throws, and the
                ' Catch below swallows the exception.
                If CType(objlstData, SerializableList(Of ParticipantData)).Count = 0 Then Return

                ' Participants are matched by lookup id against intParticipantCode and by user code
                ' (a user's entry has his user code as its id). A repeat returns before
                ' lstAlertPartyData is touched, so neither list changes.
                For index = 0 To lstLookupData_ALL.Count - 1
                    If lstLookupData_ALL.Item(index).intLookupId = CType(ObjSendBaseData, ParticipantData).intParticipantCode AndAlso Object.Equals(lstLookupData_ALL.Item(index).intUserCode, CType(ObjSendBaseData, ParticipantData).intUserCode) Then
                        Return
                    End If
                Next
                ' The new lookup entry takes the participant code as its id, which
                ' HandleAttendanceToList later reads back as intPartyCode.
                Dim objlookup As LookupData
                objlookup = New LookupData()
                objlookup.intLookupId = CType(ObjSendBaseData, ParticipantData).intParticipantCode
                objlookup.strLookupText = CType(ObjSendBaseData, ParticipantData).strFullName
                objlookup.intUserCode = CType(ObjSendBaseData, ParticipantData).intUserCode
                objlookup.objLookupExtraValue = CType(ObjSendBaseData, ParticipantData).strMail
                lstLookupData_ALL.Add(objlookup)

                ' The party is added here directly because the selection is rebuilt from this list
                ' below, not from the box.
                Dim objEmailClass As AlertPartyData = New AlertPartyData()
                objEmailClass.intPartyCode = CType(ObjSendBaseData, ParticipantData).intParticipantCode
                objEmailClass.strPartyName = CType(ObjSendBaseData, ParticipantData).strFullName
                objEmailClass.strPartyEmail = CType(ObjSendBaseData, ParticipantData).strMail
                objEmailClass.intUserCode = CType(ObjSendBaseData, ParticipantData).intUserCode
                lstAlertPartyData.Add(objEmailClass)

                ' The rebind drops all current selections, so they are rebuilt afterwards from
                ' lstAlertPartyData.
                MultiSelectionComboBox1.UnSelectAll()
                MultiSelectionComboBox1.DataSource = Nothing
                MultiSelectionComboBox1.DisplayMember = "strLookupText"
                MultiSelectionComboBox1.ValueMember = "intLookupId"
                MultiSelectionComboBox1.DataSource = lstLookupData_ALL

                MultiSelectionComboBox1.SelectedItems.Clear()
                ' Each party name is added both as a selected item and as a visual item, so it
                ' shows as picked in the box.
                For index = 0 To lstAlertPartyData.Count - 1
                    MultiSelectionComboBox1.SelectedItems.Add(lstAlertPartyData.Item(index).strPartyName)
                    MultiSelectionComboBox1.AddVisualItem(lstAlertPartyData.Item(index).strPartyName)
                Next


            End If


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Fills the form from an existing calendar item. The due date and both times are read with
    ''' .Value, so an item missing any of them throws out of this method, which has no Try. The
    ''' status buttons lock to the item's status: the matching button is checked and the other two
    ''' are disabled. A status other than the three handled here leaves the buttons as they were.
    ''' </summary>
    Public Sub BindingData(ByVal myobject As CalenderData)

        txtAlertReason.Text = myobject.strTitle
        txtAlertNote.Text = myobject.strNote
        dtpDueDate.Value = myobject.dtmDueDate.Value
        dtpTimeFrom.Value = myobject.tmStart.Value
        dtpTimeTo.Value = myobject.tmEnd.Value
        If myobject.intTEMStatus = TEMStatus.New_St Then
            btnNew.Checked = True
            btnCompleted.Enabled = False
            btnInProgress.Enabled = False
        ElseIf myobject.intTEMStatus = TEMStatus.InProgress Then
            btnInProgress.Checked = True
            btnNew.Enabled = False
            btnCompleted.Enabled = False
        ElseIf myobject.intTEMStatus = TEMStatus.Completed Then
            btnNew.Enabled = False
            btnCompleted.Checked = True
            btnInProgress.Enabled = False
        End If
        cboReminderDuration.SelectedValue = myobject.intRMD_Dur_Code
        cboRelatedCategory.SelectedValue = myobject.int_Cat_RelatedCode
        cboTEMCategory.SelectedValue = myobject.intTEMCategoryCode
        TEMSelectedFormDesc.Text = myobject.str_Related_Name
        ' Goes through the property setter, which only stores the code.
        intRelatedCode = myobject.intRelatedCode

        ' All-day items hide the hours table; any other intAllDay value shows it.
        If myobject.intAllDay = yesno.yes Then
            swAllDay.Checked = True
            tblEventHours.Visible = False
        Else
            swAllDay.Checked = False
            tblEventHours.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Resets the form for a new entry. The default slot runs from 9:00 to 10:00 on myDate_Sended's
    ''' day, or on today when no date was sent. With no date sent, the time pickers show 9:00 and
    ''' 10:00 today, while dtpDueDate takes the current date and time.
    ''' </summary>
    Public Sub ClearForm()
        Dim dtData As Date = Nothing

        If Not myDate_Sended.HasValue Then
            dtData = New DateTime(Date.Today.Year, Date.Today.Month, Date.Today.Day, 9, 0, 0, 0)

            dtpDueDate.Value = Date.Now
        Else
            dtData = New DateTime(myDate_Sended.Value.Year, myDate_Sended.Value.Month, myDate_Sended.Value.Day, 9, 0, 0, 0)
            dtpDueDate.Value = myDate_Sended.Value
        End If

        dtpTimeFrom.Value = dtData
        dtpTimeTo.Value = dtData.AddHours(1)
        txtAlertReason.Text = ""
        txtAlertNote.Text = ""
        TEMSelectedFormDesc.Text = ""
        objEnumSelectedOperation = Nothing
        SetRequiredColor(False)


    End Sub

#End Region

End Class
