Imports Common
Imports Common.Globals

''' <summary>
''' The chart of accounts ("الشجرة المحاسبية"): the accounts under a sub account (the filter, which also gives a new
''' account its control and head accounts), with their English and Arabic names, explanation, payment-method and
''' active flags, through VoucherCls.Sql_Account_Trans (_Account_Operations). The procedure answers in its
''' message column, which the DAL reads into dblBalance. In lookup mode its select button hands the account back.
''' </summary>
Public Class frmChartOfAccount
    Inherits frmLookupBase(Of AccountData)

    Public Sub New()
        InitializeComponent()
        Name = "frmChartOfAccount"
    End Sub

    Protected Overrides Sub InitiateScreen()
        cboSubAccount.DisplayMember = "strLookupText"
        cboSubAccount.ValueMember = "intLookupId"
        cboSubAccount.DataSource = DAL.VoucherCls.Sql_Accounts_LeveltwoThree_Lookup(New LookupData)
        cboSubAccount.SelectedValue = -1
    End Sub

    Protected Overrides Function objSelectData() As AccountData
        Return New AccountData With {.strOpr = "Select", .intSubCode = intComboValue(cboSubAccount)}
    End Function

    ''' <summary>The procedure's answer (read into dblBalance) becomes each row's strError, as the base reads it.</summary>
    Protected Overrides Function Trans(ByVal objData As AccountData) As SerializableList(Of AccountData)
        Dim lst As SerializableList(Of AccountData) = DAL.VoucherCls.Sql_Account_Trans(objData)
        If lst IsNot Nothing Then lst.ForEach(Sub(r) r.strError = CStr(If(r.dblBalance, 0)))
        Return lst
    End Function

    Protected Overrides Sub FillDataObject(ByVal objData As AccountData, ByVal LookUpOperationEnum As LookUpOperationEnm)
        If LookUpOperationEnum <> LookUpOperationEnm.Add AndAlso LookUpOperationEnum <> LookUpOperationEnm.Search Then objData.intAccountCode = objCurrentRow.intAccountCode
        objData.intSubCode = intComboValue(cboSubAccount)
        If objData.intSubCode.HasValue Then
            Dim lstSub As SerializableList(Of SubAccountData) = DAL.VoucherCls.Sql_Account_SUB_Trans(New SubAccountData With {.strOpr = "Select", .intSubCode = objData.intSubCode})
            If lstSub IsNot Nothing AndAlso lstSub.Count > 0 Then objData.intControlCode = lstSub(0).intControlCode : objData.intHeadCode = lstSub(0).intHeadCode
        End If
        objData.strName_EN = txtNameEN.Text.Trim
        objData.strName_AR = txtNameAR.Text.Trim
        objData.strAccount_Explanation = txtExplanation.Text.Trim
        objData.IsPaymentMethod = If(chkPaymentMethod.chkActive.Checked, 1, 0)
        objData.intActive = If(chkActive.chkActive.Checked, 1, 0)
    End Sub

    Protected Overrides Sub BindingData(ByVal objData As AccountData)
        txtNameEN.Text = objData.strName_EN
        txtNameAR.Text = objData.strName_AR
        txtExplanation.Text = objData.strAccount_Explanation
        chkPaymentMethod.chkActive.Checked = objData.IsPaymentMethod.GetValueOrDefault = 1
        chkActive.chkActive.Checked = objData.intActive.GetValueOrDefault = 1
    End Sub

    Protected Overrides Function ctrRequiredEmpty() As Control
        Return If(txtNameEN.Text.Trim = "", txtNameEN, Nothing)
    End Function

    Protected Overrides Function strRowName(ByVal objData As AccountData) As String
        Return objData.strName_EN
    End Function

    Protected Overrides Function objNewRow() As AccountData
        Return New AccountData With {.intActive = 1}
    End Function

    Private Sub cboSubAccount_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboSubAccount.cboLookUpIndexChanged
        If Visible Then FillExecutionMethod()
    End Sub

    Private Sub frmChartOfAccount_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenCOA = False
    End Sub
End Class
