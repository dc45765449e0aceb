' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmTaxes
    Inherits BaseForm

    Public Sub New()
        Name = "frmTaxes"
    End Sub

    Private Sub frmTaxes_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenTax = False
    End Sub
End Class
