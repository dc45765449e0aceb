Imports Common
Imports Common.Globals

''' <summary>
''' The shape the court and case setting screens share, cloned from frmParticipants (once frmClocations): the
''' rows of the screen's *_Trans "Select" in a paged grid, the fields of the selected row below it, add, update
''' and delete through the same *_Trans (strOpr), the procedure's answer in strError ("-1000" the name is taken),
''' and in lookup mode (BlnIsLookUp) a select button that hands the row back in objSelectedBaseData, with the rows
''' in objlstData. Each screen gives its fields and grid columns (its designer) and the members marked MustOverride.
''' </summary>
Partial Public MustInherit Class frmLookupBase(Of T As {BaseData, New})
    Inherits BaseForm

    Protected lstAllData As SerializableList(Of T)
    Protected lstPageData As SerializableList(Of T)
    Protected objExecutionMethodData As T
    Protected objEnumSelectedOperation As LookUpOperationEnm = LookUpOperationEnm.None
    Private intPageNo As Integer
    Private intPageCount As Integer = 1
    Private Const intPageSize As Integer = 20

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>The screen's *_Trans call.</summary>
    Protected MustOverride Function Trans(ByVal objData As T) As SerializableList(Of T)
    ''' <summary>Fills objData for the operation (the base sets strOpr): the key of objCurrentRow (Update, Delete), the fields, the user.</summary>
    Protected MustOverride Sub FillDataObject(ByVal objData As T, ByVal LookUpOperationEnum As LookUpOperationEnm)
    ''' <summary>Shows the row in the fields.</summary>
    Protected MustOverride Sub BindingData(ByVal objData As T)
    ''' <summary>The first required field left empty, or Nothing.</summary>
    Protected MustOverride Function ctrRequiredEmpty() As Control
    ''' <summary>The name a search matches.</summary>
    Protected MustOverride Function strRowName(ByVal objData As T) As String

    ''' <summary>The message of a rule the fields break beyond their required ones, or Nothing.</summary>
    Protected Overridable Function strValidate() As String
        Return Nothing
    End Function

    ''' <summary>The text of a message of the screen's own procedure beyond the shared codes, or Nothing.</summary>
    Protected Overridable Function strProcMessage(ByVal strMessage As String) As String
        Return Nothing
    End Function

    ''' <summary>The Select of the rows: a screen with a filter sends it here.</summary>
    Protected Overridable Function objSelectData() As T
        Dim objData As New T
        CObj(objData).strOpr = "Select"
        Return objData
    End Function

    ''' <summary>The fields of a new row (active by default where the screen has the flag).</summary>
    Protected Overridable Function objNewRow() As T
        Return New T
    End Function

    ''' <summary>Fills the screen's filter combos before the rows are read.</summary>
    Protected Overridable Sub InitiateScreen()
    End Sub

    ''' <summary>The code a filter combo shows; Nothing for its "----" row.</summary>
    Protected Shared Function intComboValue(ByVal cbo As ctrComboBox) As Long?
        If cbo.SelectedValue Is Nothing OrElse CLng(cbo.SelectedValue) = -1 Then Return Nothing
        Return CLng(cbo.SelectedValue)
    End Function

    Protected ReadOnly Property objCurrentRow As T
        Get
            If dgvExecutionMethod.CurrentRow Is Nothing Then Return Nothing
            Return CType(dgvExecutionMethod.CurrentRow.DataBoundItem, T)
        End Get
    End Property

    Protected Sub FillExecutionMethod()
        Try
            lstAllData = Trans(objSelectData())
            If lstAllData Is Nothing Then lstAllData = New SerializableList(Of T)
            If BlnIsLookUp Then objlstData = lstAllData
            ShowRows(lstAllData)
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub

    Private lstShownData As SerializableList(Of T)
    Private Sub ShowRows(ByVal lstData As SerializableList(Of T))
        lstShownData = lstData
        intPageCount = Math.Max(1, CInt(Math.Ceiling(lstData.Count / intPageSize)))
        If intPageNo >= intPageCount Then intPageNo = intPageCount - 1
        CtrRowCounter1.strTotalRowNumber = lstData.Count
        FillGridPagingMethod()
    End Sub

    Private Sub FillGridPagingMethod()
        lstPageData = SerializableList(Of T).GetPaging(lstShownData, intPageNo, intPageSize)
        lblPageNo.Text = intPageCount & " / " & intPageNo + 1
        dgvExecutionMethod.AutoGenerateColumns = False
        dgvExecutionMethod.DataSource = New SortableBindingList(Of T)(lstPageData)
        dgvExecutionMethod.ClearSelection()
        dgvExecutionMethod.CurrentCell = Nothing
        ClearForm()
    End Sub

    Protected Sub ClearForm()
        BindingData(New T)
        EnableDisableUpdateDelete(False)
    End Sub

    Private Sub EnableDisableFormObjects(ByVal iblnBool As Boolean)
        CtrEditDeleteAdd1.Enabled = iblnBool
        dgvExecutionMethod.Enabled = iblnBool
        tblPager.Enabled = iblnBool
        tblFilter.Enabled = iblnBool
        tblFields.Enabled = Not iblnBool
        CtrSaveCancle1.Visible = Not iblnBool
    End Sub

    Private Sub EnableDisableUpdateDelete(ByVal iblnFlag As Boolean)
        CtrEditDeleteAdd1.btnUpdateEnabled = iblnFlag
        CtrEditDeleteAdd1.btnDeleteEnabled = iblnFlag
        CtrEditDeleteAdd1.btnSelectEnabled = iblnFlag
    End Sub

    ''' <summary>Sends the operation and shows the procedure's answer; True when it was done.</summary>
    Private Function SaveExecutionMethod(ByVal LookUpOperationEnum As LookUpOperationEnm) As Boolean
        objExecutionMethodData = New T
        FillDataObject(objExecutionMethodData, LookUpOperationEnum)
        CObj(objExecutionMethodData).strOpr = If(LookUpOperationEnum = LookUpOperationEnm.Add, "Add", If(LookUpOperationEnum = LookUpOperationEnm.Update, "Update", "Delete"))
        Dim lstResult As SerializableList(Of T) = Trans(objExecutionMethodData)
        Dim strMessage As String = Nothing
        If lstResult IsNot Nothing AndAlso lstResult.Count > 0 Then strMessage = CObj(lstResult(0)).strError
        Select Case strMessage
            Case "-100", "-200", "-300"
                CtrSaveCancle1.Alert(Dalvatra.SaveSucessfully, alertTypeEnum.Success)
                Return True
            Case "-1000"
                MessageShowCls.ShowWarrning(Dalvatra.Exists)
            Case "-400"
                MessageShowCls.ShowWarrning(Dalvatra.NotExists)
            Case Else
                MessageShowCls.ShowError(If(strProcMessage(strMessage), If(LookUpOperationEnum = LookUpOperationEnm.Delete, Dalvatra.UsedInSystem, Dalvatra.NotExists)))
        End Select
        Return False
    End Function

    Private Sub frmLookupBase_Load(sender As Object, e As EventArgs) Handles Me.Load
        CtrEditDeleteAdd1.MajorFourmEnmType = MajorFourmEnm.Master
        CtrEditDeleteAdd1.btnSelectVisible = BlnIsLookUp
        CtrRowCounter1.CountableGrid = dgvExecutionMethod
        InitiateScreen()
        EnableDisableFormObjects(True)
        FillExecutionMethod()
    End Sub

    Private Sub CtrEditDeleteAdd1_btnAddClick(sender As Object, e As EventArgs) Handles CtrEditDeleteAdd1.btnAddClick
        objEnumSelectedOperation = LookUpOperationEnm.Add
        BindingData(objNewRow())
        EnableDisableFormObjects(False)
        CtrSaveCancle1.btnSave.Text = "حفظ"
    End Sub

    Private Sub CtrEditDeleteAdd1_btnUpdateClick(sender As Object, e As EventArgs) Handles CtrEditDeleteAdd1.btnUpdateClick
        If objCurrentRow Is Nothing Then Exit Sub
        objEnumSelectedOperation = LookUpOperationEnm.Update
        EnableDisableFormObjects(False)
        CtrSaveCancle1.btnSave.Text = "حفظ"
    End Sub

    Private Sub CtrEditDeleteAdd1_btnSearchClick(sender As Object, e As EventArgs) Handles CtrEditDeleteAdd1.btnSearchClick
        objEnumSelectedOperation = LookUpOperationEnm.Search
        ClearForm()
        EnableDisableFormObjects(False)
        CtrSaveCancle1.btnSave.Text = "بحث"
    End Sub

    Private Sub CtrEditDeleteAdd1_btnDeleteClick(sender As Object, e As EventArgs) Handles CtrEditDeleteAdd1.btnDeleteClick
        If objCurrentRow Is Nothing Then Exit Sub
        If MessageShowCls.ShowDialog(Dalvatra.ConfirmDelete, "") <> DialogResult.Yes Then Exit Sub
        If SaveExecutionMethod(LookUpOperationEnm.Delete) Then FillExecutionMethod()
        objEnumSelectedOperation = LookUpOperationEnm.None
    End Sub

    Private Sub CtrEditDeleteAdd1_btnSelectClick(sender As Object, e As EventArgs) Handles CtrEditDeleteAdd1.btnSelectClick
        If objCurrentRow Is Nothing Then Exit Sub
        objSelectedBaseData = objCurrentRow
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub CtrSaveCancle1_btnSaveClick(sender As Object, e As EventArgs) Handles CtrSaveCancle1.btnSaveClick
        If objEnumSelectedOperation = LookUpOperationEnm.Search Then
            ' The rows whose name holds the typed name; an empty name shows them all.
            Dim objSearch As New T
            FillDataObject(objSearch, LookUpOperationEnm.Search)
            Dim strName As String = If(strRowName(objSearch), "").Trim
            Dim lstFound As New SerializableList(Of T)
            lstFound.AddRange(lstAllData.Where(Function(r) If(strRowName(r), "").Contains(strName)))
            intPageNo = 0
            EnableDisableFormObjects(True)
            objEnumSelectedOperation = LookUpOperationEnm.None
            ShowRows(lstFound)
            Exit Sub
        End If
        Dim ctrEmpty As Control = ctrRequiredEmpty()
        If ctrEmpty IsNot Nothing Then
            MessageShowCls.ShowWarrning(Dalvatra.RequiredField)
            ctrEmpty.Focus()
            Exit Sub
        End If
        If objEnumSelectedOperation <> LookUpOperationEnm.Delete AndAlso strValidate() IsNot Nothing Then
            MessageShowCls.ShowWarrning(strValidate())
            Exit Sub
        End If
        If SaveExecutionMethod(objEnumSelectedOperation) Then
            objEnumSelectedOperation = LookUpOperationEnm.None
            EnableDisableFormObjects(True)
            FillExecutionMethod()
        End If
    End Sub

    Private Sub CtrSaveCancle1_btnCancelClick(sender As Object, e As EventArgs) Handles CtrSaveCancle1.btnCancelClick
        If CtrSaveCancle1.Affirm() Then
            objEnumSelectedOperation = LookUpOperationEnm.None
            EnableDisableFormObjects(True)
            ClearForm()
        End If
    End Sub

    Private Sub dgvExecutionMethod_SelectionChanged(sender As Object, e As EventArgs) Handles dgvExecutionMethod.SelectionChanged
        If objEnumSelectedOperation <> LookUpOperationEnm.None OrElse objCurrentRow Is Nothing OrElse dgvExecutionMethod.SelectedRows.Count = 0 Then Exit Sub
        BindingData(objCurrentRow)
        EnableDisableUpdateDelete(True)
    End Sub

    Private Sub dgvExecutionMethod_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvExecutionMethod.CellDoubleClick
        If BlnIsLookUp AndAlso e.RowIndex >= 0 Then CtrEditDeleteAdd1_btnSelectClick(sender, e)
    End Sub

#Region "Pagination"
    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        If intPageNo < intPageCount - 1 Then intPageNo += 1 : FillGridPagingMethod()
    End Sub

    Private Sub btnPre_Click(sender As Object, e As EventArgs) Handles btnPre.Click
        If intPageNo > 0 Then intPageNo -= 1 : FillGridPagingMethod()
    End Sub

    Private Sub btnFirst_Click(sender As Object, e As EventArgs) Handles btnFirst.Click
        intPageNo = 0
        FillGridPagingMethod()
    End Sub

    Private Sub btnLast_Click(sender As Object, e As EventArgs) Handles btnLast.Click
        intPageNo = intPageCount - 1
        FillGridPagingMethod()
    End Sub
#End Region
End Class
