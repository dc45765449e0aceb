' Shows and edits the financial record of either a case, picked by its case money code, or a
' party, picked through the party control. bln_Is_Case_Fin chooses between the two modes before
' the form loads. The fetch button reads the agreed amount through Sql_AgreedAmount_Trans and
' hands the money codes to the fee and expense controls. It then totals both controls with
' CalculateAll and binds the files tab to the returned agreed code. Pressing the button again
' resets the form. Leaving the agreed amount box saves it as an add or an update, and
' lblAgreedCode carries the saved row's code between the fetch and those saves.
Imports Common
Imports Common.Globals
Public Class frmCaseFin
    Inherits BaseForm
#Region "Tables and Required Fields"
    Private objExecutionMethodData As CaseFinFeesData
    Private lstCaseFinFeesData As New SerializableList(Of CaseFinFeesData)
    ''' <summary>
    ''' Holds the rows returned by the latest fetch; only the first row is read, and an empty or
    ''' Nothing result means no agreed amount is stored yet.
    ''' </summary>
    Private lstCaseAgreeAmount As New SerializableList(Of CaseFinFeesData)

    Public objEnumSelectedOperation As LookUpOperationEnm = Nothing
    Private _blnSucessOperation As Boolean
    Event btnOpenLookupClosed(sender As Object, e As EventArgs)
    Public finlookupForm As frmFinLookUp
    ''' <summary>
    ''' Rebuilt on each fetch and each save of the agreed amount; after a party-mode fetch it still
    ''' carries the party money code that is then handed to the fee and expense controls.
    ''' </summary>
    Private objAgreedAmountData As CaseFinFeesData


    ''' <summary>
    ''' Backing fields for the public money code properties; the fetch and save code in this form
    ''' reads its codes from txtSelectedData and the party control instead.
    ''' </summary>
    Private _strPartyMoneyCode, _strCaseMoneyCode As String
    Private _bln_Is_Case_Fin As Boolean
    ''' <summary>
    ''' Must be set before the form loads, because Load uses it to pick the screen name, the visible
    ''' controls and where the fetch button sits.
    ''' </summary>
    Public Property bln_Is_Case_Fin() As String
        Get
            Return _bln_Is_Case_Fin
        End Get
        Set(ByVal value As String)
            _bln_Is_Case_Fin = value
        End Set
    End Property

    Public Property strCaseMoneyCode() As String
        Get
            Return _strCaseMoneyCode
        End Get
        Set(ByVal value As String)
            _strCaseMoneyCode = value
        End Set
    End Property
    Public Property strPartyMoneyCode() As String
        Get
            Return _strPartyMoneyCode
        End Get
        Set(ByVal value As String)
            _strPartyMoneyCode = value
        End Set
    End Property

    Public Property blnSucessOperation() As Boolean
        Get
            Return _blnSucessOperation
        End Get
        Set(ByVal value As Boolean)
            _blnSucessOperation = value
        End Set
    End Property

    ''' <summary>
    ''' True is the state after a fetch: exit and party picking are locked, the financial-number box
    ''' is read-only and disabled, the lookup button works and the agreed amount becomes editable.
    ''' False reverses every one of these. The agreed amount's ReadOnly flag is what the Leave
    ''' handler checks before saving.
    ''' </summary>
    Private Sub EnableDisableFormObjects(ByVal iblnBool As Boolean)
        CtrExitHelp1.btnExit.Enabled = Not iblnBool

        btnClearParty.Enabled = Not iblnBool
        ctrPartyName.Enabled = Not iblnBool
        btnClearParty.Enabled = Not iblnBool

        btnFinLookup.Enabled = iblnBool
        txtSelectedData.ReadOnly = iblnBool
        txtSelectedData.Enabled = Not iblnBool
        txtAgreedAmount.ReadOnly = Not iblnBool
    End Sub
#End Region
    ''' <summary>
    ''' Expects lstCaseFinFeesData to hold at least one row; only the first row's party name is
    ''' shown, and the index argument is not read.
    ''' </summary>
    Public Sub BindingData(Optional ByVal intSelectedIndex As Integer = -2)
        ctrPartyName.txtUserFullName.Text = lstCaseFinFeesData.Item(0).strPartyName

    End Sub

    ''' <summary>
    ''' Resets the selected operation to 0 and removes the required-field colouring.
    ''' </summary>
    Public Sub ClearForm()
        objEnumSelectedOperation = 0
        SetRequiredColor(False)
    End Sub

    Private Sub FillExecutionMethod()
        Try
            objExecutionMethodData = New Common.CaseFinFeesData
            objExecutionMethodData.strOpr = "Select"
            BindingData()
            ClearForm()

        Catch ex As Exception
            Common.ErrorHandlercls.WriteError(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Maps the operation onto the strOpr text the data object carries; any other enum value leaves
    ''' strOpr as it was. A delete also copies the last update date from the first row of
    ''' lstCaseFinFeesData, so that list needs a row for a delete.
    ''' </summary>
    Sub FillDataObject(ByVal LookUpOperationEnum As Common.Globals.LookUpOperationEnm)
        Select Case LookUpOperationEnum
            Case Common.Globals.LookUpOperationEnm.Add
                objExecutionMethodData.strOpr = "Add"
            Case Common.Globals.LookUpOperationEnm.Modify
                objExecutionMethodData.strOpr = "Update"
            Case Common.Globals.LookUpOperationEnm.Delete

                objExecutionMethodData.strOpr = "Delete"
                objExecutionMethodData.dtmLastUpdateDate = lstCaseFinFeesData.Item(0).dtmLastUpdateDate
        End Select
    End Sub
    ''' <summary>
    ''' Starts from a fresh data object each time; the success flag is set and the post-insert reset
    ''' runs only when validation passes.
    ''' </summary>
    Private Sub AddExecutionMethod()
        objExecutionMethodData = New Common.CaseFinFeesData
        Try
            FillDataObject(Common.Globals.LookUpOperationEnm.Add)
            If validateAllControls() = True Then
                blnSucessOperation = True
                Refresh()
                Call AfterInsertComplete()
            End If
        Catch ex As Exception
            Common.ErrorHandlercls.WriteError(ex)
        End Try
    End Sub
    Private Sub UpdateExecutionMethod()
        objExecutionMethodData = New Common.CaseFinFeesData
        Try
            FillDataObject(Common.Globals.LookUpOperationEnm.Modify)
            EnableDisableUpdateDelete(False)
            EnableDisableFormObjects(True)
            ClearForm()
        Catch ex As Exception
            Common.ErrorHandlercls.WriteError(ex)
        End Try
    End Sub

    Private Sub DeleteExecutedMethod()
        ' Nothing is built or removed unless the user confirms the delete dialog.
        If MessageShowCls.ShowDialog(Dalvatra.ConfirmDelete, "") = DialogResult.Yes Then
            objExecutionMethodData = New Common.CaseFinFeesData

            Try

                Dim lstExecutionMethod As New Common.SerializableList(Of Common.CaseFinFeesData)
                Refresh()
                FillDataObject(Common.Globals.LookUpOperationEnm.Delete)


                If lstExecutionMethod IsNot Nothing AndAlso lstExecutionMethod.Item(0).strError <> "-300" Then
                    MessageShowCls.ShowError(Dalvatra.UsedInSystem)
                    Return
                End If
                lstCaseFinFeesData.RemoveAt(0)
                AfterDeleteComplete()
            Catch ex As Exception
                Common.ErrorHandlercls.WriteError(ex)
            End Try
        End If

    End Sub

    Private Sub EnableDisableUpdateDelete(ByVal iblnFlag As Boolean)


    End Sub
    Private Function blnRefetchExecMethod(ByVal iintExecMethodId As Integer) As Boolean

        Return False

    End Function
    Private Function validateAllControls() As Boolean
        Dim blnFullValidate As Boolean
        Try

            blnFullValidate = True
        Catch ex As Exception
            Common.ErrorHandlercls.WriteError(ex)
        End Try
        Return blnFullValidate
    End Function
    Private Sub SetRequiredColor(ByVal blnYellow As Boolean)

        Me.Refresh()
    End Sub

    Private Sub ViewOnly()
    End Sub
    ''' <summary>
    ''' The three tab pages stay disabled until a fetch succeeds and are disabled again on reset.
    ''' </summary>
    Private Sub EnableDisableTabs(ByVal ibool As Boolean)
        VTabPage2.Enabled = ibool
        VTabPage1.Enabled = ibool
        VTabPage3.Enabled = ibool

    End Sub
#Region "Base Form"
    ''' <summary>
    ''' Clears the shared GlobalCls.IsOpenCaseMoney flag whenever the form closes, however it was
    ''' closed.
    ''' </summary>
    Private Sub frmCaseFin_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenCaseMoney = False
    End Sub
    ''' <summary>
    ''' The form starts locked: tabs disabled, form objects in their pre-fetch state, report button
    ''' off and the agreed amount read-only until a fetch.
    ''' </summary>
    Private Sub frmCaseFin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            blnSucessOperation = False
            EnableDisableTabs(False)

            EnableDisableFormObjects(False)
            If bln_Is_Case_Fin = True Then
                strSetScreenName = " مالية القضية "
                btnFinLookup.Visible = True

            Else
                strSetScreenName = " مالية افراد و شركات"
                btnFinLookup.Visible = False
            End If

            EnableDisableUpdateDelete(False)

            ' Opens on the fourth tab page.
            tcFeeExp.SelectedIndex = 3
            CtrOpenReport1.Enabled = False

            If BlnIsLookUp = True Then


            End If

            txtAgreedAmount.ReadOnly = True


            ' Case mode hides the party picker and shows the financial-number box and lookup, with
            ' the fetch button at x 374. Party mode does the reverse and moves the button to x
            ' 606.
            If bln_Is_Case_Fin = True Then
                ctrPartyName.Visible = False
                btnClearParty.Visible = False
                lblParty.Visible = False

                label10.Visible = True
                txtSelectedData.Visible = True
                btnFinLookup.Visible = True
                btnGetCase.Location = New Point(374, 12)
            Else

                ctrPartyName.Visible = True
                btnClearParty.Visible = True
                lblParty.Visible = True
                btnGetCase.Location = New Point(606, 12)

                label10.Visible = False
                txtSelectedData.Visible = False
                btnFinLookup.Visible = False
            End If
        Catch ex As Exception
            Common.ErrorHandlercls.WriteError(ex)
        End Try
    End Sub

    Private Sub lsbExecutionMethod_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub CtrHelpExitExecutionMethod_btnExitClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CtrExitHelp1.btnExitClick
        If Me.IsMdiChild = True Then
        End If
        Me.Close()
    End Sub

    Private Sub CtrSaveCancelExecutionMethod_btnCancelClick(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub CtrSaveCancelExecutionMethod_btnSaveClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The operation is set to Modify right before the Select, so this handler only reaches the
        ' update branch.
        objEnumSelectedOperation = LookUpOperationEnm.Modify
        Select Case objEnumSelectedOperation
            Case Common.Globals.LookUpOperationEnm.Add
                AddExecutionMethod()
            Case Common.Globals.LookUpOperationEnm.Modify
                UpdateExecutionMethod()
        End Select
    End Sub

    Private Sub frmCaseFin_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
    End Sub
#End Region
    ''' <summary>
    ''' Shares its reset sequence with AfterUpdateComplete and AfterDeleteComplete: reload, drop the
    ''' working object, clear, and return the controls to their post-fetch state.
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
    Private Sub AfterUpdateComplete()
        FillExecutionMethod()
        Me.Refresh()
        objExecutionMethodData = Nothing


        ClearForm()
        EnableDisableFormObjects(True)


        EnableDisableUpdateDelete(False)

    End Sub
    Private Sub AfterDeleteComplete()
        FillExecutionMethod()
        Me.Refresh()
        objExecutionMethodData = Nothing


        ClearForm()
        EnableDisableFormObjects(True)


        EnableDisableUpdateDelete(False)

    End Sub

    Private Sub CtrExitHelp1_btnHelpClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CtrExitHelp1.btnHelpClick
        Dim HelpForm As New frmHelpFiles
        HelpForm.ShowDialog()
    End Sub

    Private Sub Panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint

    End Sub

    Private Sub ctrPartyName_btnOpenPartyClick() Handles ctrPartyName.btnOpenPartyClick
        Return

    End Sub


    ''' <summary>
    ''' Runs after the party picker closes. Only in case mode and with a name chosen does it open
    ''' the financial lookup, filtered by that party's participant code. The selected row's case
    ''' money record is then copied into the financial-number box, or the box is emptied if nothing
    ''' was picked.
    ''' </summary>
    Private Sub ctrPartyName_btnOpenPartyClosed() Handles ctrPartyName.btnOpenPartyClosed

        If ctrPartyName.txtUserFullName.Text.Trim = "" Then

        Else
            If bln_Is_Case_Fin = True Then
                ' The shared flag is set before the dialog opens; while it is already True no
                ' lookup is shown.
                If GlobalCls.IsOpenFinLookup = False Then
                    GlobalCls.IsOpenFinLookup = True

                    finlookupForm = New frmFinLookUp
                    finlookupForm.intPartyCode = ctrPartyName.objCustomPaticipantData.intParticipantCode
                    finlookupForm.FinlookupType = 1
                    finlookupForm.ShowDialog()

                    If finlookupForm.objSelectedRowData IsNot Nothing Then
                        txtSelectedData.Text = finlookupForm.objSelectedRowData.strCaseMoneyRecored
                    Else
                        txtSelectedData.Text = ""


                    End If
                End If
            End If

        End If
    End Sub

    Private Sub btnGetCase_Click(sender As Object, e As EventArgs) Handles btnGetCase.Click
        ' The caption decides the action: the first caption fetches and any other caption resets
        ' the form.
        If btnGetCase.Text = "إحضار" Then
            ' CheckExists only tests that the needed text is not blank; on failure an error shows
            ' and the caption stays as it was.
            If CheckExists() = True Then
                objAgreedAmountData = New CaseFinFeesData


                ' The select is sent with an agreed amount of 0; only the money code that matches
                ' the mode is filled in.
                objAgreedAmountData.strOpr = "select"
                If bln_Is_Case_Fin = True Then
                    objAgreedAmountData.strCaseMoneyCode = txtSelectedData.Text.Trim
                Else
                    ' Party mode reads the money record of the party control's first participant;
                    ' when it is blank, the fetch stops before anything is queried.
                    lblPartyMoneyRecored.Text = ctrPartyName.lstCustomPaticipantData(0).strMoneyRecord
                    If lblPartyMoneyRecored.Text.Trim = "" Then
                        MessageShowCls.ShowInfo("Party must have a money recored")
                        Exit Sub
                    End If
                    objAgreedAmountData.strPartyMoneyCode = ctrPartyName.lstCustomPaticipantData(0).strMoneyRecord
                    objAgreedAmountData.strCaseMoneyCode = Nothing
                    objAgreedAmountData.strPartyName = ctrPartyName.txtUserFullName.Text
                End If
                objAgreedAmountData.intCreatedBy = GlobalCls.lstLoginInfo.Item(0).intUserCode
                objAgreedAmountData.intLastUpdatedBy = GlobalCls.lstLoginInfo.Item(0).intUserCode
                objAgreedAmountData.dblAgreedAmount = 0

                ' A result of Nothing or of no rows both leave lblAgreedCode at "-1". The Leave
                ' handler later reads that as meaning no agreed row exists yet, and so adds one.
                lstCaseAgreeAmount = DAL.CaseFinancialCls.Sql_AgreedAmount_Trans(objAgreedAmountData)

                If lstCaseAgreeAmount IsNot Nothing Then
                    If lstCaseAgreeAmount.Count > 0 Then
                        lblAgreedCode.Text = lstCaseAgreeAmount.Item(0).intAgreedCode
                    Else
                        lblAgreedCode.Text = "-1"
                    End If

                Else
                    lblAgreedCode.Text = "-1"
                End If

                ' The report button is enabled only when an agreed row exists, and the tab control
                ' then switches to index 2.
                If lstCaseAgreeAmount IsNot Nothing AndAlso lstCaseAgreeAmount.Count <> 0 Then
                    CtrOpenReport1.Enabled = True
                    tcFeeExp.SelectedTab.TabControl.SelectedIndex = 2
                    VTabPage1.Select()

                Else
                    CtrOpenReport1.Enabled = False

                End If

                ' With a row, for example agreed code 15 and amount 1500, the box shows "1500" and
                ' the label "15". With no rows they show "0" and "-1". A Nothing result leaves
                ' both as set above.
                If lstCaseAgreeAmount IsNot Nothing Then
                    If lstCaseAgreeAmount.Count > 0 Then
                        txtAgreedAmount.Text = lstCaseAgreeAmount.Item(0).dblAgreedAmount.Value.ToString
                        lblAgreedCode.Text = lstCaseAgreeAmount.Item(0).intAgreedCode
                    Else
                        txtAgreedAmount.Text = "0"
                        lblAgreedCode.Text = "-1"
                    End If
                End If
                ' Case mode gives both controls the financial number as their case money code;
                ' party mode gives them Nothing and relies on the party money code set next.
                If bln_Is_Case_Fin = True Then
                    CtrCaseFEE1.strCaseMoneyCode = txtSelectedData.Text
                    CtrCaseEXP1.strCaseMoneyCode = txtSelectedData.Text
                Else
                    CtrCaseFEE1.strCaseMoneyCode = Nothing
                    CtrCaseEXP1.strCaseMoneyCode = Nothing

                End If
                ' In case mode objAgreedAmountData.strPartyMoneyCode is never set, so both controls receive
                ' Nothing and work from the case money code alone.
                CtrCaseFEE1.strPartyMoneyCode = objAgreedAmountData.strPartyMoneyCode
                CtrCaseFEE1.InitiateExpens()
                CtrCaseEXP1.strPartyMoneyCode = objAgreedAmountData.strPartyMoneyCode
                CtrCaseEXP1.InitiateExpens()
                ' The totals of the rows fetched, as frmGenFin shows them.
                CalculateAll()

                ' When no agreed row exists, the files tab is keyed to -1, the value the label was
                ' given above.
                CtrCaseFiles1.intMyCaseID = Convert.ToInt64(lblAgreedCode.Text)
                ' The files tab joined as frmGenFin's: its type first (InitiateCaseFiles hands it its folders),
                ' then the record's files and folders as SaveFiles stores them (Party, 9).
                CtrCaseFiles1.enumFilesType = Globals.FilesTypeLocations.Party
                CtrCaseFiles1.InitiateCaseFiles(Globals.MajorFourmEnm.Money)
                CtrCaseFiles1.Bind(DAL.CaseCls.Sql_File_GetByCaseCode(CInt(CtrCaseFiles1.intMyCaseID), Globals.FilesTypeLocations.Party), DAL.CaseCls.Sql_Folder_GetByCaseCode(CInt(CtrCaseFiles1.intMyCaseID), Globals.FilesTypeLocations.Party))

                EnableDisableTabs(True)

                EnableDisableFormObjects(True)
            Else

                MessageShowCls.ShowError(Dalvatra.NotExists)
                Exit Sub


            End If

            ' The caption changes only when the fetch runs to the end; the early exits above leave
            ' it on the fetch caption.
            btnGetCase.Text = "اعادة إحضار"
        Else
            ' Reset path: the caption goes back, tabs and controls are locked again, and the
            ' agreed amount and every total are set to "0".
            btnGetCase.Text = "إحضار"
            EnableDisableTabs(False)

            EnableDisableFormObjects(False)


            txtAgreedAmount.Text = "0"
            txtTotalAll.Text = "0"
            txtTotalExp.Text = "0"
            txtTotalFees.Text = "0"
            txtTotalNotPaid.Text = "0"
            txtTotalPaid.Text = "0"
        End If
    End Sub

    Private Sub txtAgreedAmount_Leave(sender As Object, e As EventArgs) Handles txtAgreedAmount.Leave
        Try

            ' With no financial number (case mode) or party name (party mode) nothing has been
            ' fetched, so there is nothing to save the amount against. The box is read-only until a
            ' fetch and again after a reset, when its "0" is no amount the user typed.
            If Not CheckExists() OrElse txtAgreedAmount.ReadOnly Then Exit Sub
            objAgreedAmountData = New CaseFinFeesData
            ' A blank box is saved as 0, and the text becomes "0".
            If txtAgreedAmount.Text.Trim = "" Then txtAgreedAmount.Text = 0

            ' A blank code is turned into "0", which is not "-1", so it goes down the update path.
            If lblAgreedCode.Text.Trim = "" Then lblAgreedCode.Text = 0

            ' "-1" means the fetch found no agreed row, so this save adds one; any other code
            ' updates the row with that code.
            If lblAgreedCode.Text = "-1" Then
                objAgreedAmountData.strOpr = "add"
            Else
                objAgreedAmountData.strOpr = "update"
            End If
            If bln_Is_Case_Fin = True Then
                objAgreedAmountData.strCaseMoneyCode = txtSelectedData.Text.Trim
                objAgreedAmountData.strPartyMoneyCode = Nothing
            Else
                objAgreedAmountData.strCaseMoneyCode = Nothing
                ' Party mode saves against the first participant's money record, the same value
                ' the fetch used.
                objAgreedAmountData.strPartyMoneyCode = ctrPartyName.lstCustomPaticipantData(0).strMoneyRecord
            End If
            objAgreedAmountData.intAgreedCode = lblAgreedCode.Text
            ' Text that is not a number throws here; the catch logs it and nothing is saved.
            objAgreedAmountData.dblAgreedAmount = Convert.ToDouble(txtAgreedAmount.Text)
            objAgreedAmountData.intCreatedBy = GlobalCls.lstLoginInfo.Item(0).intUserCode
            objAgreedAmountData.intLastUpdatedBy = GlobalCls.lstLoginInfo.Item(0).intUserCode
            objAgreedAmountData.dtmLastUpdateDate = UtilCls.dtmGetCurrentDateTime

            Dim lstSavedAgreedAmount = DAL.CaseFinancialCls.Sql_AgreedAmount_Trans(objAgreedAmountData)
            ' After an add, the new row's code replaces "-1", so the next leave updates that row
            ' instead of adding a second one.
            If lblAgreedCode.Text = "-1" Then

                lblAgreedCode.Text = lstSavedAgreedAmount.Item(0).intAgreedCode
            End If
            ' The unpaid total depends on the agreed amount, so the totals are recomputed after
            ' each save.
            CalculateAll()
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return
        End Try

    End Sub
    ''' <summary>
    ''' Checks only that the field for the current mode is not blank: the financial number in case
    ''' mode, the party name in party mode. It does not look anything up.
    ''' </summary>
    Private Function CheckExists() As Boolean
        If bln_Is_Case_Fin = True Then
            If txtSelectedData.Text.Trim = "" Then
                Return False
            End If

        ElseIf ctrPartyName.txtUserFullName.Text.Trim = "" Then
            Return False

        End If
        Return True
    End Function

    ''' <summary>
    ''' An empty name makes CheckExists fail in party mode, so fetch and save stop until a party is
    ''' picked again.
    ''' </summary>
    Private Sub btnClearParty_Click(sender As Object, e As EventArgs) Handles btnClearParty.Click
        ctrPartyName.txtUserFullName.Text = ""
    End Sub

    ''' <summary>
    ''' Opens the financial lookup for the typed financial number. A blank box instead shows the
    ''' required-field message and puts the cursor back in the box.
    ''' </summary>
    Private Sub btnFinLookup_Click(sender As Object, e As EventArgs) Handles btnFinLookup.Click
        If txtSelectedData.Text <> "" Then


            If GlobalCls.IsOpenFinLookup = False Then
                GlobalCls.IsOpenFinLookup = True
                finlookupForm = New frmFinLookUp
                finlookupForm.FinlookupType = 1
                finlookupForm.strCaseMoneyRecored_send = txtSelectedData.Text.Trim
                finlookupForm.ShowDialog()
            End If

        Else
            MessageShowCls.ShowInfo(Dalvatra.RequiredField)
            txtSelectedData.Select()

        End If
    End Sub

#Region "Calculations"
    ''' <summary>
    ''' Totals are recomputed each time the fee control saves.
    ''' </summary>
    Private Sub CtrCaseFEE1_evExpMoneySaveClick(sender As Object, e As EventArgs) Handles CtrCaseFEE1.evExpMoneySaveClick
        CalculateAll()
    End Sub
    ''' <summary>
    ''' Totals are recomputed each time the expense control saves.
    ''' </summary>
    Private Sub CtrCaseEXP1_evExpMoneySaveClick(sender As Object, e As EventArgs) Handles CtrCaseEXP1.evExpMoneySaveClick
        CalculateAll()
    End Sub
    ''' <summary>
    ''' Example: fees 1000 and expenses 200 give a total of 1200, and paid amounts of 300 and 50
    ''' give 350 paid. With the agreed amount "0", the unpaid figure is 1200 - 350 = 850. With an
    ''' agreed amount of 1500 it is 1500 - 350 = 1150.
    ''' </summary>
    Private Sub CalculateAll()
        txtTotalAll.Text = (CtrCaseFEE1.TotalFees.Value + CtrCaseEXP1.TotalExpens.Value).ToString
        txtTotalExp.Text = CtrCaseEXP1.TotalExpens.Value.ToString
        txtTotalFees.Text = CtrCaseFEE1.TotalFees.Value.ToString
        txtTotalPaid.Text = (CtrCaseFEE1.TotalPaid.Value + CtrCaseEXP1.TotalPaid.Value).ToString
        ' The test compares text, so only exactly "0" selects the total-based branch.
        If txtAgreedAmount.Text <> "0" Then
            txtTotalNotPaid.Text = (Convert.ToDouble(txtAgreedAmount.Text) - Convert.ToDouble(txtTotalPaid.Text)).ToString
        Else
            txtTotalNotPaid.Text = (Convert.ToDouble(txtTotalAll.Text) - Convert.ToDouble(txtTotalPaid.Text)).ToString

        End If


    End Sub
#End Region

#Region "Save Select CasrFiles"
    Private Sub CtrCaseFiles1_btnMustSave(ByVal blnMustSave As Boolean) Handles CtrCaseFiles1.btnMustSave
        ' Files are saved under the current agreed code in the Party category, the same key the
        ' fetch used to bind them.
        SaveFiles(CInt(CtrCaseFiles1.intMyCaseID), Globals.FilesTypeLocations.Party)
    End Sub
    ''' <summary>
    ''' Filled only inside SaveFiles from the files control's current lists; they are kept between
    ''' calls but read nowhere else.
    ''' </summary>
    Private lstCompanyFiles As SerializableList(Of CaseFileData),
    lstCompanyFolder As SerializableList(Of FolderData)

    Private objCaseFileData As CaseFileData
    Private objCaseFolderData As FolderData

    ''' <summary>
    ''' The rows are replaced rather than merged. A delete is sent through the first entry, then
    ''' every entry is added again under intCompanyCode. An empty list sends only a delete for
    ''' that code and category.
    ''' </summary>
    Private Sub SaveFiles(ByVal intCompanyCode As Integer, ByVal intFileCategory As Integer)
        objCaseFileData = New CaseFileData
        objCaseFolderData = New FolderData
        lstCompanyFiles = CtrCaseFiles1.lstCaseFileData_To_Save
        lstCompanyFolder = CtrCaseFiles1.CtrFolders1.lstFolderData
        ' Folders are handled first and files after, with the same pattern: a delete, then every
        ' entry added again.
        If lstCompanyFolder.Count > 0 Then
            lstCompanyFolder(0).strOpr = "Delete"
            ' Without its code, the first entry's delete takes every folder of the code and category.
            lstCompanyFolder(0).intFolderCode = Nothing
            DAL.CaseCls.Sql_Folder_Trans(lstCompanyFolder(0))

            ' The loop starts at 0, so the entry used for the delete is added again too, with
            ' strOpr now set to Add and its folder code left at Nothing.
            For i As Integer = 0 To lstCompanyFolder.Count - 1
                lstCompanyFolder(i).strOpr = "Add"
                lstCompanyFolder(i).intCaseCode = intCompanyCode
                DAL.CaseCls.Sql_Folder_Trans(lstCompanyFolder(i))
            Next

        ElseIf lstCompanyFolder.Count = 0 Then
            ' With no folders, a fresh delete keyed by the code and category removes every stored
            ' folder for them. The non-empty branch instead relies on the first entry's own
            ' category.
            objCaseFolderData = New FolderData
            objCaseFolderData.intCaseCode = intCompanyCode
            objCaseFolderData.intFolderCategory = intFileCategory
            objCaseFolderData.strOpr = "Delete"
            DAL.CaseCls.Sql_Folder_Trans(objCaseFolderData)
        End If


        ' With files present, the first entry carries the delete and is then added again with the
        ' others by the loop below, with its file code left at Nothing.
        If lstCompanyFiles.Count > 0 Then
            lstCompanyFiles(0).strOpr = "Delete"
            ' Without its code, the first entry's delete takes every file of the code and category.
            lstCompanyFiles(0).intFileCode = Nothing
            DAL.CaseCls.Sql_File_Trans(lstCompanyFiles(0))

            For i As Integer = 0 To lstCompanyFiles.Count - 1
                lstCompanyFiles(i).strOpr = "Add"
                lstCompanyFiles(i).intCaseCode = intCompanyCode
                DAL.CaseCls.Sql_File_Trans(lstCompanyFiles(i))
            Next

        ElseIf lstCompanyFiles.Count = 0 Then
            ' With no files, a fresh delete keyed by the code and category removes every stored
            ' file for them.
            objCaseFileData = New CaseFileData
            objCaseFileData.intCaseCode = intCompanyCode
            objCaseFileData.intFileCategory = intFileCategory
            objCaseFileData.strOpr = "Delete"
            DAL.CaseCls.Sql_File_Trans(objCaseFileData)
        End If


    End Sub
#End Region

#Region "frmOpenReport"
    ''' <summary>
    ''' The report is given the fee control's rows only, together with the report file name and the
    ''' lookup type; the expense rows are not passed.
    ''' </summary>
    Private Sub CtrOpenReport1_btnOpenFrom(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtrOpenReport1.btnOpenFrom

        Dim xlstMoneyData As New List(Of CaseFinFeesData)

        CtrOpenReport1.lstMoneyData = CtrCaseFEE1.lstCaseFinFees
        CtrOpenReport1.strReportName = "rptDetailMoneyCases.rdlc"
        CtrOpenReport1.ScreenLookupType = ctrOpenReport.LookupEnum.MoneyAdvCases

    End Sub
#End Region




End Class
