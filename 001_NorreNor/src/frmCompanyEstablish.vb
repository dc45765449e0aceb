Imports Common
Imports Common.Globals

''' <summary>
''' جهات تأسيس الشركات (CompanyEstablish): name and active flag through DAL.CCompanyEstablishCls.Sql_CCompanyEstablish_Trans (strOpr); the companies' combos list them.
''' </summary>
Public Class frmCompanyEstablish
    Inherits frmLookupBase(Of CCompanyEstablishData)

    Public Sub New()
        InitializeComponent()
        Name = "frmCompanyEstablish"
    End Sub

    Protected Overrides Function Trans(ByVal objData As CCompanyEstablishData) As SerializableList(Of CCompanyEstablishData)
        Return DAL.CCompanyEstablishCls.Sql_CCompanyEstablish_Trans(objData)
    End Function

    Protected Overrides Sub FillDataObject(ByVal objData As CCompanyEstablishData, ByVal LookUpOperationEnum As LookUpOperationEnm)
        If LookUpOperationEnum <> LookUpOperationEnm.Add AndAlso LookUpOperationEnum <> LookUpOperationEnm.Search Then objData.intCCompanyEstablishCode = objCurrentRow.intCCompanyEstablishCode
        objData.strCCompanyEstablishName = txtName.Text.Trim
        objData.intActive = If(chkActive.chkActive.Checked, 1, 0)
        objData.intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode
        objData.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode
    End Sub

    Protected Overrides Sub BindingData(ByVal objData As CCompanyEstablishData)
        txtName.Text = objData.strCCompanyEstablishName
        chkActive.chkActive.Checked = objData.intActive.GetValueOrDefault = 1
    End Sub

    Protected Overrides Function ctrRequiredEmpty() As Control
        Return If(txtName.Text.Trim = "", txtName, Nothing)
    End Function

    Protected Overrides Function strRowName(ByVal objData As CCompanyEstablishData) As String
        Return objData.strCCompanyEstablishName
    End Function

    Protected Overrides Function objNewRow() As CCompanyEstablishData
        Return New CCompanyEstablishData With {.intActive = 1}
    End Function

    Private Sub frmCompanyEstablish_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenCCompanyEstablish = False
    End Sub
End Class
