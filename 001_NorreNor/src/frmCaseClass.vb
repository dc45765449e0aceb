Imports Common
Imports Common.Globals

''' <summary>
''' Case subjects ("الموضوعات") of a court type (the filter, intCourtType when a case screen opens it): name and
''' active flag through CaseClassCls.Sql_Trans (_CaseClass_Operations). In lookup mode the court type's subjects
''' go back in objlstData (ctrCaseClassAssign offers them).
''' </summary>
Public Class frmCaseClass
    Inherits frmLookupBase(Of CaseClassData)

    Public Property intCourtType As Long?

    Public Sub New()
        InitializeComponent()
        Name = "frmCaseClass"
    End Sub

    Protected Overrides Sub InitiateScreen()
        cboCourtType.Fill()
        If intCourtType.HasValue Then cboCourtType.SelectedValue = intCourtType.Value
    End Sub

    Protected Overrides Function objSelectData() As CaseClassData
        Return New CaseClassData With {.strOpr = "Select", .intCourtCode = intComboValue(cboCourtType)}
    End Function

    Protected Overrides Function Trans(ByVal objData As CaseClassData) As SerializableList(Of CaseClassData)
        Return DAL.CaseClassCls.Sql_Trans(objData)
    End Function

    Protected Overrides Sub FillDataObject(ByVal objData As CaseClassData, ByVal LookUpOperationEnum As LookUpOperationEnm)
        If LookUpOperationEnum <> LookUpOperationEnm.Add AndAlso LookUpOperationEnum <> LookUpOperationEnm.Search Then objData.intCaseClassCode = objCurrentRow.intCaseClassCode
        objData.intCourtCode = intComboValue(cboCourtType)
        objData.strCaseClassName = txtName.Text.Trim
        objData.intActive = If(chkActive.chkActive.Checked, 1, 0)
        objData.intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode
        objData.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode
    End Sub

    Protected Overrides Sub BindingData(ByVal objData As CaseClassData)
        txtName.Text = objData.strCaseClassName
        chkActive.chkActive.Checked = objData.intActive.GetValueOrDefault = 1
    End Sub

    Protected Overrides Function ctrRequiredEmpty() As Control
        If intComboValue(cboCourtType) Is Nothing Then Return cboCourtType
        Return If(txtName.Text.Trim = "", txtName, Nothing)
    End Function

    Protected Overrides Function strRowName(ByVal objData As CaseClassData) As String
        Return objData.strCaseClassName
    End Function

    Protected Overrides Function objNewRow() As CaseClassData
        Return New CaseClassData With {.intActive = 1}
    End Function

    Private Sub cboCourtType_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboCourtType.cboLookUpIndexChanged
        If Visible Then FillExecutionMethod()
    End Sub

    Private Sub frmCaseClass_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenCClass = False
    End Sub
End Class
