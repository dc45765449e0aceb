''' <summary>
''' The start form (MyApplication's main form) and the login form the old MDI shell calls Main.
''' </summary>
Public Class frmMain
    Inherits Form
End Class
