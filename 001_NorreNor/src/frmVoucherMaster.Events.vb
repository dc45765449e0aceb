Imports Common
Imports Common.Globals
Imports DAL

' frmVoucherMaster's handlers for the events its files declare, and the members they call: a voucher of
' intInvoiceType (1 purchase, 2 sales invoice, 5 collection notice) is made (its header, then its lines in
' CtrVoucherDetail1), saved, posted with its journal entry, paid, deleted; BlnIsLookUp opens strSendVoucherNo.
' Left unjoined on purpose: CtrOpenReport1.Click/Load, Panel2.Paint, btnCreateInvoice.EnabledChanged and
' ctrPartyName.btnScreenOpenClick (nothing to do there).
Partial Public Class frmVoucherMaster

    Private Sub frmVoucherMaster_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If intInvoiceType = VoucherTypes.PurchaseInvoice Then
            lblTitleLabel.Text = "فاتورة شراء"
        ElseIf intInvoiceType = VoucherTypes.InvoiceNote Then
            lblTitleLabel.Text = "إشعار تحصيل"
        Else
            lblTitleLabel.Text = "فاتورة مبيعات"
        End If
        strSetScreenName = lblTitleLabel.Text
        cboTax.LookupType = ctrComboBox.LookupEnum.Taxes
        cboTax.Fill()
        cboDiscType.LookupType = ctrComboBox.LookupEnum.DiscountType
        cboDiscType.Fill()
        cboRelatedCategory.LookupType = ctrComboBox.LookupEnum.RelatedCategory_CaseWork
        cboRelatedCategory.Fill()
        cboCashAccount.DisplayMember = "strLookupText"
        cboCashAccount.ValueMember = "intLookupId"
        cboCashAccount.DataSource = VoucherCls.Sql_Accounts_Lookup(New LookupData)
        lstVoucherDetailsData = New SerializableList(Of VoucherDetailsData)
        CtrVoucherDetail1.Bind(lstVoucherDetailsData)
        CtrVoucherDetail1.InitiateExpens(intInvoiceType)
        If BlnIsLookUp AndAlso strSendVoucherNo <> "" Then
            FillExecutionMethod(strSendVoucherNo)
        Else
            NewVoucher()
        End If
    End Sub

    Private Sub frmVoucherMaster_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If intInvoiceType = VoucherTypes.PurchaseInvoice Then
            GlobalCls.IsOpenInvoiceMaster_Buy = False
        ElseIf intInvoiceType = VoucherTypes.InvoiceNote Then
            GlobalCls.IsOpenInvoiceMaster_Notice = False
        Else
            GlobalCls.IsOpenInvoiceMaster_INV = False
        End If
    End Sub

    ''' <summary>An empty screen for a new voucher of the type.</summary>
    Private Sub NewVoucher()
        ClearForm()
        ' Opened from a case's or work's money summary: the new voucher is of that record.
        If OpenFrom_UC_ShowSummary Then
            cboRelatedCategory.SelectedValue = intRelated_Category
            txtMoneyRelatedTo.Text = strDesc_RelatedName
        End If
        TTip.SetToolTip(txtFinalAmount, "")
        objEnumSelectedOperation = LookUpOperationEnm.Add
        EnableDisableFormObjects(True)
        ControlFormBehaviour(lstInvMasterData)
        SetRequiredColor(True)
    End Sub

    ''' <summary>Shows the voucher of the number (and of the screen's type) with its lines and payments.</summary>
    Private Sub FillExecutionMethod(ByVal strVoucherNo As String)
        Dim objVoucher As New VoucherMasteData With {.strOpr = "Search", .strVoucherNo = strVoucherNo, .intVoucherType = intInvoiceType}
        VoucherCls.Sql_InvoicMaster_GetDetails(objVoucher, lstVoucherDetailsData, lstPaymentData)
        If objVoucher.intVoucherCode Is Nothing Then
            MessageShowCls.ShowError(Dalvatra.NotExists)
            Exit Sub
        End If
        lstInvMasterData = New SerializableList(Of VoucherMasteData)("strVoucherNo") From {objVoucher}
        BindingData()
        CtrVoucherDetail1.strVoucherNo = objVoucher.strVoucherNo
        CtrVoucherDetail1.Bind(lstVoucherDetailsData)
        lblNo_Of_Payments.Text = lstPaymentData.Count
        lblRemainbalance_Cust.Text = If(objVoucher.dblBalance, 0)
        TTip.SetToolTip(txtFinalAmount, objVoucher.strVoucher_Tafqeet)
        objEnumSelectedOperation = LookUpOperationEnm.Update
        EnableDisableFormObjects(True)
        ControlFormBehaviour(lstInvMasterData)
        SetRequiredColor(False)
    End Sub

    ''' <summary>A combo's chosen code, or Nothing while none (or its placeholder) is chosen.</summary>
    Private Shared Function ChosenCode(ByVal cbo As ctrComboBox) As Long?
        If cbo.SelectedValue Is Nothing OrElse CLng(cbo.SelectedValue) <= 0 Then Return Nothing
        Return CLng(cbo.SelectedValue)
    End Function

    Private Function FillDataObject(ByVal strOpr As String) As VoucherMasteData
        Dim obj As New VoucherMasteData
        obj.strOpr = strOpr
        obj.strVoucherNo = txtCInvoiceNo.Text.Trim
        obj.intVoucherType = intInvoiceType
        obj.dtmVoucherDate = dtpDate.Value.Date
        obj.dtmVoucherDueDate = dtpDueDate.Value.Date
        obj.intPartyCode = ctrPartyName.intParticipantId
        obj.intVoucherAccount = ChosenCode(cboCashAccount)
        obj.intDiscountType = ChosenCode(cboDiscType)
        obj.dblDiscountRate = Val(txtDiscount.Text)
        obj.dblDiscountAmount = Val(txtDiscountAmount.Text)
        obj.intTaxCode = ChosenCode(cboTax)
        obj.dblTaxValue = Val(txtTaxAmount.Text)
        obj.dblAmountBTD = Val(txtAmountBTD.Text)
        obj.strNote = txtExpNote.Text
        obj.intRelated_Category = ChosenCode(cboRelatedCategory)
        obj.intRelated_Code = If(obj.intRelated_Category.HasValue, intRelatedCode, Nothing)
        obj.intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode
        obj.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode
        obj.dtmLastUpdateDate = Date.Now
        Return obj
    End Function

    ''' <summary>Makes the voucher (a new one: its number comes back) or saves its header; a voucher needs its party.</summary>
    Private Sub CtrSaveCancle1_btnSaveClick(sender As Object, e As EventArgs) Handles CtrSaveCancle1.btnSaveClick, btnCreateInvoice.Click
        If ctrPartyName.blnIsEmpty() OrElse ctrPartyName.intParticipantId Is Nothing Then
            SetRequiredColor(True)
            MessageShowCls.ShowError(Dalvatra.RequiredField)
            Exit Sub
        End If
        Dim lst As SerializableList(Of VoucherMasteData) = VoucherCls.Sql_InvoicMaster_Trans(FillDataObject(If(objEnumSelectedOperation = LookUpOperationEnm.Update, "Update", "Add")))
        If lst Is Nothing OrElse lst.Count = 0 Then
            MessageShowCls.ShowError(Dalvatra.Operation_Not_Complete)
            Exit Sub
        End If
        FillExecutionMethod(lst(0).strVoucherNo)
        MessageShowCls.ShowStandard_Messeges(Dalvatra.SaveSucessfully, frmAlertSide.StatusEnum.Success)
    End Sub

    Private Sub CtrSaveCancle1_btnCancelClick(sender As Object, e As EventArgs) Handles CtrSaveCancle1.btnCancelClick
        If Not CtrSaveCancle1.Affirm Then Exit Sub
        If lstInvMasterData IsNot Nothing AndAlso lstInvMasterData.Count > 0 Then
            FillExecutionMethod(lstInvMasterData(0).strVoucherNo)
        Else
            NewVoucher()
        End If
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        If txtInvNo.Text.Trim <> "" Then FillExecutionMethod(txtInvNo.Text.Trim)
    End Sub

    ''' <summary>Lines added or removed: the voucher's totals are read again.</summary>
    Private Sub CtrVoucherDetail1_evExpMoneySaveClick(sender As Object, e As EventArgs) Handles CtrVoucherDetail1.evExpMoneySaveClick
        FillExecutionMethod(lstInvMasterData(0).strVoucherNo)
    End Sub

    ''' <summary>Posts the voucher with its journal entry (VoucherCls through TransService); one without lines is refused.</summary>
    Private Sub btnPost_Click(sender As Object, e As EventArgs) Handles btnPost.Click
        If lstInvMasterData Is Nothing OrElse lstInvMasterData.Count = 0 OrElse lstInvMasterData(0).blnPosted Then Exit Sub
        If lstVoucherDetailsData Is Nothing OrElse lstVoucherDetailsData.Count = 0 Then
            MessageShowCls.ShowError(Dalvatra.InvoiceIsEmpty)
            Exit Sub
        End If
        If Not TransService.CreateTransData_Vouchers(intInvoiceType, lstInvMasterData, lstVoucherDetailsData) Then
            MessageShowCls.ShowError(Dalvatra.Operation_Not_Complete)
            Exit Sub
        End If
        VoucherCls.Sql_InvoicMaster_Trans(FillDataObject("Post"))
        FillExecutionMethod(lstInvMasterData(0).strVoucherNo)
    End Sub

    Private Sub btnDeleteInv_Click(sender As Object, e As EventArgs) Handles btnDeleteInv.Click, btn_I_DeleteInv.Click
        If lstInvMasterData Is Nothing OrElse lstInvMasterData.Count = 0 OrElse lstInvMasterData(0).blnPosted Then Exit Sub
        If lstInvMasterData(0).intVoucherStatus = VoucherStatus.Paid Then
            MessageShowCls.ShowError(Dalvatra.CantDeletePaidINV)
            Exit Sub
        ElseIf lstInvMasterData(0).intVoucherStatus = VoucherStatus.Partially Then
            MessageShowCls.ShowError(Dalvatra.CantDeletePartialNV)
            Exit Sub
        End If
        If MessageShowCls.ShowDialog(Dalvatra.ConfirmDelete, "") <> DialogResult.Yes Then Exit Sub
        VoucherCls.Sql_InvoicMaster_Trans(FillDataObject("Delete"))
        MessageShowCls.ShowStandard_Messeges(Dalvatra.DeleteSucessfully, frmAlertSide.StatusEnum.Success)
        NewVoucher()
    End Sub

    ''' <summary>Opens the payments of the voucher (receipts for a sales invoice or notice, payments for a purchase);
    ''' "receive all" opens them on a payment of the whole balance. Only a posted voucher is paid.</summary>
    Private Sub btn_I_Add_Payment_Click(sender As Object, e As EventArgs) Handles btn_I_Add_Payment.Click, btnReceivedAll.Click, btn_I_ReceivedAll.Click
        If lstInvMasterData Is Nothing OrElse lstInvMasterData.Count = 0 Then Exit Sub
        If Not lstInvMasterData(0).blnPosted Then
            MessageShowCls.ShowError(Dalvatra.InvoiceNotPosted)
            Exit Sub
        End If
        Dim blnPurchase As Boolean = intInvoiceType = VoucherTypes.PurchaseInvoice
        If If(blnPurchase, GlobalCls.IsOpenPayments, GlobalCls.IsOpenReceives) Then Exit Sub
        If blnPurchase Then GlobalCls.IsOpenPayments = True Else GlobalCls.IsOpenReceives = True
        PaymentForm = New frmPayments
        PaymentForm.intInvoiceType = intInvoiceType
        PaymentForm.BlnIsLookUp = True
        PaymentForm.strSendVoucherNo = lstInvMasterData(0).strVoucherNo
        If sender IsNot btn_I_Add_Payment Then PaymentForm.strPaymentBehav = "FullPayment"
        PaymentForm.ShowDialog()
        FillExecutionMethod(lstInvMasterData(0).strVoucherNo)
    End Sub

    ''' <summary>The number of payments opens them, as the payment button does.</summary>
    Private Sub lblNo_Of_Payments_DoubleClick(sender As Object, e As EventArgs) Handles lblNo_Of_Payments.DoubleClick
        btn_I_Add_Payment_Click(btn_I_Add_Payment, e)
    End Sub

    Private Sub btnAddAlert_Voucher_Click(sender As Object, e As EventArgs) Handles btnAddAlert_Voucher.Click
        If lstInvMasterData Is Nothing OrElse lstInvMasterData.Count = 0 OrElse GlobalCls.IsOpenAllAlert Then Exit Sub
        GlobalCls.IsOpenAllAlert = True
        AlertForm = New frmAllAlerts
        AlertForm.blnAddAlertFromMaster = LookUpOperationEnm.AddNew
        AlertForm.ScreenCategory = RelatedCategory.INcome
        AlertForm.intRelatedCode = lstInvMasterData(0).intVoucherCode
        AlertForm.strMyCategoryDesc = lblTitleLabel.Text & " " & lstInvMasterData(0).strVoucherNo
        AlertForm.intPartyCode = lstInvMasterData(0).intPartyCode
        AlertForm.ShowDialog()
    End Sub

    Private Sub btn_I_Home_CheckedChanged(sender As Object, e As EventArgs) Handles btn_I_Home.CheckedChanged
        If btn_I_Home.Checked Then BunifuPages1.SelectedTab = TP_InvMaster
    End Sub

    Private Sub btn_I_Detail_CheckedChanged(sender As Object, e As EventArgs) Handles btn_I_Detail.CheckedChanged
        If btn_I_Detail.Checked Then BunifuPages1.SelectedTab = TP_InvDetail
    End Sub

    ''' <summary>The files of the voucher (their storage is UC_FTP_Folders').</summary>
    Private Sub btn_I_Files_CheckedChanged(sender As Object, e As EventArgs) Handles btn_I_Files.CheckedChanged
        If Not btn_I_Files.Checked OrElse lstInvMasterData Is Nothing OrElse lstInvMasterData.Count = 0 Then Exit Sub
        Dim enmFiles As FilesTypeLocations = If(intInvoiceType = VoucherTypes.PurchaseInvoice, FilesTypeLocations.Vouchers_Purchase,
                                                If(intInvoiceType = VoucherTypes.InvoiceNote, FilesTypeLocations.Vouchers_Bill, FilesTypeLocations.Vouchers_Sales))
        UC_FTP_Folders1.Initiate_UC_Folder_Files(enmFiles)
        lstFolder = CaseCls.Sql_FTP_Folder_GetByRelatedCode(lstInvMasterData(0).intVoucherCode, enmFiles)
        If lstFolder IsNot Nothing Then UC_FTP_Folders1.Bind(lstFolder)
        UC_FTP_Folders1.intRelatedCode = lstInvMasterData(0).intVoucherCode
        BunifuPages1.SelectedTab = TP_Files
    End Sub

    Private Sub UC_FTP_Folders1_btnMustSave(blnMustSave As Boolean) Handles UC_FTP_Folders1.btnMustSave
        Me.blnMustSave = blnMustSave
        UC_FTP_Folders1.MustSave_Lbl_Msgs = blnMustSave
    End Sub

    Private Sub CtrOpenReport1_btnOpenFrom(sender As Object, e As EventArgs) Handles CtrOpenReport1.btnOpenFrom
        CtrOpenReport1.lstInvoicesData = lstInvMasterData
        CtrOpenReport1.lstInvoicesDetailData = lstVoucherDetailsData
        CtrOpenReport1.strReportName = "rptInvoicePrint.rdlc"
        CtrOpenReport1.ScreenLookupType = ctrOpenReport.LookupEnum.Invoices
    End Sub

    ''' <summary>The case or work of the chosen kind, picked in its search screen.</summary>
    Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles btnOpen.Click
        If ChosenCode(cboRelatedCategory) = RelatedCategory.Cases AndAlso Not GlobalCls.IsOpenSearchCase Then
            GlobalCls.IsOpenSearchCase = True
            Dim frm As New frmSearchCases With {.BlnIsLookUp = True}
            frm.ShowDialog(Me)
            Dim objCase As CaseData = TryCast(frm.objSelectedBaseData, CaseData)
            If objCase IsNot Nothing Then
                intRelatedCode = objCase.intCaseCode
                txtMoneyRelatedTo.Text = objCase.strCaseName
            End If
        ElseIf ChosenCode(cboRelatedCategory) = RelatedCategory.Works AndAlso Not GlobalCls.IsOpenWorkSearch Then
            GlobalCls.IsOpenWorkSearch = True
            Dim frm As New frmSearchContracts With {.BlnIsLookUp = True}
            frm.ShowDialog(Me)
            Dim objWork As ContractData = TryCast(frm.objSelectedBaseData, ContractData)
            If objWork IsNot Nothing Then
                intRelatedCode = objWork.intContractCode
                txtMoneyRelatedTo.Text = objWork.strContractName
            End If
        End If
    End Sub

    ''' <summary>The party chosen in its lookup: its name heads the screen.</summary>
    Private Sub ctrPartyName_btnOpenPartyClosed() Handles ctrPartyName.btnOpenPartyClosed
        If ctrPartyName.intParticipantId IsNot Nothing Then SetRequiredColor(False)
    End Sub

    ''' <summary>The discount (an amount, or a rate of the lines' sum) and the tax (the chosen tax's rate of what is
    ''' left) make the final amount, as the voucher's procedure works them out on saving.</summary>
    Private Sub CalculateTotals()
        Dim dblBTD As Double = Val(txtAmountBTD.Text)
        Dim dblDiscount As Double = Val(txtDiscount.Text)
        If ChosenCode(cboDiscType) = 2 Then dblDiscount = Math.Round(dblBTD * dblDiscount / 100, 3)
        Dim dblTax As Double = 0
        If ChosenCode(cboTax).HasValue Then
            Dim lstTax As SerializableList(Of TaxData) = VoucherCls.Sql_Tax_Trans(New TaxData With {.strOpr = "Select", .intTaxCode = ChosenCode(cboTax)})
            If lstTax IsNot Nothing AndAlso lstTax.Count > 0 Then dblTax = Math.Round((dblBTD - dblDiscount) * If(lstTax(0).dblTaxValue, 0) / 100, 3)
        End If
        txtDiscountAmount.Text = dblDiscount
        txtTaxAmount.Text = dblTax
        txtFinalAmount.Text = dblBTD - dblDiscount + dblTax
        TTip.SetToolTip(txtFinalAmount, TafqeetCls.MoneyTafqeet(txtFinalAmount.Text))
    End Sub

    Private Sub txtDiscount_TextChanged(sender As Object, e As EventArgs) Handles txtDiscount.TextChanged, txtAmountBTD.TextChanged, cboDiscType.cboLookUpIndexChanged, cboTax.cboLookUpIndexChanged
        CalculateTotals()
    End Sub

    Private Sub txtDiscount_Leave(sender As Object, e As EventArgs) Handles txtDiscount.Leave
        If txtDiscount.Text.Trim = "" Then txtDiscount.Text = "0"
    End Sub

End Class
