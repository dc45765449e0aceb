' Reads and writes folder and file records through SQL Server stored procedures. The write methods
' return 1 on success and 0 after logging a failure, while the loader returns the folder list or
' Nothing. The standalone methods open and close their own connection from the licensed connection
' string. The _ServiceTrans methods instead reuse a caller's connection, command and transaction,
' clearing and rebuilding the command's parameters on each call; on failure they roll that
' transaction back and close the connection themselves. The folder transaction stamps the folder
' code onto each child file and runs the file transaction for each on the same command, so one
' failure undoes the whole batch.
Imports Common

Partial Public Class CaseCls

#Region "FTP File Operations"

    ''' <summary>
    ''' Runs one folder operation inside the caller's transaction and then cascades Add or Delete to
    ''' the folder's files. The command is never given a connection or transaction here, so the
    ''' caller must already have set both on SQLCmd. After a 0 the transaction has been rolled back
    ''' and the connection closed, so the caller must not commit it or run more commands on it.
    ''' </summary>
    Public Shared Function Sql_FTP_Folder_Trans_ServiceTrans(ByRef folderID As Long?, ByRef objSendFolderData As FTP_FolderData, ByVal SQLCon As SqlClient.SqlConnection, ByVal SQLCmd As SqlClient.SqlCommand, ByVal MyTransaction As SqlClient.SqlTransaction) As Integer
        Try
            ' The command is shared with the file methods and earlier calls, so parameters from
            ' the previous procedure are dropped before this procedure's set is built.
            SQLCmd.Parameters.Clear()
            SQLCmd.CommandText = "_FTP_Folder_Operations"
            SQLCmd.CommandType = CommandType.StoredProcedure
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@RelatedCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@FolderCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@FolderName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@FolderPath", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@FolderCategory", SqlDbType.Int)).Direction = ParameterDirection.Input

            SQLCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendFolderData.strOpr)
            SQLCmd.Parameters("@RelatedCode").Value = UtilConvertCls.objConvertToDBValue(objSendFolderData.intRelatedCode)
            SQLCmd.Parameters("@FolderCode").Value = UtilConvertCls.objConvertToDBValue(objSendFolderData.intFolderCode)
            SQLCmd.Parameters("@FolderName").Value = UtilConvertCls.objConvertToDBValue(objSendFolderData.strFolderName)
            SQLCmd.Parameters("@FolderPath").Value = UtilConvertCls.objConvertToDBValue(objSendFolderData.strFolderPath)
            SQLCmd.Parameters("@FolderCategory").Value = UtilConvertCls.objConvertToDBValue(objSendFolderData.intFolderCategory)

            ' Each row read overwrites intFolderCode, so with several rows the last FolderCode
            ' wins. With no rows the code passed in is kept, which is what the Delete cascade
            ' below then uses.
            Dim reader As SqlClient.SqlDataReader = SQLCmd.ExecuteReader()

            While (reader.Read())
                Dim objData As New Common.FTP_FolderData()
                objSendFolderData.intFolderCode = UtilConvertCls.intConvertToInt64(reader("FolderCode"))
            End While

            ' The reader must be closed before the cascaded file commands run. A connection with
            ' an open data reader cannot execute another command unless multiple active result
            ' sets are enabled.
            reader.Close()
            reader.Dispose()

            ' Only the exact strings "Add" and "Delete" cascade; any other operation leaves the
            ' files untouched. An empty file list gives a loop of 0 To -1, which runs no times.
            If objSendFolderData.strOpr = "Add" Then
                For FilesCounter = 0 To objSendFolderData.lst_FTP_Files.Count - 1
                    objSendFolderData.lst_FTP_Files(FilesCounter).strOpr = "Add"
                    ' Each file takes the folder code settled by the reader loop above. For Add,
                    ' that is the code the procedure returned, so new files attach to the new
                    ' folder.
                    objSendFolderData.lst_FTP_Files(FilesCounter).intFolderCode = objSendFolderData.intFolderCode
                    ' On failure the child has already rolled back the shared transaction and
                    ' closed the connection, so 0 is passed straight back.
                    If Sql_FTP_File_Trans_ServiceTrans(objSendFolderData.lst_FTP_Files(FilesCounter), SQLCon, SQLCmd, MyTransaction) = 0 Then Return 0
                Next
            ElseIf objSendFolderData.strOpr = "Delete" Then
                For FilesCounter = 0 To objSendFolderData.lst_FTP_Files.Count - 1
                    objSendFolderData.lst_FTP_Files(FilesCounter).strOpr = "Delete"
                    objSendFolderData.lst_FTP_Files(FilesCounter).intFolderCode = objSendFolderData.intFolderCode
                    If Sql_FTP_File_Trans_ServiceTrans(objSendFolderData.lst_FTP_Files(FilesCounter), SQLCon, SQLCmd, MyTransaction) = 0 Then Return 0
                Next
            End If

            ' 1 means the folder call and every cascaded file call finished without an exception.
            ' Committing is left to the caller.
            Return 1
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            ' Rolling back here, rather than in the caller, keeps the failure handling the same as
            ' in the file method, which also rolls back before returning 0.
            MyTransaction.Rollback()
            SQLCon.Close()
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Loads the folders for one related code and category, each carrying its files, from two
    ''' result sets of one procedure call on a connection it opens itself. It returns Nothing on any
    ''' error, which callers must tell apart from an empty list meaning no folders.
    ''' </summary>
    Public Shared Function Sql_FTP_Folder_GetByRelatedCode(ByVal intrelatedID As Long?, intFolderCategory As Globals.FilesTypeLocations) As SerializableList(Of FTP_FolderData)
        Dim SQLCon As New SqlClient.SqlConnection
        SQLCon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim SQLCmd As New SqlClient.SqlCommand
        Dim DT As New DataSet()
        Dim oList As New SerializableList(Of FTP_FolderData)("intFolderCode")
        Dim strServerFilePath As String = ""
        Try
            SQLCon.Open()

            SQLCmd.CommandText = "_Folder_Get_By_Related"
            SQLCmd.CommandType = CommandType.StoredProcedure
            SQLCmd.Connection = SQLCon
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@RelatedCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters("@RelatedCode").Value = UtilConvertCls.objConvertToDBValue(intrelatedID)

            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@FolderCategory", SqlDbType.Int)).Direction = ParameterDirection.Input
            ' The enum value is handed to an Int parameter through the same conversion helper as
            ' the nullable code.
            SQLCmd.Parameters("@FolderCategory").Value = UtilConvertCls.objConvertToDBValue(intFolderCategory)


            Dim reader As SqlClient.SqlDataReader = SQLCmd.ExecuteReader()

            ' The first result set holds the folders. All of them must be in oList before the
            ' files are read, because each file is matched against the full list.
            While (reader.Read())
                Dim objData As New Common.FTP_FolderData()

                objData.intRelatedCode = UtilConvertCls.intConvertToInt64(reader("RelatedCode"))
                objData.intFolderCode = UtilConvertCls.intConvertToInt64(reader("FolderCode"))
                objData.strFolderName = UtilConvertCls.strConvertToString(reader("FolderName"))
                objData.strFolderPath = UtilConvertCls.strConvertToString(reader("FolderPath"))
                objData.intFolderCategory = UtilConvertCls.intConvertToInt64(reader("FolderCategory"))


                oList.Add(objData)

            End While

            ' NextResult moves the same reader to the second result set, which holds the files.
            reader.NextResult()

            While (reader.Read())
                Dim objData As New Common.FTP_FileData()

                objData.intFileCode = UtilConvertCls.intConvertToInt64(reader("FileCode"))
                ' The column names FileNamee and FileSizee are read exactly as the procedure
                ' returns them, matching the parameter names used by the file operations.
                objData.strFileName = UtilConvertCls.strConvertToString(reader("FileNamee"))
                objData.intFolderCode = UtilConvertCls.intConvertToInt64(reader("FolderCode"))
                objData.dblFileSize = UtilConvertCls.ULConvertToUlong(reader("FileSizee"))
                ' The raw size is kept in dblFileSize, and strFileSize takes the text produced by
                ' GetFileSize from the same column.
                objData.strFileSize = GetFileSize(UtilConvertCls.ULConvertToUlong(reader("FileSizee")).Value)

                objData.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(reader("LastUpdated"))
                ' Every loaded file starts as NotUpdated, whatever its LastUpdated value.
                objData.enumIsUpdated = Common.Globals.FileUpdateStatus.NotUpdated


                ' Each file is checked against every folder. A file whose FolderCode matches no
                ' folder is attached nowhere and does not appear in the result. If a folder code
                ' occurs twice, the same file object is attached to both.
                For FolderCounter = 0 To oList.Count - 1
                    If oList(FolderCounter).intFolderCode = objData.intFolderCode Then
                        objData.strFolderName = oList(FolderCounter).strFolderName 'folderName
                        objData.strFilePath = oList(FolderCounter).strFolderPath

                        ' The local path joins the server address, the folder path and the file
                        ' name with "/". It then turns every "/" into "\". For example, folder
                        ' path "docs/a" and file "r.pdf" give "docs\a\r.pdf" after the server
                        ' address.
                        strServerFilePath = UtilCls.get_LocalServerAddress() + oList(FolderCounter).strFolderPath + "/" + objData.strFileName
                        objData.strFileLocalPath = strServerFilePath.Replace("/", "\")

                        oList(FolderCounter).lst_FTP_Files.Add(objData)
                    End If
                Next

            End While

            Return oList
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            ' Finally runs after both Return statements, so the connection is closed on success
            ' and on error.
            SQLCon.Close()
        End Try

    End Function


    ''' <summary>
    ''' Runs one FTP file operation on its own connection with no transaction, so each call stands
    ''' alone and a failure affects only this call.
    ''' </summary>
    Public Shared Function Sql_FTP_File_Trans(ByVal objSendFTP_FileData As FTP_FileData) As Integer
        Dim SQLCon As New SqlClient.SqlConnection
        SQLCon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim SQLCmd As New SqlClient.SqlCommand
        Try
            SQLCon.Open()
            SQLCmd.CommandText = "_FTP_File_Operations"
            SQLCmd.CommandType = CommandType.StoredProcedure
            SQLCmd.Connection = SQLCon
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@FileCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@FileNamee", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@FolderCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@FileSizee", SqlDbType.NVarChar)).Direction = ParameterDirection.Input

            SQLCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendFTP_FileData.strOpr)
            SQLCmd.Parameters("@FileCode").Value = UtilConvertCls.objConvertToDBValue(objSendFTP_FileData.intFileCode)
            SQLCmd.Parameters("@FileNamee").Value = UtilConvertCls.objConvertToDBValue(objSendFTP_FileData.strFileName)
            SQLCmd.Parameters("@FolderCode").Value = UtilConvertCls.objConvertToDBValue(objSendFTP_FileData.intFolderCode)
            ' This sends the numeric size, as the transactional version does, in the same NVarChar
            ' parameter.
            SQLCmd.Parameters("@FileSizee").Value = UtilConvertCls.objConvertToDBValue(objSendFTP_FileData.dblFileSize)

            ' The affected row count is ignored. A return of 1 only means the procedure raised no
            ' exception, even if it changed no rows.
            SQLCmd.ExecuteNonQuery()
            Return 1
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return 0
        Finally
            SQLCon.Close()
        End Try

    End Function


    ''' <summary>
    ''' Transactional twin of Sql_FTP_File_Trans. It is called once per file by the folder
    ''' transaction on the same command, which must already carry the caller's connection and
    ''' transaction.
    ''' </summary>
    Public Shared Function Sql_FTP_File_Trans_ServiceTrans(ByVal objSendCaseFileData As FTP_FileData, ByVal SQLCon As SqlClient.SqlConnection, ByVal SQLCmd As SqlClient.SqlCommand, ByVal MyTransaction As SqlClient.SqlTransaction) As Integer
        Try
            ' Clearing matters here because the previous call on this command may have been the
            ' folder procedure, with a different parameter set.
            SQLCmd.Parameters.Clear()
            SQLCmd.CommandText = "_FTP_File_Operations"
            SQLCmd.CommandType = CommandType.StoredProcedure
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@FileCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@FileNamee", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@FolderCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@FileSizee", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFileData.strOpr)
            SQLCmd.Parameters("@FileCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFileData.intFileCode)
            SQLCmd.Parameters("@FileNamee").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFileData.strFileName)
            SQLCmd.Parameters("@FolderCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFileData.intFolderCode)
            SQLCmd.Parameters("@FileSizee").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFileData.dblFileSize)
            SQLCmd.ExecuteNonQuery()

            Return 1
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            ' This rollback and close are what the folder method relies on when it returns 0
            ' straight after a failed file call.
            MyTransaction.Rollback()
            SQLCon.Close()
            Return 0
        End Try

    End Function

#End Region

#Region "Files"

    ''' <summary>
    ''' Runs one case file operation on its own connection with no transaction. It returns 1 when
    ''' the procedure raises no exception and 0 after logging one.
    ''' </summary>
    Public Shared Function Sql_File_Trans(ByVal objSendCaseFileData As CaseFileData) As Integer
        Dim SQLCon As New SqlClient.SqlConnection
        SQLCon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim SQLCmd As New SqlClient.SqlCommand
        Try
            SQLCon.Open()
            SQLCmd.CommandText = "_File_Operations"
            SQLCmd.CommandType = CommandType.StoredProcedure
            SQLCmd.Connection = SQLCon
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@CaseCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@FileCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@FileName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@FilePath", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@FileDesc", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            ' The update date goes to a DateTime parameter, so a missing date reaches the
            ' procedure through the same DB-value conversion as the other fields.
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@FileCategory", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@FolderCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@FolderName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input

            SQLCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFileData.strOpr)
            SQLCmd.Parameters("@CaseCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFileData.intCaseCode)
            SQLCmd.Parameters("@FileCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFileData.intFileCode)
            SQLCmd.Parameters("@FileName").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFileData.strFileName)
            SQLCmd.Parameters("@FilePath").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFileData.strFilePath)
            SQLCmd.Parameters("@FileDesc").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFileData.strFileDesc)
            SQLCmd.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFileData.dtmLastUpdateDate)
            SQLCmd.Parameters("@FileCategory").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFileData.intFileCategory)
            SQLCmd.Parameters("@FolderCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFileData.intFolderCode)
            ' The folder description field is what fills @FolderName; there is no separate folder
            ' name field sent.
            SQLCmd.Parameters("@FolderName").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFileData.strFolderDesc)

            SQLCmd.ExecuteNonQuery()
            Return 1
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return 0
        Finally
            SQLCon.Close()
        End Try

    End Function

    ''' <summary>
    ''' Same case file operation as Sql_File_Trans, but on the caller's command, connection and
    ''' transaction. The caller must have set these on SQLCmd beforehand, and they are unusable
    ''' after a 0.
    ''' </summary>
    Public Shared Function Sql_File_Trans_ServiceTrans(ByVal objSendCaseFileData As CaseFileData, ByVal SQLCon As SqlClient.SqlConnection, ByVal SQLCmd As SqlClient.SqlCommand, ByVal MyTransaction As SqlClient.SqlTransaction) As Integer
        Try
            ' Earlier calls on the shared command may have left another procedure's parameters, so
            ' they are removed before this set is built.
            SQLCmd.Parameters.Clear()
            SQLCmd.CommandText = "_File_Operations"
            SQLCmd.CommandType = CommandType.StoredProcedure
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@CaseCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@FileCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@FileName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@FilePath", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@FileDesc", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@FileCategory", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@FolderCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@FolderName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFileData.strOpr)
            SQLCmd.Parameters("@CaseCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFileData.intCaseCode)
            SQLCmd.Parameters("@FileCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFileData.intFileCode)
            SQLCmd.Parameters("@FileName").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFileData.strFileName)
            SQLCmd.Parameters("@FilePath").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFileData.strFilePath)
            SQLCmd.Parameters("@FileDesc").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFileData.strFileDesc)
            SQLCmd.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFileData.dtmLastUpdateDate)
            SQLCmd.Parameters("@FileCategory").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFileData.intFileCategory)
            SQLCmd.Parameters("@FolderCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFileData.intFolderCode)
            SQLCmd.Parameters("@FolderName").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFileData.strFolderDesc)

            SQLCmd.ExecuteNonQuery()
            ' Success is not committed here; the caller decides when the shared transaction
            ' commits.
            Return 1
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            ' The transaction is rolled back and the connection closed before returning 0, so
            ' nothing else run on this transaction survives the failure.
            MyTransaction.Rollback()
            SQLCon.Close()
            Return 0
        End Try

    End Function
#End Region

End Class
