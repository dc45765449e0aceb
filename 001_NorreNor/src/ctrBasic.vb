' Hosts a user control that edits a list of BasicMoneyData payment entries against an original
' amount and shows running paid, unpaid and remaining totals. Bind deep-copies the caller's list.
' lstTempPaging then holds the full working list, while lstBasicMoneyData holds only the page of
' 10 bound to the grid, so grid row indexes refer to positions in the current page. The add, edit
' and delete buttons set objEnumSelectedOperation; the save button checks the amounts in
' MoneyCheckerOnSave, applies the change to lstTempPaging, refills the grid, recalculates the
' totals and raises evBaseMoneySaveClick. The page buttons move intPageNo and rebuild the page
' from lstTempPaging.
Imports DAL
Imports Common
Imports System.ComponentModel
Public Class ctrBasic
    ''' <summary>
    ''' Scratch entry for the operation in progress. FillDataObject fills it, Add and Update replace
    ''' it with a new instance, and the After*Complete methods set it back to Nothing.
    ''' </summary>
    Private objExecutionMethodData As BasicMoneyData
    ''' <summary>
    ''' Holds the current page only after FillGridPagingMethod runs, so BindingData, FillDataObject
    ''' and MoneyCheckerOnSave index it by grid row.
    ''' </summary>
    Private _lstBasicMoneyData As SerializableList(Of BasicMoneyData)
    ''' <summary>
    ''' Untouched deep copy taken in Bind; edits made in this control never change it.
    ''' </summary>
    Private _lstOrginalBasicMoneyData As SerializableList(Of BasicMoneyData)
    ''' <summary>
    ''' Set by the add, update and delete button handlers and read by the save handler and
    ''' MoneyCheckerOnSave to choose the branch; ClearForm resets it to None.
    ''' </summary>
    Public objEnumSelectedOperation As Globals.LookUpOperationEnm = Globals.LookUpOperationEnm.None
    Private _blnSucessOperation As Boolean
    ''' <summary>
    ''' Raised after each save click that passes MoneyCheckerOnSave and after each delete click, so
    ''' the host can read the edited lists.
    ''' </summary>
    Public Event evBaseMoneySaveClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    ''' <summary>
    ''' Sums of unpaid and paid entry amounts, rebuilt by CalculateMoney and reused by
    ''' MoneyCheckerOnSave as the current total.
    ''' </summary>
    Private Property TotalNotPaid As Nullable(Of Double) = 0
    Private Property TotalPaid As Nullable(Of Double) = 0


    ''' <summary>
    ''' Bind sets this to False and AddExecutionMethod sets it to True once an entry passes
    ''' validation and is added.
    ''' </summary>
    Public Property blnSucessOperation() As Boolean
        Get
            Return _blnSucessOperation
        End Get
        Set(ByVal blnSucessOperation As Boolean)
            _blnSucessOperation = blnSucessOperation
        End Set
    End Property

    Public Property lstBasicMoneyData() As SerializableList(Of BasicMoneyData)
        Get
            Return _lstBasicMoneyData
        End Get
        Set(lstBasicMoneyData As SerializableList(Of BasicMoneyData))
            _lstBasicMoneyData = lstBasicMoneyData
        End Set
    End Property

    Public Property lstOrginalBasicMoneyData() As SerializableList(Of BasicMoneyData)
        Get
            Return _lstOrginalBasicMoneyData
        End Get
        Set(lstOrginalBasicMoneyData As SerializableList(Of BasicMoneyData))
            _lstOrginalBasicMoneyData = lstOrginalBasicMoneyData
        End Set
    End Property

    ''' <summary>
    ''' Puts the control into an empty browse state, with the page counters, totals and the three
    ''' lists reset. It must run before Bind so that the paid-type combo has its three items.
    ''' </summary>
    Public Sub InitiateBasic()
        ' The intPageNo setter writes the page label using whatever intPageCount currently holds,
        ' which is why the label may still reflect the previous page count here.
        intPageNo = 0
        intPageCount = 0
        SetRequiredColor(False)
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)
        TotalNotPaid = 0
        TotalPaid = 0
        txtBaseRemain.Text = 0
        txtPaid.Text = 0
        txtNotpaid.Text = 0
        txtOrginal.Text = 0
        lstBasicMoneyData = New SerializableList(Of BasicMoneyData)
        lstOrginalBasicMoneyData = New SerializableList(Of BasicMoneyData)
        lstTempPaging = New SerializableList(Of BasicMoneyData)
        ' These colours are set after the text boxes are zeroed, because setting their text fires
        ' the TextChanged handlers that recolour them.
        txtPaid.BackColor = Color.White
        txtBaseRemain.BackColor = Color.White
        txtOrginal.BackColor = Color.White
        cboBasePaidType.Items.Clear()
        ' The item positions 0 to 2 are what gets stored in intBasePaidType, and BindingData uses
        ' that stored value directly as SelectedIndex.
        cboBasePaidType.Items.Insert(0, "كاش")
        cboBasePaidType.Items.Insert(1, "شيك")
        cboBasePaidType.Items.Insert(2, "كمبيالة")
        cboBasePaidType.SelectedIndex = 0
        Me.CtrEditDeleteAdd1.MajorFourmEnmType = Globals.MajorFourmEnm.ExecutionMethod
    End Sub

    ''' <summary>
    ''' True gives browse mode: grid and add, edit and delete buttons enabled, entry fields
    ''' disabled, save and cancel hidden. False gives edit mode, the reverse.
    ''' </summary>
    Private Sub EnableDisableFormObjects(ByVal iblnBool As Boolean)
        CtrEditDeleteAdd1.Enabled = iblnBool
        dgvExecutionMethod.Enabled = iblnBool
        txtBaseName.ReadOnly = iblnBool
        txtBaseDesc.ReadOnly = iblnBool
        txtAmount.Enabled = Not iblnBool
        chkIsPaid.Enabled = Not iblnBool
        txtBaseName.Enabled = Not iblnBool
        dtpBaseDate.Enabled = Not iblnBool
        txtOrginal.Enabled = Not iblnBool
        cboBasePaidType.Enabled = Not iblnBool
        dtpBaseReceiveDate.Enabled = Not iblnBool
        ' The paid and remaining boxes are always read-only because CalculateMoney fills them.
        txtPaid.ReadOnly = True
        txtBaseRemain.ReadOnly = True
        CtrSaveCancle1.Visible = Not iblnBool
    End Sub

    ''' <summary>
    ''' Copies the selected grid row's entry into the edit fields. A row must be selected, because
    ''' SelectedRows(0) is read on every line, and the row index is taken as a position in the
    ''' current page list.
    ''' </summary>
    Public Sub BindingData(Optional ByVal intSelectedIndex As Integer = -2)
        txtBaseName.Text = Me.lstBasicMoneyData.Item(dgvExecutionMethod.SelectedRows(0).Index).strBase
        txtBaseDesc.Text = Me.lstBasicMoneyData.Item(dgvExecutionMethod.SelectedRows(0).Index).strBaseDesc
        txtAmount.Text = Me.lstBasicMoneyData.Item(dgvExecutionMethod.SelectedRows(0).Index).dblBaseAmount
        dtpBaseDate.value = Me.lstBasicMoneyData.Item(dgvExecutionMethod.SelectedRows(0).Index).dtmBaseDate
        dtpBaseReceiveDate.value = Me.lstBasicMoneyData.Item(dgvExecutionMethod.SelectedRows(0).Index).dtmBaseReceiveDate
        cboBasePaidType.SelectedIndex = Me.lstBasicMoneyData.Item(dgvExecutionMethod.SelectedRows(0).Index).intBasePaidType
        chkIsPaid.Checked = Me.lstBasicMoneyData.Item(dgvExecutionMethod.SelectedRows(0).Index).blnIsPaid
    End Sub

    ''' <summary>
    ''' Returns the edit fields to their defaults and leaves the grid with no selection and no
    ''' current cell. This keeps the update and delete path, which reads SelectedRows(0), from
    ''' acting on a stale row.
    ''' </summary>
    Public Sub ClearForm()
        txtBaseName.Text = ""
        txtBaseDesc.Text = ""
        txtAmount.Text = 0
        dtpBaseDate.value = Date.Today
        cboBasePaidType.SelectedIndex = 0
        chkIsPaid.Checked = False
        dtpBaseReceiveDate.value = Date.Today
        dgvExecutionMethod.ClearSelection()
        dgvExecutionMethod.CurrentCell = Nothing
        ' Clearing the operation here means a save pressed after a clear matches neither the Add
        ' nor the Update case.
        objEnumSelectedOperation = Common.Globals.LookUpOperationEnm.None
        SetRequiredColor(False)

    End Sub

    ''' <summary>
    ''' Recomputes the page count from the full list, rebinds the grid while keeping its sort, then
    ''' hands off to FillGridPagingMethod, which narrows lstBasicMoneyData to the current page. The
    ''' Try block silently drops any exception.
    ''' </summary>
    Private Sub FillExecutionMethod(ByVal lstData As SerializableList(Of BasicMoneyData))
        Try
            dgvExecutionMethod.ClearSelection()
            objExecutionMethodData = New BasicMoneyData()
            objExecutionMethodData.strOpr = "Select"
            ' From here on lstTempPaging is the same list object as lstData, so later adds and
            ' removes on lstTempPaging act on the list passed in.
            lstTempPaging = lstData

            lstBasicMoneyData.PageSize = 10

            If lstTempPaging IsNot Nothing AndAlso lstTempPaging.Count > 0 Then
                ' Rounds up so a partial page counts as a page: 23 entries give 23 / 10 = 2.3,
                ' which becomes 3 pages.
                intPageCount = Convert.ToInt32(Math.Ceiling(CDec(lstTempPaging.Count) / CDec(Me.lstBasicMoneyData.PageSize)))
            Else
                ' An empty or missing list still reports one page, so the label reads "1 / 1"
                ' rather than a zero count.
                intPageCount = 1
            End If

            Me.CtrRowCounter1.strTotalRowNumber = Me.lstTempPaging.Count


            Me.CtrRowCounter1.strTotalRowNumber = Me.lstTempPaging.Count


            Dim objSelectedColumn As DataGridViewColumn = Nothing
            Dim objListSortDirection As System.ComponentModel.ListSortDirection
            ' The current sort column and direction are read before the DataSource is replaced and
            ' are reapplied after binding, so the user's sort order survives the refresh.
            objSelectedColumn = GridUtilCls.objGetSortedColumn(Me.dgvExecutionMethod, objListSortDirection)

            Me.dgvExecutionMethod.AutoGenerateColumns = False
            Me.dgvExecutionMethod.DataSource = New SortableBindingList(Of BasicMoneyData)(Me.lstBasicMoneyData)
            GridUtilCls.SortGrid(Me.dgvExecutionMethod, objSelectedColumn, objListSortDirection)
            If Not objExecutionMethodData Is Nothing AndAlso lstBasicMoneyData.IndexOf(objExecutionMethodData) > -1 Then
                GridUtilCls.SelectForDisplay(Me.dgvExecutionMethod, lstBasicMoneyData.IndexOf(objExecutionMethodData), True)
            End If
            ClearForm()
            FillGridPagingMethod()


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Copies the edit fields into objExecutionMethodData for Add or Update; for Delete it takes
    ''' the selected entry instead. The Add and Update cases expect the caller to have just created
    ''' a new objExecutionMethodData.
    ''' </summary>
    Public Sub FillDataObject(ByVal LookUpOperationEnum As Globals.LookUpOperationEnm)
        Select Case LookUpOperationEnum

            Case Globals.LookUpOperationEnm.Add
                objExecutionMethodData.strOpr = "Add"
                ' Every entry carries the original amount, so the value in the original box is
                ' stamped onto each added or updated entry.
                objExecutionMethodData.dblBaseOrginal = Convert.ToDouble(txtOrginal.Text)
                objExecutionMethodData.strBase = txtBaseName.Text
                objExecutionMethodData.strBaseDesc = txtBaseDesc.Text
                objExecutionMethodData.intBasePaidType = cboBasePaidType.SelectedIndex
                objExecutionMethodData.strBasePaidType = cboBasePaidType.SelectedItem
                objExecutionMethodData.dtmBaseDate = dtpBaseDate.value
                objExecutionMethodData.dtmBaseReceiveDate = dtpBaseReceiveDate.value
                If chkIsPaid.Checked = True Then
                    ' blnIsPaid holds 1 or 0, and CalculateMoney tests it against 1 to decide
                    ' which total an amount goes into.
                    objExecutionMethodData.blnIsPaid = 1
                Else
                    objExecutionMethodData.blnIsPaid = 0
                End If

                objExecutionMethodData.dblBaseAmount = txtAmount.Text

                objExecutionMethodData.intCreatedBy = GlobalCls.lstLoginInfo.Item(0).intUserCode
                objExecutionMethodData.intLastUpdatedBy = GlobalCls.lstLoginInfo.Item(0).intUserCode
                objExecutionMethodData.dtmLastUpdateDate = UtilCls.dtmGetCurrentDateTime()
            Case Globals.LookUpOperationEnm.Update
                objExecutionMethodData.dblBaseOrginal = Convert.ToDouble(txtOrginal.Text)
                objExecutionMethodData.strOpr = "Update"
                objExecutionMethodData.strBase = txtBaseName.Text
                objExecutionMethodData.strBaseDesc = txtBaseDesc.Text
                objExecutionMethodData.intBasePaidType = cboBasePaidType.SelectedIndex
                objExecutionMethodData.strBasePaidType = cboBasePaidType.SelectedItem
                objExecutionMethodData.dtmBaseDate = dtpBaseDate.value
                objExecutionMethodData.dtmBaseReceiveDate = dtpBaseReceiveDate.value
                If chkIsPaid.Checked = True Then
                    objExecutionMethodData.blnIsPaid = 1
                Else
                    objExecutionMethodData.blnIsPaid = 0
                End If

                objExecutionMethodData.dblBaseAmount = Convert.ToDouble(txtAmount.Text)

                objExecutionMethodData.intCreatedBy = GlobalCls.lstLoginInfo.Item(0).intUserCode
                objExecutionMethodData.intLastUpdatedBy = GlobalCls.lstLoginInfo.Item(0).intUserCode
                ' Unlike Add, an update keeps the last-update date of the entry being replaced
                ' rather than stamping the current time.
                objExecutionMethodData.dtmLastUpdateDate = Me.lstBasicMoneyData.Item(dgvExecutionMethod.SelectedRows(0).Index).dtmLastUpdateDate

            Case Globals.LookUpOperationEnm.Delete
                ' Deletion ignores the edit fields: the selected page entry itself is removed from
                ' the full working list.
                objExecutionMethodData = lstBasicMoneyData.Item(dgvExecutionMethod.SelectedRows(0).Index)
                lstTempPaging.Remove(objExecutionMethodData)
        End Select

    End Sub

    ''' <summary>
    ''' Builds a new entry from the fields and adds it to the full list only if validateAllControls
    ''' passes; otherwise nothing is added and the form stays in edit mode.
    ''' </summary>
    Private Sub AddExecutionMethod()
        objExecutionMethodData = New BasicMoneyData()
        Try

            ' FillDataObject must run before validation, because the duplicate check compares the
            ' grid's entries against objExecutionMethodData.
            FillDataObject(Globals.LookUpOperationEnm.Add)

            If Me.validateAllControls Then
                lstTempPaging.Add(objExecutionMethodData)
                blnSucessOperation = True
                CtrSaveCancle1.blnShowAsynchronousImage(True, False)
                Me.Refresh()
                AfterInsertComplete()

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Replaces the selected entry by removing it from the full list and appending the newly built
    ''' one, so an updated entry moves to the end of the list and can land on a later page.
    ''' </summary>
    Private Sub UpdateExecutionMethod()
        objExecutionMethodData = New BasicMoneyData()
        Try

            FillDataObject(Globals.LookUpOperationEnm.Update)

            Me.CtrSaveCancle1.blnShowAsynchronousImage(True, False)
            ' The current row index is resolved against the page list, which gives the entry
            ' object to remove from the full list.
            lstTempPaging.Remove(Me.lstBasicMoneyData(Me.dgvExecutionMethod.CurrentRow.Index))
            lstTempPaging.Add(objExecutionMethodData)
            Me.Refresh()
            AfterUpdateComplete()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then removes the selected entry through FillDataObject(Delete) and
    ''' refreshes the grid. Errors after confirmation are logged; errors before it are swallowed.
    ''' </summary>
    Private Sub DeleteExecutedMethod()
        Try
            If MessageShowCls.ShowDialog(Dalvatra.ConfirmDelete, "") = Windows.Forms.DialogResult.Yes Then
                objExecutionMethodData = New BasicMoneyData()
                Try

                    Dim lstStateTypeData As New SerializableList(Of BasicMoneyData)
                    Me.CtrEditDeleteAdd1.blnShowAsynchronousImage(True, True)
                    Me.Refresh()
                    FillDataObject(Globals.LookUpOperationEnm.Delete)
                    Me.CtrEditDeleteAdd1.blnShowAsynchronousImage(False, True)
                    AfterDeleteComplete()
                Catch ex As Exception
                    ErrorHandlercls.WriteError(ex)
                End Try
            End If
        Catch ex As Exception

        End Try
    End Sub

    'تفعيل او تعطيل  إزالة + تعديل
    Private Sub EnableDisableUpdateDelete(ByVal iblnFlag As Boolean)
        CtrEditDeleteAdd1.btnUpdateEnabled = iblnFlag
        Me.CtrEditDeleteAdd1.btnDeleteEnabled = iblnFlag
    End Sub

    ''' <summary>
    ''' Always returns False.
    ''' </summary>
    Private Function blnRefetchExecMethod(ByVal iintExecMethodId As Integer) As Boolean
        Dim blnResult As Boolean
        blnResult = False
        Return blnResult
    End Function

    ''' <summary>
    ''' Checks, in this order, for a duplicate entry, a blank name and a zero amount, and shows a
    ''' message and focuses the offending field for the first one that fails.
    ''' </summary>
    Private Function validateAllControls() As Boolean

        Try
            If blnCheckIfExecutionMethodExist() Then
                MessageShowCls.ShowInfo(Dalvatra.Exists)
                txtBaseName.Focus()
                Return False
            ElseIf txtBaseName.Text.Trim = "" Then
                MessageShowCls.ShowInfo(Dalvatra.RequiredField)
                txtBaseName.Focus()
                Return False
            ElseIf txtAmount.Text.Trim = 0 Then
                MessageShowCls.ShowInfo("الرجاء ادخال قيمة اكبر من صفر")
                txtAmount.Focus()
                Return False
            Else
                Return True
            End If
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Resets the three computed boxes to WhiteSmoke, which clears the colours their TextChanged
    ''' handlers set; in edit mode the name box is marked light yellow as required.
    ''' </summary>
    Private Sub SetRequiredColor(ByVal blnYellow As Boolean)
        txtPaid.BackColor = Color.WhiteSmoke
        txtNotpaid.BackColor = Color.WhiteSmoke
        txtBaseRemain.BackColor = Color.WhiteSmoke
        If blnYellow Then
            txtBaseName.BackColor = Color.LightYellow
        Else
            txtBaseName.BackColor = SystemColors.Control
        End If
        Me.Refresh()
    End Sub

    Private Sub ViewOnly()
        grpLocationInfo.Enabled = False
        CtrEditDeleteAdd1.Enabled = False
    End Sub

    ''' <summary>
    ''' Entry point for the host. It takes three independent deep copies, binds the grid and shows
    ''' the original amount carried by the first entry, or 0 when the list is empty.
    ''' </summary>
    Public Sub Bind(ByVal lstData As SerializableList(Of BasicMoneyData))
        blnSucessOperation = False
        EnableDisableFormObjects(True)
        ' FillExecutionMethod makes lstTempPaging point at this same copy, so the separate clone
        ' on the next lines is replaced straight away.
        lstBasicMoneyData = lstData.objDeepClone()
        lstOrginalBasicMoneyData = lstData.objDeepClone()
        lstTempPaging = lstData.objDeepClone()
        FillExecutionMethod(lstBasicMoneyData)

        If lstBasicMoneyData.Count > 0 Then
            txtOrginal.Text = lstBasicMoneyData.Item(0).dblBaseOrginal
        Else
            txtOrginal.Text = 0
        End If
        Try
            ' Clears the highlight left on the first cell after binding; when there is no current
            ' cell the resulting exception is ignored.
            dgvExecutionMethod.CurrentCell.Selected = False
        Catch ex As Exception
        End Try


    End Sub

    Private Sub lsbExecutionMethod_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

#Region "Controls Events Execution Method"
    ''' <summary>
    ''' Starts an add by blanking the name, description and amount and switching to edit mode. The
    ''' amount box is left empty, which MoneyCheckerOnSave later turns into 0.
    ''' </summary>
    Private Sub CtrEditSearchExecutionMethod_btnAddClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtrEditDeleteAdd1.btnAddClick
        txtBaseName.Text = ""
        txtBaseDesc.Text = ""
        txtAmount.Text = ""

        objEnumSelectedOperation = Common.Globals.LookUpOperationEnm.Add
        EnableDisableFormObjects(False)
        SetRequiredColor(True)
        txtBaseName.Focus()
    End Sub

    Private Sub CtrEditSearchExecutionMethod_btnUpdateClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtrEditDeleteAdd1.btnUpdateClick
        objEnumSelectedOperation = Common.Globals.LookUpOperationEnm.Update
        EnableDisableFormObjects(False)
        txtBaseName.Focus()
        SetRequiredColor(True)
    End Sub

    ''' <summary>
    ''' Deletes, recalculates the totals and notifies the host. The event is raised whether or not
    ''' the user confirmed the delete.
    ''' </summary>
    Private Sub CtrEditSearchExecutionMethod_btnDeleteClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtrEditDeleteAdd1.btnDeleteClick
        objEnumSelectedOperation = Common.Globals.LookUpOperationEnm.Delete
        DeleteExecutedMethod()
        CalculateMoney()
        RaiseEvent evBaseMoneySaveClick(sender, e)
    End Sub
    ''' <summary>
    ''' After confirmation, abandons the edit and restores the original box from the first entry of
    ''' the current page, or 0 when the page is empty.
    ''' </summary>
    Private Sub CtrSaveCancelExecutionMethod_btnCancelClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtrSaveCancle1.btnCancelClick
        If CtrSaveCancle1.Affirm() Then
            ClearForm()
            EnableDisableFormObjects(True)
            EnableDisableUpdateDelete(False)
            If Me.lstBasicMoneyData.Count > 0 Then
                txtOrginal.Text = Me.lstBasicMoneyData.Item(0).dblBaseOrginal
            Else
                txtOrginal.Text = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' MoneyCheckerOnSave gates the whole save. When it fails, nothing is applied, the form stays
    ''' in edit mode and no event is raised. If Add validation fails afterwards, the totals are
    ''' still recalculated and the event is still raised.
    ''' </summary>
    Private Sub CtrSaveCancelExecutionMethod_btnSaveClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtrSaveCancle1.btnSaveClick
        If MoneyCheckerOnSave() Then
            Select Case objEnumSelectedOperation
                Case Globals.LookUpOperationEnm.Add
                    AddExecutionMethod()
                Case Globals.LookUpOperationEnm.Update
                    UpdateExecutionMethod()
            End Select
            CalculateMoney()
            RaiseEvent evBaseMoneySaveClick(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' A click on a data row binds that row for editing. A click on a column header flips the sort
    ''' order and keeps the previously selected entry selected if it is still on the page.
    ''' </summary>
    Private Sub dgvExecutionMethod_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvExecutionMethod.CellMouseClick

        Try

            If e.RowIndex <> -1 Then
                If dgvExecutionMethod.SelectedCells.Count > 0 Then
                    EnableDisableUpdateDelete(True)
                    BindingData()
                Else
                    EnableDisableUpdateDelete(False)
                End If
            ElseIf (e.RowIndex = -1 AndAlso e.ColumnIndex > -1) Then
                Dim objListSortDirection As System.ComponentModel.ListSortDirection
                Dim objSelectedBasicMoneyData As BasicMoneyData
                objListSortDirection = GridUtilCls.objGetInvertColumnOrder(Me.dgvExecutionMethod, e.ColumnIndex)
                objSelectedBasicMoneyData = Nothing
                If Not Me.dgvExecutionMethod.SelectedRows Is Nothing AndAlso Me.dgvExecutionMethod.SelectedRows.Count <> 0 Then
                    objSelectedBasicMoneyData = CType(Me.dgvExecutionMethod.SelectedRows(0).DataBoundItem, BasicMoneyData)
                End If
                GridUtilCls.SortGrid(Me.dgvExecutionMethod, Me.dgvExecutionMethod.Columns(e.ColumnIndex), objListSortDirection)
                If Not objSelectedBasicMoneyData Is Nothing AndAlso lstBasicMoneyData.IndexOf(objSelectedBasicMoneyData) > -1 Then
                    GridUtilCls.SelectForDisplay(Me.dgvExecutionMethod, lstBasicMoneyData.IndexOf(objSelectedBasicMoneyData), True)
                Else
                    dgvExecutionMethod.ClearSelection()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region
    ''' <summary>
    ''' Compares each grid row's entry with objExecutionMethodData through blnEqualsBPK. Only rows
    ''' of the current page are checked, because the grid shows one page.
    ''' </summary>
    Private Function blnCheckIfExecutionMethodExist() As Boolean
        For i As Integer = 0 To dgvExecutionMethod.Rows.Count - 1
            If Me.lstBasicMoneyData(i).blnEqualsBPK(objExecutionMethodData) Then
                Return True
            End If
        Next
        Return False
    End Function

    Private Sub txtExecutionMethod_evValidating(ByVal objSender As ctrTextBox) Handles txtBaseName.evValidating
    End Sub

    ''' <summary>
    ''' Rebuilds the page count and the grid from the full list, hides the busy image and returns
    ''' the form to browse mode with nothing selected.
    ''' </summary>
    Private Sub AfterInsertComplete()
        FillExecutionMethod(lstTempPaging)
        CtrSaveCancle1.blnShowAsynchronousImage(False, False)
        Me.Refresh()
        objExecutionMethodData = Nothing
        ClearForm()
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)
        SetRequiredColor(False)
    End Sub
    Private Sub AfterUpdateComplete()
        FillExecutionMethod(lstTempPaging)
        CtrSaveCancle1.blnShowAsynchronousImage(False, False)
        Me.Refresh()

        objExecutionMethodData = Nothing
        ClearForm()
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)
    End Sub

    Private Sub AfterDeleteComplete()
        FillExecutionMethod(lstTempPaging)
        CtrEditDeleteAdd1.blnShowAsynchronousImage(False, True)
        Me.Refresh()

        objExecutionMethodData = Nothing
        ClearForm()
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)
    End Sub
    ''' <summary>
    ''' Sums amounts over the full working list, split by blnIsPaid. For example, an original of
    ''' 1000 with paid entries of 300 and unpaid entries of 200 shows a remainder of 500, paid 300
    ''' and unpaid 200.
    ''' </summary>
    Private Sub CalculateMoney()
        TotalPaid = 0
        TotalNotPaid = 0
        Dim dblOrginalBaseAmount As Double = Convert.ToDouble(txtOrginal.Text)
        If Not Me.lstTempPaging Is Nothing AndAlso Me.lstTempPaging.Count > 0 Then
            For i As Integer = 0 To lstTempPaging.Count - 1
                If lstTempPaging.Item(i).blnIsPaid = 1 Then
                    TotalPaid = TotalPaid + lstTempPaging.Item(i).dblBaseAmount
                Else
                    TotalNotPaid = TotalNotPaid + lstTempPaging.Item(i).dblBaseAmount
                End If
            Next
        End If

        ' When the entries exceed the original, for example 1200 against 1000, the three boxes
        ' keep their previous values; MoneyCheckerOnSave relies on that stale remainder.
        If TotalNotPaid + TotalPaid <= dblOrginalBaseAmount Then
            txtBaseRemain.Text = dblOrginalBaseAmount - (TotalPaid + TotalNotPaid)
            txtPaid.Text = TotalPaid
            txtNotpaid.Text = TotalNotPaid
        End If
    End Sub

    ''' <summary>
    ''' Same row binding as the cell-click handler, but for selection changes; errors are logged
    ''' rather than dropped.
    ''' </summary>
    Private Sub dgvExecutionMethod_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs)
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

    ''' <summary>
    ''' Recomputes the totals on every edit of the original box, so the remainder updates while the
    ''' user types; a blank box is skipped.
    ''' </summary>
    Private Sub txtOrginal_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOrginal.TextChanged
        If txtOrginal.Text.Trim <> "" Then
            CalculateMoney()
        End If

    End Sub

    Private Sub txtAmount_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAmount.TextChanged
    End Sub
    ''' <summary>
    ''' Blanks in the amount, remainder and original boxes become 0 before they are parsed. The
    ''' projected total is the current sum plus the new amount for Add, or minus the replaced row's
    ''' amount plus the new one for Update, and it must not exceed the original.
    ''' </summary>
    Private Function MoneyCheckerOnSave() As Boolean
        If txtAmount.Text.Trim = "" Then
            txtAmount.Text = 0
        End If
        If txtBaseRemain.Text.Trim = "" Then
            txtBaseRemain.Text = 0
        End If
        If txtOrginal.Text.Trim = "" Then
            txtOrginal.Text = 0
        End If
        Dim dblSum As Double = TotalNotPaid + TotalPaid
        Dim dblCalcAmount As Double = Convert.ToDouble(txtAmount.Text)
        Dim dblTotalSum As Double
        Select Case objEnumSelectedOperation
            Case Common.Globals.LookUpOperationEnm.Add
                dblTotalSum = dblSum + dblCalcAmount
            Case Common.Globals.LookUpOperationEnm.Update
                ' Update example: a sum of 500, with the selected row's old amount of 200 replaced
                ' by 400, gives 500 - 200 + 400 = 700.
                dblTotalSum = dblSum - Me.lstBasicMoneyData.Item(dgvExecutionMethod.SelectedRows(0).Index).dblBaseAmount + dblCalcAmount
        End Select

        Dim dblOriginal As Double = Convert.ToDouble(txtOrginal.Text)
        ' This is the room left before the new entry. With an original of 1000 and a sum of 500,
        ' adding 600 gives a projected 1100 and the message offers 500 as the most that can be
        ' added.
        Dim dblTempResult As Double = dblOriginal - dblSum

        ' Example: the original was 1000, with 300 paid and 200 unpaid, so the remainder shows
        ' 500. If the original is lowered to 400, CalculateMoney leaves the remainder at 500
        ' because 500 > 400. Then 400 < 300 + 500, so the original is restored from the first page
        ' entry.
        If dblOriginal < TotalPaid + Convert.ToDouble(txtBaseRemain.Text) Then
            MessageShowCls.ShowInfo("المبلغ المطلوب اقل من مجموع الدفعات, سو يتم ارجاع المبلغ الاصلي إن وجد")
            txtOrginal.Text = Me.lstBasicMoneyData.Item(0).dblBaseOrginal
            txtOrginal.Focus()
            Return False
        ElseIf dblOriginal < dblTotalSum Then
            MessageShowCls.ShowInfo("لا تستطيع اضافة قيمة اكثر من " & dblTempResult)
            txtAmount.Focus()
            Return False
        ElseIf dblTempResult < 0 Then
            MessageShowCls.ShowInfo(Dalvatra.AmountLargethanOrginal & dblTempResult)
            txtAmount.Focus()
            Return False
        End If
        ' Recalculating here is what makes TotalPaid and TotalNotPaid current for the Add or
        ' Update that follows.
        CalculateMoney()
        Return True
    End Function


    ''' <summary>
    ''' Any change to a computed box recolours it to show it holds a fresh figure, until
    ''' SetRequiredColor resets it.
    ''' </summary>
    Private Sub txtBaseRemain_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBaseRemain.TextChanged
        txtBaseRemain.BackColor = Color.Orange
    End Sub

    Private Sub txtNotpaid_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNotpaid.TextChanged
        txtNotpaid.BackColor = Color.PaleGoldenrod
    End Sub

    Private Sub txtPaid_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPaid.TextChanged
        txtPaid.BackColor = Color.PaleGreen
    End Sub

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        ' Launches the operating system's calculator as a separate process.
        System.Diagnostics.Process.Start("calc")
    End Sub


#Region "Pagination"
    Private _intPageNo As Nullable(Of Long)
    ''' <summary>
    ''' The setter turns Nothing into 0 and writes the label as "pages / page". The stored number is
    ''' zero-based, so with 3 pages page 0 reads "3 / 1". Without a page count only page + 1 is
    ''' shown.
    ''' </summary>
    Private Property intPageNo() As Nullable(Of Long)
        Get
            Return _intPageNo
        End Get
        Set(value As Nullable(Of Long))
            If value Is Nothing Then
                value = 0
            End If
            _intPageNo = value
            If intPageCount Is Nothing Then
                lblPageNo.Text = value + 1
            Else
                If value = 0 Then
                    lblPageNo.Text = intPageCount & " / " & value + 1
                Else
                    lblPageNo.Text = intPageCount & " / " & value + 1
                End If
            End If
        End Set
    End Property

    Private _intPageCount As Nullable(Of Long)
    Private Property intPageCount() As Nullable(Of Long)
        Get
            Return _intPageCount
        End Get

        Set(value As Nullable(Of Long))
            _intPageCount = value
        End Set
    End Property

    Private Sub Paging(ByVal objList As Object)
    End Sub

    Private Sub btnNext_Click(sender As System.Object, e As System.EventArgs) Handles btnNext.Click
        ' Moves forward only while a later page exists. With 3 pages, the page number can go from
        ' 0 to 1 to 2 and then stops.
        If intPageNo >= 0 AndAlso intPageNo < intPageCount - 1 Then
            intPageNo = intPageNo + 1
            FillGridPagingMethod()
        Else
            ' Reassigning the same value reruns the setter, which rewrites the label without
            ' reloading the grid.
            intPageNo = intPageNo
        End If
    End Sub

    Private Sub btnPre_Click(sender As System.Object, e As System.EventArgs) Handles btnPre.Click
        ' The first page is 0, so Previous does nothing there except refresh the label.
        If intPageNo <> 0 Then
            intPageNo = intPageNo - 1
            FillGridPagingMethod()
        Else
            intPageNo = intPageNo
        End If

    End Sub

    ''' <summary>
    ''' Full working list of all entries across pages. Add, update and delete change this list, and
    ''' each page is cut from it.
    ''' </summary>
    Public lstTempPaging As New SerializableList(Of BasicMoneyData)

    ''' <summary>
    ''' Rebuilds lstBasicMoneyData as page intPageNo of lstTempPaging at 10 per page, rebinds the
    ''' grid while keeping its sort, and clears the form.
    ''' </summary>
    Private Sub FillGridPagingMethod()
        Try
            dgvExecutionMethod.ClearSelection()
            objExecutionMethodData = New BasicMoneyData()
            objExecutionMethodData.strOpr = "Select"

            Dim objSelectedColumn As DataGridViewColumn = Nothing
            Dim objListSortDirection As System.ComponentModel.ListSortDirection

            If intPageNo IsNot Nothing Then
                ' Reassigning the value runs the setter, which refreshes the page label before the
                ' page is built.
                intPageNo = intPageNo
            Else
                intPageNo = 0
            End If

            lstBasicMoneyData = SerializableList(Of BasicMoneyData).GetPaging(lstTempPaging, intPageNo, 10)

            objSelectedColumn = GridUtilCls.objGetSortedColumn(Me.dgvExecutionMethod, objListSortDirection)

            Me.dgvExecutionMethod.AutoGenerateColumns = False
            Me.dgvExecutionMethod.DataSource = New SortableBindingList(Of BasicMoneyData)(Me.lstBasicMoneyData)
            GridUtilCls.SortGrid(Me.dgvExecutionMethod, objSelectedColumn, objListSortDirection)
            If Not objExecutionMethodData Is Nothing AndAlso lstBasicMoneyData.IndexOf(objExecutionMethodData) > -1 Then
                GridUtilCls.SelectForDisplay(Me.dgvExecutionMethod, lstBasicMoneyData.IndexOf(objExecutionMethodData), True)
            End If
            ClearForm()
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub

    Private Sub btnLast_Click(sender As System.Object, e As System.EventArgs) Handles btnLast.Click
        ' Jumps to the zero-based last page, so 3 pages lead to page 2.
        intPageNo = intPageCount - 1
        FillGridPagingMethod()
    End Sub

    Private Sub btnFirst_Click(sender As System.Object, e As System.EventArgs) Handles btnFirst.Click
        intPageNo = 0
        FillGridPagingMethod()
    End Sub

#End Region


End Class
