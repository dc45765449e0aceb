' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmTrasManual
    Inherits BaseForm

    Public Sub New()
        Name = "frmTrasManual"
    End Sub
End Class
