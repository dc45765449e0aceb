' Shows and saves the folders and files attached to one party through the folder control
' UC_FTP_Folders1. InitiateFileForm sets up the control and, when intPartyCode has a value,
' GetData loads that party's folders into it. The upload button passes the control's pending list
' to SaveData. SaveData writes each changed folder and file through one SQL transaction, runs the
' matching file operations, optionally sends them through Util_FTP, and commits only when the
' final result is true. MustSave keeps the form flag blnMustSave and the control's pending-changes
' label in step.
Imports Common
Imports DAL
Public Class frmPartyFiles
    ''' <summary>
    ''' Folder list that GetData loads and binds into the control.
    ''' </summary>
    Private lstFTP_FolderData As SerializableList(Of FTP_FolderData)
    Dim _SendedPartyName As String
    ''' <summary>
    ''' Party name used in the screen title, so it must be assigned before InitiateFileForm runs.
    ''' </summary>
    Public Property SendedPartyName As String
        Get
            Return _SendedPartyName
        End Get
        Set(value As String)
            _SendedPartyName = value
        End Set
    End Property

    ''' <summary>
    ''' Sets the title, configures the control for party files, then reloads data. It is called
    ''' again after a successful save so the control shows the stored state. Nothing is loaded when
    ''' intPartyCode has no value.
    ''' </summary>
    Sub InitiateFileForm()
        strSetScreenName = " ملفات " + SendedPartyName
        UC_FTP_Folders1.Initiate_UC_Folder_Files(Globals.FilesTypeLocations.Party)
        UC_FTP_Folders1.enumFilesType = Globals.FilesTypeLocations.Party
        If intPartyCode IsNot Nothing Then
            GetData()
        End If
    End Sub
    Private Sub GetData()
        Try
            ' Fetches only folders whose related code is the current party within the party file
            ' location.
            lstFTP_FolderData = CaseCls.Sql_FTP_Folder_GetByRelatedCode(intPartyCode, Globals.FilesTypeLocations.Party)
            If lstFTP_FolderData IsNot Nothing Then
                UC_FTP_Folders1.Bind(lstFTP_FolderData)
            End If
            ' Runs even when no folders were returned, so folders added later in the control are
            ' tied to this party. Any exception is swallowed and leaves the control as it was.
            UC_FTP_Folders1.intRelatedCode = intPartyCode.Value
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Every database call shares conn, cmd and tran, so all changes are committed together or not
    ''' at all.
    ''' </summary>
    Private Function SaveData(ByRef lstFolder As SerializableList(Of FTP_FolderData)) As Boolean
        Dim conn As New SqlClient.SqlConnection
        Dim blnSave As Boolean = False
        Try
            ' The transaction name is built from the user code and the current short time.
            Dim TrnName As String = "TrnFiles" + lstLoginInfo(0).intUserCode.ToString + Date.Now.ToShortTimeString
            conn.ConnectionString = objLicenseAndFearturs.ConnString
            conn.Open()
            Dim tran As SqlClient.SqlTransaction = conn.BeginTransaction(TrnName)
            Dim cmd As New SqlClient.SqlCommand
            cmd.Transaction = tran
            cmd.Connection = conn
            Dim lstSaved As New SerializableList(Of FTP_FolderData)
            Dim lstFiles As New SerializableList(Of FTP_FileData)
            Dim intDetailsCode As Long? = 0
            ' The returned items are dispatched by enmItemStatus; an item with any other status
            ' writes nothing.
            lstSaved = lstFolder.lstGetChanges(False)
            ' Collects the folders whose changes are sent to Util_FTP when the FTP step runs.
            Dim lstOnlineFTP As New SerializableList(Of FTP_FolderData)
            If lstSaved IsNot Nothing Then
                For RowIndex As Integer = 0 To lstSaved.Count - 1
                    If lstSaved(RowIndex).enmItemStatus = BaseData.ItemStatusEnm.New_ Then

                        ' A new folder is tagged with the party code and the "Add" operation
                        ' before the database call, then a clone is queued for FTP.
                        lstSaved(RowIndex).intRelatedCode = intPartyCode
                        lstSaved(RowIndex).strOpr = "Add"
                        blnSave = CaseCls.Sql_FTP_Folder_Trans_ServiceTrans(intDetailsCode, lstSaved(RowIndex), conn, cmd, tran)
                        utlc_Files.Operations(Globals.FileOperations.Add_Folder, lstSaved(RowIndex), Nothing)
                        lstOnlineFTP.Add(lstSaved(RowIndex).objClone)

                        If Not blnSave Then
                            MessageShowCls.ShowSuccess(Dalvatra.ErrorMsg)
                        End If
                    ElseIf lstSaved(RowIndex).enmItemStatus = BaseData.ItemStatusEnm.Modified Then

                        lstSaved(RowIndex).intRelatedCode = intPartyCode
                        lstSaved(RowIndex).strOpr = "Update"
                        ' For a modified folder, only its changed files are processed. New files
                        ' get the folder's code and "Add", deleted files get "Delete", and
                        ' modified files are left untouched.
                        lstFiles = lstSaved(RowIndex).lst_FTP_Files.lstGetChanges(False)
                        For i As Integer = 0 To lstFiles.Count - 1
                            If lstFiles(i).enmItemStatus = BaseData.ItemStatusEnm.New_ Then
                                lstFiles(i).intFolderCode = lstSaved(RowIndex).intFolderCode
                                lstFiles(i).strOpr = "Add"
                                blnSave = CaseCls.Sql_FTP_File_Trans_ServiceTrans(lstFiles(i), conn, cmd, tran)
                                utlc_Files.Operations(Globals.FileOperations.Add_File, lstSaved(RowIndex), lstFiles(i))
                            ElseIf lstFiles(i).enmItemStatus = BaseData.ItemStatusEnm.Modified Then

                            ElseIf lstFiles(i).enmItemStatus = BaseData.ItemStatusEnm.Deleted Then
                                lstFiles(i).intFolderCode = lstSaved(RowIndex).intFolderCode
                                lstFiles(i).strOpr = "Delete"
                                blnSave = CaseCls.Sql_FTP_File_Trans_ServiceTrans(lstFiles(i), conn, cmd, tran)
                                utlc_Files.Operations(Globals.FileOperations.Delete_File, lstSaved(RowIndex), lstFiles(i))
                            End If
                            ' A clone of the folder is queued once per changed file, so a folder
                            ' with three changed files appears three times in lstOnlineFTP.
                            lstOnlineFTP.Add(lstSaved(RowIndex).objClone)
                        Next
                        If Not blnSave Then
                            MessageShowCls.ShowSuccess(Dalvatra.ErrorMsg)
                        End If
                    ElseIf lstSaved(RowIndex).enmItemStatus = BaseData.ItemStatusEnm.Deleted Then
                        lstSaved(RowIndex).intRelatedCode = intPartyCode
                        lstSaved(RowIndex).strOpr = "Delete"
                        blnSave = CaseCls.Sql_FTP_Folder_Trans_ServiceTrans(intDetailsCode, lstSaved(RowIndex), conn, cmd, tran)
                        utlc_Files.Operations(Globals.FileOperations.Delete_Folder, lstSaved(RowIndex), Nothing)
                        ' A deleted folder is queued itself, not a clone.
                        lstOnlineFTP.Add(lstSaved(RowIndex))

                    End If
                    ' At each check, blnSave holds only the result of the latest call.
                    If Not blnSave Then
                        MessageShowCls.ShowSuccess(Dalvatra.ErrorMsg)
                    End If
                Next
            End If

            ' The FTP step runs only when FOnlineFTP is 0, and its result replaces blnSave.
            If objLicenseAndFearturs.FOnlineFTP = 0 Then
                Dim Util_FTP As New Util_FTP
                blnSave = Util_FTP.FTP_Operations(lstOnlineFTP)
                Util_FTP.Dispose()
            End If
            If Not blnSave Then
                MessageShowCls.ShowSuccess(Dalvatra.ErrorMsg)
            End If
            ' This is the only commit. On a false result or an exception nothing is committed, and
            ' Finally still closes the connection and clears the must-save state.
            If blnSave Then
                tran.Commit()
                MessageShowCls.ShowSuccess(Dalvatra.SaveSucessfully)
            End If
            Return blnSave
        Catch ex As Exception
            Return blnSave
        Finally
            conn.Close()
            MustSave(False)
        End Try
    End Function

    ''' <summary>
    ''' Resets IsOpenPartyFiles when the form closes.
    ''' </summary>
    Private Sub frmPartyFiles_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        IsOpenPartyFiles = False
    End Sub

    Private Sub btn_DB_Upload_Click(sender As Object, e As EventArgs) Handles btn_DB_Upload.Click
        Try
            ' On success the form reloads from the database and clears the pending state.
            If SaveData(UC_FTP_Folders1.lstFTP_FolderData_To_Save) Then
                InitiateFileForm()
                MustSave(False)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Relays the control's btnMustSave event into MustSave.
    ''' </summary>
    Private Sub UC_FTP_Folders1_btnMustSave(blnMustSave As Boolean) Handles UC_FTP_Folders1.btnMustSave
        Try
            MustSave(blnMustSave)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' True marks unsaved changes on both the form flag and the control label; false clears both.
    ''' </summary>
    Private Sub MustSave(bln As Boolean)
        If bln Then
            blnMustSave = True
            UC_FTP_Folders1.MustSave_Lbl_Msgs = True
        Else
            blnMustSave = False
            UC_FTP_Folders1.MustSave_Lbl_Msgs = False
        End If
    End Sub
End Class
