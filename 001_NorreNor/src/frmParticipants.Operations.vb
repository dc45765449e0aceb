' Maintains participant records on a form: controls are copied into a ParticipantData object,
' checked, and passed to ParticipantCls.Sql_Party_Trans or to the grid search. Every operation
' follows the same order: create a fresh objExecutionMethodData, call FillDataObject with the
' operation, validate, then call the data layer or fill the grid. The form keeps shared state that
' all of these read: lstParticipantData is indexed by grid row, enumSearchFromDash and
' ShowRelatedParty choose the search kind, and objEnumSelectedOperation holds the current mode.
' The Load handler sets up the form and can start a search at once when the form was opened from
' the dashboard, as a lookup, or for a related case or contract.
Imports Common
Imports Common.Globals
Imports DAL

Partial Public Class frmParticipants
    Inherits BaseForm

    ''' <summary>
    ''' Only builds the designer controls; all other setup happens in the Load handler.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Copies control values into objExecutionMethodData, which the caller must create just before.
    ''' strOpr names the operation for the data layer. Update and Delete take the record key and
    ''' last-update date from lstParticipantData at the index of the first selected grid row, so the
    ''' list and the grid rows must be in the same order and a row must be selected, or the indexer
    ''' throws.
    ''' </summary>
    Public Sub FillDataObject(ByVal LookUpOperationEnum As LookUpOperationEnm)

        Select Case LookUpOperationEnum
            Case LookUpOperationEnm.Add

                ' Add trims only the four name parts; the other text fields are passed exactly as
                ' typed.
                objExecutionMethodData.strOpr = "Add"

                objExecutionMethodData.strFirstName = txtFirstName.Text.Trim
                objExecutionMethodData.strSecondName = txtSecondName.Text.Trim
                objExecutionMethodData.strThirdName = txtThirdname.Text.Trim
                objExecutionMethodData.strFamilyName = txtFamilyName.Text.Trim
                objExecutionMethodData.strMoneyRecord = txtMoneyRecored.Text
                objExecutionMethodData.strSocial_NO = txtSocialNo.Text
                ' The checkbox becomes an integer flag: checked gives 1, unchecked gives 0.
                If chkActive.chkActive.Checked = True Then
                    objExecutionMethodData.intActive = 1
                Else
                    objExecutionMethodData.intActive = 0
                End If
                objExecutionMethodData.strAssociativeNo = txtAssociativeNo.Text
                ' SelectedValue is copied as is, even the combo's -1 placeholder;
                ' validateAllControls rejects -1 before any data call.
                objExecutionMethodData.intParticipantType = cboParticipantType.SelectedValue
                objExecutionMethodData.strMobOne = txtMobOne.Text
                objExecutionMethodData.strMobTwo = txtMobTwo.Text
                objExecutionMethodData.strMobThird = txtMobThree.Text
                objExecutionMethodData.strOfcOne = txtOfcOne.Text
                objExecutionMethodData.strOfcTwo = txtOfcTwo.Text
                objExecutionMethodData.strOfcThird = txtOfcThree.Text
                objExecutionMethodData.strHomeOne = txtHomeOne.Text
                objExecutionMethodData.strHomeTwo = txtHomeTwo.Text
                objExecutionMethodData.strHomeThird = txtHomeThree.Text
                objExecutionMethodData.strWebSite = txtwebSite.Text
                objExecutionMethodData.strMail = txtMail.Text
                objExecutionMethodData.strPBox = txtPBOX.Text
                objExecutionMethodData.strAddress = txtAddress.Text
                objExecutionMethodData.strNote = txtNote.Text
                objExecutionMethodData.strFax = txtFax.Text
                objExecutionMethodData.strPBoxCode = txtPBoxCode.Text
                ' Creator and last updater are both the user in the first entry of the login info
                ' list.
                objExecutionMethodData.intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode
                objExecutionMethodData.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode

            ' Update sends the same fields as Add, plus the record key and last-update date of the
            ' selected row.
            Case LookUpOperationEnm.Update
                objExecutionMethodData.strOpr = "Update"

                objExecutionMethodData.strFirstName = txtFirstName.Text.Trim
                objExecutionMethodData.strSecondName = txtSecondName.Text.Trim
                objExecutionMethodData.strThirdName = txtThirdname.Text.Trim
                objExecutionMethodData.strFamilyName = txtFamilyName.Text.Trim
                objExecutionMethodData.strMoneyRecord = txtMoneyRecored.Text
                objExecutionMethodData.strSocial_NO = txtSocialNo.Text
                If chkActive.chkActive.Checked = True Then
                    objExecutionMethodData.intActive = 1
                Else
                    objExecutionMethodData.intActive = 0
                End If
                objExecutionMethodData.strAssociativeNo = txtAssociativeNo.Text
                objExecutionMethodData.intParticipantType = cboParticipantType.SelectedValue
                objExecutionMethodData.strMobOne = txtMobOne.Text
                objExecutionMethodData.strMobTwo = txtMobTwo.Text
                objExecutionMethodData.strMobThird = txtMobThree.Text
                objExecutionMethodData.strOfcOne = txtOfcOne.Text
                objExecutionMethodData.strOfcTwo = txtOfcTwo.Text
                objExecutionMethodData.strOfcThird = txtOfcThree.Text
                objExecutionMethodData.strHomeOne = txtHomeOne.Text
                objExecutionMethodData.strHomeTwo = txtHomeTwo.Text
                objExecutionMethodData.strHomeThird = txtHomeThree.Text
                objExecutionMethodData.strWebSite = txtwebSite.Text
                objExecutionMethodData.strMail = txtMail.Text
                objExecutionMethodData.strPBox = txtPBOX.Text
                objExecutionMethodData.strAddress = txtAddress.Text
                objExecutionMethodData.strNote = txtNote.Text
                ' Key and date come from the cached row, not from controls, so they describe the
                ' record as it was when the grid was filled.
                objExecutionMethodData.dtmLastUpdateDate = lstParticipantData(dgvExecutionMethod.SelectedRows(0).Index).dtmLastUpdateDate
                objExecutionMethodData.intParticipantCode = lstParticipantData(dgvExecutionMethod.SelectedRows(0).Index).intParticipantCode
                objExecutionMethodData.strFax = txtFax.Text
                objExecutionMethodData.strPBoxCode = txtPBoxCode.Text
                objExecutionMethodData.intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode
                objExecutionMethodData.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode

            ' Delete reads no text boxes; only the key and last-update date of the selected row
            ' are sent.
            Case LookUpOperationEnm.Delete
                objExecutionMethodData.strOpr = "Delete"


                objExecutionMethodData.intParticipantCode = lstParticipantData(dgvExecutionMethod.SelectedRows(0).Index).intParticipantCode
                objExecutionMethodData.dtmLastUpdateDate = lstParticipantData(dgvExecutionMethod.SelectedRows(0).Index).dtmLastUpdateDate
            ' "Search" is only the default; the related-party and dashboard branches below replace
            ' it with a more specific operation name.
            Case LookUpOperationEnm.Search
                objExecutionMethodData.strOpr = "Search"
                ' In related-party mode the category picks the operation. RelatedCategory.Case
                ' gives "GetCaseParty", the value 2 gives "GetContractParty", and any other value
                ' keeps "Search". intRelatedCode is passed in every case.
                If ShowRelatedParty = True Then

                    If intRelatedCategory = RelatedCategory.Case Then
                        objExecutionMethodData.strOpr = "GetCaseParty"

                    ElseIf intRelatedCategory = 2 Then
                        objExecutionMethodData.strOpr = "GetContractParty"
                    End If
                    objExecutionMethodData.intRelatedCode = intRelatedCode
                Else
                    ' Dashboard searches ignore the name boxes. NewClient always searches for
                    ' clients. The two PartyOpenType kinds take the type and year from
                    ' intMyPartyType and intMyPartyTypeYear; intMyPartyType must have a value,
                    ' because .Value is read.
                    If enumSearchFromDash = SearchFromDashBoard.NewClient Then
                        objExecutionMethodData.strOpr = "ClientThisMonth"
                        objExecutionMethodData.intSrhPartytype = ParticipantType.Client
                    ElseIf enumSearchFromDash = SearchFromDashBoard.PartyOpenType Then
                        objExecutionMethodData.strOpr = "PartyOpenType"
                        objExecutionMethodData.intSrhPartytype = intMyPartyType
                        ' The combo is set to the same type as the criteria, so
                        ' validateAllControls sees a real type and does not reject the
                        ' placeholder.
                        cboParticipantType.SelectedValue = intMyPartyType.Value
                        objExecutionMethodData.intYear = intMyPartyTypeYear
                    ElseIf enumSearchFromDash = SearchFromDashBoard.PartyOpenTypeYerly Then
                        objExecutionMethodData.strOpr = "PartyOpenTypeYearly"
                        objExecutionMethodData.intSrhPartytype = intMyPartyType
                        objExecutionMethodData.intYear = intMyPartyTypeYear
                        cboParticipantType.SelectedValue = intMyPartyType.Value
                        objExecutionMethodData.intYear = intMyPartyTypeYear
                    Else
                        ' Criteria are read from the form only for a manual search. Any other
                        ' dashboard value, such as PartyTotal, leaves a bare "Search" with no
                        ' criteria.
                        If enumSearchFromDash = SearchFromDashBoard.Non Then
                            ' A blank box becomes Nothing rather than empty text, so the data
                            ' layer gets no value for that criterion.
                            If txtFirstName.Text.Trim = "" Then
                                objExecutionMethodData.strFirstName = Nothing
                            Else
                                objExecutionMethodData.strFirstName = txtFirstName.Text.Trim
                            End If
                            If txtSecondName.Text.Trim = "" Then
                                objExecutionMethodData.strSecondName = Nothing
                            Else
                                objExecutionMethodData.strSecondName = txtSecondName.Text.Trim
                            End If
                            If txtThirdname.Text.Trim = "" Then
                                objExecutionMethodData.strThirdName = Nothing
                            Else
                                objExecutionMethodData.strThirdName = txtThirdname.Text.Trim
                            End If


                            If txtFamilyName.Text.Trim = "" Then
                                objExecutionMethodData.strFamilyName = Nothing
                            Else
                                objExecutionMethodData.strFamilyName = txtFamilyName.Text.Trim
                            End If
                            ' The first mobile box also serves as the telephone search criterion.
                            If txtMobOne.Text.Trim = "" Then
                                objExecutionMethodData.strSrhTel = Nothing
                            Else
                                objExecutionMethodData.strSrhTel = txtMobOne.Text.Trim
                            End If
                            If txtSocialNo.Text.Trim = "" Then
                                objExecutionMethodData.strSocial_NO = Nothing
                            Else
                                ' The social number is trimmed only for the blank check; the
                                ' untrimmed text is what gets sent.
                                objExecutionMethodData.strSocial_NO = txtSocialNo.Text
                            End If
                            objExecutionMethodData.intSrhPartytype = cboParticipantType.SelectedValue

                        End If

                    End If
                End If



        End Select
    End Sub

    ''' <summary>
    ''' Runs a validated search from the first page. When nothing is found and some name was typed,
    ''' the user is asked whether to add the person as a new participant.
    ''' </summary>
    Private Sub SearchExemethod()
        objExecutionMethodData = New ParticipantData
        Try
            FillDataObject(LookUpOperationEnm.Search)

            ' The True argument puts validation in search mode, where an empty first name is
            ' allowed.
            If validateAllControls(True) = True Then

                blnSucessOperation = True
                CtrSaveCancle1.blnShowAsynchronousImage(True, False)
                intPageNo = 0
                FillExecutionMethodSearch(Nothing)

                If lstParticipantData.Count = 0 Then
                    ' No results and all four name boxes empty: there is nothing to offer for
                    ' adding, so only the grid and busy indicator are restored.
                    If txtFamilyName.Text.Trim = "" AndAlso txtSecondName.Text.Trim = "" AndAlso txtFirstName.Text.Trim = "" AndAlso txtThirdname.Text.Trim = "" Then
                        dgvExecutionMethod.Enabled = True
                        CtrSaveCancle1.blnShowAsynchronousImage(False, False)
                        Exit Sub
                    ElseIf MessageShowCls.ShowDialog(Dalvatra.NameNotExists, "") = DialogResult.Yes Then
                        ' Answering Yes switches the form to Add mode like the Add button does,
                        ' but without ClearForm, so the typed names carry over into the new
                        ' record.
                        SetRequiredColor(True)
                        objEnumSelectedOperation = LookUpOperationEnm.Add
                        EnableDisableFormObjects(False)
                        chkActive.chkActive.Checked = True
                        CtrSaveCancle1.btnSave.Text = "حفظ"
                        tblpartyType.Visible = True
                        CtrSaveCancle1.blnShowAsynchronousImage(False, False)
                        SearchMode(False)
                        Exit Sub
                    Else
                        dgvExecutionMethod.Enabled = True
                        CtrSaveCancle1.blnShowAsynchronousImage(False, False)
                        SearchMode(False)
                        Exit Sub
                    End If

                Else
                    dgvExecutionMethod.Enabled = True
                    CtrSaveCancle1.blnShowAsynchronousImage(False, False)
                End If
            Else
                ' Validation failed. The add prompt is reached only when the cached list has rows,
                ' its first row's IsExists is 0, some name was typed, and the grid is empty.
                ' Example: a list with one row whose IsExists is 0, a typed family name and an
                ' empty grid leads to the dialog.
                If lstParticipantData IsNot Nothing AndAlso lstParticipantData.Count > 0 AndAlso lstParticipantData(0).IsExists.Value = 0 Then
                    If txtFamilyName.Text.Trim = "" AndAlso txtSecondName.Text.Trim = "" AndAlso txtFirstName.Text.Trim = "" AndAlso txtThirdname.Text.Trim = "" Then
                        dgvExecutionMethod.Enabled = True
                        CtrSaveCancle1.blnShowAsynchronousImage(False, False)
                        SearchMode(False)
                        Exit Sub
                    Else
                        If dgvExecutionMethod.Rows.Count = 0 Then
                            If MessageShowCls.ShowDialog(Dalvatra.NameNotExists, "") = DialogResult.Yes Then
                                SetRequiredColor(True)
                                objEnumSelectedOperation = LookUpOperationEnm.Add
                                EnableDisableFormObjects(False)
                                chkActive.chkActive.Checked = True
                                CtrSaveCancle1.btnSave.Text = "حفظ"
                                tblpartyType.Visible = True
                                CtrSaveCancle1.blnShowAsynchronousImage(False, False)
                                Exit Sub

                            Else
                                ' Declining the prompt resets the form to browse mode but
                                ' re-enables the four name boxes for a new search.
                                dgvExecutionMethod.Enabled = True
                                CtrSaveCancle1.blnShowAsynchronousImage(False, False)
                                ClearForm()

                                EnableDisableFormObjects(True)
                                EnableDisableUpdateDelete(False)
                                txtFirstName.Enabled = True
                                txtSecondName.Enabled = True
                                txtThirdname.Enabled = True
                                txtFamilyName.Enabled = True
                                Exit Sub
                            End If
                        Else
                            ClearForm()
                            dgvExecutionMethod.Enabled = True
                            CtrSaveCancle1.blnShowAsynchronousImage(False, False)
                        End If


                    End If
                Else
                    dgvExecutionMethod.Enabled = True
                    CtrSaveCancle1.blnShowAsynchronousImage(False, False)
                    Exit Sub
                End If
            End If
            ' The report button is shown only when the grid has rows; paths that leave with Exit
            ' Sub keep the report control's earlier state.
            If dgvExecutionMethod.Rows.Count > 0 Then
                CtrOpenReport1.Enabled = True
                CtrOpenReport1.Visible = True
            Else
                CtrOpenReport1.Enabled = False
                CtrOpenReport1.Visible = False

            End If
        Catch ex As Exception
            ' On any error the grid and busy indicator are restored so the form stays usable, and
            ' the exception is logged.
            dgvExecutionMethod.Enabled = True
            CtrSaveCancle1.blnShowAsynchronousImage(False, False)
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Searches for related parties or dashboard totals without validateAllControls, since these
    ''' searches do not need a participant type or names. Finally hides the busy indicator even when
    ''' the search throws.
    ''' </summary>
    Private Sub SearchExemethod_Related()
        objExecutionMethodData = New ParticipantData
        Try

            FillDataObject(LookUpOperationEnm.Search)

            CtrSaveCancle1.blnShowAsynchronousImage(True, False)
            intPageNo = 0
            FillExecutionMethodSearch(Nothing)
            If dgvExecutionMethod.Rows.Count > 0 Then
                CtrOpenReport1.Enabled = True
                CtrOpenReport1.Visible = True
            Else
                CtrOpenReport1.Enabled = False
                CtrOpenReport1.Visible = False

            End If


        Catch ex As Exception
        Finally
            CtrSaveCancle1.blnShowAsynchronousImage(False, False)

        End Try


    End Sub
    ''' <summary>
    ''' Adds a participant. After full validation, at least one name part is required. The first row
    ''' returned by Sql_Party_Trans is then checked: a participant code of -1000 shows the
    ''' name-exists error and stops before AfterInsertComplete. The data layer must return at least
    ''' one row.
    ''' </summary>
    Private Sub AddExecutionMethod()
        objExecutionMethodData = New ParticipantData
        Try
            FillDataObject(LookUpOperationEnm.Add)
            If validateAllControls() = True Then
                If txtFamilyName.Text.Trim = "" AndAlso txtSecondName.Text.Trim = "" AndAlso txtFirstName.Text.Trim = "" AndAlso txtThirdname.Text.Trim = "" Then
                    MessageShowCls.ShowInfo(Dalvatra.AtleastOneWord)
                    Exit Sub
                End If
                blnSucessOperation = True
                CtrSaveCancle1.blnShowAsynchronousImage(True, False)
                lstTempParticipantData = ParticipantCls.Sql_Party_Trans(objExecutionMethodData)
                If lstTempParticipantData(0).intParticipantCode.Value = -1000 Then
                    MessageShowCls.ShowError(Dalvatra.NameExists)
                    CtrSaveCancle1.blnShowAsynchronousImage(False, False)
                    Exit Sub
                End If
                Refresh()
                AfterInsertComplete()

            End If
        Catch ex As Exception
            CtrSaveCancle1.blnShowAsynchronousImage(False, False)
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Updates the selected participant. The type, at least one name part, social number, address
    ''' and first mobile are required; validateAllControls is not called here.
    ''' </summary>
    Private Sub UpdateExecutionMethod()
        objExecutionMethodData = New ParticipantData
        ' This check runs before FillDataObject, so a missing type stops the update before the
        ' grid selection is read.
        If cboParticipantType.SelectedValue = -1 Then
            MessageShowCls.ShowInfo(Dalvatra.RequiredField)
            cboParticipantType.Focus()
            Exit Sub
        End If
        Try
            FillDataObject(LookUpOperationEnm.Update)

            If txtFamilyName.Text.Trim = "" AndAlso txtSecondName.Text.Trim = "" AndAlso txtFirstName.Text.Trim = "" AndAlso txtThirdname.Text.Trim = "" Then
                MessageShowCls.ShowInfo(Dalvatra.AtleastOneWord)
                Exit Sub
            End If
            If txtSocialNo.Text.Trim = "" Then
                MessageShowCls.ShowDialog(Dalvatra.RequiredField, "")
                txtSocialNo.Focus()
                Exit Sub
            End If
            If txtAddress.Text.Trim = "" Then
                MessageShowCls.ShowDialog(Dalvatra.RequiredField, "")
                txtAddress.Focus()
                Exit Sub
            End If
            If txtMobOne.Text.Trim = "" Then
                MessageShowCls.ShowDialog(Dalvatra.RequiredField, "")
                txtMobOne.Focus()
                Exit Sub
            End If

            ' The cached row at CurrentRow is compared with the new data. When
            ' blnCompareTwoObjects returns True, no data call is made and the form goes back to
            ' browse mode. CurrentRow and the first selected row read by FillDataObject must be
            ' the same row.
            If lstParticipantData(dgvExecutionMethod.CurrentRow.Index).blnCompareTwoObjects(objExecutionMethodData) = True Then
                EnableDisableUpdateDelete(False)
                EnableDisableFormObjects(True)
                ClearForm()
            Else
                CtrSaveCancle1.blnShowAsynchronousImage(True, False)
                Refresh()
                lstTempParticipantData = ParticipantCls.Sql_Party_Trans(objExecutionMethodData)
                AfterUpdateComplete()
            End If

        Catch ex As Exception
            CtrSaveCancle1.blnShowAsynchronousImage(False, False)
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Update, Delete and Select are always switched together, so none of them is available without
    ''' a chosen row.
    ''' </summary>
    Private Sub EnableDisableUpdateDelete(ByVal iblnFlag As Boolean)
        CtrEditDeleteAdd1.btnUpdateEnabled = iblnFlag
        CtrEditDeleteAdd1.btnDeleteEnabled = iblnFlag
        CtrEditDeleteAdd1.btnSelectEnabled = iblnFlag
    End Sub

    Private Function blnRefetchExecMethod(ByVal iintExecMethodId As Integer) As Boolean
        Return False
    End Function


    ''' <summary>
    ''' Returns True only when every check passes. For a NewClient dashboard search the combo is
    ''' first forced to Client, so the type checks pass. Both -1 and Nothing count as no type; the
    ''' dropdown is opened to prompt a choice. If anything throws, the function ends without a
    ''' Return and yields False, so callers treat the input as invalid.
    ''' </summary>
    Private Function validateAllControls(Optional ByVal IsSearch As Boolean = False) As Boolean
        Try
            If enumSearchFromDash = SearchFromDashBoard.NewClient Then
                cboParticipantType.SelectedValue = CLng(ParticipantType.Client)
            End If

            If cboParticipantType.SelectedValue = -1 Then
                MessageShowCls.ShowWarrning(Dalvatra.RequiredField)
                cboParticipantType.cboLookupData.Focus()
                cboParticipantType.cboLookupData.DroppedDown = True
                Return False
            End If
            If cboParticipantType.SelectedValue = Nothing Then
                MessageShowCls.ShowWarrning(Dalvatra.RequiredField)
                cboParticipantType.cboLookupData.Focus()
                cboParticipantType.cboLookupData.DroppedDown = True
                Return False
            End If
            ' A first name is required only outside search mode, so searches can use any mix of
            ' criteria.
            If IsSearch = False Then
                If txtFirstName.Text.Trim = "" Then
                    MessageShowCls.ShowDialog(Dalvatra.RequiredField, "")
                    txtFirstName.Focus()
                    Return (False)
                End If

            End If
            'Execution Method Exist
            If blnCheckIfExecutionMethodExist() = True Then
                MessageShowCls.ShowWarrning(Dalvatra.Exists)
                Return (False)
            End If

            If enumSearchFromDash = SearchFromDashBoard.Non Then

                If cboParticipantType.SelectedValue = -1 Then
                    MessageShowCls.ShowWarrning(Dalvatra.RequiredField)
                    cboParticipantType.Focus()
                    Return False
                End If
            End If

            Return (True)
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' True marks the first name in yellow and makes the type combo required. False only restores
    ''' the colour and leaves Required as it was. Refresh repaints at once, before any long call
    ''' that follows.
    ''' </summary>
    Private Sub SetRequiredColor(ByVal blnYellow As Boolean)
        If blnYellow = True Then
            txtFirstName.BackColor = Color.LightYellow
            cboParticipantType.Required = True
        Else
            txtFirstName.BackColor = Color.WhiteSmoke
        End If
        Refresh()
    End Sub
    Private Sub SearchMode(Optional ByVal blnSearch As Boolean = False)
    End Sub

    ''' <summary>
    ''' Clears the global flag that records whether this participant form is open.
    ''' </summary>
    Private Sub frmParticipants_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenParticipant = False
    End Sub

    ''' <summary>
    ''' Puts the form in browse mode and fills the type combo and grid. It then applies lookup mode,
    ''' a preset party code, or a related-party or dashboard search.
    ''' </summary>
    Private Sub frmParticipants_Load(sender As Object, e As EventArgs) Handles Me.Load
        blnSucessOperation = False
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)
        CtrRowCounter1.CountableGrid = dgvExecutionMethod
        tcParticipantInfo.SelectedIndex = 0
        cboParticipantType.Fill()
        ' Every party is loaded first: the searches below read their page size from this list.
        FillExecutionMethod()
        ' Setting column 4's width requires the grid to have at least five columns after
        ' FillExecutionMethod.
        dgvExecutionMethod.ColumnHeadersHeight = 23
        dgvExecutionMethod.Columns(4).Width = 50
        Try
            tblpartyType.Visible = True
            ' Opened as a lookup: the Select button is shown and the type is locked. Every screen
            ' type except related-party mode goes through the Search button handler; related-party
            ' mode fills the search grid directly.
            If BlnIsLookUp = True Then
                CtrEditDeleteAdd1.btnSelectVisible = True
                cboParticipantType.Enabled = False
                If ScreenParticipantType = ParticipantType.Lawyer Then
                    CtrEditDeleteAdd1_btnSearchClick(Nothing, Nothing)
                ElseIf ShowRelatedParty = True Then
                    FillExecutionMethodSearch(Nothing)
                ElseIf ScreenParticipantType = ParticipantType.Opponent Then
                    CtrEditDeleteAdd1_btnSearchClick(Nothing, Nothing)
                ElseIf ScreenParticipantType = ParticipantType.Expert Then
                    CtrEditDeleteAdd1_btnSearchClick(Nothing, Nothing)
                Else
                    CtrEditDeleteAdd1_btnSearchClick(Nothing, Nothing)
                End If
            Else
                CtrEditDeleteAdd1.btnSelectVisible = False
            End If
            ' A preset party code leads to a search whose object holds only that code.
            If intPartyCode.HasValue Then
                objExecutionMethodData = New ParticipantData
                objExecutionMethodData.intParticipantCode = intPartyCode
                FillExecutionMethodSearch(Nothing)
            End If
            CtrOpenReport1.Visible = False
            CtrOpenReport1.MajorFourmEnmType = MajorFourmEnm.Participants
            CtrEditDeleteAdd1.MajorFourmEnmType = MajorFourmEnm.Participants
            ' Related-party mode runs the unvalidated search, and PartyTotal only goes through the
            ' Search button handler. Other dashboard kinds run the validated SearchExemethod.
            If ShowRelatedParty = True Then
                objEnumSelectedOperation = LookUpOperationEnm.Search
                CtrEditDeleteAdd1_btnSearchClick(Nothing, Nothing)
                SearchExemethod_Related()
            ElseIf enumSearchFromDash = SearchFromDashBoard.PartyTotal Then
                objEnumSelectedOperation = LookUpOperationEnm.Search
                CtrEditDeleteAdd1_btnSearchClick(Nothing, Nothing)
            ElseIf enumSearchFromDash <> SearchFromDashBoard.Non Then
                objEnumSelectedOperation = LookUpOperationEnm.Search
                CtrEditDeleteAdd1_btnSearchClick(Nothing, Nothing)
                SearchExemethod()
            End If
            ' Reset only after the searches above, because FillDataObject and validateAllControls
            ' read this value; later manual searches then use the form's criteria.
            enumSearchFromDash = SearchFromDashBoard.Non
            ManageLicenseType()
            WindowState = FormWindowState.Normal
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking a grid row does the same as the Select button.
    ''' </summary>
    Private Sub lsbExecutionMethod_DoubleClick(sender As Object, e As EventArgs) Handles dgvExecutionMethod.DoubleClick
        CtrEditSearchExecutionMethod_btnSelectClick(Nothing, Nothing)
    End Sub

    Private Sub CtrHelpExitExecutionMethod_btnExitClick(sender As Object, e As EventArgs)
        Close()
    End Sub

    ''' <summary>
    ''' Starts a new record with empty fields, the required fields marked, and the active box
    ''' checked by default. The names table stays disabled in this mode.
    ''' </summary>
    Private Sub CtrEditSearchExecutionMethod_btnAddClick(sender As Object, e As EventArgs) Handles CtrEditDeleteAdd1.btnAddClick
        ClearForm()
        SetRequiredColor(True)
        objEnumSelectedOperation = LookUpOperationEnm.Add
        EnableDisableFormObjects(False)
        tblNames.Enabled = False
        chkActive.chkActive.Checked = True
        CtrSaveCancle1.btnSave.Text = "حفظ"
    End Sub

    ''' <summary>
    ''' Only switches to Update mode and unlocks the fields; the values already shown for the
    ''' current row are the starting point for editing.
    ''' </summary>
    Private Sub CtrEditSearchExecutionMethod_btnUpdateClick(sender As Object, e As EventArgs) Handles CtrEditDeleteAdd1.btnUpdateClick
        objEnumSelectedOperation = LookUpOperationEnm.Update
        EnableDisableFormObjects(False)
        CtrSaveCancle1.btnSave.Text = "حفظ"
    End Sub

    ''' <summary>
    ''' Delete runs at once, with no save step. The mode is Delete only while DeleteExecutedMethod
    ''' runs and is set back to Non afterwards.
    ''' </summary>
    Private Sub CtrEditSearchExecutionMethod_btnDeleteClick(sender As Object, e As EventArgs) Handles CtrEditDeleteAdd1.btnDeleteClick
        objEnumSelectedOperation = LookUpOperationEnm.Delete
        DeleteExecutedMethod()
        objEnumSelectedOperation = LookUpOperationEnm.Non
    End Sub
End Class
