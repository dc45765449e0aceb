Imports FluentFTP

''' <summary>
''' One connection to the office's FTP server (the FTP_* settings of objLicenseAndFearturs), used to
''' copy folder and file changes to the server and to fetch or send single files.
''' </summary>
Public Class Util_FTP
    Implements IDisposable

    Private ReadOnly objClient As FtpClient

    Public Sub New()
        Dim objFeatures As FeaturesData = GlobalCls.objLicenseAndFearturs
        Dim intPort As Integer = 21
        If objFeatures.FTP_Port <> "" Then intPort = CInt(objFeatures.FTP_Port)
        objClient = New FtpClient(objFeatures.FTP_Address, objFeatures.FTP_UserName, objFeatures.FTP_Password, intPort)
    End Sub

    Private Sub Connect()
        If Not objClient.IsConnected Then objClient.Connect()
    End Sub

    ''' <summary>
    ''' Applies each folder's status on the server: an added folder is made with its files, an
    ''' updated one gets its added files uploaded and its deleted files removed, a deleted one is
    ''' removed with its content. Returns False when any step fails.
    ''' </summary>
    Public Function FTP_Operations(ByVal lstFolder As SerializableList(Of FTP_FolderData)) As Boolean
        Try
            Connect()
            For Each objFolder As FTP_FolderData In lstFolder
                Select Case objFolder.enmItemStatus
                    Case BaseData.ItemStatusEnm.Added
                        objClient.CreateDirectory(objFolder.strFolderPath)
                        If objFolder.lst_FTP_Files IsNot Nothing Then
                            For Each objFile As FTP_FileData In objFolder.lst_FTP_Files
                                UploadFile(objFile)
                            Next
                        End If
                    Case BaseData.ItemStatusEnm.Updated
                        If objFolder.lst_FTP_Files IsNot Nothing Then
                            For Each objFile As FTP_FileData In objFolder.lst_FTP_Files.lstGetChanges(False)
                                If objFile.enmItemStatus = BaseData.ItemStatusEnm.Added Then
                                    UploadFile(objFile)
                                ElseIf objFile.enmItemStatus = BaseData.ItemStatusEnm.Deleted Then
                                    ' The callers queue an updated folder once for each changed file, so a file may be gone already.
                                    If objClient.FileExists(objFile.strFilePath & "/" & objFile.strFileName) Then objClient.DeleteFile(objFile.strFilePath & "/" & objFile.strFileName)
                                End If
                            Next
                        End If
                    Case BaseData.ItemStatusEnm.Deleted
                        If objClient.DirectoryExists(objFolder.strFolderPath) Then objClient.DeleteDirectory(objFolder.strFolderPath)
                End Select
            Next
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub UploadFile(ByVal objFile As FTP_FileData)
        objClient.UploadFile(objFile.strExistingFilePath, objFile.strFilePath & "/" & objFile.strFileName, FtpRemoteExists.Overwrite, True)
    End Sub

    ''' <summary>
    ''' Removes a folder and everything in it. Returns "OK", or the error's text.
    ''' </summary>
    Public Function DeleteDirectory(ByVal strPath As String) As String
        Try
            Connect()
            If objClient.DirectoryExists(strPath) Then objClient.DeleteDirectory(strPath)
            Return "OK"
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    Public Function DownloadFile_Single(ByVal strLocalPath As String, ByVal strRemotePath As String) As Boolean
        Try
            Connect()
            Return objClient.DownloadFile(strLocalPath, strRemotePath, FtpLocalExists.Overwrite) = FtpStatus.Success
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function UploadFile_Single(ByVal strRemotePath As String, ByVal strLocalPath As String) As Boolean
        Try
            Connect()
            Return objClient.UploadFile(strLocalPath, strRemotePath, FtpRemoteExists.Overwrite, True) = FtpStatus.Success
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        objClient.Dispose()
    End Sub
End Class
