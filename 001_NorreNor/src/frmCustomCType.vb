Imports Common
Imports Common.Globals

''' <summary>
''' The custom fields of a case type (the filter): name, kind (the index of cboTheType: text, number, date) and
''' whether searches offer it, through Ctype_CustomFieldCls.Sql_Ctype_CustomField_Trans (_Custom_Ctype_Operations).
''' The case screen's custom-fields tab (ctrCustomField) shows the fields of the case's type.
''' </summary>
Public Class frmCustomCType
    Inherits frmLookupBase(Of CaseType_CustomField_Data)

    Public Sub New()
        InitializeComponent()
        Name = "frmCustomCType"
    End Sub

    Protected Overrides Sub InitiateScreen()
        cboCaseType.Fill()
    End Sub

    Protected Overrides Function objSelectData() As CaseType_CustomField_Data
        ' Without a case type no fields are listed (its code -1 matches none).
        Return New CaseType_CustomField_Data With {.strOpr = "Select", .intCaseTypeCode = If(intComboValue(cboCaseType), -1)}
    End Function

    Protected Overrides Function Trans(ByVal objData As CaseType_CustomField_Data) As SerializableList(Of CaseType_CustomField_Data)
        Return DAL.Ctype_CustomFieldCls.Sql_Ctype_CustomField_Trans(objData)
    End Function

    Protected Overrides Sub FillDataObject(ByVal objData As CaseType_CustomField_Data, ByVal LookUpOperationEnum As LookUpOperationEnm)
        If LookUpOperationEnum <> LookUpOperationEnm.Add AndAlso LookUpOperationEnum <> LookUpOperationEnm.Search Then objData.intTheCode = objCurrentRow.intTheCode
        objData.intCaseTypeCode = intComboValue(cboCaseType)
        objData.strTheName = txtName.Text.Trim
        objData.intTheType = Math.Max(0, cboTheType.SelectedIndex)
        objData.IsSearchable = If(chkIsSearchable.chkActive.Checked, 1, 0)
        objData.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode
    End Sub

    Protected Overrides Sub BindingData(ByVal objData As CaseType_CustomField_Data)
        txtName.Text = objData.strTheName
        cboTheType.SelectedIndex = CInt(objData.intTheType.GetValueOrDefault)
        chkIsSearchable.chkActive.Checked = objData.IsSearchable.GetValueOrDefault = 1
    End Sub

    Protected Overrides Function ctrRequiredEmpty() As Control
        If intComboValue(cboCaseType) Is Nothing Then Return cboCaseType
        Return If(txtName.Text.Trim = "", txtName, Nothing)
    End Function

    Protected Overrides Function strRowName(ByVal objData As CaseType_CustomField_Data) As String
        Return objData.strTheName
    End Function

    Private Sub cboCaseType_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboCaseType.cboLookUpIndexChanged
        If Visible Then FillExecutionMethod()
    End Sub

    Private Sub frmCustomCType_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenCType_CustomField = False
    End Sub
End Class
