Imports Common
Imports Common.Globals

''' <summary>
''' The procedures of a government department (a work's procedure): the department chosen (the filter) and its
''' procedures, added, updated and deleted through DAL.GovProcCls.Sql_GovProc_Trans (strOpr).
''' </summary>
Public Class frmGovProc
    Inherits frmLookupBase(Of GovProcData)

    Public Sub New()
        InitializeComponent()
        Name = "frmGovProc"
    End Sub

    Protected Overrides Sub InitiateScreen()
        cboDepartments.Fill()
    End Sub

    Protected Overrides Function objSelectData() As GovProcData
        Return New GovProcData With {.strOpr = "Select", .intDepartmentCode = intComboValue(cboDepartments)}
    End Function

    Protected Overrides Function Trans(ByVal objData As GovProcData) As SerializableList(Of GovProcData)
        Return DAL.GovProcCls.Sql_GovProc_Trans(objData)
    End Function

    Protected Overrides Sub FillDataObject(ByVal objData As GovProcData, ByVal LookUpOperationEnum As LookUpOperationEnm)
        If LookUpOperationEnum <> LookUpOperationEnm.Add AndAlso LookUpOperationEnum <> LookUpOperationEnm.Search Then objData.intGovProcCode = objCurrentRow.intGovProcCode
        objData.intDepartmentCode = intComboValue(cboDepartments)
        objData.strGovProcName = txtGovProcName.Text.Trim
        objData.intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode
        objData.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode
        objData.dtmLastUpdateDate = UtilCls.dtmGetCurrentDateTime()
    End Sub

    Protected Overrides Sub BindingData(ByVal objData As GovProcData)
        txtGovProcName.Text = objData.strGovProcName
    End Sub

    Protected Overrides Function ctrRequiredEmpty() As Control
        If intComboValue(cboDepartments).GetValueOrDefault <= 0 Then Return cboDepartments
        Return If(txtGovProcName.Text.Trim = "", txtGovProcName, Nothing)
    End Function

    Protected Overrides Function strRowName(ByVal objData As GovProcData) As String
        Return objData.strGovProcName
    End Function

    ''' <summary>The chosen department's procedures.</summary>
    Private Sub cboDepartments_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboDepartments.cboLookUpIndexChanged
        If Visible AndAlso objEnumSelectedOperation = LookUpOperationEnm.None Then FillExecutionMethod()
    End Sub

    Private Sub frmGovProc_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenGovProcs = False
    End Sub
End Class
