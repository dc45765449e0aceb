' ctrOfficeExpens' fields, grid and editing, readied by its holder frmOfficeExpense, after its twin
' ctrClientMoney.
Partial Public Class ctrOfficeExpens

    Public Property blnSucessOperation As Boolean
        Get
            Return _blnSucessOperation
        End Get
        Set(ByVal value As Boolean)
            _blnSucessOperation = value
        End Set
    End Property

    ''' <summary>Readies the control when its form opens.</summary>
    Public Sub InitiateExpens()
        SetRequiredColor(False)
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)
        CtrRowCounter1.CountableGrid = dgvExecutionMethod
        TotalNotPaid = 0
        TotalPaid = 0
        txtExpRemain.Text = "0"
        txtPaid.Text = "0"
        txtNotpaid.Text = "0"
        txtOrginal.Text = "0"
        txtYear.Text = Date.Today.Year.ToString()
        ' FillDataObject and BindingData store the combo index: 0 cash, 1 cheque, 2 promissory note.
        cboBasePaidType.Items.Clear()
        cboBasePaidType.Items.AddRange(New Object() {"كاش", "شيك", "كمبيالة"})
        cboBasePaidType.SelectedIndex = 0
        cboUserID.Fill()
    End Sub

    ''' <summary>True: browsing the grid, the fields closed; False: adding or editing, the fields open.</summary>
    Private Sub EnableDisableFormObjects(ByVal iblnBool As Boolean)
        CtrEditDeleteAdd1.Enabled = iblnBool
        dgvExecutionMethod.Enabled = iblnBool
        grpLocationInfo.Enabled = Not iblnBool
        txtPaid.ReadOnly = True
        txtNotpaid.ReadOnly = True
        txtExpRemain.ReadOnly = True
        CtrSaveCancle1.Visible = Not iblnBool
    End Sub

    Private Sub EnableDisableUpdateDelete(ByVal iblnFlag As Boolean)
        CtrEditDeleteAdd1.btnUpdateEnabled = iblnFlag
        CtrEditDeleteAdd1.btnDeleteEnabled = iblnFlag
    End Sub

    ''' <summary>Shows the selected expense in the fields.</summary>
    Sub BindingData(Optional ByVal intSelectedIndex As Integer = -2)
        If dgvExecutionMethod.SelectedRows.Count = 0 Then Exit Sub
        Dim obj As OfficeExpensData = lstOfficeExpensData(dgvExecutionMethod.SelectedRows(0).Index)
        txtExpFeeName.Text = obj.strExp
        txtExpFeeAmount.Text = If(obj.dblExpAmount, 0).ToString()
        txtExpNote.Text = obj.strExpDesc
        If obj.intExpPaidType.HasValue Then cboBasePaidType.SelectedIndex = CInt(obj.intExpPaidType.Value)
        chkIsPaid.Checked = If(obj.blnIsPaid, 0) = 1
        If obj.dtmExpDate.HasValue Then dtpDueDate.Value = obj.dtmExpDate.Value
        ' An update sends the payer and pay date shown, so they show the expense's own.
        If obj.intPaidBy.HasValue Then cboUserID.SelectedValue = obj.intPaidBy
        dtpExpPayDate.Checked = obj.dtmExpReceiveDate.HasValue
        If obj.dtmExpReceiveDate.HasValue Then dtpExpPayDate.value = obj.dtmExpReceiveDate.Value
    End Sub

    Public Sub ClearForm()
        txtExpFeeName.Text = ""
        txtExpFeeAmount.Text = "0"
        txtExpNote.Text = ""
        chkIsPaid.Checked = False
        dgvExecutionMethod.ClearSelection()
        dgvExecutionMethod.CurrentCell = Nothing
        objEnumSelectedOperation = Common.Globals.LookUpOperationEnm.None
        SetRequiredColor(False)
    End Sub

    ''' <summary>Loads the month's expenses (lstData Nothing: from the database by year and month) and
    ''' shows them from the first page.</summary>
    Private Sub FillExecutionMethod(ByVal lstData As SerializableList(Of OfficeExpensData))
        If lstData Is Nothing Then
            Dim objSearch As New OfficeExpensData
            objSearch.strOpr = "Search"
            objSearch.intExpYear = CLng(Val(txtYear.Text))
            objSearch.intExpMonth = CLng(cboMonthNo.SelectedItem)
            lstData = DAL.OfficeCls.Sql_OfficeExpens_Search(objSearch)
        End If
        lstTempPaging = If(lstData, New SerializableList(Of OfficeExpensData))
        intPageCount = Math.Max(1, CLng(Math.Ceiling(lstTempPaging.Count / 50.0)))
        intPageNo = 0
        CtrRowCounter1.strTotalRowNumber = lstTempPaging.Count
        FillGridPagingMethod()
    End Sub

    Private Sub SetRequiredColor(ByVal blnYellow As Boolean)
        txtPaid.BackColor = Color.WhiteSmoke
        txtNotpaid.BackColor = Color.WhiteSmoke
        txtExpRemain.BackColor = Color.WhiteSmoke
        txtExpFeeName.BackColor = If(blnYellow, Color.LightYellow, SystemColors.Control)
    End Sub

    ''' <summary>The fields' frame takes the colour of the operation under way.</summary>
    Private Sub Change_color_of_operations()
        Select Case _objEnumSelectedOperation
            Case Common.Globals.LookUpOperationEnm.Add
                grpLocationInfo.CustomBorderColor = Color.Green
            Case Common.Globals.LookUpOperationEnm.Update
                grpLocationInfo.CustomBorderColor = Color.DarkKhaki
            Case Common.Globals.LookUpOperationEnm.Delete
                grpLocationInfo.CustomBorderColor = Color.Red
            Case Else
                grpLocationInfo.CustomBorderColor = Color.DodgerBlue
        End Select
    End Sub

    Private Sub FillDataObject(ByVal LookUpOperationEnum As Common.Globals.LookUpOperationEnm)
        If LookUpOperationEnum <> Common.Globals.LookUpOperationEnm.Add Then
            objExecutionMethodData.intExpCode = lstOfficeExpensData(dgvExecutionMethod.SelectedRows(0).Index).intExpCode
        End If
        objExecutionMethodData.strOpr = {"Add", "Update", "Delete"}(LookUpOperationEnum - 1)
        If LookUpOperationEnum = Common.Globals.LookUpOperationEnm.Delete Then Exit Sub
        objExecutionMethodData.strExp = txtExpFeeName.Text
        objExecutionMethodData.strExpDesc = txtExpNote.Text
        objExecutionMethodData.dblExpAmount = CDbl(txtExpFeeAmount.Text)
        objExecutionMethodData.intExpPaidType = cboBasePaidType.SelectedIndex
        objExecutionMethodData.blnIsPaid = If(chkIsPaid.Checked, 1, 0)
        objExecutionMethodData.dtmExpDate = dtpDueDate.Value
        If dtpExpPayDate.Checked Then objExecutionMethodData.dtmExpReceiveDate = dtpExpPayDate.value
        objExecutionMethodData.intPaidBy = cboUserID.SelectedValue
        ' The month the fetch button loaded is the expense's month.
        objExecutionMethodData.intExpYear = CLng(txtYear.Text)
        objExecutionMethodData.intExpMonth = CLng(cboMonthNo.SelectedItem)
    End Sub

    ''' <summary>Each operation is saved at once; the month is then read again from the database.</summary>
    Private Sub SaveExecutionMethod(ByVal enmOperation As Common.Globals.LookUpOperationEnm)
        objExecutionMethodData = New OfficeExpensData
        FillDataObject(enmOperation)
        DAL.OfficeCls.Sql_ExpMoney_Trans(objExecutionMethodData)
        lstOfficeExpensData = Nothing
        blnSucessOperation = True
    End Sub

    Private Sub CtrEditSearchExecutionMethod_btnAddClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtrEditDeleteAdd1.btnAddClick
        txtExpFeeName.Text = ""
        txtExpFeeAmount.Text = ""
        txtExpNote.Text = ""
        objEnumSelectedOperation = Common.Globals.LookUpOperationEnm.Add
        EnableDisableFormObjects(False)
        SetRequiredColor(True)
        txtExpFeeName.Focus()
    End Sub

    Private Sub CtrEditSearchExecutionMethod_btnUpdateClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtrEditDeleteAdd1.btnUpdateClick
        objEnumSelectedOperation = Common.Globals.LookUpOperationEnm.Update
        EnableDisableFormObjects(False)
        SetRequiredColor(True)
        txtExpFeeName.Focus()
    End Sub

    Private Sub CtrEditSearchExecutionMethod_btnDeleteClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtrEditDeleteAdd1.btnDeleteClick
        If dgvExecutionMethod.SelectedRows.Count = 0 Then Exit Sub
        If MessageShowCls.ShowDialog(Dalvatra.ConfirmDelete, "") = DialogResult.Yes Then
            objEnumSelectedOperation = Common.Globals.LookUpOperationEnm.Delete
            CtrEditDeleteAdd1.blnShowAsynchronousImage(True)
            SaveExecutionMethod(Common.Globals.LookUpOperationEnm.Delete)
            AfterDeleteComplete()
            CalculateMoney()
            RaiseEvent evExpMoneySaveClick(sender, e)
        End If
    End Sub

    Private Sub CtrSaveCancelExecutionMethod_btnCancelClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtrSaveCancle1.btnCancelClick
        If CtrSaveCancle1.Affirm() Then
            ClearForm()
            EnableDisableFormObjects(True)
            EnableDisableUpdateDelete(False)
        End If
    End Sub

    Private Sub CtrSaveCancelExecutionMethod_btnSaveClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtrSaveCancle1.btnSaveClick
        If txtExpFeeName.Text.Trim = "" Then
            MessageShowCls.ShowInfo(Dalvatra.RequiredField)
            txtExpFeeName.Focus()
        ElseIf MoneyCheckerOnSave() Then
            Dim enmOperation = objEnumSelectedOperation
            CtrSaveCancle1.blnShowAsynchronousImage(True)
            SaveExecutionMethod(enmOperation)
            If enmOperation = Common.Globals.LookUpOperationEnm.Add Then AfterInsertComplete() Else AfterUpdateComplete()
            CalculateMoney()
            RaiseEvent evExpMoneySaveClick(sender, e)
        End If
    End Sub

    Private Sub dgvExecutionMethod_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvExecutionMethod.CellMouseClick
        Try
            If e.RowIndex <> -1 Then
                EnableDisableUpdateDelete(dgvExecutionMethod.SelectedCells.Count > 0)
                BindingData()
            ElseIf e.ColumnIndex > -1 Then
                ' A header click flips that column's sort and keeps the selected expense selected.
                Dim enmOrder As System.ComponentModel.ListSortDirection = GridUtilCls.objGetInvertColumnOrder(dgvExecutionMethod, e.ColumnIndex)
                Dim objSelected As OfficeExpensData = Nothing
                If dgvExecutionMethod.SelectedRows.Count <> 0 Then objSelected = CType(dgvExecutionMethod.SelectedRows(0).DataBoundItem, OfficeExpensData)
                GridUtilCls.SortGrid(dgvExecutionMethod, dgvExecutionMethod.Columns(e.ColumnIndex), enmOrder)
                If objSelected IsNot Nothing AndAlso lstOfficeExpensData.IndexOf(objSelected) > -1 Then
                    GridUtilCls.SelectForDisplay(dgvExecutionMethod, lstOfficeExpensData.IndexOf(objSelected), True)
                Else
                    dgvExecutionMethod.ClearSelection()
                End If
            End If
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub

End Class
