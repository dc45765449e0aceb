''' <summary>
''' On load, sets the screen title, then shows the text of VersionDetails.txt from the startup
''' folder in the rich text box.
''' </summary>
Public Class frmVersionDetail
    Private Sub frmVersionDetail_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        strSetScreenName = "Version Details"
        ReadTextFile()
    End Sub

    Private Sub ReadTextFile()
        Dim strReturn As String
        Dim strFilePath As String

        strFilePath = Application.StartupPath & "\VersionDetails.txt"

        ' If the file is missing or unreadable, ReadAllText throws and the box stays empty.
        strReturn = My.Computer.FileSystem.ReadAllText(strFilePath, System.Text.Encoding.UTF8)

        Me.RichTextBox1.Text = strReturn
    End Sub
End Class
