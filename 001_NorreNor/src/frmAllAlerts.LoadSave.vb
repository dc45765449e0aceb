' frmAllAlerts' opening, required colour, save and cancel.
Partial Public Class frmAllAlerts

    ''' <summary>Marks the title box, the one field an alert needs, while adding or editing.</summary>
    Private Sub SetRequiredColor(ByVal blnYellow As Boolean)
        If blnYellow Then
            txtAlertReason.BackColor = Color.LightYellow
        Else
            txtAlertReason.BackColor = SystemColors.Control
        End If
    End Sub

    ''' <summary>A completed or read-only alert is shown without editing.</summary>
    Private Sub ViewOnly()
        Panel2.Enabled = False
    End Sub

    ''' <summary>Loads the parties of the alert on the screen into lstAlertPartyData.</summary>
    Private Sub GetAlert_Party()
        Dim objParty As New AlertPartyData
        objParty.intAlertCode = objCalenderData.intTEMCode
        lstAlertPartyData = DAL.AlertCls.Sql_Get_Calendar_Party_ByAlertCode(objParty)
    End Sub

    ''' <summary>
    ''' Fills the lists (the user combo on the signed-in user), then opens the alert as the caller asked:
    ''' Update loads intSelectedTEM_From_Sch to edit, View loads it read-only, anything else starts a new one.
    ''' </summary>
    Private Sub frmAllAlerts_Load(sender As Object, e As EventArgs) Handles Me.Load
        lstAlertPartyData = New SerializableList(Of AlertPartyData)
        cboUserID.LookupType = ctrComboBox.LookupEnum.TaskUsers
        cboUserID.Fill()
        cboUserID.SelectedValue = GlobalCls.lstLoginInfo(0).intUserCode
        cboRelatedCategory.LookupType = ctrComboBox.LookupEnum.RelatedCategory_CaseWork
        cboRelatedCategory.Fill()
        cboTEMCategory.LookupType = ctrComboBox.LookupEnum.Alerts
        cboTEMCategory.Fill()
        cboReminderDuration.LookupType = ctrComboBox.LookupEnum.Reminder_Duration
        cboReminderDuration.Fill()
        Select Case blnAddAlertFromMaster
            Case Common.Globals.LookUpOperationEnm.Update
                openAndUpdateAlert()
            Case Common.Globals.LookUpOperationEnm.View
                openViewAlert()
            Case Else
                openAndAddNewAlert()
        End Select
    End Sub

    Private Sub frmAllAlerts_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        txtAlertReason.Focus()
    End Sub

    Private Sub frmAllAlerts_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenAllAlert = False
        GlobalCls.IsOpenMsg = False
    End Sub

    ''' <summary>A new due date keeps the start and end times.</summary>
    Private Sub dtpDueDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpDueDate.ValueChanged
        dtpTimeFrom.Value = dtpDueDate.Value.Date + dtpTimeFrom.Value.TimeOfDay
        dtpTimeTo.Value = dtpDueDate.Value.Date + dtpTimeTo.Value.TimeOfDay
    End Sub

    Private Sub swAllDay_CheckedChanged(sender As Object, e As EventArgs) Handles swAllDay.CheckedChanged
        tblEventHours.Visible = Not swAllDay.Checked
    End Sub

    ''' <summary>
    ''' Saves the alert on the screen (added, or updated in Update mode): an all-day one on its date
    ''' without times. Then its parties, and the schedule it was opened from.
    ''' </summary>
    Private Sub CtrSaveCancelExecutionMethod_btnSaveClick(ByVal sender As Object, ByVal e As EventArgs) Handles CtrSaveCancle1.btnSaveClick
        If txtAlertReason.Text.Trim = "" Then
            MessageShowCls.ShowError(Dalvatra.RequiredField)
            txtAlertReason.Focus()
            Return
        End If
        Dim blnUpdate As Boolean = objEnumSelectedOperation = Common.Globals.LookUpOperationEnm.Update AndAlso objCalenderData IsNot Nothing
        objExecutionMethodData = If(blnUpdate, objCalenderData, New CalenderData)
        objExecutionMethodData.strOpr = If(blnUpdate, "Update", "Add")
        objExecutionMethodData.intTEMType = If(ScreenType = Common.Globals.ScreenCalenderCategoryEnum.AddEvent, Common.Globals.ScreenCalenderCategoryEnum.AEvent, ScreenType)
        objExecutionMethodData.intTEMCategoryCode = cboTEMCategory.SelectedValue
        objExecutionMethodData.strTitle = txtAlertReason.Text
        objExecutionMethodData.strNote = txtAlertNote.Text
        objExecutionMethodData.dtmDueDate = dtpDueDate.Value.Date
        objExecutionMethodData.tmStart = If(swAllDay.Checked, dtpDueDate.Value.Date, dtpTimeFrom.Value)
        objExecutionMethodData.tmEnd = If(swAllDay.Checked, dtpDueDate.Value.Date, dtpTimeTo.Value)
        objExecutionMethodData.intTEMStatus = If(btnCompleted.Checked, Common.Globals.TEMStatus.Completed, If(btnInProgress.Checked, Common.Globals.TEMStatus.InProgress, Common.Globals.TEMStatus.New_St))
        objExecutionMethodData.intAllDay = If(swAllDay.Checked, Common.Globals.yesno.yes, Common.Globals.yesno.no)
        objExecutionMethodData.intRMD_Dur_Code = cboReminderDuration.SelectedValue
        objExecutionMethodData.intSendTo = cboUserID.SelectedValue
        objExecutionMethodData.intSendFrom = GlobalCls.lstLoginInfo(0).intUserCode
        objExecutionMethodData.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode
        objExecutionMethodData.intRelatedCode = intRelatedCode
        objExecutionMethodData.int_Cat_RelatedCode = If(cboRelatedCategory.SelectedValue > 0, cboRelatedCategory.SelectedValue, intRelatedCategoryCode)
        objExecutionMethodData.intSubCategoryCode = intSubCategoryCode
        Dim intTEMCode As Integer = DAL.CalenderCls.Sql_Calender_Trans(objExecutionMethodData)
        If intTEMCode = 0 Then Return
        objExecutionMethodData.intTEMCode = intTEMCode
        If blnUpdate Then DAL.AlertCls.Sql_Calendar_Party_Trans(New AlertPartyData With {.strOpr = "Delete", .intAlertCode = intTEMCode})
        For Each objParty As AlertPartyData In lstAlertPartyData
            objParty.strOpr = "Add"
            objParty.intAlertCode = intTEMCode
            DAL.AlertCls.Sql_Calendar_Party_Trans(objParty)
        Next
        If DataProvider IsNot Nothing Then Add_Edit_Delete_GS_Sch(objExecutionMethodData, If(blnUpdate, Common.Globals.LookUpOperationEnm.Update, Common.Globals.LookUpOperationEnm.Save))
        objCalenderData = objExecutionMethodData
        blnSucessOperation = True
        EnableDisableFormObjects(True)
        SetRequiredColor(False)
        MessageShowCls.ShowStandard_Messeges(Dalvatra.SaveSucessfully, frmAlertSide.StatusEnum.Success)
    End Sub

    ''' <summary>Drops the edit and empties the screen.</summary>
    Private Sub CtrSaveCancelExecutionMethod_btnCancelClick(ByVal sender As Object, ByVal e As EventArgs) Handles CtrSaveCancle1.btnCancelClick
        ClearForm()
        EnableDisableFormObjects(True)
    End Sub

End Class
