Imports Common
Imports DAL

''' <summary>
''' The government departments the works are filed with: added, updated and deleted through
''' DepartmentsCls.Sql_Department_Trans, ten to a page in the grid.
''' </summary>
Partial Public Class frmDepartments
    Inherits BaseForm

    Private objExecutionMethodData As DepartmentData
    ''' <summary>The rows of the page shown; lstTempPaging holds them all.</summary>
    Public lstDepartmentData As New SerializableList(Of DepartmentData)
    Private lstTempPaging As New SerializableList(Of DepartmentData)
    Public objEnumSelectedOperation As Common.Globals.LookUpOperationEnm
    Private intPageNo As Integer
    Private intPageCount As Integer = 1

    Public Sub New()
        InitializeComponent()
        Name = "frmDepartments"
    End Sub

    Private Sub frmDepartments_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenDepartments = False
    End Sub

    Private Sub frmDepartments_Load(sender As Object, e As EventArgs) Handles Me.Load
        FillExecutionMethod()
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)
    End Sub

    ''' <summary>Reloads every department and shows the current page.</summary>
    Private Sub FillExecutionMethod()
        lstTempPaging = DepartmentsCls.Sql_Department_Trans(New DepartmentData With {.strOpr = "Select"})
        If lstTempPaging Is Nothing Then lstTempPaging = New SerializableList(Of DepartmentData)
        intPageCount = Math.Max(1, CInt(Math.Ceiling(lstTempPaging.Count / 10)))
        If intPageNo > intPageCount - 1 Then intPageNo = intPageCount - 1
        FillGridPagingMethod()
    End Sub

    Private Sub FillGridPagingMethod()
        lstDepartmentData = SerializableList(Of DepartmentData).GetPaging(lstTempPaging, intPageNo, 10)
        dgvExecutionMethod.DataSource = Nothing
        dgvExecutionMethod.DataSource = lstDepartmentData
        dgvExecutionMethod.ClearSelection()
        lblPageNo.Text = (intPageNo + 1) & " / " & intPageCount
    End Sub

    ''' <summary>True is browse mode (grid and buttons), False edit mode (the fields and save/cancel).</summary>
    Private Sub EnableDisableFormObjects(ByVal iblnBool As Boolean)
        CtrEditDeleteAdd1.Enabled = iblnBool
        dgvExecutionMethod.Enabled = iblnBool
        txtDepartmentName.Enabled = Not iblnBool
        chkActive.Enabled = Not iblnBool
        CtrSaveCancle1.Visible = Not iblnBool
    End Sub

    Private Sub EnableDisableUpdateDelete(ByVal iblnFlag As Boolean)
        CtrEditDeleteAdd1.btnUpdateEnabled = iblnFlag
        CtrEditDeleteAdd1.btnDeleteEnabled = iblnFlag
    End Sub

    Public Sub ClearForm()
        txtDepartmentName.Text = ""
        chkActive.Checked = True
    End Sub

    Private Sub BindingData()
        Dim objData As DepartmentData = lstDepartmentData(dgvExecutionMethod.SelectedRows(0).Index)
        txtDepartmentName.Text = objData.strDepartmentName
        chkActive.Checked = objData.intActive = 1
    End Sub

    Private Sub FillDataObject(ByVal LookUpOperationEnum As Common.Globals.LookUpOperationEnm)
        objExecutionMethodData = New DepartmentData
        If LookUpOperationEnum <> Common.Globals.LookUpOperationEnm.Add Then
            objExecutionMethodData.intDepartmentCode = lstDepartmentData(dgvExecutionMethod.SelectedRows(0).Index).intDepartmentCode
        End If
        objExecutionMethodData.strOpr = LookUpOperationEnum.ToString()
        objExecutionMethodData.strDepartmentName = txtDepartmentName.Text.Trim
        objExecutionMethodData.intActive = If(chkActive.Checked, 1, 0)
        objExecutionMethodData.intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode
        objExecutionMethodData.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode
        objExecutionMethodData.dtmLastUpdateDate = UtilCls.dtmGetCurrentDateTime()
    End Sub

    ''' <summary>Runs the operation; a name another department has is refused with the procedure's answer.</summary>
    Private Function blnSaveData(ByVal LookUpOperationEnum As Common.Globals.LookUpOperationEnm) As Boolean
        FillDataObject(LookUpOperationEnum)
        Dim lstResult As SerializableList(Of DepartmentData) = DepartmentsCls.Sql_Department_Trans(objExecutionMethodData)
        If lstResult Is Nothing OrElse lstResult.Count = 0 Then
            MessageShowCls.ShowError(Dalvatra.ErrorMsg)
            Return False
        ElseIf lstResult(0).strError = "-1000" Then
            MessageShowCls.ShowInfo(Dalvatra.Exists)
            txtDepartmentName.Focus()
            Return False
        End If
        Return True
    End Function

    Private Sub AfterOperationComplete()
        FillExecutionMethod()
        ClearForm()
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)
    End Sub

#Region "Controls Events Execution Method"
    Private Sub CtrEditSearchExecutionMethod_btnAddClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtrEditDeleteAdd1.btnAddClick
        ClearForm()
        objEnumSelectedOperation = Common.Globals.LookUpOperationEnm.Add
        EnableDisableFormObjects(False)
        txtDepartmentName.Focus()
    End Sub

    Private Sub CtrEditSearchExecutionMethod_btnUpdateClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtrEditDeleteAdd1.btnUpdateClick
        objEnumSelectedOperation = Common.Globals.LookUpOperationEnm.Update
        EnableDisableFormObjects(False)
        txtDepartmentName.Focus()
    End Sub

    Private Sub CtrEditSearchExecutionMethod_btnDeleteClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtrEditDeleteAdd1.btnDeleteClick
        If MessageShowCls.ShowDialog(Dalvatra.ConfirmDelete, "") <> DialogResult.Yes Then Exit Sub
        If blnSaveData(Common.Globals.LookUpOperationEnm.Delete) Then
            MessageShowCls.ShowStandard_Messeges(Dalvatra.DeleteSucessfully, frmAlertSide.StatusEnum.Warning)
        End If
        AfterOperationComplete()
    End Sub

    Private Sub CtrSaveCancelExecutionMethod_btnSaveClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtrSaveCancle1.btnSaveClick
        If txtDepartmentName.Text.Trim = "" Then
            MessageShowCls.ShowInfo(Dalvatra.RequiredField)
            txtDepartmentName.Focus()
            Exit Sub
        End If
        If blnSaveData(objEnumSelectedOperation) Then
            MessageShowCls.ShowStandard_Messeges(Dalvatra.SaveSucessfully, frmAlertSide.StatusEnum.Success)
            AfterOperationComplete()
        End If
    End Sub

    Private Sub CtrSaveCancelExecutionMethod_btnCancelClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtrSaveCancle1.btnCancelClick
        If CtrSaveCancle1.Affirm() Then
            ClearForm()
            EnableDisableFormObjects(True)
            EnableDisableUpdateDelete(False)
        End If
    End Sub

    Private Sub dgvExecutionMethod_CellMouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles dgvExecutionMethod.CellMouseClick
        If e.RowIndex < 0 OrElse dgvExecutionMethod.SelectedRows.Count = 0 Then Exit Sub
        BindingData()
        EnableDisableUpdateDelete(True)
    End Sub
#End Region

#Region "Paging"
    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        If intPageNo < intPageCount - 1 Then
            intPageNo += 1
            FillGridPagingMethod()
        End If
    End Sub

    Private Sub btnPre_Click(sender As Object, e As EventArgs) Handles btnPre.Click
        If intPageNo > 0 Then
            intPageNo -= 1
            FillGridPagingMethod()
        End If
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
