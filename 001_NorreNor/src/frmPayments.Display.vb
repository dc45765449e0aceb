' frmPayments' lists and state, and how it fills, clears and enables its fields and works out the balance.
Partial Public Class frmPayments

    ''' <summary>The voucher's payments shown in the grid.</summary>
    Private Property lstPaymentData As SerializableList(Of VoucherMasterPaymentData)
        Get
            Return _lstPaymentData
        End Get
        Set(ByVal value As SerializableList(Of VoucherMasterPaymentData))
            _lstPaymentData = value
        End Set
    End Property

    ''' <summary>The voucher the payments belong to (its first row).</summary>
    Private Property lstVoucherMasterData As SerializableList(Of VoucherMasteData)
        Get
            Return _lstVoucherMasterData
        End Get
        Set(ByVal value As SerializableList(Of VoucherMasteData))
            _lstVoucherMasterData = value
        End Set
    End Property

    Private Property objEnumSelectedOperation As Common.Globals.LookUpOperationEnm
        Get
            Return _objEnumSelectedOperation
        End Get
        Set(ByVal value As Common.Globals.LookUpOperationEnm)
            _objEnumSelectedOperation = value
        End Set
    End Property

    ''' <summary>The voucher type the opener sets: it picks the screen's captions and the payment's direction.</summary>
    Public Property intInvoiceType As Common.Globals.VoucherTypes?
        Get
            Return _intInvoiceType
        End Get
        Set(ByVal value As Common.Globals.VoucherTypes?)
            _intInvoiceType = value
        End Set
    End Property

    Public Property blnSucessOperation As Boolean
        Get
            Return _blnSucessOperation
        End Get
        Set(ByVal value As Boolean)
            _blnSucessOperation = value
        End Set
    End Property

    ''' <summary>The voucher number the opener sends in lookup mode.</summary>
    Public Property strSendVoucherNo As String
        Get
            Return _strSendVoucherNo
        End Get
        Set(ByVal value As String)
            _strSendVoucherNo = value
        End Set
    End Property

    ''' <summary>"FullPayment" opens the screen straight into adding a payment of the whole balance.</summary>
    Public Property strPaymentBehav As String
        Get
            Return _strPaymentBehav
        End Get
        Set(ByVal value As String)
            _strPaymentBehav = value
        End Set
    End Property

    ''' <summary>True: browsing the grid, the fields closed; False: adding or editing, the fields open.</summary>
    Private Sub EnableDisableFormObjects(ByVal iblnBool As Boolean)
        dgvExecutionMethod.Enabled = iblnBool
        CtrEditDeleteAdd1.Enabled = iblnBool
        TableLayoutPanel4.Enabled = Not iblnBool
        tblNotes.Enabled = Not iblnBool
        CtrSaveCancle1.Visible = Not iblnBool
        CtrSaveCancle1.Enabled = Not iblnBool
    End Sub

    Private Sub ClearForm()
        txtPaymentNO.Text = ""
        txtAmount.Text = ""
        txtRefNo.Text = ""
        txtExpNote.Text = ""
        dtpPayDate.Value = Date.Today
        objEnumSelectedOperation = Common.Globals.LookUpOperationEnm.None
        SetRequiredColor(False)
    End Sub

    ''' <summary>Totals the payments in force (intPStatus 0, of every page) and shows what is left of the voucher.</summary>
    Private Sub CalculateBalance()
        Dim dblPaid As Double = 0
        If lstTempPaging IsNot Nothing Then
            For Each obj As VoucherMasterPaymentData In lstTempPaging
                If If(obj.intPStatus, 0) = 0 Then dblPaid += If(obj.dblAmount, 0)
            Next
        End If
        _TotalPaidReceive = dblPaid
        lblTotal.Text = dblPaid.ToString()
        If lstVoucherMasterData IsNot Nothing AndAlso lstVoucherMasterData.Count > 0 Then
            lblInvBalanceAmount.Text = (If(lstVoucherMasterData(0).dblAmountATD, 0) - dblPaid).ToString()
        End If
    End Sub

    ''' <summary>Loads the voucher by its number, then its payments.</summary>
    Private Sub FillExecutionMethod_Get_VOC_NO(ByVal strVoucherNo As String)
        Dim objVoucher As New VoucherMasteData
        Dim lstDetails As SerializableList(Of VoucherDetailsData) = Nothing
        Dim lstPaid As SerializableList(Of VoucherMasterPaymentData) = Nothing
        objVoucher.strVoucherNo = strVoucherNo
        DAL.VoucherCls.Sql_InvoicMaster_GetDetails(objVoucher, lstDetails, lstPaid)
        lstVoucherMasterData = New SerializableList(Of VoucherMasteData)
        lstVoucherMasterData.Add(objVoucher)
        lblInvItems.Text = lstDetails.Count.ToString()
        FillExecutionMethod_No_DataBase(DAL.VoucherCls.Sql_PaymentMaster_Get_By_VocNo(strVoucherNo))
    End Sub

    ''' <summary>Shows a payment list already at hand in the grid, from its first page.</summary>
    Private Sub FillExecutionMethod_No_DataBase(ByVal lst As SerializableList(Of VoucherMasterPaymentData))
        lstTempPaging = If(lst, New SerializableList(Of VoucherMasterPaymentData))
        intPageCount = Math.Max(1, CLng(Math.Ceiling(lstTempPaging.Count / 50)))
        intPageNo = 0
        FillGridPagingMethod()
        CalculateBalance()
    End Sub

    ''' <summary>The page intPageNo of the payments (50 a page) in the grid.</summary>
    Private Sub FillGridPagingMethod()
        lstPaymentData = SerializableList(Of VoucherMasterPaymentData).GetPaging(lstTempPaging, CInt(intPageNo.Value), 50)
        dgvExecutionMethod.DataSource = Nothing
        dgvExecutionMethod.DataSource = lstPaymentData
        dgvExecutionMethod.ClearSelection()
    End Sub

    ''' <summary>Shows the grid's current payment in the fields.</summary>
    Private Sub BindingData(ByVal enmOperator As BaseData.EnumOperator)
        If dgvExecutionMethod.CurrentRow Is Nothing Then Exit Sub
        Dim obj As VoucherMasterPaymentData = lstPaymentData(dgvExecutionMethod.CurrentRow.Index)
        txtPaymentNO.Text = obj.strPaymentNo
        txtAmount.Text = If(obj.dblAmount, 0).ToString()
        txtRefNo.Text = obj.strRefNo
        txtExpNote.Text = obj.strNote
        If obj.dtmPayDate.HasValue Then dtpPayDate.Value = obj.dtmPayDate.Value
        cboPaymentType.SelectedValue = obj.intPaymentType
        cboUserID.SelectedValue = obj.intPayeeCode
        cboAccount.SelectedValue = obj.intAcc_Code
    End Sub

End Class
