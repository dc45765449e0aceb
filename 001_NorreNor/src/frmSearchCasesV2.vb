' Lets the user page through case search results held in memory, open reports on them, and show a
' custom search field that fits the chosen case type. Each page button sets the zero-based page
' number intPageNo and then calls FillGridPagingMethod, which cuts one page from lstTempPaging and
' rebinds the grid. The grid keeps the user's sort order across pages. The report controls get
' their data list and report file when their open event fires.
Imports System.ComponentModel
Imports Common

Partial Public Class frmSearchCasesV2
    Inherits BaseForm

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        ' Moves forward only from a valid page below the last index; with a page count of 4, page
        ' 3 stays put and the grid is not refilled.
        If intPageNo.Value > -1 AndAlso intPageNo.Value < intPageCount.Value - 1 Then
            'Page no
            intPageNo = intPageNo.Value + 1
            FillGridPagingMethod()
        Else
            intPageNo = intPageNo.Value
        End If
    End Sub

    Private Sub btnPre_Click(sender As Object, e As EventArgs) Handles btnPre.Click
        ' On the first page nothing changes and the grid is not reloaded.
        If intPageNo.Value = 0 Then
            'Page no
            intPageNo = intPageNo.Value
        Else
            intPageNo = intPageNo.Value - 1
            FillGridPagingMethod()
        End If
    End Sub
    Private Sub FillGridPagingMethod()
        Try
            dgvExecutionMethod.ClearSelection()
            objExecutionMethodData = New CaseData()
            objExecutionMethodData.strOpr = "Select"

            Dim SortedCol As DataGridViewColumn = Nothing
            Dim sortOrder As ListSortDirection

            intPageNo = intPageNo
            ' Takes the page numbered intPageNo, 50 items per page, from the full result list, so
            ' lstCaseData holds only the visible page.
            lstCaseData = SerializableList(Of CaseData).GetPaging(lstTempPaging, CInt(intPageNo.Value), 50)
            SortedCol = GridUtilCls.objGetSortedColumn(dgvExecutionMethod, sortOrder)

            dgvExecutionMethod.AutoGenerateColumns = False
            dgvExecutionMethod.DataSource = New SortableBindingList(Of CaseData)(lstCaseData)

            GridUtilCls.SortGrid(dgvExecutionMethod, SortedCol, sortOrder)

            If objExecutionMethodData IsNot Nothing _
                AndAlso lstCaseData.IndexOf(objExecutionMethodData) > -1 Then
                GridUtilCls.SelectForDisplay(dgvExecutionMethod, lstCaseData.IndexOf(objExecutionMethodData), True)
            End If
            ClearForm()

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub

    Private Sub btnLast_Click(sender As Object, e As EventArgs) Handles btnLast.Click
        'Page no
        intPageNo = intPageCount.Value - 1
        FillGridPagingMethod()
    End Sub

    Private Sub btnFirst_Click(sender As Object, e As EventArgs) Handles btnFirst.Click
        'Page no
        intPageNo = 0
        FillGridPagingMethod()
    End Sub

    ''' <summary>
    ''' Only the first tab enables group search; the report control stays enabled on all three tabs.
    ''' </summary>
    Private Sub tbSearch_SelectedIndexChanged(sender As Object, e As EventArgs)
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
        ' The report gets the whole result list, not just the page shown in the grid.
        CtrOpenReport2.lstBaseData = lstTempPaging
        CtrOpenReport2.strReportName = "rptSearchCaseResults.rdlc"
        CtrOpenReport2.ScreenLookupType = ctrOpenReport.LookupEnum.Cases
    End Sub

    Private Sub CtrOpenReport3_btnOpenFrom(sender As Object, e As EventArgs) Handles CtrOpenReport3.btnOpenFrom
        ' The group report uses the group summary list rather than the case list.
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

    Private Sub frmSearchCasesV2_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
    End Sub

    Private Sub cboCaseType_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboCaseType.cboLookUpIndexChanged
        ' A value of "-1" means no case type is chosen, so the custom field is cleared and hidden.
        If cboCaseType.SelectedValue <> "-1" Then
            lblCustomLabel.Text = ""
            txtSearchCustomField.Text = ""


            ' The custom field's caption comes from the chosen lookup item's extra value; a blank
            ' caption hides both the label and its text box.
            lblCustomLabel.Text = CType(cboCaseType.cboLookupData.SelectedItem, LookupData).objLookupExtraValue.ToString()
            If lblCustomLabel.Text.Trim() = "" Then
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
