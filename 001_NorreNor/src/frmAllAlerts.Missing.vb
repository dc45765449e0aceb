' Members frmAllAlerts' code calls and no file held, in their plainest working form.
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

    ''' <summary>Saves the alert on the screen (added or updated), then its parties.</summary>
    Private Sub CtrSaveCancelExecutionMethod_btnSaveClick(ByVal sender As Object, ByVal e As EventArgs) Handles CtrSaveCancle1.btnSaveClick
        If txtAlertReason.Text.Trim = "" Then
            MessageShowCls.ShowError(Dalvatra.RequiredField)
            txtAlertReason.Focus()
            Return
        End If
        objExecutionMethodData = If(objCalenderData, New CalenderData)
        objExecutionMethodData.strOpr = If(objEnumSelectedOperation = Common.Globals.LookUpOperationEnm.Update, "Update", "Add")
        objExecutionMethodData.intTEMType = CLng(ScreenType)
        objExecutionMethodData.intTEMCategoryCode = cboTEMCategory.SelectedValue
        objExecutionMethodData.strTitle = txtAlertReason.Text
        objExecutionMethodData.strNote = txtAlertNote.Text
        objExecutionMethodData.dtmDueDate = dtpDueDate.Value
        objExecutionMethodData.tmStart = dtpTimeFrom.Value
        objExecutionMethodData.tmEnd = dtpTimeTo.Value
        objExecutionMethodData.intTEMStatus = If(btnCompleted.Checked, 3, If(btnInProgress.Checked, 2, 1))
        objExecutionMethodData.intAllDay = If(swAllDay.Checked, 1, 0)
        objExecutionMethodData.intRMD_Dur_Code = cboReminderDuration.SelectedValue
        objExecutionMethodData.intSendTo = cboUserID.SelectedValue
        objExecutionMethodData.intSendFrom = GlobalCls.lstLoginInfo(0).intUserCode
        objExecutionMethodData.intRelatedCode = intRelatedCode
        objExecutionMethodData.int_Cat_RelatedCode = cboRelatedCategory.SelectedValue
        objExecutionMethodData.intSubCategoryCode = intSubCategoryCode
        Dim intTEMCode As Integer = DAL.CalenderCls.Sql_Calender_Trans(objExecutionMethodData)
        If objExecutionMethodData.strOpr = "Add" Then objExecutionMethodData.intTEMCode = intTEMCode
        If lstAlertPartyData IsNot Nothing Then
            For Each objParty As AlertPartyData In lstAlertPartyData
                objParty.strOpr = "Add"
                objParty.intAlertCode = objExecutionMethodData.intTEMCode
                DAL.AlertCls.Sql_Calendar_Party_Trans(objParty)
            Next
        End If
        objCalenderData = objExecutionMethodData
        blnSucessOperation = True
        EnableDisableFormObjects(True)
        SetRequiredColor(False)
    End Sub

    ''' <summary>Drops the edit and empties the screen.</summary>
    Private Sub CtrSaveCancelExecutionMethod_btnCancelClick(ByVal sender As Object, ByVal e As EventArgs) Handles CtrSaveCancle1.btnCancelClick
        ClearForm()
        EnableDisableFormObjects(True)
    End Sub

End Class
