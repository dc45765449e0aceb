' Partial code of the case form that keeps the case's custom-field control, parties, alert and
' money summaries and close checks in step with what the user picks. A case-type change runs
' through ManageCustomFields, which can wipe the case's stored custom values and rebind the
' control from the definitions of the newly chosen type. Party picks in the work control replace
' the party control's list, and party edits flow back the other way. Court type and city picks
' query judge panels and enable or disable btnGetCase, and closing is blocked until required data
' is present.
Imports Common
Imports DAL

Partial Public Class frmCase
    Inherits BaseForm

    ''' <summary>
    ''' Mode values for the form; LinkCase has the same value as View, so the two compare equal.
    ''' </summary>
    Public Enum FormType
        None = 0
        Add = 1
        Update = 2
        View = 3
        LinkCase = 3
    End Enum

    Public Enum CreationType
        NewCase = 1
        AttachCase = 2
    End Enum

#Region "Procedures"

    ''' <summary>
    ''' With dataChanged True it asks for confirmation, deletes every stored custom-field value of
    ''' the current case, then reloads field definitions for the selected case type. With
    ''' dataChanged False it only fetches definitions when the cached list is non-Nothing but empty.
    ''' lstCust_BuildData holds the definitions and btn_C_EngCust is enabled only when there are
    ''' some.
    ''' </summary>
    Private Sub ManageCustomFields(dataChanged As Boolean)
        Dim clsCaseCust As New Case_CustomField_Data
        Dim clsCtypeCust As New CaseType_CustomField_Data

        If dataChanged Then
            ' Any answer other than Yes leaves stored values, cached definitions and the button as
            ' they were.
            If MessageShowCls.ShowDialog(Dalvatra.ConfirmDelete, "") = DialogResult.Yes Then
                clsCaseCust.intCaseCode = lstCaseData(0).intCaseCode
                clsCaseCust.strOpr = "DeleteALL"
                DAL.Ctype_CustomFieldCls.Sql_CustomField_Trans(clsCaseCust)
                clsCtypeCust.intCaseTypeCode = cboCaseType.SelectedValue
                clsCtypeCust.strOpr = "Select"
                ' lstCust_BuildData is replaced by the definitions of the chosen type, so the old
                ' type's fields are not shown any more.
                lstCust_BuildData = DAL.Ctype_CustomFieldCls.Sql_Ctype_CustomField_Trans(clsCtypeCust)
                If lstCust_BuildData.Count = 0 Then
                    btn_C_EngCust.Enabled = False
                Else
                    btn_C_EngCust.Enabled = True
                    CtrCustomField1.intCaseCode = lstCaseData(0).intCaseCode
                    ' Both branches set the same value, so the control always takes the combo's
                    ' current case type here.
                    If lstCaseData(0).intCaseTypeCode = "-1" Then
                        CtrCustomField1.intCaseTypeCode = cboCaseType.SelectedValue
                    Else
                        CtrCustomField1.intCaseTypeCode = cboCaseType.SelectedValue
                    End If
                    CtrCustomField1.Bind(lstCust_CaseData, lstCust_BuildData)
                End If

                ' The same enable-and-bind step runs a second time on the definitions loaded just
                ' above.
                If lstCust_BuildData.Count = 0 Then
                    btn_C_EngCust.Enabled = False
                    Exit Sub
                Else
                    btn_C_EngCust.Enabled = True
                    CtrCustomField1.intCaseCode = lstCaseData(0).intCaseCode
                    If lstCaseData(0).intCaseTypeCode = "-1" Then
                        CtrCustomField1.intCaseTypeCode = cboCaseType.SelectedValue
                    Else
                        CtrCustomField1.intCaseTypeCode = cboCaseType.SelectedValue
                    End If
                    CtrCustomField1.Bind(lstCust_CaseData, lstCust_BuildData)
                End If
            End If
        Else
            ' If the definitions list is Nothing, nothing is changed, not even the button.
            If lstCust_BuildData IsNot Nothing Then
                If lstCust_BuildData.Count = 0 Then
                    clsCtypeCust.intCaseTypeCode = cboCaseType.SelectedValue

                    clsCtypeCust.strOpr = "Select"
                    lstCust_BuildData = DAL.Ctype_CustomFieldCls.Sql_Ctype_CustomField_Trans(clsCtypeCust)
                    If lstCust_BuildData.Count = 0 Then
                        btn_C_EngCust.Enabled = False
                        Exit Sub
                    Else
                        btn_C_EngCust.Enabled = True
                        CtrCustomField1.intCaseCode = lstCaseData(0).intCaseCode
                        ' Unlike the changed-type branch, this one takes the type code stored on
                        ' the case, which matches the combo because the caller only comes here
                        ' when the two are equal.
                        CtrCustomField1.intCaseTypeCode = lstCaseData(0).intCaseTypeCode
                        CtrCustomField1.Bind(lstCust_CaseData, lstCust_BuildData)
                    End If
                    Exit Sub
                Else
                    ' Definitions are already cached, so they are kept and only the button is
                    ' turned on.
                    btn_C_EngCust.Enabled = True
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' After loading, choosing the case's own stored type rebinds without deleting, while choosing
    ''' any other type goes through the delete confirmation. Before loading, only the "-1"
    ''' placeholder is handled, by blanking the type name and disabling the button. Exceptions are
    ''' ignored.
    ''' </summary>
    Private Sub cboCaseType_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboCaseType.cboLookUpIndexChanged
        Try
            If IsDataLoaded Then
                ' In the differing branch the name and code are set before ManageCustomFields
                ' runs, which then sets the code again from the combo.
                If lstCaseData(0).intCaseTypeCode = cboCaseType.SelectedValue Then
                    ManageCustomFields(False)
                    CtrCustomField1.strCustomField_CTYPE_Name = cboCaseType.SelectedText
                    CtrCustomField1.intCaseTypeCode = cboCaseType.SelectedValue
                Else
                    CtrCustomField1.strCustomField_CTYPE_Name = cboCaseType.SelectedText
                    CtrCustomField1.intCaseTypeCode = cboCaseType.SelectedValue
                    ManageCustomFields(True)
                End If
            Else
                If cboCaseType.SelectedValue = "-1" Then
                    CtrCustomField1.strCustomField_CTYPE_Name = "---"
                    btn_C_EngCust.Enabled = False
                End If

            End If
        Catch ex As Exception

        End Try


    End Sub


    ''' <summary>
    ''' Fills the vertical alert view for the current case with counts fetched for the logged-in
    ''' user, then shows the money summary when the licence and access checks pass. It reads
    ''' lstCaseData(0), so case data must be loaded first.
    ''' </summary>
    Private Sub GetAlert_Summary()
        Dim lstAlerts = New SerializableList(Of CalenderData)
        UC_ALert_View_Vertical1.intRelatedCode = lstCaseData(0).intCaseCode
        UC_ALert_View_Vertical1.intRelatedCategoryCode = Globals.RelatedCategory.Case
        UC_ALert_View_Vertical1.strMyCategoryDesc = lstCaseData(0).strCaseName
        lstAlerts = DAL.CalenderCls.sql_Calender_Get_Summary_opr(lstCaseData(0).intCaseCode, Globals.RelatedCategory.Case, "Summary_Numbers", lstLoginInfo(0).intUserCode)
        UC_ALert_View_Vertical1.ScreenCategory = Globals.RelatedCategory.Case
        UC_ALert_View_Vertical1.EnableAddAlert = True
        UC_ALert_View_Vertical1.bind(lstAlerts)

        ' The money panel is filled only when FIN equals 0 and the user's money access is Yes,
        ' otherwise its visibility is not touched.
        If objLicenseAndFearturs.FIN = 0 Then
            If lstSecurityInfo(0).intMoneyAccess.Value = YesNoType.Yes Then
                UC_ShowMoneySummary1.Visible = True
                UC_ShowMoneySummary1.lstMoneySummary = VoucherCls.sql_Money_Get_Summary_By_Related(lstCaseData(0).intCaseCode, Globals.RelatedCategory.Case)
                UC_ShowMoneySummary1.Bind(lstCaseData(0).intCaseCode, Globals.RelatedCategory.Case, lstCaseData(0).strCaseClassName)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Replaces the party control's parties with those picked in the work control and marks the
    ''' case as needing a save. A Nothing pick list is ignored, and errors are shown as a warning.
    ''' </summary>
    Private Sub CtrCaseWork1_evWork_SelectedParty() Handles CtrCaseWork1.evWork_SelectedParty
        Try
            If CtrCaseWork1.lstSelectedPartyData Is Nothing Then

            Else
                blnMustSave = True
                ' It should clear first
                If CtrCaseParties1.lstPartyData IsNot Nothing Then
                    ' The upper bound is read once, so the loop runs Count times, each time
                    ' passing whatever is first in the list, and it empties the list only if
                    ' DeleteExecutedMethod removes the item it is given.
                    For i = 0 To CtrCaseParties1.lstPartyData.Count() - 1
                        CtrCaseParties1.DeleteExecutedMethod(CtrCaseParties1.lstPartyData(0))
                    Next
                End If


                For Each c As PartyData In CtrCaseWork1.lstSelectedPartyData
                    CtrCaseParties1.AddExecutionMethod(c)
                Next

                ' Called once after all additions, with the party control's own list as its
                ' argument.
                CtrCaseParties1.FillExecutionMethod(CtrCaseParties1.lstPartyData)
            End If
        Catch ex As Exception
            MessageShowCls.ShowWarrning(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Hands the party control's list to the work control and flags the form as unsaved, with
    ''' exceptions ignored.
    ''' </summary>
    Private Sub CtrCaseParties1_evParty_PartyDataChanged() Handles CtrCaseParties1.evParty_PartyDataChanged
        Try
            CtrCaseWork1.lstCasePartyData = CtrCaseParties1.lstPartyData
            MustSave(True)
        Catch ex As Exception

        End Try
    End Sub

#End Region
    Private Sub cboCaseType_DragOver(sender As Object, e As DragEventArgs) Handles cboCaseType.DragOver

    End Sub

    Private Sub btn_C_Home_MouseHover(sender As Object, e As EventArgs) Handles btn_C_Home.MouseHover
    End Sub

    ''' <summary>
    ''' Every failing check shows its own message and cancels the close, and the checks do not stop
    ''' at the first failure, so one close attempt can show several messages.
    ''' </summary>
    Private Sub frmCase_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' The checks run only when the button caption differs from its fixed literal and
        ' FirstTimeCaseSave is False.
        If btnGetCase.Text <> "إحضار" Then

            If FirstTimeCaseSave = False Then
                If CtrCaseParties1.lstPartyData Is Nothing Then
                    MessageShowCls.ShowInfo(Dalvatra.AtleastOnePartyMustSave)
                    MustSave(True)
                    e.Cancel = True
                ElseIf CtrCaseParties1.lstPartyData.Count() = 0 Then
                    MessageShowCls.ShowInfo(Dalvatra.AtleastOnePartyMustSave)
                    MustSave(True)
                    e.Cancel = True
                End If

                ' A Nothing judge list always blocks closing, while an empty one blocks only when
                ' there are appearances.
                If CtrPanelAssign2.lstJudgeAssignedData Is Nothing Then
                    MessageShowCls.ShowInfo(Dalvatra.AppearanceMustBeSaved)
                    MustSave(True)
                    e.Cancel = True
                Else

                    If CtrPanelAssign2.lstJudgeAssignedData.Count = 0 AndAlso lstAppearanceData IsNot Nothing AndAlso lstAppearanceData.Count > 0 Then
                        MessageShowCls.ShowInfo(Dalvatra.AppearanceMustBeSaved)
                        MustSave(True)
                        e.Cancel = True
                    End If

                End If

                If cboCaseStatus.SelectedValue = -1 Then
                    MessageShowCls.ShowInfo(Dalvatra.CaseStautsMustBeChosen)
                    MustSave(True)
                    e.Cancel = True
                End If

                If cboCaseType.SelectedValue = -1 Then
                    MessageShowCls.ShowInfo(Dalvatra.CaseTypeMustBeChosen)
                    MustSave(True)
                    e.Cancel = True
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' When the money summary is closed it is fetched and bound again, with the same FIN and
    ''' money-access conditions as GetAlert_Summary, and exceptions are ignored.
    ''' </summary>
    Private Sub UC_ShowMoneySummary1_evShowSummaryClosed() Handles UC_ShowMoneySummary1.evShowSummaryClosed
        Try
            If objLicenseAndFearturs.FIN = 0 Then
                If lstSecurityInfo(0).intMoneyAccess.Value = YesNoType.Yes Then
                    UC_ShowMoneySummary1.Visible = True
                    UC_ShowMoneySummary1.lstMoneySummary = VoucherCls.sql_Money_Get_Summary_By_Related(lstCaseData(0).intCaseCode, Globals.RelatedCategory.Case)
                    UC_ShowMoneySummary1.Bind(lstCaseData(0).intCaseCode, Globals.RelatedCategory.Case, lstCaseData(0).strCaseClassName)

                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ctrCaseNoCreate_ControlAdded(sender As Object, e As ControlEventArgs) Handles ctrCaseNoCreate.ControlAdded

    End Sub


    ''' <summary>
    ''' F1 and F2 act only on the hearing page and Return only on the cases page, but F1, F2, F3,
    ''' Return, F5 and Escape are all reported as handled on any page. Those keys therefore never
    ''' reach the focused control or the base form. Every other key goes to the base handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F1 Then
            If BunifuPages1.PageName = "tb_Hearing" Then
                btnaddHearing_Click(Nothing, Nothing)
            End If

            Return True
        ElseIf keyData = Keys.F2 Then
            If BunifuPages1.PageName = "tb_Hearing" Then
                btnAddHearingOpr_Click(Nothing, Nothing)
            End If
            Return True
        ElseIf keyData = Keys.F3 Then

            Return True
        ElseIf keyData = Keys.Return Then

            If BunifuPages1.PageName = "tb_cases" Then
                btnSave_Click(Nothing, Nothing)
            End If

            Return True
        ElseIf keyData = Keys.F5 Then

            Return True
        ElseIf keyData = Keys.Escape Then

            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' The lookup runs only when both court type and city are chosen. For example, a court type
    ''' with city "-1" does nothing, and a result with no panels warns the user and disables
    ''' btnGetCase.
    ''' </summary>
    Private Async Sub ctrCaseNoCreate_evCaseIdLocationChanged(strLocation As String) Handles ctrCaseNoCreate.evCaseIdLocationChanged
        If Me.ctrCaseNoCreate.cboCourtType.SelectedValue <> "-1" AndAlso Me.ctrCaseNoCreate.cboCourtType.SelectedValue <> Nothing AndAlso Me.ctrCaseNoCreate.cboCity.SelectedValue <> "-1" Then
            Dim clsJudges_BLL As New AppearanceJudgesData
            clsJudges_BLL.intAppearanceCourtCode = CType(Me.ctrCaseNoCreate.cboCourtType.SelectedValue, Long?)
            clsJudges_BLL.intAppearanceLocationCode = CType(Me.ctrCaseNoCreate.cboCity.SelectedValue, Long?)

            ' After the Await, execution resumes on the form's UI context, so the button can be
            ' set directly. Both case-ID handlers write this field, so the lookup that finishes
            ' last decides its content.
            lstAppearanceJudgesData = Await AppearanceJudgesCls.Sql_GetAppearanceJudgesAsync(clsJudges_BLL)
            If lstAppearanceJudgesData IsNot Nothing AndAlso lstAppearanceJudgesData.Count > 0 Then
                btnGetCase.Enabled = True
            Else
                MessageShowCls.ShowWarrning(" لا يوحد هيئات معرفة في تلك المحكمة")
                btnGetCase.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Any real court type resets the party controls for that court and sets the register book
    ''' code. The judge lookup runs only when a city is also chosen, otherwise btnGetCase keeps its
    ''' current state.
    ''' </summary>
    Private Async Sub ctrCaseNoCreate_evCaseIdTypeChanged(strType As String) Handles ctrCaseNoCreate.evCaseIdTypeChanged
        If Me.ctrCaseNoCreate.cboCourtType.SelectedValue <> "-1" AndAlso Me.ctrCaseNoCreate.cboCourtType.SelectedValue <> Nothing Then
            Me.CtrCaseParties1.InitiatePartyControls(CType(Me.ctrCaseNoCreate.cboCourtType.SelectedValue, Long?), Globals.MajorFourmEnm.Case)
            ' The selected lookup item is cast to CourtTypeData, so the court-type combo must be
            ' bound to items of that type.
            Me.ctrCaseNoCreate.cboCourtType.ctrScreenOpeners.intRegBook = CType(Me.ctrCaseNoCreate.cboCourtType.cboLookupData.SelectedItem, CourtTypeData).intRegBookCode

            If Me.ctrCaseNoCreate.cboCity.SelectedValue <> "-1" Then
                Dim clsJudges_BLL As New AppearanceJudgesData
                clsJudges_BLL.intAppearanceCourtCode = CType(Me.ctrCaseNoCreate.cboCourtType.SelectedValue, Long?)
                clsJudges_BLL.intAppearanceLocationCode = CType(Me.ctrCaseNoCreate.cboCity.SelectedValue, Long?)

                lstAppearanceJudgesData = Await AppearanceJudgesCls.Sql_GetAppearanceJudgesAsync(clsJudges_BLL)
                If lstAppearanceJudgesData IsNot Nothing AndAlso lstAppearanceJudgesData.Count > 0 Then
                    btnGetCase.Enabled = True
                Else
                    MessageShowCls.ShowWarrning(" لا يوحد هيئات معرفة في تلك المحكمة")
                    btnGetCase.Enabled = False
                End If
            End If

        End If
    End Sub

End Class
