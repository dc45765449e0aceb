Imports Common

Partial Public Class frmGenFin
    Inherits BaseForm


    ''' <summary>
    ''' Work object for the add, update and delete paths. FillDataObject writes into it, so each
    ''' caller must assign a new instance before calling FillDataObject.
    ''' </summary>
    Private objExecutionMethodData As CaseFinFeesData

    ''' <summary>
    ''' Kept on the form so each new lookup can dispose the previous dialog before opening another.
    ''' </summary>
    Public finlookupForm As frmFinLookUp
    ''' <summary>
    ''' Built by btnGetCase_Click on a successful fetch. Its strPartyMoneyCode is the value passed
    ''' to all four money controls.
    ''' </summary>
    Private objAgreedAmountData As CaseFinFeesData


    ''' <summary>
    ''' The flag is inverted: True locks the party inputs (name control and open button disabled,
    ''' selected-data box read-only and disabled), and False unlocks them.
    ''' </summary>
    Private Sub EnableDisableFormObjects(ByVal iblnBool As Boolean)
        ctrPartyName.Enabled = Not iblnBool
        btnOpen.Enabled = Not iblnBool
        txtSelectedData.ReadOnly = iblnBool
        txtSelectedData.Enabled = Not iblnBool
    End Sub


    ''' <summary>
    ''' Only the first entry of lstCaseFinFeesData is read, and the index argument is not used. An
    ''' empty list makes the read throw, and the caller's handler catches it.
    ''' </summary>
    Public Sub BindingData(Optional ByVal intSelectedIndex As Integer = -2)
        ctrPartyName.txtUserFullName.Text = lstCaseFinFeesData(0).strPartyName
    End Sub


    ''' <summary>
    ''' Resetting the operation to None means a later save click is treated as an update unless an
    ''' add is selected again.
    ''' </summary>
    Public Sub ClearForm()

        objEnumSelectedOperation = Globals.LookUpOperationEnm.None
        SetRequiredColor(False)

    End Sub

    ''' <summary>
    ''' Marks the new work object as a select, shows the party name of the first list entry, and
    ''' resets the selected operation. Any exception, such as an empty list after a delete, is
    ''' logged here and not passed on.
    ''' </summary>
    Private Sub FillExecutionMethod()
        Try
            objExecutionMethodData = New CaseFinFeesData
            objExecutionMethodData.strOpr = "Select"
            BindingData()
            ClearForm()

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets only the operation text for add, update and delete; any other value leaves the object
    ''' unchanged. The delete case also needs lstCaseFinFeesData to hold at least one entry, because
    ''' it copies that entry's last update date.
    ''' </summary>
    Public Sub FillDataObject(ByVal LookUpOperationEnum As Globals.LookUpOperationEnm)

        Select Case LookUpOperationEnum
            Case Globals.LookUpOperationEnm.AddNewRecord
                objExecutionMethodData.strOpr = "Add"
            Case Globals.LookUpOperationEnm.Update
                objExecutionMethodData.strOpr = "Update"
            Case Globals.LookUpOperationEnm.Delete
                objExecutionMethodData.strOpr = "Delete"
                objExecutionMethodData.dtmLastUpdateDate = lstCaseFinFeesData(0).dtmLastUpdateDate
        End Select
    End Sub

    ''' <summary>
    ''' A new object is created before FillDataObject, which writes into it. The success flag is
    ''' set, and the insert follow-up runs, only when validation returns True.
    ''' </summary>
    Private Sub AddExecutionMethod()
        objExecutionMethodData = New CaseFinFeesData
        Try
            FillDataObject(Globals.LookUpOperationEnm.AddNewRecord)
            If validateAllControls() Then

                blnSucessOperation = True
                Me.Refresh()
                AfterInsertComplete()
            End If
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The form inputs are locked and the operation reset after marking the object for update.
    ''' </summary>
    Private Sub UpdateExecutionMethod()
        objExecutionMethodData = New CaseFinFeesData
        Try
            FillDataObject(Globals.LookUpOperationEnm.Update)
            EnableDisableUpdateDelete(False)
            EnableDisableFormObjects(True)
            ClearForm()
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Nothing happens unless the user confirms the Dalvatra.ConfirmDelete prompt.
    ''' </summary>
    Private Sub DeleteExecutedMethod()
        If MessageShowCls.ShowDialog(Dalvatra.ConfirmDelete, "") = DialogResult.Yes Then
            objExecutionMethodData = New CaseFinFeesData
            Try

                Dim lstDeleteResult As New SerializableList(Of CaseFinFeesData)
                Me.Refresh()
                FillDataObject(Globals.LookUpOperationEnm.Delete)
                ' Stops with the "used in system" message only when the result list has an entry
                ' whose error text is not "-300".
                If lstDeleteResult IsNot Nothing AndAlso lstDeleteResult.Count > 0 AndAlso lstDeleteResult(0).strError <> "-300" Then
                    MessageShowCls.ShowError(Dalvatra.UsedInSystem)
                    Return
                End If
                ' Drops the first entry. If that empties the list, the BindingData read inside
                ' AfterDeleteComplete throws and is logged by FillExecutionMethod's own handler.
                Me.lstCaseFinFeesData.RemoveAt(0)
                AfterDeleteComplete()
            Catch ex As Exception
                ErrorHandlercls.WriteError(ex)
            End Try
        End If
    End Sub


    Private Sub EnableDisableUpdateDelete(ByVal iblnFlag As Boolean)

    End Sub

    Private Function blnRefetchExecMethod(ByVal iintExecMethodId As Integer) As Boolean
        blnRefetchExecMethod = False

    End Function

    ''' <summary>
    ''' If an exception occurs before the assignment, the function returns its default of False, and
    ''' AddExecutionMethod then skips the insert.
    ''' </summary>
    Private Function validateAllControls() As Boolean

        Try


            validateAllControls = True

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try

    End Function

    Private Sub SetRequiredColor(ByVal blnYellow As Boolean)
        Me.Refresh()
    End Sub

    Private Sub ViewOnly()


    End Sub

    ''' <summary>
    ''' The money tabs stay disabled until btnGetCase_Click finishes a successful fetch, and they
    ''' are disabled again when the button is used to reset.
    ''' </summary>
    Private Sub EnableDisableTabs(ByVal ibool As Boolean)
        Me.tcFeeExp.Enabled = ibool

    End Sub

#Region "Form Events"

    Private Sub frmGenFin_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clears the shared open flag in GlobalCls when this screen closes.
        GlobalCls.IsOpenGenMoney = False
    End Sub

    ''' <summary>
    ''' Order matters here. Tabs and inputs are reset first, so that in lookup mode the immediate
    ''' btnGetCase_Click call can enable them and switch the caption. The mode-specific visibility
    ''' block then runs after that call.
    ''' </summary>
    Private Sub frmGenFin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            Me.blnSucessOperation = False


            EnableDisableTabs(False)
            EnableDisableFormObjects(False)

            ' The screen title depends on the mode. In party mode the fetch button is also made
            ' visible at this point.
            If bln_Is_Case_Fin Then
                Me.strSetScreenName = " مالية القضية "
            Else
                Me.strSetScreenName = " مالية افراد و شركات"
                btnGetCase.Visible = True
            End If

            EnableDisableUpdateDelete(False)
            tcFeeExp.SelectedIndex = 0

            Me.CtrOpenReport1.Enabled = False
            ' In lookup mode the fetch runs immediately with the data already on the form, and the
            ' button is then disabled so it cannot toggle back to the reset state.
            If Me.BlnIsLookUp Then
                btnGetCase_Click(Nothing, Nothing)
                btnGetCase.Enabled = False

            End If
            ' Case mode shows the selected-data box and hides the party picker. Party mode does
            ' the reverse. The fetch button stays visible in both modes.
            If bln_Is_Case_Fin Then
                ctrPartyName.Visible = False
                lblParty.Visible = False
                label10.Visible = True
                txtSelectedData.Visible = True
                btnGetCase.Visible = True
            Else
                ctrPartyName.Visible = True
                lblParty.Visible = True
                label10.Visible = False
                txtSelectedData.Visible = False
                btnGetCase.Visible = True
            End If
            CtrOpenReport1.MajorFourmEnmType = Globals.MajorFourmEnm.GeneralMoney

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try


    End Sub

    Private Sub lsbExecutionMethod_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub CtrHelpExitExecutionMethod_btnExitClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.IsMdiChild Then

        End If
        ' Closing raises FormClosed, which clears the IsOpenGenMoney flag.
        Me.Close()
    End Sub

    Private Sub CtrSaveCancelExecutionMethod_btnCancelClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub CtrSaveCancelExecutionMethod_btnSaveClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Any operation other than AddNewRecord, including None and Delete, is saved through the
        ' update path.
        If objEnumSelectedOperation <> Globals.LookUpOperationEnm.AddNewRecord Then
            objEnumSelectedOperation = Globals.LookUpOperationEnm.Update
        End If
        Select Case objEnumSelectedOperation
            Case Globals.LookUpOperationEnm.AddNewRecord
                AddExecutionMethod()

            Case Globals.LookUpOperationEnm.Update
                UpdateExecutionMethod()

        End Select

    End Sub

    Private Sub frmGenFin_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

    End Sub

    ''' <summary>
    ''' The form data is repopulated from the list before the work object is cleared. Inputs are
    ''' then locked, and the required-field highlight is removed.
    ''' </summary>
    Private Sub AfterInsertComplete()

        FillExecutionMethod()
        Me.Refresh()
        objExecutionMethodData = Nothing
        ClearForm()
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)
        SetRequiredColor(False)

    End Sub

    ''' <summary>
    ''' Same sequence as after an insert, but without resetting the required-field colour.
    ''' </summary>
    Private Sub AfterUpdateComplete()
        FillExecutionMethod()
        Me.Refresh()

        objExecutionMethodData = Nothing
        ClearForm()
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)

    End Sub

    ''' <summary>
    ''' Runs after the first list entry has been removed, so the repopulating step sees the
    ''' shortened list.
    ''' </summary>
    Private Sub AfterDeleteComplete()
        FillExecutionMethod()
        Me.Refresh()

        objExecutionMethodData = Nothing
        ClearForm()
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)


    End Sub


    Private Sub CtrExitHelp1_btnHelpClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub
#End Region

#Region "Party Name"
    ''' <summary>
    ''' Shared between btnGetCase_Click, which fills them from the database for display, and
    ''' SaveFiles, which replaces them with the files control's current lists before writing.
    ''' </summary>
    Private lstCompanyFiles As SerializableList(Of CaseFileData)
    Private lstCompanyFolder As SerializableList(Of FolderData)
    ''' <summary>
    ''' Used only by SaveFiles when there are no files or folders, to carry the delete-all request.
    ''' </summary>
    Private objCaseFileData As CaseFileData
    Private objCaseFolderData As FolderData

    ''' <summary>
    ''' Empty handler; opening the party picker needs no extra work here.
    ''' </summary>
    Private Sub ctrPartyName_btnOpenPartyClick() Handles ctrPartyName.btnOpenPartyClick


    End Sub
    ''' <summary>
    ''' After the party picker closes in case mode, this opens frmFinLookUp for the chosen
    ''' participant. If the user picks a row, its case money record text goes into the selected-data
    ''' box; if not, the box is cleared.
    ''' </summary>
    Private Sub ctrPartyName_btnOpenPartyClosed() Handles ctrPartyName.btnOpenPartyClosed

        If ctrPartyName.txtUserFullName.Text.Trim <> "" Then
            If bln_Is_Case_Fin Then
                ' The shared flag stops a second lookup from opening while one is marked open. It
                ' is set before the dialog is shown.
                If GlobalCls.IsOpenFinLookup Then Exit Sub
                GlobalCls.IsOpenFinLookup = True
                If finlookupForm IsNot Nothing Then finlookupForm.Dispose()
                finlookupForm = New frmFinLookUp
                finlookupForm.intPartyCode = ctrPartyName.objCustomPaticipantData.intParticipantCode
                finlookupForm.FinlookupType = 1
                ' ShowDialog blocks until the lookup closes, so objSelectedRowData is read only
                ' after the user has chosen a row or cancelled.
                finlookupForm.ShowDialog()
                If finlookupForm.objSelectedRowData IsNot Nothing Then
                    txtSelectedData.Text = finlookupForm.objSelectedRowData.strCaseMoneyRecored
                Else
                    txtSelectedData.Text = ""
                End If

            End If
        End If

    End Sub


#End Region


#Region "Get Case"

    ''' <summary>
    ''' The button caption acts as a two-state toggle. In the first state it fetches and switches
    ''' the caption. In the second state it resets every total to "0", disables the tabs and inputs,
    ''' and switches back. A failed CheckExists shows the Dalvatra.NotExists message and exits
    ''' before the caption changes, so the button stays in fetch state.
    ''' </summary>
    Private Sub btnGetCase_Click(sender As Object, e As EventArgs) Handles btnGetCase.Click


        If btnGetCase.Text = "إحضار" Then


            If CheckExists() = True Then
                objAgreedAmountData = New CaseFinFeesData
                objAgreedAmountData.strOpr = "select"

                ' Case mode selects by the case money code typed or picked into txtSelectedData.
                ' Party mode selects by party name with party money code "0" and no case code.
                If bln_Is_Case_Fin Then

                    objAgreedAmountData.strCaseMoneyCode = txtSelectedData.Text.Trim

                Else


                    objAgreedAmountData.strPartyMoneyCode = "0"
                    objAgreedAmountData.strCaseMoneyCode = Nothing
                    objAgreedAmountData.strPartyName = ctrPartyName.txtUserFullName.Text

                End If

                If bln_Is_Case_Fin Then
                    CtrCaseFEE1.strCaseMoneyCode = txtSelectedData.Text
                    CtrCaseEXP1.strCaseMoneyCode = txtSelectedData.Text

                Else
                    CtrCaseFEE1.strCaseMoneyCode = Nothing
                    CtrCaseEXP1.strCaseMoneyCode = Nothing
                    CtrCaseCollect1.strCaseMoneyCode = Nothing

                    ' When no participant is picked in the control, the code passed in through
                    ' intPartyCode_sended is used instead. CtrCaseFiles1_btnMustSave uses the same
                    ' fallback, so files are saved under the same ID they were loaded with.
                    If ctrPartyName.objCustomPaticipantData Is Nothing Then
                        CtrCaseEXP1.IntPartyCode = intPartyCode_sended
                        CtrCaseFEE1.IntPartyCode = intPartyCode_sended
                        CtrCaseCollect1.IntPartyCode = intPartyCode_sended
                        CtrCaseCashRec1.IntPartyCode = intPartyCode_sended
                    Else
                        CtrCaseEXP1.IntPartyCode = ctrPartyName.objCustomPaticipantData.intParticipantCode
                        CtrCaseFEE1.IntPartyCode = ctrPartyName.objCustomPaticipantData.intParticipantCode
                        CtrCaseCollect1.IntPartyCode = ctrPartyName.objCustomPaticipantData.intParticipantCode
                        CtrCaseCashRec1.IntPartyCode = ctrPartyName.objCustomPaticipantData.intParticipantCode
                    End If

                    ' The case and contract identity fields were filled by btnFinLookup_Click from
                    ' the selected lookup row. In party mode they are copied into all four
                    ' controls before InitiateExpens runs.
                    CtrCaseCashRec1.intCaseCode = intCaseCode
                    CtrCaseCashRec1.intclocation = intclocation
                    CtrCaseCashRec1.intcCourtTypeCode = intcCourtTypeCode
                    CtrCaseCashRec1.intcSerial = intcSerial
                    CtrCaseCashRec1.intcYear = intcYear

                    CtrCaseEXP1.intCaseCode = intCaseCode
                    CtrCaseEXP1.intclocation = intclocation
                    CtrCaseEXP1.intcCourtTypeCode = intcCourtTypeCode
                    CtrCaseEXP1.intcSerial = intcSerial
                    CtrCaseEXP1.intcYear = intcYear


                    CtrCaseFEE1.intCaseCode = intCaseCode
                    CtrCaseFEE1.intclocation = intclocation
                    CtrCaseFEE1.intcCourtTypeCode = intcCourtTypeCode
                    CtrCaseFEE1.intcSerial = intcSerial
                    CtrCaseFEE1.intcYear = intcYear

                    CtrCaseCollect1.intCaseCode = intCaseCode
                    CtrCaseCollect1.intclocation = intclocation
                    CtrCaseCollect1.intcCourtTypeCode = intcCourtTypeCode
                    CtrCaseCollect1.intcSerial = intcSerial
                    CtrCaseCollect1.intcYear = intcYear

                    CtrCaseEXP1.intContractCode = intContractCode
                    CtrCaseFEE1.intContractCode = intContractCode
                    CtrCaseCollect1.intContractCode = intContractCode
                    CtrCaseCashRec1.intContractCode = intContractCode

                    CtrCaseEXP1.intContractTypeCode = intContractTypeCode
                    CtrCaseFEE1.intContractTypeCode = intContractTypeCode
                    CtrCaseCollect1.intContractTypeCode = intContractTypeCode
                    CtrCaseCashRec1.intContractTypeCode = intContractTypeCode


                End If
                ' Each control receives the party money code before InitiateExpens runs.
                CtrCaseFEE1.strPartyMoneyCode = objAgreedAmountData.strPartyMoneyCode
                CtrCaseFEE1.InitiateExpens()
                CtrCaseEXP1.strPartyMoneyCode = objAgreedAmountData.strPartyMoneyCode
                CtrCaseEXP1.InitiateExpens()
                CtrCaseCollect1.strPartyMoneyCode = objAgreedAmountData.strPartyMoneyCode
                CtrCaseCollect1.InitiateExpens()
                CtrCaseCashRec1.strPartyMoneyCode = objAgreedAmountData.strPartyMoneyCode
                CtrCaseCashRec1.InitiateExpens()
                ' The files control is given its type (which InitiateCaseFiles hands its folders) and
                ' ID before Bind receives the current file and folder lists.
                CtrCaseFiles1.enumFilesType = Globals.FilesTypeLocations.Generalfin
                CtrCaseFiles1.InitiateCaseFiles(Globals.MajorFourmEnm.Money)

                ' The files control ID follows the same participant-or-fallback rule as the money
                ' controls.
                If ctrPartyName.objCustomPaticipantData Is Nothing Then
                    CtrCaseFiles1.intMyCaseID = intPartyCode_sended

                Else
                    CtrCaseFiles1.intMyCaseID = ctrPartyName.objCustomPaticipantData.intParticipantCode
                End If

                ' The party's files and folders as SaveFiles stores them (Generalfin).
                lstCompanyFiles = DAL.CaseCls.Sql_File_GetByCaseCode(CInt(CtrCaseFiles1.intMyCaseID), Globals.FilesTypeLocations.Generalfin)
                ' Loads the party's folders under the same Generalfin category that SaveFiles
                ' uses.
                lstCompanyFolder = DAL.CaseCls.Sql_Folder_GetByCaseCode(CInt(CtrCaseFiles1.intMyCaseID), Globals.FilesTypeLocations.Generalfin)
                CtrCaseFiles1.Bind(lstCompanyFiles, lstCompanyFolder)


                EnableDisableTabs(True)
                EnableDisableFormObjects(True)
                tcFeeExp.SelectedIndex = 0

                ' Totals are computed only after every control has been started, because
                ' CalculateAll reads totals from all four.
                CalculateAll()
            Else
                MessageShowCls.ShowError(Dalvatra.NotExists)
                Exit Sub

            End If
            btnGetCase.Text = "إعادة"
            btnGetCase.TextAlign = HorizontalAlignment.Right
        Else
            ' Resets the fetch state. The total boxes are set back to "0" so that stale figures
            ' from the previous fetch are not left on screen.
            btnGetCase.Text = "إحضار"
            EnableDisableTabs(False)
            EnableDisableFormObjects(False)
            txtTotalAll.Text = "0"
            txtTotalExp.Text = "0"
            txtTotalFees.Text = "0"
            txtTotalNotPaid.Text = "0"
            txtTotalPaid.Text = "0"
            txtTotalCollect.Text = "0"
            txtTotalCollect_Recived.Text = "0"
            txtTotalCollect_Not_Recived.Text = "0"
            txtTotalCashRec.Text = "0"
            txtTotalCashRecPaid.Text = "0"
            txtTotalCashRec_Remain.Text = "0"


        End If


    End Sub

    Private Sub txtAgreedAmount_Leave(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' In case mode only a non-empty selected-data box is needed. In party mode the name must not
    ''' be "0", and txtMoneyRelatedTo must be neither "0" nor empty. For example, a name with
    ''' related-to "0" (the value btnClearParty_Click leaves) returns False.
    ''' </summary>
    Private Function CheckExists() As Boolean
        If bln_Is_Case_Fin Then
            If txtSelectedData.Text.Trim = "" Then
                Return False
            End If

        Else
            If ctrPartyName.txtUserFullName.Text.Trim = "0" Then
                Return False
            End If

            If txtMoneyRelatedTo.Text.Trim = "0" Then
                Return False
            End If
            If txtMoneyRelatedTo.Text.Trim = "" Then
                Return False
            End If
        End If
        Return True

    End Function

    ''' <summary>
    ''' Sets related-to to "0", which CheckExists rejects in party mode, so a new lookup selection
    ''' is needed before the next fetch.
    ''' </summary>
    Private Sub btnClearParty_Click(sender As Object, e As EventArgs)
        ctrPartyName.txtUserFullName.Text = ""
        txtMoneyRelatedTo.Text = "0"
    End Sub

    Private Sub btnFinLookup_Click(sender As Object, e As EventArgs) Handles btnOpen.Click
        ' Both the name text and the participant data read below must be set, or the property
        ' reads fail.
        If ctrPartyName.txtUserFullName.Text = "" Then
            MessageShowCls.ShowInfo(Dalvatra.RequiredField)
            ctrPartyName.txtUserFullName.Select()


        ElseIf ctrPartyName.objCustomPaticipantData Is Nothing Then
            MessageShowCls.ShowInfo(Dalvatra.RequiredField)
            ctrPartyName.txtUserFullName.Select()
        ElseIf GlobalCls.IsOpenFinLookup Then
            Exit Sub
        Else


            GlobalCls.IsOpenFinLookup = True
            If finlookupForm IsNot Nothing Then finlookupForm.Dispose()
            finlookupForm = New frmFinLookUp
            finlookupForm.intPartyCode = ctrPartyName.objCustomPaticipantData.intParticipantCode
            finlookupForm.lblPartyName.Text = ctrPartyName.objCustomPaticipantData.strFullName
            finlookupForm.FinlookupType = 1
            finlookupForm.ShowDialog()

            If finlookupForm.objSelectedRowData IsNot Nothing Then

                ' These fields hold the chosen row's case and contract identity until
                ' btnGetCase_Click copies them into the money controls.
                intCaseCode = finlookupForm.objSelectedRowData.intCaseID
                intContractCode = finlookupForm.objSelectedRowData.intContractCode
                intContractTypeCode = finlookupForm.objSelectedRowData.intContractType

                intclocation = finlookupForm.objSelectedRowData.intLocation
                intcCourtTypeCode = finlookupForm.objSelectedRowData.intCourtType
                intcSerial = finlookupForm.objSelectedRowData.intSerial
                intcYear = finlookupForm.objSelectedRowData.intYear


                txtSelectedData.Text = finlookupForm.objSelectedRowData.strCaseMoneyRecored
                ' A case name of "---" marks a row with no case, so the contract name and contract
                ' type name are joined instead. For example, contract "A" with type "B" gives "A -
                ' B".
                If finlookupForm.objSelectedRowData.strCaseName <> "---" Then
                    txtMoneyRelatedTo.Text = finlookupForm.objSelectedRowData.strCaseName
                Else
                    txtMoneyRelatedTo.Text = finlookupForm.objSelectedRowData.strContractName + " - " + finlookupForm.objSelectedRowData.strContractTypeName
                End If


            End If

        End If
    End Sub

#End Region

#Region "Calculate"


    ''' <summary>
    ''' A fee save only refreshes the totals. It does not replace the list used by the report.
    ''' </summary>
    Private Sub CtrCaseFEE1_evExpMoneySaveClick(sender As Object, e As EventArgs) Handles CtrCaseFEE1.evExpMoneySaveClick
        CalculateAll()


    End Sub

    Private Sub CtrCaseEXP1_evExpMoneySaveClick(sender As Object, e As EventArgs) Handles CtrCaseEXP1.evExpMoneySaveClick
        CalculateAll()
        ' The list is replaced after recalculation. lstCaseFinFeesData then holds the original
        ' list of whichever control saved last, and that is the data the report button passes on.
        lstCaseFinFeesData = CtrCaseEXP1.lstOrginalCaseFinFees
    End Sub

    Private Sub CtrCaseCollect1_evExpMoneySaveClick(sender As Object, e As EventArgs) Handles CtrCaseCollect1.evExpMoneySaveClick
        CalculateAll()
        lstCaseFinFeesData = CtrCaseCollect1.lstOrginalCaseFinFees
    End Sub

    Private Sub CtrCaseCashRec1_evExpMoneySaveClick(sender As Object, e As EventArgs) Handles CtrCaseCashRec1.evExpMoneySaveClick
        CalculateAll()
        lstCaseFinFeesData = CtrCaseCashRec1.lstOrginalCaseFinFees
    End Sub


    ''' <summary>
    ''' Derives every summary box from the four controls' totals. For example, fees 1000 and
    ''' expenses 250 give total 1250; paid 400 plus 100 gives 500, leaving 750 not paid. If any read
    ''' throws, the empty catch keeps the boxes already written and skips the rest.
    ''' </summary>
    Private Sub CalculateAll()
        Try


            txtTotalAll.Text = (CtrCaseFEE1.TotalFees.Value + CtrCaseEXP1.TotalExpens.Value).ToString
            txtTotalExp.Text = CtrCaseEXP1.TotalExpens.Value.ToString
            txtTotalFees.Text = CtrCaseFEE1.TotalFees.Value.ToString

            txtTotalCollect.Text = CtrCaseCollect1.TotalCollect.Value.ToString
            txtTotalCollect_Recived.Text = CtrCaseCollect1.TotalPaid.Value.ToString
            ' The not-received figure is computed by parsing back the two boxes just written. For
            ' example, collect 600 with 200 received gives 400.
            txtTotalCollect_Not_Recived.Text = (Convert.ToDouble(txtTotalCollect.Text) - Convert.ToDouble(txtTotalCollect_Recived.Text)).ToString

            txtTotalCashRec.Text = CtrCaseCashRec1.TotalCashRec.Value.ToString
            txtTotalCashRecPaid.Text = CtrCaseCashRec1.TotalPaid.Value.ToString
            txtTotalCashRec_Remain.Text = (Convert.ToDouble(txtTotalCashRec.Text) - Convert.ToDouble(txtTotalCashRecPaid.Text)).ToString


            txtTotalPaid.Text = (CtrCaseFEE1.TotalPaid.Value + CtrCaseEXP1.TotalPaid.Value).ToString
            ' Not-paid covers only fees and expenses. Collections and cash receipts have their own
            ' remaining figures above.
            txtTotalNotPaid.Text = (Convert.ToDouble(txtTotalAll.Text) - Convert.ToDouble(txtTotalPaid.Text)).ToString
        Catch ex As Exception

        End Try
    End Sub


#End Region


#Region "Save Files"
    ''' <summary>
    ''' Saves under the same participant-or-fallback code used when the files were loaded, always
    ''' with the Generalfin category.
    ''' </summary>
    Private Sub CtrCaseFiles1_btnMustSave(blnMustSave As Boolean) Handles CtrCaseFiles1.btnMustSave
        If ctrPartyName.objCustomPaticipantData Is Nothing Then
            SaveFiles(intPartyCode_sended, Globals.FilesTypeLocations.Generalfin)

        Else
            SaveFiles(ctrPartyName.objCustomPaticipantData.intParticipantCode, Globals.FilesTypeLocations.Generalfin)
        End If
    End Sub


    ''' <summary>
    ''' Replaces all stored folders and files for the code by deleting first and then adding each
    ''' current entry. The intFileCategory argument is used only when a list is empty; otherwise the
    ''' entries keep their own category.
    ''' </summary>
    Private Sub SaveFiles(intCompanyCode As Integer, intFileCategory As Integer)
        objCaseFileData = New CaseFileData
        objCaseFolderData = New FolderData


        lstCompanyFiles = CtrCaseFiles1.lstCaseFileData_To_Save
        lstCompanyFolder = CtrCaseFiles1.CtrFolders1.lstFolderData


        ' The first entry is temporarily used as the delete request. The loop then marks it "Add"
        ' again along with every other entry and writes each one under the given code.
        If lstCompanyFolder.Count > 0 Then
            lstCompanyFolder(0).strOpr = "Delete"
            lstCompanyFolder(0).intCaseCode = intCompanyCode
            ' Without its code, the first entry's delete takes every folder of the code and category.
            lstCompanyFolder(0).intFolderCode = Nothing
            DAL.CaseCls.Sql_Folder_Trans(lstCompanyFolder(0))

            For intCounter = 0 To lstCompanyFolder.Count - 1

                lstCompanyFolder(intCounter).strOpr = "Add"
                lstCompanyFolder(intCounter).intCaseCode = intCompanyCode
                DAL.CaseCls.Sql_Folder_Trans(lstCompanyFolder(intCounter))

            Next

        Else
            ' With no folders left, a standalone request carrying only the code and category
            ' deletes them all.
            If lstCompanyFolder.Count = 0 Then


                objCaseFolderData = New FolderData
                objCaseFolderData.intCaseCode = intCompanyCode

                objCaseFolderData.intFolderCategory = intFileCategory
                objCaseFolderData.strOpr = "Delete"

                DAL.CaseCls.Sql_Folder_Trans(objCaseFolderData)


            End If
        End If

        If lstCompanyFiles.Count > 0 Then

            ' Files follow the same delete-then-add pattern as folders, with the first entry's
            ' file code cleared for the delete.
            lstCompanyFiles(0).strOpr = "Delete"
            lstCompanyFiles(0).intCaseCode = intCompanyCode
            lstCompanyFiles(0).intFileCode = Nothing
            DAL.CaseCls.Sql_File_Trans(lstCompanyFiles(0))

            For intCounter = 0 To lstCompanyFiles.Count - 1

                lstCompanyFiles(intCounter).strOpr = "Add"
                lstCompanyFiles(intCounter).intCaseCode = intCompanyCode
                DAL.CaseCls.Sql_File_Trans(lstCompanyFiles(intCounter))


            Next
        Else
            ' With no files left, a standalone request carrying only the code and category deletes
            ' them all.
            If lstCompanyFiles.Count = 0 Then


                objCaseFileData = New CaseFileData
                objCaseFileData.intCaseCode = intCompanyCode
                objCaseFileData.intFileCategory = intFileCategory
                objCaseFileData.strOpr = "Delete"
                DAL.CaseCls.Sql_File_Trans(objCaseFileData)


            End If
        End If


    End Sub

#End Region


#Region "Report"

    ''' <summary>
    ''' Passes the current lstCaseFinFeesData to the report control. That list is the one last set
    ''' by an expense, collection or cash save.
    ''' </summary>
    Private Sub CtrOpenReport1_btnOpenFrom(sender As Object, e As EventArgs) Handles CtrOpenReport1.btnOpenFrom
        CtrOpenReport1.lstMoneyData = lstCaseFinFeesData
        CtrOpenReport1.strReportName = "DetailMoneyGen.rdlc"
        CtrOpenReport1.ScreenLookupType = ctrOpenReport.LookupEnum.MoneyAdv

    End Sub

#End Region

End Class
