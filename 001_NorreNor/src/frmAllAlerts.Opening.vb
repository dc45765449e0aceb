' Drives the alert entry form for tasks, events and messages: it opens the form to add, update or
' only view an item, reacts to its lookups, and copies saved items into the Syncfusion schedule.
' openAndAddNewAlert clears and prefills the form. openAndUpdateAlert loads one CalenderData
' record by intSelectedTEM_From_Sch, binds it and its parties, then sets the status buttons. Both
' finish through SetupTheForm, which adapts the controls to ScreenType. The related-category combo
' decides which list cboTEMCategory fills and which search the screen opener runs, and
' GetRelatedFromLookup stores the chosen case or contract code in intSelectedRelatedToID and
' intRelatedCode. Add_Edit_Delete_GS_Sch sends saves and updates to AddItem_Schdule and
' UpdateSchItem, which match appointments by intTEMCode.
Imports Common
Imports Common.Globals
Imports DAL
Imports Syncfusion.Schedule

Partial Public Class frmAllAlerts
    Inherits BaseForm

    'for forms showing
    Public Delegate Sub btnOpenLookupClosedEventHandler(sender As Object, e As EventArgs)

    ''' <summary>
    ''' Each value is fixed explicitly, so the members keep their integers if they are reordered.
    ''' </summary>
    Public Enum enumSendTo
        None = 0
        oneUser = 1
        AllUsers = 2
        Custom = 3
    End Enum

    ''' <summary>
    ''' Normalises ScreenType: AddTask becomes Tasks, Events becomes AddEvent and AddMesseges
    ''' becomes Messeges. Add_Edit_Delete_GS_Sch writes to the schedule for Schdule, AddEvent and
    ''' Tasks, so event and task screens reach the scheduler while message screens do not.
    ''' </summary>
    Private Sub SetupTheForm()

        ' Both the list and the add variant end here with ScreenType set to Tasks, so
        ' Add_Edit_Delete_GS_Sch only has to test Tasks.
        If ScreenType = ScreenCalenderCategoryEnum.Tasks Or ScreenType = ScreenCalenderCategoryEnum.AddTask Then
            dtpTimeTo.Visible = False
            CtrMyLabel6.Visible = False
            btnEvent.Enabled = False
            ScreenType = ScreenCalenderCategoryEnum.Tasks
            strSetScreenName = "وظائف - Tasks"
        ElseIf ScreenType = ScreenCalenderCategoryEnum.Events Or ScreenType = ScreenCalenderCategoryEnum.AddEvent Then
            strSetScreenName = "أنشطة- Events"
            ScreenType = ScreenCalenderCategoryEnum.AddEvent
        ElseIf ScreenType = ScreenCalenderCategoryEnum.Messeges Or ScreenType = ScreenCalenderCategoryEnum.AddMesseges Then
            ' Message screens hide the event hours and the completed panel and lock the category,
            ' the related-screen opener and its description.
            tblEventHours.Visible = False
            cboTEMCategory.Enabled = False
            CtrScreenOpener1.Enabled = False
            TEMSelectedFormDesc.Enabled = False
            btnEvent.Enabled = False
            pnlCompleted.Visible = False
            strSetScreenName = "رسائل- Messeges"
            ScreenType = ScreenCalenderCategoryEnum.Messeges
        ElseIf ScreenType = ScreenCalenderCategoryEnum.Read Then
            ' Read keeps its ScreenType, so a read-only screen is never written to the schedule.
            ViewOnly()
        End If

    End Sub
#Region "Open from"
    ''' <summary>
    ''' ViewOnly runs after the update setup, so the read-only state replaces the editable state
    ''' that openAndUpdateAlert leaves.
    ''' </summary>
    Public Sub openViewAlert()
        openAndUpdateAlert()
        ViewOnly()
    End Sub
    Public Sub openUpdatedStatus()

    End Sub

    Public Sub openAndAddNewAlert()
        ClearForm()
        ' The form starts in Save mode, which Add_Edit_Delete_GS_Sch turns into a new schedule
        ' appointment.
        SetRequiredColor(True)
        'Set Screen Mode in Add
        objEnumSelectedOperation = LookUpOperationEnm.Save
        'Set All Fields To Editable
        EnableDisableFormObjects(False)
        'Control to focus
        txtAlertReason.Text = ""
        txtAlertNote.Text = ""
        ' The defaults come from intRelatedCategoryCode, ScreenCategory and strMyCategoryDesc as
        ' they are when this method runs.
        cboRelatedCategory.SelectedValue = intRelatedCategoryCode
        cboTEMCategory.SelectedValue = Convert.ToInt64(ScreenCategory)
        TEMSelectedFormDesc.Text = strMyCategoryDesc
        txtAlertReason.Focus()
        ' With In Progress and Completed disabled and New checked, every added item starts with
        ' the New status.
        btnCompleted.Enabled = False
        btnInProgress.Enabled = False
        btnNew.Checked = True
        ' SetupTheForm runs last, so its per-type locks override the enabling done by
        ' EnableDisableFormObjects above.
        SetupTheForm()
    End Sub
    Public Sub DeleteTEM()

    End Sub
    Public Sub openAndUpdateAlert()

        objEnumSelectedOperation = LookUpOperationEnm.Update
        EnableDisableFormObjects(False)
        txtAlertReason.Focus()
        SetRequiredColor(True)

        ' In update mode the category, description and related category are locked, so an item's
        ' link cannot change after it is created.
        cboTEMCategory.Enabled = False
        TEMSelectedFormDesc.Enabled = False
        cboRelatedCategory.Enabled = False

        ' Only the first record returned for the code is used; an empty list makes the (0) index
        ' throw ArgumentOutOfRangeException, and nothing here catches it.
        objCalenderData = CType(CalenderCls.sql_Calender_Get_By_TEMCode(intSelectedTEM_From_Sch), List(Of CalenderData))(0)
        BindingData(objCalenderData)
        GetAlert_Party()

        ' Of these types, only Auto changes anything: it disables the event button.
        If objCalenderData.intTEMType = ScreenCalenderCategoryEnum.Task Then
        ElseIf objCalenderData.intTEMType = ScreenCalenderCategoryEnum.AEvent Then
        ElseIf objCalenderData.intTEMType = ScreenCalenderCategoryEnum.Msg Then
        Else
            If objCalenderData.intTEMType = ScreenCalenderCategoryEnum.Auto Then
                btnEvent.Enabled = False
            End If
        End If
        ' SetupTheForm runs after binding, so its control locks apply on top of the loaded values.
        SetupTheForm()

        ' A completed item is also made read-only. A status outside these three leaves no status
        ' button checked.
        If objCalenderData.intTEMStatus = TEMStatus.New_St Then
            btnNew.Checked = True
        ElseIf objCalenderData.intTEMStatus = TEMStatus.InProgress Then
            btnInProgress.Checked = True
        ElseIf objCalenderData.intTEMStatus = TEMStatus.Completed Then
            btnCompleted.Checked = True
            ViewOnly()
        End If


    End Sub
#End Region
    ''' <summary>
    ''' This fires for changes in the category and reminder combos but reads cboRelatedCategory. "0"
    ''' (none) and "-1" (all) hide the related panel. For any other value, the category value
    ''' becomes the label colour index; for example, category 4 selects the fifth colour.
    ''' </summary>
    Private Sub cboAlertReason_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboTEMCategory.cboLookUpIndexChanged, cboReminderDuration.cboLookUpIndexChanged
        If cboRelatedCategory.SelectedValue = "0" Then
            pnlRelatedCode.Visible = False
            Return
        End If
        If cboRelatedCategory.SelectedValue = "-1" Then

            pnlRelatedCode.Visible = False
            Return
        End If

        pnlRelatedCode.Visible = True
        cboLabelColored.SelectedIndex = CInt(cboTEMCategory.SelectedValue)
    End Sub
    Private Sub CtrScreenOpener1_btnOpenFrom(sender As Object, e As EventArgs) Handles btnOpen.Click

        GetRelatedFromLookup()

    End Sub
    Private Sub GetRelatedFromLookup()

        Dim strRelatedToName As String
        Try
            ' For a case or contract, the opener is switched to the matching search, and the
            ' chosen record's code goes into both intSelectedRelatedToID and intRelatedCode.
            If cboRelatedCategory.SelectedValue = RelatedCategory.Case Then
                CtrScreenOpener1.ScreenLookupType = ctrScreenOpener.LookupEnum.CaseSearch
                If CtrScreenOpener1.MyObjData IsNot Nothing Then
                    strRelatedToName = DirectCast(CtrScreenOpener1.MyObjData, CaseData).strCaseName
                    intSelectedRelatedToID = DirectCast(CtrScreenOpener1.MyObjData, CaseData).intCaseCode
                    intRelatedCode = DirectCast(CtrScreenOpener1.MyObjData, CaseData).intCaseCode

                End If
                TEMSelectedFormDesc.Text = strRelatedToName
            ElseIf cboRelatedCategory.SelectedValue = RelatedCategory.Contract Then
                CtrScreenOpener1.ScreenLookupType = ctrScreenOpener.LookupEnum.WOrkSearch
                If CtrScreenOpener1.MyObjData IsNot Nothing Then
                    ' The contract text joins the date, name, type and participant, each followed
                    ' by its Arabic label.
                    strRelatedToName = DirectCast(CtrScreenOpener1.MyObjData, ContractData).dtmContractDate & " :التاريخ " & DirectCast(CtrScreenOpener1.MyObjData, ContractData).strContractName & " :الإسم " & DirectCast(CtrScreenOpener1.MyObjData, ContractData).strContractType & " :النوع " & DirectCast(CtrScreenOpener1.MyObjData, ContractData).strParticipantName & " :المعني "
                    intSelectedRelatedToID = DirectCast(CtrScreenOpener1.MyObjData, ContractData).intContractCode
                    intRelatedCode = DirectCast(CtrScreenOpener1.MyObjData, ContractData).intContractCode

                End If
                TEMSelectedFormDesc.Text = strRelatedToName
            Else
                ' Any other related category clears the link, setting both codes to 0.
                strRelatedToName = "--"
                intSelectedRelatedToID = 0
                intRelatedCode = 0

            End If

        Catch ex As Exception

        End Try

    End Sub
    Private Sub CtrChkBox1_evChkBoxClicked()

    End Sub
    Private Sub TabPage1_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub GunaAdvenceButton4_CheckedChanged(sender As Object, e As EventArgs)
    End Sub
    Private Sub cboTEMCategory_MouseLeave(sender As Object, e As EventArgs) Handles cboTEMCategory.MouseLeave, cboReminderDuration.MouseLeave

    End Sub

    ''' <summary>The users the combo lists become the attendees to choose from.</summary>
    Private Sub cboAlertTo_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboUserID.cboLookUpIndexChanged
        GetAllUsers_addtoAttendance()
    End Sub

    Private Sub btnCompleted_Click(sender As Object, e As EventArgs) Handles btnCompleted.Click, btnInProgress.Click, btnNew.Click
        ' All three status buttons share this handler. It only resets the caption of Completed.
        btnCompleted.Text = "Completed"
    End Sub
    Private Sub btnCompleted_CheckedChanged(sender As Object, e As EventArgs) Handles btnCompleted.CheckedChanged
    End Sub
#Region "Saving Separate"
    ''' <summary>
    ''' Only schedule, event and task screens are mirrored to the schedule; other operations do
    ''' nothing here.
    ''' </summary>
    Private Sub Add_Edit_Delete_GS_Sch(objItem As CalenderData, LookUpOperationEnum As LookUpOperationEnm)

        If ScreenType = ScreenCalenderCategoryEnum.Schdule Or ScreenType = ScreenCalenderCategoryEnum.AddEvent Or ScreenType = ScreenCalenderCategoryEnum.Tasks Then
            Select Case LookUpOperationEnum
                Case LookUpOperationEnm.Save
                    AddItem_Schdule(objItem)

                Case LookUpOperationEnm.Update
                    UpdateSchItem(objItem)


            End Select
        End If

    End Sub
    Private Sub UpdateSchItem(objItem As CalenderData)
        Try
            ' Every appointment is searched, so the item is found under its old day when its
            ' due date was changed.
            Dim appts As ScheduleAppointmentList = DataProvider.GetSchedule(Date.MinValue, Date.MaxValue)
            For Each appt As ScheduleAppointment In appts
                ' The appointment is removed and rebuilt from objItem, not edited in place, so
                ' every field follows the saved record.
                If appt.UniqueID = objItem.intTEMCode Then
                    DataProvider.RemoveItem(appt)
                    AddItem_Schdule(objItem)
                End If
            Next
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub
    Private Sub AddItem_Schdule(objItem As CalenderData)
        Dim appointment As IScheduleAppointment = DataProvider.NewScheduleAppointment()

        If appointment IsNot Nothing Then
            If appointment IsNot Nothing Then
                ' UniqueID holds intTEMCode, which is the key UpdateSchItem uses to find this
                ' appointment later.
                appointment.UniqueID = objItem.intTEMCode
                appointment.Subject = objItem.strTitle
                appointment.LabelValue = objItem.intTEMCategoryCode
                appointment.Content = objItem.strNote

                If objItem.intAllDay = yesno.yes Then
                    appointment.AllDay = True
                    ' Both branches read tmStart and tmEnd through .Value, so an empty start or
                    ' end throws InvalidOperationException.
                    appointment.StartTime = objItem.tmStart.Value
                    appointment.EndTime = objItem.tmEnd.Value
                Else
                    appointment.AllDay = False
                    appointment.StartTime = objItem.tmStart.Value
                    appointment.EndTime = objItem.tmEnd.Value
                End If

                ' The status becomes a marker: New is 1, InProgress is 2, Completed is 3. Any
                ' other status leaves the appointment's default marker.
                If objItem.intTEMStatus = TEMStatus.New_St Then
                    appointment.MarkerValue = 1
                ElseIf objItem.intTEMStatus = TEMStatus.InProgress Then
                    appointment.MarkerValue = 2
                ElseIf objItem.intTEMStatus = TEMStatus.Completed Then ' Scheduler is completed
                    appointment.MarkerValue = 3
                End If
                ' The owner is the intSendTo value, and the location is always blank.
                appointment.Owner = objItem.intSendTo
                appointment.LocationValue = ""
                appointment.Dirty = True
                DataProvider.AddItem(appointment)


            End If
        End If

    End Sub
#End Region

    Private Sub btnSendTo_Custom_CheckedChanged(sender As Object, e As EventArgs) Handles btnSendTo_Custom.CheckedChanged
        If btnSendTo_Custom.Checked Then
            ' Custom recipients show page 1 of BunifuPages1; any other choice goes back to page 0.
            BunifuPages1.PageIndex = 1
        Else
            BunifuPages1.PageIndex = 0
        End If

    End Sub
    Private Sub CtrScreenOpener1_Load(sender As Object, e As EventArgs)

    End Sub

    Private Sub cboRelatedCategory_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboRelatedCategory.cboLookUpIndexChanged
        TEMSelectedFormDesc.Text = ""
        ' The related category picks the category list. "-1" (all) and "0" (none) use Alerts with
        ' the panel hidden, "1" uses Alerts_CaseRelated, "3" uses Alerts_NoneCases and "13" uses
        ' Alerts_NotRelatedToAny. Any other value keeps the current list.
        If cboRelatedCategory.SelectedValue = "-1" Then ' All

            pnlRelatedCode.Visible = False
            TEMSelectedFormDesc.Text = ""
            cboTEMCategory.LookupType = ctrComboBox.LookupEnum.Alerts
            cboTEMCategory.Fill()

        ElseIf cboRelatedCategory.SelectedValue = "0" Then  'Not related to any
            pnlRelatedCode.Visible = False
            TEMSelectedFormDesc.Text = ""
            cboTEMCategory.LookupType = ctrComboBox.LookupEnum.Alerts
            cboTEMCategory.Fill()
        ElseIf cboRelatedCategory.SelectedValue = "1" Then 'cases
            pnlRelatedCode.Visible = True
            cboTEMCategory.LookupType = ctrComboBox.LookupEnum.Alerts_CaseRelated
            cboTEMCategory.Fill()

        ElseIf cboRelatedCategory.SelectedValue = "3" Then 'Contract
            pnlRelatedCode.Visible = True
            cboTEMCategory.LookupType = ctrComboBox.LookupEnum.Alerts_NoneCases
            cboTEMCategory.Fill()

        ElseIf cboRelatedCategory.SelectedValue = "13" Then ' تنبيه/تذكير عام

            pnlRelatedCode.Visible = True
            cboTEMCategory.LookupType = ctrComboBox.LookupEnum.Alerts_NotRelatedToAny
            cboTEMCategory.Fill()

        End If
    End Sub

    Private Sub btn_C_File_CheckedChanged(sender As Object, e As EventArgs) Handles btn_C_File.CheckedChanged
        ' Page 2 opens only while custom recipients are selected; unchecking this button changes
        ' nothing.
        If btnSendTo_Custom.Checked Then

            BunifuPages1.PageIndex = 2

        End If
    End Sub
    Private Sub PrepareEmail()


    End Sub
    Private Sub btn_A_SendEMail_Click(sender As Object, e As EventArgs) Handles btn_A_SendEMail.Click
        ' While the shared flag is True, no second e-mail dialog opens. This method sets the flag
        ' but never clears it.
        If GlobalCls.IsOpenEmailForm = False Then
            GlobalCls.IsOpenEmailForm = True

            Dim frmEmailForm As New frmSendEmail()
            ' The dialog gets the loaded record, its parties and the lookup data. ShowDialog
            ' blocks until the dialog closes, and the dialog is disposed afterwards.
            frmEmailForm.objcalendarData = objCalenderData
            frmEmailForm.lstPartyToSend = lstAlertPartyData
            frmEmailForm.SendedobjLookupData = lstLookupData_ALL
            frmEmailForm.ShowDialog()
            frmEmailForm.Dispose()
        End If

    End Sub

    Private Sub btnSendToGoogle_Click(sender As Object, e As EventArgs) Handles btnSendToGoogle.Click
        Try
            ' The loaded record is sent as a general event. A False result shows the shared error
            ' message; exceptions are only logged.
            Dim objGoogle As New ClsGoogle
            If cboUserID.SelectedValue = 0 Then
                If Not objGoogle.InserGoogleEvent(enumAlertCatType.General, objCalenderData) Then MessageShowCls.ShowError(Dalvatra.ErrorMsg)
            Else
                If Not objGoogle.InserGoogleEvent(enumAlertCatType.General, objCalenderData) Then MessageShowCls.ShowError(Dalvatra.ErrorMsg)


            End If

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try

    End Sub
    Private Sub MultiSelectionComboBox1_Click(sender As Object, e As EventArgs) Handles MultiSelectionComboBox1.Click

    End Sub


    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        ' F1, F2, F3 and F5 are swallowed. Enter saves, even while a text box has focus. Escape
        ' cancels only when an operation is active. Returning True stops the key from reaching the
        ' controls.
        If keyData = Keys.F1 Then
            Return True
        End If
        If keyData = Keys.F2 Then
            Return True
        End If
        If keyData = Keys.F3 Then
            Return True
        End If
        If keyData = Keys.Enter Then
            CtrSaveCancelExecutionMethod_btnSaveClick(Nothing, Nothing)

            Return True
        End If
        If keyData = Keys.F5 Then
            Return True
        End If
        If keyData = Keys.Escape Then
            If objEnumSelectedOperation <> LookUpOperationEnm.Undefined Then
                CtrSaveCancelExecutionMethod_btnCancelClick(Nothing, Nothing)

            End If
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function
    Private Function ManagePrevilige() As Boolean

    End Function
End Class
