Imports Common
Imports Common.Globals

''' <summary>
''' صفات الشركات (CompanyType): name and active flag through DAL.CCompanyTypeCls.Sql_CCompanyType_Trans (strOpr); the companies' combos list them.
''' </summary>
Public Class frmCompanyType
    Inherits frmLookupBase(Of CCompanyTypeData)

    Public Sub New()
        InitializeComponent()
        Name = "frmCompanyType"
    End Sub

    Protected Overrides Function Trans(ByVal objData As CCompanyTypeData) As SerializableList(Of CCompanyTypeData)
        Return DAL.CCompanyTypeCls.Sql_CCompanyType_Trans(objData)
    End Function

    Protected Overrides Sub FillDataObject(ByVal objData As CCompanyTypeData, ByVal LookUpOperationEnum As LookUpOperationEnm)
        If LookUpOperationEnum <> LookUpOperationEnm.Add AndAlso LookUpOperationEnum <> LookUpOperationEnm.Search Then objData.intCCompanyTypeCode = objCurrentRow.intCCompanyTypeCode
        objData.strCCompanyTypeName = txtName.Text.Trim
        objData.intActive = If(chkActive.chkActive.Checked, 1, 0)
        objData.intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode
        objData.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode
    End Sub

    Protected Overrides Sub BindingData(ByVal objData As CCompanyTypeData)
        txtName.Text = objData.strCCompanyTypeName
        chkActive.chkActive.Checked = objData.intActive.GetValueOrDefault = 1
    End Sub

    Protected Overrides Function ctrRequiredEmpty() As Control
        Return If(txtName.Text.Trim = "", txtName, Nothing)
    End Function

    Protected Overrides Function strRowName(ByVal objData As CCompanyTypeData) As String
        Return objData.strCCompanyTypeName
    End Function

    Protected Overrides Function objNewRow() As CCompanyTypeData
        Return New CCompanyTypeData With {.intActive = 1}
    End Function

    Private Sub frmCompanyType_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenCCompanyType = False
    End Sub
End Class
