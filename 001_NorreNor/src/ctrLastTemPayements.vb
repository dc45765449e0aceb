' Shows one voucher's date, type, amount, party and payment method as a card, and lets the user
' open that voucher in a lookup frmPayments dialog. objDBData must be set before FillControlData
' runs. FillControlData stores the voucher number in the button's Tag, and the click handler reads
' the type back from lblinvType.
Imports Common
Imports DAL

Public Class ctrLastTemPayements
    Public Property objDBData As VoucherMasterPaymentData

    Private ReceiveForm As frmPayments

    Public Sub FillControlData()
        Try

            ' A missing date or amount shows "---", so the rest of the card is still filled.
            lblDate.Text = If(objDBData.dtmPayDate.HasValue, objDBData.dtmPayDate.Value.ToShortDateString, "---")
            lblinvType.Text = objDBData.intVoucherType.Value
            lblValue.Text = If(objDBData.dblAmount.HasValue, Globals.ConvertMoney_By_Culture(objDBData.dblAmount.Value), "---")
            lblPartyName.Text = objDBData.strPartyName
            ' The click handler takes the voucher number from this Tag.
            btnMsgType.Tag = objDBData.strVoucherNo
            lblName.Text = objDBData.strRelated_Name
            ' Payment type 0 shows the cash picture; any other value shows the cheque picture.
            If (objDBData.intPaymentType = 0) Then
                PBCash.Visible = True
                PBCheque.Visible = False
            Else
                PBCash.Visible = False
                PBCheque.Visible = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMsgType_Click(sender As Object, e As EventArgs) Handles btnMsgType.Click
        ' Types 2, 6 and 1 open the dialog; any other type does nothing. Type 2 is gated by the
        ' receives flag and types 6 and 1 by the payments flag, and the flag is set before the
        ' modal dialog opens.
        If lblinvType.Text = 2 Then
            If Not GlobalCls.IsOpenReceives Then
                GlobalCls.IsOpenReceives = True
                ReceiveForm = New frmPayments
                ReceiveForm.BlnIsLookUp = True
                ReceiveForm.strSendVoucherNo = btnMsgType.Tag
                ReceiveForm.intInvoiceType = 2
                ReceiveForm.ShowDialog()
                ReceiveForm.Dispose()
            End If
        ElseIf lblinvType.Text = 6 Then
            If Not GlobalCls.IsOpenPayments Then
                GlobalCls.IsOpenPayments = True
                ReceiveForm = New frmPayments
                ReceiveForm.BlnIsLookUp = True
                ReceiveForm.strSendVoucherNo = btnMsgType.Tag
                ReceiveForm.intInvoiceType = 6
                ReceiveForm.ShowDialog()
                ReceiveForm.Dispose()
            End If
        ElseIf lblinvType.Text = 1 Then
            If Not GlobalCls.IsOpenPayments Then
                GlobalCls.IsOpenPayments = True
                ReceiveForm = New frmPayments
                ReceiveForm.BlnIsLookUp = True
                ReceiveForm.strSendVoucherNo = btnMsgType.Tag
                ReceiveForm.intInvoiceType = 1
                ReceiveForm.ShowDialog()
                ReceiveForm.Dispose()
            End If
        End If

    End Sub
End Class
