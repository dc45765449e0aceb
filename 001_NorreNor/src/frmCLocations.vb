Imports Common
Imports Common.Globals

''' <summary>
''' Court locations ("مواقع المحاكم"): name and active flag through CLocationCls.Sql_Clocation_Trans
''' (_Location_Operations); the cases' location combos list the active ones.
''' </summary>
Public Class frmCLocations
    Inherits frmLookupBase(Of CLocationData)

    Public Sub New()
        InitializeComponent()
        Name = "frmClocations"
    End Sub

    Protected Overrides Function Trans(ByVal objData As CLocationData) As SerializableList(Of CLocationData)
        Return DAL.CLocationCls.Sql_Clocation_Trans(objData)
    End Function

    Protected Overrides Sub FillDataObject(ByVal objData As CLocationData, ByVal LookUpOperationEnum As LookUpOperationEnm)
        If LookUpOperationEnum <> LookUpOperationEnm.Add AndAlso LookUpOperationEnum <> LookUpOperationEnm.Search Then objData.intCLocationCode = objCurrentRow.intCLocationCode
        objData.strCLocationName = txtName.Text.Trim
        objData.intActive = If(chkActive.chkActive.Checked, 1, 0)
        objData.intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode
        objData.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode
    End Sub

    Protected Overrides Sub BindingData(ByVal objData As CLocationData)
        txtName.Text = objData.strCLocationName
        chkActive.chkActive.Checked = objData.intActive.GetValueOrDefault = 1
    End Sub

    Protected Overrides Function ctrRequiredEmpty() As Control
        Return If(txtName.Text.Trim = "", txtName, Nothing)
    End Function

    Protected Overrides Function strRowName(ByVal objData As CLocationData) As String
        Return objData.strCLocationName
    End Function

    Protected Overrides Function objNewRow() As CLocationData
        Return New CLocationData With {.intActive = 1}
    End Function

    Private Sub frmCLocations_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenClocation = False
    End Sub
End Class
