Imports Common
Imports Common.Globals

''' <summary>
''' Taxes ("ضرائب"): name, rate (%) and active flag through VoucherCls.Sql_Tax_Trans (_Tax_Operations); the
''' voucher screens' tax combo lists the active ones.
''' </summary>
Public Class frmTaxes
    Inherits frmLookupBase(Of TaxData)

    Public Sub New()
        InitializeComponent()
        Name = "frmTaxes"
    End Sub

    Protected Overrides Function Trans(ByVal objData As TaxData) As SerializableList(Of TaxData)
        Return DAL.VoucherCls.Sql_Tax_Trans(objData)
    End Function

    Protected Overrides Sub FillDataObject(ByVal objData As TaxData, ByVal LookUpOperationEnum As LookUpOperationEnm)
        If LookUpOperationEnum <> LookUpOperationEnm.Add AndAlso LookUpOperationEnum <> LookUpOperationEnm.Search Then objData.intTaxCode = objCurrentRow.intTaxCode
        objData.strTaxName = txtName.Text.Trim
        objData.dblTaxValue = Val(txtValue.Text)
        objData.intActive = If(chkActive.chkActive.Checked, 1, 0)
        objData.intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode
        objData.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode
    End Sub

    Protected Overrides Sub BindingData(ByVal objData As TaxData)
        txtName.Text = objData.strTaxName
        txtValue.Text = If(objData.dblTaxValue, 0)
        chkActive.chkActive.Checked = objData.intActive.GetValueOrDefault = 1
    End Sub

    Protected Overrides Function ctrRequiredEmpty() As Control
        If txtName.Text.Trim = "" Then Return txtName
        Return If(txtValue.Text.Trim = "", txtValue, Nothing)
    End Function

    Protected Overrides Function strRowName(ByVal objData As TaxData) As String
        Return objData.strTaxName
    End Function

    Protected Overrides Function objNewRow() As TaxData
        Return New TaxData With {.intActive = 1}
    End Function

    Private Sub frmTaxes_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenTax = False
    End Sub
End Class
