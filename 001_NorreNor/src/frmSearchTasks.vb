''' <summary>
''' The events handed over (lstCalenderData_Sended; none: every item of the user) under the title
''' strScreenTR, filtered by status. A double click opens the item to edit; the user's list is read
''' again after.
''' </summary>
Partial Public Class frmSearchTasks

    Public Property strScreenTR As String
    Public Property lstCalenderData_Sended As SerializableList(Of CalenderData)
    Public lstCalenderData As New SerializableList(Of CalenderData)

    Private Sub frmSearchTasks_Load(sender As Object, e As EventArgs) Handles Me.Load
        strSetScreenName = If(strScreenTR, "بحث المهام")
        If lstCalenderData_Sended Is Nothing Then
            lstCalenderData_Sended = DAL.CalenderCls.Sql_Calender_Get_All_By_UserCode(GlobalCls.lstLoginInfo(0).intUserCode, "All", "")
        End If
        cboStatus.SelectedIndex = 0
    End Sub

    ''' <summary>The items sent, of the status chosen (index = status code, 0 all).</summary>
    Private Sub cboStatus_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboStatus.SelectedIndexChanged
        lstCalenderData = New SerializableList(Of CalenderData)
        For Each objRow In If(lstCalenderData_Sended, New SerializableList(Of CalenderData))
            If cboStatus.SelectedIndex <= 0 OrElse objRow.intTEMStatus = cboStatus.SelectedIndex Then lstCalenderData.Add(objRow)
        Next
        dgvExecutionMethod.DataSource = Nothing
        dgvExecutionMethod.DataSource = lstCalenderData
    End Sub

    Private Sub dgvExecutionMethod_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvExecutionMethod.CellDoubleClick
        If e.RowIndex < 0 OrElse GlobalCls.IsOpenAllAlert Then Return
        GlobalCls.IsOpenAllAlert = True
        Dim AlertForm As New frmAllAlerts
        AlertForm.ScreenType = lstCalenderData(e.RowIndex).intTEMType
        AlertForm.blnAddAlertFromMaster = Common.Globals.LookUpOperationEnm.Update
        AlertForm.intSelectedTEM_From_Sch = lstCalenderData(e.RowIndex).intTEMCode
        AlertForm.ShowDialog()
    End Sub

    Private Sub frmSearchTasks_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenTaskSerch = False
    End Sub
End Class
