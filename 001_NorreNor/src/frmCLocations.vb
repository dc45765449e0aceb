' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmCLocations
    Inherits BaseForm

    Public Sub New()
        Name = "frmClocations"
    End Sub

    Private Sub frmCLocations_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenClocation = False
    End Sub
End Class
