' frmCInvoiceMaster's invoice type, list fill, field binding and field states.
Partial Public Class frmCInvoiceMaster

    ''' <summary>0 invoices, 1 receipt vouchers, other values payment vouchers (the opener sets it).</summary>
    Public Property intInvoiceType As Nullable(Of Long)
        Get
            Return _intInvoiceType
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intInvoiceType = value
        End Set
    End Property

    ''' <summary>Loads the chosen client's invoices of this type ("0": all of them, else the one by that number).</summary>
    Private Sub FillExecutionMethod(ByVal strInvoiceNo As String)
        Dim objSearch As New InvoiceMasteData
        objSearch.strOpr = "Search"
        If ctrPartyName.objCustomPaticipantData IsNot Nothing Then objSearch.intPartyCode = ctrPartyName.objCustomPaticipantData.intParticipantCode
        objSearch.intInvoiceType = intInvoiceType
        If strInvoiceNo <> "0" AndAlso strInvoiceNo.Trim <> "" Then objSearch.strInvoiceNo = strInvoiceNo.Trim
        FillExecutionMethod_No_DataBase(DAL.InvoiceMasterCls.Sql_InvoicMaster_Search(objSearch))
    End Sub

    ''' <summary>Shows an invoice list already at hand, from its first page.</summary>
    Private Sub FillExecutionMethod_No_DataBase(ByVal lst As SerializableList(Of InvoiceMasteData))
        lstTempPaging = If(lst, New SerializableList(Of InvoiceMasteData))
        intPageCount = Math.Max(1, CLng(Math.Ceiling(lstTempPaging.Count / 50.0)))
        intPageNo = 0
        CtrRowCounter1.strTotalRowNumber = lstTempPaging.Count
        FillGridPagingMethod()
    End Sub

    ''' <summary>Shows the selected invoice in the fields.</summary>
    Private Sub BindingData(Optional ByVal intSelectedIndex As Integer = -2)
        If dgvExecutionMethod.SelectedRows.Count = 0 Then Exit Sub
        Dim obj As InvoiceMasteData = lstInvMasterData(dgvExecutionMethod.SelectedRows(0).Index)
        txtCInvoiceNo.Text = obj.strInvoiceNo
        txtInvoiceName.Text = obj.strInvoiceName
        txtAmount.Text = If(obj.dblInvoiceFee, 0).ToString()
        txtDiscount.Text = If(obj.intDiscountAmount, 0).ToString()
        txtAmountAfterDiscount.Text = If(obj.dblValueAfterDiscount, 0).ToString()
        If obj.dtmInvoiceDate.HasValue Then dtpDate.Value = obj.dtmInvoiceDate.Value
        chkIsPaid.Checked = If(obj.blnIsPaid, 0) = 1
        txtExpNote.Text = obj.strNote
    End Sub

    ''' <summary>True: browsing the grid, the fields closed; False: adding or editing, the fields open.</summary>
    Private Sub EnableDisableFormObjects(ByVal iblnBool As Boolean)
        dgvExecutionMethod.Enabled = iblnBool
        CtrEditDeleteAdd1.Enabled = iblnBool
        grpLocationInfo.Enabled = Not iblnBool
        tblNotes.Enabled = Not iblnBool
        CtrSaveCancle1.Visible = Not iblnBool
        CtrSaveCancle1.Enabled = Not iblnBool
    End Sub

    Private Sub EnableDisableUpdateDelete(ByVal iblnFlag As Boolean)
        CtrEditDeleteAdd1.btnUpdateEnabled = iblnFlag
        CtrEditDeleteAdd1.btnDeleteEnabled = iblnFlag
    End Sub

    Private Sub ClearForm()
        txtCInvoiceNo.Text = ""
        txtInvoiceName.Text = ""
        txtAmount.Text = ""
        txtDiscount.Text = ""
        txtAmountAfterDiscount.Text = ""
        txtExpNote.Text = ""
        dtpDate.Value = Date.Today
        SetRequiredColor(False)
    End Sub

    Private Sub SetRequiredColor(ByVal blnYellow As Boolean)
        Dim c As Color = If(blnYellow, Color.LightYellow, Color.White)
        txtInvoiceName.BackColor = c
        txtAmount.BackColor = c
    End Sub

    ''' <summary>Lookup mode: hands the selected invoice back to the opener.</summary>
    Private Sub CtrEditSearchExecutionMethod_btnSelectClick(ByVal sender As Object, ByVal e As EventArgs) Handles CtrEditDeleteAdd1.btnSelectClick
        If dgvExecutionMethod.SelectedRows.Count = 0 Then Exit Sub
        xobject = lstInvMasterData(dgvExecutionMethod.SelectedRows(0).Index)
        DialogResult = DialogResult.OK
        Close()
    End Sub

End Class
