Imports Common
Imports Common.Globals

''' <summary>
''' حالات الشركات (CompanyStatus): name and active flag through DAL.CCompanyStatusCls.Sql_CCompanyStatus_Trans (strOpr); the companies' combos list them.
''' </summary>
Public Class frmCompanyStatus
    Inherits frmLookupBase(Of CCompanyStatusData)

    Public Sub New()
        InitializeComponent()
        Name = "frmCompanyStatus"
    End Sub

    Protected Overrides Function Trans(ByVal objData As CCompanyStatusData) As SerializableList(Of CCompanyStatusData)
        Return DAL.CCompanyStatusCls.Sql_CCompanyStatus_Trans(objData)
    End Function

    Protected Overrides Sub FillDataObject(ByVal objData As CCompanyStatusData, ByVal LookUpOperationEnum As LookUpOperationEnm)
        If LookUpOperationEnum <> LookUpOperationEnm.Add AndAlso LookUpOperationEnum <> LookUpOperationEnm.Search Then objData.intCCompanyStatusCode = objCurrentRow.intCCompanyStatusCode
        objData.strCCompanyStatusName = txtName.Text.Trim
        objData.intActive = If(chkActive.chkActive.Checked, 1, 0)
        objData.intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode
        objData.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode
    End Sub

    Protected Overrides Sub BindingData(ByVal objData As CCompanyStatusData)
        txtName.Text = objData.strCCompanyStatusName
        chkActive.chkActive.Checked = objData.intActive.GetValueOrDefault = 1
    End Sub

    Protected Overrides Function ctrRequiredEmpty() As Control
        Return If(txtName.Text.Trim = "", txtName, Nothing)
    End Function

    Protected Overrides Function strRowName(ByVal objData As CCompanyStatusData) As String
        Return objData.strCCompanyStatusName
    End Function

    Protected Overrides Function objNewRow() As CCompanyStatusData
        Return New CCompanyStatusData With {.intActive = 1}
    End Function

    Private Sub frmCompanyStatus_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenCCompanyStatus = False
    End Sub
End Class
