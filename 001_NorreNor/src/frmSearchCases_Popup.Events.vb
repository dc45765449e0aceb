' The handlers frmSearchCases_Popup's events call for and no file joined or held, as its twin frmSearchCases has
' them (here the grid is a DataGridView, paged by FillGridPagingMethod, beside its own grid of the counts).
Partial Public Class frmSearchCases_Popup

    Private Sub frmSearchCases_Popup_Load(sender As Object, e As EventArgs) Handles Me.Load
        ctrCaseNoCreate.Initiate()
        cboCaseStatus.Fill()
        cboCaseType.Fill()
        cboParticipantType.Items.AddRange({"الجميع", "الموكل", "الخصم", "محامي"})
        cboParticipantType.SelectedIndex = 0
        CtrRowCounter1.CountableGrid = dgvExecutionMethod
        chkTel_CheckedChanged(Nothing, Nothing)
        intPageNo = 0
    End Sub

    Private Sub frmSearchCases_Popup_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        dgvExecutionMethod.ClearSelection()
        intPageNo = 0
        intPageCount = 1
    End Sub

    Private Sub frmSearchCases_Popup_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenSearchCase_Popup = False
    End Sub

    ''' <summary>The first tab's fields (number, status, type, dates, party, custom field).</summary>
    Private Function objCaseFilter() As CaseData
        Dim objSearch As New CaseData
        objSearch.strOpr = "Search"
        objSearch.intLocation = ctrCaseNoCreate.intCityCode
        objSearch.intCourtType = CLng(ctrCaseNoCreate.cboCourtType.SelectedValue)
        If IsNumeric(ctrCaseNoCreate.txtSerial.Text) Then objSearch.intSerial = CLng(ctrCaseNoCreate.txtSerial.Text)
        If IsNumeric(ctrCaseNoCreate.txtYear.Text) Then objSearch.intYear = CLng(ctrCaseNoCreate.txtYear.Text)
        objSearch.intCaseStatusCode = CLng(cboCaseStatus.SelectedValue)
        objSearch.intCaseTypeCode = CLng(cboCaseType.SelectedValue)
        If dtpFrm.Checked Then objSearch.dtmCaseDate = dtpFrm.value.Date
        If dtpTo.Checked Then objSearch.dtmToCasedDate = dtpTo.value.Date
        If ctrPartyName.txtUserFullName.Text.Trim <> "" AndAlso ctrPartyName.objCustomPaticipantData IsNot Nothing Then
            objSearch.intParticipantCode = ctrPartyName.objCustomPaticipantData.intParticipantCode
        End If
        If txtSearchCustomField.Text.Trim <> "" Then objSearch.strSearchCustom = txtSearchCustomField.Text.Trim
        Return objSearch
    End Function

    ''' <summary>A name part or phone as the search takes it: Nothing when blank.</summary>
    Private Shared Function strFilter(ByVal strText As String) As String
        Return If(strText.Trim = "", Nothing, strText.Trim)
    End Function

    ''' <summary>Runs the search of the tab shown (cases, parties or judges) and shows its first page.</summary>
    Private Sub FillExecutionMethodSearch(ByVal objSearch As CaseData)
        Try
            Dim lst As SerializableList(Of CaseData)
            If objSearch IsNot Nothing Then
                lst = DAL.CaseCls.SearchByCase(objSearch)
            ElseIf tbSearch.SelectedTab Is TabPage3 Then
                lst = DAL.CaseCls.SearchByJudge(New CaseData With {.strFirstName = strFilter(txtJFirstName.Text),
                    .strSecondName = strFilter(txtJSecondName.Text), .strThirdName = strFilter(txtJThirdName.Text),
                    .strFamilyName = strFilter(txtJFamilyName.Text)})
            Else
                objSearch = New CaseData With {.intSrhPartytype = cboParticipantType.SelectedIndex}
                If chkTel.Checked Then
                    objSearch.strTel = strFilter(txtSrhTel.Text)
                Else
                    objSearch.strFirstName = strFilter(txtFirstName.Text)
                    objSearch.strSecondName = strFilter(txtSecondName.Text)
                    objSearch.strThirdName = strFilter(txtThirdname.Text)
                    objSearch.strFamilyName = strFilter(txtFamilyName.Text)
                End If
                lst = DAL.CaseCls.SearchByParty(objSearch)
            End If
            lstTempPaging = If(lst, New SerializableList(Of CaseData))
            intPageCount = Math.Max(1, CLng(Math.Ceiling(lstTempPaging.Count / 50.0)))
            intPageNo = 0
            CtrRowCounter1.strTotalRowNumber = lstTempPaging.Count.ToString
            dgvExecutionMethod.BringToFront()
            FillGridPagingMethod()
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        If intPageNo.Value < intPageCount.Value - 1 Then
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

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        FillExecutionMethodSearch(If(tbSearch.SelectedTab Is TabPage1, objCaseFilter(), Nothing))
    End Sub

    ''' <summary>"جرد القضايا": the first tab's cases counted by year, status, type and court, in their grid.</summary>
    Private Sub btnSearchGroup_Click(sender As Object, e As EventArgs) Handles btnSearchGroup.Click
        lstCaseGroupSum = DAL.CaseCls.SearchByCase_Group_SUM(objCaseFilter())
        dgvExecutionMethodGroup.AutoGenerateColumns = False
        dgvExecutionMethodGroup.DataSource = lstCaseGroupSum
        dgvExecutionMethodGroup.BringToFront()
        CtrOpenReport3.Visible = lstCaseGroupSum IsNot Nothing
    End Sub

    Private Sub ctrPartyName_btnOpenPartyClosed() Handles ctrPartyName.btnOpenPartyClosed
        btnClearParty.Visible = True
    End Sub

    ''' <summary>"هاتف": the party is searched by phone instead of by its name parts.</summary>
    Private Sub chkTel_CheckedChanged(sender As Object, e As EventArgs) Handles chkTel.CheckedChanged
        tblNames.Enabled = Not chkTel.Checked
        txtSrhTel.Enabled = chkTel.Checked
    End Sub

    Private Sub dgvExecutionMethod_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvExecutionMethod.CellMouseClick
        ' A header click sorts the page by that column, the other way each time.
        If e.RowIndex = -1 AndAlso e.ColumnIndex > -1 Then
            GridUtilCls.SortGrid(dgvExecutionMethod, dgvExecutionMethod.Columns(e.ColumnIndex), GridUtilCls.objGetInvertColumnOrder(dgvExecutionMethod, e.ColumnIndex))
        End If
    End Sub

    ''' <summary>The row double-clicked goes back to the lookup's caller, or opens in frmCase (DoubleClick stays
    ''' unjoined: it would run for the same double-click).</summary>
    Private Sub dgvExecutionMethod_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvExecutionMethod.CellMouseDoubleClick
        If e.RowIndex < 0 OrElse dgvExecutionMethod.CurrentRow Is Nothing Then Exit Sub
        Dim objCase As CaseData = TryCast(dgvExecutionMethod.CurrentRow.DataBoundItem, CaseData)
        If objCase Is Nothing OrElse Not objCase.intCaseCode.HasValue Then Exit Sub
        If BlnIsLookUp Then
            objSelectedBaseData = objCase
            Me.Close()
        ElseIf Not GlobalCls.IsOpenCase Then
            GlobalCls.IsOpenCase = True
            CaseForm = New frmCase
            CaseForm.enmFormType = frmCase.FormType.Add
            CaseForm.intCaseCode_Sened = objCase.intCaseCode
            CaseForm.ShowDialog()
        End If
    End Sub

    Private Sub CtrOpenReport1_btnOpenFrom(sender As Object, e As EventArgs) Handles CtrOpenReport1.btnOpenFrom
        CtrOpenReport1.lstBaseData = lstTempPaging
        CtrOpenReport1.strReportName = "rptSearchCaseResults.rdlc"
        CtrOpenReport1.ScreenLookupType = ctrOpenReport.LookupEnum.Cases
    End Sub

End Class
