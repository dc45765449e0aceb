Imports Common
Imports DAL

''' <summary>
''' The program's users, after frmParticipants: a user is added with a name, login, password, role and
''' permission group, edited (a blank password keeps the old one), and deactivated by clearing Active.
''' In lookup mode (ctrReport) the select button hands the chosen user back.
''' </summary>
Public Class frmUsers

    Private objExecutionMethodData As UserData
    Private lstUserData As New SerializableList(Of UserData)
    Private lstTempPaging As New SerializableList(Of UserData)
    Private objEnumSelectedOperation As Common.Globals.LookUpOperationEnm = Common.Globals.LookUpOperationEnm.None
    Private intPageNo As Integer
    Private intPageCount As Integer = 1

    Public Sub New()
        InitializeComponent()
        Name = "frmUsers"
    End Sub

    Private Sub frmUsers_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenUsers = False
    End Sub

    Private Sub frmUsers_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cboRole.Fill()
        cboGroup.DisplayMember = "strLookupText"
        cboGroup.ValueMember = "intLookupId"
        cboGroup.DataSource = UserSecurityCls.Sql_Group_Lookup(New LookupData With {.strOpr = "lookup"})
        CtrRowCounter1.CountableGrid = dgvExecutionMethod
        CtrEditDeleteAdd1.btnSelectVisible = BlnIsLookUp
        FillExecutionMethod()
        ClearForm()
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)
    End Sub

    Private Sub FillExecutionMethod()
        lstTempPaging = If(UsersCls.Sql_Users_GetAll(), New SerializableList(Of UserData))
        intPageCount = Math.Max(1, CInt(Math.Ceiling(lstTempPaging.Count / 50.0)))
        CtrRowCounter1.strTotalRowNumber = lstTempPaging.Count
        intPageNo = 0
        FillGridPagingMethod()
    End Sub

    Private Sub FillGridPagingMethod()
        lstUserData = SerializableList(Of UserData).GetPaging(lstTempPaging, intPageNo, 50)
        lblPageNo.Text = intPageCount & " / " & (intPageNo + 1)
        dgvExecutionMethod.AutoGenerateColumns = False
        dgvExecutionMethod.DataSource = New SortableBindingList(Of UserData)(lstUserData)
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
        CtrEditDeleteAdd1.btnSelectEnabled = iblnFlag
    End Sub

    Private Sub ClearForm()
        txtUserName.Text = ""
        txtUserLogin.Text = ""
        txtPassword.Text = ""
        txtPasswordConfirm.Text = ""
        cboRole.SelectedValue = -1
        cboGroup.SelectedValue = -1
        chkActive.chkActive.Checked = True
        objEnumSelectedOperation = Common.Globals.LookUpOperationEnm.None
    End Sub

    Private Sub BindingData()
        Dim obj = lstUserData(dgvExecutionMethod.SelectedRows(0).Index)
        txtUserName.Text = obj.strUserName
        txtUserLogin.Text = obj.strUserLogin
        txtPassword.Text = ""
        txtPasswordConfirm.Text = ""
        cboRole.SelectedValue = obj.intRoleCode
        cboGroup.SelectedValue = obj.intGroupCode
        chkActive.chkActive.Checked = obj.intActive = 1
    End Sub

    Private Sub FillDataObject(ByVal strOpr As String)
        objExecutionMethodData = New UserData With {.strOpr = strOpr, .intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode,
            .intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode}
        If strOpr <> "Add" Then objExecutionMethodData.intUserCode = lstUserData(dgvExecutionMethod.SelectedRows(0).Index).intUserCode
        If strOpr = "Delete" Then Exit Sub
        objExecutionMethodData.strUserName = txtUserName.Text.Trim
        objExecutionMethodData.strUserLogin = txtUserLogin.Text.Trim
        objExecutionMethodData.strUserPassword = txtPassword.Text
        objExecutionMethodData.intRoleCode = cboRole.SelectedValue
        objExecutionMethodData.intGroupCode = cboGroup.SelectedValue
        objExecutionMethodData.intActive = If(chkActive.chkActive.Checked, 1, 0)
    End Sub

    ''' <summary>The required fields, refused with the program's message before the database.</summary>
    Private Function validateAllControls() As Boolean
        For Each ctr As Control In {txtUserName, txtUserLogin}
            If ctr.Text.Trim = "" Then
                MessageShowCls.ShowInfo(Dalvatra.RequiredField)
                ctr.Focus()
                Return False
            End If
        Next
        If cboRole.SelectedValue Is Nothing OrElse cboRole.SelectedValue < 1 OrElse cboGroup.SelectedValue Is Nothing OrElse cboGroup.SelectedValue < 1 _
            OrElse (objEnumSelectedOperation = Common.Globals.LookUpOperationEnm.Add AndAlso txtPassword.Text = "") Then
            MessageShowCls.ShowInfo(Dalvatra.RequiredField)
            Return False
        End If
        If txtPassword.Text <> txtPasswordConfirm.Text Then
            MessageShowCls.ShowInfo(Dalvatra.PasswordConfirm)
            txtPasswordConfirm.Focus()
            Return False
        End If
        Return True
    End Function

    Private Function Save(ByVal strOpr As String) As Boolean
        FillDataObject(strOpr)
        Dim lstResult = UsersCls.Sql_Users_Trans(objExecutionMethodData)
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
        txtUserName.Focus()
    End Sub

    Private Sub CtrEditDeleteAdd1_btnUpdateClick(sender As Object, e As EventArgs) Handles CtrEditDeleteAdd1.btnUpdateClick
        If dgvExecutionMethod.SelectedRows.Count = 0 Then Exit Sub
        objEnumSelectedOperation = Common.Globals.LookUpOperationEnm.Update
        EnableDisableFormObjects(False)
        txtUserName.Focus()
    End Sub

    Private Sub CtrEditDeleteAdd1_btnDeleteClick(sender As Object, e As EventArgs) Handles CtrEditDeleteAdd1.btnDeleteClick
        If dgvExecutionMethod.SelectedRows.Count = 0 Then Exit Sub
        If MessageShowCls.ShowDialog(Dalvatra.ConfirmDelete, "") = DialogResult.Yes Then
            If Save("Delete") Then MessageShowCls.ShowStandard_Messeges(Dalvatra.DeleteSucessfully, frmAlertSide.StatusEnum.Warning)
        End If
    End Sub

    Private Sub CtrEditDeleteAdd1_btnSelectClick(sender As Object, e As EventArgs) Handles CtrEditDeleteAdd1.btnSelectClick
        If dgvExecutionMethod.SelectedRows.Count = 0 Then Exit Sub
        objSelectedBaseData = lstUserData(dgvExecutionMethod.SelectedRows(0).Index)
        Close()
    End Sub

    Private Sub CtrSaveCancle1_btnSaveClick(sender As Object, e As EventArgs) Handles CtrSaveCancle1.btnSaveClick
        If validateAllControls() AndAlso Save(If(objEnumSelectedOperation = Common.Globals.LookUpOperationEnm.Add, "Add", "Update")) Then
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
