Imports Common
Imports Common.Globals
Imports DAL

''' <summary>
''' صفات الشركات (CompanyType): add, update and delete through its procedure (strOpr), the name required and a name
''' taken refused with the procedure's answer (-1000); as a lookup (BlnIsLookUp) the chosen row goes back to
''' the caller as objSelectedBaseData.
''' </summary>
Partial Public Class frmCompanyType
    Inherits BaseForm

    Private objExecutionMethodData As CCompanyTypeData
    Private lstData As SerializableList(Of CCompanyTypeData)
    Private objEnumSelectedOperation As LookUpOperationEnm = LookUpOperationEnm.Display

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmCompanyType_Load(sender As Object, e As EventArgs) Handles Me.Load
        strSetScreenName = "تعريف صفات الشركات"
        CtrEditDeleteAdd1.btnSelectVisible = BlnIsLookUp
        FillExecutionMethod()
    End Sub

    Private Sub frmCompanyType_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenCCompanyType = False
    End Sub

    Private Sub FillExecutionMethod()
        objExecutionMethodData = New CCompanyTypeData
        objExecutionMethodData.strOpr = "Select"
        lstData = CCompanyTypeCls.Sql_CCompanyType_Trans(objExecutionMethodData)
        If lstData Is Nothing Then lstData = New SerializableList(Of CCompanyTypeData)
        dgvExecutionMethod.AutoGenerateColumns = False
        dgvExecutionMethod.DataSource = New SortableBindingList(Of CCompanyTypeData)(lstData)
        ClearForm()
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)
    End Sub

    Private Sub ClearForm()
        txtName.Text = ""
        chkActive.chkActive.Checked = False
        dgvExecutionMethod.ClearSelection()
        objEnumSelectedOperation = LookUpOperationEnm.Display
    End Sub

    ''' <summary>True is browsing (list and its buttons on, the record's fields locked), False editing.</summary>
    Private Sub EnableDisableFormObjects(ByVal iblnBool As Boolean)
        CtrEditDeleteAdd1.Enabled = iblnBool
        dgvExecutionMethod.Enabled = iblnBool
        txtName.Enabled = Not iblnBool
        chkActive.chkActive.Enabled = Not iblnBool
        CtrSaveCancle1.Visible = Not iblnBool
    End Sub

    Private Sub EnableDisableUpdateDelete(ByVal iblnFlag As Boolean)
        CtrEditDeleteAdd1.btnUpdateEnabled = iblnFlag
        CtrEditDeleteAdd1.btnDeleteEnabled = iblnFlag
        CtrEditDeleteAdd1.btnSelectEnabled = iblnFlag
    End Sub

    Private Sub BindingData()
        Dim obj As CCompanyTypeData = lstData(dgvExecutionMethod.SelectedRows(0).Index)
        txtName.Text = obj.strCCompanyTypeName
        chkActive.chkActive.Checked = (obj.intActive = 1)
    End Sub

    Private Sub FillDataObject(ByVal LookUpOperationEnum As LookUpOperationEnm)
        objExecutionMethodData = New CCompanyTypeData
        objExecutionMethodData.strOpr = If(LookUpOperationEnum = LookUpOperationEnm.Add, "Add", If(LookUpOperationEnum = LookUpOperationEnm.Update, "Update", "Delete"))
        If LookUpOperationEnum <> LookUpOperationEnm.Add Then
            objExecutionMethodData.intCCompanyTypeCode = lstData(dgvExecutionMethod.SelectedRows(0).Index).intCCompanyTypeCode
        End If
        objExecutionMethodData.strCCompanyTypeName = txtName.Text.Trim
        objExecutionMethodData.intActive = If(chkActive.chkActive.Checked, 1, 0)
        objExecutionMethodData.intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode
        objExecutionMethodData.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode
    End Sub

    Private Function validateAllControls() As Boolean
        If txtName.Text.Trim = "" Then
            MessageShowCls.ShowWarrning(Dalvatra.RequiredField)
            txtName.Focus()
            Return False
        End If
        Return True
    End Function

    ''' <summary>Add, Update or Delete through the procedure; its answer -1000 (the name is taken) or -400 (not deleted) is shown.</summary>
    Private Sub SaveExecutionMethod(ByVal LookUpOperationEnum As LookUpOperationEnm)
        If LookUpOperationEnum <> LookUpOperationEnm.Delete AndAlso Not validateAllControls() Then Exit Sub
        FillDataObject(LookUpOperationEnum)
        Dim lstResult As SerializableList(Of CCompanyTypeData) = CCompanyTypeCls.Sql_CCompanyType_Trans(objExecutionMethodData)
        If lstResult Is Nothing OrElse lstResult.Count = 0 Then Exit Sub
        If lstResult(0).strError = "-1000" Then
            MessageShowCls.ShowError(Dalvatra.Exists)
            Exit Sub
        ElseIf lstResult(0).strError = "-400" Then
            MessageShowCls.ShowError(Dalvatra.UsedInSystem)
            Exit Sub
        End If
        MessageShowCls.ShowStandard_Messeges(Dalvatra.SaveSucessfully, frmAlertSide.StatusEnum.Success)
        FillExecutionMethod()
    End Sub

    Private Sub CtrEditSearchExecutionMethod_btnAddClick(sender As Object, e As EventArgs) Handles CtrEditDeleteAdd1.btnAddClick
        ClearForm()
        objEnumSelectedOperation = LookUpOperationEnm.Add
        EnableDisableFormObjects(False)
        chkActive.chkActive.Checked = True
    End Sub

    Private Sub CtrEditSearchExecutionMethod_btnUpdateClick(sender As Object, e As EventArgs) Handles CtrEditDeleteAdd1.btnUpdateClick
        If dgvExecutionMethod.SelectedRows.Count = 0 Then Exit Sub
        objEnumSelectedOperation = LookUpOperationEnm.Update
        EnableDisableFormObjects(False)
    End Sub

    Private Sub CtrEditSearchExecutionMethod_btnDeleteClick(sender As Object, e As EventArgs) Handles CtrEditDeleteAdd1.btnDeleteClick
        If dgvExecutionMethod.SelectedRows.Count = 0 Then Exit Sub
        If MessageShowCls.ShowDialog(Dalvatra.ConfirmDelete, "") <> DialogResult.Yes Then Exit Sub
        SaveExecutionMethod(LookUpOperationEnm.Delete)
    End Sub

    Private Sub CtrEditSearchExecutionMethod_btnSelectClick(sender As Object, e As EventArgs) Handles CtrEditDeleteAdd1.btnSelectClick
        If Not BlnIsLookUp OrElse dgvExecutionMethod.SelectedRows.Count = 0 Then Exit Sub
        objSelectedBaseData = lstData(dgvExecutionMethod.SelectedRows(0).Index)
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub CtrSaveCancelExecutionMethod_btnSaveClick(sender As Object, e As EventArgs) Handles CtrSaveCancle1.btnSaveClick
        SaveExecutionMethod(objEnumSelectedOperation)
    End Sub

    Private Sub CtrSaveCancelExecutionMethod_btnCancelClick(sender As Object, e As EventArgs) Handles CtrSaveCancle1.btnCancelClick
        If CtrSaveCancle1.Affirm Then
            ClearForm()
            EnableDisableFormObjects(True)
            EnableDisableUpdateDelete(False)
        End If
    End Sub

    Private Sub dgvExecutionMethod_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvExecutionMethod.CellMouseClick
        If e.RowIndex = -1 OrElse dgvExecutionMethod.SelectedRows.Count = 0 Then Exit Sub
        EnableDisableUpdateDelete(True)
        BindingData()
    End Sub

    Private Sub dgvExecutionMethod_DoubleClick(sender As Object, e As EventArgs) Handles dgvExecutionMethod.DoubleClick
        CtrEditSearchExecutionMethod_btnSelectClick(Nothing, Nothing)
    End Sub
End Class
