Imports Common
Imports Common.Globals

''' <summary>
''' تعريف الأطراف وجهتها (PartyTypeDefinition): name, side and active flag through
''' DAL.PartTypeCls.Sql_PartyType_Definition_Trans (strOpr).
''' </summary>
Public Class frmPartyTypeDefinition
    Inherits frmLookupBase(Of PartyTypeData)

    Public Sub New()
        InitializeComponent()
        Name = "frmPartyTypeDefinition"
    End Sub

    Protected Overrides Sub InitiateScreen()
        cboSide.Fill()
    End Sub

    Protected Overrides Function Trans(ByVal objData As PartyTypeData) As SerializableList(Of PartyTypeData)
        Return DAL.PartTypeCls.Sql_PartyType_Definition_Trans(objData)
    End Function

    Protected Overrides Sub FillDataObject(ByVal objData As PartyTypeData, ByVal LookUpOperationEnum As LookUpOperationEnm)
        If LookUpOperationEnum <> LookUpOperationEnm.Add AndAlso LookUpOperationEnum <> LookUpOperationEnm.Search Then objData.intP_Type_Code = objCurrentRow.intP_Type_Code
        objData.strP_Type_Name = txtName.Text.Trim
        objData.intSideCode = intComboValue(cboSide)
        objData.intActive = If(chkActive.chkActive.Checked, 1, 0)
        objData.intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode
        objData.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode
    End Sub

    Protected Overrides Sub BindingData(ByVal objData As PartyTypeData)
        txtName.Text = objData.strP_Type_Name
        cboSide.SelectedValue = If(objData.intSideCode, -1)
        chkActive.chkActive.Checked = objData.intActive.GetValueOrDefault = 1
    End Sub

    Protected Overrides Function ctrRequiredEmpty() As Control
        If txtName.Text.Trim = "" Then Return txtName
        Return If(intComboValue(cboSide) Is Nothing, cboSide, Nothing)
    End Function

    Protected Overrides Function strRowName(ByVal objData As PartyTypeData) As String
        Return objData.strP_Type_Name
    End Function

    Protected Overrides Function objNewRow() As PartyTypeData
        Return New PartyTypeData With {.intActive = 1}
    End Function

    Private Sub frmPartyTypeDefinition_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenPartyTypeDef = False
    End Sub
End Class
