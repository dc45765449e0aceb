Imports Common
Imports Common.Globals

''' <summary>
''' "بحث المدفوعات": the receipts and payments in force of the payment type, invoice status and type, party and
''' payment dates chosen; a double click opens the payment's invoice with its payments in frmPayments.
''' </summary>
Partial Public Class frmSearchPayments

    Public lstPaymentData As New SerializableList(Of VoucherMasterPaymentData)

    Private Sub frmSearchPayments_Load(sender As Object, e As EventArgs) Handles Me.Load
        strSetScreenName = "بحث المدفوعات"
        cboPaymentType.Fill()
        cboVStatus.Fill()
        cboVType.Fill()
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Dim obj As New VoucherMasterPaymentData
        If cboPaymentType.SelectedValue IsNot Nothing AndAlso cboPaymentType.SelectedValue > 0 Then obj.intPaymentType = cboPaymentType.SelectedValue
        If cboVStatus.SelectedValue IsNot Nothing AndAlso cboVStatus.SelectedValue > 0 Then obj.intVoucherStatus = cboVStatus.SelectedValue
        If cboVType.SelectedValue IsNot Nothing AndAlso cboVType.SelectedValue > 0 Then obj.intVoucherType = cboVType.SelectedValue
        If Not ctrPartyName.blnIsEmpty() Then obj.intPartyCode = ctrPartyName.intParticipantId
        If dtpFrm.Checked Then obj.dtmDateFrom = dtpFrm.Value.Date
        If dtpTo.Checked Then obj.dtmDateTo = dtpTo.Value.Date
        lstPaymentData = If(DAL.VoucherCls.Sql_InvoicMaster_Search_Payment_Form(obj), New SerializableList(Of VoucherMasterPaymentData))
        dgvExecutionMethod.DataSource = Nothing
        dgvExecutionMethod.DataSource = lstPaymentData
        lblCount.Text = "No of Records: " & lstPaymentData.Count
    End Sub

    ''' <summary>A payment chosen: its invoice's payments (a purchase's under the payments' flag, else the receipts').</summary>
    Private Sub dgvExecutionMethod_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvExecutionMethod.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        Dim obj As VoucherMasterPaymentData = CType(dgvExecutionMethod.Rows(e.RowIndex).DataBoundItem, VoucherMasterPaymentData)
        Dim blnPurchase As Boolean = obj.intVoucherType = VoucherTypes.PurchaseInvoice
        If If(blnPurchase, GlobalCls.IsOpenPayments, GlobalCls.IsOpenReceives) Then Exit Sub
        If blnPurchase Then GlobalCls.IsOpenPayments = True Else GlobalCls.IsOpenReceives = True
        Dim PaymentForm As New frmPayments With {.intInvoiceType = CType(obj.intVoucherType.Value, VoucherTypes), .BlnIsLookUp = True,
                                                 .strSendVoucherNo = obj.strVoucherNo}
        PaymentForm.ShowDialog()
    End Sub

    Private Sub frmSearchPayments_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenPaymentsSearch = False
    End Sub
End Class
