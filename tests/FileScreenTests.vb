Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Common
Imports DAL
Imports NorreNor
Imports Xunit

''' <summary>
''' A record's files on the office's file server (scripts/ftp-server.py, which scripts/test.sh starts on
''' NORRENOR_FTP_PORT with its files in NORRENOR_FTP_ROOT): the licence features point the program at it, and the
''' local copy of the files is App.config's LocalServerName/LocalServerAddress (.run/local).
''' Files are chosen in the program's open-file dialog as a user does.
''' </summary>
Public Class FileScreenTests
    Inherits ScreenTest

    ''' <summary>The local copy of the files (App.config's LocalServerAddress).</summary>
    Private Shared ReadOnly strLocal As String = Path.GetFullPath(Common.UtilCls.get_LocalServerAddress())
    Private Shared ReadOnly strServerRoot As String = If(Environment.GetEnvironmentVariable("NORRENOR_FTP_ROOT"),
        Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", ".run", "ftp")))

    Public Sub New()
        Dim objFeatures = GlobalCls.objLicenseAndFearturs
        objFeatures.FTP_Address = "127.0.0.1"
        objFeatures.FTP_Port = If(Environment.GetEnvironmentVariable("NORRENOR_FTP_PORT"), "2121")
        objFeatures.FTP_UserName = If(Environment.GetEnvironmentVariable("NORRENOR_FTP_USER"), "norrenor")
        objFeatures.FTP_Password = If(Environment.GetEnvironmentVariable("NORRENOR_FTP_PASSWORD"), "norrenor")
        objFeatures.FOnlineFTP = 0
        objFeatures.FStorageUnit = 2
        objFeatures.FTpSizeLimitation = 1
        objFeatures.myFolderName = "NorreNorFiles"
    End Sub

    Public Overrides Sub Dispose()
        MyBase.Dispose()
        GlobalCls.IsOpenContracts = False
        GlobalCls.IsOpenCase = False
    End Sub

    ''' <summary>Answers the next open-file dialog with strFile, as a user types its name and clicks Open (Nothing: Cancel).</summary>
    Private Shared Sub ChooseFile(strFile As String)
        Dim tmr As New Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 Dim dlg = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso f.GetType().Name = "DialogForm")
                                 If dlg Is Nothing Then Return
                                 tmr.Dispose()
                                 Dim all = Descendants(dlg).ToList()
                                 If strFile IsNot Nothing Then all.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle <> ComboBoxStyle.DropDownList).Text = strFile
                                 all.OfType(Of Button)().First(Function(b) b.Text = If(strFile Is Nothing, "Cancel", "Open")).PerformClick()
                             End Sub
        tmr.Start()
    End Sub

    Private Shared Iterator Function Descendants(ctrl As Control) As IEnumerable(Of Control)
        For Each c As Control In ctrl.Controls
            Yield c
            For Each d In Descendants(c)
                Yield d
            Next
        Next
    End Function

    Private Shared Function NodeOf(tree As TreeView, item As Object) As TreeNode
        Return Descend(tree.Nodes).First(Function(n) n.Tag Is item)
    End Function

    Private Shared Iterator Function Descend(nodes As TreeNodeCollection) As IEnumerable(Of TreeNode)
        For Each n As TreeNode In nodes
            Yield n
            For Each d In Descend(n.Nodes)
                Yield d
            Next
        Next
    End Function

    ''' <summary>Makes a folder on the files tab: the menu's add-folder item, its name, the tab's save.</summary>
    Private Shared Function AddFolder(files As UC_FTP_Folders, strName As String) As FTP_FolderData
        TestDb.Click(TestDb.Member(Of ToolStripItem)(files, "tsmAddFolder"))
        TestDb.Member(Of Control)(files, "txtNoteType").Text = strName
        TestDb.ClickIn(files, "CtrSaveCancle1", "btnSave")
        Return files.lstFTP_FolderData_To_Save.Single(Function(f) f.strFolderName = strName)
    End Function

    ''' <summary>Adds a file to a folder: the folder chosen in the tree, the menu's add-file item, the file chosen, the tab's save.</summary>
    Private Shared Sub AddFile(files As UC_FTP_Folders, objFolder As FTP_FolderData, strFile As String)
        Dim tree = TestDb.Member(Of TreeView)(files, "TreeViewAdv1")
        tree.SelectedNode = NodeOf(tree, objFolder)
        ChooseFile(strFile)
        TestDb.Click(TestDb.Member(Of ToolStripItem)(files, "tsmAddFile"))
        TestDb.ClickIn(files, "CtrSaveCancle1", "btnSave")
    End Sub

    Private Shared Function NewFile(strName As String, intSize As Integer) As String
        Dim strDir = Path.Combine(Path.GetTempPath(), TestDb.Unique("picked"))
        Directory.CreateDirectory(strDir)
        Dim strFile = Path.Combine(strDir, strName)
        Dim bytes(intSize - 1) As Byte
        Call New Random().NextBytes(bytes)
        File.WriteAllBytes(strFile, bytes)
        Return strFile
    End Function

    Private Shared Function OnServer(strPath As String) As String
        Return Path.Combine(strServerRoot, strPath.TrimStart("/"c))
    End Function

    <Fact>
    Public Sub FromTheMainWindowAWorksFileIsUploadedDownloadedTheSameAndDeleted()
        Dim dash = TestDb.OpenMainWindow()
        GlobalCls.IsOpenContracts = False
        TestDb.Click(TestDb.Find(Of Control)(dash, "btn_Works_Work_Add"))
        Dim frm = Application.OpenForms.OfType(Of frmContracts)().Single()
        TestDb.Member(Of ctrComboBox)(frm, "cboContractType").SelectedValue = 1L
        TestDb.Member(Of Control)(frm, "txtClocation").Text = TestDb.Unique("Files")
        TestDb.Click(TestDb.Member(Of Control)(frm, "btnSave"))
        Dim intCode = CLng(TestDb.Member(Of Control)(frm, "lblContractNo").Text)

        Dim files = TestDb.Member(Of UC_FTP_Folders)(frm, "UC_FTP_Folders1")
        Dim strFolder = TestDb.Unique("Papers")
        Dim strPicked = NewFile("contract.pdf", 5000)
        Dim btnSave = TestDb.Member(Of Control)(frm, "btnSave")
        ' The work's save button waits while a folder is being named; then the work must be saved.
        TestDb.Click(TestDb.Member(Of ToolStripItem)(files, "tsmAddFolder"))
        Assert.False(btnSave.Enabled)
        TestDb.Member(Of Control)(files, "txtNoteType").Text = strFolder
        TestDb.ClickIn(files, "CtrSaveCancle1", "btnSave")
        Assert.True(btnSave.Enabled AndAlso files.MustSave_Lbl_Msgs)
        AddFile(files, files.lstFTP_FolderData_To_Save.Single(), strPicked)
        TestDb.Click(btnSave)
        Assert.False(files.MustSave_Lbl_Msgs)

        Dim strPath = "/NorreNorFiles/" & CInt(Globals.FilesTypeLocations.Contracts_Work) & "/" & intCode & "/" & strFolder & "/contract.pdf"
        Assert.Equal(File.ReadAllBytes(strPicked), File.ReadAllBytes(OnServer(strPath)))

        ' Opened where no local copy is kept (as on another desk): fetched from the server to the local folder.
        File.Delete(strLocal & strPath)
        OpenFile(files, "contract.pdf")
        Assert.Equal(File.ReadAllBytes(strPicked), File.ReadAllBytes(strLocal & strPath))

        ' Deleted from its folder (the program asks twice) and the work saved: gone from the server.
        Dim tree = TestDb.Member(Of TreeView)(files, "TreeViewAdv1")
        tree.SelectedNode = Descend(tree.Nodes).First(Function(n) TypeOf n.Tag Is FTP_FileData)
        TestDb.AnswerYes = True
        TestDb.Click(TestDb.Member(Of ToolStripItem)(files, "tsmDeleteFile"))
        TestDb.Click(TestDb.Member(Of Control)(frm, "btnSave"))
        Assert.False(File.Exists(OnServer(strPath)))
        Assert.Empty(CaseCls.Sql_FTP_Folder_GetByRelatedCode(intCode, Globals.FilesTypeLocations.Contracts_Work).Single().lst_FTP_Files)
    End Sub

    <Fact>
    Public Sub FromTheMainWindowACasesFileIsUploadedInItsFilesTabDownloadedTheSameAndDeleted()
        ' A case of a court of its own, with its type, status and panel, as the case screen leaves it.
        Dim intLocation = CLocationCls.Sql_Clocation_Trans(New CLocationData With {.strOpr = "Add", .strCLocationName = TestDb.Unique("Loc"), .intActive = 1, .intCreatedBy = 1})(0).intCLocationCode.Value
        Dim intCourt = CTypeCls.Sql_Ctype_Trans(New CourtTypeData With {.strOpr = "Add", .strCourtTypeName = TestDb.Unique("Court"), .intActive = 1, .intCreatedBy = 1})(0).intCourtTypeCode.Value
        Dim intPanel = AppearanceJudgesCls.Sql_Appearance_Trans(New AppearanceData With {.strOpr = "Add", .strAppearanceName = TestDb.Unique("Panel"),
            .intAppearanceCourtCode = intCourt, .intAppearanceLocationCode = intLocation, .intActive = 1, .intCreatedBy = 1})(0).intAppearanceCode.Value
        Dim intJudge = JudgeCls.Sql_Judge_Trans(New JudgeData With {.strOpr = "Add", .strFirstName = "J", .strFamilyName = TestDb.Unique("Judge"),
            .intJudgeCourt = intCourt, .intJudgeLocation = intLocation, .intActive = 1, .intCreatedBy = 1})(0).intJudgeCode.Value
        Dim strType = TestDb.Unique("CType")
        CaseTypeCls.Sql_CaseType_Trans(New CaseTypeData With {.strOpr = "Add", .strCaseTypeName = strType, .intActive = 1, .intCreatedBy = 1})
        Dim intSerial = New Random().Next(100000, 999999)
        Dim intCode = CaseCls.Insert(New CaseData With {.intLocation = intLocation, .intCourtType = intCourt, .intSerial = intSerial, .intYear = 2026,
            .dtmCaseDate = Date.Today, .intCaseStatusCode = 5, .intCaseTypeCode = CaseTypeCls.Sql_CaseType_GetAll().Single(Function(t) t.strCaseTypeName = strType).intCaseTypeCode,
            .intCreatedBy = 1, .intLastUpdatedBy = 1})(0).intCaseCode.Value
        CaseCls.Sql_Appearance_Trans(New JudgeData With {.strOpr = "Add", .intCaseCode = intCode, .intAppearanceCode = intPanel, .intJudgeCode = intJudge, .intJudgeChief = 1})

        ' The cases page's new-case button opens the case screen, where the case is fetched by its number.
        Dim dash = TestDb.OpenMainWindow()
        TestDb.Click(TestDb.Member(Of Control)(dash, "btn_Cases_Case_AddCase"))
        Dim frm As frmCase = Nothing
        For i = 1 To 200
            frm = Application.OpenForms.OfType(Of frmCase)().FirstOrDefault()
            If frm IsNot Nothing Then Exit For
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Next
        Dim no = TestDb.Member(Of CaseSRH)(frm, "ctrCaseNoCreate")
        TestDb.Find(Of ctrComboBox)(no, "cboCourtType").SelectedValue = intCourt
        TestDb.Find(Of ctrComboBox)(no, "cboCity").SelectedValue = intLocation
        TestDb.Find(Of Control)(no, "txtSerial").Text = CStr(intSerial)
        TestDb.Find(Of Control)(no, "txtYear").Text = "2026"
        TestDb.Click(TestDb.Member(Of Control)(frm, "btnGetCase"))

        ' Its files tab: a folder and a file, the case saved.
        Dim files = TestDb.Member(Of UC_FTP_Folders)(frm, "UC_FTP_Folders1")
        Dim strFolder = TestDb.Unique("Pleadings")
        Dim strPicked = NewFile("pleading.pdf", 4000)
        AddFile(files, AddFolder(files, strFolder), strPicked)
        TestDb.Click(TestDb.Member(Of Control)(frm, "btnSave"))
        Dim strPath = "/NorreNorFiles/" & CInt(Globals.FilesTypeLocations.Case) & "/" & intCode & "/" & strFolder & "/pleading.pdf"
        Assert.Equal(File.ReadAllBytes(strPicked), File.ReadAllBytes(OnServer(strPath)))

        ' Opened where no local copy is kept: fetched from the server the same.
        File.Delete(strLocal & strPath)
        OpenFile(files, "pleading.pdf")
        Assert.Equal(File.ReadAllBytes(strPicked), File.ReadAllBytes(strLocal & strPath))

        ' Deleted and the case saved: gone from the server and the case's folder.
        Dim tree = TestDb.Member(Of TreeView)(files, "TreeViewAdv1")
        tree.SelectedNode = Descend(tree.Nodes).First(Function(n) TypeOf n.Tag Is FTP_FileData)
        TestDb.AnswerYes = True
        TestDb.Click(TestDb.Member(Of ToolStripItem)(files, "tsmDeleteFile"))
        TestDb.Click(TestDb.Member(Of Control)(frm, "btnSave"))
        Assert.False(File.Exists(OnServer(strPath)))
        Assert.Empty(CaseCls.Sql_FTP_Folder_GetByRelatedCode(intCode, Globals.FilesTypeLocations.Case).Single().lst_FTP_Files)
    End Sub

    ''' <summary>The case screen's files tab as frmCase sets it up on a case, on a window of its own.</summary>
    Private Shared Function CaseFilesTab(objCase As CaseData) As UC_FTP_Folders
        Dim frm As New Form
        Dim files As New UC_FTP_Folders With {.Dock = DockStyle.Fill}
        frm.Controls.Add(files)
        frm.Show()
        files.Initiate_UC_Folder_Files(Globals.FilesTypeLocations.CaseFilesForPreview)
        files.enumFilesType = Globals.FilesTypeLocations.CaseFilesForPreview
        files.Bind(CaseCls.Sql_FTP_Folder_GetByRelatedCode(objCase.intCaseCode, Globals.FilesTypeLocations.Case))
        files.intRelatedCode = objCase.intCaseCode
        Return files
    End Function

    ''' <summary>Saves the case with its files tab's folders, as frmCase saves it, and shows the folders read back.</summary>
    Private Shared Sub SaveCase(objCase As CaseData, files As UC_FTP_Folders)
        Dim lstFolders = files.lstFTP_FolderData_To_Save
        objCase.intIsExit = 1
        Assert.Equal(1L, CaseService.SaveCase(objCase, New SerializableList(Of CaseData) From {objCase}, New SerializableList(Of CaseData),
            New SerializableList(Of CaseClassData), New SerializableList(Of PartyData), New SerializableList(Of NoteData), New SerializableList(Of JudgeData),
            lstFolders, New SerializableList(Of CaseResultData), New SerializableList(Of Case_CustomField_Data)))
        files.Bind(lstFolders)
    End Sub

    <Fact>
    Public Sub ACasesFolderWithAFileIsMadeListedAndDeletedWithItsFilesFromTheServer()
        TestDb.OpenMainWindow()
        Dim objCase = CaseCls.Insert(New CaseData With {.intSerial = New Random().Next(100000, 999999), .intYear = Date.Today.Year,
            .dtmCaseDate = Date.Today, .intCreatedBy = 1, .intLastUpdatedBy = 1}).Single()
        Dim files = CaseFilesTab(objCase)
        Dim strFolder = TestDb.Unique("Hearings")
        Dim strPicked = NewFile("minutes.docx", 3000)
        AddFile(files, AddFolder(files, strFolder), strPicked)
        SaveCase(objCase, files)

        Dim strDir = OnServer("/NorreNorFiles/" & CInt(Globals.FilesTypeLocations.Case) & "/" & objCase.intCaseCode & "/" & strFolder)
        Assert.Equal(File.ReadAllBytes(strPicked), File.ReadAllBytes(Path.Combine(strDir, "minutes.docx")))
        Dim tree = TestDb.Member(Of TreeView)(files, "TreeViewAdv1")
        Assert.Equal({strFolder, "minutes.docx"}, Descend(tree.Nodes).Select(Function(n) n.Text))

        tree.SelectedNode = tree.Nodes(0)
        TestDb.AnswerYes = True
        TestDb.Click(TestDb.Member(Of ToolStripItem)(files, "tsmDeleteFolder"))
        SaveCase(objCase, files)
        Assert.False(Directory.Exists(strDir))
        Assert.Empty(CaseCls.Sql_FTP_Folder_GetByRelatedCode(objCase.intCaseCode, Globals.FilesTypeLocations.Case))
        Assert.Equal(0, tree.Nodes.Count)
    End Sub

    <Fact>
    Public Sub AFileNotChosenIsRefusedWithTheProgramsMessage()
        TestDb.OpenMainWindow()
        ' The case's files tab: the open-file dialog cancelled.
        Dim objCase = CaseCls.Insert(New CaseData With {.intSerial = New Random().Next(100000, 999999), .intYear = Date.Today.Year,
            .dtmCaseDate = Date.Today, .intCreatedBy = 1, .intLastUpdatedBy = 1}).Single()
        Dim files = CaseFilesTab(objCase)
        Dim objFolder = AddFolder(files, TestDb.Unique("Empty"))
        AddFile(files, objFolder, Nothing)
        Assert.Equal(Dalvatra.RequiredField, TestDb.ShownMessages.Last())
        Assert.Empty(objFolder.lst_FTP_Files)

        ' A document without its folder (ctrCaseFiles, as frmGenFin sets it up).
        Dim frm As New Form
        Dim docs As New ctrCaseFiles With {.Dock = DockStyle.Fill}
        frm.Controls.Add(docs)
        frm.Show()
        docs.enumFilesType = Globals.FilesTypeLocations.Generalfin
        docs.InitiateCaseFiles(Globals.MajorFourmEnm.Money)
        docs.intMyCaseID = objCase.intCaseCode
        docs.Bind(New SerializableList(Of CaseFileData), New SerializableList(Of FolderData))
        TestDb.ClickIn(docs, "CtrEditDeleteAdd1", "btnAdd")
        ChooseFile(NewFile("receipt.pdf", 100))
        TestDb.Click(TestDb.Member(Of Control)(docs, "btnOpenFileToSave"))
        TestDb.ClickIn(docs, "CtrSaveCancle1", "btnSave")
        Assert.Equal(Dalvatra.RequiredField_Folder, TestDb.ShownMessages.Last())
        Assert.Empty(docs.lstCaseFileData_To_Save)
    End Sub

    <Fact>
    Public Sub WithOnlineFilesOffAPartysFilesAreKeptInTheLocalFolderOnly()
        GlobalCls.objLicenseAndFearturs.FOnlineFTP = 1
        Dim strFirst = TestDb.Unique("Owner")
        Dim objParty = ParticipantCls.Sql_Party_Trans(New ParticipantData With {.strOpr = "Add", .strFirstName = strFirst, .strFamilyName = "Files",
            .strAddress = "Amman", .intParticipantType = Globals.ParticipantType.Client, .intActive = 1, .intCreatedBy = 1, .intLastUpdatedBy = 1})(0)
        Dim dash = TestDb.OpenMainWindow()
        Dim strFolder = TestDb.Unique("Deeds")
        Dim strPicked = NewFile("deed.pdf", 2000)
        Dim strPath = "/NorreNorFiles/" & CInt(Globals.FilesTypeLocations.Party) & "/" & objParty.intParticipantCode & "/" & strFolder & "/deed.pdf"
        Dim blnKept, blnOnServer, blnDeleted As Boolean
        ' The parties' search finds the party; its files column opens its files, where a folder and a file are saved, then the file deleted.
        TestDb.WhenShown(Of frmParticipants)(
            Sub(frm)
                TestDb.SearchParties(frm, Globals.ParticipantType.Client, strFirst)
                TestDb.WhenShown(Of frmPartyFiles)(
                    Sub(pf)
                        Dim files = TestDb.Member(Of UC_FTP_Folders)(pf, "UC_FTP_Folders1")
                        AddFile(files, AddFolder(files, strFolder), strPicked)
                        TestDb.Click(TestDb.Member(Of Control)(pf, "btn_DB_Upload"))
                        blnKept = File.ReadAllBytes(strLocal & strPath).SequenceEqual(File.ReadAllBytes(strPicked))
                        blnOnServer = File.Exists(OnServer(strPath))
                        Dim tree = TestDb.Member(Of TreeView)(files, "TreeViewAdv1")
                        tree.SelectedNode = Descend(tree.Nodes).First(Function(n) TypeOf n.Tag Is FTP_FileData)
                        TestDb.AnswerYes = True
                        TestDb.Click(TestDb.Member(Of ToolStripItem)(files, "tsmDeleteFile"))
                        TestDb.Click(TestDb.Member(Of Control)(pf, "btn_DB_Upload"))
                        blnDeleted = Not File.Exists(strLocal & strPath)
                    End Sub)
                TestDb.ClickRow(TestDb.Find(Of DataGridView)(frm, "dgvExecutionMethod"), 0, "PFiles")
                TestDb.Rethrow()
            End Sub)
        TestDb.ClickModal(TestDb.Find(Of Control)(dash, "btn_Party_Search"))

        Assert.True(blnKept)
        Assert.False(blnOnServer)
        Assert.True(blnDeleted)
        Assert.Empty(CaseCls.Sql_FTP_Folder_GetByRelatedCode(objParty.intParticipantCode, Globals.FilesTypeLocations.Party).Single().lst_FTP_Files)
    End Sub

    <Fact>
    Public Sub AFolderRecordSavedReturnsOne()
        Dim objCase = CaseCls.Insert(New CaseData With {.intSerial = New Random().Next(100000, 999999), .intYear = Date.Today.Year,
            .dtmCaseDate = Date.Today, .intCreatedBy = 1, .intLastUpdatedBy = 1}).Single()
        Dim strFolder = TestDb.Unique("Deeds")
        Assert.Equal(1, CaseCls.Sql_FTP_Folder_Trans(New FTP_FolderData With {.strOpr = "Add", .intRelatedCode = objCase.intCaseCode, .strFolderName = strFolder,
            .strFolderPath = "/NorreNorFiles/" & CInt(Globals.FilesTypeLocations.Case) & "/" & objCase.intCaseCode & "/" & strFolder,
            .intFolderCategory = Globals.FilesTypeLocations.Case}))
        Assert.Equal(strFolder, CaseCls.Sql_FTP_Folder_GetByRelatedCode(objCase.intCaseCode, Globals.FilesTypeLocations.Case).Single().strFolderName)
    End Sub

    <Fact>
    Public Sub AnInvoicesFilesAreStoredAtOnceAndItsFolderDeletedFromTheServer()
        Dim dash = TestDb.OpenMainWindow()
        Dim objParty = TestDb.NewParty()
        Dim strFolder = TestDb.Unique("Receipts")
        Dim strPicked = NewFile("receipt.png", 1500)
        Dim strDir As String = Nothing
        Dim blnStored, blnListed As Boolean
        TestDb.FromMenu(Of frmVoucherMaster)(dash, "tsmAdd_INV",
            Sub(frm)
                TestDb.ChooseParty(TestDb.Member(Of ctrUsersLookup)(frm, "ctrPartyName"), objParty)
                TestDb.Click(TestDb.Member(Of Control)(frm, "btnCreateInvoice"))
                Dim objInvoice As New VoucherMasteData With {.strVoucherNo = TestDb.Member(Of Control)(frm, "txtCInvoiceNo").Text}
                VoucherCls.Sql_InvoicMaster_GetDetails(objInvoice, Nothing, Nothing)
                TestDb.Member(Of Guna.UI2.WinForms.Guna2CircleButton)(frm, "btn_I_Files").Checked = True
                Dim files = TestDb.Member(Of UC_FTP_Folders)(frm, "UC_FTP_Folders1")
                AddFile(files, AddFolder(files, strFolder), strPicked)
                strDir = OnServer("/NorreNorFiles/" & CInt(Globals.FilesTypeLocations.Vouchers_Sales) & "/" & objInvoice.intVoucherCode & "/" & strFolder)
                blnStored = File.ReadAllBytes(Path.Combine(strDir, "receipt.png")).SequenceEqual(File.ReadAllBytes(strPicked))
                blnListed = CaseCls.Sql_FTP_Folder_GetByRelatedCode(objInvoice.intVoucherCode, Globals.FilesTypeLocations.Vouchers_Sales).Single().lst_FTP_Files.Single().strFileName = "receipt.png"
                Dim tree = TestDb.Member(Of TreeView)(files, "TreeViewAdv1")
                tree.SelectedNode = tree.Nodes(0)
                TestDb.AnswerYes = True
                TestDb.Click(TestDb.Member(Of ToolStripItem)(files, "tsmDeleteFolder"))
                Assert.Empty(CaseCls.Sql_FTP_Folder_GetByRelatedCode(objInvoice.intVoucherCode, Globals.FilesTypeLocations.Vouchers_Sales))
            End Sub)
        Assert.True(blnStored)
        Assert.True(blnListed)
        Assert.False(Directory.Exists(strDir))
    End Sub

    <Fact>
    Public Sub ADocumentOfAFolderIsStoredOpenedFromTheServerMovedWithItsRenamedFolderAndDeletedWithIt()
        TestDb.OpenMainWindow()
        ' ctrCaseFiles as frmGenFin sets it up for a party's money files.
        Dim frm As New Form
        Dim docs As New ctrCaseFiles With {.Dock = DockStyle.Fill}
        frm.Controls.Add(docs)
        frm.Show()
        docs.enumFilesType = Globals.FilesTypeLocations.Generalfin
        docs.InitiateCaseFiles(Globals.MajorFourmEnm.Money)
        docs.intMyCaseID = 1
        docs.Bind(New SerializableList(Of CaseFileData), New SerializableList(Of FolderData))
        Dim folders = TestDb.Member(Of CtrFolders)(docs, "CtrFolders1")
        Dim strFolder = TestDb.Unique("Fees")
        AddMoneyFolder(docs, strFolder)
        Dim folderGrid = TestDb.Member(Of DataGridView)(folders, "dgvExecutionMethodFolder")
        ChooseMoneyFolder(docs)
        Dim strPicked = NewFile("receipt.pdf", 4000)
        AddMoneyFile(docs, strPicked)
        Dim strPath = docs.lstCaseFileData_To_Save.Single().strFilePath
        Assert.EndsWith("/" & strFolder & "/receipt.pdf", strPath)
        Assert.Equal(File.ReadAllBytes(strPicked), File.ReadAllBytes(OnServer(strPath)))

        ' Opened where no local copy is kept: fetched from the server (MyFtpClass), then opened.
        Dim strLocalCopy = Path.GetFullPath(Common.UtilCls.get_LocalserverName()) & strPath
        File.Delete(strLocalCopy)
        Dim grid = TestDb.Member(Of DataGridView)(docs, "dgvExecutionMethod")
        grid.Rows(0).Selected = True
        TestDb.DoubleClickRow(grid, 0)
        Assert.Equal(File.ReadAllBytes(strPicked), File.ReadAllBytes(strLocalCopy))

        ' The folder renamed: its document moves on the server and in the local folder.
        Dim strOld = strPath
        Dim strRenamed = TestDb.Unique("Dues")
        folderGrid.CurrentCell = folderGrid.Rows(0).Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
        TestDb.ClickIn(folders, "CtrEditDeleteAddFolder", "btnUpdate")
        TestDb.Member(Of Control)(folders, "txtFolderName").Text = strRenamed
        TestDb.ClickIn(folders, "CtrSaveCancleFolder", "btnSave")
        strPath = docs.lstCaseFileData_To_Save.Single().strFilePath
        Assert.Equal(strOld.Replace("/" & strFolder & "/", "/" & strRenamed & "/"), strPath)
        Assert.Equal(File.ReadAllBytes(strPicked), File.ReadAllBytes(OnServer(strPath)))
        Assert.False(Directory.Exists(Path.GetDirectoryName(OnServer(strOld))))
        Assert.False(Directory.Exists(Path.GetDirectoryName(strLocalCopy)))
        strLocalCopy = Path.GetFullPath(Common.UtilCls.get_LocalserverName()) & strPath
        Assert.Equal(File.ReadAllBytes(strPicked), File.ReadAllBytes(strLocalCopy))

        ' The folder deleted: its document goes from the local folder and the server.
        folderGrid.Rows(0).Selected = True
        TestDb.AnswerYes = True
        TestDb.ClickIn(folders, "CtrEditDeleteAddFolder", "btnDelete")
        Assert.Empty(docs.lstCaseFileData_To_Save)
        Assert.False(File.Exists(OnServer(strPath)))
        Assert.False(File.Exists(strLocalCopy))
    End Sub

    ''' <summary>Makes a folder on a money screen's files tab (ctrCaseFiles): the folders' add button, its name, their save.</summary>
    Private Shared Sub AddMoneyFolder(docs As ctrCaseFiles, strName As String)
        Dim folders = TestDb.Member(Of CtrFolders)(docs, "CtrFolders1")
        TestDb.ClickIn(folders, "CtrEditDeleteAddFolder", "btnAdd")
        TestDb.Member(Of Control)(folders, "txtFolderName").Text = strName
        TestDb.ClickIn(folders, "CtrSaveCancleFolder", "btnSave")
    End Sub

    ''' <summary>Chooses the first folder listed (its row, the select button); gives the folders' names and the chosen one's files' as listed.</summary>
    Private Shared Function ChooseMoneyFolder(docs As ctrCaseFiles) As IEnumerable(Of String)
        Dim folders = TestDb.Member(Of CtrFolders)(docs, "CtrFolders1")
        Dim grid = TestDb.Member(Of DataGridView)(folders, "dgvExecutionMethodFolder")
        If grid.Rows.Count > 0 Then grid.Rows(0).Selected = True : TestDb.Click(TestDb.Member(Of Control)(folders, "btnSelectFolder"))
        Return grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CType(r.DataBoundItem, FolderData).strFolderName).Concat(MoneyFiles(docs).Select(Function(f) f.strFileName)).ToList()
    End Function

    Private Shared Function MoneyFiles(docs As ctrCaseFiles) As IEnumerable(Of CaseFileData)
        Return TestDb.Member(Of DataGridView)(docs, "dgvExecutionMethod").Rows.Cast(Of DataGridViewRow)().Select(Function(r) CType(r.DataBoundItem, CaseFileData))
    End Function

    ''' <summary>Adds a file to the chosen folder of a money files tab: the add button, the file chosen, the save.</summary>
    Private Shared Sub AddMoneyFile(docs As ctrCaseFiles, strFile As String)
        TestDb.ClickIn(docs, "CtrEditDeleteAdd1", "btnAdd")
        ChooseFile(strFile)
        TestDb.Click(TestDb.Member(Of Control)(docs, "btnOpenFileToSave"))
        TestDb.ClickIn(docs, "CtrSaveCancle1", "btnSave")
    End Sub

    ''' <summary>The stored rows (Folder, File) of the folder of that name.</summary>
    Private Shared Function StoredRows(strFolder As String) As Integer
        Using con As New SqlClient.SqlConnection(TestDb.ConnString)
            con.Open()
            Dim cmd As New SqlClient.SqlCommand("SELECT (SELECT COUNT(*) FROM Folder WHERE FolderName = @f) + (SELECT COUNT(*) FROM File WHERE FolderName = @f)", con)
            cmd.Parameters.AddWithValue("@f", strFolder)
            Return CInt(cmd.ExecuteScalar())
        End Using
    End Function

    <Fact>
    Public Sub APartysMoneyFolderIsListedWithItsFilesWhenFetchedAgainAndGoesWhenDeleted()
        Dim dash = TestDb.OpenMainWindow()
        Dim frm = TestDb.OpenFromMenu(Of frmGenFin)(dash, "tsmGenMoney")
        TestDb.ChooseParty(TestDb.Member(Of ctrUsersLookup)(frm, "ctrPartyName"), TestDb.NewParty())
        TestDb.WhenShown(Of frmFinLookUp)(Sub(l) l.objSelectedRowData = New FinLookupData With {.strCaseName = "عام"})
        TestDb.ClickModal(TestDb.Member(Of Control)(frm, "btnOpen"))
        Dim btnGet = TestDb.Member(Of Control)(frm, "btnGetCase")
        TestDb.Click(btnGet)
        Dim docs = TestDb.Member(Of ctrCaseFiles)(frm, "CtrCaseFiles1")
        Dim strFolder = TestDb.Unique("Dues")
        AddMoneyFolder(docs, strFolder)
        ChooseMoneyFolder(docs)
        AddMoneyFile(docs, NewFile("a.pdf", 100))
        AddMoneyFile(docs, NewFile("b.pdf", 100))
        ' Fetched again (the button's reset, then its fetch).
        TestDb.Click(btnGet) : TestDb.Click(btnGet)
        Assert.Equal({strFolder, "a", "b"}, ChooseMoneyFolder(docs))
        ' A file added after the fetch: the save replaces the stored rows rather than adding to them.
        AddMoneyFile(docs, NewFile("c.pdf", 100))
        TestDb.Click(btnGet) : TestDb.Click(btnGet)
        Assert.Equal({strFolder, "a", "b", "c"}, ChooseMoneyFolder(docs))
        ' The folder deleted: its rows go; fetched again, nothing is listed.
        TestDb.AnswerYes = True
        TestDb.ClickIn(TestDb.Member(Of CtrFolders)(docs, "CtrFolders1"), "CtrEditDeleteAddFolder", "btnDelete")
        Assert.Equal(0, StoredRows(strFolder))
        TestDb.Click(btnGet) : TestDb.Click(btnGet)
        Assert.Empty(ChooseMoneyFolder(docs))
    End Sub

    <Fact>
    Public Sub ACaseMoneyRecordsFilesAreListedWhenFetchedAgainAndOneDeletedGoesAlone()
        Dim dash = TestDb.OpenMainWindow()
        Dim record = TestDb.Unique("CM")
        CaseFinancialCls.Sql_AgreedAmount_Trans(New CaseFinFeesData With {.strOpr = "add", .strCaseMoneyCode = record, .dblAgreedAmount = 100, .intCreatedBy = 1})
        Dim frm = TestDb.OpenFromMenu(Of frmCaseFin)(dash, "tsmCaseMoney")
        TestDb.Member(Of Control)(frm, "txtSelectedData").Text = record
        Dim btnGet = TestDb.Member(Of Control)(frm, "btnGetCase")
        TestDb.Click(btnGet)
        Dim docs = TestDb.Member(Of ctrCaseFiles)(frm, "CtrCaseFiles1")
        Dim strFolder = TestDb.Unique("Bills")
        AddMoneyFolder(docs, strFolder)
        ChooseMoneyFolder(docs)
        AddMoneyFile(docs, NewFile("a.pdf", 100))
        AddMoneyFile(docs, NewFile("b.pdf", 100))
        TestDb.Click(btnGet) : TestDb.Click(btnGet)
        Assert.Equal({strFolder, "a", "b"}, ChooseMoneyFolder(docs))
        Dim strPaths = MoneyFiles(docs).Select(Function(f) OnServer(f.strFilePath)).ToList()
        Assert.True(strPaths.All(AddressOf File.Exists))

        ' The first file deleted alone: it goes from the server and the record.
        TestDb.ClickRow(TestDb.Member(Of DataGridView)(docs, "dgvExecutionMethod"), 0)
        TestDb.AnswerYes = True
        TestDb.ClickIn(docs, "CtrEditDeleteAdd1", "btnDelete")
        TestDb.Click(btnGet) : TestDb.Click(btnGet)
        Assert.Equal({strFolder, "b"}, ChooseMoneyFolder(docs))
        Assert.Equal({False, True}, strPaths.Select(AddressOf File.Exists))
        ' The folder deleted: its rows go too.
        TestDb.ClickIn(TestDb.Member(Of CtrFolders)(docs, "CtrFolders1"), "CtrEditDeleteAddFolder", "btnDelete")
        Assert.Equal(0, StoredRows(strFolder))
    End Sub

    <Fact>
    Public Sub ACaseMoneyRecordsFileKeepsItsEditedDescriptionWhenFetchedAgain()
        Dim dash = TestDb.OpenMainWindow()
        Dim record = TestDb.Unique("CM")
        CaseFinancialCls.Sql_AgreedAmount_Trans(New CaseFinFeesData With {.strOpr = "add", .strCaseMoneyCode = record, .dblAgreedAmount = 100, .intCreatedBy = 1})
        Dim frm = TestDb.OpenFromMenu(Of frmCaseFin)(dash, "tsmCaseMoney")
        TestDb.Member(Of Control)(frm, "txtSelectedData").Text = record
        Dim btnGet = TestDb.Member(Of Control)(frm, "btnGetCase")
        TestDb.Click(btnGet)
        Dim docs = TestDb.Member(Of ctrCaseFiles)(frm, "CtrCaseFiles1")
        AddMoneyFolder(docs, TestDb.Unique("Bills"))
        ChooseMoneyFolder(docs)
        AddMoneyFile(docs, NewFile("a.pdf", 100))
        ' The file's row, the edit button, a description, the save.
        TestDb.ClickRow(TestDb.Member(Of DataGridView)(docs, "dgvExecutionMethod"), 0)
        TestDb.ClickIn(docs, "CtrEditDeleteAdd1", "btnUpdate")
        TestDb.Member(Of Control)(docs, "txtNote").Text = "signed"
        TestDb.ClickIn(docs, "CtrSaveCancle1", "btnSave")
        TestDb.Click(btnGet) : TestDb.Click(btnGet)
        ChooseMoneyFolder(docs)
        Assert.Equal({"a|signed"}, MoneyFiles(docs).Select(Function(f) f.strFileName & "|" & f.strFileDesc))
    End Sub

    <Fact>
    Public Sub AFolderWhoseNameHoldsAnEqualsSignListsItsFilesWhenFetchedAgain()
        Dim dash = TestDb.OpenMainWindow()
        Dim record = TestDb.Unique("CM")
        CaseFinancialCls.Sql_AgreedAmount_Trans(New CaseFinFeesData With {.strOpr = "add", .strCaseMoneyCode = record, .dblAgreedAmount = 100, .intCreatedBy = 1})
        Dim frm = TestDb.OpenFromMenu(Of frmCaseFin)(dash, "tsmCaseMoney")
        TestDb.Member(Of Control)(frm, "txtSelectedData").Text = record
        Dim btnGet = TestDb.Member(Of Control)(frm, "btnGetCase")
        TestDb.Click(btnGet)
        Dim docs = TestDb.Member(Of ctrCaseFiles)(frm, "CtrCaseFiles1")
        Dim strFolder = TestDb.Unique("Paid=2026")
        AddMoneyFolder(docs, strFolder)
        ChooseMoneyFolder(docs)
        AddMoneyFile(docs, NewFile("a.pdf", 100))
        TestDb.Click(btnGet) : TestDb.Click(btnGet)
        Assert.Equal({strFolder, "a"}, ChooseMoneyFolder(docs))
    End Sub

    ''' <summary>Double-clicks a file in the tree. The program then opens the local copy with the desktop's program for it,
    ''' which Mono under Xvfb has none of: that last step fails there.</summary>
    Private Shared Sub OpenFile(files As UC_FTP_Folders, strName As String)
        Dim tree = TestDb.Member(Of TreeView)(files, "TreeViewAdv1")
        Dim node = Descend(tree.Nodes).First(Function(n) TypeOf n.Tag Is FTP_FileData AndAlso CType(n.Tag, FTP_FileData).strFileName = strName)
        Try
            TestDb.Raise(tree, "OnNodeMouseDoubleClick", New TreeNodeMouseClickEventArgs(node, MouseButtons.Left, 2, 0, 0))
        Catch ex As TargetInvocationException When TypeOf ex.InnerException Is System.ComponentModel.Win32Exception
        End Try
    End Sub
End Class
