' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmShowRelatedAlerts
    Inherits BaseForm

    Public Property Enum_Related_Category As Common.Globals.RelatedCategory
    Public Property int_Sended_relatedCode As Long?
    Public Property str_Search_opr As String

    Public Sub New()
        Name = "frmShowRelatedAlerts"
    End Sub

    Private Sub frmShowRelatedAlerts_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenTaskViewer = False
    End Sub
End Class
