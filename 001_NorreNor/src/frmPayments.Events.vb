Imports Common
Imports Common.Globals

' frmPayments' handlers for the events its files declare and never joined: a voucher found by its number, a
' payment of it saved and issued (posted) at once, its payments paged and printed, its balance paid in full.
Partial Public Class frmPayments

    ''' <summary>The voucher of the number typed, with its payments; a payment can then be added to it.</summary>
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        If Not CheckExists() Then
            MessageShowCls.ShowInfo(Dalvatra.RequiredField)
            txtInvNo.Focus()
            Exit Sub
        End If
        FillExecutionMethod_Get_VOC_NO(txtInvNo.Text.Trim)
        Dim blnFound As Boolean = lstVoucherMasterData(0).intVoucherCode.HasValue
        If Not blnFound Then MessageShowCls.ShowInfo(Dalvatra.NotExists)
        lblPartyName.Text = lstVoucherMasterData(0).strPartyName
        CtrEditDeleteAdd1.btnAddEnabled = blnFound
    End Sub

    ''' <summary>Saves the payment being added (or edited) already posted.</summary>
    Private Sub btnSaveAndIssue_Click(sender As Object, e As EventArgs) Handles btnSaveAndIssue.Click
        Select Case objEnumSelectedOperation
            Case LookUpOperationEnm.Insert
                Call AddExecutionMethod(True)
            Case LookUpOperationEnm.Update
                Call UpdateExecutionMethodPost(True)
        End Select
    End Sub

    ''' <summary>While a payment is added, a double click on the balance pays all of it.</summary>
    Private Sub lblInvBalanceAmount_DoubleClick(sender As Object, e As EventArgs) Handles lblInvBalanceAmount.DoubleClick
        If objEnumSelectedOperation = LookUpOperationEnm.Insert Then txtAmount.Text = lblInvBalanceAmount.Text
    End Sub

    ''' <summary>The number of items opens the voucher with its lines.</summary>
    Private Sub lblInvItems_Click(sender As Object, e As EventArgs) Handles lblInvItems.Click
        If lstVoucherMasterData.Count = 0 OrElse Not lstVoucherMasterData(0).intVoucherCode.HasValue Then Exit Sub
        If GlobalCls.IsOpenInvoiceMaster_INV Then Exit Sub
        GlobalCls.IsOpenInvoiceMaster_INV = True
        Dim InvoiceForm As New frmVoucherMaster With {.BlnIsLookUp = True, .strSendVoucherNo = lstVoucherMasterData(0).strVoucherNo,
                                                      .intInvoiceType = lstVoucherMasterData(0).intVoucherType}
        InvoiceForm.ShowDialog()
        GlobalCls.IsOpenInvoiceMaster_INV = False
    End Sub

    ''' <summary>Prints the chosen payment as a receipt (a payment for the payments' types).</summary>
    Private Sub CtrOpenReport1_btnOpenFrom(sender As Object, e As EventArgs) Handles CtrOpenReport1.btnOpenFrom
        If dgvExecutionMethod.SelectedRows.Count = 0 Then Exit Sub
        lstTempreport.Clear()
        lstTempreport.Add(lstPaymentData(dgvExecutionMethod.SelectedRows(0).Index))
        CtrOpenReport1.lstPayReceiveData = lstTempreport
        CtrOpenReport1.strReportName = "rptPaymentVocPrint.rdlc"
        If intInvoiceType = VoucherTypes.SalesInvoice OrElse intInvoiceType = VoucherTypes.InvoiceNote OrElse intInvoiceType = VoucherTypes.Receivables Then
            CtrOpenReport1.ScreenLookupType = ctrOpenReport.LookupEnum.ReceiptVoucher
        Else
            CtrOpenReport1.ScreenLookupType = ctrOpenReport.LookupEnum.PaymentVoucher
        End If
    End Sub

    ''' <summary>Enter saves and Escape cancels while a payment is added or edited.</summary>
    Private Sub frmPayments_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Not CtrSaveCancle1.Visible Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            CtrSaveCancelExecutionMethod_btnSaveClick(Nothing, Nothing)
        ElseIf e.KeyCode = Keys.Escape Then
            CtrSaveCancelExecutionMethod_btnCancelClick(Nothing, Nothing)
        End If
    End Sub

    Private Sub btnFirst_Click(sender As Object, e As EventArgs) Handles btnFirst.Click
        intPageNo = 0
        FillGridPagingMethod()
    End Sub

    Private Sub btnPre_Click(sender As Object, e As EventArgs) Handles btnPre.Click
        If intPageNo > 0 Then
            intPageNo = intPageNo - 1
            FillGridPagingMethod()
        End If
    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        If intPageNo < intPageCount - 1 Then
            intPageNo = intPageNo + 1
            FillGridPagingMethod()
        End If
    End Sub

    Private Sub btnLast_Click(sender As Object, e As EventArgs) Handles btnLast.Click
        intPageNo = intPageCount - 1
        FillGridPagingMethod()
    End Sub

    Private Sub dgvExecutionMethod_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgvExecutionMethod.CellMouseEnter

    End Sub

    Private Sub Panel2_Paint(sender As Object, e As PaintEventArgs) Handles Panel2.Paint

    End Sub
End Class
