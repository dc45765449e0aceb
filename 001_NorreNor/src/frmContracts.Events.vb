Imports Common
Imports DAL

' frmContracts' screen: a work is loaded, entered and saved (ContractCls for the work, ContractService for
' its parties and folders), linked to a case and unlinked, and its Word template filled.
Partial Public Class frmContracts

    Private Sub frmContracts_Load(sender As Object, e As EventArgs) Handles Me.Load
        cboContractType.Fill()
        cboUserID.Fill()
        cboDepartments.Fill()
        cboCourtType.Fill()
        cboCity.Fill()
        CtrNoneCaseParties1.InitiatePartyControls()
        UC_FTP_Folders1.Initiate_UC_Folder_Files(Globals.FilesTypeLocations.Contracts_Work)
        If objEnumSelectedOperation = Globals.LookUpOperationEnm.Update AndAlso intContractCode.HasValue Then
            GetContract(intContractCode)
        Else
            dtpNoneCaseDate.Value = Date.Today
            CtrNoneCaseParties1.Bind(New SerializableList(Of PartyData))
            btnUnlink.Enabled = False
        End If
    End Sub

    Private Sub frmContracts_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenContracts = False
    End Sub

    ''' <summary>Reads the work, its parties and its folders back and shows them.</summary>
    Private Sub GetContract(ByVal intCode As Long?)
        Dim lstData As SerializableList(Of ContractData) = ContractCls.Sql_Get_Contract_ById(intCode)
        If lstData Is Nothing OrElse lstData.Count = 0 Then Exit Sub
        lstContractData = lstData
        Dim objData As ContractData = lstData(0)
        _intContractCode = objData.intContractCode
        lblContractNo.Text = objData.intContractCode
        cboContractType.SelectedValue = objData.intContractType
        cboContractTypeSub.SelectedValue = objData.intContractType_Sub
        txtClocation.Text = objData.strContractName
        txtContractNote.Text = objData.strContractNote
        cboDepartments.SelectedValue = objData.intContractDepartment
        cboGovProc.SelectedValue = objData.intContractGovProc
        If objData.dtmContractDate.HasValue Then dtpNoneCaseDate.Value = objData.dtmContractDate.Value
        If objData.dtmWarningDate.HasValue Then dtpWarningDate.value = objData.dtmWarningDate.Value
        swReject.Checked = objData.intContract_IsRejected = 1
        txtRequestNo.Text = objData.strContract_RequestNo
        cboCourtType.SelectedValue = objData.intContract_Court
        cboCity.SelectedValue = objData.intContract_Location
        If objData.intCaseCode.HasValue Then
            objCaseData = New CaseData With {.intCaseCode = objData.intCaseCode, .strCaseName = objData.strCaseName}
        Else
            objCaseData = Nothing
        End If
        txtLinkedCase.Text = objData.strCaseName
        btnUnlink.Enabled = objCaseData IsNot Nothing

        Dim lstParties As SerializableList(Of PartyData) = Nothing
        ContractService.GetContractDetails(objData.intContractCode, Globals.FilesTypeLocations.Contracts_Work, lstParties, lstContract_FTP)
        CtrNoneCaseParties1.intContractCode = objData.intContractCode
        CtrNoneCaseParties1.Bind(lstParties)
        UC_FTP_Folders1.intRelatedCode = objData.intContractCode
        UC_FTP_Folders1.Bind(lstContract_FTP)
    End Sub

    ''' <summary>The work as the screen shows it, for Sql_Contract_Trans.</summary>
    Private Sub FillDataObject()
        objExecutionMethodData = New ContractData
        objExecutionMethodData.strOpr = If(_intContractCode.HasValue, "Update", "Add")
        objExecutionMethodData.intContractCode = _intContractCode
        objExecutionMethodData.intContractType = cboContractType.SelectedValue
        If cboContractTypeSub.SelectedValue > 0 Then objExecutionMethodData.intContractType_Sub = cboContractTypeSub.SelectedValue
        objExecutionMethodData.strContractName = txtClocation.Text
        objExecutionMethodData.strContractNote = txtContractNote.Text
        If cboDepartments.SelectedValue > 0 Then objExecutionMethodData.intContractDepartment = cboDepartments.SelectedValue
        If cboGovProc.SelectedValue > 0 Then objExecutionMethodData.intContractGovProc = cboGovProc.SelectedValue
        objExecutionMethodData.dtmContractDate = dtpNoneCaseDate.Value
        objExecutionMethodData.dtmWarningDate = dtpWarningDate.value
        objExecutionMethodData.intParticipantCode = ctrPartyName.intParticipantId
        objExecutionMethodData.intContract_IsRejected = If(swReject.Checked, 1, 0)
        objExecutionMethodData.strContract_RequestNo = txtRequestNo.Text
        If cboCourtType.SelectedValue > 0 Then objExecutionMethodData.intContract_Court = cboCourtType.SelectedValue
        If cboCity.SelectedValue > 0 Then objExecutionMethodData.intContract_Location = cboCity.SelectedValue
        If objCaseData IsNot Nothing Then objExecutionMethodData.intCaseCode = objCaseData.intCaseCode
        objExecutionMethodData.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode
    End Sub

    ''' <summary>
    ''' A work needs its type. The work is written first; its parties and folders then go in one
    ''' transaction under its code, and the screen shows the work as read back.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If Not cboContractType.SelectedValue > 0 Then
            MessageShowCls.ShowInfo(Dalvatra.RequiredField)
            cboContractType.Focus()
            Exit Sub
        End If
        FillDataObject()
        Dim lstSaved As SerializableList(Of ContractData) = ContractCls.Sql_Contract_Trans(objExecutionMethodData)
        If lstSaved Is Nothing OrElse lstSaved.Count = 0 Then
            MessageShowCls.ShowError(Dalvatra.ErrorMsg)
            Exit Sub
        End If
        _intContractCode = lstSaved(0).intContractCode
        Dim lstFolders As SerializableList(Of FTP_FolderData) = If(UC_FTP_Folders1.lstFTP_FolderData_To_Save, New SerializableList(Of FTP_FolderData))
        If ContractService.SaveContract(CInt(_intContractCode), CtrNoneCaseParties1.lstPartyData, lstFolders) Then
            objEnumSelectedOperation = Globals.LookUpOperationEnm.Update
            GetContract(_intContractCode)
            MustSave(False)
            MessageShowCls.ShowSuccess(Dalvatra.SaveSucessfully)
        Else
            MessageShowCls.ShowError(Dalvatra.ErrorMsg)
        End If
    End Sub

#Region "Case link"
    ''' <summary>Both open the case search pop-up; the chosen case comes back in ShowDailogClosed.</summary>
    Private Sub btnGetCase_Click(sender As Object, e As EventArgs) Handles btnGetCase.Click, CtrScreenOpener1.btnOpenFrom
        CtrScreenOpener1.ScreenLookupType = ctrScreenOpener.LookupEnum.CaseSearchPopup
    End Sub

    ''' <summary>Shows the chosen case; a saved work is linked to it at once, a new one when saved.</summary>
    Private Sub CtrScreenOpener1_ShowDailogClosed(iLookupEnum As ctrScreenOpener.LookupEnum, ObjSendBaseData As BaseData, objlstData As Object) Handles CtrScreenOpener1.ShowDailogClosed
        If Not TypeOf ObjSendBaseData Is CaseData Then Exit Sub
        objCaseData = ObjSendBaseData
        txtLinkedCase.Text = objCaseData.strCaseName
        If _intContractCode.HasValue Then lstContractData = ContractCls.Sql_Contract_Link_By_CaseCode(objCaseData.intCaseCode, _intContractCode)
        btnUnlink.Enabled = True
    End Sub

    Private Sub btnUnlink_Click(sender As Object, e As EventArgs) Handles btnUnlink.Click
        If _intContractCode.HasValue Then lstContractData = ContractCls.Sql_Contract_Link_By_CaseCode(Nothing, _intContractCode)
        objCaseData = Nothing
        txtLinkedCase.Text = ""
        btnUnlink.Enabled = False
    End Sub
#End Region

#Region "Combos"
    ''' <summary>The sub types of the chosen type.</summary>
    Private Sub cboContractType_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboContractType.cboLookUpIndexChanged
        cboContractTypeSub.intCourtType = cboContractType.SelectedValue
        cboContractTypeSub.Fill()
    End Sub

    ''' <summary>The sub type is the work's Word template (its code is the template's number).</summary>
    Private Sub cboContractTypeSub_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboContractTypeSub.cboLookUpIndexChanged
        If cboContractTypeSub.SelectedValue > 0 Then
            _objenumTemplate = CType(cboContractTypeSub.SelectedValue, TemplateNames)
        Else
            _objenumTemplate = TemplateNames.None
        End If
    End Sub

    ''' <summary>The parties' types go with the court type, as on the case screen.</summary>
    Private Sub cboCourtType_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboCourtType.cboLookUpIndexChanged
        CtrNoneCaseParties1.intCourttype = cboCourtType.SelectedValue
    End Sub

    ''' <summary>The procedures of the chosen department.</summary>
    Private Sub cboDepartments_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboDepartments.cboLookUpIndexChanged
        cboGovProc.intDepartmentCode = cboDepartments.SelectedValue
        cboGovProc.Fill()
    End Sub
#End Region

#Region "Template"
    ''' <summary>Fills the sub type's template from the work and its parties and saves it (OpenDocument).</summary>
    Private Sub btnOpenTemplate_Click(sender As Object, e As EventArgs) Handles btnOpenTemplate.Click
        RetiveTemplateName(_objenumTemplate, "")
        OpenDocument()
    End Sub

    ''' <summary>Opens the sub type's template itself.</summary>
    Private Sub GunaButton1_Click(sender As Object, e As EventArgs) Handles GunaButton1.Click
        RetiveTemplateName(_objenumTemplate, "")
        Try
            If strTempleFileName <> "" Then System.Diagnostics.Process.Start(strTempleFileName)
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Must save"
    Private Sub UC_FTP_Folders1_btnMustSave(blnMustSave As Boolean) Handles UC_FTP_Folders1.btnMustSave
        MustSave(blnMustSave)
    End Sub

    Private Sub UC_FTP_Folders1_evHideParentSaveButton(blnMustSave As Boolean) Handles UC_FTP_Folders1.evHideParentSaveButton
        btnSave.Enabled = Not blnMustSave
    End Sub

    Private Sub CtrNoneCaseParties1_evParty_PartyDataChanged() Handles CtrNoneCaseParties1.evParty_PartyDataChanged
        MustSave(True)
    End Sub

    ''' <summary>The save button turns orange while there are unsaved changes.</summary>
    Private Sub MustSave(bln As Boolean)
        UC_FTP_Folders1.MustSave_Lbl_Msgs = bln
        btnSave.BaseColor = If(bln, Color.Orange, Color.White)
        btnSave.BackColor = btnSave.BaseColor
        btnSave.Refresh()
    End Sub
#End Region

End Class
