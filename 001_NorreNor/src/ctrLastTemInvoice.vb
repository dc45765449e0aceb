' Shows one voucher as a summary card and, on button click, opens the matching voucher form in
' lookup mode. Set objDBData first, then call FillControlData, which copies the voucher's fields
' into labels and shows one icon by type. The click handler reads the type and number back from
' the labels rather than objDBData, and checks shared open-flags before opening each form.
Imports Guna.UI2.WinForms
Imports Common
Imports Common.Globals
Imports Common.GlobalCls
Public Class ctrLastTemInvoice
    Private _objDBData As VoucherMasteData
    Public Property objDBData() As VoucherMasteData

        Get
            Return _objDBData

        End Get
        Set(ByVal value As VoucherMasteData)
            _objDBData = value
        End Set
    End Property

    Private InvoiceForm As frmVoucherMaster
    Private ExpenForm As frmExpense

    Public Sub FillControlData()
        Try

            ' The type code is kept as label text because the click handler compares this text
            ' numerically, so it must stay a plain number.
            lblinvType.Text = objDBData.intVoucherType.Value
            lblDate.Text = objDBData.dtmVoucherDate.Value
            lblName.Text = objDBData.strVoucherNo

            lblValue.Text = ConvertMoney_By_Culture(objDBData.dblAmountATD.Value)

            lblPartyName.Text = objDBData.strPartyName

            ' All icons are hidden first so a reused control shows only the new voucher's icon;
            ' types other than 1, 5 and 2 show no icon.
            PBCollect.Visible = False
            PBPay.Visible = False
            PB_Bill.Visible = False
            PBPaid.Visible = False
            PBNotPaid.Visible = False

            If objDBData.intVoucherType = 1 Then 'Buy
                PB_Bill.Visible = True
            ElseIf objDBData.intVoucherType = 5 Then 'Collect
                PBCollect.Visible = True
            ElseIf objDBData.intVoucherType = 2 Then 'Pay
                PBPay.Visible = True
            End If

            btnMsgType.Tag = objDBData.intVoucherType

        Catch ex As Exception

        End Try
    End Sub


    Private Sub pnlHolderMoney_Paint(sender As Object, e As PaintEventArgs) Handles pnlHolderMoney.Paint

    End Sub

    Private Sub btnMsgType_Click(sender As Object, e As EventArgs) Handles btnMsgType.Click
        If lblinvType.Text = 2 Then 'ترحيلات مواد
            ' The shared flag is set before the modal dialog opens and this control never clears
            ' it, so once it is True no later click here opens this form.
            If IsOpenInvoiceMaster_INV = False Then
                IsOpenInvoiceMaster_INV = True

                InvoiceForm = New frmVoucherMaster
                InvoiceForm.BlnIsLookUp = True
                InvoiceForm.strSendVoucherNo = lblName.Text
                InvoiceForm.intInvoiceType = VoucherTypes.DeliverNote
                InvoiceForm.ShowDialog()

            End If
        ElseIf lblinvType.Text = 6 Then
            If IsOpenInvoiceMaster_Bill = False Then
                IsOpenInvoiceMaster_Bill = True

                ExpenForm = New frmExpense
                ExpenForm.BlnIsLookUp = True
                ExpenForm.strSendVoucherNo = lblName.Text
                ExpenForm.intInvoiceType = VoucherTypes.PurchaseExpensesDeduction
                ExpenForm.ShowDialog()

            End If

        ElseIf lblinvType.Text = 1 Then
            If IsOpenInvoiceMaster_Buy = False Then
                IsOpenInvoiceMaster_Buy = True

                InvoiceForm = New frmVoucherMaster
                InvoiceForm.BlnIsLookUp = True
                InvoiceForm.strSendVoucherNo = lblName.Text
                InvoiceForm.intInvoiceType = VoucherTypes.PurchaseInvoice
                InvoiceForm.ShowDialog()

            End If

        End If
    End Sub
End Class
