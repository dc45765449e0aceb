Imports FluentFTP

''' <summary>
''' An FTP connection to the office's server (the FTP_* settings of objLicenseAndFearturs). The
''' callers connect first and then pass ConnFtpClient to each operation.
''' </summary>
Public Class MyFtpClass

    Public Property ConnFtpClient As FtpClient

    Public Sub New()
        Dim objFeatures As FeaturesData = GlobalCls.objLicenseAndFearturs
        Dim intPort As Integer = 21
        If objFeatures.FTP_Port <> "" Then intPort = CInt(objFeatures.FTP_Port)
        ConnFtpClient = New FtpClient(objFeatures.FTP_Address, objFeatures.FTP_UserName, objFeatures.FTP_Password, intPort)
    End Sub

    Public Function Connect() As Boolean
        Try
            If Not ConnFtpClient.IsConnected Then ConnFtpClient.Connect()
            Return ConnFtpClient.IsConnected
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function ConnectAsync() As Task(Of Boolean)
        Return Task.Run(Function() Connect())
    End Function

    Public Sub DeleteDirectory(ByVal strPath As String, ByVal client As FtpClient)
        If client.DirectoryExists(strPath) Then client.DeleteDirectory(strPath)
    End Sub

    Public Function CreateDirectoryAsync(ByVal strPath As String, ByVal client As FtpClient) As Task
        Return Task.Run(Sub() client.CreateDirectory(strPath))
    End Function

    Public Function DeleteDirectoryAsync(ByVal strPath As String, ByVal client As FtpClient) As Task
        Return Task.Run(Sub() DeleteDirectory(strPath, client))
    End Function

    Public Function MoveDirectoryAsync(ByVal strPath As String, ByVal strNewPath As String, ByVal client As FtpClient) As Task
        Return Task.Run(Sub() client.MoveDirectory(strPath, strNewPath))
    End Function

    Public Function UploadFileAsync(ByVal strLocalPath As String, ByVal strRemotePath As String, ByVal client As FtpClient) As Task
        Return Task.Run(Sub() client.UploadFile(strLocalPath, strRemotePath, FtpRemoteExists.Overwrite, True))
    End Function

    Public Function DeleteFileAsync(ByVal strPath As String, ByVal client As FtpClient) As Task
        Return Task.Run(Sub()
                            If client.FileExists(strPath) Then client.DeleteFile(strPath)
                        End Sub)
    End Function

    ''' <summary>
    ''' Makes sure the local copy of a case file exists, fetching it from the server when it is
    ''' missing. The local copy is LocalServerName plus the stored path with backslashes.
    ''' </summary>
    Public Sub OpenFileOnClick(ByVal objFile As CaseFileData)
        Try
            Dim strLocalPath As String = (UtilCls.get_LocalserverName() & objFile.strFilePath).Replace("/", "\")
            If IO.File.Exists(strLocalPath) Then Return
            If Connect() Then ConnFtpClient.DownloadFile(strLocalPath, objFile.strFilePath, FtpLocalExists.Overwrite)
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub
End Class
