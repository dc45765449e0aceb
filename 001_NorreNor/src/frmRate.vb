Imports Common
Imports Common.Globals

''' <summary>
''' Hourly rates ("كلف الحساب بالساعة"): name, rate per hour and active flag through RateCls.Sql_Rate_Trans
''' (_Rate_Operations); the fee screens' rate combo lists the active ones.
''' </summary>
Public Class frmRate
    Inherits frmLookupBase(Of RateData)

    Public Sub New()
        InitializeComponent()
        Name = "frmRate"
    End Sub

    Protected Overrides Function Trans(ByVal objData As RateData) As SerializableList(Of RateData)
        Return DAL.RateCls.Sql_Rate_Trans(objData)
    End Function

    Protected Overrides Sub FillDataObject(ByVal objData As RateData, ByVal LookUpOperationEnum As LookUpOperationEnm)
        If LookUpOperationEnum <> LookUpOperationEnm.Add AndAlso LookUpOperationEnum <> LookUpOperationEnm.Search Then objData.intRateCode = objCurrentRow.intRateCode
        objData.strRateName = txtName.Text.Trim
        objData.dblRatePerHour = Val(txtValue.Text)
        objData.intActive = If(chkActive.chkActive.Checked, 1, 0)
        objData.intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode
        objData.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode
    End Sub

    Protected Overrides Sub BindingData(ByVal objData As RateData)
        txtName.Text = objData.strRateName
        txtValue.Text = If(objData.dblRatePerHour, 0)
        chkActive.chkActive.Checked = objData.intActive.GetValueOrDefault = 1
    End Sub

    Protected Overrides Function ctrRequiredEmpty() As Control
        If txtName.Text.Trim = "" Then Return txtName
        Return If(txtValue.Text.Trim = "", txtValue, Nothing)
    End Function

    Protected Overrides Function strRowName(ByVal objData As RateData) As String
        Return objData.strRateName
    End Function

    Protected Overrides Function objNewRow() As RateData
        Return New RateData With {.intActive = 1}
    End Function

    Private Sub frmRate_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenRate = False
    End Sub
End Class
