Imports Common
Imports DAL

''' <summary>
''' The permission groups, after frmParticipants: a group's name and one check box for each of its rights
''' (each box's Tag names its UserSecurityData flag, 1 or 0). The rights are read at login (frmMain) and hide
''' what CtrEditDeleteAdd.MajorFourmEnmType and the main window's screens check.
''' </summary>
Public Class frmUsersSecurity

    Private lstSecurityData As New SerializableList(Of UserSecurityData)
    Private objEnumSelectedOperation As Common.Globals.LookUpOperationEnm = Common.Globals.LookUpOperationEnm.None
    Private intPageNo As Integer
    Private intPageCount As Integer = 1
    Private lstTempPaging As New SerializableList(Of UserSecurityData)

    Public Sub New()
        InitializeComponent()
        Name = "frmUsersSecurity"
    End Sub

    Private Sub frmUsersSecurity_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenUserSecurity = False
    End Sub

    Private Sub frmUsersSecurity_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CtrRowCounter1.CountableGrid = dgvExecutionMethod
        FillExecutionMethod()
        ClearForm()
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)
    End Sub

    Private ReadOnly Property chkFlags As IEnumerable(Of CheckBox)
        Get
            Return tblFields.Controls.OfType(Of CheckBox)()
        End Get
    End Property

    Private Sub FillExecutionMethod()
        lstTempPaging = If(UserSecurityCls.Sql_UsersSecurity_GetAll(), New SerializableList(Of UserSecurityData))
        intPageCount = Math.Max(1, CInt(Math.Ceiling(lstTempPaging.Count / 50.0)))
        CtrRowCounter1.strTotalRowNumber = lstTempPaging.Count
        intPageNo = 0
        FillGridPagingMethod()
    End Sub

    Private Sub FillGridPagingMethod()
        lstSecurityData = SerializableList(Of UserSecurityData).GetPaging(lstTempPaging, intPageNo, 50)
        lblPageNo.Text = intPageCount & " / " & (intPageNo + 1)
        dgvExecutionMethod.AutoGenerateColumns = False
        dgvExecutionMethod.DataSource = New SortableBindingList(Of UserSecurityData)(lstSecurityData)
        dgvExecutionMethod.ClearSelection()
    End Sub

    Private Sub btnPager_Click(sender As Object, e As EventArgs) Handles btnFirst.Click, btnPre.Click, btnNext.Click, btnLast.Click
        If sender Is btnFirst Then intPageNo = 0
        If sender Is btnPre AndAlso intPageNo > 0 Then intPageNo -= 1
        If sender Is btnNext AndAlso intPageNo < intPageCount - 1 Then intPageNo += 1
        If sender Is btnLast Then intPageNo = intPageCount - 1
        FillGridPagingMethod()
    End Sub

    Private Sub EnableDisableFormObjects(ByVal iblnBool As Boolean)
        CtrEditDeleteAdd1.Enabled = iblnBool
        dgvExecutionMethod.Enabled = iblnBool
        tblFields.Enabled = Not iblnBool
        CtrSaveCancle1.Visible = Not iblnBool
    End Sub

    Private Sub EnableDisableUpdateDelete(ByVal iblnFlag As Boolean)
        CtrEditDeleteAdd1.btnUpdateEnabled = iblnFlag
        CtrEditDeleteAdd1.btnDeleteEnabled = iblnFlag
    End Sub

    Private Sub ClearForm()
        txtGroupName.Text = ""
        For Each chk In chkFlags
            chk.Checked = False
        Next
        objEnumSelectedOperation = Common.Globals.LookUpOperationEnm.None
    End Sub

    Private Sub BindingData()
        Dim obj = lstSecurityData(dgvExecutionMethod.SelectedRows(0).Index)
        txtGroupName.Text = obj.strGroupName
        For Each chk In chkFlags
            chk.Checked = If(CallByName(obj, CStr(chk.Tag), CallType.Get), 0) = 1
        Next
    End Sub

    Private Function Save(ByVal strOpr As String) As Boolean
        Dim obj As New UserSecurityData With {.strOpr = strOpr, .strGroupName = txtGroupName.Text.Trim,
            .intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode, .intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode}
        If strOpr <> "Add" Then obj.intGroupCode = lstSecurityData(dgvExecutionMethod.SelectedRows(0).Index).intGroupCode
        For Each chk In chkFlags
            CallByName(obj, CStr(chk.Tag), CallType.Let, CLng(If(chk.Checked, 1, 0)))
        Next
        Dim lstResult = UserSecurityCls.Sql_Group_Trans(obj)
        If lstResult Is Nothing OrElse lstResult.Count = 0 Then
            MessageShowCls.ShowError(Dalvatra.ErrorMsg)
            Return False
        ElseIf lstResult(0).strError = "-1000" Then
            MessageShowCls.ShowError(Dalvatra.Exists)
            Return False
        ElseIf lstResult(0).strError = "-400" Then
            MessageShowCls.ShowError(Dalvatra.UsedInSystem)
            Return False
        End If
        FillExecutionMethod()
        ClearForm()
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)
        Return True
    End Function

    Private Sub CtrEditDeleteAdd1_btnAddClick(sender As Object, e As EventArgs) Handles CtrEditDeleteAdd1.btnAddClick
        dgvExecutionMethod.ClearSelection()
        ClearForm()
        objEnumSelectedOperation = Common.Globals.LookUpOperationEnm.Add
        EnableDisableFormObjects(False)
        txtGroupName.Focus()
    End Sub

    Private Sub CtrEditDeleteAdd1_btnUpdateClick(sender As Object, e As EventArgs) Handles CtrEditDeleteAdd1.btnUpdateClick
        If dgvExecutionMethod.SelectedRows.Count = 0 Then Exit Sub
        objEnumSelectedOperation = Common.Globals.LookUpOperationEnm.Update
        EnableDisableFormObjects(False)
        txtGroupName.Focus()
    End Sub

    Private Sub CtrEditDeleteAdd1_btnDeleteClick(sender As Object, e As EventArgs) Handles CtrEditDeleteAdd1.btnDeleteClick
        If dgvExecutionMethod.SelectedRows.Count = 0 Then Exit Sub
        If MessageShowCls.ShowDialog(Dalvatra.ConfirmDelete, "") = DialogResult.Yes AndAlso Save("Delete") Then
            MessageShowCls.ShowStandard_Messeges(Dalvatra.DeleteSucessfully, frmAlertSide.StatusEnum.Warning)
        End If
    End Sub

    Private Sub CtrSaveCancle1_btnSaveClick(sender As Object, e As EventArgs) Handles CtrSaveCancle1.btnSaveClick
        If txtGroupName.Text.Trim = "" Then
            MessageShowCls.ShowInfo(Dalvatra.RequiredField)
            txtGroupName.Focus()
        ElseIf Save(If(objEnumSelectedOperation = Common.Globals.LookUpOperationEnm.Add, "Add", "Update")) Then
            MessageShowCls.ShowStandard_Messeges(Dalvatra.SaveSucessfully, frmAlertSide.StatusEnum.Success)
        End If
    End Sub

    Private Sub CtrSaveCancle1_btnCancelClick(sender As Object, e As EventArgs) Handles CtrSaveCancle1.btnCancelClick
        If CtrSaveCancle1.Affirm() Then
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
End Class
