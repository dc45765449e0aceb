' The screen its callers keep in their frmCClass field, not built yet: the class they create, with the members they use.
Public Class frmCClassification
    Inherits BaseForm

    Public Sub New()
        Name = "frmCClassification"
    End Sub
End Class
