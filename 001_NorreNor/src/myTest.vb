' On load, hands the public folder list to the FTP folders control.
Imports Common

Public Class myTest

    Public lst As SerializableList(Of FTP_FolderData)

    Private Sub myTest_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        UC_FTP_Folders1.Bind(lst)
    End Sub
End Class
