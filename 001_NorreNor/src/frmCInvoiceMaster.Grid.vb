' Drives the invoice-master grid: selecting a row binds it into the edit controls through
' BindingData(-2) and enables update and delete, while clicking a header sorts and tries to keep
' the chosen invoice selected. Rows come from lstTempPaging, which FillGridPagingMethod slices
' into lstInvMasterData pages, with intPageNo and intPageCount driving the page label and
' navigation buttons. btnGetCase toggles the form between loading the chosen party's invoices and
' clearing everything, and the grid, details dialog and report have data only after a load.
' Double-clicking a row opens the details dialog and writes its total back, and the report control
' is fed the selected invoice with its detail lines.
Imports Common
Imports System.ComponentModel
Partial Public Class frmCInvoiceMaster
    Inherits NorreNor.BaseForm

#Region "Global Declarations"


#End Region

#Region "DataGridView Method"


    ''' <summary>
    ''' Row clicks (RowIndex not -1) enable update and delete and bind the row when any cell is
    ''' selected. A header click (RowIndex -1, ColumnIndex 0 or more) sorts instead, and the
    ''' top-left corner cell (both -1) is ignored. Errors are logged rather than raised.
    ''' </summary>
    Private Sub dgvExecutionMethod_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvExecutionMethod.CellMouseClick
        Try

            If e.RowIndex <> -1 Then
                If dgvExecutionMethod.SelectedCells.Count > 0 Then
                    Me.EnableDisableUpdateDelete(True)
                    Me.BindingData(-2)
                Else
                    Me.EnableDisableUpdateDelete(False)
                End If
            ElseIf e.RowIndex = -1 AndAlso e.ColumnIndex > -1 Then
                Dim lsordercurrent As ListSortDirection
                ' The direction is the inverse of the column's current order, so repeated header
                ' clicks alternate ascending and descending.
                lsordercurrent = GridUtilCls.objGetInvertColumnOrder(Me.dgvExecutionMethod, e.ColumnIndex)
                ' The selected invoice is captured before sorting because sorting moves rows.
                ' Afterwards its position in lstInvMasterData is passed to SelectForDisplay, and
                ' if it is no longer in the list the selection is cleared.
                Dim objlastSelctd As InvoiceMasteData = Nothing
                If dgvExecutionMethod.SelectedRows IsNot Nothing AndAlso dgvExecutionMethod.SelectedRows.Count <> 0 Then
                    objlastSelctd = CType(dgvExecutionMethod.SelectedRows(0).DataBoundItem, InvoiceMasteData)
                End If
                GridUtilCls.SortGrid(dgvExecutionMethod, Me.dgvExecutionMethod.Columns(e.ColumnIndex), lsordercurrent)
                If objlastSelctd IsNot Nothing AndAlso lstInvMasterData.IndexOf(objlastSelctd) > -1 Then
                    GridUtilCls.SelectForDisplay(dgvExecutionMethod, lstInvMasterData.IndexOf(objlastSelctd), True)
                Else
                    dgvExecutionMethod.ClearSelection()
                End If
            End If
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only when the form is not an MDI child does a double-click act like the search control's
    ''' select button, called with no sender or arguments.
    ''' </summary>
    Private Sub dgvExecutionMethod_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        If Not Me.IsMdiChild Then
            CtrEditSearchExecutionMethod_btnSelectClick(Nothing, Nothing)
        End If

    End Sub

#End Region

#Region "Form Method"

    ''' <summary>
    ''' intPageNo is assigned before intPageCount, so the label written by the intPageNo setter
    ''' still uses the page count held beforehand until the next page assignment.
    ''' </summary>
    Private Sub frmCInvoiceMaster_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.dgvExecutionMethod.ClearSelection()
        intPageNo = 0
        intPageCount = 1
    End Sub

    ''' <summary>
    ''' True when the party name box holds any non-blank text; btnGetCase refuses to load invoices
    ''' otherwise.
    ''' </summary>
    Private Function CheckExists() As Boolean
        If ctrPartyName.txtUserFullName.Text.Trim = "" Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Post-save sequence: reload the grid with FillExecutionMethod("0"), stop the busy image, drop
    ''' the current record and reset the form and buttons. Unlike the update path, it also resets
    ''' the required-field colouring.
    ''' </summary>
    Private Sub AfterInsertComplete()
        FillExecutionMethod("0")
        CtrSaveCancle1.blnShowAsynchronousImage(False, False)
        Me.Refresh()
        objExecutionMethodData = Nothing
        ClearForm()
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)
        SetRequiredColor(False)
    End Sub

    Private Sub AfterUpdateComplete()
        FillExecutionMethod("0")
        CtrSaveCancle1.blnShowAsynchronousImage(False, False)
        Me.Refresh()
        objExecutionMethodData = Nothing
        ClearForm()
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)
    End Sub

    Private Sub AfterDeleteComplete()
        ' If the delete left the current page with no rows, the page steps back before reloading.
        ' Deleting the only row on the third page (intPageNo 2) reloads at intPageNo 1, and on the
        ' first page the setter clamps -1 to 0.
        If lstInvMasterData IsNot Nothing AndAlso lstInvMasterData.Count = 0 Then
            intPageNo = intPageNo - 1
        End If

        FillExecutionMethod("0")
        CtrEditDeleteAdd1.blnShowAsynchronousImage(False, True)
        Me.Refresh()
        objExecutionMethodData = Nothing
        ClearForm()
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)
    End Sub

    ''' <summary>
    ''' Mirrors the row branch of the click handler but tests SelectedRows rather than
    ''' SelectedCells, so selected cells that do not form a full row disable update and delete here.
    ''' </summary>
    Private Sub dgvExecutionMethod_SelectionChanged(sender As Object, e As EventArgs)
        Try

            If Me.dgvExecutionMethod.SelectedRows.Count > 0 Then
                Me.EnableDisableUpdateDelete(True)
                Me.BindingData(-2)
            Else
                Me.EnableDisableUpdateDelete(False)
            End If
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub

#End Region

    Private Sub CtrExitHelp1_btnHelpClick(sender As Object, e As EventArgs)
    End Sub

#Region "Paging Method"


    ''' <summary>
    ''' Zero-based page index. The setter clamps negatives to 0 and rewrites lblPageNo every time:
    ''' "count / page+1" when a count is set (count 4, index 2 gives "4 / 3"), or just page+1 when
    ''' it is not. Assigning the property to itself therefore only refreshes the label.
    ''' </summary>
    Public Property intPageNo() As Nullable(Of Long)
        Get
            Return _intPageNo
        End Get
        Set(ByVal value As Nullable(Of Long))
            If value < 0 Then
                _intPageNo = 0
            Else
                _intPageNo = value
            End If
            If Not intPageCount.HasValue Then
                Me.lblPageNo.Text = _intPageNo + 1
            Else
                If value = 0 Then
                    Me.lblPageNo.Text = intPageCount & " / " & _intPageNo + 1
                Else
                    Me.lblPageNo.Text = intPageCount & " / " & _intPageNo + 1
                End If
            End If
        End Set
    End Property
    ''' <summary>
    ''' Plain store with no label update; the label shows a new count only on the next intPageNo
    ''' assignment.
    ''' </summary>
    Private Property intPageCount() As Nullable(Of Long)
        Get
            Return _intPageCount
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intPageCount = value
        End Set
    End Property

    Private Sub Paging(ByVal objList As Object)

    End Sub

    ''' <summary>
    ''' Moves forward only while the index is below the last page. With a count of 3, index 1 goes
    ''' to 2 and reloads, while index 2 stays and only refreshes the label.
    ''' </summary>
    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        If intPageNo < 0 OrElse intPageNo >= intPageCount - 1 Then
            intPageNo = intPageNo
        Else
            intPageNo = intPageNo + 1
            FillGridPagingMethod()
        End If
    End Sub

    ''' <summary>
    ''' At page 0 the index stays and only the label is refreshed; otherwise it steps back and the
    ''' grid reloads.
    ''' </summary>
    Private Sub btnPre_Click(sender As Object, e As EventArgs) Handles btnPre.Click
        If Not intPageNo = 0 Then
            intPageNo = intPageNo - 1
            FillGridPagingMethod()
        Else
            intPageNo = intPageNo
        End If
    End Sub

    ''' <summary>
    ''' A fresh InvoiceMasteData with strOpr "Select" replaces the current record, a missing page
    ''' index becomes 0, and the current page slice of lstTempPaging becomes lstInvMasterData.
    ''' </summary>
    Private Sub FillGridPagingMethod()
        Try
            Me.dgvExecutionMethod.ClearSelection()
            objExecutionMethodData = New InvoiceMasteData
            objExecutionMethodData.strOpr = "Select"
            '    ''''''''''''''''''''''''''''''''''start paging '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            Dim objSortedColumn As DataGridViewColumn = Nothing
            Dim lssortedOrder As ListSortDirection
            If intPageNo.HasValue Then
                intPageNo = intPageNo
            Else
                intPageNo = 0
            End If
            lstInvMasterData = SerializableList(Of InvoiceMasteData).GetPaging(lstTempPaging, intPageNo, 50)
            ' The sort column and direction are read before DataSource is replaced, because the
            ' new binding list arrives unsorted. Reapplying them afterwards keeps a sort across
            ' page changes.
            objSortedColumn = GridUtilCls.objGetSortedColumn(dgvExecutionMethod, lssortedOrder)

            ' Without this the grid would add a column for each public property of
            ' InvoiceMasteData next to the designer columns.
            dgvExecutionMethod.AutoGenerateColumns = False
            dgvExecutionMethod.DataSource = New SortableBindingList(Of InvoiceMasteData)(lstInvMasterData)
            GridUtilCls.SortGrid(dgvExecutionMethod, objSortedColumn, lssortedOrder)
            If objExecutionMethodData IsNot Nothing AndAlso lstInvMasterData.IndexOf(objExecutionMethodData) > -1 Then
                GridUtilCls.SelectForDisplay(dgvExecutionMethod, lstInvMasterData.IndexOf(objExecutionMethodData), True)
            End If
            ' ClearForm runs last so no record from the previous page stays in the edit controls.
            ClearForm()

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Jumps to count minus one. A count of 5 gives index 4 and the label "5 / 5", and a count of 0
    ''' gives -1, which the setter clamps to 0.
    ''' </summary>
    Private Sub btnLast_Click(sender As Object, e As EventArgs) Handles btnLast.Click
        intPageNo = intPageCount - 1
        FillGridPagingMethod()
    End Sub

    Private Sub btnFirst_Click(sender As Object, e As EventArgs) Handles btnFirst.Click
        intPageNo = 0
        FillGridPagingMethod()
    End Sub


#End Region

#Region "Refresh Form"
    ''' <summary>
    ''' Two-state toggle keyed on the button's own caption: the first caption loads the party's
    ''' invoices, the second resets the form. A caption change must be matched in every assignment
    ''' and comparison here, or the toggle stops matching.
    ''' </summary>
    Private Sub btnGetCase_Click(sender As Object, e As EventArgs) Handles btnGetCase.Click

        If btnGetCase.Text = "إحضار" Then
            ' Loading needs a party name. Without one an error is shown and the caption stays, so
            ' the next click tries loading again.
            If CheckExists() Then
                FillExecutionMethod("0")
                EnableDisableFormObjects(True)
                CtrEditDeleteAdd1.btnAddEnabled = True
            Else
                MessageShowCls.ShowError(Dalvatra.NotExists)
                Return
            End If
            btnGetCase.Text = "اعادة إحضار"
            CtrOpenReport1.Enabled = True

        Else
            ' Reset branch: hide the invoice-number search, lock adding, editing and the grid, and
            ' blank the entry fields.
            lblNOinv.Visible = False
            btnSearch.Visible = False
            txtInvNo.Visible = False

            btnGetCase.Text = "إحضار"
            EnableDisableFormObjects(True)
            CtrEditDeleteAdd1.btnAddEnabled = False
            CtrEditDeleteAdd1.Enabled = False
            dgvExecutionMethod.Enabled = False
            txtCInvoiceNo.Text = ""
            txtInvoiceName.Text = ""
            txtExpNote.Text = ""
            txtAmount.Text = ""

            dtpDate.Value = Date.Today
            chkIsPaid.Checked = False
            ' Checked was just set False, so this always takes the Coral branch here.
            If chkIsPaid.Checked = True Then
                chkIsPaid.BackColor = Color.Lime
            Else
                chkIsPaid.BackColor = Color.Coral
            End If
            CtrOpenReport1.Enabled = False
            ' The grid is unbound before Rows.Clear, since WinForms throws when clearing the rows
            ' of a data-bound DataGridView.
            dgvExecutionMethod.DataSource = Nothing
            dgvExecutionMethod.Rows.Clear()
            ' Both the full list and the current page are emptied and the row counter set to 0, so
            ' paging and the report have nothing until the next load.
            If lstTempPaging IsNot Nothing Then
                lstTempPaging.Clear()
            End If
            CtrRowCounter1.strTotalRowNumber = 0
            lstInvMasterData.Clear()

        End If

    End Sub
#End Region
    Private Sub dgvExecutionMethod_CellMouseDoubleClick_1(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvExecutionMethod.CellMouseDoubleClick
        ' GlobalCls.IsOpenInvoiceDetails keeps a second details dialog from opening. This handler
        ' sets it but never clears it, so while it stays True further double-clicks do nothing.
        If GlobalCls.IsOpenInvoiceDetails = False AndAlso dgvExecutionMethod.SelectedRows.Count > 0 Then
            GlobalCls.IsOpenInvoiceDetails = True
            InvoiceDetails = New frmCInvoiceDetail
            ' The selected row's index is used as the position in lstInvMasterData for the invoice
            ' number, paid name and paid flag passed to the dialog.
            InvoiceDetails.strInvoiceNumber = lstInvMasterData(dgvExecutionMethod.SelectedRows(0).Index).strInvoiceNo
            InvoiceDetails.intMyPartyCode = CInt(ctrPartyName.objCustomPaticipantData.intParticipantCode)
            InvoiceDetails.strPartyName = ctrPartyName.objCustomPaticipantData.strFullName
            InvoiceDetails.strInvoiceStatus = lstInvMasterData(dgvExecutionMethod.SelectedRows(0).Index).strIsPaidName
            InvoiceDetails.intIsPaid = lstInvMasterData(dgvExecutionMethod.SelectedRows(0).Index).blnIsPaid
            InvoiceDetails.intInvoiceType = intInvoiceType
            ' ShowDialog is modal, so the lines below run only after the details dialog closes.
            InvoiceDetails.ShowDialog()
            ' A returned total becomes the amount, whose TextChanged handler recomputes the
            ' discounted amount, and txtExpNote gets the text MoneyTafqeet makes from it. The
            ' row's fee is updated in memory and the grid rebuilt by
            ' FillExecutionMethod_No_DataBase without rereading the database.
            If InvoiceDetails.dblTotalFees IsNot Nothing Then
                txtAmount.Text = InvoiceDetails.dblTotalFees.ToString
                txtExpNote.Text = DAL.TafqeetCls.MoneyTafqeet(txtAmount.Text)

                lstInvMasterData(dgvExecutionMethod.SelectedRows(0).Index).dblInvoiceFee = InvoiceDetails.dblTotalFees
                FillExecutionMethod_No_DataBase(lstInvMasterData)

            End If
        End If
    End Sub

    Private Sub dgvExecutionMethod_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgvExecutionMethod.CellMouseEnter

    End Sub

    Private Sub Panel2_Paint(sender As Object, e As PaintEventArgs) Handles Panel2.Paint

    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        ' Loads by the typed invoice number, where every other caller here passes "0".
        FillExecutionMethod(txtInvNo.Text)

    End Sub

    Private Sub CtrOpenReport1_Click(sender As Object, e As EventArgs) Handles CtrOpenReport1.Click

    End Sub
    Public Delegate Sub btnOpenLookupClosedEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    Private Sub CtrOpenReport1_Load(sender As Object, e As EventArgs) Handles CtrOpenReport1.Load

    End Sub

    Private Sub CtrOpenReport1_btnOpenFrom(sender As Object, e As EventArgs) Handles CtrOpenReport1.btnOpenFrom
        Try


            ' If no row is selected, SelectedRows(0) throws. The Catch then logs the error, ends the
            ' handler and the report is left unprepared.
            If dgvExecutionMethod.SelectedRows(0).Selected = True Then
                ' lstTempreport is cleared first so the report gets exactly one master invoice,
                ' the selected row, alongside the detail lines fetched by its invoice number
                ' through Sql_InvoicDetail_Trans.
                lstTempreport.Clear()
                objExecutionMethodDetailsData = New InvoiceDetailsData
                objExecutionMethodDetailsData.strInvoiceNo = lstInvMasterData(dgvExecutionMethod.SelectedRows(0).Index).strInvoiceNo
                lstInvoiceDetailsData = DAL.InvoiceMasterCls.Sql_InvoicDetail_Trans(objExecutionMethodDetailsData)
                lstTempreport.Add(lstInvMasterData(dgvExecutionMethod.SelectedRows(0).Index))
                CtrOpenReport1.lstInvoicesData = lstTempreport
                CtrOpenReport1.lstInvoicesDetailData = lstInvoiceDetailsData

                ' Type 0 prints the invoice layout. Every other value uses the voucher layout,
                ' with lookup type ReceiptVoucher for 1 and PaymentVoucher otherwise.
                If intInvoiceType.Value = 0 Then
                    CtrOpenReport1.strReportName = "rptInvoicePrint.rdlc"
                    CtrOpenReport1.ScreenLookupType = ctrOpenReport.LookupEnum.Invoices

                ElseIf intInvoiceType.Value = 1 Then

                    CtrOpenReport1.strReportName = "rptPaymentVocPrint.rdlc"
                    CtrOpenReport1.ScreenLookupType = ctrOpenReport.LookupEnum.ReceiptVoucher
                Else
                    CtrOpenReport1.strReportName = "rptPaymentVocPrint.rdlc"
                    CtrOpenReport1.ScreenLookupType = ctrOpenReport.LookupEnum.PaymentVoucher
                End If

            End If
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Editing either the discount or the amount recomputes the discounted amount.
    ''' </summary>
    Private Sub txtDiscount_TextChanged(sender As Object, e As EventArgs) Handles txtDiscount.TextChanged
        claculate_Discount()
    End Sub

    Private Sub txtAmount_TextChanged(sender As Object, e As EventArgs) Handles txtAmount.TextChanged
        claculate_Discount()
    End Sub

    ''' <summary>
    ''' Treats the discount as a percentage: amount 200 and discount 10 give 10/100 = 0.1 and 200 -
    ''' 200 * 0.1 = 180. An empty discount leaves the result box unchanged. Text that does not
    ''' convert throws inside the Try and is ignored, so the box keeps its previous value.
    ''' </summary>
    Private Sub claculate_Discount()
        Try
            If txtDiscount.Text <> "" Then

                Dim TotalDiscount = Convert.ToDouble(txtDiscount.Text) / 100
                txtAmountAfterDiscount.Text = Convert.ToDouble(txtAmount.Text) - (Convert.ToDouble(txtAmount.Text) * TotalDiscount)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The panel border and label text follow the paid state: sea green with one caption when
    ''' checked, orange-red with the other when not.
    ''' </summary>
    Private Sub chkIsPaid_OnChange(sender As Object, e As EventArgs) Handles chkIsPaid.OnChange

        If chkIsPaid.Checked Then
            pnl_IsPaid.BorderColor = Color.SeaGreen
            CtrMyLabel6.lbltext.Text = ("مدفوعة")
        Else
            pnl_IsPaid.BorderColor = Color.OrangeRed
            CtrMyLabel6.lbltext.Text = ("غير مدفوعة")

        End If

    End Sub
End Class
