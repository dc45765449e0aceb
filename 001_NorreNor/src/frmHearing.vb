Imports Common
Imports DAL

''' <summary>
''' The "set hearing / procedure" screen of a case: the case is found by the four parts of its number
''' (intSerial, intYear, intCourtType, intLocation, as the case screen sets them), its hearings and
''' procedures are listed, and one is added, edited or deleted (HearingCls.Sql_Hearing_Trans). A new one
''' takes the kind the screen was opened for (intIsHearing).
''' </summary>
Public Class frmHearing
    Inherits BaseForm

    Public Property intSerial As Long?
    Public Property intYear As Long?
    Public Property intCourtType As Long?
    Public Property intLocation As Long?
    ' 0 = hearing, 1 = procedure.
    Public Property intIsHearing As Integer

    Private objCaseData As CaseData
    Private lstHearingData As New SerializableList(Of HearingData)
    Private objEnumSelectedOperation As Globals.LookUpOperationEnm = Globals.LookUpOperationEnm.Non

    Public Sub New()
        InitializeComponent()
        Name = "frmHearing"
    End Sub

    Private Sub frmHearing_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenHearing = False
    End Sub

    ''' <summary>Finds the case of the number given and lists its hearings; an unknown number leaves nothing to add to.</summary>
    Private Sub frmHearing_Load(sender As Object, e As EventArgs) Handles Me.Load
        cboUser.Fill()
        cboDepartment.Fill()
        ' The hearing types of the table: 1 hearing, 2 procedure (Hearing-Type-Desc).
        grpHearing.Text = If(intIsHearing = 0, "تحديد جلسة", "تحديد اجراء")
        Dim lstFound = CaseCls.CheckcaseIsExists(New CaseData With {.intSerial = intSerial, .intYear = intYear, .intCourtType = intCourtType,
            .intLocation = intLocation, .loginLUserID = GlobalCls.lstLoginInfo(0).intUserCode})
        If lstFound Is Nothing OrElse lstFound.Count = 0 OrElse lstFound(0).intCaseCode.GetValueOrDefault(-1) < 0 Then
            MessageShowCls.ShowError(Dalvatra.NotExists)
            CtrEditDeleteAdd1.Enabled = False
        Else
            objCaseData = lstFound(0)
            lblCaseName.Text = objCaseData.strCaseName
            FillExecutionMethod(HearingCls.Sql_Hearing_GetByCaseCode(CInt(objCaseData.intCaseCode.Value), -1, Nothing, Nothing))
        End If
        EnableDisableFormObjects(True)
    End Sub

    Private Sub FillExecutionMethod(ByVal lstData As SerializableList(Of HearingData))
        lstHearingData = If(lstData, New SerializableList(Of HearingData))
        dgvExecutionMethod.AutoGenerateColumns = False
        dgvExecutionMethod.DataSource = New SortableBindingList(Of HearingData)(lstHearingData)
        dgvExecutionMethod.ClearSelection()
    End Sub

    ''' <summary>True: browsing (fields locked, add/update/delete open); False: entering (fields open, save/cancel).</summary>
    Private Sub EnableDisableFormObjects(ByVal iblnBool As Boolean)
        grpHearing.Enabled = Not iblnBool
        dgvExecutionMethod.Enabled = iblnBool
        CtrEditDeleteAdd1.Enabled = iblnBool AndAlso objCaseData IsNot Nothing
        CtrSaveCancle1.Enabled = Not iblnBool
    End Sub

    Private Sub ClearForm()
        dtpFromDate.Value = Date.Today
        dtpTimeDate.Value = Date.Today.AddHours(9)
        txtHearingReason.Text = ""
        txtNote.Text = ""
        cboUser.SelectedValue = -1
        cboDepartment.SelectedValue = -1
    End Sub

    Private Function objSelectedHearing() As HearingData
        If dgvExecutionMethod.CurrentRow Is Nothing OrElse Not dgvExecutionMethod.CurrentRow.Selected Then Return Nothing
        Return CType(dgvExecutionMethod.CurrentRow.DataBoundItem, HearingData)
    End Function

    Private Sub dgvExecutionMethod_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvExecutionMethod.CellMouseClick
        If e.RowIndex < 0 Then Return
        Dim objData As HearingData = CType(dgvExecutionMethod.Rows(e.RowIndex).DataBoundItem, HearingData)
        dtpFromDate.Value = objData.dtmFromDate.GetValueOrDefault(Date.Today)
        dtpTimeDate.Value = objData.dtmTimeDate.GetValueOrDefault(Date.Today)
        txtHearingReason.Text = objData.strHearingReason
        txtNote.Text = objData.strNote
        cboUser.SelectedValue = If(objData.intUserID, -1)
        cboDepartment.SelectedValue = If(objData.intDepartmentCode, -1)
    End Sub

    Private Sub CtrEditDeleteAdd1_btnAddClick(sender As Object, e As EventArgs) Handles CtrEditDeleteAdd1.btnAddClick
        ClearForm()
        objEnumSelectedOperation = Globals.LookUpOperationEnm.Add
        EnableDisableFormObjects(False)
    End Sub

    Private Sub CtrEditDeleteAdd1_btnUpdateClick(sender As Object, e As EventArgs) Handles CtrEditDeleteAdd1.btnUpdateClick
        If objSelectedHearing() Is Nothing Then Return
        objEnumSelectedOperation = Globals.LookUpOperationEnm.Update
        EnableDisableFormObjects(False)
    End Sub

    Private Sub CtrEditDeleteAdd1_btnDeleteClick(sender As Object, e As EventArgs) Handles CtrEditDeleteAdd1.btnDeleteClick
        Dim objData As HearingData = objSelectedHearing()
        If objData Is Nothing Then Return
        If MessageShowCls.ShowDialog(Dalvatra.ConfirmDelete, "") <> DialogResult.Yes Then Return
        SaveHearing(New HearingData With {.strOpr = "Delete", .intHearingCode = objData.intHearingCode, .intCaseCode = objData.intCaseCode})
    End Sub

    ''' <summary>The date and the reason are required; then the hearing is added or the selected one updated.</summary>
    Private Sub CtrSaveCancle1_btnSaveClick(sender As Object, e As EventArgs) Handles CtrSaveCancle1.btnSaveClick
        If txtHearingReason.Text.Trim = "" Then
            MessageShowCls.ShowError(Dalvatra.RequiredField)
            txtHearingReason.Focus()
            Return
        End If
        Dim objData As New HearingData With {.intCaseCode = objCaseData.intCaseCode, .dtmFromDate = dtpFromDate.Value.Date,
            .dtmTimeDate = dtpFromDate.Value.Date.Add(dtpTimeDate.Value.TimeOfDay), .strHearingReason = txtHearingReason.Text,
            .strNote = txtNote.Text, .intCurrentAppearanceCode = objCaseData.intCurrentAppearanceCode,
            .intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode}
        If cboUser.SelectedValue IsNot Nothing AndAlso cboUser.SelectedValue <> -1 Then objData.intUserID = CLng(cboUser.SelectedValue)
        If cboDepartment.SelectedValue IsNot Nothing AndAlso cboDepartment.SelectedValue <> -1 Then objData.intDepartmentCode = CLng(cboDepartment.SelectedValue)
        If objEnumSelectedOperation = Globals.LookUpOperationEnm.Update Then
            objData.strOpr = "Update"
            objData.intHearingCode = objSelectedHearing().intHearingCode
            objData.intHearingType = objSelectedHearing().intHearingType
        Else
            objData.strOpr = "Add"
            objData.intHearingType = If(intIsHearing = 0, 1, 2)
        End If
        SaveHearing(objData)
    End Sub

    Private Sub SaveHearing(ByVal objData As HearingData)
        Dim lstData = HearingCls.Sql_Hearing_Trans(objData)
        If lstData Is Nothing Then
            MessageShowCls.ShowError(Dalvatra.ErrorMsg)
            Return
        End If
        MessageShowCls.ShowSuccess(Dalvatra.SaveSucessfully)
        FillExecutionMethod(lstData)
        objEnumSelectedOperation = Globals.LookUpOperationEnm.Non
        ClearForm()
        EnableDisableFormObjects(True)
    End Sub

    Private Sub CtrSaveCancle1_btnCancelClick(sender As Object, e As EventArgs) Handles CtrSaveCancle1.btnCancelClick
        objEnumSelectedOperation = Globals.LookUpOperationEnm.Non
        ClearForm()
        EnableDisableFormObjects(True)
    End Sub

    Private Sub CtrExitHelp1_btnExitClick(sender As Object, e As EventArgs) Handles CtrExitHelp1.btnExitClick
        Close()
    End Sub
End Class
