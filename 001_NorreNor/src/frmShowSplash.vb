' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmShowSplash
    Inherits Form

    Public Sub New()
        Name = "frmShowSplash"
    End Sub
End Class
