''' <summary>
''' A record's alerts (or the user's, with no record): those of one count of the alert view
''' (str_Search_opr), through the calendar summary. A double click opens the alert to edit; the list
''' is read again after.
''' </summary>
Public Class frmShowRelatedAlerts

    Public Property Enum_Related_Category As Common.Globals.RelatedCategory
    Public Property int_Sended_relatedCode As Long?
    Public Property str_Search_opr As String
    Public lstCalenderData As SerializableList(Of CalenderData)

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmShowRelatedAlerts_Load(sender As Object, e As EventArgs) Handles Me.Load
        strSetScreenName = "التنبيهات"
        FillAlerts()
    End Sub

    Private Sub FillAlerts()
        lstCalenderData = DAL.CalenderCls.sql_Calender_Get_Summary_opr(int_Sended_relatedCode, Enum_Related_Category, str_Search_opr, intPartyCode)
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
        FillAlerts()
    End Sub

    Private Sub frmShowRelatedAlerts_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenTaskViewer = False
    End Sub
End Class
