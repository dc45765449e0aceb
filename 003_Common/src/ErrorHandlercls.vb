' Appends a timestamped entry to ExceptionLog.txt in the application's startup folder, holding the
' exception's full ToString text between dashed lines, then passes the exception's message to
' MessageShowCls.ShowError. Returns True once both steps finish and False if any step throws.
Imports System.Text
Imports System.IO
Imports System.Windows.Forms


Public Class ErrorHandlercls
    Public Shared Function WriteError(ByVal exception As Exception) As Boolean
        Try
            Dim FileLogMode As FileMode = FileMode.Append
            Dim FilePath As String = Application.StartupPath & "\ExceptionLog.txt"

            If Not File.Exists(FilePath) Then
                FileLogMode = FileMode.Create
            End If

            Dim strBuilder As New StringBuilder

            Using stream As New FileStream(FilePath, FileLogMode)

            strBuilder.Append(DateTime.Now.ToString)
            strBuilder.Append(Environment.NewLine)
            strBuilder.Append("---------------------------------------------------------")
            strBuilder.Append(Environment.NewLine)
            strBuilder.Append(exception.ToString)
            strBuilder.Append(Environment.NewLine)
            strBuilder.Append("---------------------------------------------------------")
            strBuilder.Append(Environment.NewLine)

            Dim errorMessage As String = strBuilder.ToString()
            ' ASCII encoding writes a question mark for each character outside ASCII, such as
            ' Arabic text in a message.
            Dim Data_Log() As Byte = System.Text.Encoding.ASCII.GetBytes(errorMessage)

            stream.Write(Data_Log, 0, Data_Log.Length)
            End Using

            ' The file is already closed here, so an error while showing the message still leaves
            ' the entry written but returns False.
            MessageShowCls.ShowError(exception.Message)
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function
End Class
