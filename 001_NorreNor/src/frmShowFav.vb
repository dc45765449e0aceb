' Shows the logged-in user's favourite records in a paged grid and opens the matching detail form
' when a row is double-clicked. On load, FillExecutionMethod fetches every favourite into
' lstTempPaging and works out the page count. FillGridPagingMethod then cuts one page into
' lstFavData and binds it to the grid. The paging buttons change intPageNo, whose setter refreshes
' the page label, and then cut the page again. Double-click picks a target form from the row's
' category and voucher type, using shared GlobalCls flags to avoid opening a form whose flag is
' already set.
Imports Common
Imports Common.Globals
Imports DAL
Imports Guna.UI2.WinForms


Public Class frmShowFav
    Private objExecutionMethodData As FavData
    ''' <summary>
    ''' Holds only the page currently bound to the grid; the double-click handler indexes it by grid
    ''' row, so it must stay in step with the grid.
    ''' </summary>
    Private lstFavData As New SerializableList(Of FavData)
    Public Event btnOpenLookupClosed(ByVal sender As Object, ByVal e As System.EventArgs)
    Private _objEnumSelectedOperation As Common.Globals.LookUpOperationEnm = Nothing
    Private _blnSucessOperation As Boolean
    ''' <summary>
    ''' Full list returned by the data layer; page slices, page count and the total row counter are
    ''' all taken from it.
    ''' </summary>
    Private lstTempPaging As New SerializableList(Of FavData)

    Private CaseForm As frmCase
    Private ContractForm As frmContracts
    Public InvoiceForm As frmVoucherMaster
    Public ExpensForm As frmExpense
    Public Property blnSucessOperation() As Boolean
        Get
            Return _blnSucessOperation
        End Get
        Set(ByVal value As Boolean)
            _blnSucessOperation = value
        End Set
    End Property

    Private Function blnRefetchExecMethod(ByVal iintExecMethodId As Integer) As Boolean

        Return False

    End Function


    Private Function validateAllControls() As Boolean

        Try

            Return True

        Catch ex As Exception
            Common.ErrorHandlercls.WriteError(ex)
        End Try

    End Function

    ''' <summary>
    ''' Clears the shared IsOpenFav flag on every close path, whether the exit handler or the
    ''' window's own close button is used.
    ''' </summary>
    Private Sub frmShowFav_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenFav = False
    End Sub

    Private Sub frmShowFav_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try


            blnSucessOperation = False


            ' intPageCount has no value yet, so the intPageNo setter writes just "1" to the label;
            ' setting the count on the next line does not refresh the label.
            intPageNo = 0
            intPageCount = 1
            ' This is an Async Sub that is not awaited, so it returns at its first Await and the
            ' rest of Load runs before the favourites arrive.
            FillExecutionMethod()

            strSetScreenName = "المفضل لدي"
            CtrRowCounter1.CountableGrid = dgvExecutionMethod

            Dim blnLookUpMode As Boolean = BlnIsLookUp


        Catch ex As Exception
            Common.ErrorHandlercls.WriteError(ex)
        End Try

    End Sub

    Private Sub CtrHelpExitExecutionMethod_btnExitClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim blnIsMdiChild As Boolean = IsMdiChild
        Me.Close()
    End Sub


    ''' <summary>
    ''' A data-row click does nothing. A header click flips that column's sort and then tries to
    ''' reselect the row that was selected before the sort.
    ''' </summary>
    Private Sub dgvExecutionMethod_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvExecutionMethod.CellMouseClick
        Try

            If (e.RowIndex <> -1) Then
                If dgvExecutionMethod.SelectedCells.Count > 0 Then
                End If

            ElseIf (e.RowIndex = -1 AndAlso e.ColumnIndex > -1) Then
                Dim objOrder As System.ComponentModel.ListSortDirection = GridUtilCls.objGetInvertColumnOrder(dgvExecutionMethod, e.ColumnIndex)

                Dim iobjLastSelectedExecutionMethod As FavData = Nothing
                ' Keep the bound item rather than the row index, because the index changes once
                ' the grid is re-sorted.
                If (Not dgvExecutionMethod.SelectedRows Is Nothing AndAlso dgvExecutionMethod.SelectedRows.Count <> 0) Then
                    iobjLastSelectedExecutionMethod = CType(dgvExecutionMethod.SelectedRows(0).DataBoundItem, FavData)
                End If

                GridUtilCls.SortGrid(dgvExecutionMethod, dgvExecutionMethod.Columns(e.ColumnIndex), objOrder)

                ' If the remembered item is not on the current page, the selection is cleared so
                ' no stale row stays highlighted.
                If (Not iobjLastSelectedExecutionMethod Is Nothing AndAlso lstFavData.IndexOf(iobjLastSelectedExecutionMethod) > -1) Then
                    GridUtilCls.SelectForDisplay(dgvExecutionMethod, lstFavData.IndexOf(iobjLastSelectedExecutionMethod), True)
                Else
                    dgvExecutionMethod.ClearSelection()
                End If
            End If

        Catch ex As Exception
            Common.ErrorHandlercls.WriteError(ex)
        End Try
    End Sub

    Private Sub dgvExecutionMethod_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        Dim dd As Boolean = IsMdiChild

    End Sub
    Private Sub frmShowFav_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        dgvExecutionMethod.ClearSelection()
    End Sub
    ''' <summary>
    ''' Scans the full list, not just the current page, with blnEqualsBPK against
    ''' objExecutionMethodData. It returns True on the first match and False for an empty list.
    ''' </summary>
    Private Function blnCheckIfExecutionMethodExist() As Boolean
        For i As Integer = 0 To lstTempPaging.Count - 1
            If (lstTempPaging.Item(i).blnEqualsBPK(objExecutionMethodData) = True) Then
                Return (True)
            End If
        Next
        Return (False)
    End Function
    Private Sub txtExecutionMethod_evValidating(ByVal objSender As ctrTextBox)
        Dim blnReturn As Boolean = blnCheckIfExecutionMethodExist()
    End Sub
    Private _intPageNo As Long?
    ''' <summary>
    ''' The setter reads value.Value, so callers must always assign a non-null page; the label shows
    ''' "count / page+1", e.g. with 3 pages and page 0 it reads "3 / 1".
    ''' </summary>
    Public Property intPageNo() As Long?
        Get
            Return _intPageNo
        End Get
        Set(ByVal value As Long?)
            _intPageNo = CType(value.Value, Long?)
            If Not intPageCount.HasValue Then
                lblPageNo.Text = CType((value.Value + 1), String)
            Else
                If value.Value = 0 Then
                    lblPageNo.Text = CType(intPageCount.Value, String) + " / " + CType((value.Value + 1), String)
                Else
                    lblPageNo.Text = CType(intPageCount.Value, String) + " / " + CType((value.Value + 1), String)
                End If
            End If
        End Set
    End Property

    Private _intPageCount As Long?
    Private Property intPageCount() As Long?
        Get
            Return _intPageCount
        End Get
        Set(ByVal value As Long?)
            _intPageCount = value
        End Set
    End Property
    Private Sub Paging(ByVal objList As Object)

    End Sub
    ''' <summary>
    ''' Moves forward only while the page is below count-1; e.g. with 3 pages, page 2 stays put.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        If intPageNo.Value >= 0 AndAlso intPageNo.Value < intPageCount.Value - 1 Then
            intPageNo = intPageNo.Value + 1
            FillGridPagingMethod()
        Else
            ' Re-assigning the same value refreshes the label through the setter without reloading
            ' the grid.
            intPageNo = intPageNo.Value
        End If
    End Sub

    ''' <summary>
    ''' Page 0 is the lower bound, so Previous on the first page only refreshes the label.
    ''' </summary>
    Private Sub btnPre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPre.Click
        If intPageNo.Value <> 0 Then
            intPageNo = intPageNo.Value - 1
            FillGridPagingMethod()
        Else
            intPageNo = intPageNo.Value
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from the current page of lstTempPaging and keeps the column and direction
    ''' the user last sorted by.
    ''' </summary>
    Private Sub FillGridPagingMethod()

        Try

            Me.dgvExecutionMethod.ClearSelection()

            objExecutionMethodData = New FavData
            objExecutionMethodData.strOpr = "Select"

            Dim objSortedColumn As DataGridViewColumn = Nothing
            Dim objSortedOrder As System.ComponentModel.ListSortDirection

            ' Defaults to the first page when no page has been set yet.
            If intPageNo.HasValue Then
                intPageNo = intPageNo
            Else
                intPageNo = 0
            End If
            ' Page index and a size of 50 are passed to GetPaging, and the result replaces
            ' lstFavData, which the double-click handler indexes.
            lstFavData = SerializableList(Of FavData).GetPaging(lstTempPaging, CInt(intPageNo.Value), 50)

            ' Reads the current sort before the data source is replaced, because a new binding
            ' list arrives unsorted; SortGrid then applies it again.
            objSortedColumn = GridUtilCls.objGetSortedColumn(dgvExecutionMethod, objSortedOrder)
            dgvExecutionMethod.AutoGenerateColumns = False
            dgvExecutionMethod.DataSource = New SortableBindingList(Of FavData)(lstFavData)
            GridUtilCls.SortGrid(dgvExecutionMethod, objSortedColumn, objSortedOrder)

            If (Not objExecutionMethodData Is Nothing AndAlso lstFavData.IndexOf(objExecutionMethodData) > -1) Then
                GridUtilCls.SelectForDisplay(dgvExecutionMethod, lstFavData.IndexOf(objExecutionMethodData), True)
            End If

        Catch ex As Exception
            Common.ErrorHandlercls.WriteError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Jumps to count-1; with a single page this is page 0.
    ''' </summary>
    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        intPageNo = intPageCount.Value - 1
        FillGridPagingMethod()
    End Sub

    Private Sub btnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        intPageNo = 0
        FillGridPagingMethod()
    End Sub
    ''' <summary>
    ''' Reads the clicked item from lstFavData at the selected row's index. Case rows open frmCase,
    ''' contract rows open frmContracts for update, and invoice rows open frmVoucherMaster or
    ''' frmExpense in lookup mode, depending on voucher type. Nothing opens when the matching
    ''' GlobalCls flag is already set or when the combination of category and voucher type is not
    ''' one listed here.
    ''' </summary>
    Private Sub dgvExecutionMethod_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvExecutionMethod.CellDoubleClick

        If (e.RowIndex <> -1) Then
            If dgvExecutionMethod.SelectedCells.Count > 0 Then
                If lstFavData(dgvExecutionMethod.SelectedRows(0).Index).intRelatedCategory = FavCategory.Case Then

                    If Not GlobalCls.IsOpenCase Then
                        CaseForm = New frmCase()
                        ' The flag is raised before the dialog is built, so a second double-click
                        ' cannot open another case form while this one is showing.
                        GlobalCls.IsOpenCase = True
                        ' This form is disabled only while the case form is set up and is enabled
                        ' again before ShowDialog; the modal dialog then blocks input on its own.
                        Me.Enabled = False
                        CaseForm.enmFormType = frmCase.FormType.Add

                        CaseForm.intCaseCode_Sened = CLng(lstFavData(dgvExecutionMethod.SelectedRows(0).Index).intRelatedCode)
                        Me.Enabled = True
                        CaseForm.ShowDialog()
                        Exit Sub
                    End If

                ElseIf lstFavData(dgvExecutionMethod.SelectedRows(0).Index).intRelatedCategory = FavCategory.ContrAct Then
                    If Not GlobalCls.IsOpenContracts Then
                        GlobalCls.IsOpenContracts = True
                        Me.Enabled = False

                        ContractForm = New frmContracts()

                        ContractForm.intContractCode = CLng(lstFavData(dgvExecutionMethod.SelectedRows(0).Index).intRelatedCode)
                        ' Sends the contract form in Update mode with the favourite's code, so it
                        ' opens the existing contract rather than a blank one.
                        ContractForm.objEnumSelectedOperation = Globals.LookUpOperationEnm.Update
                        Me.Enabled = True
                        ContractForm.ShowDialog()
                        Exit Sub

                    End If

                ElseIf lstFavData(dgvExecutionMethod.SelectedRows(0).Index).intRelatedCategory = FavCategory.PurchasesInvoice Then
                    ' A purchases-invoice favourite opens only when its voucher type is
                    ' ExpensePurchase; any other type falls through without opening anything.
                    If lstFavData(dgvExecutionMethod.SelectedRows(0).Index).intVoucherType = Common.Globals.VoucherTypes.ExpensePurchase Then
                        If Not GlobalCls.IsOpenInvoiceMaster_INV Then
                            GlobalCls.IsOpenInvoiceMaster_INV = True

                            InvoiceForm = New frmVoucherMaster
                            InvoiceForm.intInvoiceType = lstFavData(dgvExecutionMethod.SelectedRows(0).Index).intVoucherType
                            InvoiceForm.strSendVoucherNo = lstFavData(dgvExecutionMethod.SelectedRows(0).Index).intRelatedCode
                            InvoiceForm.BlnIsLookUp = True
                            InvoiceForm.ShowDialog()
                            Exit Sub

                        End If
                    End If
                ElseIf lstFavData(dgvExecutionMethod.SelectedRows(0).Index).intRelatedCategory = FavCategory.SalesInvoice Then
                    If lstFavData(dgvExecutionMethod.SelectedRows(0).Index).intVoucherType = Common.Globals.VoucherTypes.ExpenseSales Then
                        If Not GlobalCls.IsOpenInvoiceMaster_Buy Then
                            GlobalCls.IsOpenInvoiceMaster_Buy = True

                            InvoiceForm = New frmVoucherMaster
                            InvoiceForm.intInvoiceType = lstFavData(dgvExecutionMethod.SelectedRows(0).Index).intVoucherType
                            InvoiceForm.strSendVoucherNo = lstFavData(dgvExecutionMethod.SelectedRows(0).Index).intRelatedCode
                            InvoiceForm.BlnIsLookUp = True
                            InvoiceForm.ShowDialog()
                            Exit Sub

                        End If
                    ElseIf lstFavData(dgvExecutionMethod.SelectedRows(0).Index).intVoucherType = Common.Globals.VoucherTypes.ExpensePU_PO Then
                        If Not GlobalCls.IsOpenInvoiceMaster_Bill Then
                            GlobalCls.IsOpenInvoiceMaster_Bill = True

                            ExpensForm = New frmExpense
                            ExpensForm.intInvoiceType = lstFavData(dgvExecutionMethod.SelectedRows(0).Index).intVoucherType
                            ExpensForm.strSendVoucherNo = lstFavData(dgvExecutionMethod.SelectedRows(0).Index).intRelatedCode
                            ExpensForm.BlnIsLookUp = True
                            ExpensForm.ShowDialog()
                        End If

                    End If

                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' Fetches the user's favourites, sets the page count and row counter, and then hands off to
    ''' FillGridPagingMethod to show the first page.
    ''' </summary>
    Private Async Sub FillExecutionMethod()
        Try
            Me.dgvExecutionMethod.ClearSelection()
            objExecutionMethodData = New FavData
            objExecutionMethodData.strOpr = "Select"
            ' Filters by the user code of the first entry in the shared login list, so that list
            ' must be filled before this form loads.
            objExecutionMethodData.intUserCode = GlobalCls.lstLoginInfo(0).intUserCode
            With Me

                ' Execution resumes after the Await on the UI thread, so the grid and counter
                ' updates below can touch controls directly.
                .lstTempPaging = Await DAL.Favcls.Sql_Fav_Trans(Me.objExecutionMethodData)

            End With


            If (Not lstTempPaging Is Nothing AndAlso lstTempPaging.Count > 0) Then
                ' Page count is the total divided by the page size, rounded up; e.g. 120
                ' favourites with a page size of 50 gives 2.4, so 3 pages.
                intPageCount = CType(System.Convert.ToInt32(Math.Ceiling(Decimal.Divide(lstTempPaging.Count, lstFavData.PageSize.Value))), Long?)
            Else
                ' An empty or null result still counts as one page, and null becomes an empty list
                ' so the Count calls below cannot fail.
                intPageCount = 1
                If lstTempPaging Is Nothing Then lstTempPaging = New SerializableList(Of FavData)
            End If
            CtrRowCounter1.strTotalRowNumber = lstTempPaging.Count

            CtrRowCounter1.strTotalRowNumber = lstTempPaging.Count

            Dim objSortedColumn As DataGridViewColumn = Nothing
            Dim objSortedOrder As System.ComponentModel.ListSortDirection

            objSortedColumn = GridUtilCls.objGetSortedColumn(dgvExecutionMethod, objSortedOrder)
            dgvExecutionMethod.AutoGenerateColumns = False
            ' The full list is bound here only for a moment; the call to FillGridPagingMethod
            ' below replaces it with the current page.
            dgvExecutionMethod.DataSource = New SortableBindingList(Of FavData)(lstTempPaging)
            GridUtilCls.SortGrid(dgvExecutionMethod, objSortedColumn, objSortedOrder)
            If (Not objExecutionMethodData Is Nothing AndAlso lstTempPaging.IndexOf(objExecutionMethodData) > -1) Then
                GridUtilCls.SelectForDisplay(dgvExecutionMethod, lstTempPaging.IndexOf(objExecutionMethodData), True)
            End If

            Me.FillGridPagingMethod()


        Catch ex As Exception
            Common.ErrorHandlercls.WriteError(ex)
        End Try
    End Sub

End Class
