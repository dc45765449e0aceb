Imports Common

''' <summary>
''' The cases and works of a party (intPartyCode), or the cases of a money record (strCaseMoneyRecored_send), to
''' pick the one its money belongs to: a double click hands the row back in objSelectedRowData and closes.
''' </summary>
Partial Public Class frmFinLookUp

    Public Property FinlookupType As Integer
    Public Property strCaseMoneyRecored_send As String
    ' The picked record; Nothing when the lookup closes without a choice.
    Public Property objSelectedRowData As FinLookupData
    Public lstFinLookupData As New SerializableList(Of FinLookupData)

    Private Sub frmFinLookUp_Load(sender As Object, e As EventArgs) Handles Me.Load
        strSetScreenName = "القضايا والأعمال"
        Dim obj As New FinLookupData With {.strOpr = "Select", .intPartyCode = intPartyCode, .strCaseMoneyRecored = strCaseMoneyRecored_send}
        If String.IsNullOrEmpty(strCaseMoneyRecored_send) Then
            lstFinLookupData = DAL.FinLookupCls.Sql_FinLookup_Get_RelatedCases_Contract_By_PartyCode_WithFilter(obj)
        Else
            lstFinLookupData = DAL.FinLookupCls.Sql_FinLookup_Get(obj)
        End If
        dgvExecutionMethod.DataSource = If(lstFinLookupData, New SerializableList(Of FinLookupData))
    End Sub

    Private Sub dgvExecutionMethod_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvExecutionMethod.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        objSelectedRowData = CType(dgvExecutionMethod.Rows(e.RowIndex).DataBoundItem, FinLookupData)
        objSelectedBaseData = objSelectedRowData
        Close()
    End Sub

    Private Sub frmFinLookUp_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenFinLookup = False
    End Sub
End Class
