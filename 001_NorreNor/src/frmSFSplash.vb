''' <summary>
''' Public class whose empty body adds no members, state or logic.
''' </summary>
Public Class frmSFSplash

End Class
