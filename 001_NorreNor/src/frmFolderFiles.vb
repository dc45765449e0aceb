''' <summary>
''' Declares the public class frmFolderFiles, which defines no members or behavior.
''' </summary>
Public Class frmFolderFiles
End Class
