' CompanyService rewrites a company's child records by sending each item through a per-kind
' transaction call, tagged "Delete" or "Add" in strOpr. SaveContract does this for managers,
' commissions, shares, contacts, folders and then files, in that order. GetCompanyDetails reads
' the same six sets back through the ByRef parameters. DeleteContract sends one Delete per kind
' and SearchCompany wraps a search call. All methods log exceptions through ErrorHandlercls and do
' not rethrow, so callers learn of a failure only through the error log.
Imports Common

''' <summary>
''' Saves, loads and deletes a company's managers, commissions, shares, contacts, files and folders.
''' The Shared fields are per thread, reused by every call on that thread and hold the last delete carrier built.
''' </summary>
Public Class CompanyService

    ''' <summary>
    ''' Holds the delete carrier most recently built on this thread. Every method assigns a new
    ''' instance before using it, so no value carries over from one call to the next.
    ''' </summary>
    <ThreadStatic> Private Shared objCompanyMgtData As CompanyMgtData
    <ThreadStatic> Private Shared objCompanyCommData As CompanyCommData
    <ThreadStatic> Private Shared objCompanyShareData As CompanyShareData
    <ThreadStatic> Private Shared objCompanyContactData As CompanyContactData
    ''' <summary>
    ''' A ThreadStatic initializer runs only on the thread that first initializes the type, so on
    ''' other threads this field starts as Nothing. That is harmless here because each use assigns
    ''' New first.
    ''' </summary>
    <ThreadStatic> Private Shared objCaseFileData As New CaseFileData
    <ThreadStatic> Private Shared objCaseFolderData As New FolderData

    ''' <summary>
    ''' Every list is ByRef and its items are changed in place. After a non-empty section, each item
    ''' the caller holds has strOpr = "Add" and the company code set. A Nothing list skips its
    ''' section entirely, so nothing of that kind is sent. An exception stops the later sections,
    ''' and calls already made are not undone here.
    ''' </summary>
    Public Shared Sub SaveContract(ByVal intCompanyCode As Integer, ByVal intFileCategory As Integer, ByRef lstCompanyManager As Common.SerializableList(Of CompanyMgtData), ByRef lstCompanyComm As Common.SerializableList(Of CompanyCommData),
                                       ByRef lstCompanyShared As Common.SerializableList(Of CompanyShareData), ByRef lstCompanyContact As Common.SerializableList(Of CompanyContactData),
                                       ByRef lstCompanyFiles As Common.SerializableList(Of CaseFileData), ByRef lstCompanyFolder As Common.SerializableList(Of FolderData))
        Try
            'Manager
            If Not lstCompanyManager Is Nothing Then
                'Before Add Need To Delete 
                If lstCompanyManager.Count > 0 Then
                    ' The first item is borrowed as the Delete carrier, so the delete uses
                    ' whatever other values that item already holds. The loop below then
                    ' overwrites its strOpr to "Add" and sends it again. For example, three
                    ' managers give four calls: one Delete, then three Adds.
                    lstCompanyManager(0).strOpr = "Delete"
                    lstCompanyManager(0).intCompanyCode = intCompanyCode
                    Sql_Company_MGT_Trans(lstCompanyManager(0))
                    For z = 0 To lstCompanyManager.Count - 1
                        lstCompanyManager(z).strOpr = "Add"
                        lstCompanyManager(z).intCompanyCode = intCompanyCode
                        Sql_Company_MGT_Trans(lstCompanyManager(z))
                    Next
                ElseIf lstCompanyManager.Count = 0 Then
                    objCompanyMgtData = New CompanyMgtData
                    objCompanyMgtData.intCompanyCode = intCompanyCode
                    objCompanyMgtData.strOpr = "Delete"
                    Sql_Company_MGT_Trans(objCompanyMgtData)
                End If

            End If
            'Commisions
            If Not lstCompanyComm Is Nothing Then
                'Before Add Need To Delete 
                If lstCompanyComm.Count > 0 Then
                    lstCompanyComm(0).strOpr = "Delete"
                    lstCompanyComm(0).intCompanyCode = intCompanyCode
                    Sql_Company_Commi_Trans(lstCompanyComm(0))
                    For z = 0 To lstCompanyComm.Count - 1
                        lstCompanyComm(z).strOpr = "Add"
                        lstCompanyComm(z).intCompanyCode = intCompanyCode
                        Sql_Company_Commi_Trans(lstCompanyComm(z))
                    Next
                ElseIf lstCompanyComm.Count = 0 Then
                    objCompanyCommData = New CompanyCommData
                    objCompanyCommData.intCompanyCode = intCompanyCode
                    objCompanyCommData.strOpr = "Delete"
                    Sql_Company_Commi_Trans(objCompanyCommData)
                End If

            End If
            'Share
            If Not lstCompanyShared Is Nothing Then
                'Before Add Need To Delete 
                If lstCompanyShared.Count > 0 Then
                    lstCompanyShared(0).strOpr = "Delete"
                    lstCompanyShared(0).intCompanyCode = intCompanyCode
                    Sql_Company_Share_Trans(lstCompanyShared(0))
                    For z = 0 To lstCompanyShared.Count - 1
                        lstCompanyShared(z).strOpr = "Add"
                        lstCompanyShared(z).intCompanyCode = intCompanyCode
                        Sql_Company_Share_Trans(lstCompanyShared(z))
                    Next
                ElseIf lstCompanyShared.Count = 0 Then
                    objCompanyShareData = New CompanyShareData
                    objCompanyShareData.intCompanyCode = intCompanyCode
                    objCompanyShareData.strOpr = "Delete"
                    Sql_Company_Share_Trans(objCompanyShareData)
                End If

            End If

            'Contact 
            If Not lstCompanyContact Is Nothing Then
                'Before Add Need To Delete 
                If lstCompanyContact.Count > 0 Then
                    lstCompanyContact(0).strOpr = "Delete"
                    lstCompanyContact(0).intCompanyCode = intCompanyCode
                    Sql_Company_Contact_Trans(lstCompanyContact(0))
                    For z = 0 To lstCompanyContact.Count - 1
                        lstCompanyContact(z).strOpr = "Add"
                        lstCompanyContact(z).intCompanyCode = intCompanyCode
                        Sql_Company_Contact_Trans(lstCompanyContact(z))
                    Next
                ElseIf lstCompanyContact.Count = 0 Then
                    objCompanyContactData = New CompanyContactData
                    objCompanyContactData.intCompanyCode = intCompanyCode
                    objCompanyContactData.strOpr = "Delete"
                    Sql_Company_Contact_Trans(objCompanyContactData)
                End If
            End If

            'Files
            If Not lstCompanyFolder Is Nothing Then
                'Before Add Need To Delete Files Here Also
                If lstCompanyFolder.Count > 0 Then
                    ' Unlike the empty-list branch below, this path does not set intFolderCategory
                    ' from intFileCategory. The Delete carries whatever category the first folder
                    ' already has.
                    lstCompanyFolder(0).strOpr = "Delete"
                    lstCompanyFolder(0).intCaseCode = intCompanyCode
                    Sql_Folder_Trans(lstCompanyFolder(0))
                    For z = 0 To lstCompanyFolder.Count - 1
                        lstCompanyFolder(z).strOpr = "Add"
                        lstCompanyFolder(z).intCaseCode = intCompanyCode
                        Sql_Folder_Trans(lstCompanyFolder(z))
                    Next
                ElseIf lstCompanyFolder.Count = 0 Then
                    objCaseFolderData = New FolderData
                    objCaseFolderData.intCaseCode = intCompanyCode
                    ' Only the empty-list Delete for folders and files takes the category
                    ' parameter, so it is scoped by both company code and category.
                    objCaseFolderData.intFolderCategory = intFileCategory
                    objCaseFolderData.strOpr = "Delete"
                    Sql_Folder_Trans(objCaseFolderData)
                End If
            End If

            If Not lstCompanyFiles Is Nothing Then
                'Before Add Need To Delete Files Here Also
                If lstCompanyFiles.Count > 0 Then
                    lstCompanyFiles(0).strOpr = "Delete"
                    lstCompanyFiles(0).intCaseCode = intCompanyCode
                    Sql_File_Trans(lstCompanyFiles(0))
                    For z = 0 To lstCompanyFiles.Count - 1
                        lstCompanyFiles(z).strOpr = "Add"
                        lstCompanyFiles(z).intCaseCode = intCompanyCode
                        Sql_File_Trans(lstCompanyFiles(z))
                    Next
                ElseIf lstCompanyFiles.Count = 0 Then
                    objCaseFileData = New CaseFileData
                    objCaseFileData.intCaseCode = intCompanyCode
                    objCaseFileData.intFileCategory = intFileCategory
                    objCaseFileData.strOpr = "Delete"
                    Sql_File_Trans(objCaseFileData)
                End If
            End If
        Catch ex As Exception
            ' The error is logged and swallowed, so the caller cannot tell a partial save from a
            ' full one.
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each ByRef list is replaced with a fresh result, not merged into. If a call throws, the
    ''' lists assigned before it keep their new values and the rest keep what the caller passed.
    ''' intFileCategory applies only to the file and folder lookups.
    ''' </summary>
    Public Shared Sub GetCompanyDetails(ByVal intCompanyCode As Integer, ByVal intFileCategory As Integer, ByRef lstCompanyManager As Common.SerializableList(Of CompanyMgtData), ByRef lstCompanyComm As Common.SerializableList(Of CompanyCommData),
                                       ByRef lstCompanyShared As Common.SerializableList(Of CompanyShareData), ByRef lstCompanyContact As Common.SerializableList(Of CompanyContactData),
                                       ByRef lstCompanyFiles As Common.SerializableList(Of CaseFileData), ByRef lstCompanyFolder As Common.SerializableList(Of FolderData))
        Try
            lstCompanyManager = Sql_Company_MGT_GetByCompanyCode(intCompanyCode)
            lstCompanyComm = Sql_Company_Commi_GetByCompanyCode(intCompanyCode)
            lstCompanyShared = Sql_Company_Share_GetByCompanyCode(intCompanyCode)
            lstCompanyContact = Sql_Company_Contact_GetByCompanyCode(intCompanyCode)
            ' Files and folders are fetched through CaseCls by case code, with the company code
            ' passed in that role, matching how SaveContract stores them.
            lstCompanyFiles = CaseCls.Sql_File_GetByCaseCode(intCompanyCode, intFileCategory)
            lstCompanyFolder = CaseCls.Sql_Folder_GetByCaseCode(intCompanyCode, intFileCategory)

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sends one Delete per kind, built only from the company code. The file and folder Deletes are
    ''' also scoped by intFileCat. Files are deleted before folders here, the reverse of the order
    ''' in SaveContract.
    ''' </summary>
    Public Shared Sub DeleteContract(ByVal intCompanyCode As Integer, ByVal intFileCat As Integer)
        Try
            objCompanyMgtData = New CompanyMgtData
            objCompanyMgtData.intCompanyCode = intCompanyCode
            objCompanyMgtData.strOpr = "Delete"
            Sql_Company_MGT_Trans(objCompanyMgtData)

            objCompanyCommData = New CompanyCommData
            objCompanyCommData.intCompanyCode = intCompanyCode
            objCompanyCommData.strOpr = "Delete"
            Sql_Company_Commi_Trans(objCompanyCommData)

            objCompanyShareData = New CompanyShareData
            objCompanyShareData.intCompanyCode = intCompanyCode
            objCompanyShareData.strOpr = "Delete"
            Sql_Company_Share_Trans(objCompanyShareData)

            objCompanyContactData = New CompanyContactData
            objCompanyContactData.intCompanyCode = intCompanyCode
            objCompanyContactData.strOpr = "Delete"
            Sql_Company_Contact_Trans(objCompanyContactData)

            objCaseFileData = New CaseFileData
            objCaseFileData.intCaseCode = intCompanyCode
            objCaseFileData.intFileCategory = intFileCat
            objCaseFileData.strOpr = "Delete"
            Sql_File_Trans(objCaseFileData)

            objCaseFolderData = New FolderData
            objCaseFolderData.intCaseCode = intCompanyCode
            objCaseFolderData.intFolderCategory = intFileCat
            objCaseFolderData.strOpr = "Delete"
            Sql_Folder_Trans(objCaseFolderData)

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Any exception is logged and returns the empty list created above. Callers cannot tell a
    ''' failure from a search with no matches.
    ''' </summary>
    Public Shared Function SearchCompany(ByRef objCompanyData As ComapanyMainData, ByVal intPartyCode As Long?) As SerializableList(Of ComapanyMainData)
        ' Created before the Try so the Catch has a non-null list to return.
        Dim lstCompanyMain As New SerializableList(Of ComapanyMainData)
        Try
            lstCompanyMain = Sql_Company_Search(objCompanyData, intPartyCode)
            Return lstCompanyMain
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return lstCompanyMain
        End Try

    End Function
End Class
