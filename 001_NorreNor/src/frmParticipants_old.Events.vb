' frmParticipants_old, the older twin of frmParticipants: nothing opens it (its callers use frmParticipants),
' so its handlers are frmParticipants' jobs in their plainest form. tblTel.Paint stays unjoined (nothing to paint).
Imports Common
Imports Common.Globals
Imports DAL

Partial Class frmParticipants_old

    Private ReadOnly Property objEnumSelectedOperation As LookUpOperationEnm
        Get
            Return _objEnumSelectedOperation
        End Get
    End Property

    Private Sub frmParticipants_old_Load(sender As Object, e As EventArgs) Handles Me.Load
        cboParticipantType.Fill()
        CtrEditDeleteAdd1.btnSelectVisible = BlnIsLookUp
        FillGrid(ParticipantCls.Sql_Party_Trans(New ParticipantData With {.strOpr = "Select"}))
        ClearForm()
    End Sub

    Private Sub frmParticipants_old_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenParticipant = False
    End Sub

    ''' <summary>The list found, shown a page (50 rows) at a time.</summary>
    Private Sub FillGrid(ByVal lst As SerializableList(Of ParticipantData))
        lstTempPaging = If(lst, New SerializableList(Of ParticipantData))
        _intPageNo = 0
        _intPageCount = Math.Max(1, CLng(Math.Ceiling(lstTempPaging.Count / 50.0)))
        ShowPage()
    End Sub

    Private Sub ShowPage()
        lstParticipantData = SerializableList(Of ParticipantData).GetPaging(lstTempPaging, CInt(_intPageNo), 50)
        dgvExecutionMethod.AutoGenerateColumns = False
        dgvExecutionMethod.DataSource = New SortableBindingList(Of ParticipantData)(lstParticipantData)
        dgvExecutionMethod.ClearSelection()
        CtrRowCounter1.strTotalRowNumber = lstTempPaging.Count
        lblPageNo.Text = (_intPageNo + 1) & " / " & _intPageCount
    End Sub

    ''' <summary>Back to browsing: the fields emptied and locked, the list and its buttons on.</summary>
    Private Sub ClearForm()
        For Each txt In {txtFirstName, txtSecondName, txtThirdname, txtFamilyName, txtMoneyRecored, txtSocialNo, txtMobOne, txtMobTwo, txtMobThree,
                         txtOfcOne, txtOfcTwo, txtOfcThree, txtHomeOne, txtHomeTwo, txtHomeThree, txtwebSite, txtMail, txtPBOX, txtAddress, txtNote, txtPBoxCode, txtFax, txtSrhTel}
            txt.Text = ""
        Next
        cboParticipantType.SelectedValue = -1
        chkActive.chkActive.Checked = False
        _objEnumSelectedOperation = LookUpOperationEnm.None
        EnableDisableFormObjects(True)
    End Sub

    Private Sub EnableDisableFormObjects(ByVal iblnBool As Boolean)
        CtrEditDeleteAdd1.Enabled = iblnBool
        dgvExecutionMethod.Enabled = iblnBool
        tcParticipantInfo.Enabled = Not iblnBool
        tblNames.Enabled = Not iblnBool
        cboParticipantType.Enabled = Not iblnBool
        CtrSaveCancle1.Visible = Not iblnBool
        CtrEditDeleteAdd1.btnUpdateEnabled = False
        CtrEditDeleteAdd1.btnDeleteEnabled = False
        CtrEditDeleteAdd1.btnSelectEnabled = False
    End Sub

    Private Sub BindingData()
        Dim obj As ParticipantData = lstParticipantData(dgvExecutionMethod.SelectedRows(0).Index)
        txtFirstName.Text = obj.strFirstName
        txtSecondName.Text = obj.strSecondName
        txtThirdname.Text = obj.strThirdName
        txtFamilyName.Text = obj.strFamilyName
        txtMoneyRecored.Text = obj.strMoneyRecord
        txtSocialNo.Text = obj.strSocial_NO
        cboParticipantType.SelectedValue = obj.intParticipantType
        chkActive.chkActive.Checked = (obj.intActive = 1)
        txtMobOne.Text = obj.strMobOne
        txtMobTwo.Text = obj.strMobTwo
        txtMobThree.Text = obj.strMobThird
        txtOfcOne.Text = obj.strOfcOne
        txtOfcTwo.Text = obj.strOfcTwo
        txtOfcThree.Text = obj.strOfcThird
        txtHomeOne.Text = obj.strHomeOne
        txtHomeTwo.Text = obj.strHomeTwo
        txtHomeThree.Text = obj.strHomeThird
        txtwebSite.Text = obj.strWebSite
        txtMail.Text = obj.strMail
        txtPBOX.Text = obj.strPBox
        txtAddress.Text = obj.strAddress
        txtNote.Text = obj.strNote
        txtFax.Text = obj.strFax
        txtPBoxCode.Text = obj.strPBoxCode
    End Sub

    Private Sub FillDataObject(ByVal strOpr As String)
        objExecutionMethodData = New ParticipantData With {.strOpr = strOpr,
            .strFirstName = txtFirstName.Text.Trim, .strSecondName = txtSecondName.Text.Trim, .strThirdName = txtThirdname.Text.Trim,
            .strFamilyName = txtFamilyName.Text.Trim, .strMoneyRecord = txtMoneyRecored.Text, .strSocial_NO = txtSocialNo.Text,
            .intParticipantType = cboParticipantType.SelectedValue, .intActive = If(chkActive.chkActive.Checked, 1, 0),
            .strMobOne = txtMobOne.Text, .strMobTwo = txtMobTwo.Text, .strMobThird = txtMobThree.Text,
            .strOfcOne = txtOfcOne.Text, .strOfcTwo = txtOfcTwo.Text, .strOfcThird = txtOfcThree.Text,
            .strHomeOne = txtHomeOne.Text, .strHomeTwo = txtHomeTwo.Text, .strHomeThird = txtHomeThree.Text,
            .strWebSite = txtwebSite.Text, .strMail = txtMail.Text, .strPBox = txtPBOX.Text, .strAddress = txtAddress.Text,
            .strNote = txtNote.Text, .strFax = txtFax.Text, .strPBoxCode = txtPBoxCode.Text,
            .intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode, .intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode}
        If strOpr = "Update" OrElse strOpr = "Delete" Then
            objExecutionMethodData.intParticipantCode = lstParticipantData(dgvExecutionMethod.SelectedRows(0).Index).intParticipantCode
        End If
    End Sub

    ''' <summary>Search by the name parts, the telephone (when ticked) and the type; blank parts match any.</summary>
    Private Sub SearchExemethod()
        FillDataObject("Search")
        With objExecutionMethodData
            If .strFirstName = "" Then .strFirstName = Nothing
            If .strSecondName = "" Then .strSecondName = Nothing
            If .strThirdName = "" Then .strThirdName = Nothing
            If .strFamilyName = "" Then .strFamilyName = Nothing
        End With
        If chkTel.chkActive.Checked AndAlso txtSrhTel.Text.Trim <> "" Then objExecutionMethodData.strSrhTel = txtSrhTel.Text.Trim
        objExecutionMethodData.intSrhPartytype = cboParticipantType.SelectedValue
        FillGrid(ParticipantCls.Sql_PartySearch_Trans(objExecutionMethodData))
        dgvExecutionMethod.Enabled = True
    End Sub

    Private Sub SaveExecutionMethod(ByVal strOpr As String)
        If cboParticipantType.SelectedValue Is Nothing OrElse cboParticipantType.SelectedValue = -1 OrElse txtFirstName.Text.Trim = "" Then
            MessageShowCls.ShowDialog(Dalvatra.RequiredField, "")
            Exit Sub
        End If
        FillDataObject(strOpr)
        lstTempParticipantData = ParticipantCls.Sql_Party_Trans(objExecutionMethodData)
        If lstTempParticipantData IsNot Nothing AndAlso lstTempParticipantData.Count > 0 AndAlso lstTempParticipantData(0).intParticipantCode = -1000 Then
            MessageShowCls.ShowError(Dalvatra.NameExists)
            Exit Sub
        End If
        MessageShowCls.ShowStandard_Messeges(Dalvatra.SaveSucessfully, frmAlertSide.StatusEnum.Success)
        FillGrid(lstTempParticipantData)
        ClearForm()
    End Sub

    Private Sub CtrEditDeleteAdd1_btnAddClick(sender As Object, e As EventArgs) Handles CtrEditDeleteAdd1.btnAddClick
        ClearForm()
        _objEnumSelectedOperation = LookUpOperationEnm.Add
        EnableDisableFormObjects(False)
        chkActive.chkActive.Checked = True
        CtrSaveCancle1.btnSave.Text = "حفظ"
    End Sub

    Private Sub CtrEditDeleteAdd1_btnUpdateClick(sender As Object, e As EventArgs) Handles CtrEditDeleteAdd1.btnUpdateClick
        If dgvExecutionMethod.SelectedRows.Count = 0 Then Exit Sub
        _objEnumSelectedOperation = LookUpOperationEnm.Update
        EnableDisableFormObjects(False)
        CtrSaveCancle1.btnSave.Text = "حفظ"
    End Sub

    Private Sub CtrEditDeleteAdd1_btnDeleteClick(sender As Object, e As EventArgs) Handles CtrEditDeleteAdd1.btnDeleteClick
        If dgvExecutionMethod.SelectedRows.Count = 0 OrElse MessageShowCls.ShowDialog(Dalvatra.ConfirmDelete, "") <> DialogResult.Yes Then Exit Sub
        FillDataObject("Delete")
        ParticipantCls.Sql_Party_Trans(objExecutionMethodData)
        FillGrid(ParticipantCls.Sql_Party_Trans(New ParticipantData With {.strOpr = "Select"}))
        ClearForm()
    End Sub

    Private Sub CtrEditDeleteAdd1_btnSearchClick(sender As Object, e As EventArgs) Handles CtrEditDeleteAdd1.btnSearchClick
        ClearForm()
        _objEnumSelectedOperation = LookUpOperationEnm.Search
        EnableDisableFormObjects(False)
        CtrSaveCancle1.btnSave.Text = "بحث"
    End Sub

    Private Sub CtrEditDeleteAdd1_btnSelectClick(sender As Object, e As EventArgs) Handles CtrEditDeleteAdd1.btnSelectClick
        If Not BlnIsLookUp OrElse dgvExecutionMethod.CurrentRow Is Nothing Then Exit Sub
        lstPartySelected = New SerializableList(Of ParticipantData) From {lstParticipantData(dgvExecutionMethod.CurrentRow.Index)}
        objSelectedBaseData = lstPartySelected(0)
        objlstData = lstPartySelected
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub CtrOpenReport1_btnOpenFrom(sender As Object, e As EventArgs) Handles CtrOpenReport1.btnOpenFrom
        CtrOpenReport1.lstParticipantData = lstTempPaging
        CtrOpenReport1.lstBaseData = lstTempPaging
        CtrOpenReport1.strReportName = "rptParticipants.rdlc"
        CtrOpenReport1.ScreenLookupType = ctrOpenReport.LookupEnum.Participant
    End Sub

    Private Sub CtrSaveCancle1_btnSaveClick(sender As Object, e As EventArgs) Handles CtrSaveCancle1.btnSaveClick
        Select Case objEnumSelectedOperation
            Case LookUpOperationEnm.Add
                SaveExecutionMethod("Add")
            Case LookUpOperationEnm.Update
                SaveExecutionMethod("Update")
            Case LookUpOperationEnm.Search
                SearchExemethod()
        End Select
    End Sub

    Private Sub CtrSaveCancle1_btnCancelClick(sender As Object, e As EventArgs) Handles CtrSaveCancle1.btnCancelClick
        If CtrSaveCancle1.Affirm Then ClearForm()
    End Sub

    Private Sub btnFirst_Click(sender As Object, e As EventArgs) Handles btnFirst.Click
        _intPageNo = 0
        ShowPage()
    End Sub

    Private Sub btnPre_Click(sender As Object, e As EventArgs) Handles btnPre.Click
        If _intPageNo > 0 Then _intPageNo -= 1 : ShowPage()
    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        If _intPageNo < _intPageCount - 1 Then _intPageNo += 1 : ShowPage()
    End Sub

    Private Sub btnLast_Click(sender As Object, e As EventArgs) Handles btnLast.Click
        _intPageNo = _intPageCount - 1
        ShowPage()
    End Sub

    ''' <summary>While searching, choosing a party type lists the parties of that type (with the names typed).</summary>
    Private Sub cboParticipantType_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboParticipantType.cboLookUpIndexChanged
        If objEnumSelectedOperation = LookUpOperationEnm.Search AndAlso cboParticipantType.SelectedValue IsNot Nothing AndAlso cboParticipantType.SelectedValue <> -1 Then SearchExemethod()
    End Sub

    Private Sub dgvExecutionMethod_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvExecutionMethod.CellMouseClick
        If e.RowIndex = -1 OrElse dgvExecutionMethod.SelectedRows.Count = 0 Then Exit Sub
        BindingData()
        CtrEditDeleteAdd1.btnUpdateEnabled = True
        CtrEditDeleteAdd1.btnDeleteEnabled = True
        CtrEditDeleteAdd1.btnSelectEnabled = True
    End Sub

    Private Sub dgvExecutionMethod_DoubleClick(sender As Object, e As EventArgs) Handles dgvExecutionMethod.DoubleClick
        CtrEditDeleteAdd1_btnSelectClick(Nothing, Nothing)
    End Sub

    ''' <summary>The full name as the procedure makes it (the name parts given, by spaces) heads the party's box.</summary>
    Private Sub txtName_TextChanged(sender As Object, e As EventArgs) Handles txtFirstName.TextChanged, txtSecondName.TextChanged, txtThirdname.TextChanged, txtFamilyName.TextChanged
        Dim strFullName As String = String.Join(" ", {txtFirstName.Text, txtSecondName.Text, txtThirdname.Text, txtFamilyName.Text}.Select(Function(s) s.Trim).Where(Function(s) s <> ""))
        grpInfo.Text = If(strFullName = "", "معلومات المشاركين", strFullName)
    End Sub
End Class
