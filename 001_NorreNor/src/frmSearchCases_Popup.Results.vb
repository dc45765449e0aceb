' Shows case search results one page at a time in a grid, passes data to the report controls, and
' changes the search form when the case type changes. The first and last buttons set intPageNo and
' then call FillGridPagingMethod. That method cuts a 50-row page out of lstTempPaging into
' lstCaseData, rebinds the grid and puts back the user's sort. The results report reads the whole
' lstTempPaging list, and the group report reads lstCaseGroupSum. Picking a case type shows a
' custom search field only when that type has extra label text.
Imports Common

Partial Public Class frmSearchCases_Popup
    Inherits BaseForm

    Private Sub FillGridPagingMethod()
        Dim sortColumn As DataGridViewColumn
        Dim sortOrder As System.ComponentModel.ListSortDirection
        Try
            dgvExecutionMethod.ClearSelection()
            objExecutionMethodData = New CaseData
            objExecutionMethodData.strOpr = "Select"

            sortColumn = Nothing

            intPageNo = intPageNo
            ' Takes the page at index intPageNo from the full result list, using a page size of 50
            ' rows.
            lstCaseData = SerializableList(Of CaseData).GetPaging(lstTempPaging, CInt(intPageNo.Value), 50)

            ' Reads the current sort column and direction before DataSource is replaced, so that
            ' SortGrid can apply the same order to the new page.
            sortColumn = GridUtilCls.objGetSortedColumn(dgvExecutionMethod, sortOrder)

            dgvExecutionMethod.AutoGenerateColumns = False

            dgvExecutionMethod.DataSource = New SortableBindingList(Of CaseData)(lstCaseData)

            GridUtilCls.SortGrid(dgvExecutionMethod, sortColumn, sortOrder)

            If objExecutionMethodData IsNot Nothing Then
                If lstCaseData.IndexOf(objExecutionMethodData) > -1 Then
                    GridUtilCls.SelectForDisplay(dgvExecutionMethod, lstCaseData.IndexOf(objExecutionMethodData), True)
                End If
            End If


            ClearForm()

        Catch ex As Exception
            ' A failure while paging is logged and not rethrown, so the click handlers never see
            ' it.
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub

    Private Sub btnLast_Click(sender As Object, e As EventArgs) Handles btnLast.Click
        ' Page indexes start at zero (btnFirst uses 0), so the last page is one less than the
        ' count; for example, a count of 4 gives index 3.
        intPageNo = intPageCount.Value - 1
        FillGridPagingMethod()

    End Sub

    Private Sub btnFirst_Click(sender As Object, e As EventArgs) Handles btnFirst.Click
        intPageNo = 0
        FillGridPagingMethod()
    End Sub

    Private Sub tbSearch_SelectedIndexChanged(sender As Object, e As EventArgs)
        ' Only the first tab enables the group search button, while all three tabs keep the
        ' results report enabled.
        If tbSearch.SelectedTab.Name = TabPage1.Name Then
            CtrOpenReport2.Enabled = True
            btnSearchGroup.Enabled = True
        ElseIf tbSearch.SelectedTab.Name = TabPage2.Name Then
            CtrOpenReport2.Enabled = True
            btnSearchGroup.Enabled = False
        ElseIf tbSearch.SelectedTab.Name = TabPage3.Name Then
            CtrOpenReport2.Enabled = True
            btnSearchGroup.Enabled = False
        End If
    End Sub

    Private Sub CtrOpenReport2_btnOpenFrom(sender As Object, e As EventArgs) Handles CtrOpenReport2.btnOpenFrom
        ' The report gets the full unpaged result list, not only the 50 rows on screen.
        CtrOpenReport2.lstBaseData = lstTempPaging
        CtrOpenReport2.strReportName = "rptSearchCaseResults.rdlc"
        CtrOpenReport2.ScreenLookupType = ctrOpenReport.LookupEnum.Cases
    End Sub

    Private Sub CtrOpenReport3_btnOpenFrom(sender As Object, e As EventArgs) Handles CtrOpenReport3.btnOpenFrom
        CtrOpenReport3.lstBaseData = lstCaseGroupSum
        CtrOpenReport3.strReportName = "rptSearchCaseGroup_SUM.rdlc"
        CtrOpenReport3.ScreenLookupType = ctrOpenReport.LookupEnum.Cases
    End Sub

    Private Sub btnClearParty_Click(sender As Object, e As EventArgs) Handles btnClearParty.Click
        ctrPartyName.txtUserFullName.Text = ""

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

    End Sub

    Private Sub CtrOpenReport1_Load(sender As Object, e As EventArgs) Handles CtrOpenReport1.Load

    End Sub

    Private Sub frmSearchCases_Popup_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
    End Sub

    Private Sub cboCaseType_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboCaseType.cboLookUpIndexChanged
        ' The value "-1" takes the branch that clears and hides the custom field.
        If cboCaseType.SelectedValue <> "-1" Then
            lblCustomLabel.Text = ""
            txtSearchCustomField.Text = ""
            ' The label text comes from the selected lookup item's extra value, and blank text
            ' hides both the label and the text box in the next step.
            lblCustomLabel.Text = CType(cboCaseType.cboLookupData.SelectedItem, LookupData).objLookupExtraValue.ToString

            If lblCustomLabel.Text.Trim = "" Then
                lblCustomLabel.Visible = False
                txtSearchCustomField.Visible = False
            Else
                lblCustomLabel.Visible = True
                txtSearchCustomField.Visible = True
            End If
        Else
            lblCustomLabel.Text = ""
            txtSearchCustomField.Text = ""
            lblCustomLabel.Visible = False
            txtSearchCustomField.Visible = False

        End If

    End Sub

End Class
