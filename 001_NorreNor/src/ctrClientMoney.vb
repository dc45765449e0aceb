' Runs an editable list of money entries for a client, each an amount with a paid flag, dates and
' a payment type, shown in a grid with running totals of paid, unpaid, remaining and the case
' amount. The list lives only in memory in lstClientMoneyData; the owner reads it back after
' evCMDMoneySaveClick is raised. Add and Update buttons put the form into edit mode, and Save then
' runs MoneyCheckerOnSave, applies the change to the list, recalculates the totals and raises the
' event. Delete asks for confirmation, removes the selected entry, rebinds and recalculates. Grid
' rows and list items are matched by position throughout, so the grid must stay bound to the whole
' list.
Imports Common

Public Class ctrClientMoney
#Region "Class level variables"
    ''' <summary>
    ''' Working entry for the current operation: a fresh object for Add or Update, the removed item
    ''' for Delete, and reset to Nothing once the operation is complete.
    ''' </summary>
    Private objExecutionMethodData As ClientMoneyData
    Private _lstClientMoneyData As SerializableList(Of ClientMoneyData)
    Private _lstOrginalClientMoneyData As SerializableList(Of ClientMoneyData)
    Dim _blnSucessOperation As Boolean
    ''' <summary>
    ''' Chosen by the Add, Update and Delete button handlers; Save reads it to decide which
    ''' operation to run, and ClearForm resets it to None.
    ''' </summary>
    Public objEnumSelectedOperation As Globals.LookUpOperationEnm = Globals.LookUpOperationEnm.None
    ''' <summary>
    ''' Raised after a save and after a delete, so the owner can pick up lstClientMoneyData.
    ''' </summary>
    Public Event evCMDMoneySaveClick(ByVal sender As Object, ByVal e As System.EventArgs)
    ''' <summary>
    ''' Running sums shared by calcOrginal, CalculateMoney and MoneyCheckerOnSave; CalculateMoney
    ''' zeroes them before summing, while calcOrginal adds onto whatever they already hold.
    ''' </summary>
    Private Property TotalNotPaid As Double? = 0
    Private Property TotalPaid As Double? = 0
    Property blnSucessOperation() As Boolean
        Get
            Return _blnSucessOperation
        End Get
        Set(ByVal value As Boolean)
            _blnSucessOperation = value
        End Set
    End Property

    Property lstClientMoneyData() As SerializableList(Of ClientMoneyData)
        Get
            Return _lstClientMoneyData
        End Get
        Set(ByVal value As SerializableList(Of ClientMoneyData))
            _lstClientMoneyData = value
        End Set
    End Property

    Property lstOrginalClientMoneyData() As SerializableList(Of ClientMoneyData)
        Get
            Return _lstOrginalClientMoneyData
        End Get
        Set(ByVal value As SerializableList(Of ClientMoneyData))
            _lstOrginalClientMoneyData = value
        End Set
    End Property
#End Region

#Region "Initialization"
    ''' <summary>
    ''' Puts the control into browse mode with empty lists and zero totals. SetRequiredColor runs
    ''' first, then setting each total's text fires its TextChanged colouring, and the White
    ''' assignments after that override the paid, remain and case-amount boxes, leaving only the
    ''' unpaid box coloured.
    ''' </summary>
    Public Sub InitiateCMD()
        SetRequiredColor(False)
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)
        CtrRowCounter1.CountableGrid = dgvExecutionMethod
        TotalNotPaid = 0
        TotalPaid = 0
        txtExpRemain.Text = 0
        txtPaid.Text = 0
        txtNotpaid.Text = 0
        txtOrginal.Text = 0
        lstClientMoneyData = New SerializableList(Of ClientMoneyData)
        lstOrginalClientMoneyData = New SerializableList(Of ClientMoneyData)
        txtPaid.BackColor = Color.White
        txtExpRemain.BackColor = Color.White
        txtOrginal.BackColor = Color.White
        ' The three payment types are inserted at fixed indexes 0 to 2; entries store
        ' SelectedIndex, and BindingData sets it back from that stored index, so this order must
        ' match saved data.
        Me.cboExpPaidType.Items.Clear()
        Me.cboExpPaidType.Items.Insert(0, "كاش")
        Me.cboExpPaidType.Items.Insert(1, "شيك")
        Me.cboExpPaidType.Items.Insert(2, "كمبيالة")
        Me.cboExpPaidType.SelectedIndex = 0
        CtrEditDeleteAdd1.MajorFourmEnmType = Globals.MajorFourmEnm.ClientExp
    End Sub
    ''' <summary>
    ''' True means browse mode, with grid and edit buttons usable, inputs disabled and Save/Cancel
    ''' hidden; False means edit mode, with the reverse.
    ''' </summary>
    Private Sub EnableDisableFormObjects(ByVal iblnBool As Boolean)
        CtrEditDeleteAdd1.Enabled = iblnBool
        dgvExecutionMethod.Enabled = iblnBool
        txtExpName.ReadOnly = iblnBool
        txtExpDesc.ReadOnly = iblnBool

        txtAmount.Enabled = Not iblnBool
        Me.chkIsPaid.Enabled = Not iblnBool
        Me.txtExpName.Enabled = Not iblnBool
        Me.dtpExpDate.Enabled = Not iblnBool
        Me.dtpExpDate.Enabled = Not iblnBool
        Me.txtOrginal.Enabled = Not iblnBool
        Me.cboExpPaidType.Enabled = Not iblnBool
        Me.dtpExpReceiveDate.Enabled = Not iblnBool

        ' The paid and remain boxes stay read-only in both modes because CalculateMoney fills
        ' them.
        txtPaid.ReadOnly = True
        txtExpRemain.ReadOnly = True
        Me.CtrSaveCancle1.Visible = Not iblnBool
    End Sub
    ''' <summary>
    ''' Copies the selected grid row's entry into the input fields, using the row index as the list
    ''' index; it needs at least one selected row, otherwise SelectedRows(0) throws.
    ''' </summary>
    Sub BindingData(Optional ByVal intSelectedIndex As Integer = -2)
        Me.txtExpName.text = lstClientMoneyData(dgvExecutionMethod.SelectedRows(0).Index).strCMD
        Me.txtExpDesc.text = lstClientMoneyData(dgvExecutionMethod.SelectedRows(0).Index).strCMDDesc
        Me.txtAmount.text = lstClientMoneyData(dgvExecutionMethod.SelectedRows(0).Index).dblCMDAmount
        Me.dtpExpDate.value = lstClientMoneyData(dgvExecutionMethod.SelectedRows(0).Index).dtmCMDDate
        Me.cboExpPaidType.SelectedIndex = lstClientMoneyData(dgvExecutionMethod.SelectedRows(0).Index).intCMDPaidType
        Me.chkIsPaid.Checked = lstClientMoneyData(dgvExecutionMethod.SelectedRows(0).Index).blnIsPaid
        Me.dtpExpReceiveDate.value = lstClientMoneyData(dgvExecutionMethod.SelectedRows(0).Index).dtmCMDReceiveDate
    End Sub

    Public Sub ClearForm()
        Me.txtExpName.text = ""
        Me.txtExpDesc.text = ""
        Me.txtAmount.text = 0
        Me.dtpExpDate.value = Date.Today
        Me.cboExpPaidType.SelectedIndex = 0
        Me.chkIsPaid.Checked = False
        dgvExecutionMethod.ClearSelection()
        dgvExecutionMethod.CurrentCell = Nothing
        objEnumSelectedOperation = Globals.LookUpOperationEnm.None
        SetRequiredColor(False)
    End Sub

    ''' <summary>
    ''' Rebinds the grid to a new SortableBindingList over lstClientMoneyData. It reads the current
    ''' sort column and direction before the rebind and reapplies them afterwards, because replacing
    ''' DataSource loses the sort. Any exception here is caught and ignored.
    ''' </summary>
    Private Sub FillExecutionMethod(lstData As SerializableList(Of ClientMoneyData))
        Try
            dgvExecutionMethod.ClearSelection()
            objExecutionMethodData = New ClientMoneyData
            objExecutionMethodData.strOpr = "Select"
            Dim objSortedColumn As DataGridViewColumn = Nothing
            Dim enmSortingOrder As System.ComponentModel.ListSortDirection
            objSortedColumn = GridUtilCls.objGetSortedColumn(dgvExecutionMethod, enmSortingOrder)
            dgvExecutionMethod.AutoGenerateColumns = False
            dgvExecutionMethod.DataSource = New SortableBindingList(Of ClientMoneyData)(lstClientMoneyData)
            GridUtilCls.SortGrid(dgvExecutionMethod, objSortedColumn, enmSortingOrder)
            If IsNothing(objExecutionMethodData) = False Then
                If lstClientMoneyData.IndexOf(objExecutionMethodData) > -1 Then
                    GridUtilCls.SelectForDisplay(Me.dgvExecutionMethod, lstClientMoneyData.IndexOf(objExecutionMethodData), True)
                End If
            End If
            ' Leaves the form empty with no selection, whatever the rebind selected.
            ClearForm()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Moves the input fields into objExecutionMethodData for Add and Update, and for Delete takes
    ''' the selected entry and removes it from the list. Add and Update need objExecutionMethodData
    ''' already created, which their callers do just before calling.
    ''' </summary>
    Public Sub FillDataObject(ByVal LookUpOperationEnum As Globals.LookUpOperationEnm)
        Select Case LookUpOperationEnum
            Case Globals.LookUpOperationEnm.Add
                objExecutionMethodData.strOpr = "Add"
                ' The stored case amount is the sum of all existing amounts plus the new one, e.g.
                ' existing 100 and 50 with a new 250 give 400 while both running totals start at
                ' zero.
                objExecutionMethodData.dblCMDOrginal = (calcOrginal(txtAmount.Text))
                objExecutionMethodData.strCMD = Me.txtExpName.text
                objExecutionMethodData.strCMDDesc = Me.txtExpDesc.text
                objExecutionMethodData.intCMDPaidType = Me.cboExpPaidType.SelectedIndex
                objExecutionMethodData.strCMDPaidType = Me.cboExpPaidType.SelectedItem
                objExecutionMethodData.dtmCMDDate = Me.dtpExpDate.value
                objExecutionMethodData.dtmCMDReceiveDate = Me.dtpExpReceiveDate.value
                ' The paid flag is stored as 1 or 0, and CalculateMoney and calcOrginal test it
                ' with .Value = 1.
                If Me.chkIsPaid.Checked = True Then
                    objExecutionMethodData.blnIsPaid = 1
                Else
                    objExecutionMethodData.blnIsPaid = 0
                End If
                objExecutionMethodData.dblCMDAmount = CDbl(Me.txtAmount.text)
                objExecutionMethodData.intCreatedBy = lstLoginInfo(0).intUserCode
                objExecutionMethodData.intLastUpdatedBy = lstLoginInfo(0).intUserCode
                objExecutionMethodData.dtmLastUpdateDate = UtilCls.dtmGetCurrentDateTime()
            Case Globals.LookUpOperationEnm.Update
                objExecutionMethodData.dblCMDOrginal = (System.Convert.ToDouble(Me.txtOrginal.text))
                objExecutionMethodData.strOpr = "Update"
                objExecutionMethodData.strCMD = Me.txtExpName.text
                objExecutionMethodData.strCMDDesc = Me.txtExpDesc.text
                objExecutionMethodData.intCMDPaidType = Me.cboExpPaidType.SelectedIndex
                objExecutionMethodData.strCMDPaidType = Me.cboExpPaidType.SelectedItem
                objExecutionMethodData.dtmCMDDate = Me.dtpExpDate.value
                objExecutionMethodData.dtmCMDReceiveDate = Me.dtpExpReceiveDate.value
                If Me.chkIsPaid.Checked = True Then
                    objExecutionMethodData.blnIsPaid = 1
                Else
                    objExecutionMethodData.blnIsPaid = 0
                End If
                objExecutionMethodData.dblCMDAmount = System.Convert.ToDouble(Me.txtAmount.text)
                ' On update the creator and last-update date are carried over from the selected
                ' entry, and only the updating user is taken from the current login.
                objExecutionMethodData.intCreatedBy = lstClientMoneyData(dgvExecutionMethod.SelectedRows(0).Index).intCreatedBy
                objExecutionMethodData.intLastUpdatedBy = lstLoginInfo(0).intUserCode
                objExecutionMethodData.dtmLastUpdateDate = lstClientMoneyData(dgvExecutionMethod.SelectedRows(0).Index).dtmLastUpdateDate
            Case Globals.LookUpOperationEnm.Delete
                ' Delete removes the entry by reference, so whatever the grid shows as selected is
                ' what leaves the list.
                objExecutionMethodData = lstClientMoneyData(dgvExecutionMethod.SelectedRows(0).Index)
                lstClientMoneyData.Remove(objExecutionMethodData)
        End Select
    End Sub
#End Region

#Region "Adding updating deleting"
    ''' <summary>
    ''' The object is filled before validation because the duplicate check in validateAllControls
    ''' compares this filled object against the list. The list changes only when validation passes.
    ''' </summary>
    Private Sub AddExecutionMethod()

        objExecutionMethodData = New ClientMoneyData
        Try
            FillDataObject(Globals.LookUpOperationEnm.Add)
            If validateAllControls() = True Then
                lstClientMoneyData.Add(objExecutionMethodData)
                Me.blnSucessOperation = True
                Me.CtrSaveCancle1.blnShowAsynchronousImage(True, False)
                Me.Refresh()
                AfterInsertComplete()
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' On success the old entry is removed at the current row's index and the new one is appended,
    ''' so an updated entry moves to the end of the list before the rebind.
    ''' </summary>
    Private Sub UpdateExecutionMethod()
        objExecutionMethodData = New ClientMoneyData
        Try
            FillDataObject(Globals.LookUpOperationEnm.Update)
            If validateAllControls() = False Then Exit Sub
            Me.CtrSaveCancle1.blnShowAsynchronousImage(True, False)
            lstClientMoneyData.Remove(lstClientMoneyData(dgvExecutionMethod.CurrentRow.Index))
            lstClientMoneyData.Add(objExecutionMethodData)
            Me.Refresh()
            AfterUpdateComplete()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Runs only after a Yes from the confirmation dialog; errors in the removal are logged through
    ''' ErrorHandlercls, while any other exception is caught and dropped.
    ''' </summary>
    Private Sub DeleteExecutedMethod()
        Try
            If MessageShowCls.ShowDialog(Dalvatra.ConfirmDelete, "") = Windows.Forms.DialogResult.Yes Then
                objExecutionMethodData = New ClientMoneyData
                Try
                    Dim lstData As New SerializableList(Of ClientMoneyData)
                    CtrEditDeleteAdd1.blnShowAsynchronousImage(True, True)
                    Me.Refresh()
                    FillDataObject(Globals.LookUpOperationEnm.Delete)
                    CtrEditDeleteAdd1.blnShowAsynchronousImage(False, True)
                    AfterDeleteComplete()
                Catch ex As Exception
                    ErrorHandlercls.WriteError(ex)
                End Try
            Else
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Update and Delete are offered only while a row is selected; row clicks turn them on and
    ''' every completed operation turns them off.
    ''' </summary>
    Private Sub EnableDisableUpdateDelete(ByVal iblnFlag As Boolean)
        CtrEditDeleteAdd1.btnUpdateEnabled = iblnFlag
        CtrEditDeleteAdd1.btnDeleteEnabled = iblnFlag
    End Sub
    Private Function blnRefetchExecMethod(ByVal iintExecMethodId As Integer) As Boolean
        ' Returns False on every call.
        Return False
    End Function

#End Region
#Region "Validation"
    ''' <summary>
    ''' Returns True only when all three checks pass. The duplicate check runs only for Add, and
    ''' compares through blnEqualsBPK. The amount test compares the trimmed text with 0 numerically,
    ''' which works because MoneyCheckerOnSave has already replaced empty text with 0.
    ''' </summary>
    Private Function validateAllControls() As Boolean
        Try
            If objEnumSelectedOperation = Globals.LookUpOperationEnm.Add AndAlso blnCheckIfExecutionMethodExist() Then
                MessageShowCls.ShowInfo(Dalvatra.Exists)
                txtExpName.Focus()
                Return False
            End If
            If Me.txtExpName.text.Trim = "" Then
                MessageShowCls.ShowInfo(Dalvatra.RequiredField)
                txtExpName.Focus()
                Return False
            End If
            If Me.txtAmount.text.Trim = 0 Then
                MessageShowCls.ShowInfo("الرجاء ادخال قيمة اكبر من صفر")
                txtAmount.Focus()
                Return False
            End If

            Return True
        Catch ex As Exception

        End Try
    End Function
#End Region


#Region "Other functions"
    ''' <summary>
    ''' Always greys the three total boxes; only the name box switches between yellow in edit mode
    ''' and the control colour otherwise.
    ''' </summary>
    Private Sub SetRequiredColor(ByVal blnYellow As Boolean)
        txtPaid.BackColor = Color.WhiteSmoke
        txtNotpaid.BackColor = Color.WhiteSmoke
        txtExpRemain.BackColor = Color.WhiteSmoke
        If blnYellow = True Then
            txtExpName.BackColor = Color.LightYellow
        Else
            txtExpName.BackColor = SystemColors.Control
        End If
        Me.Refresh()
    End Sub

    Private Sub ViewOnly()
        Me.grpLocationInfo.Enabled = False
        Me.CtrEditDeleteAdd1.Enabled = False
    End Sub
    Sub Bind(ByVal lstData As SerializableList(Of ClientMoneyData))
        Try
            ' Throws when there is no current cell, and the Catch swallows that.
            dgvExecutionMethod.CurrentCell.Selected = False
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Events"
    Private Sub lsbExecutionMethod_DoubleClick(sender As Object, e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' Starts an Add by clearing the text inputs and switching to edit mode; nothing is written to
    ''' the list until Save.
    ''' </summary>
    Private Sub CtrEditSearchExecutionMethod_btnAddClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtrEditDeleteAdd1.btnAddClick
        Me.txtExpName.text = ""
        Me.txtExpDesc.text = ""
        Me.txtAmount.text = ""
        Me.objEnumSelectedOperation = Globals.LookUpOperationEnm.Add
        EnableDisableFormObjects(False)
        SetRequiredColor(True)
        Me.txtExpName.Focus()
    End Sub

    ''' <summary>
    ''' Starts an Update of the entry already bound into the fields by a row click.
    ''' </summary>
    Private Sub CtrEditSearchExecutionMethod_btnUpdateClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtrEditDeleteAdd1.btnUpdateClick
        objEnumSelectedOperation = Globals.LookUpOperationEnm.Update
        EnableDisableFormObjects(False)
        Me.txtExpName.Focus()
        SetRequiredColor(True)
    End Sub
    Private Sub CtrEditSearchExecutionMethod_btnDeleteClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtrEditDeleteAdd1.btnDeleteClick
        objEnumSelectedOperation = Globals.LookUpOperationEnm.Delete
        ' The event is raised after DeleteExecutedMethod returns, whatever answer was given in its
        ' dialog.
        DeleteExecutedMethod()
        RaiseEvent evCMDMoneySaveClick(sender, e)
    End Sub
    Private Sub CtrSaveCancelExecutionMethod_btnCancelClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CtrSaveCancle1.btnCancelClick
        ' Affirm gates the reset; on confirmation the case amount is restored from the first
        ' entry, since CalculateMoney writes the same value into every entry, or to 0 when the
        ' list is empty.
        If CtrSaveCancle1.Affirm Then
            ClearForm()
            EnableDisableFormObjects(True)
            EnableDisableUpdateDelete(False)
            If lstClientMoneyData.Count > 0 Then
                txtOrginal.text = lstClientMoneyData(0).dblCMDOrginal
            Else
                txtOrginal.text = 0
            End If
        End If
    End Sub
    Private Sub CtrSaveCancelExecutionMethod_btnSaveClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtrSaveCancle1.btnSaveClick
        ' MoneyCheckerOnSave runs before the operation and already calls CalculateMoney; the
        ' totals are computed again here so they include the entry just added or updated.
        If MoneyCheckerOnSave() Then
            Select Case objEnumSelectedOperation
                Case Globals.LookUpOperationEnm.Add
                    AddExecutionMethod()
                Case Globals.LookUpOperationEnm.Update
                    UpdateExecutionMethod()
            End Select
            CalculateMoney()
            RaiseEvent evCMDMoneySaveClick(sender, e)
        End If
    End Sub
    Private Sub dgvExecutionMethod_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvExecutionMethod.CellMouseClick
        Try
            ' A click on a data row enables Update and Delete and loads that row into the fields.
            ' A click on a column header instead re-sorts the grid and tries to keep the same
            ' entry selected.
            If e.RowIndex <> -1 Then
                If dgvExecutionMethod.SelectedCells.Count > 0 Then
                    EnableDisableUpdateDelete(True)
                    BindingData()
                Else
                    EnableDisableUpdateDelete(False)
                End If
            ElseIf e.RowIndex = -1 AndAlso e.ColumnIndex > -1 Then
                Dim enmSortingOrder As System.ComponentModel.ListSortDirection
                enmSortingOrder = GridUtilCls.objGetInvertColumnOrder(dgvExecutionMethod, e.ColumnIndex)
                Dim objSelectedClientMoneyData As ClientMoneyData = Nothing
                If dgvExecutionMethod.SelectedRows IsNot Nothing AndAlso dgvExecutionMethod.SelectedRows.Count <> 0 Then
                    ' The selected entry is remembered by reference before sorting, because
                    ' sorting reorders rows and would otherwise leave another row selected.
                    objSelectedClientMoneyData = DirectCast(dgvExecutionMethod.SelectedRows(0).DataBoundItem, ClientMoneyData)
                End If
                GridUtilCls.SortGrid(dgvExecutionMethod, dgvExecutionMethod.Columns(e.ColumnIndex), enmSortingOrder)
                If IsNothing(objSelectedClientMoneyData) = False AndAlso lstClientMoneyData.IndexOf(objSelectedClientMoneyData) > -1 Then
                    ' The entry's list position is passed as the row position for reselection.
                    GridUtilCls.SelectForDisplay(Me.dgvExecutionMethod, lstClientMoneyData.IndexOf(objSelectedClientMoneyData), True)
                Else
                    dgvExecutionMethod.ClearSelection()
                End If

            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Walks the grid rows and indexes the list with each row number, so it needs the grid to show
    ''' exactly the list's items.
    ''' </summary>
    Private Function blnCheckIfExecutionMethodExist() As Boolean
        For intRowCounter As Integer = 0 To dgvExecutionMethod.Rows.Count - 1
            If lstClientMoneyData(intRowCounter).blnEqualsBPK(objExecutionMethodData) Then
                Return True
            End If
        Next
        Return False
    End Function
    Private Sub txtExecutionMethod_evValidating(ByVal objSender As ctrTextBox) Handles txtExpName.evValidating

    End Sub

    ''' <summary>
    ''' Common finish for a successful add: rebind, hide the busy image, drop the working entry and
    ''' return to browse mode.
    ''' </summary>
    Private Sub AfterInsertComplete()
        FillExecutionMethod(Me.lstClientMoneyData)
        Me.CtrSaveCancle1.blnShowAsynchronousImage(False, False)
        Me.Refresh()
        objExecutionMethodData = Nothing
        ClearForm()
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)
        SetRequiredColor(False)
    End Sub
    Private Sub AfterUpdateComplete()
        FillExecutionMethod(Me.lstClientMoneyData)
        Me.CtrSaveCancle1.blnShowAsynchronousImage(False, False)
        Me.Refresh()
        objExecutionMethodData = Nothing
        ClearForm()
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)
    End Sub
    ''' <summary>
    ''' Unlike the add and update finishes, the delete finish recalculates the totals itself,
    ''' because the delete handler does not go through the save path that calls CalculateMoney.
    ''' </summary>
    Private Sub AfterDeleteComplete()
        FillExecutionMethod(Me.lstClientMoneyData)
        CalculateMoney()
        Me.CtrEditDeleteAdd1.blnShowAsynchronousImage(False, True)
        Me.Refresh()
        objExecutionMethodData = Nothing
        ClearForm()
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)
    End Sub
    ''' <summary>
    ''' Returns the sum of every entry's amount plus the new amount text. Inside the loop the return
    ''' value is overwritten with the running sum on each pass; with an empty list it keeps its
    ''' default of 0, so amount "250" returns 250.
    ''' </summary>
    Private Function calcOrginal(amount As String) As Double
        If (Not IsNothing(lstClientMoneyData)) AndAlso lstClientMoneyData.Count > 0 Then
            For intCounter = 0 To dgvExecutionMethod.Rows.Count - 1
                If lstClientMoneyData(intCounter).blnIsPaid.Value = 1 Then
                    TotalPaid = TotalPaid + lstClientMoneyData(intCounter).dblCMDAmount.Value
                Else
                    TotalNotPaid = TotalNotPaid + lstClientMoneyData(intCounter).dblCMDAmount.Value
                End If
                calcOrginal = (TotalPaid + TotalNotPaid)
            Next
        End If

        calcOrginal += System.Convert.ToDouble(amount)
    End Function
    ''' <summary>
    ''' Resets and rebuilds the paid and unpaid sums from the list, then writes all four total boxes
    ''' and stamps the case amount onto every entry.
    ''' </summary>
    Private Sub CalculateMoney()
        TotalPaid = 0
        TotalNotPaid = 0
        ' The typed case amount is used only when the list is empty; with entries it is replaced
        ' by the sum of their amounts.
        Dim Orginal As Double = System.Convert.ToDouble(txtOrginal.Text)

        If (Not IsNothing(lstClientMoneyData)) AndAlso lstClientMoneyData.Count > 0 Then
            For intCounter = 0 To dgvExecutionMethod.Rows.Count - 1
                If lstClientMoneyData(intCounter).blnIsPaid.Value = 1 Then
                    TotalPaid = TotalPaid + lstClientMoneyData(intCounter).dblCMDAmount.Value
                Else
                    TotalNotPaid = TotalNotPaid + lstClientMoneyData(intCounter).dblCMDAmount.Value
                End If
                Orginal = (TotalPaid + TotalNotPaid)
            Next
        End If

        ' With entries present the remainder is always 0, e.g. 100 paid and 50 unpaid give case
        ' amount 150 and remain 150 minus 150. With an empty list and 300 typed, remain shows 300
        ' and paid and unpaid show 0.
        txtExpRemain.Text = (Orginal - (TotalPaid + TotalNotPaid))
        Me.txtOrginal.Text = Orginal
        txtPaid.Text = TotalPaid
        txtNotpaid.Text = TotalNotPaid

        For intCounter = 0 To dgvExecutionMethod.Rows.Count - 1
            lstClientMoneyData(intCounter).dblCMDOrginal = Orginal
        Next
    End Sub
    ''' <summary>
    ''' Same enable-and-bind behaviour as a row click, except that errors are logged rather than
    ''' ignored.
    ''' </summary>
    Private Sub dgvExecutionMethod_SelectionChanged(sender As Object, e As EventArgs)
        Try
            If dgvExecutionMethod.SelectedRows.Count > 0 Then
                EnableDisableUpdateDelete(True)
                BindingData()
            Else
                EnableDisableUpdateDelete(False)
            End If
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)

        End Try
    End Sub
    Private Sub txtOrginal_TextChanged(sender As Object, e As EventArgs) Handles txtOrginal.TextChanged
    End Sub
    Private Sub txtAmount_TextChanged(sender As Object, e As EventArgs) Handles txtAmount.TextChanged
    End Sub

    ''' <summary>
    ''' Prepares and checks the money fields before a save. Empty amount, remain and case-amount
    ''' boxes become 0, and both the amount and the case amount must parse as Double. The case
    ''' amount is then compared with the paid total plus the remain box using the totals from the
    ''' last calculation.
    ''' </summary>
    Private Function MoneyCheckerOnSave() As Boolean
        If txtAmount.Text.Trim = "" Then
            txtAmount.Text = 0

        End If
        If txtExpRemain.Text.Trim = "" Then
            txtExpRemain.Text = 0

        End If
        If txtOrginal.Text.Trim = "" Then
            txtOrginal.Text = 0

        End If
        Dim dblCheck As Double
        ' dblCheck is only a throwaway target for TryParse; the real values are converted again
        ' below.
        If Not Double.TryParse(txtAmount.Text, dblCheck) OrElse Not Double.TryParse(txtOrginal.Text, dblCheck) Then
            MessageShowCls.ShowInfo(Dalvatra.RequiredField)
            txtAmount.Focus()
            Return False
        End If
        Dim RemNotPaid As Double = TotalNotPaid + TotalPaid
        Dim amount As Double = System.Convert.ToDouble(txtAmount.Text)
        Select Case objEnumSelectedOperation
            Case Globals.LookUpOperationEnm.Add

        End Select

        ' The case amount may not be below paid plus remain. On rejection the amount stored on the
        ' first entry, if there is one, is put back and nothing is saved.
        If System.Convert.ToDouble(txtOrginal.Text) < TotalPaid + System.Convert.ToDouble(txtExpRemain.Text) Then
            ' Example: paid 100 and remain 0 with a typed case amount of 80 is rejected, and the
            ' box reverts to the first entry's stored amount.
            MessageShowCls.ShowInfo("المبلغ المطلوب اقل من مجموع الدفعات, سو يتم ارجاع المبلغ الاصلي إن وجد")
            If lstClientMoneyData.Count > 0 Then
                txtOrginal.Text = lstClientMoneyData(0).dblCMDOrginal
            End If
            txtOrginal.Focus()
            Return False
        Else
            ' Totals are recalculated before the caller applies the add or update.
            CalculateMoney()
            Return True
        End If
    End Function

    Private Sub txtExpRemain_TextChanged(sender As Object, e As EventArgs) Handles txtExpRemain.TextChanged
        ' Any change to these total boxes recolours them: orange for remain, pale goldenrod for
        ' unpaid and pale green for paid.
        txtExpRemain.BackColor = Color.Orange
    End Sub

    Private Sub txtNotpaid_TextChanged(sender As Object, e As EventArgs) Handles txtNotpaid.TextChanged
        txtNotpaid.BackColor = Color.PaleGoldenrod
    End Sub

    Private Sub txtPaid_TextChanged(sender As Object, e As EventArgs) Handles txtPaid.TextChanged
        txtPaid.BackColor = Color.PaleGreen
    End Sub

    Private Sub btnCalc_Click(sender As Object, e As EventArgs) Handles btnCalc.Click
        ' Starts the program named calc through the operating system shell, separate from this
        ' form.
        Process.Start("calc")
    End Sub
#End Region

End Class
