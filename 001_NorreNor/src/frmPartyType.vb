Imports Common
Imports Common.Globals
Imports DAL

''' <summary>
''' صفات الأطراف لكل نوع محكمة (PartyType): add, update and delete through its procedure (strOpr), the name required and a name
''' taken refused with the procedure's answer (-1000); as a lookup (BlnIsLookUp) the chosen row goes back to
''' the caller as objSelectedBaseData.
''' </summary>
Partial Public Class frmPartyType
    Inherits BaseForm

    Private objExecutionMethodData As PartyTypeData
    Private lstData As SerializableList(Of PartyTypeData)
    Private objEnumSelectedOperation As LookUpOperationEnm = LookUpOperationEnm.Display

    ''' <summary>The court type the caller works on (the list shows its party types; Nothing: every court).</summary>
    Public Property intCourtType As Long?

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmPartyType_Load(sender As Object, e As EventArgs) Handles Me.Load
        strSetScreenName = "أطراف المحكمة"
        CtrEditDeleteAdd1.btnSelectVisible = BlnIsLookUp
        cboCourtType.Fill()
        If intCourtType.HasValue Then cboCourtType.SelectedValue = intCourtType.Value
        FillExecutionMethod()
    End Sub

    Private Sub frmPartyType_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenPartyType = False
    End Sub

    Private Sub FillExecutionMethod()
        objExecutionMethodData = New PartyTypeData
        objExecutionMethodData.strOpr = "Select"
        If cboCourtType.SelectedValue IsNot Nothing AndAlso cboCourtType.SelectedValue <> -1 Then objExecutionMethodData.intCourtTypeCode = cboCourtType.SelectedValue
        lstData = PartTypeCls.Sql_PartyType_Trans(objExecutionMethodData)
        If lstData Is Nothing Then lstData = New SerializableList(Of PartyTypeData)
        dgvExecutionMethod.AutoGenerateColumns = False
        dgvExecutionMethod.DataSource = New SortableBindingList(Of PartyTypeData)(lstData)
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
        cboCourtType.Enabled = Not iblnBool
        CtrSaveCancle1.Visible = Not iblnBool
    End Sub

    Private Sub EnableDisableUpdateDelete(ByVal iblnFlag As Boolean)
        CtrEditDeleteAdd1.btnUpdateEnabled = iblnFlag
        CtrEditDeleteAdd1.btnDeleteEnabled = iblnFlag
        CtrEditDeleteAdd1.btnSelectEnabled = iblnFlag
    End Sub

    Private Sub BindingData()
        Dim obj As PartyTypeData = lstData(dgvExecutionMethod.SelectedRows(0).Index)
        txtName.Text = obj.strP_Type_Name
        chkActive.chkActive.Checked = (obj.intActive = 1)
        cboCourtType.SelectedValue = obj.intCourtTypeCode
    End Sub

    Private Sub FillDataObject(ByVal LookUpOperationEnum As LookUpOperationEnm)
        objExecutionMethodData = New PartyTypeData
        objExecutionMethodData.strOpr = If(LookUpOperationEnum = LookUpOperationEnm.Add, "Add", If(LookUpOperationEnum = LookUpOperationEnm.Update, "Update", "Delete"))
        If LookUpOperationEnum <> LookUpOperationEnm.Add Then
            objExecutionMethodData.intP_Type_Code = lstData(dgvExecutionMethod.SelectedRows(0).Index).intP_Type_Code
        End If
        objExecutionMethodData.strP_Type_Name = txtName.Text.Trim
        objExecutionMethodData.intActive = If(chkActive.chkActive.Checked, 1, 0)
        objExecutionMethodData.intCourtTypeCode = cboCourtType.SelectedValue
        objExecutionMethodData.intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode
        objExecutionMethodData.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode
    End Sub

    Private Function validateAllControls() As Boolean
        If txtName.Text.Trim = "" Then
            MessageShowCls.ShowWarrning(Dalvatra.RequiredField)
            txtName.Focus()
            Return False
        End If
        If cboCourtType.SelectedValue Is Nothing OrElse cboCourtType.SelectedValue = -1 Then
            MessageShowCls.ShowWarrning(Dalvatra.RequiredField)
            Return False
        End If
        Return True
    End Function

    ''' <summary>Add, Update or Delete through the procedure; its answer -1000 (the name is taken) or -400 (not deleted) is shown.</summary>
    Private Sub SaveExecutionMethod(ByVal LookUpOperationEnum As LookUpOperationEnm)
        If LookUpOperationEnum <> LookUpOperationEnm.Delete AndAlso Not validateAllControls() Then Exit Sub
        FillDataObject(LookUpOperationEnum)
        Dim lstResult As SerializableList(Of PartyTypeData) = PartTypeCls.Sql_PartyType_Trans(objExecutionMethodData)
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

    ''' <summary>Browsing, the list shows the party types of the court chosen.</summary>
    Private Sub cboCourtType_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboCourtType.cboLookUpIndexChanged
        If objEnumSelectedOperation = LookUpOperationEnm.Display AndAlso lstData IsNot Nothing Then FillExecutionMethod()
    End Sub
End Class
