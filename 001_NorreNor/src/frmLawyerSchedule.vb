' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmLawyerSchedule
    Inherits BaseForm

    ' Set on the unposted-hearings notices; not the same as BlnIsLookUp.
    Public Property Islookup As Boolean

    Public Sub New()
        Name = "frmLawyerSchedule"
    End Sub

    Private Sub frmLawyerSchedule_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenLawyerSchedule = False
    End Sub
End Class
