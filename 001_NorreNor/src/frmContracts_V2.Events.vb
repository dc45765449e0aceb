Imports Common
Imports DAL

' frmContracts_V2's listed events, as its twin frmContracts handles them (callers open frmContracts): the
' case link, the sub type's Word template, the combos' cascades and the must-save colouring.
Partial Public Class frmContracts_V2

    ''' <summary>Both open the case search pop-up; the chosen case comes back in ShowDailogClosed.</summary>
    Private Sub btnGetCase_Click(sender As Object, e As EventArgs) Handles btnGetCase.Click, CtrScreenOpener1.btnOpenFrom
        CtrScreenOpener1.ScreenLookupType = ctrScreenOpener.LookupEnum.CaseSearchPopup
    End Sub

    ''' <summary>Shows the chosen case; a saved work is linked to it at once.</summary>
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

    Private Sub cboCourtType_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboCourtType.cboLookUpIndexChanged
        CtrNoneCaseParties1.intCourttype = cboCourtType.SelectedValue
    End Sub

    Private Sub cboDepartments_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboDepartments.cboLookUpIndexChanged
        cboGovProc.intDepartmentCode = cboDepartments.SelectedValue
        cboGovProc.Fill()
    End Sub

    Private Sub btnOpenTemplate_Click(sender As Object, e As EventArgs) Handles btnOpenTemplate.Click
        RetiveTemplateName(_objenumTemplate, "")
        OpenDocument()
    End Sub

    Private Sub GunaButton1_Click(sender As Object, e As EventArgs) Handles GunaButton1.Click
        RetiveTemplateName(_objenumTemplate, "")
        Try
            If strTempleFileName <> "" Then System.Diagnostics.Process.Start(strTempleFileName)
        Catch ex As Exception
        End Try
    End Sub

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

End Class
