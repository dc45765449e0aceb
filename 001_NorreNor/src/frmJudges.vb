Imports Common
Imports Common.Globals

''' <summary>
''' Judges ("القضاة") of a court type and location (the filters, intCourtID and intLocationID when a case screen
''' opens it): the four parts of the name and the active flag through JudgeCls.Sql_Judge_Trans
''' (_Judge_Operations). In lookup mode the judges go back in objlstData (ctrJudgesAssign offers them).
''' </summary>
Public Class frmJudges
    Inherits frmLookupBase(Of JudgeData)

    Public Property intCourtID As Long?
    Public Property intLocationID As Long?

    Public Sub New()
        InitializeComponent()
        Name = "frmJudges"
    End Sub

    Protected Overrides Sub InitiateScreen()
        cboCourtType.Fill()
        cboLocation.Fill()
        If intCourtID.HasValue Then cboCourtType.SelectedValue = intCourtID.Value
        If intLocationID.HasValue Then cboLocation.SelectedValue = intLocationID.Value
    End Sub

    Protected Overrides Function objSelectData() As JudgeData
        Return New JudgeData With {.strOpr = "Select", .intJudgeCourt = intComboValue(cboCourtType), .intJudgeLocation = intComboValue(cboLocation)}
    End Function

    Protected Overrides Function Trans(ByVal objData As JudgeData) As SerializableList(Of JudgeData)
        Return DAL.JudgeCls.Sql_Judge_Trans(objData)
    End Function

    Protected Overrides Sub FillDataObject(ByVal objData As JudgeData, ByVal LookUpOperationEnum As LookUpOperationEnm)
        If LookUpOperationEnum <> LookUpOperationEnm.Add AndAlso LookUpOperationEnum <> LookUpOperationEnm.Search Then objData.intJudgeCode = objCurrentRow.intJudgeCode
        objData.intJudgeCourt = intComboValue(cboCourtType)
        objData.intJudgeLocation = intComboValue(cboLocation)
        objData.strFirstName = txtFirstName.Text.Trim
        objData.strSecondName = txtSecondName.Text.Trim
        objData.strThirdName = txtThirdName.Text.Trim
        objData.strFamilyName = txtFamilyName.Text.Trim
        objData.intActive = If(chkActive.chkActive.Checked, 1, 0)
        objData.intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode
        objData.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode
    End Sub

    Protected Overrides Sub BindingData(ByVal objData As JudgeData)
        txtFirstName.Text = objData.strFirstName
        txtSecondName.Text = objData.strSecondName
        txtThirdName.Text = objData.strThirdName
        txtFamilyName.Text = objData.strFamilyName
        chkActive.chkActive.Checked = objData.intActive.GetValueOrDefault = 1
    End Sub

    Protected Overrides Function ctrRequiredEmpty() As Control
        Return If(txtFirstName.Text.Trim = "", txtFirstName, Nothing)
    End Function

    Protected Overrides Function strRowName(ByVal objData As JudgeData) As String
        If objData.strFullName IsNot Nothing Then Return objData.strFullName
        Return String.Join(" ", {objData.strFirstName, objData.strSecondName, objData.strThirdName, objData.strFamilyName}.Where(Function(s) s <> ""))
    End Function

    Protected Overrides Function objNewRow() As JudgeData
        Return New JudgeData With {.intActive = 1}
    End Function

    Private Sub cboFilter_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboCourtType.cboLookUpIndexChanged, cboLocation.cboLookUpIndexChanged
        If Visible Then FillExecutionMethod()
    End Sub

    Private Sub frmJudges_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenJudges = False
    End Sub
End Class
