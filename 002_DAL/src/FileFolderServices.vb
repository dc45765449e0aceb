' Saves a folder list's pending changes inside the caller's transaction and mirrors them locally
' and, optionally, over FTP. Folders are walked in the order lstGetChanges returns them. New and
' deleted folders get a folder-level database call and a local folder operation. Updated folders
' have their own file changes saved and applied one at a time. Every affected folder is collected
' into lstFTPFilesFolders and handed to Util_FTP in one batch at the end. Any False or exception
' stops processing and returns False without rolling back here, so the caller owns commit and
' rollback.
Imports Common

Public Class FileFolderServices
    ''' <summary>
    ''' Returns True straight away when lstFolder is Nothing; otherwise returns True only if every
    ''' database call and the FTP step succeed.
    ''' </summary>
    Public Shared Function Files_Opeartions(ByVal RelatedCode As Long?, ByVal lstFolder As SerializableList(Of FTP_FolderData), ByVal SQLCon As SqlClient.SqlConnection, ByVal SQLCmd As SqlClient.SqlCommand, ByVal MyTransaction As SqlClient.SqlTransaction) As Boolean
        Try
            Dim blnResult As Boolean = True

            If lstFolder Is Nothing Then Return True
            Dim lstFilesChanged As New SerializableList(Of FTP_FolderData)
            Dim lstFileChanged As New SerializableList(Of FTP_FileData)
            ' Holds 0, and the folder-level calls below receive it, while the folder's own
            ' intRelatedCode is set from RelatedCode.
            Dim RelatedCodeNull As New Nullable(Of Int64)
            RelatedCodeNull = 0
            lstFilesChanged = lstFolder.lstGetChanges(False)

            Dim lstFTPFilesFolders As New SerializableList(Of FTP_FolderData)
            For i As Integer = 0 To lstFilesChanged.Count - 1
                If lstFilesChanged(i).enmItemStatus = BaseData.ItemStatusEnm.NewItem Then
                    lstFilesChanged(i).intRelatedCode = RelatedCode
                    lstFilesChanged(i).strOpr = "Add"

                    ' For new and deleted folders the result is checked only after the local
                    ' operation and collection have run, so those happen even when this call
                    ' fails.
                    blnResult = CaseCls.Sql_FTP_Folder_Trans_ServiceTrans(RelatedCodeNull, lstFilesChanged(i), SQLCon, SQLCmd, MyTransaction)

                    utlc_Files.Operations(Globals.FileOperations.NewFolder, lstFilesChanged(i))

                    ' A clone is queued, so the FTP batch sees the folder as it is at this point.
                    lstFTPFilesFolders.Add(CType(lstFilesChanged(i).objClone, FTP_FolderData))

                    If blnResult = False Then
                        Return False
                    End If

                ElseIf lstFilesChanged(i).enmItemStatus = BaseData.ItemStatusEnm.UpdatedItem Then
                    lstFilesChanged(i).intRelatedCode = RelatedCode
                    lstFilesChanged(i).strOpr = "Update"

                    ' Only updated folders have their files examined; updated files are left
                    ' untouched.
                    lstFileChanged = lstFilesChanged(i).lst_FTP_Files.lstGetChanges(False)
                    For j As Integer = 0 To lstFileChanged.Count - 1
                        If lstFileChanged(j).enmItemStatus = BaseData.ItemStatusEnm.NewItem Then

                            lstFileChanged(j).intFolderCode = lstFilesChanged(i).intFolderCode
                            lstFileChanged(j).strOpr = "Add"
                            blnResult = CaseCls.Sql_FTP_File_Trans_ServiceTrans(lstFileChanged(j), SQLCon, SQLCmd, MyTransaction)
                            If blnResult = False Then Return False
                            ' The local file is added only after its database row succeeded, as
                            ' with the delete below.
                            utlc_Files.Operations(Globals.FileOperations.AddFile, lstFilesChanged(i), lstFileChanged(j))

                        ElseIf lstFileChanged(j).enmItemStatus = BaseData.ItemStatusEnm.UpdatedItem Then
                            'Nothing
                        ElseIf lstFileChanged(j).enmItemStatus = BaseData.ItemStatusEnm.DeleteItem Then

                            lstFileChanged(j).intFolderCode = lstFilesChanged(i).intFolderCode
                            lstFileChanged(j).strOpr = "Delete"
                            blnResult = CaseCls.Sql_FTP_File_Trans_ServiceTrans(lstFileChanged(j), SQLCon, SQLCmd, MyTransaction)
                            If blnResult = False Then Return False
                            utlc_Files.Operations(Globals.FileOperations.DeleteFile, lstFilesChanged(i), lstFileChanged(j))

                        End If
                    Next
                    ' An updated folder is queued for FTP only when it had at least one file
                    ' change. Updated-only files still count, though they triggered nothing else.
                    If lstFileChanged.Count > 0 Then lstFTPFilesFolders.Add(CType(lstFilesChanged(i).objClone, FTP_FolderData))
                    If blnResult = False Then
                        Return False
                    End If
                ElseIf lstFilesChanged(i).enmItemStatus = BaseData.ItemStatusEnm.DeleteItem Then
                    lstFilesChanged(i).intRelatedCode = RelatedCode
                    lstFilesChanged(i).strOpr = "Delete"

                    blnResult = CaseCls.Sql_FTP_Folder_Trans_ServiceTrans(RelatedCodeNull, lstFilesChanged(i), SQLCon, SQLCmd, MyTransaction)

                    utlc_Files.Operations(Globals.FileOperations.DeleteFolder, lstFilesChanged(i))

                    ' A deleted folder is queued as is rather than cloned.
                    lstFTPFilesFolders.Add(lstFilesChanged(i))
                End If

                If blnResult = False Then
                    Return False
                End If
            Next

            ' The FTP push runs only when FOnlineFTP is 0; otherwise blnResult is still True from
            ' the loop.
            If GlobalCls.objLicenseAndFearturs.FOnlineFTP = 0 Then
                Dim objF As New Util_FTP
                Try
                    blnResult = objF.FTP_Operations(lstFTPFilesFolders)
                Finally
                    ' Disposed in Finally so the FTP helper is released even if FTP_Operations
                    ' throws.
                    objF.Dispose()
                End Try
            End If

            If blnResult = False Then
                Return False
            Else
                Return True
            End If


        Catch ex As Exception
            ' Any exception from the database, file or FTP steps surfaces to the caller only as
            ' False.
            Return False
        End Try
    End Function

End Class
