' Loads a court case into this form and resets it, driven by the fetch button, whose caption also
' serves as its mode. With the initial caption, a click validates the case-number fields into
' objCaseData, checks access and existence through DAL.CaseCls, and loads the case and its related
' lists through DAL.CaseService.GetCase. It then binds those lists into the child controls. With
' the re-fetch caption, a click unlocks the number fields and clears everything. A case that is
' not found can be created on the spot: the save handler runs, then the case is fetched again. The
' form-level lists are shared by the load, clear and bind steps, and IsDataLoaded stays False
' while fields are being filled.
Imports Common

Partial Public Class frmCase
    Inherits BaseForm

#Region " Get/ Update/ Delete/ Insert } Case }"
    ''' <summary>
    ''' Handles both btnGetCase and GunaAdvenceButton2, so either button runs the same
    ''' fetch-or-reset logic.
    ''' </summary>
    Private Sub btnGetCase_Click(sender As Object, e As EventArgs) Handles btnGetCase.Click, GunaAdvenceButton2.Click
        Try
            ' IsDataLoaded stays False while controls are filled. The early Exit Sub paths below
            ' skip the final assignment at the end of the Try, so after them the flag stays False.
            IsDataLoaded = False
            xCaseName = ""
            ' The button caption acts as the mode switch. The initial caption means fetch, and any
            ' other caption (the re-fetch one set after a load) takes the reset branch.
            If btnGetCase.Text = "إحضار" Then
                If ValidateCaseNew() Then
                    ' The first element's intCaseCode carries sentinel values that are checked
                    ' before anything is loaded.
                    lstCaseDataChecker = DAL.CaseCls.CheckcaseIsExists(objCaseData)
                    'إذا كان الملف مقفول 
                    If lstCaseDataChecker(0).intCaseCode.Value = -100 Then
                        ' A code of -100 gets the exclusive-case access error. Save is disabled
                        ' and nothing is loaded.
                        MessageShowCls.ShowError(Dalvatra.CantAccessExculsiveCase)
                        btnSave.Enabled = False
                        Exit Sub
                    End If
                    'Desc: التحقق من رقم الملف
                    If lstCaseDataChecker(0).intCaseCode.Value <> -1 Then
                        'Desc: This Else If Actually for نقل ملف
                        ctrCaseNoCreate.txtSerial.Text = lstCaseDataChecker(0).intSerial
                        ' The stored serial, year, court type and location replace what the user
                        ' typed, so the name and the fetch below use the record's own number.
                        ctrCaseNoCreate.txtYear.Text = lstCaseDataChecker(0).intYear
                        ctrCaseNoCreate.cboCourtType.SelectedValue = lstCaseDataChecker(0).intCourtType
                        ctrCaseNoCreate.cboCity.SelectedValue = lstCaseDataChecker(0).intLocation
                    End If
                    ' Builds a display name from the number parts. For example, serial 15, year
                    ' 12, court A and city B give "15 - 12 - A - B".
                    xCaseName = ctrCaseNoCreate.txtSerial.Text & " - " & ctrCaseNoCreate.txtYear.Text & " - " & ctrCaseNoCreate.cboCourtType.SelectedText & " - " & ctrCaseNoCreate.cboCity.SelectedText
                    btnSave.Enabled = True

                    ' Every list is passed in one call, and the code below reads them as the
                    ' loaded case. lstCaseData(0) is read unconditionally afterwards, so this call
                    ' must leave at least one item in it.
                    DAL.CaseService.GetCase(objCaseData, lstCaseData, lstCaseData_Related, lstCassClassData, lstCassClassData_Assigned, lstPartyData, lstNoteData, lstAppearanceData, lstAppearanceJudgesData, lstJudgeData, lstCaseAppearance, lstSavedCaseAppearance, lstCaseHearing, lstFTP_FolderData, lstCaseResultData, lstContractData, lstCust_BuildData, lstCust_CaseData, lstCalenderData, strNoofMsg)

                    ' Stops when appearances came back as an empty list. A Nothing list is not
                    ' treated as empty and the load continues.
                    If lstAppearanceData IsNot Nothing AndAlso lstAppearanceData.Count = 0 Then
                        MessageShowCls.ShowInfo(Dalvatra.NoAppearanceDefined)
                        Exit Sub
                    End If

                    'Desc: Get Court Of Type
                    GlobalCls.intCourtType = ctrCaseNoCreate.cboCourtType.SelectedValue

                    ' An intIsExit of 0 takes the not-found path. Any other value falls to the
                    ' Else branch that fills the form from the stored record.
                    If lstCaseData(0).intIsExit.Value = 0 Then
                        ' A custom case code that matches nothing cannot start a new case. Only a
                        ' case number typed into the serial/year fields can.
                        If ctrCaseNoCreate.txtCaseCodeCustomNO.Text <> "" Then
                            'Show Message Code Not Found Register New one 
                            MessageShowCls.ShowInfo(Dalvatra.CaseCustomNotFound)
                            btnSave.Enabled = False

                            Exit Sub
                        Else
                            ' Insert at the message's own length appends a line break to its end.
                            ' The confirm text becomes the message, a new line, then " (15 - 12 -
                            ' A - B )".
                            If MessageShowCls.ShowDialog(Dalvatra.CreateANewCase.Insert(Dalvatra.CreateANewCase.Length, Environment.NewLine) & " (" & xCaseName & " )", "") = Windows.Forms.DialogResult.No Then
                                btnSave.Enabled = False
                                Exit Sub
                            Else
                                'Disable Case No  , Save Current case No at the Back End , Get back the new Case No , Enable Case No
                                ctrCaseNoCreate.EnableDisableCaseNO(False, True)

                                'Save
                                ctrCaseNoCreate.enmMode = CaseSRH.OprEnum.GetMode
                                ' FirstTimeCaseSave is True only for the duration of this direct
                                ' save call. The Catch block also resets it, so an exception
                                ' cannot leave it set.
                                FirstTimeCaseSave = True
                                btnSave_Click(Nothing, Nothing)
                                FirstTimeCaseSave = False

                                'Get with the new case no to retrieve the orginal case code
                                DAL.CaseService.GetCase(objCaseData, lstCaseData, lstCaseData_Related, lstCassClassData, lstCassClassData_Assigned, lstPartyData, lstNoteData, lstAppearanceData, lstAppearanceJudgesData, lstJudgeData, lstCaseAppearance, lstSavedCaseAppearance, lstCaseHearing, lstFTP_FolderData, lstCaseResultData, lstContractData, lstCust_BuildData, lstCust_CaseData, lstCalenderData, strNoofMsg)
                                'Enable Case no
                                ctrCaseNoCreate.EnableDisableCaseNO(False, False)
                                ' From here on, values are copied from the freshly stored record
                                ' back into both objCaseData and the number controls. Later steps,
                                ' such as the court and location IDs given to CtrCaseClassAssign1
                                ' and CtrPanelAssign2, therefore use the saved values.
                                ctrCaseNoCreate.enmMode = CaseSRH.OprEnum.GetMode
                                objCaseData.intCourtType = lstCaseData(0).intCourtType
                                ctrCaseNoCreate.cboCourtType.SelectedValue = lstCaseData(0).intCourtType
                                ctrCaseNoCreate.cboCity.SelectedValue = lstCaseData(0).intLocation
                                ' The location is read back from the combo after it is set, so
                                ' objCaseData gets whatever value the combo actually accepted.
                                objCaseData.intLocation = ctrCaseNoCreate.cboCity.SelectedValue
                                objCaseData.intSerial = lstCaseData(0).intSerial
                                ctrCaseNoCreate.txtSerial.Text = lstCaseData(0).intSerial
                                objCaseData.intYear = lstCaseData(0).intYear
                                ctrCaseNoCreate.txtYear.Text = lstCaseData(0).intYear

                                ctrCaseNoCreate.txtCaseCodeCustomNO.Text = lstCaseData(0).strCaseCodeCustom
                                lblUpdatedBy.Text = lstCaseData(0).strLastUpdatedBy & "--" & lstCaseData(0).dtmLastUpdateDate.Value
                                'Enable Open Report
                                CtrOpenReport1.Enabled = True
                                CtrOpenReport2.Enabled = True
                                'Enable Header Title
                                CtrTextBox1.Text = lstCaseData(0).strCaseHeaderTitle
                                txtCaseValue.Text = lstCaseData(0).strCaseValue
                                txtOfficeCode.Text = lstCaseData(0).intOfficeCode
                                'Desc: Fill Case Group If Exists
                                If lstCaseData(0).intCaseGroupCode IsNot Nothing Then txtCaseGroup.Text = lstCaseData(0).intCaseGroupCode
                                UC_FTP_Folders1.intRelatedCode = lstCaseData(0).intCaseCode
                                ' The exclusive box is checked only when intExculsive is above
                                ' zero. Its caption then shows the logged-in user's name from
                                ' lstLoginInfo(0), not a stored owner. A Nothing or non-positive
                                ' value leaves it unchecked.
                                If lstCaseData(0).intExculsive IsNot Nothing Then
                                    If lstCaseData(0).intExculsive.Value > 0 Then
                                        chkExeclusive.Checked = True
                                        chkExeclusive.Text = GlobalCls.lstLoginInfo(0).strUserName
                                    Else
                                        chkExeclusive.Checked = False
                                    End If
                                Else
                                    chkExeclusive.Checked = False
                                End If

                                CtrCaseWork1.lstCase_Sended = lstCaseData
                                CtrCaseWork1.lstSelectedPartyData = lstPartyData
                                'Desc: Manage previlge if the user login has a NO update or other for this form
                                ManagePrevilige("Update")
                                ShowHide_GunaTransitions(pnl_link_case, CType(9, Guna.UI2.AnimatorNS.AnimationType), Globals.ShowHide.Show)
                            End If
                        End If
                    Else
                        ' The branch for a case that already exists mirrors the post-create block
                        ' above, but without saving or fetching again.
                        ctrCaseNoCreate.EnableDisableCaseNO(False, False)
                        'Save
                        ctrCaseNoCreate.enmMode = CaseSRH.OprEnum.GetMode
                        objCaseData.intCourtType = lstCaseData(0).intCourtType
                        ctrCaseNoCreate.cboCourtType.SelectedValue = lstCaseData(0).intCourtType
                        ctrCaseNoCreate.cboCity.SelectedValue = lstCaseData(0).intLocation
                        objCaseData.intLocation = ctrCaseNoCreate.cboCity.SelectedValue
                        objCaseData.intSerial = lstCaseData(0).intSerial
                        ctrCaseNoCreate.txtSerial.Text = lstCaseData(0).intSerial
                        objCaseData.intYear = lstCaseData(0).intYear
                        ctrCaseNoCreate.txtYear.Text = lstCaseData(0).intYear

                        ctrCaseNoCreate.txtCaseCodeCustomNO.Text = lstCaseData(0).strCaseCodeCustom
                        lblUpdatedBy.Text = lstCaseData(0).strLastUpdatedBy & "--" & lstCaseData(0).dtmLastUpdateDate.Value
                        'Enable Open Report
                        CtrOpenReport1.Enabled = True
                        CtrOpenReport2.Enabled = True
                        'Enable Header Title
                        CtrTextBox1.Text = lstCaseData(0).strCaseHeaderTitle
                        txtCaseValue.Text = lstCaseData(0).strCaseValue
                        txtOfficeCode.Text = lstCaseData(0).intOfficeCode
                        'Desc: Fill Case Group If Exists
                        If lstCaseData(0).intCaseGroupCode IsNot Nothing Then txtCaseGroup.Text = lstCaseData(0).intCaseGroupCode
                        UC_FTP_Folders1.intRelatedCode = lstCaseData(0).intCaseCode
                        If lstCaseData(0).intExculsive IsNot Nothing Then
                            If lstCaseData(0).intExculsive.Value > 0 Then
                                chkExeclusive.Checked = True
                                chkExeclusive.Text = GlobalCls.lstLoginInfo(0).strUserName
                            Else
                                chkExeclusive.Checked = False
                            End If
                        Else
                            chkExeclusive.Checked = False
                        End If
                        'Desc: Manage previlge if the user login has a NO update or other for this form
                        ManagePrevilige("Update")
                    End If
                    'Fill Form with data Read from Database
                    dtpCaseDate.Value = lstCaseData(0).dtmCaseDate.Value
                    ' The status description is copied from the combo's selected text right after
                    ' the value is set, so it reflects whatever item the combo selected.
                    cboCaseStatus.SelectedValue = lstCaseData(0).intCaseStatusCode
                    txtCaseStatusDesc.Text = cboCaseStatus.SelectedText
                    ' The flag turns True here, before the case type is assigned. Anything reading
                    ' it while the case type changes sees True, whereas the status assignment
                    ' above happens with it False.
                    IsDataLoaded = True

                    cboCaseType.SelectedValue = lstCaseData(0).intCaseTypeCode
                    txtCaseMoneyRecord.Text = lstCaseData(0).strCaseMoneyRecord
                    lblCaseOrder.Text = lstCaseData(0).intCaseSerialOrder
                    txtPrevCaseResult.Text = lstCaseData(0).strLast_Case_Result
                    If lstCaseData(0).intCaseGroupCode IsNot Nothing Then txtCaseGroup.Text = lstCaseData(0).intCaseGroupCode

                    'Fill Hearing Method Combo
                    FillCaseHearingMethod()

                    ' The related-cases control is enabled and rebound only when related cases
                    ' exist. Otherwise it is left as it was.
                    If lstCaseData_Related IsNot Nothing AndAlso lstCaseData_Related.Count <> 0 Then
                        CtrRelatedCases1.Enabled = True
                        CtrRelatedCases1.Bind(lstCaseData_Related)
                    End If

                    ' The class list is bound first, then the assigned classes, then the court ID
                    ' is set from objCaseData.
                    CtrCaseClassAssign1.Bind(lstCassClassData)
                    CtrCaseClassAssign1.BindingData(lstCassClassData_Assigned)
                    CtrCaseClassAssign1.intCourtID = objCaseData.intCourtType
                    'Bind Panel 
                    CtrPanelAssign2.Bind(lstAppearanceData)
                    ' Saved appearances, appearance judges and judges go in one call, after the
                    ' available appearances have been bound above.
                    CtrPanelAssign2.BindingData(lstSavedCaseAppearance, lstAppearanceJudgesData, lstJudgeData)
                    If lstNoteData IsNot Nothing Then
                        CtrNotes1.Bind(lstNoteData)
                    End If
                    If lstPartyData IsNot Nothing Then
                        CtrCaseParties1.Bind(lstPartyData)
                    End If
                    '-----------------------
                    CtrCaseWork1.lstCase_Sended = lstCaseData
                    CtrCaseWork1.lstCasePartyData = lstPartyData
                    ' Contracts are bound only when the list has at least one item.
                    If lstContractData IsNot Nothing AndAlso lstContractData.Count > 0 Then
                        CtrCaseWork1.Bind(lstContractData)
                    End If
                    If lstFTP_FolderData IsNot Nothing Then
                        UC_FTP_Folders1.Bind(lstFTP_FolderData)
                    End If
                    ' Set again after the FTP folders are bound, so the folder control always ends
                    ' up pointing at the loaded case code.
                    UC_FTP_Folders1.intRelatedCode = lstCaseData(0).intCaseCode
                    If lstCaseResultData IsNot Nothing Then
                        CtrCaseResults1.Bind(lstCaseResultData)
                    End If

                    'Enable and Bind Custom Fields
                    CtrCustomField1.intCaseCode = lstCaseData(0).intCaseCode
                    CtrCustomField1.intCaseTypeCode = lstCaseData(0).intCaseTypeCode
                    ' Custom fields get the case code and case type before Bind, so the stored
                    ' values and the field definitions are matched to this case.
                    CtrCustomField1.Bind(lstCust_CaseData, lstCust_BuildData)

                    'Case: Cases Alerts
                    GetAlert_Summary()

                    'Change Appearance
                    btnGetCase.Text = "اعادة إحضار"
                    ' After the caption switch, the next click takes the reset branch. Tabs are
                    ' enabled and the number fields are locked while a case is loaded.
                    EnableDisableTabs(True)
                    ctrCaseNoCreate.EnableDisableCaseNO(False, True)
                    'Desc: To Display All Judges in Control
                    CtrPanelAssign2.intCourtID = objCaseData.intCourtType
                    CtrPanelAssign2.intLocationID = objCaseData.intLocation
                    ' Runs last, after every control has been bound and the judge control has its
                    ' court and location.
                    ReviewData()

                End If
                ' Uses a different order from xCaseName: year first, with no spaces. Year 12,
                ' serial 15, court A and city B give "12-15-A-B". This line runs whenever the
                ' fetch branch did not exit early, including when validation failed.
                CtrCaseParties1.strCFullName = ctrCaseNoCreate.strCaseYear & "-" & ctrCaseNoCreate.strCaseSerial & "-" & ctrCaseNoCreate.cboCourtType.SelectedText & "-" & ctrCaseNoCreate.cboCity.SelectedText
                ShowHide_GunaTransitions(pnl_link_case, CType(9, Guna.UI2.AnimatorNS.AnimationType), Globals.ShowHide.Hide)
            Else
                ' Reset branch: restores the fetch caption, shows the link panel again, disables
                ' tabs and Save, and unlocks the number fields before clearing data.
                btnGetCase.Text = "إحضار"
                ShowHide_GunaTransitions(pnl_link_case, CType(9, Guna.UI2.AnimatorNS.AnimationType), Globals.ShowHide.Show)
                EnableDisableTabs(False)
                ctrCaseNoCreate.EnableDisableCaseNO(True, True)
                ctrCaseNoCreate.enmMode = CaseSRH.OprEnum.NONE
                btnSave.Enabled = False
                ' Runs after the mode is set to NONE, so the controls are rebound with empty lists
                ' once the form is no longer in get mode.
                ClearControl()
            End If
            IsDataLoaded = True
        Catch ex As Exception
            ' Clears the first-save flag in case the exception came from inside the nested save
            ' call.
            FirstTimeCaseSave = False
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' A click on a data row loads that hearing's details. A click on a column header sorts by that
    ''' column and tries to keep the same hearing selected.
    ''' </summary>
    Private Sub dgvExecutionMethod_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvExecutionMethod.CellMouseClick
        Try
            If e.RowIndex <> -1 Then
                If dgvExecutionMethod.SelectedCells.Count > 0 Then
                    ' Details are bound only when the grid has a selected cell.
                    BindingHearingData()
                End If

            ElseIf (e.RowIndex = -1 AndAlso e.ColumnIndex > -1) Then

                ' The new sort direction is the inverse of the column's current one, so repeated
                ' header clicks toggle ascending and descending.
                Dim clickedOrderType As System.ComponentModel.ListSortDirection = GridUtilCls.objGetInvertColumnOrder(dgvExecutionMethod, e.ColumnIndex)

                ' The selected hearing object is captured before sorting, because the sort can
                ' move it to another row.
                Dim selected As HearingData = Nothing
                If Not dgvExecutionMethod.SelectedRows Is Nothing AndAlso dgvExecutionMethod.SelectedRows.Count <> 0 Then
                    selected = dgvExecutionMethod.SelectedRows(0).DataBoundItem
                End If
                GridUtilCls.SortGrid(dgvExecutionMethod, dgvExecutionMethod.Columns(e.ColumnIndex), clickedOrderType)
                ' After sorting, the selection is restored by the item's position in
                ' lstCaseHearing. If nothing was selected, or the item is not in the list, the
                ' grid selection is cleared.
                If Not selected Is Nothing AndAlso lstCaseHearing.IndexOf(selected) > -1 Then
                    GridUtilCls.SelectForDisplay(dgvExecutionMethod, lstCaseHearing.IndexOf(selected), True)
                Else
                    dgvExecutionMethod.ClearSelection()
                End If
            End If

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Replaces the form-level lists with new empty ones and rebinds every child control, so no
    ''' data from the previous case remains bound.
    ''' </summary>
    Private Sub ClearControl()
        txtLinkedCase.Text = ""
        cboCaseStatus.SelectedValue = -1
        cboCaseType.SelectedValue = -1
        lblUpdatedBy.Text = ""
        lblCaseOrder.Text = 0
        dtpCaseDate.Value = UtilCls.dtmGetCurrentDateTime
        txtOfficeCode.Text = ""
        txtCaseValue.Text = ""
        CtrTextBox1.Text = ""
        CtrOpenReport1.Enabled = False
        CtrOpenReport2.Enabled = False
        ' lstCassClassData and lstContractData are not replaced here. They are rebound below as
        ' they are.
        lstCaseData = New SerializableList(Of CaseData)
        lstCaseData_Related = New SerializableList(Of CaseData)
        lstCassClassData_Assigned = New SerializableList(Of CaseClassData)
        lstNoteData = New SerializableList(Of NoteData)
        lstPartyData = New SerializableList(Of PartyData)
        lstAppearanceData = New SerializableList(Of AppearanceData)
        lstSavedCaseAppearance = New SerializableList(Of AppearanceJudgesData)
        lstAppearanceJudgesData = New SerializableList(Of AppearanceJudgesData)
        lstJudgeData = New SerializableList(Of JudgeData)
        lstFTP_FolderData = New Common.SerializableList(Of FTP_FolderData)


        CtrRelatedCases1.Bind(lstCaseData_Related)
        CtrCaseClassAssign1.Bind(lstCassClassData)
        CtrCaseClassAssign1.BindingData(lstCassClassData_Assigned)
        CtrPanelAssign2.Bind(lstAppearanceData)
        CtrPanelAssign2.BindingData(lstSavedCaseAppearance, lstAppearanceJudgesData, lstJudgeData)
        CtrCaseWork1.Bind(lstContractData)
        CtrNotes1.Bind(lstNoteData)
        CtrCaseParties1.Bind(lstPartyData)
        ' Totals are recalculated after the case-work control has been rebound with the contract
        ' list.
        CalculateTotalBasicAndExpenss()
        UC_FTP_Folders1.Bind(lstFTP_FolderData)
    End Sub
    'Set All Behaivour for the screen Form
    Private Sub setScreenBehaviour(ByVal enmFormType As FormType)
        ' Only the Add type does any work. Update, View and other values fall through without
        ' action.
        Select Case enmFormType
            Case FormType.Add
                FormType_Add()
            Case FormType.Update
            Case FormType.View
            Case Else
        End Select
    End Sub
    Private Sub GetDataAfterGetCase()
    End Sub
    Private Sub FormType_Add()
        InitiateForm()
    End Sub
    ''' <summary>
    ''' Prepares an empty form for a new case: resets the number control and combos, then
    ''' initialises each child control in add mode.
    ''' </summary>
    Private Sub InitiateForm()
        ctrCaseNoCreate.Initiate()
        cboCaseStatus.SelectedValue = -1
        cboCaseType.SelectedValue = -1
        txtCaseMoneyRecord.Text = "0"
        lblUpdatedBy.Text = ""
        'Initiate Form

        CtrRelatedCases1.InitiateRelatedCases(Globals.MajorFourmEnm.AddNew)
        ' Party controls depend on the court type, so they are initialised only when a court type
        ' is selected.
        If ctrCaseNoCreate.cboCourtType.SelectedValue <> "-1" Then
            CtrCaseParties1.InitiatePartyControls(ctrCaseNoCreate.cboCourtType.SelectedValue, Globals.MajorFourmEnm.AddNew)
        End If

        CtrCaseResults1.InitiateNote(Globals.MajorFourmEnm.AddNew)
        CtrNotes1.InitiateNote(Globals.MajorFourmEnm.AddNew)
        ' The folder control is initialised with the case-preview location, and its file type is
        ' then set to the same value.
        UC_FTP_Folders1.Initiate_UC_Folder_Files(Globals.FilesTypeLocations.CaseFilesForPreview)
        UC_FTP_Folders1.enumFilesType = Globals.FilesTypeLocations.CaseFilesForPreview

        ' The status and case-type combos are filled after their SelectedValue was set to -1
        ' above.
        cboCaseStatus.Fill()
        cboCaseType.Fill()
        CtrCaseWork1.InitiateCaseWork(Globals.MajorFourmEnm.AddNew)

        CtrCustomField1.InitiateCustomFields(Globals.MajorFourmEnm.AddNew)
    End Sub
    Private Sub EnableDisableFormObjects(ByVal iblnBool As Boolean)
    End Sub
    Private Function ValidateCaseNew() As Boolean
        Try
            ' A new CaseData is built on every call, so no value from a previous fetch carries
            ' into the lookup.
            objCaseData = New CaseData
            'Desc: Validation on the case code mode of update

            If ctrCaseNoCreate.txtCaseCodeCustomNO.Text.Trim = "" AndAlso Not (Not intCaseCode_Sened Is Nothing AndAlso intCaseCode_Sened <> 0) Then
                ' These required-field checks apply only when no custom code is typed and
                ' intCaseCode_Sened is Nothing or 0. They run in the order court type, city,
                ' serial, year; the first missing field gets an error, receives focus, and makes
                ' the function return False.
                If ctrCaseNoCreate.cboCourtType.SelectedValue = -1 Then
                    MessageShowCls.ShowError(Dalvatra.RequiredField)
                    ctrCaseNoCreate.cboCourtType.Focus()
                    Return False
                ElseIf ctrCaseNoCreate.cboCity.SelectedValue = -1 Then
                    MessageShowCls.ShowError(Dalvatra.RequiredField)
                    ctrCaseNoCreate.cboCity.Focus()
                    Return False
                ElseIf ctrCaseNoCreate.txtSerial.Text.Trim = "" Then
                    MessageShowCls.ShowError(Dalvatra.RequiredField)
                    ctrCaseNoCreate.txtSerial.Focus()
                    Return False
                ElseIf ctrCaseNoCreate.txtYear.Text.Trim = "" Then
                    MessageShowCls.ShowError(Dalvatra.RequiredField)
                    ctrCaseNoCreate.txtYear.Focus()
                    Return False
                End If
            End If
            ' A passed-in case code is carried into the lookup object whenever one exists, even
            ' when it is 0.
            If Not intCaseCode_Sened Is Nothing Then objCaseData.intCaseCode = intCaseCode_Sened
            objCaseData.intCourtType = ctrCaseNoCreate.cboCourtType.SelectedValue
            objCaseData.intLocation = ctrCaseNoCreate.cboCity.SelectedValue
            ' A non-numeric serial or year makes CLng throw, and the Catch block returns False
            ' without showing a message.
            If ctrCaseNoCreate.txtSerial.Text.Trim <> "" Then objCaseData.intSerial = CLng(ctrCaseNoCreate.txtSerial.Text)
            If ctrCaseNoCreate.txtYear.Text.Trim <> "" Then objCaseData.intYear = CLng(ctrCaseNoCreate.txtYear.Text)
            objCaseData.intCaseStatusCode = cboCaseStatus.SelectedValue
            objCaseData.dtmCaseDate = dtpCaseDate.Value

            objCaseData.intCaseTypeCode = cboCaseType.SelectedValue
            objCaseData.strCaseMoneyRecord = txtCaseMoneyRecord.Text
            If ctrCaseNoCreate.txtCaseCodeCustomNO.Text.Trim <> "" Then objCaseData.strCaseCodeCustom = ctrCaseNoCreate.txtCaseCodeCustomNO.Text
            ' The logged-in user's code from the first login entry is attached to every lookup.
            objCaseData.loginLUserID = GlobalCls.lstLoginInfo(0).intUserCode

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Prepares a fresh linked-case object stamped with the current user and always reports
    ''' success.
    ''' </summary>
    Private Function ValidateCaseLink() As Boolean
        objLinkedCaseData = New CaseData
        objLinkedCaseData.loginLUserID = GlobalCls.lstLoginInfo(0).intUserCode

        Return True
    End Function

    Private Sub EnableDisableControls()
    End Sub
    ''' <summary>
    ''' Enables or disables the section buttons and editable case fields together. The status combo
    ''' is disabled whatever ibool is.
    ''' </summary>
    Private Sub EnableDisableTabs(ByVal ibool As Boolean)
        btn_C_Jury.Enabled = ibool
        btn_C_Hear.Enabled = ibool
        btn_C_Note.Enabled = ibool
        btn_C_Party.Enabled = ibool
        btn_C_Related.Enabled = ibool
        btn_C_Results.Enabled = ibool
        btn_C_Subjects.Enabled = ibool

        grpHearing.Enabled = ibool
        UC_FTP_Folders1.Enabled = ibool
        cboCaseStatus.Enabled = False
        cboCaseType.Enabled = ibool
        txtCaseMoneyRecord.Enabled = ibool
        ' ReadOnly is kept the inverse of Enabled, so the money-record box is editable only while
        ' a case is loaded.
        txtCaseMoneyRecord.ReadOnly = Not ibool
        dtpCaseDate.Enabled = ibool
        chkExeclusive.Enabled = ibool
    End Sub

    Private Sub FillRelatedCases()
    End Sub

    ''' <summary>
    ''' Hides btnSave while iblnFlag is True and shows it again when False.
    ''' </summary>
    Sub blnShowAsynchronousImageSave(ByVal iblnFlag As Boolean, ByVal ctrbutn As Button)
        If iblnFlag = True Then
            btnSave.Visible = Not iblnFlag

        Else
            btnSave.Visible = Not iblnFlag
        End If

    End Sub
    Sub blnShowAsynchronousImageGet(ByVal iblnFlag As Boolean, ByVal ctrbutn As Button)

        If iblnFlag = True Then
            ctrbutn.Visible = Not iblnFlag
            ' Refresh repaints the form immediately, so the button's hidden or shown state appears
            ' before any following work runs.
            Me.Refresh()

        Else
            ctrbutn.Visible = Not iblnFlag
            Me.Refresh()
        End If

    End Sub

#End Region
End Class
