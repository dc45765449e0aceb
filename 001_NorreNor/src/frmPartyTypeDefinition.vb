' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmPartyTypeDefinition
    Inherits BaseForm

    Public Sub New()
        Name = "frmPartyTypeDefinition"
    End Sub

    Private Sub frmPartyTypeDefinition_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenPartyTypeDef = False
    End Sub
End Class
