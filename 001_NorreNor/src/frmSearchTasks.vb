' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmSearchTasks
    Inherits BaseForm

    Public Property strScreenTR As String
    Public Property lstCalenderData_Sended As SerializableList(Of CalenderData)

    Public Sub New()
        Name = "frmSearchTasks"
    End Sub

    Private Sub frmSearchTasks_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenTaskSerch = False
    End Sub
End Class
