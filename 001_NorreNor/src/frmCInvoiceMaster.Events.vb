Imports Common
Imports Common.Globals

' frmCInvoiceMaster's handlers for the events its files declare: a client's invoices of intInvoiceType (0 invoices,
' 1 receipts, else payments) listed ("إحضار"), added, edited and deleted through InvoiceMasterCls; a row's lines in
' frmCInvoiceDetail (double-click). Left unjoined on purpose: CtrEditDeleteAdd1.BackgroundImageLayoutChanged.
Partial Public Class frmCInvoiceMaster

    Private Sub frmCInvoiceMaster_Load(sender As Object, e As EventArgs) Handles Me.Load
        If intInvoiceType Is Nothing Then intInvoiceType = 0
        CtrOpenReport1.Enabled = False
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)
        intPageNo = 0
        CtrRowCounter1.CountableGrid = dgvExecutionMethod
        CtrEditDeleteAdd1.btnAddEnabled = False
    End Sub

    Private Sub frmCInvoiceMaster_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If intInvoiceType = 1 Then
            GlobalCls.IsOpenReciptVoucher = False
        ElseIf intInvoiceType = 0 Then
            GlobalCls.IsOpenInvoiceMaster_INV = False
        Else
            GlobalCls.IsOpenPaymentVoucher = False
        End If
    End Sub

    Private Sub CtrEditDeleteAdd1_btnAddClick(sender As Object, e As EventArgs) Handles CtrEditDeleteAdd1.btnAddClick
        _objEnumSelectedOperation = LookUpOperationEnm.Add
        EnableDisableFormObjects(False)
        ClearForm()
        chkIsPaid.Checked = False
        SetRequiredColor(True)
        txtInvoiceName.Focus()
    End Sub

    Private Sub CtrEditDeleteAdd1_btnUpdateClick(sender As Object, e As EventArgs) Handles CtrEditDeleteAdd1.btnUpdateClick
        _objEnumSelectedOperation = LookUpOperationEnm.Update
        EnableDisableFormObjects(False)
        SetRequiredColor(True)
    End Sub

    Private Sub CtrEditDeleteAdd1_btnDeleteClick(sender As Object, e As EventArgs) Handles CtrEditDeleteAdd1.btnDeleteClick
        If dgvExecutionMethod.SelectedRows.Count = 0 Then Exit Sub
        _objEnumSelectedOperation = LookUpOperationEnm.Delete
        objExecutionMethodData = New InvoiceMasteData With {.strOpr = "Delete", .intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode,
            .strInvoiceNo = lstInvMasterData(dgvExecutionMethod.SelectedRows(0).Index).strInvoiceNo}
        If DAL.InvoiceMasterCls.Sql_InvoicMaster_Trans(objExecutionMethodData) Is Nothing Then
            MessageShowCls.ShowError(Dalvatra.Operation_Not_Complete)
            Exit Sub
        End If
        AfterDeleteComplete()
    End Sub

    Private Sub CtrSaveCancle1_btnCancelClick(sender As Object, e As EventArgs) Handles CtrSaveCancle1.btnCancelClick
        If CtrSaveCancle1.Affirm Then
            ClearForm()
            EnableDisableFormObjects(True)
            EnableDisableUpdateDelete(False)
        End If
    End Sub

    ''' <summary>Adds or saves the invoice of the chosen client; its name is required, a name taken is refused.</summary>
    Private Sub CtrSaveCancle1_btnSaveClick(sender As Object, e As EventArgs) Handles CtrSaveCancle1.btnSaveClick
        If txtInvoiceName.Text.Trim = "" OrElse ctrPartyName.objCustomPaticipantData Is Nothing Then
            MessageShowCls.ShowError(Dalvatra.RequiredField)
            Exit Sub
        End If
        Dim blnUpdate As Boolean = _objEnumSelectedOperation = LookUpOperationEnm.Update
        objExecutionMethodData = New InvoiceMasteData With {.strOpr = If(blnUpdate, "Update", "Add"), .strInvoiceNo = If(blnUpdate, txtCInvoiceNo.Text, Nothing),
            .strInvoiceName = txtInvoiceName.Text.Trim, .dtmInvoiceDate = dtpDate.Value.Date, .dblInvoiceFee = Val(txtAmount.Text),
            .intDiscountAmount = CLng(Val(txtDiscount.Text)), .dblValueAfterDiscount = Val(txtAmountAfterDiscount.Text),
            .blnIsPaid = If(chkIsPaid.Checked, 1, 0), .strNote = txtExpNote.Text, .intInvoiceType = intInvoiceType,
            .intPartyCode = ctrPartyName.objCustomPaticipantData.intParticipantCode, .intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode,
            .intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode, .dtmLastUpdateDate = Date.Now}
        If dtpPayDate.Checked Then objExecutionMethodData.dtmInvoicePayDate = dtpPayDate.value.Date
        Dim lst As SerializableList(Of InvoiceMasteData) = DAL.InvoiceMasterCls.Sql_InvoicMaster_Trans(objExecutionMethodData)
        If lst Is Nothing OrElse lst.Count = 0 Then
            MessageShowCls.ShowError(Dalvatra.Operation_Not_Complete)
        ElseIf lst(0).strError = "-1000" Then
            MessageShowCls.ShowError(Dalvatra.Exists)
        ElseIf blnUpdate Then
            AfterUpdateComplete()
        Else
            AfterInsertComplete()
        End If
    End Sub

End Class
