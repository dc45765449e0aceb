Imports Common
Imports Common.Globals

''' <summary>
''' صفات الأطراف لكل نوع محكمة (PartyType) of a court type (the filter, intCourtType when a case screen opens it):
''' name and active flag through DAL.PartTypeCls.Sql_PartyType_Trans (strOpr); the new row takes the court chosen.
''' </summary>
Public Class frmPartyType
    Inherits frmLookupBase(Of PartyTypeData)

    ''' <summary>The court type the caller works on (the list shows its party types; Nothing: every court).</summary>
    Public Property intCourtType As Long?

    Public Sub New()
        InitializeComponent()
        Name = "frmPartyType"
    End Sub

    Protected Overrides Sub InitiateScreen()
        cboCourtType.Fill()
        If intCourtType.HasValue Then cboCourtType.SelectedValue = intCourtType.Value
    End Sub

    Protected Overrides Function objSelectData() As PartyTypeData
        Return New PartyTypeData With {.strOpr = "Select", .intCourtTypeCode = intComboValue(cboCourtType)}
    End Function

    Protected Overrides Function Trans(ByVal objData As PartyTypeData) As SerializableList(Of PartyTypeData)
        Return DAL.PartTypeCls.Sql_PartyType_Trans(objData)
    End Function

    Protected Overrides Sub FillDataObject(ByVal objData As PartyTypeData, ByVal LookUpOperationEnum As LookUpOperationEnm)
        If LookUpOperationEnum <> LookUpOperationEnm.Add AndAlso LookUpOperationEnum <> LookUpOperationEnm.Search Then objData.intP_Type_Code = objCurrentRow.intP_Type_Code
        objData.intCourtTypeCode = intComboValue(cboCourtType)
        objData.strP_Type_Name = txtName.Text.Trim
        objData.intActive = If(chkActive.chkActive.Checked, 1, 0)
        objData.intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode
        objData.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode
    End Sub

    Protected Overrides Sub BindingData(ByVal objData As PartyTypeData)
        txtName.Text = objData.strP_Type_Name
        chkActive.chkActive.Checked = objData.intActive.GetValueOrDefault = 1
    End Sub

    Protected Overrides Function ctrRequiredEmpty() As Control
        If txtName.Text.Trim = "" Then Return txtName
        Return If(intComboValue(cboCourtType) Is Nothing, cboCourtType, Nothing)
    End Function

    Protected Overrides Function strRowName(ByVal objData As PartyTypeData) As String
        Return objData.strP_Type_Name
    End Function

    Protected Overrides Function objNewRow() As PartyTypeData
        Return New PartyTypeData With {.intActive = 1}
    End Function

    ''' <summary>Browsing, the list shows the party types of the court chosen.</summary>
    Private Sub cboCourtType_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboCourtType.cboLookUpIndexChanged
        If Visible AndAlso objEnumSelectedOperation = LookUpOperationEnm.None Then FillExecutionMethod()
    End Sub

    Private Sub frmPartyType_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenPartyType = False
    End Sub
End Class
