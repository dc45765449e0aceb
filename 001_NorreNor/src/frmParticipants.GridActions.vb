' frmParticipants' grid paging, the steps after an add, update or delete, and its search and select buttons.
Partial Public Class frmParticipants

    Private Property intPageNo As Nullable(Of Long)
        Get
            Return _intPageNo
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intPageNo = value
        End Set
    End Property

    ''' <summary>Shows page intPageNo of the search result (lstTempPaging) in the grid.</summary>
    Private Sub FillGridPagingMethod()
        Try
            If intPageNo Is Nothing Then intPageNo = 0
            Dim intPageSize As Integer = 20
            If lstParticipantData IsNot Nothing AndAlso lstParticipantData.PageSize.HasValue Then intPageSize = lstParticipantData.PageSize.Value
            lstParticipantData = SerializableList(Of ParticipantData).GetPaging(lstTempPaging, intPageNo, intPageSize)
            Dim objPrevCol As DataGridViewColumn = Nothing
            Dim objSortDir As System.ComponentModel.ListSortDirection
            objPrevCol = GridUtilCls.objGetSortedColumn(dgvExecutionMethod, objSortDir)
            dgvExecutionMethod.AutoGenerateColumns = False
            dgvExecutionMethod.DataSource = New SortableBindingList(Of ParticipantData)(lstParticipantData)
            GridUtilCls.SortGrid(dgvExecutionMethod, objPrevCol, objSortDir)
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub

    Private Sub AfterInsertComplete()
        CtrSaveCancle1.blnShowAsynchronousImage(False, False)
        FillExecutionMethodSearch(lstTempParticipantData)
        ClearForm()
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)
    End Sub

    Private Sub AfterUpdateComplete()
        CtrSaveCancle1.blnShowAsynchronousImage(False, False)
        FillExecutionMethodSearch(lstTempParticipantData)
        ClearForm()
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)
    End Sub

    ''' <summary>True when the party being saved is already a row of the grid under another code.</summary>
    Private Function blnCheckIfExecutionMethodExist() As Boolean
        If lstParticipantData Is Nothing OrElse objExecutionMethodData Is Nothing Then Return False
        If objEnumSelectedOperation <> LookUpOperationEnm.Add Then Return False
        For Each obj As ParticipantData In lstParticipantData
            If obj.strFirstName = objExecutionMethodData.strFirstName AndAlso obj.strSecondName = objExecutionMethodData.strSecondName _
                AndAlso obj.strThirdName = objExecutionMethodData.strThirdName AndAlso obj.strFamilyName = objExecutionMethodData.strFamilyName Then Return True
        Next
        Return False
    End Function

    Private Sub DeleteExecutedMethod()
        If dgvExecutionMethod.SelectedRows.Count = 0 Then Exit Sub
        If MessageShowCls.ShowDialog(Dalvatra.ConfirmDelete, "") <> DialogResult.Yes Then Exit Sub
        objExecutionMethodData = New ParticipantData
        FillDataObject(LookUpOperationEnm.Delete)
        lstTempParticipantData = DAL.ParticipantCls.Sql_Party_Trans(objExecutionMethodData)
        FillExecutionMethodSearch(lstTempParticipantData)
        ClearForm()
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)
    End Sub

    ''' <summary>Search: opens the fields for the search values.</summary>
    Private Sub CtrEditDeleteAdd1_btnSearchClick(ByVal sender As Object, ByVal e As EventArgs) Handles CtrEditDeleteAdd1.btnSearchClick
        ClearForm()
        objEnumSelectedOperation = LookUpOperationEnm.Search
        EnableDisableFormObjects(False)
        tblNames.Enabled = True
        CtrSaveCancle1.btnSave.Text = "بحث"
    End Sub

    ''' <summary>Lookup mode: hands the selected party back to the opener (objSelectedBaseData, and objlstData as a list of it).</summary>
    Private Sub CtrEditSearchExecutionMethod_btnSelectClick(ByVal sender As Object, ByVal e As EventArgs) Handles CtrEditDeleteAdd1.btnSelectClick
        If Not BlnIsLookUp OrElse dgvExecutionMethod.CurrentRow Is Nothing Then Exit Sub
        lstPartySelected = New SerializableList(Of ParticipantData)
        lstPartySelected.Add(lstParticipantData(dgvExecutionMethod.CurrentRow.Index))
        objSelectedBaseData = lstPartySelected(0)
        objlstData = lstPartySelected
        blnSucessOperation = True
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub ManageLicenseType()
    End Sub

End Class
