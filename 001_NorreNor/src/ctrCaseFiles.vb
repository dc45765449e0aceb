' Keeps a case's documents grouped in folders. CtrFolders1 owns the folder tab. Selecting a folder
' binds that folder's pending entries into dgvExecutionMethod, where add, update and delete run
' through the edit/save/cancel controls. Add and update build an entry in FillDataObject, change
' lstCaseFileData, and mirror the change into lstCaseFileData_To_Save through FilesListManagement.
' The document file itself is copied, deleted or moved at once, both locally and, when FOnlineFTP
' is 0, through MyFtpClass. objEnumSelectedOperation, set by the add/update/delete clicks, decides
' what a save click runs, and btnMustSave tells the host there is something to persist.
Imports Common

''' <summary>
''' Two-tab control: folders on the first tab, documents of the selected folder on the second.
''' lstCaseFileData feeds the grid, and lstOrginalCaseFileData is restored on cancel.
''' lstCaseFileData_To_Save holds pending entries for every folder, keyed by strFileName and strFolderDesc.
''' </summary>
Public Class ctrCaseFiles
#Region "Members"

    ''' <summary>
    ''' Working entry. FillDataObject fills or replaces it, blnCheckIfExecutionMethodExist compares
    ''' against it, and the After*Complete methods set it to Nothing. FillExecutionMethod resets it
    ''' to a fresh object whose strOpr is "Select".
    ''' </summary>
    Dim objExecutionMethodData As CaseFileData
    Property lstCaseFileData As SerializableList(Of CaseFileData)
    Property lstCaseFileData_To_Save As SerializableList(Of CaseFileData)
    Property lstOrginalCaseFileData As SerializableList(Of CaseFileData)
    ''' <summary>
    ''' 0 means idle, 1 add, 2 update and 3 delete, as the click handlers set it. ClearForm puts it
    ''' back to 0, so a save click does nothing until add or update is clicked again.
    ''' </summary>
    Public objEnumSelectedOperation As Globals.LookUpOperationEnm = 0
    ''' <summary>
    ''' Set True only after a successful add and reset to False by Bind and BindSelectedFolder.
    ''' </summary>
    Property blnSucessOperation As Boolean
    Dim _intMyCaseID As Long?
    Dim _strCFilePath As String
    Dim _strOldFilePath As String
#End Region

#Region "Parameters"
    ''' <summary>
    ''' in case of file/document 
    ''' </summary>
    ''' <remarks></remarks>
    Property intMyCaseID As Long?
        Set(ByVal value As Long?)
            _intMyCaseID = value
            ' Forwarded so the folder control works on the same case as the documents.
            CtrFolders1.intMyCaseID = value
        End Set
        Get
            Return _intMyCaseID
        End Get
    End Property


    ''' <summary>
    ''' Full path of the file picked in btnOpenFileToSave_Click, which StoreFile copies from.
    ''' SaveFilePhysically and ChangePath overwrite it whenever they get a non-empty path.
    ''' </summary>
    Property strCFilePath As String
        Set(ByVal value As String)
            _strCFilePath = value

        End Set
        Get
            Return _strCFilePath
        End Get
    End Property

#End Region


    ''' <summary>
    ''' Every raise in this control passes True.
    ''' </summary>
    Public Event btnMustSave(ByVal blnMustSave As Boolean)



    ''' <summary>
    ''' enumFilesType must already be set, because it is handed to CtrFolders1 here. The document
    ''' tab stays disabled until a folder is selected, and all three lists start empty until Bind
    ''' supplies data.
    ''' </summary>
    Public Sub InitiateCaseFiles(ByVal FormEnm As Globals.MajorFourmEnm)

        SetRequiredColor(False)
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)
        EnableDisableTabs(False)
        lstCaseFileData = New SerializableList(Of CaseFileData)
        lstOrginalCaseFileData = New SerializableList(Of CaseFileData)
        lstCaseFileData_To_Save = New SerializableList(Of CaseFileData)

        CtrRowCounter1.CountableGrid = dgvExecutionMethod
        CtrEditDeleteAdd1.MajorFourmEnmType = FormEnm

        CtrFolders1.InitiateCaseFolder(FormEnm, enumFilesType)
        CtrFolders1.intMyCaseID = intMyCaseID

    End Sub
    ''' <summary>
    ''' True is browse mode: the grid and the add/edit/delete buttons are enabled, the note is
    ''' read-only and save/cancel are hidden. False is edit mode. txtNoteType is disabled here in
    ''' both modes, and only the file picker enables it. The picker is enabled only for Add, so
    ''' callers set objEnumSelectedOperation before calling this.
    ''' </summary>
    Private Sub EnableDisableFormObjects(ByVal iblnBool As Boolean)
        CtrEditDeleteAdd1.Enabled = iblnBool
        dgvExecutionMethod.Enabled = iblnBool
        txtNote.ReadOnly = iblnBool
        txtNoteType.Enabled = False
        CtrSaveCancle1.Visible = Not iblnBool
        If objEnumSelectedOperation = Globals.LookUpOperationEnm.Add Then
            btnOpenFileToSave.Enabled = True
        Else
            btnOpenFileToSave.Enabled = False
        End If


    End Sub
    ''' <summary>
    ''' Reads the entry at the first selected row's index in lstCaseFileData. At least one row must
    ''' be selected, or SelectedRows(0) throws.
    ''' </summary>
    Public Sub BindingData(Optional ByVal intSelectedIndex As Integer = -2)
        txtNoteType.Text = lstCaseFileData(dgvExecutionMethod.SelectedRows(0).Index).strFileName
        txtNote.Text = lstCaseFileData(dgvExecutionMethod.SelectedRows(0).Index).strFileDesc
    End Sub

    ''' <summary>
    ''' Resetting objEnumSelectedOperation to 0 here means any later save click is ignored until an
    ''' add or update click.
    ''' </summary>
    Public Sub ClearForm()
        txtNoteType.Text = ""
        txtNote.Text = ""
        dgvExecutionMethod.ClearSelection()
        dgvExecutionMethod.CurrentCell = Nothing
        objEnumSelectedOperation = 0
        SetRequiredColor(False)

    End Sub

    ''' <summary>
    ''' Rebinds the grid to lstCaseFileData and keeps the user's sort. It then takes the cancel
    ''' snapshot and clears the form, so no row is left selected. Any exception is swallowed.
    ''' </summary>
    Private Sub FillExecutionMethod(ByVal lstData As SerializableList(Of CaseFileData))
        Dim objSelectedObject As CaseFileData
        Dim objOldObject As CaseFileData
        Dim objColumn As DataGridViewColumn
        Dim strcolumnName As String = ""
        Dim objSortOrder As System.ComponentModel.ListSortDirection
        Try
            dgvExecutionMethod.ClearSelection()
            objExecutionMethodData = New CaseFileData()
            objExecutionMethodData.strOpr = "Select"
            objColumn = Nothing
            ' The sort column and direction are read before the DataSource is replaced, so
            ' SortGrid can reapply them at the end.
            objColumn = GridUtilCls.objGetSortedColumn(dgvExecutionMethod, objSortOrder)
            objSelectedObject = objExecutionMethodData
            dgvExecutionMethod.AutoGenerateColumns = False
            dgvExecutionMethod.DataSource = New SortableBindingList(Of CaseFileData)(lstCaseFileData)
            ' Because the snapshot is retaken on every rebind, cancel restores the state after the
            ' last completed add, update or delete, not the state at Bind.
            lstOrginalCaseFileData = lstCaseFileData.objDeepClone
            GridUtilCls.SortGrid(dgvExecutionMethod, objColumn, objSortOrder)
            objOldObject = objSelectedObject

            If objOldObject IsNot Nothing Then
                If lstCaseFileData.IndexOf(objOldObject) > -1 Then
                    GridUtilCls.SelectForDisplay(dgvExecutionMethod, lstCaseFileData.IndexOf(objOldObject), True)
                End If
            End If
            ClearForm()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Add fills whatever objExecutionMethodData already holds, so the caller must create it first.
    ''' Update swaps in a clone of the selected row and overwrites its editable fields. Delete takes
    ''' the selected row's own object, removes the first entry with the same strFileName from
    ''' lstCaseFileData, and drops its pending entry.
    ''' </summary>
    Public Sub FillDataObject(LookUpOperationEnum As Globals.LookUpOperationEnm)
        objExecutionMethodData.intFileCategory = enumFilesType


        Select Case LookUpOperationEnum
            Case Globals.LookUpOperationEnm.Add
                objExecutionMethodData.strOpr = "Add"
                objExecutionMethodData.intCaseCode = intMyCaseID
                objExecutionMethodData.strFileName = txtNoteType.Text
                objExecutionMethodData.strFileDesc = txtNote.Text
                objExecutionMethodData.intCreatedBy = lstLoginInfo.Item(0).intUserCode
                objExecutionMethodData.intLastUpdatedBy = lstLoginInfo.Item(0).intUserCode
                objExecutionMethodData.dtmLastUpdatedDate = UtilCls.dtmGetCurrentDateTime()
                objExecutionMethodData.intFileCategory = enumFilesType
                ' With no argument, only a target path is computed here; nothing is copied yet.
                ' For example, remote base "R/", category "Docs/", case 15, subfolder "Contracts",
                ' name "lease" and picked file "C:\in\lease.pdf" give
                ' "R/Docs/15/Contracts/lease.pdf".
                objExecutionMethodData.strFilePath = SaveFilePhysically()
                ' Source file on disk that StoreFile copies. strFilePath is the target.
                objExecutionMethodData.strFileLocalPath = strCFilePath

                ' Folder code and name come from the last folder selection in
                ' CtrFolders1_btnSelectClick.
                objExecutionMethodData.intFolderCode = intSubFolderCode
                objExecutionMethodData.strFolderDesc = lblFolderName.Text

            Case Globals.LookUpOperationEnm.Update
                objExecutionMethodData = lstCaseFileData(dgvExecutionMethod.SelectedRows(0).Index).objClone()
                objExecutionMethodData.strOpr = "Update"
                objExecutionMethodData.strFileName = txtNoteType.Text
                objExecutionMethodData.strFileDesc = txtNote.Text
                objExecutionMethodData.intFileCategory = enumFilesType
                objExecutionMethodData.intLastUpdatedBy = lstLoginInfo.Item(0).intUserCode
                ' This must run before the next line, because that call overwrites strCFilePath
                ' with the stored path.
                objExecutionMethodData.strFileLocalPath = strCFilePath
                ' The stored path is passed in, so the extension comes from it and the name from
                ' txtNoteType. An update only rewrites the recorded path, since
                ' UpdateExecutionMethod never calls StoreFile.
                objExecutionMethodData.strFilePath = SaveFilePhysically(lstCaseFileData(Me.dgvExecutionMethod.SelectedRows.Item(0).Index).strFilePath)
                objExecutionMethodData.dtmLastUpdateDate = lstCaseFileData(dgvExecutionMethod.SelectedRows(0).Index).dtmLastUpdateDate
                objExecutionMethodData.intFolderCode = intSubFolderCode
                objExecutionMethodData.strFolderDesc = lblFolderName.Text
            Case Globals.LookUpOperationEnm.Delete
                ' Not a clone, so the same object is removed from lstCaseFileData and later used
                ' for the file deletes.
                objExecutionMethodData = lstCaseFileData(dgvExecutionMethod.SelectedRows(0).Index)
                For Index = 0 To lstCaseFileData.Count - 1
                    ' Matches by name only and stops at the first hit.
                    If lstCaseFileData(Index).strFileName = objExecutionMethodData.strFileName Then
                        lstCaseFileData.RemoveAt(Index)
                        Exit For
                    End If
                Next
                FilesListManagement("Delete", objExecutionMethodData, objExecutionMethodData)
        End Select


    End Sub

    ''' <summary>
    ''' FillDataObject runs before validation because the duplicate check compares the filled entry
    ''' against the list. On any exception the form returns to browse mode and False is returned, so
    ''' the save click raises no btnMustSave.
    ''' </summary>
    Private Function AddExecutionMethod() As Boolean
        objExecutionMethodData = New CaseFileData()
        Try
            FillDataObject(Globals.LookUpOperationEnm.Add)
            If validateAllControls() Then
                ' The file is stored before either list is touched. If the copy or upload throws,
                ' the catch below runs and the entry is added nowhere.
                StoreFile(objExecutionMethodData)
                lstCaseFileData.Add(objExecutionMethodData)
                FilesListManagement("Add", objExecutionMethodData, objExecutionMethodData)
                blnSucessOperation = True
                ' The busy image shown here is hidden again by AfterInsertComplete.
                CtrSaveCancle1.blnShowAsynchronousImage(True)
                Me.Refresh()

                Me.AfterInsertComplete()
                Return True
            End If
            Return False
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            CtrSaveCancle1.blnShowAsynchronousImage(False)
            Me.Refresh()
            objExecutionMethodData = Nothing
            ClearForm()
            EnableDisableFormObjects(True)
            EnableDisableUpdateDelete(False)
            SetRequiredColor(False)
            Return False
        End Try


    End Function

    ''' <summary>
    ''' Uses the same base as SaveFilePhysically but keeps the part of the path after
    ''' CtrFolders1.strOldFolderPath, moving it under the current subfolder. For example, if
    ''' strOldFolderPath is "R/Docs/15/Old" and the path is "R/Docs/15/Old/a.pdf", then with
    ''' subfolder "New" the result is "R/Docs/15/New/a.pdf". It also overwrites strCFilePath.
    ''' </summary>
    Private Function ChangePath(ByVal filePath As String) As String
        Dim strPath As String = ""
        Dim strFileName As String = ""
        Dim strBasePath As String = ""

        strBasePath = Common.UtilCls.get_RemoteserverName()

        If filePath <> "" Then
            strCFilePath = filePath

        End If
        Dim strLocalPath = Common.UtilCls.get_LocalserverName()
        Dim strApplicationPath = System.Windows.Forms.Application.StartupPath
        Dim strRemotePath = strBasePath & strCategoryFolderName & intMyCaseID.ToString() & "/" & CtrFolders1.strSubFolderName


        ' When filePath equals strOldFolderPath, the remainder is "" and the result is the new
        ' folder path itself. The folder rename relies on this for MoveFolder.
        strFileName = strCFilePath.Replace(CtrFolders1.strOldFolderPath, "")

        Return strRemotePath & strFileName
    End Function

    ''' <summary>
    ''' Builds the target path only; StoreFile does the copy. If Path.Combine throws, the error is
    ''' logged and "" is returned.
    ''' </summary>
    Private Function SaveFilePhysically(Optional ByVal filePath As String = "") As String

        Dim strPath As String = ""
        Dim strFileName As String = ""
        Dim strBasePath As String = ""

        strBasePath = Common.UtilCls.get_RemoteserverName()

        If filePath <> "" Then
            strCFilePath = filePath

        End If

        strPath = strBasePath & strCategoryFolderName & intMyCaseID.ToString() & "/" & CtrFolders1.strSubFolderName

        Dim finalFileName As String = ""
        Dim finalPath As String = ""
        ' GetExtension includes the dot and is "" when the source has no extension.
        finalFileName = txtNoteType.Text & System.IO.Path.GetExtension(strCFilePath)
        Try
            finalPath = System.IO.Path.Combine(strPath, finalFileName)
            finalPath = finalPath.Replace("\", "/")

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)

        End Try

        Return finalPath
    End Function
    Private Function RenameFile(ByVal Path As String, ByVal NewName As String) As String
        Dim old_file As System.IO.FileInfo = Nothing

        Try
            old_file = New System.IO.FileInfo(Path)
            Try
                old_file.MoveTo(old_file.FullName)
                Return ""
            Catch ex As Exception
                MsgBox(ex.Message)
                Return ""
            End Try

        Catch ex1 As Exception
            MsgBox(ex1.Message)
            Return ""
        End Try


    End Function

    ''' <summary>
    ''' If nothing changed, the method returns to browse mode without touching the lists. The save
    ''' click still raises btnMustSave in that case.
    ''' </summary>
    Private Sub UpdateExecutionMethod()
        objExecutionMethodData = New CaseFileData()
        Try

            FillDataObject(Globals.LookUpOperationEnm.Update)

            ' The comparison reads only the name and the path, so a changed description counts too.
            If lstCaseFileData(Me.dgvExecutionMethod.CurrentRow.Index).blnCompareTwoObjects(objExecutionMethodData) AndAlso lstCaseFileData(Me.dgvExecutionMethod.CurrentRow.Index).strFileDesc = objExecutionMethodData.strFileDesc Then
                EnableDisableUpdateDelete(False)
                EnableDisableFormObjects(True)
                ClearForm()
                Return
            End If
            CtrSaveCancle1.blnShowAsynchronousImage(True)

            ' Captured before the removal so FilesListManagement can match the pending entry by
            ' the old name and folder.
            Dim objOldData As CaseFileData = lstCaseFileData(Me.dgvExecutionMethod.CurrentRow.Index)
            For Index = 0 To lstCaseFileData.Count - 1
                If lstCaseFileData(Index).strFileName = objOldData.strFileName Then
                    lstCaseFileData.RemoveAt(Index)
                    Exit For
                End If
            Next

            ' The updated entry is appended, so it moves to the end of lstCaseFileData.
            lstCaseFileData.Add(objExecutionMethodData)
            FilesListManagement("Update", objOldData, objExecutionMethodData)

            Me.Refresh()
            AfterUpdateComplete()
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try


    End Sub

    ''' <summary>
    ''' Nothing happens unless the user confirms. The list removals in FillDataObject come before
    ''' the file deletes. If a delete throws, the entry is already gone from both lists and
    ''' AfterDeleteComplete does not run.
    ''' </summary>
    Private Sub DeleteExecutedMethod()
        Try
            If (MessageShowCls.ShowDialog(Dalvatra.ConfirmDelete, "")) = DialogResult.Yes Then

                objExecutionMethodData = New CaseFileData()
                Try

                    Dim deletedObject As New SerializableList(Of CaseFileData)
                    CtrEditDeleteAdd1.blnShowAsynchronousImage(True, True)
                    Me.Refresh()


                    FillDataObject(Globals.LookUpOperationEnm.Delete)


                    ' The local copy lives at LocalserverName followed by the stored path.
                    ' File.Delete does not fail on a missing file, but it does fail on a missing
                    ' directory.
                    System.IO.File.Delete(Common.UtilCls.get_LocalserverName() & objExecutionMethodData.strFilePath)
                    RemoveFromServer(objExecutionMethodData)


                    CtrEditDeleteAdd1.blnShowAsynchronousImage(False, True)
                    AfterDeleteComplete()
                Catch ex As Exception
                    ErrorHandlercls.WriteError(ex)
                End Try
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub EnableDisableUpdateDelete(ByVal iblnFlag As Boolean)
        CtrEditDeleteAdd1.btnUpdateEnabled = iblnFlag
        CtrEditDeleteAdd1.btnDeleteEnabled = iblnFlag
    End Sub
    Private Function blnRefetchExecMethod(ByVal iintExecMethodId As Integer) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Checks run in a fixed order: first a folder must be chosen (and if not, the folder tab is
    ''' shown), then a duplicate is rejected, then an empty name. An exception falls through to the
    ''' Boolean default, False.
    ''' </summary>
    Private Function validateAllControls() As Boolean
        Try

            If lblFolderName.Text.Trim = "" Then
                MessageShowCls.ShowInfo(Dalvatra.RequiredField_Folder)
                TabControl1.SelectedTab = TabPage1
                Return False
            End If

            If blnCheckIfExecutionMethodExist() Then
                MessageShowCls.ShowInfo(Dalvatra.Exists)
                txtNoteType.Focus()
                Return False
            End If

            If txtNoteType.Text.Trim = "" Then
                MessageShowCls.ShowInfo(Dalvatra.RequiredField)
                txtNoteType.Focus()
                Return False
            End If

            Return True
        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Only the name box is marked as required.
    ''' </summary>
    Private Sub SetRequiredColor(ByVal blnYellow As Boolean)
        If blnYellow Then
            txtNoteType.BackColor = Color.LightYellow
            txtNote.BackColor = SystemColors.Control

        Else
            txtNoteType.BackColor = SystemColors.Control
            txtNote.BackColor = SystemColors.Control

        End If
        Me.Refresh()

    End Sub
    Private Sub ViewOnly()
        grpLocationInfo.Enabled = False
        CtrEditDeleteAdd1.Enabled = False
    End Sub


    ''' <summary>
    ''' The grid first shows every entry across all folders. lblFolderName is cleared, so validation
    ''' refuses an add until a folder is selected. TrackChanges is called on the pending list only.
    ''' </summary>
    Public Sub Bind(ByVal lstData As SerializableList(Of CaseFileData), lstDataFolder As SerializableList(Of FolderData))
        blnSucessOperation = False
        EnableDisableFormObjects(True)
        lblFolderName.Text = ""
        lstCaseFileData = lstData.objDeepClone
        lstOrginalCaseFileData = lstData.objDeepClone
        lstCaseFileData_To_Save = lstData.objDeepClone
        lstCaseFileData_To_Save.TrackChanges()

        FillExecutionMethod(lstCaseFileData)

        CtrFolders1.Bind(lstDataFolder)

        Try

            If lstDataFolder IsNot Nothing AndAlso lstDataFolder.Count > 0 Then

                dgvExecutionMethod.Rows(1).Selected = True
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Binds one folder's entries and leaves lstCaseFileData_To_Save untouched.
    ''' </summary>
    Public Sub BindSelectedFolder(ByVal lstData As SerializableList(Of CaseFileData))
        blnSucessOperation = False
        EnableDisableFormObjects(True)
        lstCaseFileData = lstData.objDeepClone
        lstOrginalCaseFileData = lstData.objDeepClone

        FillExecutionMethod(lstCaseFileData)

    End Sub

    ''' <summary>
    ''' Replaces the pending list without calling TrackChanges, unlike Bind.
    ''' </summary>
    Public Sub BindDataToSave(lstData As SerializableList(Of CaseFileData))

        lstCaseFileData_To_Save = lstData.objDeepClone
    End Sub
#Region "Events"
    Private Sub lsbExecutionMethod_DoubleClick(sender As Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' The operation is set to 1 before EnableDisableFormObjects so that the file picker gets
    ''' enabled. strCFilePath is cleared, so a file must be picked again.
    ''' </summary>
    Private Sub CtrEditSearchExecutionMethod_btnAddClick(sender As Object, e As System.EventArgs) Handles CtrEditDeleteAdd1.btnAddClick
        SetRequiredColor(True)
        objEnumSelectedOperation = 1
        EnableDisableFormObjects(False)
        txtNoteType.Text = ""
        txtNote.Text = ""
        strCFilePath = ""
        txtNoteType.Focus()

    End Sub

    Private Sub CtrEditSearchExecutionMethod_btnUpdateClick(sender As Object, e As System.EventArgs) Handles CtrEditDeleteAdd1.btnUpdateClick

        ' With 2 the picker stays disabled and EnableDisableFormObjects keeps txtNoteType
        ' disabled, so only the note can be edited on update.
        objEnumSelectedOperation = 2
        EnableDisableFormObjects(False)
        txtNoteType.Focus()
        SetRequiredColor(True)
    End Sub

    Private Sub CtrEditSearchExecutionMethod_btnDeleteClick(sender As Object, e As System.EventArgs) Handles CtrEditDeleteAdd1.btnDeleteClick
        objEnumSelectedOperation = 3
        DeleteExecutedMethod()
        ' Raised whether or not the delete was confirmed.
        RaiseEvent btnMustSave(True)
    End Sub

    ''' <summary>
    ''' Works only if CtrSaveCancle1.Affirm is True. The pending list is not restored here.
    ''' </summary>
    Private Sub CtrSaveCancelExecutionMethod_btnCancelClick(sender As Object, e As System.EventArgs) Handles CtrSaveCancle1.btnCancelClick
        If Me.CtrSaveCancle1.Affirm Then
            ClearForm()
            Me.EnableDisableFormObjects(True)
            EnableDisableUpdateDelete(False)

            If lstCaseFileData IsNot Nothing Then
                lstCaseFileData.Clear()
                lstCaseFileData = lstOrginalCaseFileData.objDeepClone
                FillExecutionMethod(lstCaseFileData)
            End If

        End If

    End Sub

    Private Sub CtrSaveCancelExecutionMethod_btnSaveClick(sender As Object, e As System.EventArgs) Handles CtrSaveCancle1.btnSaveClick
        ' Only 1 and 2 do anything. An add raises btnMustSave only on success, while an update
        ' always raises it.
        Select Case objEnumSelectedOperation
            Case 1
                If AddExecutionMethod() Then
                    RaiseEvent btnMustSave(True)
                End If
            Case 2
                UpdateExecutionMethod()
                RaiseEvent btnMustSave(True)
        End Select
    End Sub

    Private Sub dgvExecutionMethod_CellMouseClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvExecutionMethod.CellMouseClick

        Try

            ' Row clicks bind the selected entry. Header clicks (row -1) re-sort and try to keep
            ' the same entry selected.
            If e.RowIndex <> -1 Then
                If dgvExecutionMethod.SelectedCells.Count > 0 Then
                    EnableDisableUpdateDelete(True)
                    BindingData()
                Else
                    EnableDisableUpdateDelete(False)
                End If

            ElseIf e.RowIndex = -1 AndAlso e.ColumnIndex > -1 Then
                Dim objcolumnOrder = GridUtilCls.objGetInvertColumnOrder(dgvExecutionMethod, e.ColumnIndex)
                Dim firstSelectedObject As CaseFileData = Nothing
                If dgvExecutionMethod.SelectedRows Is Nothing OrElse dgvExecutionMethod.SelectedRows.Count = 0 Then
                    firstSelectedObject = Nothing
                Else
                    ' DataBoundItem is the CaseFileData object in the bound list, so IndexOf can
                    ' find it after sorting.
                    firstSelectedObject = dgvExecutionMethod.SelectedRows(0).DataBoundItem
                End If
                GridUtilCls.SortGrid(dgvExecutionMethod, dgvExecutionMethod.Columns(e.ColumnIndex), objcolumnOrder)


                If firstSelectedObject IsNot Nothing AndAlso lstCaseFileData.IndexOf(firstSelectedObject) > -1 Then
                    GridUtilCls.SelectForDisplay(dgvExecutionMethod, lstCaseFileData.IndexOf(firstSelectedObject), True)
                Else
                    dgvExecutionMethod.ClearSelection()
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Walks the grid rows and reads lstCaseFileData at the same index, since the grid is bound to
    ''' that list. Only the selected folder's entries are bound, so duplicates are checked within
    ''' that folder only.
    ''' </summary>
    Private Function blnCheckIfExecutionMethodExist() As Boolean

        For inIndex As Integer = 0 To dgvExecutionMethod.Rows.Count - 1
            If lstCaseFileData(inIndex).blnCompareTwoObjects(objExecutionMethodData) Then
                Return True
            End If
        Next

        Return False
    End Function
    Private Sub txtExecutionMethod_evValidating(objSender As ctrTextBox) Handles txtNoteType.evValidating

    End Sub
    ''' <summary>
    ''' Rebinding refreshes both the grid and the cancel snapshot before the form goes back to
    ''' browse mode.
    ''' </summary>
    Private Sub AfterInsertComplete()
        FillExecutionMethod(lstCaseFileData)
        CtrSaveCancle1.blnShowAsynchronousImage(False)
        Me.Refresh()
        objExecutionMethodData = Nothing
        ClearForm()
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)
        SetRequiredColor(False)
    End Sub
    Private Sub AfterUpdateComplete()
        FillExecutionMethod(lstCaseFileData)
        CtrSaveCancle1.blnShowAsynchronousImage(False)
        Me.Refresh()
        objExecutionMethodData = Nothing
        ClearForm()
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)

    End Sub
    Private Sub AfterDeleteComplete()

        FillExecutionMethod(lstCaseFileData)
        CtrEditDeleteAdd1.blnShowAsynchronousImage(False, True)
        Me.Refresh()
        objExecutionMethodData = Nothing
        ClearForm()
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)


    End Sub


    Private Sub dgvExecutionMethod_SelectionChanged(sender As Object, e As EventArgs)

        Try

            If dgvExecutionMethod.SelectedRows.Count > 0 Then
                EnableDisableUpdateDelete(True)
                BindingData()
            Else
                EnableDisableUpdateDelete(False)
            End If
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)

        End Try


    End Sub


#End Region

    ''' <summary>
    ''' The name is cut at the first dot, so "lease.v2.pdf" becomes "lease". SaveFilePhysically
    ''' later adds GetExtension's ".pdf", giving "lease.pdf". Cancelling the dialog disables
    ''' txtNoteType again.
    ''' </summary>
    Private Sub btnOpenFileToSave_Click(sender As Object, e As EventArgs) Handles btnOpenFileToSave.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then

            txtNoteType.Text = OpenFileDialog1.SafeFileName.Split("."c)(0)
            strCFilePath = OpenFileDialog1.FileName
            txtNoteType.Enabled = True
        Else
            txtNoteType.Enabled = False
        End If
    End Sub

    Private Sub btnOpenFolder_Click(sender As Object, e As EventArgs) Handles btnOpenFolder.Click

    End Sub

    Private Sub txtNoteType_TextChanged(sender As Object, e As EventArgs) Handles txtNoteType.TextChanged

    End Sub

    Private Sub CtrRowCounter1_Load(sender As Object, e As EventArgs) Handles CtrRowCounter1.Load

    End Sub

    Private Sub CtrFolders1_btnMustSave(blnMustSave As Boolean) Handles CtrFolders1.btnMustSave
        RaiseEvent btnMustSave(True)
    End Sub
    ''' <summary>
    ''' Scratch list filled by the folder select, delete and rename handlers.
    ''' </summary>
    Dim lst As New List(Of CaseFileData)
    ''' <summary>
    ''' Copied into each entry's intFileCategory and passed to CtrFolders1 by InitiateCaseFiles.
    ''' </summary>
    Public _enumFilesType As Globals.FilesTypeLocations


    Public Property enumFilesType As Globals.FilesTypeLocations
        Get
            Return _enumFilesType
        End Get
        Set(value As Globals.FilesTypeLocations)
            _enumFilesType = value
        End Set
    End Property
    Dim _strCategoryFolderName As String
    ''' <summary>
    ''' Path segment placed between the remote base and the case id in every built path.
    ''' </summary>
    Public Property strCategoryFolderName As String
        Get
            Return _strCategoryFolderName
        End Get
        Set(value As String)
            _strCategoryFolderName = value
        End Set
    End Property
    Dim _strSubFolderName As String
    Public Property strSubFolderName As String
        Get
            Return _strSubFolderName
        End Get
        Set(value As String)
            _strSubFolderName = value
        End Set
    End Property

    Dim _intSubFolderCode As Long?
    ''' <summary>
    ''' Set on folder selection and written into each added or updated entry as intFolderCode.
    ''' </summary>
    Public Property intSubFolderCode As Long?
        Get
            Return _intSubFolderCode
        End Get
        Set(value As Long?)
            _intSubFolderCode = value
        End Set
    End Property
    Public Property strOldFilePath As String
        Get
            Return _strOldFilePath
        End Get
        Set(value As String)
            _strOldFilePath = value
        End Set
    End Property
    ''' <summary>
    ''' The entries come from the pending list, not lstCaseFileData, so unsaved adds and updates in
    ''' that folder are shown. lblFolderName is set here, which satisfies the folder check in
    ''' validateAllControls.
    ''' </summary>
    Private Sub CtrFolders1_btnSelectClick(sender As Object, e As EventArgs) Handles CtrFolders1.btnSelectClick
        EnableDisableTabs(True)
        lst.Clear()
        lst = lstCaseFileData_To_Save.lstDefaultView("[strFolderDesc=(" & CtrFolders1.strSubFolderName & ") Asc]").objDeepClone
        lblFolderName.Text = CtrFolders1.strSubFolderName
        intSubFolderCode = CtrFolders1.intSubFolderCode
        strSubFolderName = CtrFolders1.strSubFolderName
        BindSelectedFolder(lst)
    End Sub

    ''' <summary>
    ''' Each entry of the deleted folder is removed from lstCaseFileData and the pending list, and
    ''' its local and server files are deleted. The third argument is ignored for "Delete". The
    ''' document tab is disabled afterwards until another folder is selected.
    ''' </summary>
    Private Sub CtrFolders1_btnDeleteClick(sender As Object, e As EventArgs) Handles CtrFolders1.btnDeleteClick
        lst.Clear()
        lst = lstCaseFileData.lstDefaultView("[strFolderDesc=(" & CtrFolders1.strSubFolderName & ") Asc]").objDeepClone
        BindSelectedFolder(lst)
        For index = 0 To lst.Count - 1
            If lst(index).strFolderDesc = CtrFolders1.strSubFolderName Then
                lstCaseFileData.Remove(lst(index))
                FilesListManagement("Delete", lst(index), objExecutionMethodData)
                System.IO.File.Delete(Common.UtilCls.get_LocalserverName() & lst(index).strFilePath)
                RemoveFromServer(lst(index))
            End If
        Next
        EnableDisableTabs(False)
    End Sub

    ''' <summary>
    ''' Handles a folder rename: the folder is moved (MoveFolder), then each file of the old folder is cloned with the new folder name and
    ''' a path from ChangePath, then replaces the old entry in both lists.
    ''' </summary>
    Private Sub CtrFolders1_btnUpdateClick(sender As Object, e As EventArgs) Handles CtrFolders1.btnUpdateClick
        ' The folder is moved before the entries are rewritten, so the new paths point into it.
        ' The filter uses the old folder name, and each rewritten entry is appended to the end of
        ' lstCaseFileData.
        MoveFolder(CtrFolders1.strOldFolderPath, ChangePath(CtrFolders1.strOldFolderPath))
        lst.Clear()
        lst = lstCaseFileData.lstDefaultView("[strFolderDesc=(" & CtrFolders1.strOldFolderName & ") Asc]").objDeepClone
        BindSelectedFolder(lst)
        For index = 0 To lst.Count - 1
            If lst(index).strFolderDesc = CtrFolders1.strOldFolderName Then
                objExecutionMethodData = lst(index).objClone()
                objExecutionMethodData.strFolderDesc = CtrFolders1.strSubFolderName
                objExecutionMethodData.strFilePath = ChangePath(lst(index).strFilePath) ' to change path from old to new in sub folder
                FilesListManagement("Update", lst(index), objExecutionMethodData)
                lstCaseFileData.Remove(lst(index))
                lstCaseFileData.Add(objExecutionMethodData)
            End If
        Next

    End Sub

    ''' <summary>
    ''' The picked file is kept at once, as a deleted one is removed at once: its local copy (LocalserverName and its
    ''' path, where the double-click opens it) and, with online files, the file server's copy through MyFtpClass.
    ''' </summary>
    Private Sub StoreFile(ByVal objFile As CaseFileData)
        ' Stored paths use "/", so they are turned into "\" for the local disk. CreateDirectory
        ' makes any missing folders and does nothing if they exist. The copy overwrites an
        ' existing file of the same name.
        Dim strLocal As String = (Common.UtilCls.get_LocalserverName() & objFile.strFilePath).Replace("/", "\")
        System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(strLocal))
        System.IO.File.Copy(objFile.strFileLocalPath, strLocal, True)
        If GlobalCls.objLicenseAndFearturs.FOnlineFTP = 0 Then
            Dim ftp As New MyFtpClass
            ' Wait blocks the UI thread until the upload ends. If Connect returns False, the
            ' upload is skipped with no message.
            If ftp.Connect() Then ftp.UploadFileAsync(objFile.strFileLocalPath, objFile.strFilePath, ftp.ConnFtpClient).Wait()
        End If
    End Sub

    ''' <summary>
    ''' Removes only the server copy; callers delete the local file themselves first.
    ''' </summary>
    Private Sub RemoveFromServer(ByVal objFile As CaseFileData)
        If GlobalCls.objLicenseAndFearturs.FOnlineFTP = 0 Then
            Dim ftp As New MyFtpClass
            If ftp.Connect() Then ftp.DeleteFileAsync(objFile.strFilePath, ftp.ConnFtpClient).Wait()
        End If
    End Sub

    ''' <summary>A renamed folder is moved at once, as its documents are kept: its local copy and, with online files, the file server's.</summary>
    Private Sub MoveFolder(ByVal strOldPath As String, ByVal strNewPath As String)
        ' Equal paths end the method at once. The local move is skipped if the old directory is
        ' missing, and Directory.Move throws if the target already exists.
        If strOldPath = strNewPath Then Exit Sub
        Dim strLocal As String = Common.UtilCls.get_LocalserverName()
        If System.IO.Directory.Exists(strLocal & strOldPath) Then System.IO.Directory.Move(strLocal & strOldPath, strLocal & strNewPath)
        If GlobalCls.objLicenseAndFearturs.FOnlineFTP = 0 Then
            Dim ftp As New MyFtpClass
            If ftp.Connect() Then ftp.MoveDirectoryAsync(strOldPath, strNewPath, ftp.ConnFtpClient).Wait()
        End If
    End Sub

    Private Sub EnableDisableTabs(ibool As Boolean)
        TabPage2.Enabled = ibool
    End Sub

    ''' <summary>
    ''' Pending changes are matched by strFileName and strFolderDesc, and only the first match is touched. Update
    ''' removes the match for objCase and appends objCaseToUpdate, while Delete only removes.
    ''' objCaseToUpdate is read only for Update, and any other opr string does nothing.
    ''' </summary>
    Private Sub FilesListManagement(ByVal opr As String, ByVal objCase As CaseFileData, ByVal objCaseToUpdate As CaseFileData)
        ' Add stores the same object that AddExecutionMethod put into lstCaseFileData.
        If opr = "Add" Then
            lstCaseFileData_To_Save.Add(objCase)
        ElseIf opr = "Update" Then

            For Index = 0 To lstCaseFileData_To_Save.Count - 1
                If lstCaseFileData_To_Save(Index).strFileName = objCase.strFileName AndAlso lstCaseFileData_To_Save(Index).strFolderDesc = objCase.strFolderDesc Then
                    lstCaseFileData_To_Save.RemoveAt(Index)
                    Exit For
                End If
            Next

            ' Appended even when no pending entry matched.
            lstCaseFileData_To_Save.Add(objCaseToUpdate)

        ElseIf opr = "Delete" Then
            For index = 0 To lstCaseFileData_To_Save.Count - 1
                If lstCaseFileData_To_Save(index).strFileName = objCase.strFileName AndAlso lstCaseFileData_To_Save(index).strFolderDesc = objCase.strFolderDesc Then
                    lstCaseFileData_To_Save.RemoveAt(index)
                    Exit For
                End If
            Next

        End If
    End Sub

    Private Sub ctrCaseFiles_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Opens on the folder tab, because documents need a selected folder.
        TabControl1.SelectedIndex = 0

    End Sub

    Public Sub Delete_AllFoldersPhysically()
        Try

            ' Exceptions are swallowed, so the caller gets no sign of a failure.
            CtrFolders1.DeleteAllFoldersPhysically()
        Catch ex As Exception

        End Try
    End Sub

    Private Async Sub dgvExecutionMethod_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvExecutionMethod.CellMouseDoubleClick
        Try

            If e.RowIndex <> -1 Then
                If dgvExecutionMethod.SelectedCells.Count > 0 Then
                    Dim ftp = New MyFtpClass
                    ' The local copy sits at LocalserverName followed by the stored path, the same
                    ' place StoreFile writes to.
                    Dim strLocalFilePath As String = Common.UtilCls.get_LocalserverName() & lstCaseFileData(dgvExecutionMethod.SelectedRows(0).Index).strFilePath
                    ' OpenFileOnClick runs before the local path is passed to Process.Start with
                    ' its slashes turned into backslashes.
                    ftp.OpenFileOnClick(lstCaseFileData(dgvExecutionMethod.SelectedRows(0).Index))
                    System.Diagnostics.Process.Start(strLocalFilePath.Replace("/", "\"))

                Else
                    EnableDisableUpdateDelete(False)
                End If


            End If
        Catch ex As Exception

        End Try

    End Sub
End Class
