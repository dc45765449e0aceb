Imports Common
Imports Common.Globals

''' <summary>
''' Case statuses ("حالات القضايا"): name, whether the status closes the case and, for a closed case, whether it
''' was won (CaseWinLose 1) or lost (0), through CaseStatusCls.Sql_CaseStatus_Trans (_CaseStatus_Operations).
''' </summary>
Public Class frmCaseStatus
    Inherits frmLookupBase(Of CaseStatusData)

    Public Sub New()
        InitializeComponent()
        Name = "frmCaseStatus"
    End Sub

    Protected Overrides Function Trans(ByVal objData As CaseStatusData) As SerializableList(Of CaseStatusData)
        Return DAL.CaseStatusCls.Sql_CaseStatus_Trans(objData)
    End Function

    Protected Overrides Sub FillDataObject(ByVal objData As CaseStatusData, ByVal LookUpOperationEnum As LookUpOperationEnm)
        If LookUpOperationEnum <> LookUpOperationEnm.Add AndAlso LookUpOperationEnum <> LookUpOperationEnm.Search Then objData.intCaseStatusCode = objCurrentRow.intCaseStatusCode
        objData.strCaseStatusName = txtName.Text.Trim
        objData.intCaseClosed = If(chkCaseClosed.chkActive.Checked, 1, 0)
        objData.intCaseWinLose = If(chkCaseWinLose.chkActive.Checked, CaseWinLose.Win, CaseWinLose.Lose)
        objData.intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode
        objData.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode
    End Sub

    Protected Overrides Sub BindingData(ByVal objData As CaseStatusData)
        txtName.Text = objData.strCaseStatusName
        chkCaseClosed.chkActive.Checked = objData.intCaseClosed.GetValueOrDefault = 1
        chkCaseWinLose.chkActive.Checked = objData.intCaseWinLose.GetValueOrDefault = CaseWinLose.Win
    End Sub

    Protected Overrides Function ctrRequiredEmpty() As Control
        Return If(txtName.Text.Trim = "", txtName, Nothing)
    End Function

    Protected Overrides Function strRowName(ByVal objData As CaseStatusData) As String
        Return objData.strCaseStatusName
    End Function

    Private Sub frmCaseStatus_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenCaseStatus = False
    End Sub
End Class
