' Shows a record's folders and files in a Syncfusion TreeViewAdv and stages edits to them before
' they are stored. Bind deep-clones the incoming list three times: a working copy, an untouched
' original that Cancel restores, and lstFTP_FolderData_To_Save, which the tree is bound to and
' which FilesListManagement changes on every add or delete. Context-menu clicks set
' objEnumSelectedOperation and switch to edit mode. The save button then fills an object through
' FillDataObject, validates it, changes the staged list and refreshes the tree. With
' Save_Upload_Directly set, SaveDirectly writes the staged list in one SQL transaction and
' rebinds; otherwise the btnMustSave event asks the host to save.
Imports Syncfusion.Grid
Imports Syncfusion.WinForms.DataGrid.Events
Imports Syncfusion.WinForms.DataGrid
Imports Syncfusion.WinForms.DataGrid.Styles
Imports System.ComponentModel
Imports Syncfusion.Data
Imports Syncfusion.Data.Extensions
Imports Syncfusion.WinForms.Input.Enums
Imports Syncfusion.XPS

Imports Syncfusion.Windows.Forms.Tools

Imports Common.Globals

Imports Common
Imports System.IO
Imports System.Windows.Forms

Public Class UC_FTP_Folders

    Inherits UC_Base

    ''' <summary>
    ''' Folder object being built or acted on by the current operation. AddExecutionMethod,
    ''' UpdateExecutionMethod and the delete methods replace it with a new instance before calling
    ''' FillDataObject, which reads it at once. The After*Complete methods set it back to Nothing.
    ''' </summary>
    Private objExecutionMethodData As FTP_FolderData
    ''' <summary>
    ''' File object for the InsertFiles and DeleteFiles operations. For an insert it is created in
    ''' FillDataObject; for a delete it is the file selected in the tree.
    ''' </summary>
    Private objExecutionMethodData_Files As FTP_FileData
    ''' <summary>
    ''' Working copy set by Bind. It is used for the duplicate-name check and for the Count + 1
    ''' fallback folder code, and Cancel replaces it.
    ''' </summary>
    Private _lstFTP_FolderData As SerializableList(Of FTP_FolderData)
    ''' <summary>
    ''' Staged list the tree displays and SaveDirectly sends to the database. Bind turns on change
    ''' tracking for it and for each folder's file list.
    ''' </summary>
    Private _lstFTP_FolderData_To_Save As SerializableList(Of FTP_FolderData)

    ''' <summary>
    ''' Deep clone kept unchanged after Bind, so Cancel can restore the state from before any staged
    ''' edits.
    ''' </summary>
    Private _lstOrginalFTP_FolderData As SerializableList(Of FTP_FolderData)


    ''' <summary>
    ''' Current mode chosen by a menu or button click. ClearForm resets it to None, and every tree
    ''' refresh runs ClearForm, so the mode lasts for only one save.
    ''' </summary>
    Public objEnumSelectedOperation As Common.Globals.LookUpOperationEnm = 0
    Private _blnSucessOperation As Boolean
    Private _intMyCaseID As Nullable(Of Long)
    Private _strCFilePath As String
    Private _strOldFilePath As String
    Public Event btnMustSave(ByVal blnMustSave As Boolean)
    Public Event evHideParentSaveButton(ByVal blnMustSave As Boolean)
    Public _enumFilesType As FilesTypeLocations
    Private _strCategoryFolderName As String
    Private _strSubFolderName As String
    Private _intSubFolderCode As Nullable(Of Long)
    Private lst As New List(Of FTP_FolderData)
    ''' <summary>
    ''' Size in bytes of the file picked in btnOpenFileToSave_Click. It is reset to 0 when the pick
    ''' is cancelled or rejected, and FillDataObject copies it into dblFileSize.
    ''' </summary>
    Private FileSize As Nullable(Of Double)
    Private _OnlineMode As Nullable(Of Long)
    Private _mustsave_Lable As Boolean
    ''' <summary>
    ''' When True, each completed add or delete is written to the database at once by SaveDirectly
    ''' instead of waiting for the host's save.
    ''' </summary>
    Private _Save_In_Control As Boolean = False

    Public Property Save_Upload_Directly As Boolean
        Get
            Return _Save_In_Control
        End Get
        Set(value As Boolean)
            _Save_In_Control = value
        End Set
    End Property
    ''' <summary>
    ''' Showing or hiding lblMustSaveNote is a side effect of the setter. Initiate_UC_Folder_Files
    ''' hides the label directly without changing this flag.
    ''' </summary>
    Public Property MustSave_Lbl_Msgs As Boolean
        Get
            Return _mustsave_Lable
        End Get
        Set(value As Boolean)
            _mustsave_Lable = value
            lblMustSaveNote.Visible = value
        End Set
    End Property
    Public Property enumFilesType As FilesTypeLocations
        Get
            Return _enumFilesType
        End Get
        Set(value As FilesTypeLocations)
            _enumFilesType = value
        End Set
    End Property
    Public Property strSubFolderName As String
        Get
            Return _strSubFolderName
        End Get
        Set(value As String)
            _strSubFolderName = value
        End Set
    End Property
    Public Property intSubFolderCode As Nullable(Of Long)
        Get
            Return _intSubFolderCode
        End Get
        Set(value As Nullable(Of Long))
            _intSubFolderCode = value
        End Set
    End Property


    Public Property strOldFilePath() As String
        Get
            Return _strOldFilePath
        End Get
        Set(ByVal value As String)
            _strOldFilePath = value
        End Set
    End Property
    Public Property strCFilePath() As String
        Get
            Return _strCFilePath
        End Get
        Set(ByVal value As String)
            _strCFilePath = value
        End Set
    End Property

    Public Property blnSucessOperation() As Boolean
        Get
            Return _blnSucessOperation
        End Get
        Set(ByVal value As Boolean)
            _blnSucessOperation = value
        End Set
    End Property
    Public Property lstFTP_FolderData() As SerializableList(Of FTP_FolderData)
        Get
            Return _lstFTP_FolderData
        End Get
        Set(ByVal value As SerializableList(Of FTP_FolderData))
            _lstFTP_FolderData = value
        End Set
    End Property

    Public Property lstFTP_FolderData_To_Save() As SerializableList(Of FTP_FolderData)
        Get
            Return _lstFTP_FolderData_To_Save
        End Get
        Set(ByVal value As SerializableList(Of FTP_FolderData))
            _lstFTP_FolderData_To_Save = value
        End Set
    End Property

    Public Property lstOrginalFTP_FolderData() As SerializableList(Of FTP_FolderData)
        Get
            Return _lstOrginalFTP_FolderData
        End Get
        Set(ByVal value As SerializableList(Of FTP_FolderData))
            _lstOrginalFTP_FolderData = value
        End Set
    End Property
    ''' <summary>
    ''' Prepares the control for one folder category. It must run before Bind, because it sets
    ''' enumFilesType, which CreateFilePath and the SaveDirectly reload depend on.
    ''' </summary>
    Public Sub Initiate_UC_Folder_Files(FormEnm As Common.Globals.FilesTypeLocations)

        LoadTree()

        ' When FFolderSystem is 1 the menu is disabled and the method returns at once. In that
        ' case the flag, mode and list setup below is skipped, and the lists stay unset until Bind
        ' creates them.
        If GlobalCls.objLicenseAndFearturs.FFolderSystem = 1 Then
            Me.ContextMenuStripEx1.Enabled = False
            Exit Sub

        ElseIf FormEnm = FilesTypeLocations.Work Then

            If GlobalCls.objLicenseAndFearturs.FWork = 1 Then
                Me.ContextMenuStripEx1.Enabled = False

            End If

        ElseIf FormEnm = FilesTypeLocations.Company Then
            If GlobalCls.objLicenseAndFearturs.FCompany = 1 Then
                Me.ContextMenuStripEx1.Enabled = False

            End If

        ElseIf FormEnm = FilesTypeLocations.COA Then

            ' COA and Personal are both gated by the same FIN flag.
            If GlobalCls.objLicenseAndFearturs.FIN = 1 Then
                Me.ContextMenuStripEx1.Enabled = False

            End If

        ElseIf FormEnm = FilesTypeLocations.Personal Then
            If GlobalCls.objLicenseAndFearturs.FIN = 1 Then
                Me.ContextMenuStripEx1.Enabled = False

            End If
        End If


        SetRequiredColor(False)
        ' True puts the control in browse mode: the tree is enabled and the save and cancel strip
        ' is hidden.
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)
        EnableDisableTabs(False)

        Me.enumFilesType = FormEnm
        Me.lstFTP_FolderData = New SerializableList(Of FTP_FolderData)()
        Me.lstOrginalFTP_FolderData = New SerializableList(Of FTP_FolderData)()


        Me.lstFTP_FolderData_To_Save = New SerializableList(Of FTP_FolderData)()
        Me.lblMustSaveNote.Visible = False


    End Sub

    ''' <summary>
    ''' iblnBool True means browse and False means edit. Editing hides the tree from input and shows
    ''' the save and cancel strip. For InsertFiles the name box is disabled because the name comes
    ''' from the file dialog, and only then is the file-picker button enabled.
    ''' </summary>
    Private Sub EnableDisableFormObjects(ByVal iblnBool As Boolean)

        If objEnumSelectedOperation = LookUpOperationEnm.InsertFiles Then
            Me.txtNoteType.Enabled = False
        Else
            Me.txtNoteType.Enabled = True
        End If
        Me.CtrSaveCancle1.Visible = Not iblnBool
        Me.TreeViewAdv1.Enabled = iblnBool

        If objEnumSelectedOperation = LookUpOperationEnm.InsertFiles Then
            Me.btnOpenFileToSave.Enabled = True
        Else
            Me.btnOpenFileToSave.Enabled = False
        End If

        Me.CtrSaveCancle1.Refresh()

    End Sub

    Public Sub BindingData(Optional ByVal intSelectedIndex As Int32 = -2)

    End Sub

    ''' <summary>
    ''' Ends the current operation. Because the mode goes back to None, pressing save again does
    ''' nothing until a new menu action sets a mode.
    ''' </summary>
    Public Sub ClearForm()
        Me.txtNoteType.Text = ""
        Me.objEnumSelectedOperation = Common.Globals.LookUpOperationEnm.None
        SetRequiredColor(False)
    End Sub

    ''' <summary>
    ''' Whatever list is passed in, the tree is rebound to lstFTP_FolderData_To_Save. The totals are
    ''' recomputed and the form is cleared after each rebind.
    ''' </summary>
    Private Sub FillExecutionMethod(ByVal lstData As SerializableList(Of FTP_FolderData))
        Try
            ' The data source, member and relations are cleared first so the rebind starts from an
            ' empty binding.
            TreeViewAdv1.DataSource = Nothing
            TreeViewAdv1.DataMember = ""
            TreeViewAdv1.DataRelations.Clear()
            ' The member names are separated by backslashes, one per level: folder nodes show
            ' strFolderName and the file nodes below them show strFileName.
            TreeViewAdv1.DisplayMember = "strFolderName\strFileName"
            TreeViewAdv1.ChildMember = "FTP_FolderData\FTP_FileData"
            Me.TreeViewAdv1.DataSource = Me.lstFTP_FolderData_To_Save
            Me.TreeViewAdv1.Refresh()
            GetTotalSize_No()
            ClearForm()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub LoadTree()
        Try
            TreeViewAdv1.Dock = DockStyle.Fill
            TreeViewAdv1.SelectionMode = Syncfusion.Windows.Forms.Tools.TreeSelectionMode.MultiSelectAll
            TreeViewAdv1.SelectionMode = Syncfusion.Windows.Forms.Tools.TreeSelectionMode.MultiSelectAll

            ' An empty root value makes the tree treat the top-level items of the bound list as
            ' its roots.
            TreeViewAdv1.SelfRelationRootValue = ""
            TreeViewAdv1.ItemHeight = 25
            TreeViewAdv1.ShowLines = True
            TreeViewAdv1.ThemeName = ("Office2019Colorful")
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Formats a byte count in the given unit with no decimals. For example, 5,242,880 bytes with
    ''' unit "m" gives 5,242,880 / 1,048,576 = "5 MB". Any unit other than k, m, g or t falls
    ''' through and returns Nothing.
    ''' </summary>
    Private Function cnvrtTO(ByVal numBytes As Long, Optional ByVal unit As String = "m") As String
        Dim strformat As String = "N0"

        Select Case unit.ToLower
            Case "k"
                Return (numBytes / kiloB).ToString(strformat) & " KB"
            Case "m"
                Return (numBytes / megaB).ToString(strformat) & " MB"
            Case "g"
                Return (numBytes / gigaB).ToString(strformat) & " GB"
            Case "t"
                Return (numBytes / teraB).ToString(strformat) & " TB"
        End Select

    End Function
    ''' <summary>
    ''' Binary unit sizes: 1024, 1024², 1024³ and 1024⁴ bytes. They are shared with GetFileSize and
    ''' cnvrtSizeToByte.
    ''' </summary>
    Const kiloB As Long = 1024
    Const megaB As Long = kiloB * kiloB
    Const gigaB As Long = megaB * kiloB
    Const teraB As Long = gigaB * kiloB
    ''' <summary>
    ''' Turns bytes into a fractional number of the given unit. The literal divisors are the same
    ''' powers of 1024 as the constants above. An unknown unit returns 0.0.
    ''' </summary>
    Private Function cnvrtByteTosize(ByVal numBytes As Long, Optional ByVal unit As String = "m") As Double

        Select Case unit.ToLower
            Case "k"
                Dim b As Double = numBytes / 1024
                Return b
            Case "m"
                ' Example: 30,000,000 bytes / 1,048,576 ≈ 28.6 MB, which is above the 25 MB upload
                ' cap in btnOpenFileToSave_Click. Exactly 26,214,400 bytes gives 25.0, which is
                ' not above the cap, so it passes.
                Dim b As Double = numBytes / 1048576
                Return b
            Case "g"
                Dim b As Double = numBytes / 1073741824
                Return b
            Case "t"
                Dim b As Double = numBytes / 1099511627776
                Return b
        End Select

    End Function
    ''' <summary>
    ''' Turns a count of units into bytes. The multiplication is done in Long, so a result beyond
    ''' Long's range raises an OverflowException. In FTPServer_Limitation that exception is caught
    ''' and treated as refusal.
    ''' </summary>
    Private Function cnvrtSizeToByte(ByVal numBytes As Long, Optional ByVal unit As String = "m") As Double

        Select Case unit.ToLower
            Case "k"
                Dim b As Double = numBytes * kiloB

                Return b
            Case "m"
                Dim b As Double = numBytes * megaB
                Return b
            Case "g"
                Dim b As Double = numBytes * gigaB
                Return b
            Case "t"
                Dim b As Double = numBytes * teraB
                Return b
        End Select

    End Function
    ''' <summary>
    ''' Returns False when the stored total already exceeds the licensed storage size, and shows an
    ''' error in that case. Only the saved total in GlobalCls is compared with the limit.
    ''' </summary>
    Private Function FTPServer_Limitation(ByVal addsize As Long) As Boolean
        Try

            Dim totalsize As Long
            Dim limtationsize As Long
            ' FStorageUnit 2 gives a limit in GB and 3 gives one in TB. For any other value
            ' limtationsize stays 0, so any stored total above zero is refused without a message.
            Select Case CInt(GlobalCls.objLicenseAndFearturs.FStorageUnit)

                Case 2

                    limtationsize = cnvrtSizeToByte(GlobalCls.objLicenseAndFearturs.FTpSizeLimitation, "g")

                Case 3

                    limtationsize = cnvrtSizeToByte(GlobalCls.objLicenseAndFearturs.FTpSizeLimitation, "t")

            End Select
            ' The unit of the stored total is read from its description text, and TB is checked
            ' first. If none of the three phrases appears, totalsize stays 0 and the check passes.
            If GlobalCls.Setting_dblTotalSizeSaved_Desc.Contains("Size In TB") Then

                totalsize = cnvrtSizeToByte(GlobalCls.Setting_dblTotalSizeSaved, "t")

            ElseIf GlobalCls.Setting_dblTotalSizeSaved_Desc.Contains("Size In GB") Then
                totalsize = cnvrtSizeToByte(GlobalCls.Setting_dblTotalSizeSaved, "g")

            ElseIf GlobalCls.Setting_dblTotalSizeSaved_Desc.Contains("Size In MB") Then

                totalsize = cnvrtSizeToByte(GlobalCls.Setting_dblTotalSizeSaved, "m")

            End If

            ' Example: a limit of 5 GB is 5,368,709,120 bytes. A stored total of 6 GB is
            ' 6,442,450,944 bytes, which is larger, so the GB message is shown and False is
            ' returned.
            If totalsize > limtationsize Then
                Select Case CInt(GlobalCls.objLicenseAndFearturs.FStorageUnit)

                    Case 2

                        MessageShowCls.ShowError("you Exceed the limitation of data storage " & GlobalCls.objLicenseAndFearturs.FTpSizeLimitation.ToString & " GB")

                    Case 3

                        MessageShowCls.ShowError("you Exceed the limitation of data storage " & GlobalCls.objLicenseAndFearturs.FTpSizeLimitation.ToString & " TB")


                End Select

                Return False
            Else


                Return True
            End If
        Catch ex As Exception
            ' Any failure here, including a unit overflow, also blocks the upload.
            Return False

        End Try


    End Function
    ''' <summary>
    ''' Copies form input into objExecutionMethodData or objExecutionMethodData_Files according to
    ''' the operation. Callers must assign objExecutionMethodData first, because the line below
    ''' writes to it before any branch runs.
    ''' </summary>
    Public Sub FillDataObject(ByVal LookUpOperationEnum As Common.Globals.LookUpOperationEnm)

        objExecutionMethodData.intFolderCategory = enumFilesType
        Select Case LookUpOperationEnum

            Case Common.Globals.LookUpOperationEnm.InsertFiles

                ' With no selection, or with a file selected, the new empty folder object from the
                ' caller is kept. The new file then gets no folder name and falls back to the
                ' computed code below.
                If TreeViewAdv1.SelectedItem Is Nothing Then


                Else

                    If TypeOf TreeViewAdv1.SelectedItem Is FTP_FolderData Then
                        ' When a folder is selected, the folder object itself replaces the
                        ' placeholder, so the file inherits the folder's name, code and server
                        ' path.
                        objExecutionMethodData = TreeViewAdv1.SelectedItem
                    End If

                End If
                objExecutionMethodData_Files = New FTP_FileData
                objExecutionMethodData_Files.strOpr = "Add"
                objExecutionMethodData_Files.strFileName = txtNoteType.Text

                objExecutionMethodData_Files.strFolderName = objExecutionMethodData.strFolderName

                If objExecutionMethodData.intFolderCode Is Nothing Then
                    ' Fallback code: with 3 folders in the working list, the new file gets folder
                    ' code 4.
                    objExecutionMethodData_Files.intFolderCode = lstFTP_FolderData.Count + 1
                Else
                    objExecutionMethodData_Files.intFolderCode = objExecutionMethodData.intFolderCode

                End If


                objExecutionMethodData_Files.dblFileSize = FileSize
                ' strExistingFilePath holds the local file the user picked, and strFilePath holds
                ' the server folder it goes into.
                objExecutionMethodData_Files.strExistingFilePath = Me.strCFilePath

                objExecutionMethodData_Files.strFilePath = objExecutionMethodData.strFolderPath


                objExecutionMethodData_Files.enumIsUpdated = 0

            Case Common.Globals.LookUpOperationEnm.DeleteFiles
                ' The selected tree item is cast to a file. If a folder is selected instead, the
                ' cast throws, and DeleteExecutedMethod_File logs the error without changing
                ' anything.
                objExecutionMethodData_Files = CType(TreeViewAdv1.SelectedItem, FTP_FileData)

                objExecutionMethodData_Files.strOpr = "Delete"

            Case Common.Globals.LookUpOperationEnm.Insert
                objExecutionMethodData.strOpr = "Add"

                objExecutionMethodData.intRelatedCode = intRelatedCode

                objExecutionMethodData.intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode
                objExecutionMethodData.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode


                objExecutionMethodData.intFolderCategory = enumFilesType

                ' CreateFilePath reads txtNoteType, so the folder's server path is built from the
                ' name just typed.
                objExecutionMethodData.strFolderPath = CreateFilePath()
                objExecutionMethodData.intFolderCode = intSubFolderCode

                objExecutionMethodData.strFolderName = txtNoteType.Text



            ' Update stamps the user, category, path and code on a new object. It does not pass
            ' through FilesListManagement, so the staged list is not changed here.
            Case Common.Globals.LookUpOperationEnm.Update
                objExecutionMethodData.strOpr = "Update"

                objExecutionMethodData.intFolderCategory = enumFilesType


                objExecutionMethodData.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode

                objExecutionMethodData.strFolderPath = Me.strCFilePath


                objExecutionMethodData.intFolderCode = intSubFolderCode

            Case Common.Globals.LookUpOperationEnm.Delete
                ' Delete uses the selected folder itself. FilesListManagement then removes that
                ' same object from the staged list the tree is bound to.
                objExecutionMethodData = CType(TreeViewAdv1.SelectedItem, FTP_FolderData)

        End Select

    End Sub


    ''' <summary>
    ''' Insert-folder path: fill, validate, then add the folder to the working list and the staged
    ''' list and refresh. Validation failure returns False without leaving edit mode, so the user
    ''' can correct the name. An exception logs the error and returns to browse mode.
    ''' </summary>
    Private Function AddExecutionMethod() As Boolean
        objExecutionMethodData = New Common.FTP_FolderData()
        Try
            FillDataObject(Common.Globals.LookUpOperationEnm.Insert)
            If validateAllControls() Then
                Me.lstFTP_FolderData.Add(Me.objExecutionMethodData)
                FilesListManagement("Add", objExecutionMethodData, Nothing)

                Me.blnSucessOperation = True
                CtrSaveCancle1.blnShowAsynchronousImage(True, False)
                Me.Refresh()
                AfterInsertComplete()
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Common.ErrorHandlercls.WriteError(ex)
            Me.CtrSaveCancle1.blnShowAsynchronousImage(False, False)
            Me.Refresh()
            Me.objExecutionMethodData = Nothing
            ClearForm()
            EnableDisableFormObjects(True)
            EnableDisableUpdateDelete(False)
            SetRequiredColor(False)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Insert-file path. The file is added only to the chosen folder's file list in the staged
    ''' list, matched by folder name. The working list is not changed.
    ''' </summary>
    Private Function AddExecutionMethod_File() As Boolean
        objExecutionMethodData = New Common.FTP_FolderData()
        Try
            FillDataObject(Common.Globals.LookUpOperationEnm.InsertFiles)
            If validateAllControls() Then

                FilesListManagement("AddFiles", objExecutionMethodData, objExecutionMethodData_Files)

                Me.blnSucessOperation = True
                CtrSaveCancle1.blnShowAsynchronousImage(True, False)
                Me.Refresh()
                AfterInsertComplete()
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Common.ErrorHandlercls.WriteError(ex)
            Me.CtrSaveCancle1.blnShowAsynchronousImage(False, False)
            Me.Refresh()
            Me.objExecutionMethodData = Nothing
            ClearForm()
            EnableDisableFormObjects(True)
            EnableDisableUpdateDelete(False)
            SetRequiredColor(False)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Builds the server path "/&lt;major folder&gt;/&lt;category
    ''' number&gt;/&lt;intRelatedCode&gt;/&lt;name&gt;&lt;extension&gt;" with forward slashes.
    ''' Example: with major folder "Docs", category 2, related code 15, name "Contract" and a picked
    ''' path "C:\x\a.pdf", the result is "/Docs/2/15/Contract.pdf".
    ''' </summary>
    Private Function CreateFilePath(Optional filePath As String = "") As String

        Dim sequrality As String = ""
        Dim filestr As String = ""


        Dim AddrLocal As String = Common.UtilCls.get_LocalServerAddress()
        Dim majorfoldername As String = Common.UtilCls.get_MajorFolderName()


        ' A non-empty argument replaces strCFilePath, which also supplies the extension below.
        If filePath <> "" Then
            strCFilePath = filePath
        End If


        sequrality = "\" & majorfoldername & "\" & CInt(enumFilesType) & "\" & intRelatedCode.ToString & "\"



        Dim filename As String = ""
        Dim str As String = ""


        filename = txtNoteType.Text & Path.GetExtension(strCFilePath)

        Try

            ' sequrality already ends with a backslash, so Combine only appends the file name.
            str = Path.Combine(sequrality, filename)

            str = str.Replace("\", "/")
        Catch ex As Exception
            Common.ErrorHandlercls.WriteError(ex)

        End Try

        Return str

    End Function
    ''' <summary>
    ''' Full local path: the local server address, then the stored folder path, then the file name,
    ''' with every forward slash turned into a backslash.
    ''' </summary>
    Private Shared Function GetFilePath_Offline(ByVal folderpath As String, ByVal flname As String, RelatedCode As String) As String

        Dim fullname As String = ""

        fullname = Common.UtilCls.get_LocalServerAddress() & folderpath & "\" & flname
        Dim path As String = ""
        Try
            path = fullname
            path = path.Replace("/", "\")

        Catch ex As Exception
            Common.ErrorHandlercls.WriteError(ex)

        End Try

        Return path


    End Function

    Private Function RenameFile(ByVal Path As String, ByVal NewName As String) As String
        Dim File As FileInfo = Nothing
        Try
            File = New FileInfo(Path)
            Try
                File.MoveTo(File.FullName)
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
    ''' Fills the update object and refreshes the tree. It does no validation and gives no failure
    ''' result to the save handler.
    ''' </summary>
    Private Sub UpdateExecutionMethod()
        objExecutionMethodData = New Common.FTP_FolderData()
        Try
            FillDataObject(Common.Globals.LookUpOperationEnm.Update)
            CtrSaveCancle1.blnShowAsynchronousImage(True, False)
            Me.AfterUpdateComplete()
        Catch ex As Exception
            Common.ErrorHandlercls.WriteError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The outer Try swallows anything the inner handler does not. A failed folder delete is logged
    ''' and leaves both the tree and the mode unchanged.
    ''' </summary>
    Private Sub DeleteExecutedMethod()
        Try
            objExecutionMethodData = New Common.FTP_FolderData()
            Try
                Dim lstExecutionMethodTemp As New SerializableList(Of FTP_FolderData)()
                Me.Refresh()
                FillDataObject(Common.Globals.LookUpOperationEnm.Delete)
                FilesListManagement("Delete", objExecutionMethodData, Nothing)
                AfterDeleteComplete()
            Catch ex As Exception
                Common.ErrorHandlercls.WriteError(ex)
            End Try
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Asks for its own confirmation. When called from tsmDeleteFile_Click, which has already
    ''' confirmed, the user therefore answers twice.
    ''' </summary>
    Private Sub DeleteExecutedMethod_File()
        Try

            If MessageShowCls.ShowDialog(Dalvatra.ConfirmDelete, "") = DialogResult.Yes Then
                objExecutionMethodData = New Common.FTP_FolderData
                Try
                    Dim lstExecutionMethodTemp As New SerializableList(Of FTP_FolderData)()
                    Me.Refresh()
                    FillDataObject(Common.Globals.LookUpOperationEnm.DeleteFiles)
                    FilesListManagement("DeleteFiles", objExecutionMethodData, objExecutionMethodData_Files)
                    AfterDeleteComplete()
                Catch ex As Exception
                    Common.ErrorHandlercls.WriteError(ex)
                End Try
            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Sub EnableDisableUpdateDelete(ByVal iblnFlag As Boolean)

    End Sub

    Private Function blnRefetchExecMethod(ByVal iintExecMethodId As Int32) As Boolean
        Return False

    End Function

    ''' <summary>
    ''' The duplicate check runs before the empty-name check. Because FillDataObject has already
    ''' copied the text, a blank name is only reported if no existing item has a blank name. If an
    ''' exception occurs, the function ends without a Return and yields False.
    ''' </summary>
    Private Function validateAllControls() As Boolean
        Try
            If blnCheckIfExecutionMethodExist() Then
                MessageShowCls.ShowInfo(Dalvatra.Exists)
                txtNoteType.Focus()
                Return False
            End If

            If txtNoteType.Text.Trim() = "" Then
                MessageShowCls.ShowInfo(Dalvatra.RequiredField)
                txtNoteType.Focus()
                Return False
            End If

            Return True
        Catch ex As Exception
        End Try
    End Function

    Private Sub SetRequiredColor(ByVal blnYellow As Boolean)

        If blnYellow Then
            Me.txtNoteType.BackColor = System.Drawing.Color.LightYellow
        Else
            Me.txtNoteType.BackColor = System.Drawing.SystemColors.Control
        End If
        Refresh()
    End Sub
    Private Sub ViewOnly()
        grpLocationInfo.Enabled = False
    End Sub

    ''' <summary>
    ''' Loads a new data set and resets all three lists. Nothing gives null input a special path: it
    ''' produces empty lists. TrackChanges is switched on for each folder's file list and for the
    ''' staged list, so later adds and removes can be told apart when Files_Opeartions writes them.
    ''' </summary>
    Public Sub Bind(ByVal lstData As SerializableList(Of FTP_FolderData))

        Me.blnSucessOperation = False
        Me.EnableDisableFormObjects(True)
        Try
            If lstData IsNot Nothing Then


                ' Each list gets its own deep clone, so edits to the staged or working copy never
                ' reach the original that Cancel restores.
                Me.lstFTP_FolderData = lstData.objDeepClone()
                Me.lstOrginalFTP_FolderData = lstData.objDeepClone()
                lstFTP_FolderData_To_Save = lstData.objDeepClone
                For i As Int32 = 0 To lstFTP_FolderData_To_Save.Count - 1
                    lstFTP_FolderData_To_Save(i).lst_FTP_Files.TrackChanges()
                Next
            Else
                lstFTP_FolderData_To_Save = New SerializableList(Of FTP_FolderData)

                Me.lstFTP_FolderData = New SerializableList(Of FTP_FolderData)()
                Me.lstOrginalFTP_FolderData = New SerializableList(Of FTP_FolderData)()
            End If

            Me.lstFTP_FolderData_To_Save.TrackChanges()
            Me.FillExecutionMethod(Me.lstFTP_FolderData_To_Save)
            Me.Refresh()
        Catch ex As Exception

        End Try


    End Sub


    ''' <summary>
    ''' Replaces the working and original lists with clones of lstData. The tree is rebound to the
    ''' existing staged list, so the display does not change to lstData.
    ''' </summary>
    Public Sub BindSelectedFolder(ByVal lstData As SerializableList(Of FTP_FolderData))

        Me.blnSucessOperation = False
        Me.EnableDisableFormObjects(True)
        Me.lstFTP_FolderData = lstData.objDeepClone()
        Me.lstOrginalFTP_FolderData = lstData.objDeepClone()
        Me.FillExecutionMethod(Me.lstFTP_FolderData_To_Save)
    End Sub
    ''' <summary>
    ''' Replaces the staged list only. There is no TrackChanges call and no tree refresh, so the
    ''' tree keeps showing the previous list until the next FillExecutionMethod.
    ''' </summary>
    Public Sub BindDataToSave(ByVal lstData As SerializableList(Of FTP_FolderData))


        lstFTP_FolderData_To_Save = lstData.objDeepClone
    End Sub
    Private Sub lsbExecutionMethod_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Enters folder-insert mode with an empty name and no picked file. tsmAddFolder_Click does the
    ''' same and also sets the label and hides the file picker.
    ''' </summary>
    Private Sub CtrEditSearchExecutionMethod_btnAddClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.SetRequiredColor(True)
        Me.objEnumSelectedOperation = Common.Globals.LookUpOperationEnm.Insert
        EnableDisableFormObjects(False)
        txtNoteType.Text = ""
        strCFilePath = ""
        Me.txtNoteType.Focus()

    End Sub

    Private Sub CtrEditSearchExecutionMethod_btnUpdateClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.objEnumSelectedOperation = Common.Globals.LookUpOperationEnm.Update
        EnableDisableFormObjects(False)
        Me.txtNoteType.Focus()
        Me.SetRequiredColor(True)
    End Sub

    Private Sub CtrEditDeleteAdd2_btnAddClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CtrEditDeleteAdd2_btnDeleteClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CtrEditSearchExecutionMethod_btnDeleteClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.objEnumSelectedOperation = Common.Globals.LookUpOperationEnm.Delete
        Me.DeleteExecutedMethod()
        RaiseEvent btnMustSave(True)
    End Sub

    ''' <summary>
    ''' Cancel is acted on only when CtrSaveCancle1.Affirm is True. The working list is rebuilt from
    ''' the untouched original and passed to Bind, which reclones all three lists and restarts
    ''' change tracking, discarding every staged edit.
    ''' </summary>
    Private Sub CtrSaveCancelExecutionMethod_btnCancelClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CtrSaveCancle1.btnCancelClick
        If CtrSaveCancle1.Affirm Then
            Me.ClearForm()
            EnableDisableFormObjects(True)
            EnableDisableUpdateDelete(False)
            If (Me.lstFTP_FolderData IsNot Nothing) Then
                Me.lstFTP_FolderData.Clear()
                Me.lstFTP_FolderData = Me.lstOrginalFTP_FolderData.objDeepClone()
                Me.Bind(Me.lstFTP_FolderData)
            End If
            RaiseEvent btnMustSave(False)
            RaiseEvent evHideParentSaveButton(False)
        End If

    End Sub

    ''' <summary>
    ''' Runs the pending operation chosen earlier by a menu click. SaveDirectly follows only after a
    ''' successful insert, and for updates it is not called. Both events are raised so the host
    ''' marks unsaved data and shows its own save button again.
    ''' </summary>
    Private Sub CtrSaveCancelExecutionMethod_btnSaveClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CtrSaveCancle1.btnSaveClick
        Select Case Me.objEnumSelectedOperation
            Case Common.Globals.LookUpOperationEnm.Insert
                If AddExecutionMethod() = True Then

                    RaiseEvent btnMustSave(True)
                    SaveDirectly()

                    RaiseEvent evHideParentSaveButton(False)

                End If
            Case Common.Globals.LookUpOperationEnm.Update
                Me.UpdateExecutionMethod()
                RaiseEvent btnMustSave(True)
                RaiseEvent evHideParentSaveButton(False)
            Case Common.Globals.LookUpOperationEnm.InsertFiles

                If AddExecutionMethod_File() = True Then
                    RaiseEvent btnMustSave(True)
                    SaveDirectly()
                    RaiseEvent evHideParentSaveButton(False)


                End If
        End Select

    End Sub

    ''' <summary>
    ''' For a folder insert, a folder of the same name in the working list counts as a duplicate.
    ''' For a file insert, a file of the same name in any folder counts, not just the target folder.
    ''' An empty working list always returns False.
    ''' </summary>
    Private Function blnCheckIfExecutionMethodExist() As Boolean

        For i As Integer = 0 To lstFTP_FolderData.Count - 1
            If (objEnumSelectedOperation = Common.Globals.LookUpOperationEnm.Insert _
                AndAlso Me.lstFTP_FolderData.Item(i).strFolderName = objExecutionMethodData.strFolderName) Then
                Return True
            ElseIf objEnumSelectedOperation = Common.Globals.LookUpOperationEnm.InsertFiles Then

                If lstFTP_FolderData.Item(i).lst_FTP_Files IsNot Nothing Then
                    For j As Integer = 0 To lstFTP_FolderData.Item(i).lst_FTP_Files.Count - 1
                        ' The file object exists only during InsertFiles. This exit avoids
                        ' comparing against Nothing when it is missing.
                        If objExecutionMethodData_Files Is Nothing Then
                            Exit For
                        End If
                        If lstFTP_FolderData.Item(i).lst_FTP_Files(j).strFileName = objExecutionMethodData_Files.strFileName Then

                            Return True
                        End If

                    Next


                End If
            End If

        Next
        Return False

    End Function


    Private Sub txtExecutionMethod_evValidating(ByVal objSender As ctrTextBox) Handles txtNoteType.evValidating
    End Sub

    ''' <summary>
    ''' Shared tail of both insert paths: rebind the tree, hide the busy image, drop the operation
    ''' object and go back to browse mode with the highlight removed.
    ''' </summary>
    Private Sub AfterInsertComplete()
        Me.FillExecutionMethod(Me.lstFTP_FolderData)
        CtrSaveCancle1.blnShowAsynchronousImage(False, False)
        Me.Refresh()
        objExecutionMethodData = Nothing
        ClearForm()
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)
        SetRequiredColor(False)

    End Sub

    Private Sub AfterUpdateComplete()
        Me.FillExecutionMethod(Me.lstFTP_FolderData)
        CtrSaveCancle1.blnShowAsynchronousImage(False, False)
        Me.Refresh()
        objExecutionMethodData = Nothing
        ClearForm()
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)

    End Sub

    Private Sub AfterDeleteComplete()
        Me.FillExecutionMethod(Me.lstFTP_FolderData)
        Me.Refresh()
        objExecutionMethodData = Nothing
        ClearForm()
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)
    End Sub


    ''' <summary>
    ''' Picks the file to upload. Its name goes into txtNoteType, its full local path into
    ''' strCFilePath and its byte length into FileSize. The size checks run only when FOnlineFTP is
    ''' 0: more than 25 MB, or a failed storage check, clears all three. Whatever the outcome, the
    ''' name box ends disabled.
    ''' </summary>
    Private Sub btnOpenFileToSave_Click(sender As System.Object, e As System.EventArgs) Handles btnOpenFileToSave.Click

        If (OpenFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK) Then

            Me.txtNoteType.Text = OpenFileDialog1.SafeFileName

            Me.strCFilePath = OpenFileDialog1.FileName
            Me.txtNoteType.Enabled = True
            FileSize = (New FileInfo(OpenFileDialog1.FileName).Length)
            If GlobalCls.objLicenseAndFearturs.FOnlineFTP = 0 Then

                If cnvrtByteTosize(FileSize, "m") > 25 Then
                    Me.txtNoteType.Text = ""
                    Me.strCFilePath = ""
                    FileSize = 0
                    Me.txtNoteType.Enabled = False

                    MessageShowCls.ShowError("Max file Size To Upload is 25 MB")
                ElseIf FTPServer_Limitation(FileSize) = False Then
                    Me.txtNoteType.Text = ""
                    Me.strCFilePath = ""
                    FileSize = 0
                    Me.txtNoteType.Enabled = False

                End If
            End If
            Me.txtNoteType.Enabled = False

        Else
            FileSize = 0
            Me.txtNoteType.Enabled = False
        End If
    End Sub

    Private Sub btnOpenFolder_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub txtNoteType_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtNoteType.TextChanged

    End Sub

    Private Sub CtrRowCounter1_Load(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub CtrFolders1_btnMustSave(ByVal blnMustSave As Boolean)

        RaiseEvent btnMustSave(True)

    End Sub

    Private Sub CtrFolders1_btnDeleteClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub EnableDisableTabs(ByVal ibool As Boolean)

    End Sub

    ''' <summary>
    ''' Applies one staged change to lstFTP_FolderData_To_Save. "Add" appends a folder and "Delete"
    ''' removes the given folder object. "AddFiles" appends the file to the first folder whose name
    ''' matches; if no name matches, nothing is added and no error is raised.
    ''' </summary>
    Private Sub FilesListManagement(ByVal opr As String, ByVal objCase As Common.FTP_FolderData, ByVal objFile As Common.FTP_FileData)
        If opr = "Add" Then
            Me.lstFTP_FolderData_To_Save.Add(objCase)

        ElseIf opr = "Delete" Then
            Me.lstFTP_FolderData_To_Save.Remove(objCase)
        ElseIf opr = "AddFiles" Then

            For i As Integer = 0 To Me.lstFTP_FolderData_To_Save.Count - 1
                If Me.lstFTP_FolderData_To_Save.Item(i).strFolderName = objCase.strFolderName Then
                    Me.lstFTP_FolderData_To_Save.Item(i).lst_FTP_Files.Add(objFile)
                    Exit Sub

                End If

            Next
        ElseIf opr = "DeleteFiles" Then

            ' Files are found by folder name and then file name. The matched entry is not removed
            ' by index: Remove is given objFile, which is the object selected in the bound tree.
            For i As Integer = 0 To Me.lstFTP_FolderData_To_Save.Count - 1
                If Me.lstFTP_FolderData_To_Save.Item(i).strFolderName = objFile.strFolderName Then
                    For j As Integer = 0 To Me.lstFTP_FolderData_To_Save.Item(i).lst_FTP_Files.Count - 1
                        If Me.lstFTP_FolderData_To_Save.Item(i).lst_FTP_Files.Item(j).strFileName = objFile.strFileName Then
                            Me.lstFTP_FolderData_To_Save.Item(i).lst_FTP_Files.Remove(objFile)
                            Exit For
                        End If
                    Next
                End If

            Next

        End If

    End Sub
    Private Sub UC_FTP_Folders_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub TreeNavigator1_Click(sender As System.Object, e As System.EventArgs)


    End Sub



    ''' <summary>
    ''' Switches the form to entering a folder name. The host's save button is hidden while the
    ''' control's own save and cancel strip is in use.
    ''' </summary>
    Private Sub tsmAddFolder_Click(sender As System.Object, e As System.EventArgs) Handles tsmAddFolder.Click
        RaiseEvent evHideParentSaveButton(True)
        Me.CtrMyLabel1.strSetLabelText = "إسم الملف"
        Me.btnOpenFileToSave.Visible = False
        Me.SetRequiredColor(True)
        Me.objEnumSelectedOperation = Common.Globals.LookUpOperationEnm.Insert
        EnableDisableFormObjects(False)
        txtNoteType.Text = ""
        strCFilePath = ""
        Me.txtNoteType.Focus()

    End Sub

    ''' <summary>
    ''' Deletes the selected file after confirmation and saves at once when Save_Upload_Directly is
    ''' set.
    ''' </summary>
    Private Sub tsmDeleteFile_Click(sender As System.Object, e As System.EventArgs) Handles tsmDeleteFile.Click

        If MessageShowCls.ShowDialog(Dalvatra.ConfirmDelete, "") = Windows.Forms.DialogResult.Yes Then
            Me.objEnumSelectedOperation = Common.Globals.LookUpOperationEnm.DeleteFiles
            Me.DeleteExecutedMethod_File()
            RaiseEvent btnMustSave(True)
            SaveDirectly()
            RaiseEvent evHideParentSaveButton(False)

        End If

    End Sub

    ''' <summary>
    ''' Unlike the file and save paths, this does not raise evHideParentSaveButton afterwards.
    ''' </summary>
    Private Sub tsmDeleteFolder_Click(sender As System.Object, e As System.EventArgs) Handles tsmDeleteFolder.Click
        If MessageShowCls.ShowDialog(Dalvatra.ConfirmDelete, "") = Windows.Forms.DialogResult.Yes Then

            Me.objEnumSelectedOperation = Common.Globals.LookUpOperationEnm.Delete
            Me.DeleteExecutedMethod()
            RaiseEvent btnMustSave(True)
            SaveDirectly()
        End If
    End Sub

    ''' <summary>
    ''' Where the screen keeps no save of its own for its files (Save_Upload_Directly, the vouchers' files tabs), each
    ''' change is stored at once: rows, local copy and server through FileFolderServices in one transaction; then the
    ''' folders are read back.
    ''' </summary>
    Private Sub SaveDirectly()
        If Not Save_Upload_Directly Then Exit Sub
        Dim conn As New SqlClient.SqlConnection(GlobalCls.objLicenseAndFearturs.ConnString)
        Try
            conn.Open()
            ' The rows, local copy and server file go through one transaction, committed only when
            ' Files_Opeartions reports success. On failure there is no commit, and the connection
            ' is closed in Finally.
            Dim tran As SqlClient.SqlTransaction = conn.BeginTransaction()
            Dim cmd As New SqlClient.SqlCommand With {.Connection = conn, .Transaction = tran}
            If DAL.FileFolderServices.Files_Opeartions(intRelatedCode, lstFTP_FolderData_To_Save, conn, cmd, tran) Then
                tran.Commit()
                ' Reloading from the database replaces all three lists, and Bind restarts change
                ' tracking, so the changes just stored are not sent again.
                Bind(DAL.CaseCls.Sql_FTP_Folder_GetByRelatedCode(intRelatedCode, enumFilesType))
                RaiseEvent btnMustSave(False)
            Else
                MessageShowCls.ShowError(Dalvatra.ErrorMsg)
            End If
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        Finally
            conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Enters file-insert mode and opens the file dialog at once. The chosen file's name fills the
    ''' name box, and the user confirms with save.
    ''' </summary>
    Private Sub tsmAddFile_Click(sender As System.Object, e As System.EventArgs) Handles tsmAddFile.Click
        RaiseEvent evHideParentSaveButton(True)
        Me.CtrMyLabel1.strSetLabelText = "إسم المستند"
        Me.btnOpenFileToSave.Visible = True
        Me.SetRequiredColor(True)
        Me.objEnumSelectedOperation = Common.Globals.LookUpOperationEnm.InsertFiles
        EnableDisableFormObjects(False)
        txtNoteType.Text = ""
        strCFilePath = ""
        Me.txtNoteType.Focus()

        btnOpenFileToSave_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Items 0 to 4 are hidden first and then shown according to the selection: none shows 0; a
    ''' folder shows 0, 1 and 2; a file shows 3 and 4; anything else shows 3.
    ''' </summary>
    Private Sub ContextMenuStripEx1_Opening(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStripEx1.Opening
        ContextMenuStripEx1.Items(0).Visible = False
        ContextMenuStripEx1.Items(1).Visible = False
        ContextMenuStripEx1.Items(2).Visible = False
        ContextMenuStripEx1.Items(3).Visible = False
        ContextMenuStripEx1.Items(4).Visible = False

        If TreeViewAdv1.SelectedItem Is Nothing Then

            ContextMenuStripEx1.Items(0).Visible = True

            Exit Sub
        End If

        If TypeOf TreeViewAdv1.SelectedItem Is FTP_FolderData Then

            ContextMenuStripEx1.Items(0).Visible = True
            ContextMenuStripEx1.Items(1).Visible = True
            ContextMenuStripEx1.Items(2).Visible = True

        ElseIf TypeOf TreeViewAdv1.SelectedItem Is FTP_FileData Then


            ContextMenuStripEx1.Items(3).Visible = True
            ContextMenuStripEx1.Items(4).Visible = True

            If GlobalCls.objLicenseAndFearturs.FOnlineFTP = 0 Then
                ContextMenuStripEx1.Items(4).Visible = True

            End If
        Else

            ContextMenuStripEx1.Items(3).Visible = True

        End If

    End Sub

    Private Sub TreeViewAdv1_NodeMouseClick(sender As System.Object, e As Syncfusion.Windows.Forms.Tools.TreeViewAdvMouseClickEventArgs) Handles TreeViewAdv1.NodeMouseClick


    End Sub

    ''' <summary>
    ''' Counts the files and adds up their sizes over all folders in the staged list. For example,
    ''' two folders with files of 1,000,000 and 572,864 bytes show a count of 2 and a size of 1.50
    ''' MB. Any exception leaves both boxes with their previous text.
    ''' </summary>
    Private Sub GetTotalSize_No()
        Try

            Dim TotalNo As Int32 = 0
            Dim TotalSizef As ULong = 0
            For l As Int32 = 0 To Me.lstFTP_FolderData_To_Save.Count - 1

                TotalNo += Me.lstFTP_FolderData_To_Save.Item(l).lst_FTP_Files.Count
                For i As Int32 = 0 To Me.lstFTP_FolderData_To_Save.Item(l).lst_FTP_Files.Count - 1

                    TotalSizef += Me.lstFTP_FolderData_To_Save.Item(l).lst_FTP_Files.Item(i).dblFileSize
                Next

            Next
            txtRecord_Count.Text = TotalNo
            txtRecord_Size.Text = GetFileSize(TotalSizef)

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Picks the largest unit the size reaches and formats it with two decimals. The hex bounds are
    ''' the unit sizes: &amp;H400 = 1024, &amp;H100000 = 1024², &amp;H40000000 = 1024³ and
    ''' &amp;H10000000000 = 1024⁴. Example: 1,572,864 bytes falls in the MB band, and 1,572,864 /
    ''' 1,048,576 gives "1.50 MB".
    ''' </summary>
    Public Shared Function GetFileSize(ByVal TheSize As ULong) As String

        Try

            Select Case TheSize


                Case Is >= &H10000000000

                    Return FormatNumber(TheSize / teraB, 2) & " TB"

                Case &H40000000 To &HFFFFFFFFFF

                    Return FormatNumber(TheSize / gigaB, 2) & " GB"
                Case &H100000 To &H3FFFFFFF

                    Return FormatNumber(TheSize / megaB, 2) & " MB"
                Case &H400 To &HFFFFF

                    Return FormatNumber(TheSize / kiloB, 2) & " KB"
                Case &H0 To &H3FF

                    Return FormatNumber(TheSize, 2) & " bytes"
                Case Else
                    Return ""

            End Select

        Catch

            Return ""

        End Try

    End Function
    ''' <summary>
    ''' Opens a file node. CheckIfFileExits decides the branch on the local path from
    ''' GetFilePath_Offline: 1 means a local copy exists, 0 means it does not, and anything else
    ''' gives the permission message. When FOnlineFTP is 0, the user may fetch the file again, and a
    ''' missing copy is fetched first. Otherwise an existing copy is opened directly, and a missing
    ''' one does nothing.
    ''' </summary>
    Private Sub TreeViewAdv1_NodeMouseDoubleClick(sender As System.Object, e As Syncfusion.Windows.Forms.Tools.TreeViewAdvMouseClickEventArgs) Handles TreeViewAdv1.NodeMouseDoubleClick

        If TypeOf TreeViewAdv1.SelectedItem Is FTP_FolderData Then
            Exit Sub
        End If
        Dim Path As String = ""
        Dim PathOnline As String = ""
        Dim objSelectedFile As FTP_FileData = CType(TreeViewAdv1.SelectedItem, FTP_FileData)

        Path = GetFilePath_Offline(objSelectedFile.strFilePath, objSelectedFile.strFileName, 0)

        Dim intIsExit As Integer = CInt(utlc_Files.CheckIfFileExits(Path))

        If intIsExit = 1 Then

            If GlobalCls.objLicenseAndFearturs.FOnlineFTP = 0 Then
                If MessageShowCls.ShowDialog(" يوجد هناك نسخة لهذا الملف هل تريد تحميله مرة اخرى؟  ", "") = Windows.Forms.DialogResult.Yes Then
                    ' In this branch the variable named Path holds the forward-slash server form
                    ' and PathOnline holds the local backslash form. The download gets the local
                    ' form first, and the local form is then opened.
                    Path = GetPathFile(False, objSelectedFile.strFilePath, objSelectedFile.strFileName)
                    PathOnline = GetPathFile(True, objSelectedFile.strFilePath, objSelectedFile.strFileName)

                    Dim ftp As Util_FTP = New Util_FTP()
                    If ftp.DownloadFile_Single(PathOnline, Path) Then
                        Process.Start(PathOnline)
                    End If
                    ftp.Dispose()


                Else
                    PathOnline = GetPathFile(True, objSelectedFile.strFilePath, objSelectedFile.strFileName)
                    Process.Start(PathOnline)
                End If
            Else
                Process.Start(Path)
            End If


        ElseIf intIsExit = 0 Then
            If GlobalCls.objLicenseAndFearturs.FOnlineFTP = 0 Then

                Path = GetPathFile(False, objSelectedFile.strFilePath, objSelectedFile.strFileName)
                PathOnline = GetPathFile(True, objSelectedFile.strFilePath, objSelectedFile.strFileName)

                Dim ftp As Util_FTP = New Util_FTP()
                If ftp.DownloadFile_Single(PathOnline, Path) Then
                    Process.Start(PathOnline)
                End If
                ftp.Dispose()
            End If
        Else

            MessageShowCls.ShowInfo("security access/permission not allowed")

        End If

    End Sub

    ''' <summary>
    ''' Builds one of two forms of the same file location. ISLocal True gives the local server
    ''' address plus folder and name with backslashes; False gives folder and name alone with
    ''' forward slashes, for the FTP calls.
    ''' </summary>
    Private Shared Function GetPathFile(ByVal ISLocal As Boolean, ByVal folderpath As String, ByVal flname As String) As String

        Dim fullname As String = ""
        Dim AddrLocal As String
        Dim majorfoldername As String

        AddrLocal = Common.UtilCls.get_LocalServerAddress()
        majorfoldername = Common.UtilCls.get_MajorFolderName()


        If ISLocal Then
            fullname = AddrLocal & folderpath & "\" & flname
        Else


            fullname = folderpath & "\" & flname
        End If
        Dim path As String = ""
        Try
            path = fullname
            If ISLocal = False Then
                path = path.Replace("\", "/")
            Else
                path = path.Replace("/", "\")

            End If
        Catch ex As Exception
            Common.ErrorHandlercls.WriteError(ex)

        End Try
        Return path

    End Function

    ''' <summary>
    ''' Sends the selected file's local copy to the server, passing the server form first and the
    ''' local form second. Any exception, including a folder selection that fails the cast, is
    ''' swallowed without a message.
    ''' </summary>
    Private Sub UploadFileToServer_Click(sender As System.Object, e As System.EventArgs) Handles UploadFileToServer.Click
        Try


            Dim Path As String = ""
            Dim PathOnline As String = ""
            Dim objSelectedFile As FTP_FileData = CType(TreeViewAdv1.SelectedItem, FTP_FileData)

            Path = GetPathFile(True, objSelectedFile.strFilePath, objSelectedFile.strFileName)
            PathOnline = GetPathFile(False, objSelectedFile.strFilePath, objSelectedFile.strFileName)

            Dim ftp As Util_FTP = New Util_FTP()
            ftp.UploadFile_Single(PathOnline, Path)
            ftp.Dispose()

        Catch ex As Exception

        End Try


    End Sub


    Private Sub TreeViewAdv1_BeforeExpand(sender As System.Object, e As Syncfusion.Windows.Forms.Tools.TreeViewAdvCancelableNodeEventArgs) Handles TreeViewAdv1.BeforeExpand

    End Sub

    ''' <summary>
    ''' Walks the second level of tree nodes and compares their text with "9". The match does
    ''' nothing, so the method has no effect.
    ''' </summary>
    Private Sub TreeViewAdv1_AfterSelect(sender As System.Object, e As System.EventArgs)

        For i As Int32 = 0 To Me.TreeViewAdv1.Nodes.Count - 1
            For Each item_2 As TreeNode In Me.TreeViewAdv1.Nodes(i).Nodes

                If item_2.Text = "9" Then

                End If
            Next
        Next
    End Sub


End Class
