' The case search's handlers: the dashboard presets on opening, the search of each tab, the pager, the
' chosen case opened in frmCase or handed back to a lookup.
Imports Syncfusion.WinForms.DataGridConverter

Partial Public Class frmSearchCases

    Private intPageNo As Long
    Private intPageCount As Long = 1

    Private Sub frmSearchCases_Load(sender As Object, e As EventArgs) Handles Me.Load
        ctrCaseNoCreate.Initiate()
        cboCaseStatus.Fill()
        cboCaseType.Fill()
        cboParticipantType.Items.AddRange({"الجميع", "الموكل", "الخصم", "محامي"})
        cboParticipantType.SelectedIndex = 0
        chkTel_CheckedChanged(Nothing, Nothing)
        ' A client's cases open with the client as the party filter, which the X button clears.
        If objTheParty IsNot Nothing Then
            ctrPartyName.objCustomPaticipantData = objTheParty
            ctrPartyName.txtUserFullName.Text = objTheParty.strFullName
            btnClearParty.Visible = True
        End If
        If enumSearchFromDash <> SearchFromDashBoard.None Then
            FillExecutionMethodSearch(objCaseFilter())
            ' Later searches take the fields alone.
            enumSearchFromDash = SearchFromDashBoard.None
            intDBYear = Nothing
        End If
    End Sub

    Private Sub frmSearchCases_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenSearchCase = False
    End Sub

    ''' <summary>The first tab's fields (number, status, type, dates, party, custom field) and the dashboard's preset.</summary>
    Private Function objCaseFilter() As CaseData
        Dim objSearch As New CaseData
        Select Case enumSearchFromDash
            Case SearchFromDashBoard.ClosedOnly, SearchFromDashBoard.ClosedAndyear
                objSearch.strOpr = "Closed"
            Case SearchFromDashBoard.OpenOnly, SearchFromDashBoard.OpenandYear
                objSearch.strOpr = "Open"
            Case SearchFromDashBoard.SearchFromHomeCases
                objSearch.strOpr = "ThisMonth"
            Case Else
                objSearch.strOpr = "Search"
        End Select
        objSearch.intYearSearchDB = intDBYear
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
            lblCount.Text = "No of Records: " & lstTempPaging.Count.ToString
            CtrRowCounter1.strTotalRowNumber = lstTempPaging.Count.ToString
            FillGridPagingMethod()
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub

    ''' <summary>Shows the 50 rows of page intPageNo.</summary>
    Private Sub FillGridPagingMethod()
        lstCaseData = SerializableList(Of CaseData).GetPaging(lstTempPaging, CInt(intPageNo), 50)
        dgvExecutionMethod.DataSource = lstCaseData
        lblPageNo.Text = (intPageNo + 1).ToString & " / " & intPageCount.ToString
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        FillExecutionMethodSearch(If(tbSearch.SelectedTab Is TabPage1, objCaseFilter(), Nothing))
    End Sub

    Private Sub btnFirst_Click(sender As Object, e As EventArgs) Handles btnFirst.Click
        intPageNo = 0
        FillGridPagingMethod()
    End Sub

    Private Sub btnPre_Click(sender As Object, e As EventArgs) Handles btnPre.Click
        If intPageNo > 0 Then
            intPageNo -= 1
            FillGridPagingMethod()
        End If
    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        If intPageNo < intPageCount - 1 Then
            intPageNo += 1
            FillGridPagingMethod()
        End If
    End Sub

    Private Sub btnLast_Click(sender As Object, e As EventArgs) Handles btnLast.Click
        intPageNo = intPageCount - 1
        FillGridPagingMethod()
    End Sub

    ''' <summary>"جرد القضايا": the first tab's cases counted by year, status, type and court, for its report.</summary>
    Private Sub btnSearchGroup_Click(sender As Object, e As EventArgs) Handles btnSearchGroup.Click
        lstCaseGroupSum = DAL.CaseCls.SearchByCase_Group_SUM(objCaseFilter())
        CtrOpenReport3.Visible = lstCaseGroupSum IsNot Nothing
    End Sub

    Private Sub btnClearParty_Click(sender As Object, e As EventArgs) Handles btnClearParty.Click
        ctrPartyName.txtUserFullName.Text = ""
    End Sub

    Private Sub ctrPartyName_btnOpenPartyClosed() Handles ctrPartyName.btnOpenPartyClosed
        btnClearParty.Visible = True
    End Sub

    ''' <summary>"هاتف": the party is searched by phone instead of by its name parts.</summary>
    Private Sub chkTel_CheckedChanged(sender As Object, e As EventArgs) Handles chkTel.CheckedChanged
        tblNames.Enabled = Not chkTel.Checked
        txtSrhTel.Enabled = chkTel.Checked
    End Sub

    Private Sub cboCaseType_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboCaseType.cboLookUpIndexChanged
        ' The case type's extra value names its custom field; without one the field is hidden.
        lblCustomLabel.Text = ""
        txtSearchCustomField.Text = ""
        If cboCaseType.SelectedValue <> "-1" AndAlso cboCaseType.cboLookupData.SelectedItem IsNot Nothing Then
            lblCustomLabel.Text = Convert.ToString(CType(cboCaseType.cboLookupData.SelectedItem, LookupData).objLookupExtraValue)
        End If
        lblCustomLabel.Visible = lblCustomLabel.Text.Trim <> ""
        txtSearchCustomField.Visible = lblCustomLabel.Visible
    End Sub

    Private Sub dgvExecutionMethod_CellDoubleClick(sender As Object, e As Syncfusion.WinForms.DataGrid.Events.CellClickEventArgs) Handles dgvExecutionMethod.CellDoubleClick
        If e.RowIndex > 0 Then OpenSelectedCase(BlnIsLookUp)
    End Sub

    Private Sub tsmShowDetail_Click(sender As Object, e As EventArgs) Handles tsmShowDetail.Click
        OpenSelectedCase(False)
    End Sub

    ''' <summary>The chosen case goes back to the lookup's caller, or opens in frmCase.</summary>
    Private Sub OpenSelectedCase(ByVal blnSelect As Boolean)
        Dim objCase As CaseData = TryCast(dgvExecutionMethod.SelectedItem, CaseData)
        If objCase Is Nothing OrElse Not objCase.intCaseCode.HasValue Then Exit Sub
        If blnSelect Then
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

    Private Sub CtrOpenReport2_btnOpenFrom(sender As Object, e As EventArgs) Handles CtrOpenReport2.btnOpenFrom
        CtrOpenReport2.lstBaseData = lstTempPaging
        CtrOpenReport2.strReportName = "rptSearchCaseResults.rdlc"
        CtrOpenReport2.ScreenLookupType = ctrOpenReport.LookupEnum.Cases
    End Sub

    Private Sub CtrOpenReport3_btnOpenFrom(sender As Object, e As EventArgs) Handles CtrOpenReport3.btnOpenFrom
        CtrOpenReport3.lstBaseData = lstCaseGroupSum
        CtrOpenReport3.strReportName = "rptSearchCaseGroup_SUM.rdlc"
        CtrOpenReport3.ScreenLookupType = ctrOpenReport.LookupEnum.Cases
    End Sub

    ''' <summary>The grid's page as an .xlsx in the temporary folder (named after the form), opened.</summary>
    Private Sub GPD_PrintExcel_Click(sender As Object, e As EventArgs) Handles GPD_PrintExcel.Click
        Try
            exportingOptions_Excel = New Syncfusion.WinForms.DataGridConverter.ExcelExportingOptions()
            Dim objExcelEngine = dgvExecutionMethod.ExportToExcel(dgvExecutionMethod.View, exportingOptions_Excel)
            Dim strFile As String = IO.Path.Combine(IO.Path.GetTempPath(), Me.Name & ".xlsx")
            objExcelEngine.Excel.Workbooks(0).SaveAs(strFile)
            Process.Start(strFile)
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub

    ''' <summary>The grid's page as a PDF in the temporary folder (named after the form), opened.</summary>
    Private Sub GPB_PrintPDF_Click(sender As Object, e As EventArgs) Handles GPB_PrintPDF.Click
        Try
            exportingOptions_PDF = New Syncfusion.WinForms.DataGridConverter.PdfExportingOptions()
            strMyPdfHeader = Me.Text
            Dim strFile As String = IO.Path.Combine(IO.Path.GetTempPath(), Me.Name & ".pdf")
            dgvExecutionMethod.ExportToPdf(exportingOptions_PDF).Save(strFile)
            Process.Start(strFile)
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
    End Sub

    Private Sub CtrOpenReport1_Load(sender As Object, e As EventArgs) Handles CtrOpenReport1.Load
    End Sub

End Class
