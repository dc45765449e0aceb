' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmCClassification
    Inherits BaseForm

    Public Sub New()
        Name = "frmCClassification"
    End Sub
End Class
