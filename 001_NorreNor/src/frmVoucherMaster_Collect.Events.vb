Imports Common
Imports Common.Globals
Imports DAL

' frmVoucherMaster_Collect, the collection twin of frmVoucherMaster (which its callers open): its listed handlers
' joined as the twin's, on a collection notice (type 5 unless set) and the members they call. Left unjoined on
' purpose: CtrOpenReport1.Click/Load, Panel2.Paint, btnCreateInvoice.EnabledChanged, ctrPartyName.btnScreenOpenClick.
Partial Public Class frmVoucherMaster_Collect

    Public Property intInvoiceType As VoucherTypes?
        Get
            Return _intInvoiceType
        End Get
        Set(value As VoucherTypes?)
            _intInvoiceType = value
        End Set
    End Property

    Private Sub frmVoucherMaster_Collect_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If intInvoiceType Is Nothing Then intInvoiceType = VoucherTypes.InvoiceNote
        strSetScreenName = lblTitleLabel.Text
        cboTax.LookupType = ctrComboBox.LookupEnum.Taxes
        cboTax.Fill()
        lstVoucherDetailsData = New SerializableList(Of VoucherDetailsData)
        CtrVoucherDetail1.Bind(lstVoucherDetailsData)
        CtrVoucherDetail1.InitiateExpens(intInvoiceType)
        ShowVoucher(Nothing)
    End Sub

    ''' <summary>The voucher (Nothing: a new one) with its lines and payments, and the buttons its state offers.</summary>
    Private Sub ShowVoucher(ByVal strVoucherNo As String)
        Dim objVoucher As New VoucherMasteData With {.strOpr = "Search", .strVoucherNo = strVoucherNo, .intVoucherType = intInvoiceType}
        If strVoucherNo IsNot Nothing Then VoucherCls.Sql_InvoicMaster_GetDetails(objVoucher, lstVoucherDetailsData, lstPaymentData)
        Dim blnSaved As Boolean = objVoucher.intVoucherCode IsNot Nothing
        If strVoucherNo IsNot Nothing AndAlso Not blnSaved Then MessageShowCls.ShowError(Dalvatra.NotExists)
        _lstInvMasterData = New SerializableList(Of VoucherMasteData)("strVoucherNo")
        If blnSaved Then _lstInvMasterData.Add(objVoucher)
        txtCInvoiceNo.Text = objVoucher.strVoucherNo
        txtAmountBTD.Text = If(objVoucher.dblAmountBTD, 0)
        txtDiscount.Text = If(objVoucher.dblDiscountAmount, 0)
        cboTax.SelectedValue = objVoucher.intTaxCode
        txtFinalAmount.Text = If(objVoucher.dblAmountATD, 0)
        txtExpNote.Text = objVoucher.strNote
        lblStatus.Text = objVoucher.strVoucherStatus
        lblNo_Of_Payments.Text = If(blnSaved, lstPaymentData.Count, 0)
        lblRemainbalance_Cust.Text = If(objVoucher.dblBalance, 0)
        If blnSaved Then
            ctrPartyName.txtUserFullName.Text = objVoucher.strPartyName
            ctrPartyName.intParticipantId = objVoucher.intPartyCode
            dtpDate.Value = objVoucher.dtmVoucherDate.Value
            TTip.SetToolTip(txtFinalAmount, objVoucher.strVoucher_Tafqeet)
        End If
        CtrVoucherDetail1.strVoucherNo = objVoucher.strVoucherNo
        CtrVoucherDetail1.Bind(If(blnSaved, lstVoucherDetailsData, New SerializableList(Of VoucherDetailsData)))
        Dim blnPosted As Boolean = blnSaved AndAlso objVoucher.blnPosted
        _objEnumSelectedOperation = If(blnSaved, LookUpOperationEnm.Update, LookUpOperationEnm.Add)
        Panel3.Visible = Not blnSaved
        pnlIssue.Visible = blnSaved AndAlso Not blnPosted
        pnlDelete.Visible = blnSaved AndAlso Not blnPosted
        pnlReceived.Visible = blnPosted
        picIssued.Visible = blnPosted
        btn_I_Detail.Enabled = blnSaved
        CtrVoucherDetail1.Enabled = Not blnPosted
        grpLocationInfo.Enabled = Not blnPosted
    End Sub

    Private Sub CtrSaveCancle1_btnSaveClick(sender As Object, e As EventArgs) Handles CtrSaveCancle1.btnSaveClick, btnCreateInvoice.Click
        If ctrPartyName.blnIsEmpty() OrElse ctrPartyName.intParticipantId Is Nothing Then
            MessageShowCls.ShowError(Dalvatra.RequiredField)
            Exit Sub
        End If
        Dim obj As New VoucherMasteData With {.strOpr = If(_objEnumSelectedOperation = LookUpOperationEnm.Update, "Update", "Add"),
            .strVoucherNo = txtCInvoiceNo.Text.Trim, .intVoucherType = intInvoiceType, .dtmVoucherDate = dtpDate.Value.Date,
            .dtmVoucherDueDate = dtpDueDate.Value.Date, .intPartyCode = ctrPartyName.intParticipantId, .intDiscountType = 1,
            .dblDiscountAmount = Val(txtDiscount.Text), .dblTaxValue = Val(txtTaxAmount.Text), .dblAmountBTD = Val(txtAmountBTD.Text),
            .strNote = txtExpNote.Text, .intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode, .intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode}
        If cboTax.SelectedValue IsNot Nothing AndAlso cboTax.SelectedValue > 0 Then obj.intTaxCode = cboTax.SelectedValue
        Dim lst As SerializableList(Of VoucherMasteData) = VoucherCls.Sql_InvoicMaster_Trans(obj)
        If lst Is Nothing OrElse lst.Count = 0 Then
            MessageShowCls.ShowError(Dalvatra.Operation_Not_Complete)
        Else
            ShowVoucher(lst(0).strVoucherNo)
        End If
    End Sub

    Private Sub CtrSaveCancle1_btnCancelClick(sender As Object, e As EventArgs) Handles CtrSaveCancle1.btnCancelClick
        If CtrSaveCancle1.Affirm Then ShowVoucher(If(_lstInvMasterData.Count > 0, _lstInvMasterData(0).strVoucherNo, Nothing))
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        If txtInvNo.Text.Trim <> "" Then ShowVoucher(txtInvNo.Text.Trim)
    End Sub

    Private Sub CtrVoucherDetail1_evExpMoneySaveClick(sender As Object, e As EventArgs) Handles CtrVoucherDetail1.evExpMoneySaveClick
        ShowVoucher(_lstInvMasterData(0).strVoucherNo)
    End Sub

    Private Sub btnPost_Click(sender As Object, e As EventArgs) Handles btnPost.Click
        If _lstInvMasterData.Count = 0 OrElse _lstInvMasterData(0).blnPosted Then Exit Sub
        If lstVoucherDetailsData.Count = 0 Then
            MessageShowCls.ShowError(Dalvatra.InvoiceIsEmpty)
        ElseIf TransService.CreateTransData_Vouchers(intInvoiceType, _lstInvMasterData, lstVoucherDetailsData) Then
            VoucherCls.Sql_InvoicMaster_Trans(New VoucherMasteData With {.strOpr = "Post", .strVoucherNo = _lstInvMasterData(0).strVoucherNo,
                .intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode})
            ShowVoucher(_lstInvMasterData(0).strVoucherNo)
        Else
            MessageShowCls.ShowError(Dalvatra.Operation_Not_Complete)
        End If
    End Sub

    Private Sub btnDeleteInv_Click(sender As Object, e As EventArgs) Handles btnDeleteInv.Click
        If _lstInvMasterData.Count = 0 OrElse _lstInvMasterData(0).blnPosted Then Exit Sub
        If MessageShowCls.ShowDialog(Dalvatra.ConfirmDelete, "") <> DialogResult.Yes Then Exit Sub
        VoucherCls.Sql_InvoicMaster_Trans(New VoucherMasteData With {.strOpr = "Delete", .strVoucherNo = _lstInvMasterData(0).strVoucherNo,
            .intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode})
        ctrPartyName.ClearSelection()
        ShowVoucher(Nothing)
    End Sub

    ''' <summary>The whole balance received: the payments of the posted voucher on a full payment.</summary>
    Private Sub btnReceivedAll_Click(sender As Object, e As EventArgs) Handles btnReceivedAll.Click, lblNo_Of_Payments.DoubleClick
        If _lstInvMasterData.Count = 0 OrElse GlobalCls.IsOpenReceives Then Exit Sub
        GlobalCls.IsOpenReceives = True
        PaymentForm = New frmPayments With {.intInvoiceType = intInvoiceType, .BlnIsLookUp = True, .strSendVoucherNo = _lstInvMasterData(0).strVoucherNo}
        If sender Is btnReceivedAll Then PaymentForm.strPaymentBehav = "FullPayment"
        PaymentForm.ShowDialog()
        ShowVoucher(_lstInvMasterData(0).strVoucherNo)
    End Sub

    Private Sub btn_I_Home_CheckedChanged(sender As Object, e As EventArgs) Handles btn_I_Home.CheckedChanged
        If btn_I_Home.Checked Then BunifuPages1.SelectedTab = TP_InvMaster
    End Sub

    Private Sub btn_I_Detail_CheckedChanged(sender As Object, e As EventArgs) Handles btn_I_Detail.CheckedChanged
        If btn_I_Detail.Checked Then BunifuPages1.SelectedTab = TP_InvDetail
    End Sub

    Private Sub ctrPartyName_btnOpenPartyClosed() Handles ctrPartyName.btnOpenPartyClosed
        lblTitleLabel.Text = ctrPartyName.txtUserFullName.Text
    End Sub

    Private Sub CtrOpenReport1_btnOpenFrom(sender As Object, e As EventArgs) Handles CtrOpenReport1.btnOpenFrom
        CtrOpenReport1.lstInvoicesData = _lstInvMasterData
        CtrOpenReport1.lstInvoicesDetailData = lstVoucherDetailsData
        CtrOpenReport1.strReportName = "rptInvoicePrint.rdlc"
        CtrOpenReport1.ScreenLookupType = ctrOpenReport.LookupEnum.Invoices
    End Sub

    ''' <summary>The discount (an amount) and the chosen tax's rate of what is left make the final amount.</summary>
    Private Sub txtDiscount_TextChanged(sender As Object, e As EventArgs) Handles txtDiscount.TextChanged, txtAmountBTD.TextChanged, cboTax.cboLookUpIndexChanged
        Dim dblRest As Double = Val(txtAmountBTD.Text) - Val(txtDiscount.Text)
        Dim dblTax As Double = 0
        If cboTax.SelectedValue IsNot Nothing AndAlso cboTax.SelectedValue > 0 Then
            Dim lstTax As SerializableList(Of TaxData) = VoucherCls.Sql_Tax_Trans(New TaxData With {.strOpr = "Select", .intTaxCode = cboTax.SelectedValue})
            If lstTax IsNot Nothing AndAlso lstTax.Count > 0 Then dblTax = Math.Round(dblRest * If(lstTax(0).dblTaxValue, 0) / 100, 3)
        End If
        txtDiscountAmount.Text = Val(txtDiscount.Text)
        txtTaxAmount.Text = dblTax
        txtFinalAmount.Text = dblRest + dblTax
        TTip.SetToolTip(txtFinalAmount, TafqeetCls.MoneyTafqeet(txtFinalAmount.Text))
    End Sub

    Private Sub txtDiscount_Leave(sender As Object, e As EventArgs) Handles txtDiscount.Leave
        If txtDiscount.Text.Trim = "" Then txtDiscount.Text = "0"
    End Sub

End Class
