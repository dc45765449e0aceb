' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class SQLBackup
    Inherits BaseForm

    Public Sub New()
        Name = "SQLBackup"
    End Sub

    Private Sub SQLBackup_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenBackUpRestore = False
    End Sub
End Class
