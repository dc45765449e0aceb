Imports Common
Imports Common.Globals

''' <summary>
''' Court degrees and registry books ("درجات المحاكم"): name and active flag through RegistryBookCls.Sql_RegBook_Trans
''' (_RegBook_Operations); the court types are filed under them.
''' </summary>
Public Class frmRegBook
    Inherits frmLookupBase(Of RegistryData)

    Public Sub New()
        InitializeComponent()
        Name = "frmRegBook"
    End Sub

    Protected Overrides Function Trans(ByVal objData As RegistryData) As SerializableList(Of RegistryData)
        Return DAL.RegistryBookCls.Sql_RegBook_Trans(objData)
    End Function

    Protected Overrides Sub FillDataObject(ByVal objData As RegistryData, ByVal LookUpOperationEnum As LookUpOperationEnm)
        If LookUpOperationEnum <> LookUpOperationEnm.Add AndAlso LookUpOperationEnum <> LookUpOperationEnm.Search Then objData.intRegistryBookCode = objCurrentRow.intRegistryBookCode
        objData.strRegistryBookName = txtName.Text.Trim
        objData.intActive = If(chkActive.chkActive.Checked, 1, 0)
        objData.intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode
        objData.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode
    End Sub

    Protected Overrides Sub BindingData(ByVal objData As RegistryData)
        txtName.Text = objData.strRegistryBookName
        chkActive.chkActive.Checked = objData.intActive.GetValueOrDefault = 1
    End Sub

    Protected Overrides Function ctrRequiredEmpty() As Control
        Return If(txtName.Text.Trim = "", txtName, Nothing)
    End Function

    Protected Overrides Function strRowName(ByVal objData As RegistryData) As String
        Return objData.strRegistryBookName
    End Function

    Protected Overrides Function objNewRow() As RegistryData
        Return New RegistryData With {.intActive = 1}
    End Function

    Private Sub frmRegBook_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenRegBook = False
    End Sub
End Class
