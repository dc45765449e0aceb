Imports Common
Imports DAL
Imports Xunit

''' <summary>
''' Parties, companies and contracts (works) through their DAL classes: a party added, found by the quick search
''' and by the search screen's filters, updated, and a second party of the same full name refused (-1000); a
''' company's managers, shareholders and contacts saved and read back; a contract's parties saved, the contract
''' linked to a case, found by party, and unlinked; a folder and a file saved on a case and listed by it.
''' </summary>
Public Class PartyTests

    ''' <summary>Adds a client party with three name parts; returns the saved row.</summary>
    Private Shared Function AddParty(first As String, family As String, Optional mobile As String = Nothing) As ParticipantData
        Dim rows = ParticipantCls.Sql_Party_Trans(New ParticipantData With {
            .strOpr = "Add", .strFirstName = first, .strSecondName = "Sec", .strFamilyName = family, .intActive = 1,
            .intParticipantType = Globals.ParticipantType.Client, .strMobOne = mobile, .strAddress = "Old address",
            .intCreatedBy = 1, .intLastUpdatedBy = 1})
        Assert.NotNull(rows)
        Return rows.Single()
    End Function

    ''' <summary>One generator: two made within the same tick would give the same case number.</summary>
    Private Shared ReadOnly Rnd As New Random()

    Private Shared Function AddCase() As Long?
        Dim rows = CaseCls.Insert(New CaseData With {.intSerial = Rnd.Next(100000, 999999), .intYear = 2026,
                                                     .dtmCaseDate = Date.Today, .intCreatedBy = 1, .intLastUpdatedBy = 1})
        Assert.NotNull(rows)
        Return rows.Single().intCaseCode
    End Function

    <Fact>
    Public Sub Party_AddedFoundAndUpdated()
        TestDb.UseTestDatabase()
        Dim first = TestDb.Unique("F"), family = TestDb.Unique("Fam"), mobile = TestDb.Unique("07")
        Dim party = AddParty(first, family, mobile)
        Dim code = party.intParticipantCode
        Assert.True(code > 0)
        Assert.Equal(first & " Sec " & family, party.strFullName)

        ' The quick search matches any name part and the full name.
        For Each words In {family, first, "Sec " & family}
            Dim found = ParticipantCls.Sql_Party_QuickSearch(New ParticipantData With {.strFirstName = words}).Result
            Assert.Contains(found, Function(p) code.Equals(p.intParticipantCode))
        Next

        ' The search screen: name part, phone and party type filters.
        Dim search = Function(d As ParticipantData) ParticipantCls.Sql_PartySearch_Trans(d)
        Assert.Contains(search(New ParticipantData With {.strOpr = "Search", .strFamilyName = family, .intSrhPartytype = -1}),
                        Function(p) code.Equals(p.intParticipantCode))
        Assert.Contains(search(New ParticipantData With {.strOpr = "Search", .strSrhTel = mobile, .intSrhPartytype = Globals.ParticipantType.Client}),
                        Function(p) code.Equals(p.intParticipantCode))
        Assert.Empty(search(New ParticipantData With {.strOpr = "Search", .strFirstName = first, .intSrhPartytype = Globals.ParticipantType.Supplier}))
        Assert.Contains(search(New ParticipantData With {.strOpr = "ClientThisMonth", .intSrhPartytype = Globals.ParticipantType.Client}),
                        Function(p) code.Equals(p.intParticipantCode))

        party.strOpr = "Update"
        party.strAddress = "New address"
        party.intLastUpdatedBy = 1
        Assert.Equal("New address", ParticipantCls.Sql_Party_Trans(party).Single().strAddress)
        Assert.Equal("New address", ParticipantCls.Sql_Party_Trans(New ParticipantData With {.strOpr = "Select"}) _
                                     .Single(Function(p) code.Equals(p.intParticipantCode)).strAddress)
    End Sub

    <Fact>
    Public Sub Party_SameFullName_Refused()
        TestDb.UseTestDatabase()
        Dim first = TestDb.Unique("F"), family = TestDb.Unique("Fam")
        Dim party = AddParty(first, family)
        Assert.Equal(-1000L, AddParty(first, family).intParticipantCode)

        ' Renaming another party to the taken name is refused as well.
        Dim other = AddParty(TestDb.Unique("F"), family)
        other.strOpr = "Update"
        other.strFirstName = first
        Assert.Equal(-1000L, ParticipantCls.Sql_Party_Trans(other).Single().intParticipantCode)
        Assert.Single(ParticipantCls.Sql_Party_QuickSearch(New ParticipantData With {.strFirstName = first}).Result)
    End Sub

    <Fact>
    Public Sub Company_ManagersShareholdersContacts_SavedAndReadBack()
        TestDb.UseTestDatabase()
        Dim company = AddParty(TestDb.Unique("Co"), "Company")
        Dim manager = AddParty(TestDb.Unique("Mgr"), "Manager"), holder = AddParty(TestDb.Unique("Sh"), "Holder")
        Dim contact = AddParty(TestDb.Unique("Ct"), "Contact")
        Dim code = CInt(company.intParticipantCode)
        Assert.Equal(code, CompanyCls.Sql_CompanyMain_Trans(New ComapanyMainData With {
            .strOpr = "Add", .intCompanyCode = code, .strCompanyNO = "N-1", .dtmCompanyCreationDate = #1/2/2020#,
            .intCreatedBy = 1, .intLastUpdatedBy = 1}))

        Dim managers As New SerializableList(Of CompanyMgtData) From {
            New CompanyMgtData With {.intMgtPartyCode = manager.intParticipantCode, .intMgtRoleCode = 1, .dtmMgtStartDate = #1/2/2020#}}
        Dim shares As New SerializableList(Of CompanyShareData) From {
            New CompanyShareData With {.intPartyCode = holder.intParticipantCode, .strShare_dividend = "60", .strShare_PIK = "40"}}
        Dim contacts As New SerializableList(Of CompanyContactData) From {
            New CompanyContactData With {.intContactCode = contact.intParticipantCode, .strContactTel = "06-1"}}
        Dim comm As SerializableList(Of CompanyCommData) = Nothing, files As SerializableList(Of CaseFileData) = Nothing
        Dim folders As SerializableList(Of FolderData) = Nothing
        ' Saved twice: each list replaces the company's rows.
        For i = 1 To 2
            CompanyService.SaveContract(code, Globals.FilesTypeLocations.Company, managers, comm, shares, contacts, files, folders)
        Next

        CompanyService.GetCompanyDetails(code, Globals.FilesTypeLocations.Company, managers, comm, shares, contacts, files, folders)
        Dim m = managers.Single()
        Assert.Equal(manager.intParticipantCode, m.intMgtPartyCode)
        Assert.Equal(manager.strFullName, m.strMgtPartyName)
        Assert.False(String.IsNullOrEmpty(m.strMgtRoleName))
        Dim s = shares.Single()
        Assert.Equal(holder.intParticipantCode, s.intPartyCode)
        Assert.Equal("60", s.strShare_dividend)
        Dim c = contacts.Single()
        Assert.Equal(contact.intParticipantCode, c.intContactCode)
        Assert.Equal(contact.strFullName, c.strPartyName)
        Assert.Equal("06-1", c.strContactTel)

        Assert.Equal("N-1", CompanyCls.Sql_Company_GetByCompanyCode(code).Single().strCompanyNO)
        Dim found = CompanyService.SearchCompany(New ComapanyMainData With {.intCompanyDBYearly = 2020}, holder.intParticipantCode)
        Assert.Equal(company.strFullName, found.Single().strCompanyName)

        ' Deleting the company's details takes its managers, shareholders, contacts and files.
        CaseCls.Sql_File_Trans(New CaseFileData With {.strOpr = "Add", .intCaseCode = code, .strFileName = "deed.pdf",
                                                      .intFileCategory = Globals.FilesTypeLocations.Company})
        CompanyService.DeleteContract(code, Globals.FilesTypeLocations.Company)
        CompanyService.GetCompanyDetails(code, Globals.FilesTypeLocations.Company, managers, comm, shares, contacts, files, folders)
        Assert.Equal({0, 0, 0, 0}, {managers.Count, shares.Count, contacts.Count, files.Count})
    End Sub

    <Fact>
    Public Sub Contract_PartiesSaved_LinkedToCase_FoundByParty_Unlinked()
        TestDb.UseTestDatabase()
        Dim client = AddParty(TestDb.Unique("Cl"), "Client")
        Dim caseCode = AddCase()
        Dim contract = ContractCls.Sql_Contract_Trans(New ContractData With {
            .strOpr = "Add", .intContractType = 1, .strContractName = TestDb.Unique("Work"), .dtmContractDate = Date.Today,
            .intLastUpdatedBy = 1}).Single()
        Dim code = contract.intContractCode
        Assert.True(code > 0)
        Assert.False(String.IsNullOrEmpty(contract.strContractType))

        Assert.Equal(1, ContractCls.Sql_Party_Trans(New PartyData With {
            .strOpr = "Add", .intContractCode = code, .intPartyCode = client.intParticipantCode, .intPartySide = 1,
            .strPartyTypeName = "Client", .intCreatedBy = 1, .intLastUpdatedBy = 1}))
        Dim p = ContractCls.GetPartyByContractCode(code).Single()
        Assert.Equal(client.intParticipantCode, p.intPartyCode)
        Assert.Equal(client.strFullName, p.strPartyName)
        Assert.Equal(1L, p.intPartySide)

        Dim linked = ContractCls.Sql_Contract_Link_By_CaseCode(caseCode, code).Single()
        Assert.Equal(caseCode, linked.intCaseCode)
        Assert.Equal(2026L, linked.intContract_CaseYear)
        Assert.Contains(ContractCls.Sql_Contract_Get_By_CaseCode(caseCode), Function(k) code.Equals(k.intContractCode))
        Assert.Contains(ContractCls.Sql_Get_Contract(Nothing, client.intParticipantCode, Nothing, Nothing, Nothing, Nothing),
                        Function(k) code.Equals(k.intContractCode))

        Assert.Null(ContractCls.Sql_Contract_Link_By_CaseCode(Nothing, code).Single().intCaseCode)
        Assert.Empty(ContractCls.Sql_Contract_Get_By_CaseCode(caseCode))
    End Sub

    <Fact>
    Public Sub Contract_NewPartiesSavedThroughContractService_DeletedWithFoldersAndFiles()
        TestDb.UseTestDatabase()
        GlobalCls.lstLoginInfo = New SerializableList(Of UserData) From {New UserData With {.intUserCode = 1}}
        Dim client = AddParty(TestDb.Unique("Cl"), "Client"), opponent = AddParty(TestDb.Unique("Op"), "Opponent")
        Dim code = ContractCls.Sql_Contract_Trans(New ContractData With {.strOpr = "Add", .intContractType = 1,
            .strContractName = TestDb.Unique("Work"), .dtmContractDate = Date.Today, .intLastUpdatedBy = 1}).Single().intContractCode
        ' A new contract's parties, not yet tracked: each one is added to the contract.
        Dim parties As New SerializableList(Of PartyData) From {
            New PartyData With {.intPartyCode = client.intParticipantCode, .intPartySide = 1, .intCreatedBy = 1, .intLastUpdatedBy = 1},
            New PartyData With {.intPartyCode = opponent.intParticipantCode, .intPartySide = 2, .intCreatedBy = 1, .intLastUpdatedBy = 1}}
        Assert.True(ContractService.SaveContract(CInt(code), parties, New SerializableList(Of FTP_FolderData)))
        Assert.Equal({client.intParticipantCode, opponent.intParticipantCode},
                     ContractCls.GetPartyByContractCode(code).Select(Function(p) p.intPartyCode).ToArray())

        ' Deleting the contract's details takes its parties, and its folders and files of the category.
        Dim category = Globals.FilesTypeLocations.Contracts_Work
        CaseCls.Sql_Folder_Trans(New FolderData With {.strOpr = "Add", .intCaseCode = code, .strFolderName = "F", .intFolderCategory = category})
        Dim folder = CaseCls.Sql_Folder_GetByCaseCode(code, category).Single()
        CaseCls.Sql_File_Trans(New CaseFileData With {.strOpr = "Add", .intCaseCode = code, .intFolderCode = folder.intFolderCode,
                                                      .strFileName = "a.pdf", .intFileCategory = category})
        ContractService.DeleteContract(CInt(code), category, category)
        Assert.Empty(ContractCls.GetPartyByContractCode(code))
        Assert.Empty(CaseCls.Sql_Folder_GetByCaseCode(code, category))
        Assert.Empty(CaseCls.Sql_File_GetByCaseCode(code, category))
    End Sub

    <Fact>
    Public Sub FolderAndFile_SavedAndListedByCase()
        TestDb.UseTestDatabase()
        Dim caseCode = CInt(AddCase())
        Dim folderName = TestDb.Unique("Folder")
        CaseCls.Sql_Folder_Trans(New FolderData With {.strOpr = "Add", .intCaseCode = caseCode, .strFolderName = folderName,
                                                      .intFolderCategory = Globals.FilesTypeLocations.Cases})
        Dim folder = CaseCls.Sql_Folder_GetByCaseCode(caseCode, Globals.FilesTypeLocations.Cases).Single()
        Assert.Equal(folderName, folder.strFolderName)

        CaseCls.Sql_File_Trans(New CaseFileData With {.strOpr = "Add", .intCaseCode = caseCode, .intFolderCode = folder.intFolderCode,
                                                      .strFileName = "a.pdf", .intFileCategory = Globals.FilesTypeLocations.Cases})
        Dim file = CaseCls.Sql_File_GetByCaseCode(caseCode, Globals.FilesTypeLocations.Cases).Single()
        Assert.Equal("a.pdf", file.strFileName)
        Assert.Equal(folder.intFolderCode, file.intFolderCode)
    End Sub
End Class
