' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmLogSearch
    Inherits BaseForm

    Public Sub New()
        Name = "frmLogSearch"
    End Sub
End Class
