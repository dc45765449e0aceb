Imports System.IO

''' <summary>
''' The local copy of the office's files: folders and files under LocalServerAddress, laid out as
''' on the FTP server ("\MajorFolderName\category\related code\...").
''' </summary>
Public Class utlc_Files

    Private Shared Function LocalPath(ByVal strPath As String) As String
        Return Path.GetFullPath((UtilCls.get_LocalServerAddress() & strPath).Replace("/", "\"))
    End Function

    ''' <summary>
    ''' Makes, fills or removes the local copy of a folder or of one of its files.
    ''' </summary>
    Public Shared Sub Operations(ByVal enmOpr As Globals.FileOperations, ByVal objFolder As FTP_FolderData, Optional ByVal objFile As FTP_FileData = Nothing)
        Select Case enmOpr
            Case Globals.FileOperations.SaveFolder
                Directory.CreateDirectory(LocalPath(objFolder.strFolderPath))
                ' A new folder comes with the files picked into it, as Util_FTP sends them with it.
                For Each objNew As FTP_FileData In objFolder.lst_FTP_Files
                    If objNew.strExistingFilePath <> "" Then Operations(Globals.FileOperations.SaveFile, objFolder, objNew)
                Next
            Case Globals.FileOperations.SaveFile
                Dim strTarget As String = LocalPath(objFile.strFilePath & "\" & objFile.strFileName)
                Directory.CreateDirectory(Path.GetDirectoryName(strTarget))
                File.Copy(objFile.strExistingFilePath, strTarget, True)
            Case Globals.FileOperations.DeleteFile
                Dim strTarget As String = LocalPath(objFile.strFilePath & "\" & objFile.strFileName)
                If File.Exists(strTarget) Then File.Delete(strTarget)
            Case Globals.FileOperations.DeleteFolder
                DeleteFolder(LocalPath(objFolder.strFolderPath))
        End Select
    End Sub

    ''' <summary>
    ''' 1 when the file is there, 0 when it is not, -1 when it cannot be looked at.
    ''' </summary>
    Public Shared Function CheckIfFileExits(ByVal strPath As String) As Integer
        Try
            Return If(File.Exists(strPath), 1, 0)
        Catch ex As Exception
            Return -1
        End Try
    End Function

    Public Shared Sub DeleteFolder(ByVal strPath As String)
        If Directory.Exists(strPath) Then Directory.Delete(strPath, True)
    End Sub

    ''' <summary>
    ''' The folder of one record's files: local (LocalServerAddress and backslashes) or on the
    ''' server (forward slashes).
    ''' </summary>
    Public Shared Function GetMainFolder_For_RelatedCode(ByVal blnIsLocal As Boolean, ByVal intRelatedCode As Long?, ByVal enmCategory As Globals.FilesTypeLocations) As String
        Dim strPath As String = "\" & UtilCls.get_MajorFolderName() & "\" & CInt(enmCategory) & "\" & intRelatedCode.ToString
        If blnIsLocal Then Return LocalPath(strPath)
        Return strPath.Replace("\", "/")
    End Function
End Class
