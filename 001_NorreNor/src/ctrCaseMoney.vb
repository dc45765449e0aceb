Imports Common
Imports DAL

''' <summary>
''' Common part of the money tabs of a case or work (ctrCaseFEE, ctrCaseEXP, ctrCaseCollect,
''' ctrCaseCashRec): the money rows of one kind (FEIsFee: 1 fees, 0 expenses, 2 collections,
''' 3 cash receipts) of the record, party, case or work set on it, in an editable grid (Add puts in
''' a new row, the Delete key takes one out). Save writes the added, edited and deleted rows, loads
''' the rows again, works out the totals and raises evExpMoneySaveClick.
''' </summary>
Public MustInherit Class ctrCaseMoney
    Inherits UserControl

    Public Event evExpMoneySaveClick(ByVal sender As Object, ByVal e As EventArgs)

    Public Property IntPartyCode As Long?
    Public Property intCaseCode As Long?
    Public Property intclocation As Long?
    Public Property intcCourtTypeCode As Long?
    Public Property intcYear As Long?
    Public Property intcSerial As Long?
    Public Property intContractCode As Long?
    Public Property intContractTypeCode As Long?
    Public Property strCaseMoneyCode As String
    Public Property strPartyMoneyCode As String
    ''' <summary>The rows in the grid.</summary>
    Public Property lstCaseFinFees As SerializableList(Of CaseFinFeesData)
    ''' <summary>The rows as last loaded from the database.</summary>
    Public Property lstOrginalCaseFinFees As SerializableList(Of CaseFinFeesData)
    Public Property blnSucessOperation As Boolean
    Public Property AgreedAmount As Double?
    Public Property TotalPaid As Double?
    ''' <summary>The sum of the rows; each tab shows it under its own name (TotalFees, TotalExpens…).</summary>
    Protected Property dblTotal As Double?

    Private ReadOnly intIsFee As Long
    Private lstDeleted As New List(Of CaseFinFeesData)
    Private lstEdited As New List(Of CaseFinFeesData)
    Private bsMoney As New BindingSource
    Private WithEvents dgvMoney As New DataGridView With {.Dock = DockStyle.Fill, .AutoGenerateColumns = False,
        .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False,
        .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill, .BackgroundColor = Color.White}
    Private pnlButtons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34}
    Private WithEvents btnAdd As New Button With {.Name = "btnAdd", .Text = "إضافة"}
    Private WithEvents btnSave As New Button With {.Name = "btnSave", .Text = "حفظ"}

    Protected Sub New(ByVal intKind As Long)
        intIsFee = intKind
        RightToLeft = RightToLeft.Yes
        dgvMoney.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "strName", .HeaderText = "البيان"})
        dgvMoney.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "dblValue", .HeaderText = "القيمة"})
        dgvMoney.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "dtmDueDate", .HeaderText = "تاريخ الاستحقاق"})
        dgvMoney.Columns.Add(New DataGridViewCheckBoxColumn With {.DataPropertyName = "blnIsPaid", .HeaderText = "مدفوع", .TrueValue = 1L, .FalseValue = 0L})
        dgvMoney.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "strNote", .HeaderText = "ملاحظات"})
        dgvMoney.DataSource = bsMoney
        pnlButtons.Controls.AddRange(New Control() {btnAdd, btnSave})
        Controls.Add(dgvMoney)
        Controls.Add(pnlButtons)
        ShowRows(New SerializableList(Of CaseFinFeesData))
    End Sub

    ''' <summary>Loads the rows of the codes set on the tab; with no code set the tab stays empty.</summary>
    Public Sub InitiateExpens()
        blnSucessOperation = False
        Dim lstData As SerializableList(Of CaseFinFeesData) = Nothing
        If Not String.IsNullOrEmpty(strCaseMoneyCode) OrElse IntPartyCode.HasValue OrElse intCaseCode.HasValue OrElse intContractCode.HasValue Then
            lstData = CaseFinancialCls.Sql_CaseMoneyRecored_Get_By_Code(New CaseFinFeesData With {.strOpr = "Select",
                .strCaseMoneyCode = strCaseMoneyCode, .intPartyCode = IntPartyCode, .intCaseID = intCaseCode,
                .intContractCode = intContractCode, .intContractType = intContractTypeCode})
        End If
        Dim lstKind As New SerializableList(Of CaseFinFeesData)
        If lstData IsNot Nothing Then
            For Each objRow As CaseFinFeesData In lstData
                If objRow.IsFee.GetValueOrDefault() = intIsFee Then lstKind.Add(objRow)
            Next
        End If
        ShowRows(lstKind)
    End Sub

    Private Sub ShowRows(ByVal lstData As SerializableList(Of CaseFinFeesData))
        lstCaseFinFees = lstData
        lstOrginalCaseFinFees = lstData.objDeepClone()
        lstDeleted.Clear()
        lstEdited.Clear()
        bsMoney.DataSource = lstCaseFinFees
        CalculateTotals()
    End Sub

    Private Sub CalculateTotals()
        dblTotal = lstCaseFinFees.Sum(Function(r) r.dblValue.GetValueOrDefault())
        TotalPaid = lstCaseFinFees.Where(Function(r) r.blnIsPaid.GetValueOrDefault() = 1).Sum(Function(r) r.dblValue.GetValueOrDefault())
    End Sub

    Private Sub dgvMoney_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgvMoney.CellValueChanged
        If e.RowIndex < 0 Then Return
        Dim objRow As CaseFinFeesData = TryCast(dgvMoney.Rows(e.RowIndex).DataBoundItem, CaseFinFeesData)
        If objRow IsNot Nothing AndAlso Not lstEdited.Exists(Function(r) r Is objRow) Then lstEdited.Add(objRow)
    End Sub

    ''' <summary>A new row, unpaid and due today, to fill in the grid.</summary>
    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAdd.Click
        Dim objRow As New CaseFinFeesData With {.dtmDueDate = Date.Today, .blnIsPaid = 0}
        bsMoney.Add(objRow)
        lstEdited.Add(objRow)
    End Sub

    ''' <summary>The Delete key takes the current row out (rows never match by key, so by position).</summary>
    Private Sub dgvMoney_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles dgvMoney.KeyDown
        If e.KeyCode <> Keys.Delete OrElse dgvMoney.CurrentRow Is Nothing Then Return
        Dim objRow As CaseFinFeesData = TryCast(dgvMoney.CurrentRow.DataBoundItem, CaseFinFeesData)
        If objRow Is Nothing Then Return
        e.Handled = True
        If objRow.intCode.HasValue Then lstDeleted.Add(objRow)
        bsMoney.RemoveAt(dgvMoney.CurrentRow.Index)
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        dgvMoney.EndEdit()
        bsMoney.EndEdit()
        For Each objRow As CaseFinFeesData In lstDeleted
            objRow.strOpr = "Delete"
            CaseFinancialCls.Sql_CaseMoneyRecored_Trans(objRow)
        Next
        For Each objRow As CaseFinFeesData In lstEdited
            If Not lstCaseFinFees.Exists(Function(r) r Is objRow) Then Continue For
            objRow.strOpr = If(objRow.intCode.HasValue, "Update", "Add")
            objRow.IsFee = intIsFee
            objRow.strCaseMoneyCode = If(objRow.strCaseMoneyCode, strCaseMoneyCode)
            objRow.strPartyMoneyCode = If(objRow.strPartyMoneyCode, strPartyMoneyCode)
            objRow.intPartyCode = If(objRow.intPartyCode, IntPartyCode)
            objRow.intCaseID = intCaseCode
            objRow.intLocation = intclocation
            objRow.intCourtType = intcCourtTypeCode
            objRow.intYear = intcYear
            objRow.intSerial = intcSerial
            objRow.intContractCode = intContractCode
            objRow.intContractType = intContractTypeCode
            objRow.intCreatedBy = GlobalCls.lstLoginInfo.Item(0).intUserCode
            objRow.intLastUpdatedBy = GlobalCls.lstLoginInfo.Item(0).intUserCode
            CaseFinancialCls.Sql_CaseMoneyRecored_Trans(objRow)
        Next
        InitiateExpens()
        blnSucessOperation = True
        RaiseEvent evExpMoneySaveClick(Me, e)
    End Sub
End Class
