' Wires the case form's hearing, linking, save-state and navigation controls. The current case is
' always taken from lstCaseData(0). The add-hearing buttons open a modal frmHearing, reload
' lstCaseHearing through DAL.HearingCls and rebind the hearing grid. GlobalCls.IsOpenHearing stops
' a second hearing dialog from opening. Case linking and status selection both go through
' CtrScreenOpener1: a btnOpenFrom handler sets ScreenLookupType first, and ShowDailogClosed later
' uses that type to pick the matching retrieval method. Pending changes are kept in blnMustSave
' and shown by the Save button colour.
#Region "Imports"

Imports Common

Imports DAL

Imports System.ComponentModel

#End Region

Partial Public Class frmCase
    Inherits BaseForm

#Region "Define"

    ''' <summary>
    ''' Hides the button while iblnFlag is True and shows it otherwise. Refresh repaints the form at
    ''' once, so the change is visible even if the UI thread then stays busy.
    ''' </summary>
    Sub blnShowAsynchronousImageGetLink(iblnFlag As Boolean, ctrbutn As Button)
        If iblnFlag Then
            ctrbutn.Visible = False
            Me.Refresh()
        Else
            ctrbutn.Visible = True
            Me.Refresh()
        End If
    End Sub
    ''' <summary>
    ''' Returns a new Point equal to the control's own location, with no offset added.
    ''' </summary>
    Private Function pntCalculateProgressImageLocation(ictrBaseControl As Control) As Point
        Return New Point(ictrBaseControl.Location)
    End Function

    ''' <summary>
    ''' Gives the same result as pntCalculateProgressImageLocation: the base control's unshifted
    ''' location.
    ''' </summary>
    Private Function pntCalculateProgressImageLocationGet(ictrBaseControl As Control) As Point
        Return New Point(ictrBaseControl.Location)
    End Function
    ''' <summary>
    ''' Also returns the base control's location unchanged.
    ''' </summary>
    Private Function pntCalculateProgressImageLocationLink(ictrBaseControl As Control) As Point
        Return New Point(ictrBaseControl.Location)
    End Function

#End Region

#Region "Function"
    Private Sub CheckCaseFolder(intcaseNumber As String)
    End Sub
#End Region

#Region "Control Events"
    ''' <summary>
    ''' Acts only when a court type is chosen, meaning its value is neither "-1" nor Nothing. It
    ''' then rebuilds the party controls for that court type under the Cases forum and passes the
    ''' register book code on to the screen opener.
    ''' </summary>
    Private Sub ctrCaseNoCreate_MouseEnter(sender As Object, e As EventArgs) Handles ctrCaseNoCreate.MouseEnter
        If ctrCaseNoCreate.cboCourtType.SelectedValue <> "-1" AndAlso ctrCaseNoCreate.cboCourtType.SelectedValue <> Nothing Then
            CtrCaseParties1.InitiatePartyControls(ctrCaseNoCreate.cboCourtType.SelectedValue, Globals.MajorFourmEnm.Cases)
            ' The selected lookup item is cast to CourtTypeData, so any other item type throws
            ' InvalidCastException.
            ctrCaseNoCreate.cboCourtType.ctrScreenOpeners.intRegBook = CType(ctrCaseNoCreate.cboCourtType.cboLookupData.SelectedItem, CourtTypeData).intRegBookCode
        End If

    End Sub

    ''' <summary>
    ''' Runs the rules in order, shows the message of the first one that fails and returns False. It
    ''' returns True only when every applicable rule passes.
    ''' </summary>
    Private Function ValidateControlsLists() As Boolean
        If Not CtrCaseParties1.lstPartyData Is Nothing AndAlso CtrCaseParties1.lstPartyData.Count > 0 Then
            ' Only the first party row is checked. An empty or Nothing party list passes this
            ' rule.
            If Not CtrCaseParties1.lstPartyData(0).intPartyTypeCode.HasValue Then
                MessageShowCls.ShowInfo(Dalvatra.PartyTypeRequired)
                Return False
            End If
        End If
        ' The judge, status and type rules apply only when FirstTimeCaseSave is False.
        If Not FirstTimeCaseSave Then
            ' A Nothing judge list passes. Only a list that exists but has zero entries fails.
            If Not CtrPanelAssign2.lstJudgeAssignedData Is Nothing AndAlso CtrPanelAssign2.lstJudgeAssignedData.Count = 0 Then
                MessageShowCls.ShowInfo(Dalvatra.AppearanceMustBeSaved)
                Return False
            End If
            ' -1 is the unselected value in both the status and type combos.
            If cboCaseStatus.SelectedValue = -1 Then
                MessageShowCls.ShowInfo(Dalvatra.CaseStautsMustBeChosen)
                Return False
            End If
            If cboCaseType.SelectedValue = -1 Then
                MessageShowCls.ShowInfo(Dalvatra.CaseTypeMustBeChosen)
                Return False
            End If
        End If

        Return True
    End Function
#End Region


    ''' <summary>
    ''' Just before the report opens, hands the report control the live lists from each child
    ''' control and the form, plus the rdlc name and lookup type. Warnings are sent as Nothing.
    ''' </summary>
    Private Sub CtrOpenReport1_btnOpenFrom(sender As Object, e As EventArgs) Handles CtrOpenReport1.btnOpenFrom
        CtrOpenReport1.lstBaseData = lstCaseData
        CtrOpenReport1.lstClassData = CtrCaseClassAssign1.lstAssginedClassData
        CtrOpenReport1.lstNoteData = CtrNotes1.lstNoteData
        CtrOpenReport1.lstWarningData = Nothing
        CtrOpenReport1.lstPartyData = CtrCaseParties1.lstPartyData
        CtrOpenReport1.lstRelatedData = CtrRelatedCases1.lstRelatedCaseData
        CtrOpenReport1.lstHearingData = lstCaseHearing
        CtrOpenReport1.lstCaseResultData = CtrCaseResults1.lstCaseResultData
        CtrOpenReport1.lstCaseCustomeData = CtrCustomField1.lstCase_CustomField_Data
        CtrOpenReport1.strReportName = "rptCaseDetails.rdlc"
        CtrOpenReport1.ScreenLookupType = ctrOpenReport.LookupEnum.CaseDetail
    End Sub
    ''' <summary>
    ''' Rebinds the hearing grid to lstCaseHearing while keeping the user's sort. The sorted column
    ''' and direction are read before DataSource is replaced and applied again afterwards, because
    ''' the new SortableBindingList starts unsorted.
    ''' </summary>
    Private Sub FillCaseHearingMethod()

        ' Any exception in this block is caught and discarded, so a failure here never reaches the
        ' caller.
        Try
            dgvExecutionMethod.ClearSelection()

            Dim colToSort As DataGridViewColumn = Nothing
            Dim direction As ListSortDirection
            colToSort = GridUtilCls.objGetSortedColumn(dgvExecutionMethod, direction)
            ' With AutoGenerateColumns off, only the grid's designer-defined columns are shown.
            dgvExecutionMethod.AutoGenerateColumns = False
            dgvExecutionMethod.DataSource = New SortableBindingList(Of HearingData)(lstCaseHearing)
            GridUtilCls.SortGrid(dgvExecutionMethod, colToSort, direction)

            dgvExecutionMethod.ClearSelection()
            dgvExecutionMethod.CurrentRow.Selected = False

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Uses the first selected grid row's index as an index into lstCaseHearing. It needs at least
    ''' one selected row, otherwise SelectedRows(0) throws.
    ''' </summary>
    Private Sub BindingHearingData()
        txtHNote.Text = ""
        txtHNote.Text = lstCaseHearing(dgvExecutionMethod.SelectedRows(0).Index).strNote

    End Sub
#Region "MdoFieldc"
    ''' <summary>
    ''' Passes the folder control's must-save event on to MustSave.
    ''' </summary>
    Private Sub UC_FTP_Folders1_btnMustSave(blnMustSave As Boolean) Handles UC_FTP_Folders1.btnMustSave
        MustSave(blnMustSave)
    End Sub
    Private Sub UC_FTP_Folders1_evHideParentSaveButton(blnMustSave As Boolean) Handles UC_FTP_Folders1.evHideParentSaveButton
        HideParentSave(blnMustSave)
    End Sub
    ''' <summary>
    ''' Save is enabled exactly when bln is False, so True disables saving whichever branch runs.
    ''' </summary>
    Private Sub HideParentSave(bln As Boolean)

        If bln Then
            btnSave.Enabled = Not bln
        Else
            btnSave.Enabled = Not bln
        End If

    End Sub
    ''' <summary>
    ''' Keeps three things in step: the form's blnMustSave flag, the folder control's message flag,
    ''' and the Save button colour. The colour is orange when saving is pending and white when it is
    ''' not. Refresh repaints the button immediately.
    ''' </summary>
    Private Sub MustSave(bln As Boolean)

        If bln Then
            blnMustSave = True
            UC_FTP_Folders1.MustSave_Lbl_Msgs = True
            btnSave.BaseColor = Color.Orange
            btnSave.BackColor = Color.Orange
        Else
            blnMustSave = False
            UC_FTP_Folders1.MustSave_Lbl_Msgs = False
            btnSave.BaseColor = Color.White
            btnSave.BackColor = Color.White
        End If
        btnSave.Refresh()
    End Sub
#End Region
    ''' <summary>
    ''' There is no Handles clause, so this runs only when attached with AddHandler.
    ''' </summary>
    Private Sub CtrBasic1_evBaseMoneySaveClick(sender As Object, e As EventArgs)
        CalculateTotalBasicAndExpenss()
    End Sub

    Private Sub CalculateTotalBasicAndExpenss()
    End Sub
    ''' <summary>
    ''' Like the basic-money handler, this has no Handles clause and recalculates through
    ''' CalculateTotalBasicAndExpenss.
    ''' </summary>
    Private Sub CtrExpens1_evExpMoneySaveClick(sender As Object, e As EventArgs)
        CalculateTotalBasicAndExpenss()

    End Sub

    Private Sub VTabControl1_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CtrOpenReport2_btnOpenFrom(sender As Object, e As EventArgs) Handles CtrOpenReport2.btnOpenFrom

    End Sub


    ''' <summary>
    ''' If no hearing dialog is open, sets the guard flag first and opens frmHearing modally for the
    ''' current case with intIsHearing = 0. ShowDialog blocks, so the hearing reload and grid rebind
    ''' happen only after the dialog closes. If a dialog is already open, the user is offered the
    ''' chance to close it instead.
    ''' </summary>
    Private Sub btnaddHearing_Click(sender As Object, e As EventArgs) Handles btnaddHearing.Click
        If GlobalCls.IsOpenHearing = False Then
            GlobalCls.IsOpenHearing = True
            HearingForm = New frmHearing

            ' Reads lstCaseData(0), so lstCaseData must hold at least one case.
            HearingForm.intSerial = lstCaseData(0).intSerial
            HearingForm.intYear = lstCaseData(0).intYear
            HearingForm.intCourtType = lstCaseData(0).intCourtType
            HearingForm.intLocation = lstCaseData(0).intLocation
            HearingForm.intIsHearing = 0
            HearingForm.Location = New Point(Me.Location.X, Me.Location.Y)
            HearingForm.Owner = Me
            HearingForm.ShowDialog()
            If Not lstCaseData Is Nothing Then
                If lstCaseData(0).intCaseCode.HasValue Then
                    ' Reloads every hearing for the case code, passing -1 and Nothing for the
                    ' other filter arguments.
                    lstCaseHearing = DAL.HearingCls.Sql_Hearing_GetByCaseCode(CInt(lstCaseData(0).intCaseCode.Value), -1, Nothing, Nothing)
                End If
            End If

            FillCaseHearingMethod()
        Else
            ' ToList takes a snapshot, so closing a form inside the loop does not change the
            ' collection being enumerated.
            For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
                If frm.Name = "frmHearing" Then
                    If MessageShowCls.ShowDialog(" شاشة تحديد الجلسات " & Dalvatra.ClosingForm, "") = DialogResult.Yes Then
                        frm.Close()

                    End If
                End If
            Next

        End If

    End Sub
    Private Sub ctrCaseNoRelated_evCaseIdTypeChanged(strType As String)


    End Sub


    Private Sub btnGetToLink_Click(sender As Object, e As EventArgs) Handles GunaAdvenceButton1.Click

    End Sub

    Private Sub TableLayoutPanel9_Paint(sender As Object, e As PaintEventArgs)

    End Sub

    Private Sub CtrTextBox2_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub txtCaseCodeCustom_TextChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Works like btnaddHearing_Click but passes intIsHearing = 1 to the dialog. It reloads
    ''' hearings only when the current case has a case code.
    ''' </summary>
    Private Sub btnAddHearingOpr_Click(sender As Object, e As EventArgs) Handles btnAddHearingOpr.Click
        If GlobalCls.IsOpenHearing = False Then
            GlobalCls.IsOpenHearing = True
            HearingForm = New frmHearing
            HearingForm.intSerial = lstCaseData(0).intSerial
            HearingForm.intYear = lstCaseData(0).intYear
            HearingForm.intCourtType = lstCaseData(0).intCourtType
            HearingForm.intLocation = lstCaseData(0).intLocation
            HearingForm.intIsHearing = 1
            HearingForm.Location = New Point(Me.Location.X, Me.Location.Y)
            HearingForm.Owner = Me
            HearingForm.ShowDialog()
            If lstCaseData(0).intCaseCode.HasValue Then
                lstCaseHearing = DAL.HearingCls.Sql_Hearing_GetByCaseCode(CInt(lstCaseData(0).intCaseCode.Value), -1, Nothing, Nothing)
            End If
            FillCaseHearingMethod()
        Else
            For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
                If frm.Name = "frmHearing" Then
                    If MessageShowCls.ShowDialog(" شاشة تحديد الجلسات " & Dalvatra.ClosingForm, "") = DialogResult.Yes Then
                        frm.Close()

                    End If
                End If

            Next

        End If

    End Sub
    Private Sub ManagePrevilige(mode As String)

    End Sub

    ''' <summary>
    ''' Sets visibility from the first security record and the license feature flags. The money
    ''' summary is hidden when intMoneyAccess is 0. When intCaseViewOnly is 1, Save and both
    ''' add-hearing buttons are hidden.
    ''' </summary>
    Private Sub ManageLicenseType()
        If CLng(GlobalCls.lstSecurityInfo(0).intMoneyAccess) = 0 Then
            UC_ShowMoneySummary1.Visible = False
        Else
            UC_ShowMoneySummary1.Visible = True
        End If
        If CLng(GlobalCls.lstSecurityInfo(0).intCaseViewOnly) = 1 Then
            btnSave.Visible = False
            btnaddHearing.Visible = False
            btnAddHearingOpr.Visible = False

        Else
            btnSave.Visible = True
            btnaddHearing.Visible = True
            btnAddHearingOpr.Visible = True

        End If
        ' The custom and work buttons are hidden first and shown again only when their feature
        ' flag equals exactly 1.
        btnUP_Custom.Visible = False
        btnUP_Custom.Visible = False
        btnUP_work.Visible = False
        ' The folder and invoice buttons are only ever switched on here. When their flag is not 1,
        ' they keep whatever visibility they already had.
        If GlobalCls.objLicenseAndFearturs.FFolderSystem = 1 Then
            btnUP_Folder.Visible = True
        End If

        If GlobalCls.objLicenseAndFearturs.FCaseCustom = 1 Then
            btnUP_Custom.Visible = True
        End If

        If GlobalCls.objLicenseAndFearturs.FWork = 1 Then
            btnUP_work.Visible = True
        End If

        If GlobalCls.objLicenseAndFearturs.FIN = 1 Then
            btnUP_Inv.Visible = True
        End If
    End Sub




    Private Sub frmCase_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged

    End Sub


    Private Sub tb_cases_Click(sender As Object, e As EventArgs) Handles tb_cases.Click

    End Sub


    ''' <summary>
    ''' Handles the status popup closing. A Nothing result shows "---". Choosing the status that is
    ''' already selected only refreshes the description text, and blnMustSave is left as it was.
    ''' Choosing a new status shows its name, selects its code and marks the form unsaved.
    ''' </summary>
    Private Sub OpenSearch_Status_RetrieveData(ObjSendBData As BaseData)
        If ObjSendBData Is Nothing Then
            txtCaseStatusDesc.Text = "---"
            Return
        End If
        If cboCaseStatus.SelectedValue = CType(ObjSendBData, CaseStatusProgressData).intCaseStatusCode Then
            txtCaseStatusDesc.Text = cboCaseStatus.SelectedText
            Return
        End If

        txtCaseStatusDesc.Text = CType(ObjSendBData, CaseStatusProgressData).strCaseStatusName
        cboCaseStatus.SelectedValue = CType(ObjSendBData, CaseStatusProgressData).intCaseStatusCode.Value
        Me.blnMustSave = True


    End Sub

    ''' <summary>
    ''' Links the current case to the one picked in the search popup. First the pick is checked
    ''' through CaseCls.CheckcaseIsExists, which rejects code -100 as an exclusive case. Then its
    ''' identity fields are copied from the check result. Next, CaseService.GetLikCase decides
    ''' compatibility and fills the parent party list. The user may then transfer parties. Finally
    ''' the group or related-case link is applied to both objCaseData and lstCaseData(0).
    ''' </summary>
    Private Sub OpenSearch_Cases_RetrieveData(ObjSendBData As BaseData)
        objLinkedCaseData = Nothing
        objLinkedCaseData = CType(ObjSendBData, CaseData)
        If Not objLinkedCaseData Is Nothing Then
            lstCaseDataChecker = CaseCls.CheckcaseIsExists(objLinkedCaseData)
            If Not lstCaseDataChecker Is Nothing Then
                If lstCaseDataChecker(0).intCaseCode = -100 Then
                    MessageShowCls.ShowError(Dalvatra.CantAccessExculsiveCase)
                    Return
                End If
                objLinkedCaseData.intCourtType = lstCaseDataChecker(0).intCourtType
                objLinkedCaseData.intLocation = lstCaseDataChecker(0).intLocation
                objLinkedCaseData.intSerial = lstCaseDataChecker(0).intSerial
                objLinkedCaseData.intYear = lstCaseDataChecker(0).intYear

                txtLinkedCase.Text = lstCaseDataChecker(0).strCaseName


                Dim intResult As Integer = 0
                Dim lstParentParty As New SerializableList(Of PartyData)
                ' Clears any earlier related-case link on objCaseData before it is passed to
                ' GetLikCase.
                objCaseData.intRelatedCaseID = Nothing
                intResult = CaseService.GetLikCase(objCaseData, objLinkedCaseData, lstParentParty)

                ' Result -1 goes on to the prompts without the self-link check. Result -2 means
                ' the groups do not match and ends the link. Any other result first rejects
                ' linking a case to itself by comparing case codes.
                If intResult = -1 Then
                ElseIf intResult = -2 Then
                    MessageShowCls.ShowError(Dalvatra.GroupNotMatch)
                    Return
                Else
                    If Not lstCaseData(0).intCaseCode Is Nothing Then
                        If lstCaseData(0).intCaseCode.Value = objLinkedCaseData.intCaseCode.Value Then
                            MessageShowCls.ShowError("لا تسطيع ربط القضية بنفسها")
                            Return
                        End If
                    End If
                End If
                If MessageShowCls.ShowDialog(Dalvatra.WanaAddPartiesFromRelatedCase, "") = DialogResult.Yes Then
                    Dim FirmPartyTransfer = New frmPartyTransfer()
                    FirmPartyTransfer.lstparnt = lstParentParty
                    FirmPartyTransfer.lstchild = CtrCaseParties1.lstPartyData
                    FirmPartyTransfer.MyChildCourt = ctrCaseNoCreate.cboCourtType.SelectedValue
                    FirmPartyTransfer.strMyChildName = lstCaseData(0).strCaseName
                    FirmPartyTransfer.strMyParentName = objLinkedCaseData.strCaseName
                    FirmPartyTransfer.ShowDialog()
                    ' When the transfer form returns Nothing for lstchild, the current parties are
                    ' left untouched.
                    If FirmPartyTransfer.lstchild Is Nothing Then
                    Else

                        If MessageShowCls.ShowDialog(Dalvatra.OrginalPartyWillBeDeleted, "") = DialogResult.Yes Then

                            blnMustSave = True

                            If Not FirmPartyTransfer.lstchild Is Nothing Then
                                Me.blnMustSave = True
                                If Not CtrCaseParties1.lstPartyData Is Nothing Then

                                    ' The count is taken once when the loop starts, and each pass
                                    ' deletes the current first item. The loop therefore relies on
                                    ' DeleteExecutedMethod removing that item from lstPartyData.
                                    For cnt = 0 To CtrCaseParties1.lstPartyData.Count - 1
                                        CtrCaseParties1.DeleteExecutedMethod(CtrCaseParties1.lstPartyData(0))
                                    Next
                                End If
                                For Each ObjData In FirmPartyTransfer.lstchild
                                    CtrCaseParties1.AddExecutionMethod(ObjData)
                                Next
                                CtrCaseParties1.FillExecutionMethod(FirmPartyTransfer.lstchild)

                            End If

                        End If


                    End If


                End If

                ' Applies the checked court, location, serial and year to the linked case again,
                ' after the transfer dialogs have run.
                objLinkedCaseData.intCourtType = lstCaseDataChecker(0).intCourtType
                objLinkedCaseData.intLocation = lstCaseDataChecker(0).intLocation
                objLinkedCaseData.intSerial = lstCaseDataChecker(0).intSerial
                objLinkedCaseData.intYear = lstCaseDataChecker(0).intYear


                ' If the current case has a group (not Nothing and not -1), the related id is set
                ' only when the linked case has no group; when both cases have groups, nothing
                ' changes. If the current case has no group, it takes the linked case's group when
                ' there is one. Otherwise its group is set to Nothing and it points to the linked
                ' case by related id. Example: a current case with group 5 and a linked case with
                ' no group gives intRelatedCaseID set to the linked case code. A current case with
                ' group -1 and a linked case with group 7 gives the current case group 7.
                If Not lstCaseData(0).intCaseGroupCode Is Nothing AndAlso lstCaseData(0).intCaseGroupCode.Value <> -1 Then
                    If objLinkedCaseData.intCaseGroupCode Is Nothing Then
                        objCaseData.intRelatedCaseID = objLinkedCaseData.intCaseCode
                        lstCaseData(0).intRelatedCaseID = objLinkedCaseData.intCaseCode
                    End If
                Else
                    If Not objLinkedCaseData.intCaseGroupCode Is Nothing Then
                        objCaseData.intCaseGroupCode = objLinkedCaseData.intCaseGroupCode
                        lstCaseData(0).intCaseGroupCode = objLinkedCaseData.intCaseGroupCode
                    Else
                        objCaseData.intCaseGroupCode = Nothing
                        objCaseData.intRelatedCaseID = objLinkedCaseData.intCaseCode
                        lstCaseData(0).intCaseGroupCode = Nothing
                        lstCaseData(0).intRelatedCaseID = objLinkedCaseData.intCaseCode
                    End If
                End If

                ' Gives the linked case the date currently shown in the form's date picker.
                objLinkedCaseData.dtmCaseDate = dtpCaseDate.Value
                ' Clears the party type on every parent party. Because ValidateControlsLists
                ' rejects a first party with no type, these parties, once bound, must be given a
                ' type before the form can be saved.
                For inx = 0 To lstParentParty.Count - 1
                    lstParentParty(inx).intPartyTypeCode = Nothing
                    lstParentParty(inx).strPartyTypeName = ""
                Next
                ' Parent parties are bound only when intIsExit is 0. lstPartyData gets the result
                ' of objDeepClone, while the party control is bound to lstParentParty itself.
                If lstCaseData(0).intIsExit = 0 Then

                    lstPartyData = lstParentParty.objDeepClone

                    CtrCaseParties1.Bind(lstParentParty)
                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' Sends the popup result to the handler that matches the lookup type set before opening. Any
    ''' other lookup type is ignored.
    ''' </summary>
    Private Sub CtrScreenOpener1_ShowDailogClosed(iLookupEnum As ctrScreenOpener.LookupEnum, ObjSendBaseData As BaseData, objlstData As Object) Handles CtrScreenOpener1.ShowDailogClosed
        If iLookupEnum = ctrScreenOpener.LookupEnum.CaseSearchPopup Then
            OpenSearch_Cases_RetrieveData(ObjSendBaseData)
        ElseIf iLookupEnum = ctrScreenOpener.LookupEnum.StatusProgress Then
            OpenSearch_Status_RetrieveData(ObjSendBaseData)

        End If
    End Sub

    ''' <summary>
    ''' Setting CaseSearchPopup here makes the later ShowDailogClosed call route to the case-link
    ''' handler.
    ''' </summary>
    Private Sub CtrScreenOpener1_btnOpenFrom(sender As Object, e As EventArgs) Handles CtrScreenOpener1.btnOpenFrom
        CtrScreenOpener1.ScreenLookupType = ctrScreenOpener.LookupEnum.CaseSearchPopup
    End Sub

    Private Sub pnl_case_leftMenu_Paint(sender As Object, e As PaintEventArgs) Handles pnl_case_leftMenu.Paint

    End Sub
    ''' <summary>
    ''' Turns off double buffering once the form is first shown.
    ''' </summary>
    Private Sub frmCase_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.DoubleBuffered = False
    End Sub

    ''' <summary>
    ''' Each side-menu toggle opens a fixed page of BunifuPages1 when it becomes checked, and does
    ''' nothing when unchecked. The indices used in this file are 0 to 6 and 8 to 11; no button here
    ''' opens page 7.
    ''' </summary>
    Private Sub btn_C_Related_CheckedChanged(sender As Object, e As EventArgs) Handles btn_C_Related.CheckedChanged
        If btn_C_Related.Checked = True Then
            BunifuPages1.PageIndex = 2
        End If
    End Sub

    Private Sub btn_C_Party_CheckedChanged(sender As Object, e As EventArgs) Handles btn_C_Party.CheckedChanged
        If btn_C_Party.Checked = True Then
            BunifuPages1.PageIndex = 3
        End If
    End Sub

    Private Sub btn_C_Jury_CheckedChanged(sender As Object, e As EventArgs) Handles btn_C_Jury.CheckedChanged
        If btn_C_Jury.Checked = True Then
            BunifuPages1.PageIndex = 4
        End If
    End Sub

    Private Sub btn_C_Subjects_CheckedChanged(sender As Object, e As EventArgs) Handles btn_C_Subjects.CheckedChanged
        If btn_C_Subjects.Checked = True Then
            BunifuPages1.PageIndex = 5
        End If
    End Sub

    Private Sub btn_C_Note_CheckedChanged(sender As Object, e As EventArgs) Handles btn_C_Note.CheckedChanged
        If btn_C_Note.Checked = True Then
            BunifuPages1.PageIndex = 6
        End If
    End Sub

    Private Sub btn_C_Hear_CheckedChanged(sender As Object, e As EventArgs) Handles btn_C_Hear.CheckedChanged
        If btn_C_Hear.Checked = True Then
            BunifuPages1.PageIndex = 8
        End If
    End Sub

    Private Sub btn_C_Results_CheckedChanged(sender As Object, e As EventArgs) Handles btn_C_Results.CheckedChanged
        If btn_C_Results.Checked = True Then
            BunifuPages1.PageIndex = 9
        End If
    End Sub

    Private Sub btn_C_File_CheckedChanged(sender As Object, e As EventArgs) Handles btn_C_File.CheckedChanged
        If btn_C_File.Checked = True Then
            BunifuPages1.PageIndex = 10

        End If
    End Sub

    Private Sub btn_C_Home_CheckedChanged(sender As Object, e As EventArgs) Handles btn_C_Home.CheckedChanged
        If btn_C_Home.Checked = True Then
            BunifuPages1.PageIndex = 0

        End If
    End Sub

    Private Sub btn_C_Work_CheckedChanged_1(sender As Object, e As EventArgs) Handles btn_C_Work.CheckedChanged
        If btn_C_Work.Checked = True Then
            BunifuPages1.PageIndex = 1

        End If
    End Sub

    Private Sub btn_C_EngCust_CheckedChanged(sender As Object, e As EventArgs) Handles btn_C_EngCust.CheckedChanged
        If btn_C_EngCust.Checked = True Then
            BunifuPages1.PageIndex = 11
        End If
    End Sub

    ''' <summary>
    ''' Sets up the opener for status selection for the current case. When lstCaseData is Nothing,
    ''' it does nothing.
    ''' </summary>
    Private Sub CtrOpnerStatus_btnOpenFrom(sender As Object, e As EventArgs) Handles CtrOpnerStatus.btnOpenFrom
        If Not lstCaseData Is Nothing Then

            CtrScreenOpener1.intCaseID = lstCaseData(0).intCaseCode
            CtrScreenOpener1.ScreenLookupType = ctrScreenOpener.LookupEnum.StatusProgress
        End If

    End Sub


End Class
