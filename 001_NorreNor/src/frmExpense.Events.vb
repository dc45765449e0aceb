Imports Common
Imports Common.Globals
Imports DAL

' frmExpense's handlers for the events its files declare, and the members they call, after its twin
' frmVoucherMaster: an expense voucher of intInvoiceType (the main window's: Bills) is made with its cash account
' (its header, then its lines in CtrVoucherDetail1), saved, posted with its journal entry, paid, deleted and
' searched by number; BlnIsLookUp opens strSendVoucherNo. An expense has no party, discount or tax: its final
' amount is its lines' sum. Left unjoined on purpose, as in the twin: CtrOpenReport1.Click/Load and Panel2.Paint
' (nothing to do there).
Partial Public Class frmExpense

    Private Sub frmExpense_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cboRelatedCategory.LookupType = ctrComboBox.LookupEnum.RelatedCategory_CaseWork
        cboRelatedCategory.Fill()
        cboMonths.LookupType = ctrComboBox.LookupEnum.Months
        cboMonths.Fill()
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

    Private Sub frmExpense_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenInvoiceMaster_Bill = False
    End Sub

    ''' <summary>The expense shown (none while a new one is made).</summary>
    Private ReadOnly Property objVoucher As VoucherMasteData
        Get
            If _lstInvMasterData Is Nothing OrElse _lstInvMasterData.Count = 0 Then Return Nothing
            Return _lstInvMasterData(0)
        End Get
    End Property

    ''' <summary>An empty screen for a new expense.</summary>
    Private Sub NewVoucher()
        _lstInvMasterData = Nothing
        lstPaymentData = Nothing
        lstVoucherDetailsData.Clear()
        CtrVoucherDetail1.strVoucherNo = Nothing
        CtrVoucherDetail1.Bind(lstVoucherDetailsData)
        txtCInvoiceNo.Text = ""
        txtInvNo.Text = ""
        txtExpNote.Text = ""
        txtAmountBTD.Text = "0"
        txtMoneyRelatedTo.Text = ""
        dtpDate.Value = Date.Today
        dtpDueDate.Value = Date.Today
        cboCashAccount.SelectedValue = -1
        cboRelatedCategory.SelectedValue = -1
        lblStatus.Text = ""
        lblNo_Of_Payments.Text = "0"
        lblRemainbalance_Cust.Text = "0"
        _intRelatedCode = Nothing
        ShowMonthYear()
        TTip.SetToolTip(txtFinalAmount, "")
        _objEnumSelectedOperation = LookUpOperationEnm.Add
        ControlFormBehaviour()
        SetRequiredColor(True)
    End Sub

    ''' <summary>Shows the expense of the number with its lines and payments; the screen takes its type.</summary>
    Private Sub FillExecutionMethod(ByVal strVoucherNo As String)
        Dim obj As New VoucherMasteData With {.strOpr = "Search", .strVoucherNo = strVoucherNo}
        VoucherCls.Sql_InvoicMaster_GetDetails(obj, lstVoucherDetailsData, lstPaymentData)
        If obj.intVoucherCode Is Nothing Then
            MessageShowCls.ShowError(Dalvatra.NotExists)
            Exit Sub
        End If
        _lstInvMasterData = New SerializableList(Of VoucherMasteData)("strVoucherNo") From {obj}
        intInvoiceType = CType(obj.intVoucherType, VoucherTypes)
        _IsPostedInvoice = obj.blnPosted
        txtInvNo.Text = obj.strVoucherNo
        txtCInvoiceNo.Text = obj.strVoucherNo
        dtpDate.Value = obj.dtmVoucherDate.Value
        dtpDueDate.Value = If(obj.dtmVoucherDueDate, obj.dtmVoucherDate.Value)
        cboCashAccount.SelectedValue = If(obj.intVoucherAccount, -1)
        txtExpNote.Text = obj.strNote
        lblStatus.Text = obj.strVoucherStatus
        cboRelatedCategory.SelectedValue = If(obj.intRelated_Category, -1)
        _intRelatedCode = obj.intRelated_Code
        txtMoneyRelatedTo.Text = obj.strtRelated_Name
        txtAmountBTD.Text = If(obj.dblAmountBTD, 0)
        txtFinalAmount.Text = If(obj.dblAmountATD, 0)
        ShowMonthYear()
        CtrVoucherDetail1.strVoucherNo = obj.strVoucherNo
        CtrVoucherDetail1.Bind(lstVoucherDetailsData)
        lblNo_Of_Payments.Text = lstPaymentData.Count
        lblRemainbalance_Cust.Text = If(obj.dblBalance, 0)
        TTip.SetToolTip(txtFinalAmount, obj.strVoucher_Tafqeet)
        _objEnumSelectedOperation = LookUpOperationEnm.Update
        ControlFormBehaviour()
        SetRequiredColor(False)
    End Sub

    ''' <summary>The month and year the expense is of: its date's.</summary>
    Private Sub ShowMonthYear()
        cboMonths.SelectedValue = CLng(dtpDate.Value.Month)
        txtYear.Text = dtpDate.Value.Year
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
        obj.intVoucherAccount = ChosenCode(cboCashAccount)
        obj.dblAmountBTD = Val(txtAmountBTD.Text)
        obj.strNote = txtExpNote.Text
        obj.intRelated_Category = ChosenCode(cboRelatedCategory)
        obj.intRelated_Code = If(obj.intRelated_Category.HasValue, _intRelatedCode, Nothing)
        obj.intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode
        obj.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode
        obj.dtmLastUpdateDate = Date.Now
        Return obj
    End Function

    ''' <summary>Makes the expense (a new one: its number comes back) or saves its header; an expense needs the
    ''' account it is paid from.</summary>
    Private Sub CtrSaveCancle1_btnSaveClick(sender As Object, e As EventArgs) Handles CtrSaveCancle1.btnSaveClick, btnCreateInvoice.Click
        If ChosenCode(cboCashAccount) Is Nothing Then
            SetRequiredColor(True)
            MessageShowCls.ShowError(Dalvatra.RequiredField)
            Exit Sub
        End If
        Dim lst As SerializableList(Of VoucherMasteData) = VoucherCls.Sql_InvoicMaster_Trans(FillDataObject(If(_objEnumSelectedOperation = LookUpOperationEnm.Update, "Update", "Add")))
        If lst Is Nothing OrElse lst.Count = 0 Then
            MessageShowCls.ShowError(Dalvatra.Operation_Not_Complete)
            Exit Sub
        End If
        FillExecutionMethod(lst(0).strVoucherNo)
        MessageShowCls.ShowStandard_Messeges(Dalvatra.SaveSucessfully, frmAlertSide.StatusEnum.Success)
    End Sub

    Private Sub CtrSaveCancle1_btnCancelClick(sender As Object, e As EventArgs) Handles CtrSaveCancle1.btnCancelClick
        If Not CtrSaveCancle1.Affirm Then Exit Sub
        If objVoucher IsNot Nothing Then FillExecutionMethod(objVoucher.strVoucherNo) Else NewVoucher()
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        If txtInvNo.Text.Trim <> "" Then FillExecutionMethod(txtInvNo.Text.Trim)
    End Sub

    ''' <summary>Lines added or removed: the expense's totals are read again.</summary>
    Private Sub CtrVoucherDetail1_evExpMoneySaveClick(sender As Object, e As EventArgs) Handles CtrVoucherDetail1.evExpMoneySaveClick
        FillExecutionMethod(objVoucher.strVoucherNo)
    End Sub

    ''' <summary>Posts the expense with its journal entry (TransService); one without lines is refused.</summary>
    Private Sub btnPost_Click(sender As Object, e As EventArgs) Handles btnPost.Click
        If objVoucher Is Nothing OrElse objVoucher.blnPosted Then Exit Sub
        If lstVoucherDetailsData Is Nothing OrElse lstVoucherDetailsData.Count = 0 Then
            MessageShowCls.ShowError(Dalvatra.InvoiceIsEmpty)
            Exit Sub
        End If
        If Not TransService.CreateTransData_Vouchers(intInvoiceType, _lstInvMasterData, lstVoucherDetailsData) Then
            MessageShowCls.ShowError(Dalvatra.Operation_Not_Complete)
            Exit Sub
        End If
        VoucherCls.Sql_InvoicMaster_Trans(FillDataObject("Post"))
        FillExecutionMethod(objVoucher.strVoucherNo)
    End Sub

    Private Sub btnDeleteInv_Click(sender As Object, e As EventArgs) Handles btnDeleteInv.Click, btn_I_DeleteInv.Click
        If objVoucher Is Nothing OrElse objVoucher.blnPosted Then Exit Sub
        If objVoucher.intVoucherStatus = VoucherStatus.Paid Then
            MessageShowCls.ShowError(Dalvatra.CantDeletePaidINV)
            Exit Sub
        ElseIf objVoucher.intVoucherStatus = VoucherStatus.Partially Then
            MessageShowCls.ShowError(Dalvatra.CantDeletePartialNV)
            Exit Sub
        End If
        If MessageShowCls.ShowDialog(Dalvatra.ConfirmDelete, "") <> DialogResult.Yes Then Exit Sub
        VoucherCls.Sql_InvoicMaster_Trans(FillDataObject("Delete"))
        MessageShowCls.ShowStandard_Messeges(Dalvatra.DeleteSucessfully, frmAlertSide.StatusEnum.Success)
        NewVoucher()
    End Sub

    ''' <summary>Opens the payments of the posted expense; "pay all" opens them on a payment of the whole balance.</summary>
    Private Sub btn_I_Add_Payment_Click(sender As Object, e As EventArgs) Handles btn_I_Add_Payment.Click, btnReceivedAll.Click, btn_I_ReceivedAll.Click
        If objVoucher Is Nothing Then Exit Sub
        If Not objVoucher.blnPosted Then
            MessageShowCls.ShowError(Dalvatra.InvoiceNotPosted)
            Exit Sub
        End If
        If GlobalCls.IsOpenPayments Then Exit Sub
        GlobalCls.IsOpenPayments = True
        PaymentForm = New frmPayments
        PaymentForm.intInvoiceType = intInvoiceType
        PaymentForm.BlnIsLookUp = True
        PaymentForm.strSendVoucherNo = objVoucher.strVoucherNo
        If sender IsNot btn_I_Add_Payment Then PaymentForm.strPaymentBehav = "FullPayment"
        PaymentForm.ShowDialog()
        FillExecutionMethod(objVoucher.strVoucherNo)
    End Sub

    ''' <summary>The number of payments opens them, as the payment button does.</summary>
    Private Sub lblNo_Of_Payments_DoubleClick(sender As Object, e As EventArgs) Handles lblNo_Of_Payments.DoubleClick
        btn_I_Add_Payment_Click(btn_I_Add_Payment, e)
    End Sub

    Private Sub btnAddAlert_Voucher_Click(sender As Object, e As EventArgs) Handles btnAddAlert_Voucher.Click
        If objVoucher Is Nothing OrElse GlobalCls.IsOpenAllAlert Then Exit Sub
        GlobalCls.IsOpenAllAlert = True
        AlertForm = New frmAllAlerts
        AlertForm.blnAddAlertFromMaster = LookUpOperationEnm.AddNew
        AlertForm.ScreenCategory = RelatedCategory.Expense
        AlertForm.intRelatedCode = objVoucher.intVoucherCode
        AlertForm.strMyCategoryDesc = lblTitleLabel.Text & " " & objVoucher.strVoucherNo
        AlertForm.ShowDialog()
    End Sub

    Private Sub btn_I_Home_CheckedChanged(sender As Object, e As EventArgs) Handles btn_I_Home.CheckedChanged
        If btn_I_Home.Checked Then BunifuPages1.SelectedTab = TP_InvMaster
    End Sub

    Private Sub btn_I_Detail_CheckedChanged(sender As Object, e As EventArgs) Handles btn_I_Detail.CheckedChanged
        If btn_I_Detail.Checked Then BunifuPages1.SelectedTab = TP_InvDetail
    End Sub

    ''' <summary>The files of the expense (their storage is UC_FTP_Folders').</summary>
    Private Sub btn_I_Files_CheckedChanged(sender As Object, e As EventArgs) Handles btn_I_Files.CheckedChanged
        If Not btn_I_Files.Checked OrElse objVoucher Is Nothing Then Exit Sub
        UC_FTP_Folders1.Initiate_UC_Folder_Files(FilesTypeLocations.Vouchers_Bill)
        lstFolder = CaseCls.Sql_FTP_Folder_GetByRelatedCode(objVoucher.intVoucherCode, FilesTypeLocations.Vouchers_Bill)
        If lstFolder IsNot Nothing Then UC_FTP_Folders1.Bind(lstFolder)
        UC_FTP_Folders1.intRelatedCode = objVoucher.intVoucherCode
        BunifuPages1.SelectedTab = TP_Files
    End Sub

    Private Sub UC_FTP_Folders1_btnMustSave(blnMustSave As Boolean) Handles UC_FTP_Folders1.btnMustSave
        Me.blnMustSave = blnMustSave
        UC_FTP_Folders1.MustSave_Lbl_Msgs = blnMustSave
    End Sub

    Private Sub CtrOpenReport1_btnOpenFrom(sender As Object, e As EventArgs) Handles CtrOpenReport1.btnOpenFrom
        CtrOpenReport1.lstInvoicesData = _lstInvMasterData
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
            If objCase IsNot Nothing Then _intRelatedCode = objCase.intCaseCode : txtMoneyRelatedTo.Text = objCase.strCaseName
        ElseIf ChosenCode(cboRelatedCategory) = RelatedCategory.Works AndAlso Not GlobalCls.IsOpenWorkSearch Then
            GlobalCls.IsOpenWorkSearch = True
            Dim frm As New frmSearchContracts With {.BlnIsLookUp = True}
            frm.ShowDialog(Me)
            Dim objWork As ContractData = TryCast(frm.objSelectedBaseData, ContractData)
            If objWork IsNot Nothing Then _intRelatedCode = objWork.intContractCode : txtMoneyRelatedTo.Text = objWork.strContractName
        End If
    End Sub

    ''' <summary>The account chosen: the required mark goes.</summary>
    Private Sub cboCashAccount_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboCashAccount.cboLookUpIndexChanged
        If ChosenCode(cboCashAccount).HasValue Then SetRequiredColor(False)
    End Sub

    ''' <summary>An expense has no discount or tax: its final amount is its lines' sum, with its words as tip.</summary>
    Private Sub txtAmountBTD_TextChanged(sender As Object, e As EventArgs) Handles txtAmountBTD.TextChanged
        txtFinalAmount.Text = Val(txtAmountBTD.Text)
        TTip.SetToolTip(txtFinalAmount, TafqeetCls.MoneyTafqeet(txtFinalAmount.Text))
    End Sub

    ''' <summary>The making button's panel shows while the button may be used.</summary>
    Private Sub btnCreateInvoice_EnabledChanged(sender As Object, e As EventArgs) Handles btnCreateInvoice.EnabledChanged
        Panel3.Visible = btnCreateInvoice.Enabled
    End Sub

    ''' <summary>Marks the field an expense needs, its account, while adding.</summary>
    Private Sub SetRequiredColor(ByVal blnYellow As Boolean)
        cboCashAccount.BackColor = If(blnYellow, Color.LightYellow, SystemColors.Window)
    End Sub

    ''' <summary>An expense not yet made offers only its making; a made one its lines, files, alert, post and
    ''' delete; a posted one shows its issued mark and offers its payments instead of post and delete.</summary>
    Private Sub ControlFormBehaviour()
        Dim blnSaved As Boolean = objVoucher IsNot Nothing
        Dim blnPosted As Boolean = blnSaved AndAlso objVoucher.blnPosted
        picIssued.Visible = blnPosted
        btnCreateInvoice.Enabled = Not blnSaved
        pnlIssue.Visible = blnSaved AndAlso Not blnPosted
        pnlDelete.Visible = blnSaved AndAlso Not blnPosted
        pnlReceived.Visible = blnPosted
        btn_I_Detail.Enabled = blnSaved
        btn_I_Files.Enabled = blnSaved
        btnAddAlert_Voucher.Enabled = blnSaved
        btn_I_DeleteInv.Enabled = blnSaved AndAlso Not blnPosted
        btn_I_Add_Payment.Enabled = blnPosted
        btn_I_ReceivedAll.Enabled = blnPosted
        CtrVoucherDetail1.Enabled = Not blnPosted
        grpLocationInfo.Enabled = True
        dtpDate.Enabled = Not blnPosted
        dtpDueDate.Enabled = Not blnPosted
        cboCashAccount.Enabled = Not blnPosted
        txtCInvoiceNo.Enabled = False
        txtAmountBTD.Enabled = False
        btnUP_Folder.Visible = GlobalCls.objLicenseAndFearturs IsNot Nothing AndAlso GlobalCls.objLicenseAndFearturs.FFolderSystem.GetValueOrDefault() = 1
    End Sub

End Class
