' Drives a monthly office-expense screen: the user picks a year and month, the control loads that
' month's expense records into a grid, and it keeps paid, unpaid and total sums in three text
' boxes. The fetch button switches between loading a month and resetting the form. The insert,
' update and delete completion handlers each refill the grid from lstOfficeExpensData and reset
' the editing state. Page changes go through the intPageNo setter, which also rewrites the page
' label, before FillGridPagingMethod cuts a 50-row page from lstTempPaging. CalculateMoney reads
' lstOfficeExpensData and the grid's row count, so it must run after the grid is filled.
Imports Common

Partial Public Class ctrOfficeExpens
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' CalculateMoney rebuilds these sums, and MoneyCheckerOnSave reads them as the month total, so
    ''' they hold the result of the last calculation rather than a live view of the grid.
    ''' </summary>
    Private Property TotalNotPaid As Double? = 0.0
    Private Property TotalPaid As Double? = 0.0

    Public Delegate Sub evExpMoneySaveClickEventHandler(sender As Object, e As EventArgs)

    ''' <summary>
    ''' The year is checked before the month, so at most one message shows. The button's caption
    ''' acts as the mode flag: the first caption means load, and any other caption means reset.
    ''' </summary>
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnGetCase.Click
        If txtYear.Text.Trim = "" Then
            MessageShowCls.ShowInfo(Dalvatra.RequiredField)
            txtYear.Focus()

        ElseIf cboMonthNo.SelectedIndex = -1 Then
            MessageShowCls.ShowInfo(Dalvatra.RequiredField)
            cboMonthNo.Focus()
        Else
            If btnGetCase.Text = "إحضار" Then
                ' The grid is filled before CalculateMoney runs, because the sums walk grid rows
                ' and list items together.
                FillExecutionMethod(Nothing)
                CalculateMoney()
                btnGetCase.Text = "اعادة"
                EnableDisableFormObjects(True)
                txtYear.Enabled = False
                Me.cboMonthNo.Enabled = False

                CtrEditDeleteAdd1.btnAdd.Enabled = True
                ' The due date defaults to the first day of the chosen month.
                Me.dtpDueDate.Value = changeMonth()
            Else
                btnGetCase.Text = "إحضار"
                ' The reset branch disables the form, empties the grid, zeroes all three totals
                ' and resets both dates, then re-enables entry with update and delete turned off.
                EnableDisableFormObjects(False)
                txtYear.Enabled = True
                cboMonthNo.Enabled = True
                CtrEditDeleteAdd1.btnAdd.Enabled = False
                Me.ClearForm()
                dgvExecutionMethod.DataSource = Nothing
                txtOrginal.Text = "0"
                txtPaid.Text = "0"
                txtNotpaid.Text = "0"
                Me.dtpDueDate.Value = Date.Now
                dtpExpPayDate.value = Date.Now
                ClearForm()
                EnableDisableFormObjects(True)
                EnableDisableUpdateDelete(False)
            End If
        End If

    End Sub
    Private Function changeMonth() As Date

        ' CInt on the selected month item expects the month list to hold numbers from 1 to 12. A
        ' non-numeric year or month throws here. txtYear_Enter normally keeps the year a
        ' four-digit number.
        Return New Date(CInt(txtYear.Text), CInt(cboMonthNo.SelectedItem), 1)
    End Function
    ''' <summary>
    ''' Walks as many list items as the grid has rows and returns True at the first one whose
    ''' blnEqualsBPK matches objExecutionMethodData. The grid and the list must have the same
    ''' length, or Item goes out of range.
    ''' </summary>
    Private Function blnCheckIfExecutionMethodExist() As Boolean
        For intRowIndex As Integer = 0 To dgvExecutionMethod.Rows.Count - 1
            If lstOfficeExpensData.Item(intRowIndex).blnEqualsBPK(objExecutionMethodData) Then
                blnCheckIfExecutionMethodExist = True
                Exit Function
            End If
        Next
        blnCheckIfExecutionMethodExist = False
    End Function


    Private Sub txtExecutionMethod_evValidating(objSender As ctrTextBox)

    End Sub

    ''' <summary>
    ''' The insert, update and delete handlers follow the same sequence: refill, hide the busy
    ''' image, drop the current record, clear and re-enable the form, and turn off update and
    ''' delete. Only insert also resets the required-field colouring.
    ''' </summary>
    Private Sub AfterInsertComplete()
        FillExecutionMethod(lstOfficeExpensData)
        CtrSaveCancle1.blnShowAsynchronousImage(False, False)
        Refresh()
        objExecutionMethodData = Nothing
        ClearForm()

        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)
        SetRequiredColor(False)
    End Sub
    Private Sub AfterUpdateComplete()
        FillExecutionMethod(lstOfficeExpensData)
        CtrSaveCancle1.blnShowAsynchronousImage(False, False)
        Refresh()
        objExecutionMethodData = Nothing
        ClearForm()
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)

    End Sub

    Private Sub AfterDeleteComplete()
        If lstOfficeExpensData IsNot Nothing Then
            If lstOfficeExpensData.Count = 0 AndAlso intPageNo.Value > 0 Then
                ' When the delete leaves a page after the first empty, the page index steps back
                ' one so the refill shows the previous page.
                intPageNo = intPageNo.Value - 1
            End If
        End If
        FillExecutionMethod(lstOfficeExpensData)
        ' Delete hides the busy image on the add/edit/delete control, not on the save/cancel
        ' control used by insert and update.
        CtrEditDeleteAdd1.blnShowAsynchronousImage(False, True)
        Refresh()
        objExecutionMethodData = Nothing
        ClearForm()
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)
    End Sub
    ''' <summary>
    ''' Splits each row's dblExpAmount by blnIsPaid equal to 1. Example: rows of 100 paid, 40 unpaid
    ''' and 60 unpaid give paid 100, not paid 100 and original 200. A row with a null amount or paid
    ''' flag throws InvalidOperationException.
    ''' </summary>
    Private Sub CalculateMoney()
        TotalPaid = 0
        TotalNotPaid = 0
        Dim TotalOrginal As Double = Convert.ToDouble(txtOrginal.Text)
        If lstOfficeExpensData IsNot Nothing AndAlso lstOfficeExpensData.Count > 0 Then
            For intRowIndex As Integer = 0 To dgvExecutionMethod.Rows.Count - 1
                If lstOfficeExpensData.Item(intRowIndex).blnIsPaid.Value = 1 Then
                    TotalPaid = TotalPaid.Value + lstOfficeExpensData.Item(intRowIndex).dblExpAmount.Value
                Else
                    TotalNotPaid = TotalNotPaid.Value + lstOfficeExpensData.Item(intRowIndex).dblExpAmount.Value
                End If

            Next
        End If
        Dim NotPaid As Double = TotalNotPaid.Value
        Dim Paid As Double = TotalPaid.Value
        txtPaid.Text = CStr(TotalPaid.Value)

        txtNotpaid.Text = CStr(TotalNotPaid.Value)
        ' The original total is always overwritten with paid plus unpaid, so anything typed into
        ' that box is replaced.
        txtOrginal.Text = CStr(TotalPaid.Value + TotalNotPaid.Value)

    End Sub
    Private Sub dgvExecutionMethod_SelectionChanged(sender As Object, e As EventArgs)
        Try


            If dgvExecutionMethod.SelectedRows.Count > 0 Then
                EnableDisableUpdateDelete(True)
                ' Selecting a row enables update and delete and binds the selected record into the
                ' form. Any exception is logged and not rethrown.
                Me.BindingData(-2)
            Else
                EnableDisableUpdateDelete(False)
            End If
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub

    Private Sub txtOrginal_TextChanged(sender As Object, e As EventArgs)
        If txtOrginal.Text.Trim <> "" Then
            CalculateMoney()
        End If
    End Sub

    Private Sub txtAmount_TextChanged(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' Writes 0 into any blank money box so that the later conversions cannot fail. It then rejects
    ''' a zero fee and requires the paid flag and the pay date to agree: a paid record needs a
    ''' checked date, and a checked date needs the paid flag. It recalculates the totals and returns
    ''' True only when every check passes.
    ''' </summary>
    Private Function MoneyCheckerOnSave() As Boolean
        If txtExpFeeAmount.Text.Trim = "" Then
            txtExpFeeAmount.Text = 0
        End If
        If txtExpRemain.Text.Trim = "" Then
            txtExpRemain.Text = 0
        End If
        If txtOrginal.Text.Trim = "" Then
            txtOrginal.Text = 0
        End If
        If CDbl(txtExpFeeAmount.Text) = 0 Then
            MessageShowCls.ShowInfo(Dalvatra.RequiredField)
            Me.txtExpFeeAmount.Focus()

            MoneyCheckerOnSave = False
            Exit Function
        Else
            Dim MonthTotal As Double = Me.TotalNotPaid.Value + Me.TotalPaid.Value
            Dim ExpAmount As Double = Convert.ToDouble(txtExpFeeAmount.Text)
            Dim TotalOrginal As Double = 0

            Select Case Me.objEnumSelectedOperation
                Case Globals.LookUpOperationEnm.enmAdd
                Case Globals.LookUpOperationEnm.enmUpdate
            End Select
            If Me.chkIsPaid.Checked = True Then
                If dtpExpPayDate.Checked = False Then
                    MessageShowCls.ShowInfo(Dalvatra.RequiredField)
                    dtpExpPayDate.Focus()
                    Return False
                End If
            End If
            If dtpExpPayDate.Checked = True Then
                ' A checked date picker whose text reads "----" counts as having no date.
                If dtpExpPayDate.Text = "----" Then


                    MessageShowCls.ShowInfo(Dalvatra.RequiredField)
                    dtpExpPayDate.Focus()
                    Return False
                End If
                If chkIsPaid.Checked = False Then
                    MessageShowCls.ShowInfo(Dalvatra.RequiredField)
                    chkIsPaid.Focus()
                    ' The orange highlight marks the checkbox as the field to fix; nothing in this
                    ' method clears it.
                    chkIsPaid.BackColor = Color.Orange
                    Return False
                End If
            End If

            TotalOrginal = Convert.ToDouble(txtOrginal.Text)

            CalculateMoney()
            Return True
        End If
    End Function
    Private Sub txtExpRemain_TextChanged(sender As Object, e As EventArgs)
        txtExpRemain.BackColor = Color.Orange

    End Sub
    ''' <summary>
    ''' Each totals box gets a fixed colour whenever its text changes, so the colour does not depend
    ''' on the value.
    ''' </summary>
    Private Sub txtNotpaid_TextChanged(sender As Object, e As EventArgs)
        txtNotpaid.BackColor = Color.PaleGoldenrod

    End Sub
    Private Sub txtPaid_TextChanged(sender As Object, e As EventArgs)
        txtPaid.BackColor = Color.PaleGreen

    End Sub
    ''' <summary>
    ''' The page number is zero-based. For example, page index 2 of 5 stores 2 and shows "5 / 3";
    ''' while intPageCount is Nothing, only "3" shows. Assigning Nothing throws, because the setter
    ''' reads value.Value.
    ''' </summary>
    Public Property intPageNo() As Nullable(Of Long)

        Set(ByVal value As Nullable(Of Long))
            _intPageNo = value.Value

            If intPageCount Is Nothing Then
                lblPageNo.Text = CStr(value.Value + 1)
            Else
                If value.Value = 0 Then
                    lblPageNo.Text = CStr(intPageCount.Value) & " / " & CStr(value.Value + 1)
                Else
                    lblPageNo.Text = CStr(intPageCount.Value) & " / " & CStr(value.Value + 1)
                End If
            End If

        End Set

        Get
            Return _intPageNo
        End Get

    End Property
    Private Property intPageCount() As Nullable(Of Long)
        Get
            Return _intPageCount
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intPageCount = value
        End Set
    End Property

    Private Sub Paging(ByVal objList As Object)

    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click

        ' With 5 pages, the indices run from 0 to 4, so Next moves forward only from indices 0 to
        ' 3. The else branch reassigns the same value so the label is rewritten. A Nothing page
        ' count throws here.
        If (intPageNo.Value >= 0 AndAlso intPageNo.Value < intPageCount.Value - 1) Then
            intPageNo = intPageNo.Value + 1
            FillGridPagingMethod()
        Else
            intPageNo = intPageNo.Value
            Exit Sub
        End If
    End Sub

    Private Sub btnPre_Click(sender As Object, e As EventArgs) Handles btnPre.Click
        ' Previous stops at index 0 and otherwise steps back one page before refilling.
        If (intPageNo.Value <> 0) Then
            intPageNo = intPageNo.Value - 1
            FillGridPagingMethod()
        Else
            intPageNo = intPageNo.Value
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Starts a new empty record marked "Select", makes sure a page index exists, and takes 50 rows
    ''' from lstTempPaging for that page. The current sort column and direction are read before the
    ''' grid is rebound and applied again afterwards, so a user's sort carries over to the new page.
    ''' </summary>
    Private Sub FillGridPagingMethod()
        Try
            dgvExecutionMethod.ClearSelection()
            'Clear Entity Object
            objExecutionMethodData = New OfficeExpensData
            objExecutionMethodData.strOpr = "Select"

            'Get Sort
            Dim objColumn As DataGridViewColumn = Nothing
            Dim enmSortDirection As System.ComponentModel.ListSortDirection

            If intPageNo IsNot Nothing Then
                ' Assigning the property to itself runs the setter again, which refreshes the page
                ' label.
                intPageNo = intPageNo
            Else
                intPageNo = 0
            End If


            lstOfficeExpensData = SerializableList(Of OfficeExpensData).GetPaging(Me.lstTempPaging, CInt(intPageNo.Value), 50)
            objColumn = GridUtilCls.objGetSortedColumn(dgvExecutionMethod, enmSortDirection)

            'Initialize DataGrid

            dgvExecutionMethod.AutoGenerateColumns = False

            dgvExecutionMethod.DataSource = New SortableBindingList(Of OfficeExpensData)(lstOfficeExpensData)

            GridUtilCls.SortGrid(dgvExecutionMethod, objColumn, enmSortDirection)

            If objExecutionMethodData IsNot Nothing Then
                If lstOfficeExpensData.IndexOf(objExecutionMethodData) > -1 Then
                    GridUtilCls.SelectForDisplay(dgvExecutionMethod, lstOfficeExpensData.IndexOf(objExecutionMethodData), True)
                End If
            End If
            ClearForm()
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub
    Private Sub btnLast_Click(sender As Object, e As EventArgs) Handles btnLast.Click
        ' The last page index is the page count minus one.
        intPageNo = intPageCount.Value - 1
        FillGridPagingMethod()
    End Sub

    Private Sub btnFirst_Click(sender As Object, e As EventArgs) Handles btnFirst.Click
        intPageNo = 0
        FillGridPagingMethod()
    End Sub

    Private Sub ctrOfficeExpens_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    End Sub

    Private Sub chkIsPaid_OnChange(sender As Object, e As EventArgs) Handles chkIsPaid.OnChange
        ' The panel border and label text follow the checkbox, giving one colour and caption for
        ' paid and another for unpaid.
        If chkIsPaid.Checked = True Then
            pnl_IsPaid.BorderColor = Color.SeaGreen
            CtrMyLabel6.lbltext.Text = "مدفوعة"
        Else
            pnl_IsPaid.BorderColor = Color.OrangeRed
            CtrMyLabel6.lbltext.Text = "غير مدفوعة"
        End If

    End Sub

    Private Sub txtYear_Enter(sender As Object, e As EventArgs) Handles txtYear.GotFocus, txtYear.LostFocus, txtYear.Enter
        'To Set Current year as Default Year in  txtYar , and 
        'if user write any value more than current year it's refused and retruen return the default value as Current year

        If txtYear.Text = "" Then
            ' A blank year is filled with the current year only when the box is marked required;
            ' otherwise it stays blank. Any value that is non-numeric, not four characters long,
            ' or later than the current year is replaced by the current year, so "99" and years
            ' after the current one both reset.
            If txtYear.Required = True Then
                txtYear.Text = UtilCls.dtmGetCurrentDateTime.Year
            End If
        Else
            If Not IsNumeric(txtYear.Text) OrElse txtYear.Text.Length <> 4 OrElse CDbl(txtYear.Text) > UtilCls.dtmGetCurrentDateTime.Year Then
                txtYear.Text = UtilCls.dtmGetCurrentDateTime.Year
            End If
        End If

    End Sub
End Class
