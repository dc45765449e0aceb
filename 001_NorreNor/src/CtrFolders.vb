' A user control that holds one case's folder records in an in-memory list, shows them in a grid,
' and lets the user add, edit, delete or pick a folder. FillDataObjectFolder builds the scratch
' record objExecutionMethodDataFolders for each operation, and the Save, Cancel, Add, Update and
' Delete button handlers drive it. Results go to the host only through lstFolderData and the
' events. The host is expected to call InitiateCaseFolder and then Bind. The chosen operation is
' stored in objEnumSelectedOperationFolder, which also recolours the border. The selected grid row
' index is used directly as an index into lstFolderData throughout.
Imports System.ComponentModel
Imports Common

Public Class CtrFolders

    ''' <summary>
    ''' Raised after intSubFolderCode and strSubFolderName are set from the selected row, so the
    ''' host's handler can read them.
    ''' </summary>
    Public Event btnSelectClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    Public Event btnDeleteClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Public Event btnUpdateClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    ''' <summary>
    ''' Scratch record rebuilt for each add, update or delete and set back to Nothing by the
    ''' After*Complete methods.
    ''' </summary>
    Private objExecutionMethodDataFolders As FolderData
    ''' <summary>
    ''' Working copy that the grid is bound to and that every operation edits; lstOrginalFolderData
    ''' keeps the snapshot taken by Bind.
    ''' </summary>
    Private _lstFolderData As SerializableList(Of FolderData)
    Private _lstOrginalFolderData As SerializableList(Of FolderData)

    ''' <summary>
    ''' Public field behind the private property below; writing the field directly skips the border
    ''' recolouring that the property setter performs.
    ''' </summary>
    Public _objEnumSelectedOperationFolder As Globals.LookUpOperationEnm = Globals.LookUpOperationEnm.None
    Private _blnSucessOperation As Boolean
    Private _intMyCaseID As Long?
    Private _strCFilePath As String
    Private _strOldFilePath As String

    ''' <summary>
    ''' Raised with True after a successful add, after every update save and after a confirmed
    ''' delete, telling the host the list holds unsaved changes.
    ''' </summary>
    Public Event btnMustSave(ByVal blnMustSave As Boolean)

    ''' <summary>
    ''' Stamped onto each new or edited record's intFolderCategory; set only by the two-argument
    ''' InitiateCaseFolder or by this property.
    ''' </summary>
    Public _enumFilesType As Globals.FilesTypeLocations = Nothing

    ''' <summary>
    ''' Path segment placed between the remote server name and the case id when SaveFilePhysically
    ''' composes a folder path.
    ''' </summary>
    Private _strCategoryFolderName As String

    ''' <summary>
    ''' Set on select, update and delete so the host can tell which folder the last action touched.
    ''' </summary>
    Private _strSubFolderName As String
    Private _intSubFolderCode As Long?

    Private _strOldFolderPath As String
    Private _strOldFolderName As String


    ''' <summary>
    ''' Going through this property keeps the group border colour in step with the mode, for example
    ''' Add turns it green and ClearFormFolder's None turns it slate gray.
    ''' </summary>
    Private Property objEnumSelectedOperationFolder() As Globals.LookUpOperationEnm
        Get
            Return _objEnumSelectedOperationFolder
        End Get

        Set(Value As Globals.LookUpOperationEnm)
            _objEnumSelectedOperationFolder = Value
            Change_color_of_operations()
        End Set
    End Property
    ''' <summary>
    ''' Only the four listed operations are handled; any other value leaves the previous border
    ''' colour in place.
    ''' </summary>
    Private Sub Change_color_of_operations()
        Select Case objEnumSelectedOperationFolder
            Case Globals.LookUpOperationEnm.Add
                grpFolderInfo.BorderColor = Color.Green
                grpFolderInfo.CustomBorderColor = Color.Green
            Case Globals.LookUpOperationEnm.Update
                grpFolderInfo.BorderColor = Color.DarkKhaki
                grpFolderInfo.CustomBorderColor = Color.DarkKhaki
            Case Globals.LookUpOperationEnm.Delete
                grpFolderInfo.BorderColor = Color.Red
                grpFolderInfo.CustomBorderColor = Color.Red
            Case Globals.LookUpOperationEnm.None
                grpFolderInfo.BorderColor = Color.SlateGray
                grpFolderInfo.CustomBorderColor = Color.SlateGray
        End Select
    End Sub

    Public Property strOldFolderName As String
        Get
            Return _strOldFolderName
        End Get

        Set(Value As String)
            _strOldFolderName = Value
        End Set
    End Property

    Public Property strOldFolderPath As String
        Get
            Return _strOldFolderPath
        End Get

        Set(Value As String)
            _strOldFolderPath = Value
        End Set
    End Property

    Public Property enumFilesType As Globals.FilesTypeLocations
        Get
            Return _enumFilesType
        End Get

        Set(Value As Globals.FilesTypeLocations)
            _enumFilesType = Value
        End Set
    End Property

    Public Property strCategoryFolderName As String
        Get
            Return _strCategoryFolderName
        End Get

        Set(Value As String)
            _strCategoryFolderName = Value
        End Set
    End Property

    Public Property strSubFolderName As String
        Get
            Return _strSubFolderName
        End Get

        Set(Value As String)
            _strSubFolderName = Value
        End Set
    End Property

    Public Property intSubFolderCode As Long?
        Get
            Return _intSubFolderCode
        End Get

        Set(Value As Long?)
            _intSubFolderCode = Value
        End Set
    End Property

    Public Property strOldFilePath As String
        Get
            Return _strOldFilePath
        End Get

        Set(Value As String)
            _strOldFilePath = Value
        End Set
    End Property

    Public Property intMyCaseID() As Long?
        Get
            Return _intMyCaseID
        End Get

        Set(Value As Long?)
            _intMyCaseID = Value
        End Set
    End Property

    Public Property strCFilePath As String
        Get
            Return _strCFilePath
        End Get

        Set(Value As String)
            _strCFilePath = Value
        End Set
    End Property

    Public Property blnSucessOperation As Boolean
        Get
            Return _blnSucessOperation
        End Get

        Set(Value As Boolean)
            _blnSucessOperation = Value
        End Set
    End Property

    Public Property lstFolderData As SerializableList(Of FolderData)
        Get
            Return _lstFolderData
        End Get

        Set(Value As SerializableList(Of FolderData))
            _lstFolderData = Value
        End Set
    End Property

    Public Property lstOrginalFolderData As SerializableList(Of FolderData)
        Get
            Return _lstOrginalFolderData
        End Get

        Set(Value As SerializableList(Of FolderData))
            _lstOrginalFolderData = Value
        End Set
    End Property

    ''' <summary>
    ''' Resets the control to an empty browse state, links the row counter to the grid and passes
    ''' the form type to the edit/delete/add buttons; Bind is meant to follow with real data.
    ''' </summary>
    Public Sub InitiateCaseFolder(FormEnm As Globals.MajorFourmEnm, filetype As Globals.FilesTypeLocations)
        SetRequiredColor(False)
        EnableDisableFormObjectsFolder(True)
        EnableDisableUpdateDelete(False)
        lstFolderData = New SerializableList(Of FolderData)
        lstOrginalFolderData = New SerializableList(Of FolderData)
        CtrRowCounter1.CountableGrid = dgvExecutionMethodFolder
        CtrEditDeleteAddFolder.MajorFourmEnmType = FormEnm
        Me.enumFilesType = filetype
    End Sub

    ''' <summary>
    ''' Same reset as the overload above, but enumFilesType keeps whatever value it already had.
    ''' </summary>
    Public Sub InitiateCaseFolder(FormEnm As Globals.MajorFourmEnm)
        SetRequiredColor(False)
        EnableDisableFormObjectsFolder(True)
        EnableDisableUpdateDelete(False)
        lstFolderData = New SerializableList(Of FolderData)
        lstOrginalFolderData = New SerializableList(Of FolderData)
        CtrRowCounter1.CountableGrid = dgvExecutionMethodFolder
        CtrEditDeleteAddFolder.MajorFourmEnmType = FormEnm
    End Sub

    ''' <summary>
    ''' True gives browse mode: buttons and grid enabled, text boxes read-only, Save/Cancel hidden.
    ''' False gives edit mode, the inverse.
    ''' </summary>
    Private Sub EnableDisableFormObjectsFolder(iblnBool As Boolean)
        CtrEditDeleteAddFolder.Enabled = iblnBool
        dgvExecutionMethodFolder.Enabled = iblnBool
        txtFolderDesc.ReadOnly = iblnBool
        txtFolderName.ReadOnly = iblnBool
        CtrSaveCancleFolder.Visible = Not (iblnBool)
    End Sub


    ''' <summary>
    ''' The argument is ignored; the first selected row's index picks the record. With no selected
    ''' row, Item(0) throws, which is why both callers check the selection first and wrap the call
    ''' in Try.
    ''' </summary>
    Public Sub BindingDataFolder(Optional intSelectedIndex As Integer = -2)
        txtFolderName.Text = lstFolderData(dgvExecutionMethodFolder.SelectedRows.Item(0).Index).strFolderName
        txtFolderDesc.Text = lstFolderData(dgvExecutionMethodFolder.SelectedRows.Item(0).Index).strFolderDesc
    End Sub


    ''' <summary>
    ''' ClearSelection fires SelectionChanged with no rows, which disables Update, Delete and
    ''' Select.
    ''' </summary>
    Public Sub ClearFormFolder()
        txtFolderName.Text = ""
        txtFolderDesc.Text = ""
        dgvExecutionMethodFolder.ClearSelection()
        dgvExecutionMethodFolder.CurrentCell = Nothing
        objEnumSelectedOperationFolder = Globals.LookUpOperationEnm.None
        SetRequiredColor(False)
    End Sub

    ''' <summary>
    ''' The grid is bound to lstFolderData. The current sort column and direction are read before
    ''' rebinding and reapplied afterwards, so a refresh keeps the user's sort order. Any exception
    ''' is swallowed.
    ''' </summary>
    Private Sub FillExecutionMethodFolder(lstData As SerializableList(Of FolderData))

        Try
            dgvExecutionMethodFolder.ClearSelection()

            objExecutionMethodDataFolders = New FolderData

            Dim CurrentSortedColumn As DataGridViewColumn
            Dim strCurrentSortCriterion As ComponentModel.ListSortDirection
            CurrentSortedColumn = Nothing
            CurrentSortedColumn = GridUtilCls.objGetSortedColumn(dgvExecutionMethodFolder,
                                                                 strCurrentSortCriterion)

            dgvExecutionMethodFolder.AutoGenerateColumns = False
            ' AutoGenerateColumns is off so only the designer's columns show; a new
            ' SortableBindingList wraps the same list each time.
            dgvExecutionMethodFolder.DataSource = New SortableBindingList(Of FolderData)(lstFolderData)

            GridUtilCls.SortGrid(dgvExecutionMethodFolder, CurrentSortedColumn, strCurrentSortCriterion)

            If objExecutionMethodDataFolders IsNot Nothing Then
                If lstFolderData.IndexOf(objExecutionMethodDataFolders) > -1 Then
                    GridUtilCls.SelectForDisplay(dgvExecutionMethodFolder, lstFolderData.
                                                 IndexOf(objExecutionMethodDataFolders), True)
                End If
            End If
            ' Leaves the form empty with no row selected and the mode at None.
            ClearFormFolder()

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Precondition: objExecutionMethodDataFolders must already exist (every caller creates a New
    ''' FolderData first), and Update and Delete need a selected grid row. Add fills the record from
    ''' the text boxes and login info. Update copies the code and date from the selected row. Delete
    ''' swaps in the list item itself.
    ''' </summary>
    Public Sub FillDataObjectFolder(LookUpOperationEnum As Globals.LookUpOperationEnm)
        objExecutionMethodDataFolders.intFolderCategory = Me.enumFilesType

        Select Case LookUpOperationEnum
            Case Globals.LookUpOperationEnm.Add

                objExecutionMethodDataFolders.strOpr = "Add"
                objExecutionMethodDataFolders.strFolderName = txtFolderName.Text
                objExecutionMethodDataFolders.strFolderDesc = txtFolderDesc.Text
                objExecutionMethodDataFolders.intCaseCode = intMyCaseID
                ' Assumes GlobalCls.lstLoginInfo holds at least one entry for the current user.
                objExecutionMethodDataFolders.intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode
                objExecutionMethodDataFolders.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode
                objExecutionMethodDataFolders.dtmLastUpdatedDate = UtilCls.dtmGetCurrentDateTime()
                objExecutionMethodDataFolders.intFolderCategory = Me.enumFilesType

                ' Example: server name "S/", strCategoryFolderName "Docs/", case 12 and name "A"
                ' give "S/Docs/12/A"; a Nothing case id turns into an empty segment.
                objExecutionMethodDataFolders.strFolderPath = SaveFilePhysically("")

            Case Globals.LookUpOperationEnm.Update
                ' The old path and name are captured before the new name overwrites the record, so
                ' the host can still see what the folder was called.
                strOldFolderPath = lstFolderData(dgvExecutionMethodFolder.SelectedRows.Item(0).Index).strFolderPath
                strOldFolderName = lstFolderData(dgvExecutionMethodFolder.SelectedRows.Item(0).Index).strFolderName
                objExecutionMethodDataFolders.strOpr = "Update"
                objExecutionMethodDataFolders.intCaseCode = intMyCaseID
                objExecutionMethodDataFolders.intFolderCode = lstFolderData(dgvExecutionMethodFolder.SelectedRows.Item(0).Index).intFolderCode
                objExecutionMethodDataFolders.strFolderName = txtFolderName.Text
                ' The host reads the folder's new name here (ctrCaseFiles moves its documents under it).
                intSubFolderCode = objExecutionMethodDataFolders.intFolderCode
                strSubFolderName = objExecutionMethodDataFolders.strFolderName
                objExecutionMethodDataFolders.strFolderDesc = txtFolderDesc.Text
                objExecutionMethodDataFolders.intFolderCategory = Me.enumFilesType

                objExecutionMethodDataFolders.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode
                ' The row's existing path goes into strCFilePath, and the new path is built from
                ' the edited name; nothing on disk changes here.
                objExecutionMethodDataFolders.strFolderPath = SaveFilePhysically(lstFolderData(dgvExecutionMethodFolder.SelectedRows.Item(0).Index).strFolderPath)
                ' Keeps the row's stored last-update date instead of stamping the current time as
                ' Add does.
                objExecutionMethodDataFolders.dtmLastUpdateDate = lstFolderData(dgvExecutionMethodFolder.SelectedRows.Item(0).Index).dtmLastUpdateDate

            Case Globals.LookUpOperationEnm.Delete
                ' The scratch record becomes the list item itself, so Remove finds it and the
                ' deletion acts on the working list only, with no directory removed.
                objExecutionMethodDataFolders = lstFolderData(dgvExecutionMethodFolder.SelectedRows.Item(0).Index)
                lstFolderData.Remove(objExecutionMethodDataFolders)
                intSubFolderCode = objExecutionMethodDataFolders.intFolderCode
                strSubFolderName = objExecutionMethodDataFolders.strFolderName

        End Select

    End Sub

    ''' <summary>
    ''' The record is filled before validation, so the duplicate check compares the new name against
    ''' the list. Only a valid record is appended. On an exception, the error is logged, the form
    ''' goes back to browse mode and False is returned.
    ''' </summary>
    Private Function AddExecutionMethod() As Boolean
        objExecutionMethodDataFolders = New FolderData


        Try
            FillDataObjectFolder(Globals.LookUpOperationEnm.Add)
            If validateAllControls() Then
                lstFolderData.Add(objExecutionMethodDataFolders)
                blnSucessOperation = True

                ' The busy image is shown here and hidden again inside AfterInsertComplete after
                ' the grid is rebound.
                CtrSaveCancleFolder.blnShowAsynchronousImage(True, False)
                Me.Refresh()

                AfterInsertComplete()
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)


            CtrSaveCancleFolder.blnShowAsynchronousImage(False, False)
            Me.Refresh()
            objExecutionMethodDataFolders = Nothing
            ClearFormFolder()
            EnableDisableFormObjectsFolder(True)
            EnableDisableUpdateDelete(False)
            SetRequiredColor(False)
            Return False

        End Try
    End Function

    ''' <summary>
    ''' Only composes a string and does no file I/O. A non-empty filePath is remembered in
    ''' strCFilePath. The result is server name + category folder + case id + "/" + the current text
    ''' box name.
    ''' </summary>
    Private Function SaveFilePhysically(Optional filePath As String = "") As String
        Dim strUrdLocation As String = ""

        strUrdLocation = Common.UtilCls.get_RemoteserverName()
        If filePath <> "" Then
            strCFilePath = filePath
        End If

        Return strUrdLocation + strCategoryFolderName + intMyCaseID.ToString + "/" + txtFolderName.Text

    End Function

    ''' <summary>
    ''' Every exit returns an empty string; failures from building the FileInfo or from MoveTo are
    ''' shown to the user in a message box and not rethrown.
    ''' </summary>
    Private Function RenameFile(Path As String, NewName As String) As String


        Dim fil As System.IO.FileInfo = Nothing


        Try

            fil = New System.IO.FileInfo(Path)
            Try

                fil.MoveTo(fil.FullName)


                Return ""
            Catch ex As Exception
                MsgBox(ex.Message)

                Return ""
            End Try
        Catch ex As Exception
            MsgBox(ex.Message)

            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Builds a candidate record and compares it with the current row; if blnCompareTwoObjects says
    ''' they match, the form returns to browse mode without writing. Otherwise the edited fields are
    ''' written into the selected list item in place, so the grid shows them after rebinding.
    ''' </summary>
    Private Sub UpdateExecutionMethod()
        objExecutionMethodDataFolders = New FolderData


        Try


            FillDataObjectFolder(Globals.LookUpOperationEnm.Update)
            If lstFolderData(dgvExecutionMethodFolder.CurrentRow.Index).blnCompareTwoObjects(objExecutionMethodDataFolders) Then
                EnableDisableUpdateDelete(False)
                EnableDisableFormObjectsFolder(True)
                ClearFormFolder()
                Exit Sub
            End If
            lstFolderData(dgvExecutionMethodFolder.SelectedRows.Item(0).Index).strOpr = "Update"
            lstFolderData(dgvExecutionMethodFolder.SelectedRows.Item(0).Index).intCaseCode = intMyCaseID

            lstFolderData(dgvExecutionMethodFolder.SelectedRows.Item(0).Index).intFolderCode = lstFolderData(dgvExecutionMethodFolder.SelectedRows.Item(0).Index).intFolderCode
            lstFolderData(dgvExecutionMethodFolder.SelectedRows.Item(0).Index).strFolderName = txtFolderName.Text
            lstFolderData(dgvExecutionMethodFolder.SelectedRows.Item(0).Index).strFolderDesc = txtFolderDesc.Text
            lstFolderData(dgvExecutionMethodFolder.SelectedRows.Item(0).Index).intFolderCategory = Me.enumFilesType

            lstFolderData(dgvExecutionMethodFolder.SelectedRows.Item(0).Index).intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode

            ' The path is recomputed from the new name, and SaveFilePhysically also stores the
            ' previous path in strCFilePath.
            lstFolderData(dgvExecutionMethodFolder.SelectedRows.Item(0).Index).strFolderPath = SaveFilePhysically(lstFolderData(dgvExecutionMethodFolder.SelectedRows.Item(0).Index).strFolderPath)
            lstFolderData(dgvExecutionMethodFolder.SelectedRows.Item(0).Index).dtmLastUpdateDate = lstFolderData(dgvExecutionMethodFolder.SelectedRows.Item(0).Index).dtmLastUpdateDate

            CtrSaveCancleFolder.blnShowAsynchronousImage(True, False)
            Me.Refresh()

            AfterUpdateComplete()

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Deletes each record's directory and its contents from disk, in list order. Directory.Delete
    ''' throws when a path is missing, which stops the loop and leaves the later folders in place.
    ''' </summary>
    Public Sub DeleteAllFoldersPhysically()
        For i As Integer = 0 To lstFolderData.Count() - 1
            System.IO.Directory.Delete(lstFolderData(i).strFolderPath, True)
        Next

    End Sub

    ''' <summary>
    ''' Returns True only after the user confirms and the record has left the list. Declining the
    ''' prompt, or an exception outside the inner Try, ends the function with the default False.
    ''' </summary>
    Private Function DeleteExecutedMethod() As Boolean

        Try
            If MessageShowCls.ShowDialog(Dalvatra.ConfirmDelete, "") = DialogResult.Yes Then

                objExecutionMethodDataFolders = New FolderData

                Dim lstModifiedCollection As New SerializableList(Of FolderData)
                Try
                    CtrEditDeleteAddFolder.blnShowAsynchronousImage(True, True)
                    Me.Refresh()
                    FillDataObjectFolder(Globals.LookUpOperationEnm.Delete)

                    CtrEditDeleteAddFolder.blnShowAsynchronousImage(False, True)

                    AfterDeleteComplete()

                    Return True

                Catch ex As Exception
                    ErrorHandlercls.WriteError(ex)

                    Return False

                End Try

            End If
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Select is enabled and disabled together with Update and Delete because all three read the
    ''' selected row.
    ''' </summary>
    Private Sub EnableDisableUpdateDelete(iblnFlag As Boolean)
        CtrEditDeleteAddFolder.btnUpdateEnabled = iblnFlag
        CtrEditDeleteAddFolder.btnDeleteEnabled = iblnFlag
        btnSelectFolder.Enabled = iblnFlag
    End Sub

    Private Function blnRefetchExecMethod(ByVal iintExecMethodId As Integer) As Boolean

        Return False

    End Function

    ''' <summary>
    ''' Checks for a duplicate first (as FolderData.blnEqualsBPK decides), then for an empty or
    ''' whitespace-only name. Each failure highlights the name box, shows a message and refocuses
    ''' it; an exception yields the default False.
    ''' </summary>
    Private Function validateAllControls() As Boolean
        Try

            If blnCheckIfExecutionMethodExist() Then
                SetRequiredColor(True)
                MessageShowCls.ShowInfo(Dalvatra.Exists)

                txtFolderName.Focus()
                Return False
            End If

            If txtFolderName.Text.Trim() = "" Then
                SetRequiredColor(True)
                MessageShowCls.ShowInfo(Dalvatra.RequiredField)
                txtFolderName.Focus()
                Return False
            End If

            Return True

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' The yellowish background marks the name box as the field in error; the description box is
    ''' always reset.
    ''' </summary>
    Private Sub SetRequiredColor(ByVal blnYellow As Boolean)
        If blnYellow Then
            txtFolderName.BackColor = Color.FromArgb(229, 216, 141)
            txtFolderDesc.BackColor = SystemColors.Control
        Else
            txtFolderName.BackColor = SystemColors.Control
            txtFolderDesc.BackColor = SystemColors.Control
        End If

        Me.Refresh()

    End Sub

    Private Sub ViewOnly()

        grpFolderInfo.Enabled = False


        CtrEditDeleteAddFolder.Enabled = False

    End Sub


    ''' <summary>
    ''' Two deep clones keep the working list, the original snapshot and the caller's list
    ''' independent, so edits reach the caller only when the host reads lstFolderData. TrackChanges
    ''' runs after the grid is filled.
    ''' </summary>
    Public Sub Bind(ByVal lstData As SerializableList(Of FolderData))
        blnSucessOperation = False


        EnableDisableFormObjectsFolder(True)
        lstFolderData = lstData.objDeepClone()
        lstOrginalFolderData = lstData.objDeepClone()
        FillExecutionMethodFolder(lstFolderData)

        lstFolderData.TrackChanges()

        Try
            ' CurrentCell is Nothing when the grid is empty; the resulting exception is swallowed
            ' on purpose.
            dgvExecutionMethodFolder.CurrentCell.Selected = False
        Catch ex As Exception

        End Try

    End Sub


    Private Sub lsbExecutionMethod_DoubleClick(sender As Object, e As EventArgs)


    End Sub

    ''' <summary>
    ''' Switches to edit mode with blank fields and a green border; nothing is added until Save
    ''' validates the entry.
    ''' </summary>
    Private Sub CtrEditSearchExecutionMethod_btnAddClick(sender As Object, e As EventArgs) Handles CtrEditDeleteAddFolder.btnAddClick
        SetRequiredColor(False)
        objEnumSelectedOperationFolder = Globals.LookUpOperationEnm.Add
        EnableDisableFormObjectsFolder(False)
        txtFolderName.Text = ""
        txtFolderDesc.Text = ""
        strCFilePath = ""
        txtFolderName.Focus()
    End Sub

    Private Sub CtrEditSearchExecutionMethod_btnUpdateClick(sender As Object, e As EventArgs) Handles CtrEditDeleteAddFolder.btnUpdateClick
        ' Keeps the fields from the selected row for editing; the list changes only when Save runs
        ' UpdateExecutionMethod.
        objEnumSelectedOperationFolder = Globals.LookUpOperationEnm.Update
        EnableDisableFormObjectsFolder(False)
        txtFolderName.Focus()
        SetRequiredColor(False)

    End Sub

    ''' <summary>
    ''' Has no Handles clause; the delete button is wired to CtrEditDeleteAddFolder_btnDeleteClick
    ''' instead.
    ''' </summary>
    Private Sub CtrEditSearchExecutionMethod_btnDeleteClick(sender As Object, e As EventArgs)
        objEnumSelectedOperationFolder = Globals.LookUpOperationEnm.Delete
        DeleteExecutedMethod()
        objEnumSelectedOperationFolder = Globals.LookUpOperationEnm.None
        RaiseEvent btnMustSave(True)
    End Sub

    ''' <summary>
    ''' Does nothing unless CtrSaveCancleFolder.Affirm is True. Add and Update write to the list
    ''' only on Save, so cancelling just resets the form. The list is restored from the snapshot
    ''' only when the working list is empty.
    ''' </summary>
    Private Sub CtrSaveCancelExecutionMethod_btnCancelClick(sender As Object, e As EventArgs) Handles CtrSaveCancleFolder.btnCancelClick

        If Not CtrSaveCancleFolder.Affirm Then Exit Sub

        ClearFormFolder()
        EnableDisableFormObjectsFolder(True)

        EnableDisableUpdateDelete(False)


        If Not lstFolderData Is Nothing And lstFolderData.Count = 0 Then
            lstFolderData.Clear()

            lstFolderData = lstOrginalFolderData.objDeepClone()


            For i As Integer = 0 To lstOrginalFolderData.Count()

            Next
        End If


    End Sub

    ''' <summary>
    ''' Add raises btnMustSave only when validation passes, leaving edit mode open otherwise. Update
    ''' always raises both events, even when nothing changed. Delete and None take no action here
    ''' because deletion happens immediately on its own button.
    ''' </summary>
    Private Sub CtrSaveCancelExecutionMethod_btnSaveClick(sender As Object, e As EventArgs) Handles CtrSaveCancleFolder.btnSaveClick
        Select Case objEnumSelectedOperationFolder
            Case Globals.LookUpOperationEnm.Add

                If AddExecutionMethod() Then
                    RaiseEvent btnMustSave(True)
                Else
                    Exit Sub
                End If
            Case Globals.LookUpOperationEnm.Update
                UpdateExecutionMethod()
                RaiseEvent btnUpdateClick(sender, e)
                RaiseEvent btnMustSave(True)

            Case Else
                Exit Sub

        End Select
    End Sub

    ''' <summary>
    ''' A data-row click loads the row into the text boxes and at once reports it to the host
    ''' through btnSelectFolder_Click. A header click flips the sort, then reselects the previously
    ''' selected item by its position in lstFolderData. All exceptions are swallowed.
    ''' </summary>
    Private Sub dgvExecutionMethod_CellMouseClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvExecutionMethodFolder.CellMouseClick
        Try

            If e.RowIndex <> -1 Then
                If dgvExecutionMethodFolder.SelectedCells.Count > 0 Then
                    EnableDisableUpdateDelete(True)

                    BindingDataFolder()
                    btnSelectFolder_Click(Nothing, Nothing)
                Else
                    EnableDisableUpdateDelete(False)
                End If


            ElseIf e.RowIndex = -1 AndAlso e.ColumnIndex > -1 Then

                Dim strSortCriteria As System.ComponentModel.ListSortDirection = GridUtilCls.objGetInvertColumnOrder(dgvExecutionMethodFolder, e.ColumnIndex)

                Dim objPreviouslySelectedData As FolderData = Nothing

                If dgvExecutionMethodFolder.SelectedRows IsNot Nothing AndAlso dgvExecutionMethodFolder.SelectedRows.Count <> 0 Then

                    objPreviouslySelectedData = CType(dgvExecutionMethodFolder.SelectedRows.Item(0).DataBoundItem, FolderData)

                End If
                GridUtilCls.SortGrid(dgvExecutionMethodFolder, dgvExecutionMethodFolder.Columns(e.ColumnIndex), strSortCriteria)
                If Not objPreviouslySelectedData Is Nothing AndAlso lstFolderData.IndexOf(objPreviouslySelectedData) > -1 Then

                    GridUtilCls.SelectForDisplay(dgvExecutionMethodFolder, lstFolderData.IndexOf(objPreviouslySelectedData), True)
                Else

                    dgvExecutionMethodFolder.ClearSelection()
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub dgvExecutionMethod_CellMouseDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvExecutionMethodFolder.CellMouseDoubleClick

    End Sub

    ''' <summary>
    ''' Loops over the grid's row count while indexing lstFolderData with the same i, so the grid
    ''' must not have more rows than the list.
    ''' </summary>
    Private Function blnCheckIfExecutionMethodExist() As Boolean

        For i As Integer = 0 To dgvExecutionMethodFolder.Rows.Count - 1

            If lstFolderData(i).blnEqualsBPK(objExecutionMethodDataFolders) Then
                Return True
            End If
        Next
        Return False

    End Function

    Private Sub txtExecutionMethod_evValidating(ByVal objSender As ctrTextBox)

    End Sub

    ''' <summary>
    ''' Order matters: the grid is rebound first, then the busy image is hidden, then the scratch
    ''' record and form are reset to browse mode.
    ''' </summary>
    Private Sub AfterInsertComplete()

        FillExecutionMethodFolder(lstFolderData)

        CtrSaveCancleFolder.blnShowAsynchronousImage(False, False)
        Me.Refresh()
        objExecutionMethodDataFolders = Nothing
        ClearFormFolder()
        EnableDisableFormObjectsFolder(True)


        EnableDisableUpdateDelete(False)


        SetRequiredColor(False)

    End Sub

    ''' <summary>
    ''' Same reset as after an insert; the required colour is cleared through ClearFormFolder.
    ''' </summary>
    Private Sub AfterUpdateComplete()

        FillExecutionMethodFolder(lstFolderData)

        CtrSaveCancleFolder.blnShowAsynchronousImage(False, False)
        Me.Refresh()

        objExecutionMethodDataFolders = Nothing
        ClearFormFolder()
        EnableDisableFormObjectsFolder(True)
        EnableDisableUpdateDelete(False)
    End Sub

    ''' <summary>
    ''' Rebinding drops the removed record from the grid before the form returns to browse mode.
    ''' </summary>
    Private Sub AfterDeleteComplete()

        FillExecutionMethodFolder(lstFolderData)

        CtrEditDeleteAddFolder.blnShowAsynchronousImage(False, True)
        Me.Refresh()
        objExecutionMethodDataFolders = Nothing

        ClearFormFolder()

        EnableDisableFormObjectsFolder(True)
        EnableDisableUpdateDelete(False)

    End Sub

    ''' <summary>
    ''' Keeps the buttons and text boxes in step with the grid's selection; an empty selection only
    ''' disables the buttons.
    ''' </summary>
    Private Sub dgvExecutionMethod_SelectionChanged(sender As Object, e As EventArgs) Handles dgvExecutionMethodFolder.SelectionChanged
        Try

            If dgvExecutionMethodFolder.SelectedRows.Count > 0 Then
                EnableDisableUpdateDelete(True)
                BindingDataFolder()
            Else
                EnableDisableUpdateDelete(False)
            End If
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub

    Private Sub btnOpenFileToSave_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub btnOpenFolder_Click(sender As Object, e As EventArgs) Handles btnOpenFolderMajor.Click


    End Sub

    ''' <summary>
    ''' Needs a selected row, because Item(0) throws otherwise. The sub-folder fields are set before
    ''' the event, so the host reads the current row. When called from a cell click, the sender is
    ''' Nothing.
    ''' </summary>
    Private Sub btnSelectFolder_Click(sender As Object, e As EventArgs) Handles btnSelectFolder.Click

        intSubFolderCode = lstFolderData(dgvExecutionMethodFolder.SelectedRows.Item(0).Index).intFolderCode
        strSubFolderName = lstFolderData(dgvExecutionMethodFolder.SelectedRows.Item(0).Index).strFolderName
        RaiseEvent btnSelectClick(sender, e)

    End Sub


    ''' <summary>
    ''' The host events are raised only after a confirmed deletion that completed without an
    ''' exception.
    ''' </summary>
    Private Sub CtrEditDeleteAddFolder_btnDeleteClick(sender As Object, e As EventArgs) Handles CtrEditDeleteAddFolder.btnDeleteClick

        If DeleteExecutedMethod() Then
            RaiseEvent btnDeleteClick(sender, e)
            RaiseEvent btnMustSave(True)
        End If


    End Sub

    Private Sub CtrRowCounter1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtrRowCounter1.Load

    End Sub
End Class
