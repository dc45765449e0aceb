Imports Common

''' <summary>
''' "بحث المالية": the money rows (fees and expenses of the cases and works) of the money record, party, paid
''' state, fee or expense, due dates and year chosen; a double click opens the row's money in frmGenFin.
''' </summary>
Partial Public Class frmSearchMoneyAdv

    Public lstMoneyData As New SerializableList(Of CaseFinFeesData)

    Private Sub frmSearchMoneyAdv_Load(sender As Object, e As EventArgs) Handles Me.Load
        strSetScreenName = "بحث المالية"
        For intYear As Integer = Date.Today.Year To Date.Today.Year - 9 Step -1
            cboYear.Items.Add(intYear)
        Next
        cboPaid.SelectedIndex = 0
        cboIsFee.SelectedIndex = 0
        cboYear.SelectedIndex = 0
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        ' Paid and type: index 1 is 1 (paid, fee), index 2 is 0, "all" is -1.
        Dim obj As New CaseFinFeesData With {.strOpr = "Search", .blnIsPaid = If(cboPaid.SelectedIndex = 0, -1, 2 - cboPaid.SelectedIndex),
                                             .IsFee = If(cboIsFee.SelectedIndex = 0, -1, 2 - cboIsFee.SelectedIndex)}
        If txtCaseMoneyRecord.Text.Trim <> "" Then obj.strCaseMoneyCode = txtCaseMoneyRecord.Text.Trim
        If Not ctrPartyName.blnIsEmpty() Then obj.intPartyCode = ctrPartyName.intParticipantId
        If dtpFrm.Checked Then obj.dtmDueDateFrom = dtpFrm.Value.Date
        If dtpTo.Checked Then obj.dtmDueDateTo = dtpTo.Value.Date
        If cboYear.SelectedIndex > 0 Then obj.intYearSearchDB = cboYear.SelectedItem
        lstMoneyData = If(DAL.CaseFinancialCls.Sql_CaseMoneyRecored_Search(obj), New SerializableList(Of CaseFinFeesData))
        dgvExecutionMethod.DataSource = Nothing
        dgvExecutionMethod.DataSource = lstMoneyData
        lblCount.Text = "No of Records: " & lstMoneyData.Count
    End Sub

    ''' <summary>A row chosen: the money of its party (of its case money record, when it has one) in frmGenFin.</summary>
    Private Sub dgvExecutionMethod_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvExecutionMethod.CellDoubleClick
        If e.RowIndex < 0 OrElse GlobalCls.IsOpenGenMoney Then Exit Sub
        Dim obj As CaseFinFeesData = CType(dgvExecutionMethod.Rows(e.RowIndex).DataBoundItem, CaseFinFeesData)
        GlobalCls.IsOpenGenMoney = True
        Dim GenMoneyForm As New frmGenFin With {.BlnIsLookUp = True, .bln_Is_Case_Fin = Not String.IsNullOrEmpty(obj.strCaseMoneyCode),
            .strCaseMoneyCode = obj.strCaseMoneyCode, .strPartyMoneyCode = obj.strPartyMoneyCode, .intPartyCode_sended = obj.intPartyCode,
            .intCaseCode = obj.intCaseID, .intContractCode = obj.intContractCode}
        ' As a lookup frmGenFin fetches at once, by its money record, party and related-to boxes.
        GenMoneyForm.txtSelectedData.Text = obj.strCaseMoneyCode
        GenMoneyForm.ctrPartyName.txtUserFullName.Text = obj.strPartyName
        GenMoneyForm.txtMoneyRelatedTo.Text = obj.strMoneyDesc
        GenMoneyForm.ShowDialog()
    End Sub

    Private Sub frmSearchMoneyAdv_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenSearchCaseMoney = False
    End Sub
End Class
