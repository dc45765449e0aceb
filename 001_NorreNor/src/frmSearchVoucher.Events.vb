Imports Common
Imports Common.Globals
Imports Syncfusion.WinForms.DataGridConverter

' frmSearchVoucher's handlers for the events its files declare: the vouchers of the filters (or of the main
' window's money bucket, enumSearchFromDash) in the grid, a row opened in its screen or, as a lookup, handed
' back, the grid's page exported as .xlsx or PDF. Left unjoined on purpose: pnlMybnt.Click (the panel only
' holds the search button).
Partial Public Class frmSearchVoucher

    Private Sub frmSearchVoucher_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GridSetting()
        cboVType.Fill()
        cboVStatus.Fill()
        cboRelatedCategory.Fill()
        cboPageSize.DataSource = New Integer() {25, 50, 100, 500}
        cboPageSize.SelectedIndex = -1
        lstCompanyData = New SerializableList(Of VoucherMasteData)
        If enumSearchFromDash = SearchFromDashBoard.None Then Exit Sub
        ' A money bucket of the main window: its status, of the year chosen there or of the last five years.
        Dim obj As New VoucherMasteData With {.strOpr = "Search", .intVoucherType = DB_VoucherType, .intVoucherStatus = DB_V_Status}
        Select Case enumSearchFromDash
            Case SearchFromDashBoard.Money_Paid_Five, SearchFromDashBoard.Money_Paid_Yearly
                obj.intVoucherStatus = VoucherStatus.Paid
            Case SearchFromDashBoard.Money_NotPaid_Five, SearchFromDashBoard.Money_NotPaid_Yearly
                obj.intVoucherStatus = VoucherStatus.Open
            Case SearchFromDashBoard.Money_OverDue_Five, SearchFromDashBoard.Money_OverDue_Yearly
                obj.strIsOverDue = "1"
        End Select
        If DB_Year.HasValue Then
            obj.intYear = DB_Year
        Else
            obj.dtmDueDateFrom = New Date(Date.Today.Year - 4, 1, 1)
        End If
        Search(obj)
    End Sub

    Private Sub frmSearchVoucher_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenInvoiceSearch = False
    End Sub

    Private Sub Search(ByVal obj As VoucherMasteData)
        lstCompanyData = New SerializableList(Of VoucherMasteData)
        lblCount.Text = "No of Records: 0"
        Sql_InvoicMaster_Search_Form_Filllist(obj)
        cboPageSize.SelectedIndex = -1
    End Sub

    ''' <summary>"بحث": the vouchers of the type, status ("OverDue": those past their due date), party, dates and
    ''' case or work chosen.</summary>
    Private Sub btnGetCase_Click(sender As Object, e As EventArgs) Handles btnGetCase.Click
        Dim obj As New VoucherMasteData With {.strOpr = "Search"}
        If cboVType.SelectedValue IsNot Nothing AndAlso cboVType.SelectedValue > 0 Then obj.intVoucherType = cboVType.SelectedValue
        If cboVStatus.SelectedValue IsNot Nothing AndAlso cboVStatus.SelectedValue > 0 Then obj.intVoucherStatus = cboVStatus.SelectedValue
        If obj.intVoucherStatus = 5 Then
            obj.intVoucherStatus = Nothing
            obj.strIsOverDue = "1"
        End If
        If Not ctrPartyName.blnIsEmpty() Then obj.intPartyCode = ctrPartyName.intParticipantId
        If dtpFrm.Checked Then obj.dtmDueDateFrom = dtpFrm.value.Date
        If dtpTo.Checked Then obj.dtmDueDateTo = dtpTo.value.Date
        If cboRelatedCategory.SelectedValue IsNot Nothing AndAlso cboRelatedCategory.SelectedValue > 0 Then
            obj.intRelated_Category = cboRelatedCategory.SelectedValue
            obj.intRelated_Code = intSelectedRelatedToID
        End If
        Search(obj)
    End Sub

    ''' <summary>The grid shows the first rows of the page size chosen (none chosen: all of them).</summary>
    Private Sub cboPageSize_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboPageSize.SelectedValueChanged
        If lstCompanyData Is Nothing OrElse cboPageSize.SelectedItem Is Nothing Then Exit Sub
        dgvExecutionMethod.DataSource = lstCompanyData.Take(CInt(cboPageSize.SelectedItem)).ToList()
    End Sub

    ''' <summary>A voucher chosen: handed back to a lookup, else opened in its own screen.</summary>
    Private Sub dgvExecutionMethod_CellDoubleClick(sender As Object, e As Syncfusion.WinForms.DataGrid.Events.CellClickEventArgs) Handles dgvExecutionMethod.CellDoubleClick
        Dim obj As VoucherMasteData = TryCast(e.Record, VoucherMasteData)
        If obj Is Nothing Then Exit Sub
        If BlnIsLookUp Then
            objSelectedBaseData = obj
            Close()
        ElseIf obj.intVoucherType = VoucherTypes.Bills Then
            If GlobalCls.IsOpenInvoiceMaster_Bill Then Exit Sub
            GlobalCls.IsOpenInvoiceMaster_Bill = True
            ExpensForm = New frmExpense With {.BlnIsLookUp = True, .strSendVoucherNo = obj.strVoucherNo, .intInvoiceType = obj.intVoucherType}
            ExpensForm.ShowDialog()
        Else
            If obj.intVoucherType = VoucherTypes.PurchaseInvoice Then
                If GlobalCls.IsOpenInvoiceMaster_Buy Then Exit Sub
                GlobalCls.IsOpenInvoiceMaster_Buy = True
            ElseIf obj.intVoucherType = VoucherTypes.InvoiceNote Then
                If GlobalCls.IsOpenInvoiceMaster_Notice Then Exit Sub
                GlobalCls.IsOpenInvoiceMaster_Notice = True
            Else
                If GlobalCls.IsOpenInvoiceMaster_INV Then Exit Sub
                GlobalCls.IsOpenInvoiceMaster_INV = True
            End If
            InvoiceForm = New frmVoucherMaster With {.BlnIsLookUp = True, .strSendVoucherNo = obj.strVoucherNo, .intInvoiceType = obj.intVoucherType}
            InvoiceForm.ShowDialog()
        End If
    End Sub

    ''' <summary>The printing buttons print the vouchers found (the report itself is the reports' part).</summary>
    Private Sub CtrOpenReport1_btnOpenFrom(sender As Object, e As EventArgs) Handles CtrOpenReport1.btnOpenFrom, CtrOpenReport2.btnOpenFrom, CtrOpenReport3.btnOpenFrom
        Dim ctrReport As ctrOpenReport = If(CtrOpenReport2.Contains(sender), CtrOpenReport2, If(CtrOpenReport3.Contains(sender), CtrOpenReport3, CtrOpenReport1))
        ctrReport.lstInvoicesData = lstCompanyData
        ctrReport.ScreenLookupType = ctrOpenReport.LookupEnum.Invoices
    End Sub

    ''' <summary>The case or work of the chosen kind, through the screen opener's lookup ("..." opens it too).</summary>
    Private Sub CtrScreenOpener1_btnOpenFrom(sender As Object, e As EventArgs) Handles CtrScreenOpener1.btnOpenFrom, btnOpen.Click
        If cboRelatedCategory.SelectedValue = RelatedCategory.Cases Then
            CtrScreenOpener1.ScreenLookupType = ctrScreenOpener.LookupEnum.CaseSearch
        ElseIf cboRelatedCategory.SelectedValue = RelatedCategory.Works Then
            CtrScreenOpener1.ScreenLookupType = ctrScreenOpener.LookupEnum.WOrkSearch
        Else
            CtrScreenOpener1.ScreenLookupType = ctrScreenOpener.LookupEnum.NONE
        End If
    End Sub

    Private Sub CtrScreenOpener1_ShowDailogClosed(iLookupEnum As ctrScreenOpener.LookupEnum, ObjSendBaseData As BaseData, objlstData As Object) Handles CtrScreenOpener1.ShowDailogClosed
        If TypeOf CtrScreenOpener1.MyObjData Is CaseData Then
            intSelectedRelatedToID = DirectCast(CtrScreenOpener1.MyObjData, CaseData).intCaseCode
            txtMoneyRelatedTo.Text = DirectCast(CtrScreenOpener1.MyObjData, CaseData).strCaseName
        ElseIf TypeOf CtrScreenOpener1.MyObjData Is ContractData Then
            intSelectedRelatedToID = DirectCast(CtrScreenOpener1.MyObjData, ContractData).intContractCode
            txtMoneyRelatedTo.Text = DirectCast(CtrScreenOpener1.MyObjData, ContractData).strContractName
        End If
    End Sub

    ''' <summary>The grid's page as an .xlsx in the temporary folder (named after the form), opened.</summary>
    Private Sub GPD_PrintExcel_Click(sender As Object, e As EventArgs) Handles GPD_PrintExcel.Click
        Try
            exportingOptions_Excel = New ExcelExportingOptions()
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
            exportingOptions_PDF = New PdfExportingOptions()
            strMyPdfHeader = Me.Text
            Dim strFile As String = IO.Path.Combine(IO.Path.GetTempPath(), Me.Name & ".pdf")
            dgvExecutionMethod.ExportToPdf(exportingOptions_PDF).Save(strFile)
            Process.Start(strFile)
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub

End Class
