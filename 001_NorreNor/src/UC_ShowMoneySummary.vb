' Shows a money summary for one related record. Bind stores the related code, category and
' description, then fills two progress bars and four labels from the first item of
' lstMoneySummary, or shows zeros when the list is Nothing or empty. The click handlers pass the
' stored values to a voucher search dialog or a new invoice dialog. Each dialog runs modally and
' is disposed, and then evShowSummaryClosed is raised so the host can react. lstMoneySummary must
' be assigned before Bind for real figures to appear.
Imports Common

Public Class UC_ShowMoneySummary
    Public Event evShowSummaryClosed()
    Property strSendedRelatedDesc As String
    Property intRelatedCategory As Long?
    Property intRelatedCode As Long?
    Property lstMoneySummary As SerializableList(Of VoucherMasteData)
    Dim InvoiceForm As frmVoucherMaster
    Dim VoucherSearchForm As frmSearchVoucher
    ''' <summary>
    ''' Disables tblAddInv when the license value FIN equals 1 and enables it for any other value.
    ''' </summary>
    Sub InitaiteSummary()
        If GlobalCls.objLicenseAndFearturs.FIN = 1 Then
            tblAddInv.Enabled = False
        Else
            tblAddInv.Enabled = True
        End If
    End Sub
    Public Sub Bind(relatedcode As Long?, catg As Long?, strDes_related As String)
        Try
            intRelatedCode = relatedcode
            intRelatedCategory = catg
            strSendedRelatedDesc = strDes_related
            ' Only the first list item is read. For example, a total of 1000, a balance of 300 and
            ' 700 paid give both bars a maximum of 1000, with values 300 and 700.
            If Not lstMoneySummary Is Nothing AndAlso lstMoneySummary.Count > 0 Then

                Balance_Progress.Maximum = lstMoneySummary(0).dbl_Total_ALL_INV

                ' The balance is clamped to the range 0 to Maximum, so a balance of 1200 against a
                ' total of 1000 shows a full bar.
                Balance_Progress.Value = Math.Max(0, Math.Min(CInt(lstMoneySummary(0).dbl_Blnc_ALL_INV), Balance_Progress.Maximum))

                Paid_Progress.Maximum = lstMoneySummary(0).dbl_Total_ALL_INV
                Paid_Progress.Value = Math.Min(CInt(lstMoneySummary(0).dbl_All_Paid), Paid_Progress.Maximum)

                lblNoofINV.Text = lstMoneySummary(0).int_Total_noof_INV
                lblTotalValue.Text = Globals.ConvertMoney_By_Culture(lstMoneySummary(0).dbl_Total_ALL_INV)
                lblBalanceValue.Text = Globals.ConvertMoney_By_Culture(lstMoneySummary(0).dbl_Blnc_ALL_INV)
                lblPaidValue.Text = Globals.ConvertMoney_By_Culture(lstMoneySummary(0).dbl_All_Paid)
            Else
                ' Both maxima are reset to 0 along with the values, so the bars show as empty.
                Balance_Progress.Maximum = 0
                Balance_Progress.Value = 0
                Paid_Progress.Maximum = 0
                Paid_Progress.Value = 0
                lblNoofINV.Text = 0
                lblTotalValue.Text = Globals.ConvertMoney_By_Culture(0)
                lblBalanceValue.Text = Globals.ConvertMoney_By_Culture(0)
                lblPaidValue.Text = Globals.ConvertMoney_By_Culture(0)
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub GunaLabel3_Click(sender As Object, e As EventArgs) Handles GunaLabel3.Click

    End Sub

    Private Sub lblTotalValue_Click(sender As Object, e As EventArgs) Handles lblTotalValue.Click

    End Sub

    Private Sub lblNoofINV_Click(sender As Object, e As EventArgs) Handles lblNoofINV.Click

        ' The shared flag is checked and then set before the dialog opens, so clicks do nothing
        ' while it stays set. The filters come from the values stored by Bind.
        If Not GlobalCls.IsOpenInvoiceSearch Then
            GlobalCls.IsOpenInvoiceSearch = True
            VoucherSearchForm = New frmSearchVoucher
            VoucherSearchForm.enumSearchFromDash = Globals.SearchFromDashBoard.InvoiceDashBoardMoneySummary
            VoucherSearchForm.intSelectedRelatedToID = intRelatedCode
            VoucherSearchForm.intSelectedRelatedToID_Category = intRelatedCategory
            VoucherSearchForm.ShowDialog()
            VoucherSearchForm.Dispose()
            ' Raised only after the modal dialog has closed and been disposed.
            RaiseEvent evShowSummaryClosed()
        End If

    End Sub

    Private Sub btnAddAlert_Click(sender As Object, e As EventArgs) Handles btnAddAlert.Click
        ' Uses the same guard with its own flag and opens an invoice-type voucher form filled in
        ' with the related code, category and description.
        If Not GlobalCls.IsOpenInvoiceMaster_INV Then
            GlobalCls.IsOpenInvoiceMaster_INV = True

            InvoiceForm = New frmVoucherMaster
            InvoiceForm.intInvoiceType = Common.Globals.VoucherTypes.Invoice
            InvoiceForm.intRelatedCode = intRelatedCode
            InvoiceForm.intRelated_Category = intRelatedCategory
            InvoiceForm.OpenFrom_UC_ShowSummary = True
            InvoiceForm.strDesc_RelatedName = strSendedRelatedDesc
            InvoiceForm.ShowDialog()
            InvoiceForm.Dispose()
            RaiseEvent evShowSummaryClosed()
        End If
    End Sub
End Class
