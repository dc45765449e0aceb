Imports Common
Imports Common.Globals

''' <summary>
''' Services ("الخدمات") of a category (the filter): name, how it is worked out (Calculate_Type), its value, the
''' account it is posted to and the one against it, and the active flag, through VoucherCls.Sql_Service_Trans
''' (_Services_Operations); the voucher lines offer the active services of their category.
''' </summary>
Public Class frmServices
    Inherits frmLookupBase(Of ServiceData)

    Public Sub New()
        InitializeComponent()
        Name = "frmServices"
    End Sub

    Protected Overrides Sub InitiateScreen()
        cboCategory.Fill()
        For Each cbo In {cboAccount, cboAccountTo}
            cbo.DisplayMember = "strLookupText"
            cbo.ValueMember = "intLookupId"
            cbo.DataSource = DAL.VoucherCls.Sql_Accounts_Lookup(New LookupData)
        Next
    End Sub

    Protected Overrides Function objSelectData() As ServiceData
        Return New ServiceData With {.strOpr = "Select", .intServiceCode = intComboValue(cboCategory)}
    End Function

    Protected Overrides Function Trans(ByVal objData As ServiceData) As SerializableList(Of ServiceData)
        Return DAL.VoucherCls.Sql_Service_Trans(objData)
    End Function

    Protected Overrides Sub FillDataObject(ByVal objData As ServiceData, ByVal LookUpOperationEnum As LookUpOperationEnm)
        If LookUpOperationEnum <> LookUpOperationEnm.Add AndAlso LookUpOperationEnum <> LookUpOperationEnm.Search Then objData.intSubCode = objCurrentRow.intSubCode
        objData.intServiceCode = intComboValue(cboCategory)
        objData.strServiceName = txtName.Text.Trim
        objData.intCalcutalte_Type = CLng(Val(txtCalcType.Text))
        objData.dblValue = Val(txtValue.Text)
        objData.dblAccountCode = intComboValue(cboAccount)
        objData.dblAccountCode_Aganist = intComboValue(cboAccountTo)
        objData.intActive = If(chkActive.chkActive.Checked, 1, 0)
        objData.intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode
        objData.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode
    End Sub

    Protected Overrides Sub BindingData(ByVal objData As ServiceData)
        txtName.Text = objData.strServiceName
        txtCalcType.Text = If(objData.intCalcutalte_Type, 1)
        txtValue.Text = If(objData.dblValue, 0)
        cboAccount.SelectedValue = If(objData.dblAccountCode, -1)
        cboAccountTo.SelectedValue = If(objData.dblAccountCode_Aganist, -1)
        chkActive.chkActive.Checked = objData.intActive.GetValueOrDefault = 1
    End Sub

    ''' <summary>A service needs its name and its category.</summary>
    Protected Overrides Function ctrRequiredEmpty() As Control
        If txtName.Text.Trim = "" Then Return txtName
        Return If(intComboValue(cboCategory).HasValue, Nothing, cboCategory)
    End Function

    Protected Overrides Function strRowName(ByVal objData As ServiceData) As String
        Return objData.strServiceName
    End Function

    Protected Overrides Function objNewRow() As ServiceData
        Return New ServiceData With {.intActive = 1, .intCalcutalte_Type = 1}
    End Function

    Private Sub cboCategory_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboCategory.cboLookUpIndexChanged
        If Visible Then FillExecutionMethod()
    End Sub

    Private Sub frmServices_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenServices = False
    End Sub
End Class
