Imports Common
Imports DAL

''' <summary>
''' An employee's rewards or penalties (PunishRewardCls, the mode from intCat_Pun_Rew), after frmParticipants;
''' its second page keeps the kinds of incentives (reward mode, IncentiveCls) or of cuts (CutsCls) that
''' frmEmpSalary gives to employees.
''' </summary>
Public Class frmPunish_Rewards

    ' Globals.RewardsPunish: Reward or Punishs; it picks the mode and the open flag.
    Public Property intCat_Pun_Rew As Long?

    Private lstPunishRewardData As New SerializableList(Of PunishRewardData)
    Private lstTempPaging As New SerializableList(Of PunishRewardData)
    Private objEnumSelectedOperation As Common.Globals.LookUpOperationEnm = Common.Globals.LookUpOperationEnm.None
    Private intPageNo As Integer
    Private intPageCount As Integer = 1
    Private lstKinds As IList

    Public Sub New()
        InitializeComponent()
        Name = "frmPunish_Rewards"
    End Sub

    Private ReadOnly Property blnReward As Boolean
        Get
            Return intCat_Pun_Rew = Common.Globals.RewardsPunish.Reward
        End Get
    End Property

    Private Sub frmPunish_Rewards_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If intCat_Pun_Rew = Common.Globals.RewardsPunish.Reward Then
            GlobalCls.IsOpenRewards = False
        Else
            GlobalCls.IsOpenPunish = False
        End If
    End Sub

    Private Sub frmPunish_Rewards_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not blnReward Then
            strSetScreenName = "الخصومات"
            Text = strSetScreenName
            tpItems.Text = "الخصومات"
            tpKinds.Text = "أنواع الخصومات"
            dgvKinds.Columns("strIncentiveName").DataPropertyName = "strCutName"
            dgvKinds.Columns("strIncentive_Type_Name").DataPropertyName = "strCut_Type_Name"
            dgvKinds.Columns("dblIncentive_Value").DataPropertyName = "dblCut_Value"
        End If
        ' Incen_Value_Type 1 an amount, 2 a percentage of the salary: the index plus one.
        cboKindType.Items.AddRange(New Object() {"مبلغ", "نسبة"})
        cboKindType.SelectedIndex = 0
        cboEmployee.Fill()
        CtrRowCounter1.CountableGrid = dgvExecutionMethod
        FillExecutionMethod()
        FillKinds()
        ClearForm()
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)
    End Sub

    Private Sub FillExecutionMethod()
        Dim intParty As Long? = Nothing
        If cboEmployee.SelectedValue IsNot Nothing AndAlso cboEmployee.SelectedValue > 0 Then intParty = cboEmployee.SelectedValue
        lstTempPaging = If(PunishRewardCls.Sql_Trans(New PunishRewardData With {.strOpr = "Select", .intCat_Pun_Rew = intCat_Pun_Rew,
            .intParty_Code = intParty}), New SerializableList(Of PunishRewardData))
        intPageCount = Math.Max(1, CInt(Math.Ceiling(lstTempPaging.Count / 50.0)))
        CtrRowCounter1.strTotalRowNumber = lstTempPaging.Count
        intPageNo = 0
        FillGridPagingMethod()
    End Sub

    Private Sub FillGridPagingMethod()
        lstPunishRewardData = SerializableList(Of PunishRewardData).GetPaging(lstTempPaging, intPageNo, 50)
        lblPageNo.Text = intPageCount & " / " & (intPageNo + 1)
        dgvExecutionMethod.AutoGenerateColumns = False
        dgvExecutionMethod.DataSource = New SortableBindingList(Of PunishRewardData)(lstPunishRewardData)
        dgvExecutionMethod.ClearSelection()
    End Sub

    Private Sub btnPager_Click(sender As Object, e As EventArgs) Handles btnFirst.Click, btnPre.Click, btnNext.Click, btnLast.Click
        If sender Is btnFirst Then intPageNo = 0
        If sender Is btnPre AndAlso intPageNo > 0 Then intPageNo -= 1
        If sender Is btnNext AndAlso intPageNo < intPageCount - 1 Then intPageNo += 1
        If sender Is btnLast Then intPageNo = intPageCount - 1
        FillGridPagingMethod()
    End Sub

    ''' <summary>The employee chosen while browsing narrows the list to theirs.</summary>
    Private Sub cboEmployee_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboEmployee.cboLookUpIndexChanged
        If objEnumSelectedOperation = Common.Globals.LookUpOperationEnm.None AndAlso IsHandleCreated Then FillExecutionMethod()
    End Sub

    Private Sub EnableDisableFormObjects(ByVal iblnBool As Boolean)
        CtrEditDeleteAdd1.Enabled = iblnBool
        dgvExecutionMethod.Enabled = iblnBool
        txtAmount.Enabled = Not iblnBool
        dtpIssueDate.Enabled = Not iblnBool
        txtReason.Enabled = Not iblnBool
        chkIsPosted.Enabled = Not iblnBool
        CtrSaveCancle1.Visible = Not iblnBool
    End Sub

    Private Sub EnableDisableUpdateDelete(ByVal iblnFlag As Boolean)
        CtrEditDeleteAdd1.btnUpdateEnabled = iblnFlag
        CtrEditDeleteAdd1.btnDeleteEnabled = iblnFlag
    End Sub

    Private Sub ClearForm()
        txtAmount.Text = ""
        txtReason.Text = ""
        dtpIssueDate.value = Date.Today
        chkIsPosted.Checked = False
        objEnumSelectedOperation = Common.Globals.LookUpOperationEnm.None
    End Sub

    Private Sub BindingData()
        Dim obj = lstPunishRewardData(dgvExecutionMethod.SelectedRows(0).Index)
        txtAmount.Text = CStr(obj.dblAmount)
        txtReason.Text = obj.strTheReason
        If obj.dtmIssueDate.HasValue Then dtpIssueDate.value = obj.dtmIssueDate.Value
        chkIsPosted.Checked = obj.intIsPosted = 1
    End Sub

    Private Function Save(ByVal strOpr As String) As Boolean
        Dim obj As New PunishRewardData With {.strOpr = strOpr, .intCat_Pun_Rew = intCat_Pun_Rew}
        If strOpr <> "Add" Then obj.intTheCode = lstPunishRewardData(dgvExecutionMethod.SelectedRows(0).Index).intTheCode
        If strOpr <> "Delete" Then
            obj.intParty_Code = cboEmployee.SelectedValue
            obj.dblAmount = CDbl(txtAmount.Text)
            obj.dtmIssueDate = dtpIssueDate.value
            obj.strTheReason = txtReason.Text
            obj.intIsPosted = If(chkIsPosted.Checked, 1, 0)
        End If
        Dim lstResult = PunishRewardCls.Sql_Trans(obj)
        If lstResult Is Nothing OrElse lstResult.Count = 0 OrElse lstResult(0).strError = "-400" Then
            MessageShowCls.ShowError(Dalvatra.Operation_Not_Complete)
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
        txtAmount.Focus()
    End Sub

    Private Sub CtrEditDeleteAdd1_btnUpdateClick(sender As Object, e As EventArgs) Handles CtrEditDeleteAdd1.btnUpdateClick
        If dgvExecutionMethod.SelectedRows.Count = 0 Then Exit Sub
        objEnumSelectedOperation = Common.Globals.LookUpOperationEnm.Update
        EnableDisableFormObjects(False)
        txtAmount.Focus()
    End Sub

    Private Sub CtrEditDeleteAdd1_btnDeleteClick(sender As Object, e As EventArgs) Handles CtrEditDeleteAdd1.btnDeleteClick
        If dgvExecutionMethod.SelectedRows.Count = 0 Then Exit Sub
        If MessageShowCls.ShowDialog(Dalvatra.ConfirmDelete, "") = DialogResult.Yes AndAlso Save("Delete") Then
            MessageShowCls.ShowStandard_Messeges(Dalvatra.DeleteSucessfully, frmAlertSide.StatusEnum.Warning)
        End If
    End Sub

    Private Sub CtrSaveCancle1_btnSaveClick(sender As Object, e As EventArgs) Handles CtrSaveCancle1.btnSaveClick
        If cboEmployee.SelectedValue Is Nothing OrElse cboEmployee.SelectedValue < 1 Then
            MessageShowCls.ShowInfo(Dalvatra.RequiredField)
            cboEmployee.Focus()
        ElseIf Val(txtAmount.Text) = 0 Then
            MessageShowCls.ShowInfo(Dalvatra.RequiredField)
            txtAmount.Focus()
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

#Region "Kinds"

    Private Sub FillKinds()
        If blnReward Then
            lstKinds = IncentiveCls.Sql_Trans(New IncentivesData With {.strOpr = "Select"})
        Else
            lstKinds = CutsCls.Sql_Trans(New CutsData With {.strOpr = "Select"})
        End If
        dgvKinds.AutoGenerateColumns = False
        dgvKinds.DataSource = lstKinds
        dgvKinds.ClearSelection()
    End Sub

    Private Sub btnAddKind_Click(sender As Object, e As EventArgs) Handles btnAddKind.Click
        If txtKindName.Text.Trim = "" Then
            MessageShowCls.ShowInfo(Dalvatra.RequiredField)
            txtKindName.Focus()
            Exit Sub
        End If
        Dim intActive As Long = If(chkKindActive.Checked, 1, 0)
        If blnReward Then
            IncentiveCls.Sql_Trans(New IncentivesData With {.strOpr = "Add", .strIncentiveName = txtKindName.Text.Trim, .intActive = intActive,
                .intIncentive_Type = cboKindType.SelectedIndex + 1, .dblIncentive_Value = Val(txtKindValue.Text)})
        Else
            CutsCls.Sql_Trans(New CutsData With {.strOpr = "Add", .strCutName = txtKindName.Text.Trim, .intActive = intActive,
                .intCut_Type = cboKindType.SelectedIndex + 1, .dblCut_Value = Val(txtKindValue.Text)})
        End If
        txtKindName.Text = ""
        txtKindValue.Text = ""
        FillKinds()
    End Sub

    Private Sub btnDeleteKind_Click(sender As Object, e As EventArgs) Handles btnDeleteKind.Click
        If dgvKinds.SelectedRows.Count = 0 OrElse MessageShowCls.ShowDialog(Dalvatra.ConfirmDelete, "") <> DialogResult.Yes Then Exit Sub
        Dim objKind = lstKinds(dgvKinds.SelectedRows(0).Index)
        If blnReward Then
            IncentiveCls.Sql_Trans(New IncentivesData With {.strOpr = "Delete", .intIncentiveCode = objKind.intIncentiveCode})
        Else
            CutsCls.Sql_Trans(New CutsData With {.strOpr = "Delete", .intCutCode = objKind.intCutCode})
        End If
        FillKinds()
    End Sub

#End Region
End Class
