Imports Common
Imports Common.Globals

''' <summary>
''' The government departments the works are filed with: name and active flag through
''' DAL.DepartmentsCls.Sql_Department_Trans (strOpr).
''' </summary>
Public Class frmDepartments
    Inherits frmLookupBase(Of DepartmentData)

    Public Sub New()
        InitializeComponent()
        Name = "frmDepartments"
    End Sub

    Protected Overrides Function Trans(ByVal objData As DepartmentData) As SerializableList(Of DepartmentData)
        Return DAL.DepartmentsCls.Sql_Department_Trans(objData)
    End Function

    Protected Overrides Sub FillDataObject(ByVal objData As DepartmentData, ByVal LookUpOperationEnum As LookUpOperationEnm)
        If LookUpOperationEnum <> LookUpOperationEnm.Add AndAlso LookUpOperationEnum <> LookUpOperationEnm.Search Then objData.intDepartmentCode = objCurrentRow.intDepartmentCode
        objData.strDepartmentName = txtDepartmentName.Text.Trim
        objData.intActive = If(chkActive.chkActive.Checked, 1, 0)
        objData.intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode
        objData.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode
        objData.dtmLastUpdateDate = UtilCls.dtmGetCurrentDateTime()
    End Sub

    Protected Overrides Sub BindingData(ByVal objData As DepartmentData)
        txtDepartmentName.Text = objData.strDepartmentName
        chkActive.chkActive.Checked = objData.intActive.GetValueOrDefault = 1
    End Sub

    Protected Overrides Function ctrRequiredEmpty() As Control
        Return If(txtDepartmentName.Text.Trim = "", txtDepartmentName, Nothing)
    End Function

    Protected Overrides Function strRowName(ByVal objData As DepartmentData) As String
        Return objData.strDepartmentName
    End Function

    Protected Overrides Function objNewRow() As DepartmentData
        Return New DepartmentData With {.intActive = 1}
    End Function

    Private Sub frmDepartments_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenDepartments = False
    End Sub
End Class
