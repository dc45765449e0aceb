' Members ctrOfficeExpens' code and its holder (frmOfficeExpense) call and no file held, in their
' plainest working form, after its twin ctrClientMoney.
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

End Class
