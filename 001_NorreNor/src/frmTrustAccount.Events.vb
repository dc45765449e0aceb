Imports Common
Imports Common.Globals
Imports DAL

' frmTrustAccount, after its sibling frmPayments: a client's trust money. The client chosen, its transactions are
' listed with what it deposited (collected), what was transferred out of it and what is left (its wallet); a
' deposit or a transfer is added, edited, deleted and posted through VoucherCls.Sql_TrustAccount_Trans, which
' answers the client's transactions and both totals.
Partial Public Class frmTrustAccount

#Region "Members"
    Private Property lstTransData As SerializableList(Of TrustAccountData)
        Get
            Return _lstTransData
        End Get
        Set(ByVal value As SerializableList(Of TrustAccountData))
            _lstTransData = value
        End Set
    End Property

    Private Property objEnumSelectedOperation As LookUpOperationEnm
        Get
            Return _objEnumSelectedOperation
        End Get
        Set(ByVal value As LookUpOperationEnm)
            _objEnumSelectedOperation = value
        End Set
    End Property

    ''' <summary>The page shown (from 0); the label reads "count / page", as frmPayments' does.</summary>
    Private Property intPageNo As Long?
        Get
            Return _intPageNo
        End Get
        Set(ByVal value As Long?)
            _intPageNo = Math.Max(0, value.Value)
            lblPageNo.Text = If(_intPageCount.HasValue, CStr(_intPageCount.Value) & " / ", "") & CStr(_intPageNo.Value + 1)
        End Set
    End Property

    Private Property intPageCount As Long?
        Get
            Return _intPageCount
        End Get
        Set(ByVal value As Long?)
            _intPageCount = value
        End Set
    End Property

    ''' <summary>The client's wallet: what it deposited less what was transferred out.</summary>
    Private ReadOnly Property dblWallet As Double
        Get
            Return If(_TotalPaidReceive, 0) - If(_TotalTransfered, 0)
        End Get
    End Property

    ''' <summary>The transaction types: a deposit (debit) or a transfer out (credit), the Is_DR_CR sent.</summary>
    Private Function TransTypes() As SerializableList(Of LookupData)
        Dim lst As New SerializableList(Of LookupData)
        lst.Add(New LookupData With {.intLookupId = VoucherDebitCredit.DR, .strLookupText = "إيداع"})
        lst.Add(New LookupData With {.intLookupId = VoucherDebitCredit.CR, .strLookupText = "تحويل"})
        Return lst
    End Function
#End Region

#Region "Helpers"
    ''' <summary>True: browsing the grid, the fields closed; False: adding or editing, the fields open.</summary>
    Private Sub EnableDisableFormObjects(ByVal iblnBool As Boolean)
        dgvExecutionMethod.Enabled = iblnBool
        CtrEditDeleteAdd1.Enabled = iblnBool
        TableLayoutPanel4.Enabled = Not iblnBool
        tblNotes.Enabled = Not iblnBool
        CtrSaveCancle1.Visible = Not iblnBool
        CtrSaveCancle1.Enabled = Not iblnBool
    End Sub

    Private Sub EnableDisableUpdateDelete(ByVal iblnFlag As Boolean)
        CtrEditDeleteAdd1.btnUpdateEnabled = iblnFlag
        CtrEditDeleteAdd1.btnDeleteEnabled = iblnFlag
        CtrEditDeleteAdd1.btnSelectEnabled = iblnFlag
        CtrOpenReport1.Enabled = iblnFlag
    End Sub

    Private Sub SetRequiredColor(ByVal blnYellow As Boolean)
        txtAmount.BackColor = If(blnYellow, Color.LightYellow, Color.FromArgb(224, 223, 227))
    End Sub

    Private Sub ClearForm()
        txtTransNO.Text = ""
        txtAmount.Text = ""
        txtRefNo.Text = ""
        txtExpNote.Text = ""
        dtpPayDate.Value = Date.Today
        objEnumSelectedOperation = LookUpOperationEnm.None
        SetRequiredColor(False)
    End Sub

    ''' <summary>Shows the grid's current transaction in the fields.</summary>
    Private Sub BindingData()
        If dgvExecutionMethod.CurrentRow Is Nothing Then Exit Sub
        Dim obj As TrustAccountData = lstTransData(dgvExecutionMethod.CurrentRow.Index)
        txtTransNO.Text = obj.strTransNo
        txtAmount.Text = If(obj.dblAmount, 0).ToString()
        txtRefNo.Text = obj.strRefNo
        txtExpNote.Text = obj.strNote
        If obj.dtmPayDate.HasValue Then dtpPayDate.Value = obj.dtmPayDate.Value
        cboTransType.SelectedValue = obj.intIs_DR_CR
        cboUserID.SelectedValue = obj.intPayeeCode
    End Sub

    ''' <summary>The transaction of the fields, for strOpr; an edit or delete is of the grid's current row.</summary>
    Private Function FillDataObject(ByVal strOpr As String) As TrustAccountData
        Dim obj As New TrustAccountData
        obj.strOpr = strOpr
        If strOpr <> "Add" Then obj.strTransNo = lstTransData(dgvExecutionMethod.CurrentRow.Index).strTransNo
        obj.intTransType = TransType.PAY_REC
        obj.intIs_DR_CR = cboTransType.SelectedValue
        obj.dblAmount = Convert.ToDouble(If(txtAmount.Text.Trim = "", "0", txtAmount.Text))
        obj.dtmPayDate = dtpPayDate.Value
        obj.intPayeeCode = cboUserID.SelectedValue
        obj.strRefNo = txtRefNo.Text
        obj.strNote = txtExpNote.Text
        obj.intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode
        obj.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode
        obj.dtmLastUpdateDate = DateTime.Now
        Return obj
    End Function

    ''' <summary>The amount and type are required; a new transfer may not take more than the wallet holds.</summary>
    Private Function validateAllControls() As Boolean
        If txtAmount.Text.Trim = "" OrElse cboTransType.SelectedValue Is Nothing OrElse cboTransType.SelectedValue = -1 Then
            MessageShowCls.ShowInfo(Dalvatra.RequiredField)
            txtAmount.Focus()
            Return False
        End If
        Dim dblOver As Double = Convert.ToDouble(txtAmount.Text) - dblWallet
        If objEnumSelectedOperation = LookUpOperationEnm.Insert AndAlso cboTransType.SelectedValue = VoucherDebitCredit.CR AndAlso dblOver > 0 Then
            MessageShowCls.ShowInfo(Dalvatra.AmountLargethanOrginal & " " & dblOver.ToString)
            txtAmount.Focus()
            Return False
        End If
        Return True
    End Function

    ''' <summary>Sends the transaction for the chosen client and shows the transactions and totals answered.</summary>
    Private Sub SendTrans(ByVal obj As TrustAccountData)
        obj.intPartyCode = intPartyCode
        Dim lst As SerializableList(Of TrustAccountData) = VoucherCls.Sql_TrustAccount_Trans(obj, _TotalPaidReceive, _TotalTransfered)
        If lst Is Nothing Then Exit Sub
        For Each objRow As TrustAccountData In lst
            objRow.strTransType = If(objRow.intIs_DR_CR = VoucherDebitCredit.CR, "تحويل", "إيداع")
        Next
        lstTempPaging = lst
        intPageCount = Math.Max(1, CLng(Math.Ceiling(lst.Count / 50)))
        intPageNo = 0
        FillGridPagingMethod()
        lblTotalCollected.Text = If(_TotalPaidReceive, 0).ToString()
        lblTotalTransfered.Text = If(_TotalTransfered, 0).ToString()
        lblClientWallet.Text = dblWallet.ToString()
    End Sub

    ''' <summary>The page intPageNo of the transactions (50 a page) in the grid.</summary>
    Private Sub FillGridPagingMethod()
        lstTransData = SerializableList(Of TrustAccountData).GetPaging(lstTempPaging, CInt(intPageNo.Value), 50)
        dgvExecutionMethod.DataSource = Nothing
        dgvExecutionMethod.DataSource = lstTransData
        dgvExecutionMethod.ClearSelection()
        EnableDisableUpdateDelete(False)
    End Sub

    ''' <summary>Back to browsing after a save, a delete or a cancel.</summary>
    Private Sub AfterTransComplete()
        ClearForm()
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)
    End Sub
#End Region

#Region "Form Events"
    Private Sub frmTrustAccount_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            strSetScreenName = " حساب الأمانات "
            EnableDisableFormObjects(True)
            EnableDisableUpdateDelete(False)
            cboUserID.Fill()
            cboTransType.DisplayMember = "strLookupText"
            cboTransType.ValueMember = "intLookupId"
            cboTransType.DataSource = TransTypes()
            CtrRowCounter1.CountableGrid = dgvExecutionMethod
            ' A transaction is added only once a client is chosen.
            CtrEditDeleteAdd1.btnAddEnabled = False
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub

    Private Sub frmTrustAccount_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        dgvExecutionMethod.ClearSelection()
        intPageCount = 1
        intPageNo = 0
    End Sub

    Private Sub frmTrustAccount_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenTrustAccount = False
    End Sub

    ''' <summary>Enter saves and Escape cancels while a transaction is added or edited.</summary>
    Private Sub frmTrustAccount_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Not CtrSaveCancle1.Visible Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            CtrSaveCancle1_btnSaveClick(Nothing, Nothing)
        ElseIf e.KeyCode = Keys.Escape Then
            CtrSaveCancle1_btnCancelClick(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>The client chosen: its transactions and totals, and a transaction may be added.</summary>
    Private Sub ctrPartyName_btnOpenPartyClosed() Handles ctrPartyName.btnOpenPartyClosed
        If ctrPartyName.objCustomPaticipantData Is Nothing Then Exit Sub
        intPartyCode = ctrPartyName.objCustomPaticipantData.intParticipantCode
        AfterTransComplete()
        SendTrans(New TrustAccountData With {.strOpr = "Select"})
        CtrEditDeleteAdd1.btnAddEnabled = True
    End Sub

    ''' <summary>Reads the chosen client's transactions and totals again.</summary>
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click, lblTotalCollected.DoubleClick
        If Not intPartyCode.HasValue Then
            MessageShowCls.ShowInfo(Dalvatra.RequiredField)
            Exit Sub
        End If
        SendTrans(New TrustAccountData With {.strOpr = "Select"})
    End Sub

    ''' <summary>While a transfer is added, a click on the wallet transfers all of it.</summary>
    Private Sub lblClientWallet_Click(sender As Object, e As EventArgs) Handles lblClientWallet.Click
        If objEnumSelectedOperation <> LookUpOperationEnm.Insert Then Exit Sub
        cboTransType.SelectedValue = VoucherDebitCredit.CR
        txtAmount.Text = dblWallet.ToString()
    End Sub

    Private Sub CtrOpenReport1_btnOpenFrom(sender As Object, e As EventArgs) Handles CtrOpenReport1.btnOpenFrom
        If dgvExecutionMethod.CurrentRow Is Nothing Then Exit Sub
        lstTempreport.Clear()
        lstTempreport.Add(lstTransData(dgvExecutionMethod.CurrentRow.Index))
        CtrOpenReport1.lstPayReceiveData = lstTempreport
        CtrOpenReport1.strReportName = "rptPaymentVocPrint.rdlc"
        CtrOpenReport1.ScreenLookupType = If(lstTempreport(0).intIs_DR_CR = VoucherDebitCredit.CR, ctrOpenReport.LookupEnum.PaymentVoucher, ctrOpenReport.LookupEnum.ReceiptVoucher)
    End Sub

    Private Sub CtrEditDeleteAdd1_BackgroundImageLayoutChanged(sender As Object, e As EventArgs) Handles CtrEditDeleteAdd1.BackgroundImageLayoutChanged

    End Sub

    Private Sub Panel2_Paint(sender As Object, e As PaintEventArgs) Handles Panel2.Paint

    End Sub
#End Region

#Region "Add, Update, Delete, Post"
    Private Sub CtrEditDeleteAdd1_btnAddClick(sender As Object, e As EventArgs) Handles CtrEditDeleteAdd1.btnAddClick
        ClearForm()
        objEnumSelectedOperation = LookUpOperationEnm.Insert
        EnableDisableFormObjects(False)
        SetRequiredColor(True)
        txtAmount.Focus()
    End Sub

    Private Sub CtrEditDeleteAdd1_btnUpdateClick(sender As Object, e As EventArgs) Handles CtrEditDeleteAdd1.btnUpdateClick
        If dgvExecutionMethod.CurrentRow Is Nothing Then Exit Sub
        objEnumSelectedOperation = LookUpOperationEnm.Update
        EnableDisableFormObjects(False)
        SetRequiredColor(True)
    End Sub

    ''' <summary>A posted transaction is not deleted; another one is, once confirmed.</summary>
    Private Sub CtrEditDeleteAdd1_btnDeleteClick(sender As Object, e As EventArgs) Handles CtrEditDeleteAdd1.btnDeleteClick
        If dgvExecutionMethod.CurrentRow Is Nothing Then Exit Sub
        If lstTransData(dgvExecutionMethod.CurrentRow.Index).blnPosted Then
            MessageShowCls.ShowError(Dalvatra.CantDeletePostedPayment)
            Exit Sub
        End If
        If MessageShowCls.ShowDialog(Dalvatra.ConfirmDelete) <> Windows.Forms.DialogResult.Yes Then Exit Sub
        SendTrans(FillDataObject("Delete"))
        AfterTransComplete()
    End Sub

    ''' <summary>Posts the current transaction, or unposts a posted one.</summary>
    Private Sub CtrEditDeleteAdd1_btnSelectClick(sender As Object, e As EventArgs) Handles CtrEditDeleteAdd1.btnSelectClick
        If dgvExecutionMethod.CurrentRow Is Nothing Then Exit Sub
        Dim obj As TrustAccountData = lstTransData(dgvExecutionMethod.CurrentRow.Index)
        SendTrans(New TrustAccountData With {.strOpr = "PostUpdate", .strTransNo = obj.strTransNo, .blnPosted = Not obj.blnPosted,
                                             .intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode, .dtmLastUpdateDate = DateTime.Now})
        AfterTransComplete()
    End Sub

    Private Sub CtrSaveCancle1_btnSaveClick(sender As Object, e As EventArgs) Handles CtrSaveCancle1.btnSaveClick
        If objEnumSelectedOperation <> LookUpOperationEnm.Insert AndAlso objEnumSelectedOperation <> LookUpOperationEnm.Update Then Exit Sub
        If Not validateAllControls() Then Exit Sub
        SendTrans(FillDataObject(If(objEnumSelectedOperation = LookUpOperationEnm.Insert, "Add", "Update")))
        AfterTransComplete()
    End Sub

    Private Sub CtrSaveCancle1_btnCancelClick(sender As Object, e As EventArgs) Handles CtrSaveCancle1.btnCancelClick
        If CtrSaveCancle1.Affirm Then AfterTransComplete()
    End Sub
#End Region

#Region "Grid and pager"
    ''' <summary>A row shows its transaction (its post caption set); a header sorts.</summary>
    Private Sub dgvExecutionMethod_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvExecutionMethod.CellMouseClick
        If e.RowIndex > -1 Then
            If dgvExecutionMethod.CurrentRow Is Nothing Then Exit Sub
            EnableDisableUpdateDelete(True)
            BindingData()
            CtrEditDeleteAdd1.btnSelect.Text = If(lstTransData(dgvExecutionMethod.CurrentRow.Index).blnPosted, "UnPost", " Post")
        ElseIf e.ColumnIndex > -1 Then
            GridUtilCls.SortGrid(dgvExecutionMethod, dgvExecutionMethod.Columns(e.ColumnIndex), GridUtilCls.objGetInvertColumnOrder(dgvExecutionMethod, e.ColumnIndex))
            dgvExecutionMethod.ClearSelection()
        End If
    End Sub

    Private Sub dgvExecutionMethod_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvExecutionMethod.CellMouseDoubleClick
        ' Double-click posts or unposts only when the form is not an MDI child.
        If e.RowIndex > -1 AndAlso Not Me.IsMdiChild Then CtrEditDeleteAdd1_btnSelectClick(Nothing, Nothing)
    End Sub

    Private Sub dgvExecutionMethod_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgvExecutionMethod.CellMouseEnter

    End Sub

    Private Sub btnFirst_Click(sender As Object, e As EventArgs) Handles btnFirst.Click
        intPageNo = 0
        FillGridPagingMethod()
    End Sub

    Private Sub btnPre_Click(sender As Object, e As EventArgs) Handles btnPre.Click
        If intPageNo > 0 Then
            intPageNo = intPageNo - 1
            FillGridPagingMethod()
        End If
    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        If intPageNo < intPageCount - 1 Then
            intPageNo = intPageNo + 1
            FillGridPagingMethod()
        End If
    End Sub

    Private Sub btnLast_Click(sender As Object, e As EventArgs) Handles btnLast.Click
        intPageNo = intPageCount - 1
        FillGridPagingMethod()
    End Sub
#End Region

End Class
