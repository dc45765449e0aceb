' frmParticipants' handlers of its buttons, grid, pager and boxes.
' tblTel.Paint stays unjoined: there is nothing to paint.
Imports Common
Imports Common.Globals
Imports System.ComponentModel

Partial Public Class frmParticipants

    ''' <summary>Save runs the chosen operation: add, update or search.</summary>
    Private Sub CtrSaveCancelExecutionMethod_btnSaveClick(ByVal sender As Object, ByVal e As EventArgs) Handles CtrSaveCancle1.btnSaveClick
        Select Case objEnumSelectedOperation
            Case LookUpOperationEnm.Add
                AddExecutionMethod()
            Case LookUpOperationEnm.Update
                UpdateExecutionMethod()
            Case LookUpOperationEnm.Search
                SearchExemethod()
        End Select
    End Sub

    Private Sub CtrSaveCancelExecutionMethod_btnCancelClick(ByVal sender As Object, ByVal e As EventArgs) Handles CtrSaveCancle1.btnCancelClick
        If CtrSaveCancle1.Affirm Then
            ClearForm()
            EnableDisableFormObjects(True)
            EnableDisableUpdateDelete(False)
        End If
    End Sub

    Private Sub frmParticipants_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        dgvExecutionMethod.ClearSelection()
        If intPageCount Is Nothing Then
            intPageNo = 0
            intPageCount = 1
        End If
    End Sub

    ''' <summary>The report of the parties found (every page of the search).</summary>
    Private Sub CtrOpenReport1_btnOpenFrom(ByVal sender As Object, ByVal e As EventArgs) Handles CtrOpenReport1.btnOpenFrom
        CtrOpenReport1.lstParticipantData = lstTempPaging
        CtrOpenReport1.lstBaseData = lstTempPaging
        CtrOpenReport1.strReportName = "rptParticipants.rdlc"
        CtrOpenReport1.ScreenLookupType = ctrOpenReport.LookupEnum.Participant
    End Sub

#Region "Pager"
    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        If intPageNo.Value > -1 AndAlso intPageNo.Value < intPageCount.Value - 1 Then
            intPageNo = intPageNo.Value + 1
            FillGridPagingMethod()
        End If
    End Sub

    Private Sub btnPre_Click(sender As Object, e As EventArgs) Handles btnPre.Click
        If intPageNo.Value > 0 Then
            intPageNo = intPageNo.Value - 1
            FillGridPagingMethod()
        End If
    End Sub

    Private Sub btnLast_Click(sender As Object, e As EventArgs) Handles btnLast.Click
        intPageNo = intPageCount.Value - 1
        FillGridPagingMethod()
    End Sub

    Private Sub btnFirst_Click(sender As Object, e As EventArgs) Handles btnFirst.Click
        intPageNo = 0
        FillGridPagingMethod()
    End Sub
#End Region

    ''' <summary>While searching, choosing a party type lists the parties of that type (with the names typed).</summary>
    Private Sub cboParticipantType_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboParticipantType.cboLookUpIndexChanged
        If objEnumSelectedOperation <> LookUpOperationEnm.Search OrElse enumSearchFromDash <> SearchFromDashBoard.Non OrElse lstParticipantData Is Nothing Then Exit Sub
        If cboParticipantType.SelectedValue Is Nothing OrElse cboParticipantType.SelectedValue = -1 Then Exit Sub
        objExecutionMethodData = New ParticipantData
        FillDataObject(LookUpOperationEnm.Search)
        intPageNo = 0
        FillExecutionMethodSearch(Nothing)
    End Sub

    ''' <summary>The full name as the procedure makes it (the name parts given, by spaces) heads the party's box.</summary>
    Private Sub txtName_TextChanged(sender As Object, e As EventArgs) Handles txtFirstName.TextChanged, txtSecondName.TextChanged, txtThirdname.TextChanged, txtFamilyName.TextChanged
        Dim strFullName As String = String.Join(" ", {txtFirstName.Text, txtSecondName.Text, txtThirdname.Text, txtFamilyName.Text}.Select(Function(s) s.Trim).Where(Function(s) s <> ""))
        grpInfo.Text = If(strFullName = "", "معلومات المشاركين", strFullName)
    End Sub

    ''' <summary>A row shows its party (its files column opens the party's files); a header sorts.</summary>
    Private Sub dgvExecutionMethod_CellMouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles dgvExecutionMethod.CellMouseClick
        Try
            If e.RowIndex <> -1 Then
                If dgvExecutionMethod.SelectedCells.Count > 0 Then
                    EnableDisableUpdateDelete(True)
                    BindingData(-2)
                Else
                    EnableDisableUpdateDelete(False)
                End If
                If e.ColumnIndex > -1 AndAlso dgvExecutionMethod.Columns(e.ColumnIndex) Is PFiles AndAlso GlobalCls.IsOpenPartyFiles = False Then
                    GlobalCls.IsOpenPartyFiles = True
                    PartyFileForm = New frmPartyFiles
                    PartyFileForm.intPartyCode = lstParticipantData(e.RowIndex).intParticipantCode
                    PartyFileForm.SendedPartyName = lstParticipantData(e.RowIndex).strFullName
                    PartyFileForm.InitiateFileForm()
                    PartyFileForm.ShowDialog()
                End If
            ElseIf e.ColumnIndex > -1 Then
                Dim lsordercurrent As ListSortDirection = GridUtilCls.objGetInvertColumnOrder(dgvExecutionMethod, e.ColumnIndex)
                Dim objlastSelctd As ParticipantData = Nothing
                If dgvExecutionMethod.SelectedRows.Count <> 0 Then objlastSelctd = CType(dgvExecutionMethod.SelectedRows(0).DataBoundItem, ParticipantData)
                GridUtilCls.SortGrid(dgvExecutionMethod, dgvExecutionMethod.Columns(e.ColumnIndex), lsordercurrent)
                If objlastSelctd IsNot Nothing AndAlso lstParticipantData.IndexOf(objlastSelctd) > -1 Then
                    GridUtilCls.SelectForDisplay(dgvExecutionMethod, lstParticipantData.IndexOf(objlastSelctd), True)
                Else
                    dgvExecutionMethod.ClearSelection()
                End If
            End If
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub
End Class
