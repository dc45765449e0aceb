Imports Common
Imports Common.Globals

''' <summary>
''' Court types ("انواع المحاكم") of a court degree (the filter, intRegBook when a case screen opens it): name,
''' judges per panel and active flag through CTypeCls.Sql_Ctype_Trans (_Ctype_Operations).
''' </summary>
Public Class frmCType
    Inherits frmLookupBase(Of CourtTypeData)

    Public Property intRegBook As Long?

    Public Sub New()
        InitializeComponent()
        Name = "frmCType"
    End Sub

    Protected Overrides Sub InitiateScreen()
        cboRegBook.Fill()
        If intRegBook.HasValue Then cboRegBook.SelectedValue = intRegBook.Value
    End Sub

    Protected Overrides Function objSelectData() As CourtTypeData
        Return New CourtTypeData With {.strOpr = "Select", .intRegBookCode = intComboValue(cboRegBook)}
    End Function

    Protected Overrides Function Trans(ByVal objData As CourtTypeData) As SerializableList(Of CourtTypeData)
        Return DAL.CTypeCls.Sql_Ctype_Trans(objData)
    End Function

    Protected Overrides Sub FillDataObject(ByVal objData As CourtTypeData, ByVal LookUpOperationEnum As LookUpOperationEnm)
        If LookUpOperationEnum <> LookUpOperationEnm.Add AndAlso LookUpOperationEnum <> LookUpOperationEnm.Search Then objData.intCourtTypeCode = objCurrentRow.intCourtTypeCode
        objData.intRegBookCode = intComboValue(cboRegBook)
        objData.strCourtTypeName = txtName.Text.Trim
        objData.intNoOfAppearance = If(txtNoOfAppearance.Text.Trim = "", Nothing, CType(Val(txtNoOfAppearance.Text), Long?))
        objData.intActive = If(chkActive.chkActive.Checked, 1, 0)
        objData.intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode
        objData.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode
    End Sub

    Protected Overrides Sub BindingData(ByVal objData As CourtTypeData)
        txtName.Text = objData.strCourtTypeName
        txtNoOfAppearance.Text = If(objData.intNoOfAppearance.HasValue, objData.intNoOfAppearance.ToString, "")
        chkActive.chkActive.Checked = objData.intActive.GetValueOrDefault = 1
    End Sub

    Protected Overrides Function ctrRequiredEmpty() As Control
        If intComboValue(cboRegBook) Is Nothing Then Return cboRegBook
        Return If(txtName.Text.Trim = "", txtName, Nothing)
    End Function

    Protected Overrides Function strRowName(ByVal objData As CourtTypeData) As String
        Return objData.strCourtTypeName
    End Function

    Protected Overrides Function objNewRow() As CourtTypeData
        Return New CourtTypeData With {.intActive = 1}
    End Function

    Private Sub cboRegBook_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboRegBook.cboLookUpIndexChanged
        If Visible Then FillExecutionMethod()
    End Sub

    Private Sub frmCType_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenCType = False
    End Sub
End Class
