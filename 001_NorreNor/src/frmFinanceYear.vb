Imports Common
Imports Common.Globals

''' <summary>
''' Finance years ("السنة المالية"): name, first and last day, the closed months (from, to, whether closed) and
''' the active flag through VoucherCls.Sql_FinanceYear_Trans (_FinanceYear_Operations), which refuses an active
''' year whose days overlap another active one's (FinYearExists).
''' </summary>
Public Class frmFinanceYear
    Inherits frmLookupBase(Of FinanceYearData)

    Public Sub New()
        InitializeComponent()
        Name = "frmFinanceYear"
    End Sub

    Protected Overrides Sub InitiateScreen()
        cboMonthStart.Fill()
        cboMonthEnd.Fill()
    End Sub

    ''' <summary>The DAL always sends the plain dates, which SqlClient refuses unset.</summary>
    Protected Overrides Function objSelectData() As FinanceYearData
        Return New FinanceYearData With {.strOpr = "Select", .dtmStartDate = Date.Today, .dtmEndDate = Date.Today}
    End Function

    Protected Overrides Function Trans(ByVal objData As FinanceYearData) As SerializableList(Of FinanceYearData)
        Return DAL.VoucherCls.Sql_FinanceYear_Trans(objData)
    End Function

    Protected Overrides Sub FillDataObject(ByVal objData As FinanceYearData, ByVal LookUpOperationEnum As LookUpOperationEnm)
        If LookUpOperationEnum <> LookUpOperationEnm.Add AndAlso LookUpOperationEnum <> LookUpOperationEnm.Search Then objData.intFINCode = objCurrentRow.intFINCode
        objData.strFINName = txtName.Text.Trim
        objData.dtmStartDate = dtpStart.Value.Date
        objData.dtmEndDate = dtpEnd.Value.Date
        objData.blnIsMonthClosed = chkMonthClosed.chkActive.Checked
        objData.intMonthClosedStart = intComboValue(cboMonthStart)
        objData.intMonthClosedEnd = intComboValue(cboMonthEnd)
        objData.intActive = If(chkActive.chkActive.Checked, 1, 0)
        objData.intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode
        objData.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode
    End Sub

    Protected Overrides Sub BindingData(ByVal objData As FinanceYearData)
        txtName.Text = objData.strFINName
        dtpStart.Value = If(objData.dtmStartDate = Date.MinValue, New Date(Date.Today.Year, 1, 1), objData.dtmStartDate)
        dtpEnd.Value = If(objData.dtmEndDate = Date.MinValue, New Date(Date.Today.Year, 12, 31), objData.dtmEndDate)
        chkMonthClosed.chkActive.Checked = objData.blnIsMonthClosed
        cboMonthStart.SelectedValue = If(objData.intMonthClosedStart, -1)
        cboMonthEnd.SelectedValue = If(objData.intMonthClosedEnd, -1)
        chkActive.chkActive.Checked = objData.intActive.GetValueOrDefault = 1
    End Sub

    Protected Overrides Function ctrRequiredEmpty() As Control
        Return If(txtName.Text.Trim = "", txtName, Nothing)
    End Function

    Protected Overrides Function strRowName(ByVal objData As FinanceYearData) As String
        Return objData.strFINName
    End Function

    Protected Overrides Function objNewRow() As FinanceYearData
        Return New FinanceYearData With {.intActive = 1}
    End Function

    ''' <summary>The procedure's -1100: the year's days overlap another active year's.</summary>
    Protected Overrides Function strProcMessage(ByVal strMessage As String) As String
        Return If(strMessage = "-1100", Dalvatra.FinYearExists, Nothing)
    End Function

    Private Sub frmFinanceYear_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenFinanceYear = False
    End Sub
End Class
