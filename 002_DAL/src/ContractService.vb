' ContractService saves, loads and deletes a contract's parties and its file folders. SaveContract
' runs the party and folder database calls inside one SqlTransaction on a connection it opens
' itself. It also mirrors folder and file changes to local storage through utlc_Files and queues
' folder copies for Util_FTP. The transaction commits only after the FTP step, or when that step
' is skipped. GetContractDetails and DeleteContract use separate calls without that shared
' transaction.
Imports Common
Imports System.Data.SqlClient

Public Class ContractService
    ''' <summary>
    ''' These Shared fields are not ThreadStatic, so concurrent calls to DeleteContract on different
    ''' threads share the same carrier references.
    ''' </summary>
    Private Shared objPartyCaseData As New PartyData
    Private Shared objContractMoneyData As New ContractMoneyData
    Private Shared objCaseFileData As New CaseFileData
    Private Shared objCaseFolderData As New FolderData
    Private dsResult_Parties As New DataSet

    ''' <summary>
    ''' Sends only the items that lstGetChanges reports, mapping each item's status to a strOpr. It
    ''' returns False at the first failed database call. In that case the Finally block closes the
    ''' connection without a commit, and SqlClient rolls back the open transaction on close. A
    ''' Nothing lstFolder throws inside the Try and yields False.
    ''' </summary>
    Public Shared Function SaveContract(ByVal RelatedCode As Integer, ByRef lstContractParties As SerializableList(Of PartyData), ByRef lstFolder As SerializableList(Of FTP_FolderData)) As Boolean

        Dim sqlConn As New SqlClient.SqlConnection
        Try
            Dim result As Boolean = False
            Dim strTransName As String = "MyTransContract"
            ' The transaction name joins a fixed prefix, the first logged-in user's code and the
            ' current short time. This requires GlobalCls.lstLoginInfo to hold at least one entry.
            Dim strTransactionName As String = strTransName & GlobalCls.lstLoginInfo(0).intUserCode.ToString & System.DateTime.Now.ToShortTimeString
            sqlConn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
            sqlConn.Open()
            Dim sqlTrans As SqlClient.SqlTransaction = sqlConn.BeginTransaction(strTransactionName)
            Dim sqlCmd As New SqlClient.SqlCommand
            ' The command is bound to both the transaction and the connection, and every helper
            ' below receives all three, so their statements join this one transaction.
            sqlCmd.Transaction = sqlTrans
            sqlCmd.Connection = sqlConn

            Dim lstWatcherChangesPartiesColl As New SerializableList(Of PartyData)

            lstWatcherChangesPartiesColl = lstContractParties.lstGetChanges

            ' When lstGetChanges returns Nothing, every party in the list is sent as "Add", as if
            ' the whole list were new. Otherwise only Added, Updated and Deleted items are sent.
            If Not lstWatcherChangesPartiesColl Is Nothing Then
                For i As Integer = 0 To lstWatcherChangesPartiesColl.Count - 1
                    If lstWatcherChangesPartiesColl(i).enmItemStatus = BaseData.ItemStatusEnm.Added Then
                        lstWatcherChangesPartiesColl(i).intContractCode = RelatedCode
                        lstWatcherChangesPartiesColl(i).strOpr = "Add"
                        result = ContractCls.Sql_Party_Trans_ServiceTrans(lstWatcherChangesPartiesColl(i), sqlConn, sqlCmd, sqlTrans)

                    ElseIf lstWatcherChangesPartiesColl(i).enmItemStatus = BaseData.ItemStatusEnm.Updated Then
                        lstWatcherChangesPartiesColl(i).intContractCode = RelatedCode
                        lstWatcherChangesPartiesColl(i).strOpr = "Update"
                        result = ContractCls.Sql_Party_Trans_ServiceTrans(lstWatcherChangesPartiesColl(i), sqlConn, sqlCmd, sqlTrans)
                    ElseIf lstWatcherChangesPartiesColl(i).enmItemStatus = BaseData.ItemStatusEnm.Deleted Then
                        lstWatcherChangesPartiesColl(i).intContractCode = RelatedCode
                        lstWatcherChangesPartiesColl(i).strOpr = "Delete"
                        result = ContractCls.Sql_Party_Trans_ServiceTrans(lstWatcherChangesPartiesColl(i), sqlConn, sqlCmd, sqlTrans)
                    End If
                    ' An item with any other status makes no call, so result keeps the value from
                    ' the previous iteration. That value is False on the first item.
                    If result = False Then
                        Return False
                    End If
                Next

            Else
                For i As Integer = 0 To lstContractParties.Count - 1
                    lstContractParties(i).strOpr = "Add"
                    ' The new parties take their contract's code, not a case code.
                    lstContractParties(i).intContractCode = RelatedCode
                    result = ContractCls.Sql_Party_Trans_ServiceTrans(lstContractParties(i), sqlConn, sqlCmd, sqlTrans)
                    If result = False Then
                        Return False
                    End If
                Next
            End If

            Dim lstWatcherChangesFolderColl As New SerializableList(Of FTP_FolderData)
            Dim lstWatcherChangesFileColl As New SerializableList(Of FTP_FileData)
            Dim folderID As Long? = 0

            lstWatcherChangesFolderColl = lstFolder.lstGetChanges
            ' Collects the folders whose changes Util_FTP must replay. Added and updated folders
            ' go in as clones, while deleted folders go in as the original objects.
            Dim lstFolderExcute = New SerializableList(Of FTP_FolderData)

            If Not lstWatcherChangesFolderColl Is Nothing Then
                For i As Integer = 0 To lstWatcherChangesFolderColl.Count - 1
                    If lstWatcherChangesFolderColl(i).enmItemStatus = BaseData.ItemStatusEnm.Added Then

                        lstWatcherChangesFolderColl(i).intRelatedCode = RelatedCode
                        lstWatcherChangesFolderColl(i).strOpr = "Add"
                        result = Sql_FTP_Folder_Trans_ServiceTrans(folderID, lstWatcherChangesFolderColl(i), sqlConn, sqlCmd, sqlTrans)

                        ' The local file operation and the queueing happen before result is
                        ' checked, so they run even when the database call reported failure.
                        utlc_Files.Operations(Globals.FileOperations.AddFolder, lstWatcherChangesFolderColl(i))
                        lstFolderExcute.Add(CType(lstWatcherChangesFolderColl(i).objClone(), FTP_FolderData))
                        If result = False Then
                            Return False
                        End If

                    ElseIf lstWatcherChangesFolderColl(i).enmItemStatus = BaseData.ItemStatusEnm.Updated Then
                        lstWatcherChangesFolderColl(i).intRelatedCode = RelatedCode
                        lstWatcherChangesFolderColl(i).strOpr = "Update"
                        lstWatcherChangesFileColl = lstWatcherChangesFolderColl(i).lst_FTP_Files.lstGetChanges
                        For k As Integer = 0 To lstWatcherChangesFileColl.Count - 1
                            If lstWatcherChangesFileColl(k).enmItemStatus = BaseData.ItemStatusEnm.Added Then
                                lstWatcherChangesFileColl(k).intFolderCode = lstWatcherChangesFolderColl(i).intFolderCode
                                lstWatcherChangesFileColl(k).strOpr = "Add"
                                result = Sql_FTP_File_Trans_ServiceTrans(lstWatcherChangesFileColl(k), sqlConn, sqlCmd, sqlTrans)
                                utlc_Files.Operations(Globals.FileOperations.AddFile, lstWatcherChangesFolderColl(i), lstWatcherChangesFileColl(k))

                            ElseIf lstWatcherChangesFileColl(k).enmItemStatus = BaseData.ItemStatusEnm.Updated Then

                            ElseIf lstWatcherChangesFileColl(k).enmItemStatus = BaseData.ItemStatusEnm.Deleted Then
                                lstWatcherChangesFileColl(k).intFolderCode = lstWatcherChangesFolderColl(i).intFolderCode
                                lstWatcherChangesFileColl(k).strOpr = "Delete"
                                result = Sql_FTP_File_Trans_ServiceTrans(lstWatcherChangesFileColl(k), sqlConn, sqlCmd, sqlTrans)
                                utlc_Files.Operations(Globals.FileOperations.DeleteFile, lstWatcherChangesFolderColl(i), lstWatcherChangesFileColl(k))

                            End If
                            ' This runs once per changed file, so a folder with three changed
                            ' files is queued three times. Only the last file's result is checked
                            ' after the loop.
                            lstFolderExcute.Add(CType(lstWatcherChangesFolderColl(i).objClone(), FTP_FolderData))
                        Next
                        If result = False Then
                            Return False
                        End If

                    ElseIf lstWatcherChangesFolderColl(i).enmItemStatus = BaseData.ItemStatusEnm.Deleted Then
                        lstWatcherChangesFolderColl(i).intRelatedCode = RelatedCode
                        lstWatcherChangesFolderColl(i).strOpr = "Delete"
                        result = Sql_FTP_Folder_Trans_ServiceTrans(folderID, lstWatcherChangesFolderColl(i), sqlConn, sqlCmd, sqlTrans)

                        utlc_Files.Operations(Globals.FileOperations.DeleteFolder, lstWatcherChangesFolderColl(i))
                        lstFolderExcute.Add(lstWatcherChangesFolderColl(i))
                    End If
                    If result = False Then
                        Return False
                    End If
                Next
            End If

            ' The FTP replay runs only when FOnlineFTP is False. In that case its result decides
            ' whether the commit happens. When it is skipped, the last database result decides.
            If GlobalCls.objLicenseAndFearturs.FOnlineFTP = False Then
                Dim utlFTP As New Util_FTP
                result = utlFTP.FTP_Operations(lstFolderExcute)
                utlFTP.Dispose()
            End If
            If result = True Then
                sqlTrans.Commit()
            End If


            Return True
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return False
        Finally
            sqlConn.Close()
        End Try
    End Function

    ''' <summary>
    ''' lstContractParties and lstFolder are replaced through ByRef. If an exception occurs, the
    ''' function ends without a Return, so the caller gets Nothing as the DataSet.
    ''' </summary>
    Public Shared Function GetContractDetails(ByVal intContractCode As Integer,
                                               ByVal intFileCategory As Integer,
                                               ByRef lstContractParties As Common.SerializableList(Of PartyData),
                                               ByRef lstFolder As Common.SerializableList(Of FTP_FolderData)) As DataSet
        Try
            Dim ds As New DataSet
            ' The same DataSet is handed to GetPartyByContractCode and then returned, so the
            ' caller sees whatever that call put into it.
            lstContractParties = GetPartyByContractCode(intContractCode, ds)
            lstFolder = Sql_FTP_Folder_GetByRelatedCode(intContractCode, intFileCategory)
            Return ds
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try
    End Function

    ''' <summary>
    ''' Three separate Delete calls, with no shared transaction, so a failure partway leaves the
    ''' earlier deletes in place. The contract code goes into intCaseCode for folders and files, and
    ''' Category scopes both.
    ''' </summary>
    Public Shared Sub DeleteContract(ByVal intContractCode As Integer, ByVal intFileCat As Integer, ByVal Category As Integer)
        Try
            objPartyCaseData = New PartyData
            objPartyCaseData.intContractCode = intContractCode
            objPartyCaseData.strOpr = "Delete"
            ContractCls.Sql_Party_Trans(objPartyCaseData)

            objCaseFolderData = New FolderData
            objCaseFolderData.intCaseCode = intContractCode
            objCaseFolderData.intFolderCategory = Category
            objCaseFolderData.strOpr = "Delete"
            Sql_Folder_Trans(objCaseFolderData)

            objCaseFileData = New CaseFileData
            objCaseFileData.intCaseCode = intContractCode
            objCaseFileData.intFileCategory = Category
            objCaseFileData.strOpr = "Delete"
            Sql_File_Trans(objCaseFileData)


        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub
End Class
