Imports Common
Imports Common.Globals

''' <summary>
''' Case types ("انواع القضايا"): name and active flag through CaseTypeCls.Sql_CaseType_Trans (_CaseType_Operations);
''' each type has its custom fields (frmCustomCType).
''' </summary>
Public Class frmCaseType
    Inherits frmLookupBase(Of CaseTypeData)

    Public Sub New()
        InitializeComponent()
        Name = "frmCaseType"
    End Sub

    Protected Overrides Function Trans(ByVal objData As CaseTypeData) As SerializableList(Of CaseTypeData)
        ' Its Trans answers only strMessage: the rows come from Sql_CaseType_GetAll.
        If objData.strOpr = "Select" Then Return DAL.CaseTypeCls.Sql_CaseType_GetAll()
        Return DAL.CaseTypeCls.Sql_CaseType_Trans(objData)
    End Function

    Protected Overrides Sub FillDataObject(ByVal objData As CaseTypeData, ByVal LookUpOperationEnum As LookUpOperationEnm)
        If LookUpOperationEnum <> LookUpOperationEnm.Add AndAlso LookUpOperationEnum <> LookUpOperationEnm.Search Then objData.intCaseTypeCode = objCurrentRow.intCaseTypeCode
        objData.strCaseTypeName = txtName.Text.Trim
        objData.intActive = If(chkActive.chkActive.Checked, 1, 0)
        objData.intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode
        objData.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode
    End Sub

    Protected Overrides Sub BindingData(ByVal objData As CaseTypeData)
        txtName.Text = objData.strCaseTypeName
        chkActive.chkActive.Checked = objData.intActive.GetValueOrDefault = 1
    End Sub

    Protected Overrides Function ctrRequiredEmpty() As Control
        Return If(txtName.Text.Trim = "", txtName, Nothing)
    End Function

    Protected Overrides Function strRowName(ByVal objData As CaseTypeData) As String
        Return objData.strCaseTypeName
    End Function

    Protected Overrides Function objNewRow() As CaseTypeData
        Return New CaseTypeData With {.intActive = 1}
    End Function

    Private Sub frmCaseType_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenCaseType = False
    End Sub
End Class
