' Reads and writes company records and their child collections (commissions, shareholders,
' management, contacts) through SQL Server stored procedures, and also saves and loads the
' company's files and folders through CaseCls. Each write method opens a fresh connection from
' GlobalCls.objLicenseAndFearturs.ConnString and binds one data object's fields as parameters,
' with an @Opr string that picks the operation. It then fills a DataSet and closes the connection
' in Finally. Each read method runs a procedure keyed by company code and maps every returned row
' into a new data object in a SerializableList. SaveCompany drives the write methods for each
' collection, first a "Delete" and then one "Add" per item, and GetCompany drives the read methods
' to load the collections back through ByRef lists. Errors are passed to
' ErrorHandlercls.WriteError and become 0 or Nothing instead of being thrown, except for non-SQL
' failures in Sql_CompanyMain_Trans.
Imports System.Data.SqlClient
Imports Common


''' <summary>
''' All members are Shared, so the class is used without instances, and the six Shared fields below
''' are the only state it keeps between calls.
''' </summary>
Public Class CompanyCls
    ''' <summary>
    ''' Shared across all callers of the class. In the commission branch of SaveCompany a local
    ''' variable of the same name is declared, and that local hides this field inside that block.
    ''' </summary>
    Shared objCompanyCommData As New CompanyCommData
    ''' <summary>
    ''' SaveCompany assigns a fresh instance here each time it sends the delete for an empty
    ''' shareholder list, so after such a call this field holds that last delete request.
    ''' </summary>
    Shared objCompanyShareData As New CompanyShareData
    Shared objCompanyMgtData As New CompanyMgtData
    Shared objCompanyContactData As New CompanyContactData
    ''' <summary>
    ''' SaveCompany replaces this with a new CaseFileData whenever the file list it gets is empty,
    ''' and uses it for the delete sent to CaseCls.Sql_File_Trans.
    ''' </summary>
    Shared objCaseFileData As New CaseFileData
    Shared objCaseFolderData As New FolderData
#Region "Company Main"
    ''' <summary>
    ''' Sends one company header to _Company_Main_Operations, with strOpr choosing the operation. It
    ''' returns the first column of the first row of the first result set converted with CInt, or 0
    ''' when that set has no rows or a SqlException was logged. The creation date must be set,
    ''' because .Value is read from it to get the year. Exceptions other than SqlException are not
    ''' caught here and reach the caller, although Finally still closes the connection.
    ''' </summary>
    Shared Function Sql_CompanyMain_Trans(ByVal objSendNoteData As ComapanyMainData) As Integer

        Dim const_connection As New SqlConnection

        ' Read on every call, so each method uses whatever connection string GlobalCls holds at
        ' that moment.
        const_connection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim const_command As New SqlCommand
        Dim const_ds As New DataSet
        Dim NewDatatable As DataTable
        Dim lstAuctioneerData As New SerializableList(Of ComapanyMainData)(New String() _
                                        {"intCAgencyCode", "intActive", "strCAgencyName", "strError"})

        Try

            ' Opened before the command is built. Finally closes it on every exit path, including
            ' the Return statements inside the Try.
            const_connection.Open()
            const_command.CommandText = "_Company_Main_Operations"
            ' With CommandType.StoredProcedure, CommandText is a procedure name and SqlClient
            ' matches parameters by their @ names, not by the order in which they are added.
            const_command.CommandType = CommandType.StoredProcedure
            const_command.Connection = const_connection
            ' Every value goes through objConvertToDBValue before binding. AddWithValue infers
            ' each parameter's SQL type from the converted value, unlike the read methods below,
            ' which declare SqlDbType explicitly.
            const_command.Parameters.AddWithValue("@Opr", UtilConvertCls.objConvertToDBValue(objSendNoteData.strOpr))
            const_command.Parameters.AddWithValue("@CompanyCode", UtilConvertCls.objConvertToDBValue(objSendNoteData.intCompanyCode))
            const_command.Parameters.AddWithValue("@CompanyTypeCode", UtilConvertCls.objConvertToDBValue(objSendNoteData.intCompanyType))
            ' Only the integer year of the creation date is sent here. The full date goes
            ' separately as @CompanyCreationDate further down, so the procedure receives both.
            const_command.Parameters.AddWithValue("@CompanyYear", UtilConvertCls.objConvertToDBValue(objSendNoteData.dtmCompanyCreationDate.Value.Year))
            const_command.Parameters.AddWithValue("@CompanyField", UtilConvertCls.objConvertToDBValue(objSendNoteData.strCompanyField))
            const_command.Parameters.AddWithValue("@CompanyNo", UtilConvertCls.objConvertToDBValue(objSendNoteData.strCompanyNO))
            const_command.Parameters.AddWithValue("@CompanyNatNo", UtilConvertCls.objConvertToDBValue(objSendNoteData.strCompanyNationalNO))
            const_command.Parameters.AddWithValue("@CompanyEstablishCode", UtilConvertCls.objConvertToDBValue(objSendNoteData.intCompanyEstablishment))
            const_command.Parameters.AddWithValue("@CompanyCapital", UtilConvertCls.objConvertToDBValue(objSendNoteData.strCompanyCapital))
            const_command.Parameters.AddWithValue("@CompanyStatusCode", UtilConvertCls.objConvertToDBValue(objSendNoteData.intCompanyStatus))
            const_command.Parameters.AddWithValue("@CompanyDividend", UtilConvertCls.objConvertToDBValue(objSendNoteData.strCompanyDividend))
            const_command.Parameters.AddWithValue("@CompanyCapitalPaid", UtilConvertCls.objConvertToDBValue(objSendNoteData.strCompanyCapitalPaid))
            const_command.Parameters.AddWithValue("@CompanyEmail", UtilConvertCls.objConvertToDBValue(objSendNoteData.strCompanyEmail))
            const_command.Parameters.AddWithValue("@CompanyFax", UtilConvertCls.objConvertToDBValue(objSendNoteData.strCompanyFax))
            const_command.Parameters.AddWithValue("@CompanyTel", UtilConvertCls.objConvertToDBValue(objSendNoteData.strCompanyTel))
            const_command.Parameters.AddWithValue("@CompanyAddress", UtilConvertCls.objConvertToDBValue(objSendNoteData.strCompanyAddress))

            ' The creating user, last updating user and update timestamp are sent exactly as the
            ' caller set them on the data object. Nothing in this method stamps the current time
            ' or user.
            const_command.Parameters.AddWithValue("@CreatedBy", UtilConvertCls.objConvertToDBValue(objSendNoteData.intCreatedBy))
            const_command.Parameters.AddWithValue("@LastUpdatedBy", UtilConvertCls.objConvertToDBValue(objSendNoteData.intLastUpdatedBy))
            const_command.Parameters.AddWithValue("@LastUpdatedDate", UtilConvertCls.objConvertToDBValue(objSendNoteData.dtmLastUpdateDate))

            const_command.Parameters.AddWithValue("@CompanyTypeCodeTwo", UtilConvertCls.objConvertToDBValue(objSendNoteData.intCompanyTypeCodeTwo))
            const_command.Parameters.AddWithValue("@CompanyCreationDate", UtilConvertCls.objConvertToDBValue(objSendNoteData.dtmCompanyCreationDate))

            ' The connection is already open, so Fill runs the procedure on it and leaves it open
            ' for Finally to close. Each result set the procedure returns is loaded into const_ds
            ' as a table.
            Dim SqlDA1 As New SqlDataAdapter(const_command)
            SqlDA1.Fill(const_ds)
            ' Only the first cell of the first row is read. For example, if the procedure ends
            ' with a SELECT whose single row has 42 in its first column, the method returns 42.
            ' CInt throws on a DBNull or non-numeric cell, and that exception is not a
            ' SqlException, so it leaves the method uncaught.
            If const_ds.Tables(0).Rows.Count > 0 Then
                Return CInt(const_ds.Tables(0).Rows(0)(0))
            Else
                Return 0
            End If
        Catch Ex As SqlException
            ' Only SqlException is handled here. It is logged and mapped to 0, which is also the
            ' no-rows result, so a caller cannot tell the two apart from the return value.
            ErrorHandlercls.WriteError(Ex)
            Return 0
        Finally
            const_connection.Close()
        End Try
    End Function


    Shared Function Sql_Company_GetByCompanyCode(ByVal intCaseCode As Integer) As SerializableList(Of ComapanyMainData)
        Dim const_connection As New SqlConnection

        const_connection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim const_command As New SqlCommand
        Dim const_ds As New DataSet
        Dim NewDatatable As DataTable
        Dim lstData As New SerializableList(Of ComapanyMainData)(New String() _
                                        {"intCAgencyCode", "intActive", "strCAgencyName", "strError"})

        Try

            const_connection.Open()
            const_command.CommandText = "_Get_Company_Main_by_Code"
            const_command.CommandType = CommandType.StoredProcedure
            const_command.Connection = const_connection

            ' The parameter is declared as Int with an explicit Input direction and given its
            ' value in a second step. Because of this, its SQL type stays Int whatever
            ' objConvertToDBValue returns.
            const_command.Parameters.Add(New SqlParameter("@CompanyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            const_command.Parameters("@CompanyCode").Value = UtilConvertCls.objConvertToDBValue(intCaseCode)
            Dim SqlDA1 As New SqlDataAdapter(const_command)
            SqlDA1.Fill(const_ds)
            ' Only the first result set is mapped; any further sets returned by the procedure are
            ' ignored.
            NewDatatable = const_ds.Tables(0)

            ' Each row becomes one new object. The type, establishment and status codes are read
            ' next to their display names from the same row, so the result must carry both the
            ' code column and the name column for each.
            For Each NewDataRow As DataRow In NewDatatable.Rows
                Dim objData As New ComapanyMainData()

                ' Each column goes through the UtilConvertCls helper that matches the target
                ' field's kind: Int64 for codes, string for text and DateTime for dates.
                objData.intCompanyCode = UtilConvertCls.intConvertToInt64(NewDataRow("CompanyCode"))
                objData.intCompanyType = UtilConvertCls.intConvertToInt64(NewDataRow("CompanyTypeCode"))
                objData.strCompanyType = UtilConvertCls.strConvertToString(NewDataRow("CompanyTypeName"))
                objData.strCompanyField = UtilConvertCls.strConvertToString(NewDataRow("CompanyField"))
                objData.strCompanyNO = UtilConvertCls.strConvertToString(NewDataRow("CompanyNo"))
                objData.strCompanyNationalNO = UtilConvertCls.strConvertToString(NewDataRow("CompanyNatNo"))
                objData.intCompanyEstablishment = UtilConvertCls.intConvertToInt64(NewDataRow("CompanyEstablishCode"))
                objData.strCompanyEstablishmentName = UtilConvertCls.strConvertToString(NewDataRow("CompanyEstablishName"))
                objData.strCompanyCapital = UtilConvertCls.strConvertToString(NewDataRow("CompanyCapital"))
                objData.intCompanyStatus = UtilConvertCls.intConvertToInt64(NewDataRow("CompanyStatusCode"))
                objData.strCompanyStatus = UtilConvertCls.strConvertToString(NewDataRow("CompanyStatusName"))
                objData.strCompanyDividend = UtilConvertCls.strConvertToString(NewDataRow("CompanyDividend"))
                objData.strCompanyCapitalPaid = UtilConvertCls.strConvertToString(NewDataRow("CompanyCapitalPaid"))
                objData.strCompanyEmail = UtilConvertCls.strConvertToString(NewDataRow("CompanyEmail"))
                objData.strCompanyFax = UtilConvertCls.strConvertToString(NewDataRow("CompanyFax"))
                objData.strCompanyTel = UtilConvertCls.strConvertToString(NewDataRow("CompanyTel"))
                objData.strCompanyAddress = UtilConvertCls.strConvertToString(NewDataRow("CompanyAddress"))

                objData.intLastUpdatedBy = UtilConvertCls.strConvertToString(NewDataRow("LastUpdatedBy"))
                objData.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(NewDataRow("LastUpdatedDate"))

                ' The creation date is read back in full. The separate @CompanyYear sent by
                ' Sql_CompanyMain_Trans is not read back here.
                objData.dtmCompanyCreationDate = UtilConvertCls.dtmConvertToDateTime(NewDataRow("CompanyCreationDate"))
                objData.intCompanyTypeCodeTwo = UtilConvertCls.intConvertToInt64(NewDataRow("CompanyTypeCodeTwo"))
                objData.strCompanyTypeTwo = UtilConvertCls.strConvertToString(NewDataRow("CompanyTypeName"))
                lstData.Add(objData)
            Next
            Return lstData
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            ' Failure is signalled by Nothing, not by an empty list, so callers that iterate the
            ' result must check for Nothing first.
            Return Nothing
        Finally
            const_connection.Close()
        End Try
    End Function

    Shared Function Sql_Company_Lookups_Operations(ByVal objSendCourtTypeData As LookupData) As SerializableList(Of LookupData)

        Dim const_connection As New SqlConnection

        const_connection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim const_command As New SqlCommand
        Dim const_ds As New DataSet
        Dim NewDatatable As DataTable
        Dim lstData As New SerializableList(Of LookupData)(New String() {"intLookupId", "strLookupText"})

        Try

            const_connection.Open()
            const_command.CommandText = "_Company_Lookups_Operations"
            const_command.CommandType = CommandType.StoredProcedure
            const_command.Connection = const_connection

            ' No Size is set on this NVarChar parameter, so SqlClient sizes it from the value
            ' assigned on the next line.
            const_command.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            const_command.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.strOpr)

            Dim SqlDA1 As New SqlDataAdapter(const_command)
            SqlDA1.Fill(const_ds)
            NewDatatable = const_ds.Tables(0)

            For Each NewDataRow As DataRow In NewDatatable.Rows
                Dim objData As New LookupData()
                objData.intLookupId = UtilConvertCls.intConvertToInt64(NewDataRow("intLookupId"))
                objData.strLookupText = UtilConvertCls.strConvertToString(NewDataRow("strLookupText"))

                lstData.Add(objData)
            Next
            Return lstData
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            const_connection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Searches companies through _Get_Company_Search. It uses strOpr, status, type, establishment
    ''' and intCompanyDBYearly from the filter object, plus a separate party code. The procedure
    ''' decides what each filter does when its value is empty; this method only converts and binds
    ''' them. Returns an empty list when nothing matches and Nothing after any error.
    ''' </summary>
    Shared Function Sql_Company_Search(ByVal objComapnyMainData As ComapanyMainData, ByVal intPartyCode As Long?) As SerializableList(Of ComapanyMainData)
        Dim const_connection As New SqlConnection

        const_connection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim const_command As New SqlCommand
        Dim const_ds As New DataSet
        Dim NewDatatable As DataTable
        Dim lstData As New SerializableList(Of ComapanyMainData)(New String() _
                                        {"intCompanyCode"})

        Try

            const_connection.Open()
            const_command.CommandText = "_Get_Company_Search"
            const_command.CommandType = CommandType.StoredProcedure
            const_command.Connection = const_connection

            const_command.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            const_command.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objComapnyMainData.strOpr)
            const_command.Parameters.Add(New SqlParameter("@PartyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            const_command.Parameters("@PartyCode").Value = UtilConvertCls.objConvertToDBValue(intPartyCode)
            const_command.Parameters.Add(New SqlParameter("@CompanyStatusCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            const_command.Parameters("@CompanyStatusCode").Value = UtilConvertCls.objConvertToDBValue(objComapnyMainData.intCompanyStatus)
            const_command.Parameters.Add(New SqlParameter("@CompanyTypeCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            const_command.Parameters("@CompanyTypeCode").Value = UtilConvertCls.objConvertToDBValue(objComapnyMainData.intCompanyType)
            const_command.Parameters.Add(New SqlParameter("@CompanyEstablishCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            const_command.Parameters("@CompanyEstablishCode").Value = UtilConvertCls.objConvertToDBValue(objComapnyMainData.intCompanyEstablishment)
            ' @Year is filled from intCompanyDBYearly, not from the creation date, so a search by
            ' year depends on the caller setting that field on the filter object.
            const_command.Parameters.Add(New SqlParameter("@Year", SqlDbType.Int)).Direction = ParameterDirection.Input
            const_command.Parameters("@Year").Value = UtilConvertCls.objConvertToDBValue(objComapnyMainData.intCompanyDBYearly)

            Dim SqlDA1 As New SqlDataAdapter(const_command)
            SqlDA1.Fill(const_ds)
            NewDatatable = const_ds.Tables(0)

            For Each NewDataRow As DataRow In NewDatatable.Rows
                Dim objData As New ComapanyMainData()

                objData.intCompanyCode = UtilConvertCls.intConvertToInt64(NewDataRow("CompanyCode"))
                objData.intCompanyType = UtilConvertCls.intConvertToInt64(NewDataRow("CompanyTypeCode"))
                objData.strCompanyType = UtilConvertCls.strConvertToString(NewDataRow("CompanyTypeName"))
                objData.strCompanyField = UtilConvertCls.strConvertToString(NewDataRow("CompanyField"))
                objData.strCompanyNO = UtilConvertCls.strConvertToString(NewDataRow("CompanyNo"))
                objData.strCompanyNationalNO = UtilConvertCls.strConvertToString(NewDataRow("CompanyNatNo"))
                objData.intCompanyEstablishment = UtilConvertCls.intConvertToInt64(NewDataRow("CompanyEstablishCode"))
                objData.strCompanyEstablishmentName = UtilConvertCls.strConvertToString(NewDataRow("CompanyEstablishName"))
                objData.strCompanyCapital = UtilConvertCls.strConvertToString(NewDataRow("CompanyCapital"))
                objData.intCompanyStatus = UtilConvertCls.intConvertToInt64(NewDataRow("CompanyStatusCode"))
                objData.strCompanyStatus = UtilConvertCls.strConvertToString(NewDataRow("CompanyStatusName"))
                objData.strCompanyDividend = UtilConvertCls.strConvertToString(NewDataRow("CompanyDividend"))
                objData.strCompanyCapitalPaid = UtilConvertCls.strConvertToString(NewDataRow("CompanyCapitalPaid"))
                objData.strCompanyEmail = UtilConvertCls.strConvertToString(NewDataRow("CompanyEmail"))
                objData.strCompanyFax = UtilConvertCls.strConvertToString(NewDataRow("CompanyFax"))
                objData.strCompanyTel = UtilConvertCls.strConvertToString(NewDataRow("CompanyTel"))
                objData.strCompanyAddress = UtilConvertCls.strConvertToString(NewDataRow("CompanyAddress"))

                objData.intLastUpdatedBy = UtilConvertCls.strConvertToString(NewDataRow("LastUpdatedBy"))
                objData.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(NewDataRow("LastUpdatedDate"))

                objData.dtmCompanyCreationDate = UtilConvertCls.dtmConvertToDateTime(NewDataRow("CompanyCreationDate"))
                objData.intCompanyTypeCodeTwo = UtilConvertCls.intConvertToInt64(NewDataRow("CompanyTypeCodeTwo"))
                ' PartyCode, PartyName and CompanyName are mapped only in this search result, not
                ' by Sql_Company_GetByCompanyCode. Objects returned by the two methods therefore
                ' differ in which fields are filled.
                objData.intPartyCode = UtilConvertCls.intConvertToInt64(NewDataRow("PartyCode"))
                objData.strPartyName = UtilConvertCls.strConvertToString(NewDataRow("PartyName"))
                objData.strCompanyName = UtilConvertCls.strConvertToString(NewDataRow("CompanyName"))

                lstData.Add(objData)
            Next
            Return lstData
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            const_connection.Close()
        End Try
    End Function
#End Region
#Region "Company Commi"

    ''' <summary>
    ''' Sends one commission record to _Company_Commi_Operations, with strOpr picking the action.
    ''' SaveCompany calls it with "Delete" and with "Add". The return value is 0 both on success and
    ''' after a logged exception, so the outcome cannot be read from it.
    ''' </summary>
    Shared Function Sql_Company_Commi_Trans(ByVal objSendNoteData As CompanyCommData) As Integer

        Dim const_connection As New SqlConnection

        const_connection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim const_command As New SqlCommand
        Dim const_ds As New DataSet
        Dim NewDatatable As DataTable
        Dim lstAuctioneerData As New SerializableList(Of CompanyCommData)(New String() _
                                        {"intCAgencyCode", "intActive", "strCAgencyName", "strError"})

        Try

            const_connection.Open()
            const_command.CommandText = "_Company_Commi_Operations"
            const_command.CommandType = CommandType.StoredProcedure
            const_command.Connection = const_connection

            const_command.Parameters.AddWithValue("@Opr", UtilConvertCls.objConvertToDBValue(objSendNoteData.strOpr))
            ' SaveCompany sets intCompanyCode on every item before calling this method, for the
            ' delete as well as for each add, so @CompanyCode always carries the company being
            ' saved.
            const_command.Parameters.AddWithValue("@CompanyCode", UtilConvertCls.objConvertToDBValue(objSendNoteData.intCompanyCode))

            const_command.Parameters.AddWithValue("@CompCommCode", UtilConvertCls.objConvertToDBValue(objSendNoteData.intCommCode))
            const_command.Parameters.AddWithValue("@CommTypeCode", UtilConvertCls.objConvertToDBValue(objSendNoteData.intCommTypeCode))
            ' Only codes, the issue date, the law number and the note are sent. The type and party
            ' display names filled by Sql_Company_Commi_GetByCompanyCode do not travel back.
            const_command.Parameters.AddWithValue("@CommPartyID", UtilConvertCls.objConvertToDBValue(objSendNoteData.intCommPartyCode))

            const_command.Parameters.AddWithValue("@CommIssueDate", UtilConvertCls.objConvertToDBValue(objSendNoteData.dtmCommIssueDate))
            const_command.Parameters.AddWithValue("@CommLawNO", UtilConvertCls.objConvertToDBValue(objSendNoteData.strCommlawNo))

            const_command.Parameters.AddWithValue("@CommNote", UtilConvertCls.objConvertToDBValue(objSendNoteData.strCommNote))

            Dim SqlDA1 As New SqlDataAdapter(const_command)
            ' Fill serves only to run the procedure here. Any rows it returns are not read, and
            ' the method returns 0 right after.
            SqlDA1.Fill(const_ds)
            Return 0
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return 0
        Finally
            const_connection.Close()
        End Try
    End Function


    ''' <summary>
    ''' Reads all commission rows of one company from _Get_Company_Comm_by_Code into CompanyCommData
    ''' objects. The type name and party name come from the CommTypeName and PartyName columns of
    ''' the same rows. Returns an empty list when there are no rows and Nothing after any error.
    ''' </summary>
    Shared Function Sql_Company_Commi_GetByCompanyCode(ByVal intCompanyCode As Integer) As SerializableList(Of CompanyCommData)
        Dim const_connection As New SqlConnection

        const_connection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim const_command As New SqlCommand
        Dim const_ds As New DataSet
        Dim NewDatatable As DataTable
        Dim lstData As New SerializableList(Of CompanyCommData)(New String() _
                                        {"intCAgencyCode", "intActive", "strCAgencyName", "strError"})

        Try

            const_connection.Open()
            const_command.CommandText = "_Get_Company_Comm_by_Code"
            const_command.CommandType = CommandType.StoredProcedure
            const_command.Connection = const_connection

            const_command.Parameters.Add(New SqlParameter("@CompanyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            const_command.Parameters("@CompanyCode").Value = UtilConvertCls.objConvertToDBValue(intCompanyCode)
            Dim SqlDA1 As New SqlDataAdapter(const_command)
            SqlDA1.Fill(const_ds)
            NewDatatable = const_ds.Tables(0)

            For Each NewDataRow As DataRow In NewDatatable.Rows
                Dim objData As New CompanyCommData()

                objData.intCompanyCode = UtilConvertCls.intConvertToInt64(NewDataRow("CompanyCode"))

                objData.intCommCode = UtilConvertCls.intConvertToInt64(NewDataRow("CompCommCode"))
                objData.intCommTypeCode = UtilConvertCls.intConvertToInt64(NewDataRow("CommTypeCode"))
                objData.strCommTypeName = UtilConvertCls.strConvertToString(NewDataRow("CommTypeName"))
                ' The party code column is CommPartyID, the same name as the @CommPartyID
                ' parameter used on save, so a record read here can be sent back through
                ' Sql_Company_Commi_Trans with its party unchanged.
                objData.intCommPartyCode = UtilConvertCls.intConvertToInt64(NewDataRow("CommPartyID"))
                objData.strCommPartyName = UtilConvertCls.strConvertToString(NewDataRow("PartyName"))

                objData.dtmCommIssueDate = UtilConvertCls.dtmConvertToDateTime(NewDataRow("CommIssueDate"))
                objData.strCommlawNo = UtilConvertCls.strConvertToString(NewDataRow("CommLawNO"))

                objData.strCommNote = UtilConvertCls.strConvertToString(NewDataRow("CommNote"))


                lstData.Add(objData)
            Next
            Return lstData
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            const_connection.Close()
        End Try
    End Function
#End Region
#Region "Company ShareHolder"

    ''' <summary>
    ''' Sends one shareholder record to _Company_ShareHolder_Operations, with strOpr choosing the
    ''' action. The dividend and PIK shares are passed as the strings held by the data object, with
    ''' no numeric conversion here. Returns 0 on every path; any exception is logged and swallowed.
    ''' </summary>
    Shared Function Sql_Company_Share_Trans(ByVal objSendNoteData As CompanyShareData) As Integer

        Dim const_connection As New SqlConnection

        const_connection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim const_command As New SqlCommand
        Dim const_ds As New DataSet
        Dim NewDatatable As DataTable
        Dim lstAuctioneerData As New SerializableList(Of CompanyShareData)(New String() _
                                        {"intCAgencyCode", "intActive", "strCAgencyName", "strError"})

        Try

            const_connection.Open()
            const_command.CommandText = "_Company_ShareHolder_Operations"
            const_command.CommandType = CommandType.StoredProcedure
            const_command.Connection = const_connection

            const_command.Parameters.AddWithValue("@Opr", UtilConvertCls.objConvertToDBValue(objSendNoteData.strOpr))
            const_command.Parameters.AddWithValue("@CompanyCode", UtilConvertCls.objConvertToDBValue(objSendNoteData.intCompanyCode))

            const_command.Parameters.AddWithValue("@ShareHolderCode", UtilConvertCls.objConvertToDBValue(objSendNoteData.intShareHolderCode))
            ' The party code goes as @CompPartyID. The party name and strCompanyPartyNote that the
            ' read method fills are not sent back.
            const_command.Parameters.AddWithValue("@CompPartyID", UtilConvertCls.objConvertToDBValue(objSendNoteData.intPartyCode))
            const_command.Parameters.AddWithValue("@CompPartyShare_Dividend", UtilConvertCls.objConvertToDBValue(objSendNoteData.strShare_dividend))
            const_command.Parameters.AddWithValue("@CompPartyShare_PIK", UtilConvertCls.objConvertToDBValue(objSendNoteData.strShare_PIK))

            Dim SqlDA1 As New SqlDataAdapter(const_command)
            SqlDA1.Fill(const_ds)
            Return 0
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return 0
        Finally
            const_connection.Close()
        End Try
    End Function


    ''' <summary>
    ''' Loads the shareholder rows of one company through _Get_Company_Share_by_Code. Each row maps
    ''' to a CompanyShareData with its party name, the two share strings and a note. Returns an
    ''' empty list when there are no rows, and Nothing after any error, including a result that
    ''' lacks the CompanyPartyNote column.
    ''' </summary>
    Shared Function Sql_Company_Share_GetByCompanyCode(ByVal intCompanyCode As Integer) As SerializableList(Of CompanyShareData)
        Dim const_connection As New SqlConnection

        const_connection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim const_command As New SqlCommand
        Dim const_ds As New DataSet
        Dim NewDatatable As DataTable
        Dim lstData As New SerializableList(Of CompanyShareData)(New String() _
                                        {"intCAgencyCode", "intActive", "strCAgencyName", "strError"})

        Try

            const_connection.Open()
            const_command.CommandText = "_Get_Company_Share_by_Code"
            const_command.CommandType = CommandType.StoredProcedure
            const_command.Connection = const_connection

            const_command.Parameters.Add(New SqlParameter("@CompanyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            const_command.Parameters("@CompanyCode").Value = UtilConvertCls.objConvertToDBValue(intCompanyCode)
            Dim SqlDA1 As New SqlDataAdapter(const_command)
            SqlDA1.Fill(const_ds)
            NewDatatable = const_ds.Tables(0)

            For Each NewDataRow As DataRow In NewDatatable.Rows
                Dim objData As New CompanyShareData()

                objData.intCompanyCode = UtilConvertCls.intConvertToInt64(NewDataRow("CompanyCode"))

                ' ShareHolderCode identifies the row itself, separately from the party code, and
                ' is what Sql_Company_Share_Trans sends back as @ShareHolderCode.
                objData.intShareHolderCode = UtilConvertCls.intConvertToInt64(NewDataRow("ShareHolderCode"))
                objData.intPartyCode = UtilConvertCls.intConvertToInt64(NewDataRow("CompPartyID"))
                objData.strPartyName = UtilConvertCls.strConvertToString(NewDataRow("PartyName"))
                objData.strShare_dividend = UtilConvertCls.strConvertToString(NewDataRow("CompPartyShare_Dividend"))
                objData.strShare_PIK = UtilConvertCls.strConvertToString(NewDataRow("CompPartyShare_PIK"))

                objData.strCompanyPartyNote = UtilConvertCls.strConvertToString(NewDataRow("CompanyPartyNote"))

                lstData.Add(objData)
            Next
            Return lstData
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            const_connection.Close()
        End Try
    End Function
#End Region

#Region "Company Mgt"

    ''' <summary>
    ''' Sends one management entry (party, role, start date and end date) to
    ''' _Company_Managment_Operations, with strOpr choosing the action. Returns 0 on every path and
    ''' logs any exception.
    ''' </summary>
    Shared Function Sql_Company_MGT_Trans(ByVal objSendNoteData As CompanyMgtData) As Integer

        Dim const_connection As New SqlConnection

        const_connection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim const_command As New SqlCommand
        Dim const_ds As New DataSet
        Dim NewDatatable As DataTable
        Dim lstAuctioneerData As New SerializableList(Of CompanyMgtData)(New String() _
                                        {"intCAgencyCode", "intActive", "strCAgencyName", "strError"})

        Try

            const_connection.Open()
            const_command.CommandText = "_Company_Managment_Operations"
            const_command.CommandType = CommandType.StoredProcedure
            const_command.Connection = const_connection

            const_command.Parameters.AddWithValue("@Opr", UtilConvertCls.objConvertToDBValue(objSendNoteData.strOpr))
            const_command.Parameters.AddWithValue("@CompanyCode", UtilConvertCls.objConvertToDBValue(objSendNoteData.intCompanyCode))

            const_command.Parameters.AddWithValue("@MgtCode", UtilConvertCls.objConvertToDBValue(objSendNoteData.intMgtCode))
            const_command.Parameters.AddWithValue("@MgtPartyID", UtilConvertCls.objConvertToDBValue(objSendNoteData.intMgtPartyCode))
            const_command.Parameters.AddWithValue("@MgtPartyRoleCode", UtilConvertCls.objConvertToDBValue(objSendNoteData.intMgtRoleCode))
            ' Both dates are sent as held on the object. This method does not check that the end
            ' date falls after the start date.
            const_command.Parameters.AddWithValue("@MgtStartDate", UtilConvertCls.objConvertToDBValue(objSendNoteData.dtmMgtStartDate))
            const_command.Parameters.AddWithValue("@MgtEndDate", UtilConvertCls.objConvertToDBValue(objSendNoteData.dtmMgtEndDate))


            Dim SqlDA1 As New SqlDataAdapter(const_command)
            SqlDA1.Fill(const_ds)
            Return 0
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return 0
        Finally
            const_connection.Close()
        End Try
    End Function


    ''' <summary>
    ''' Loads the management rows of one company through _Get_Company_Mgt_by_Code. The role name is
    ''' read from MgtPartyRoleName and the party name from PartyName, next to their codes. Returns
    ''' an empty list when there are no rows and Nothing after any error.
    ''' </summary>
    Shared Function Sql_Company_MGT_GetByCompanyCode(ByVal intCompanyCode As Integer) As SerializableList(Of CompanyMgtData)
        Dim const_connection As New SqlConnection

        const_connection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim const_command As New SqlCommand
        Dim const_ds As New DataSet
        Dim NewDatatable As DataTable
        Dim lstData As New SerializableList(Of CompanyMgtData)(New String() _
                                        {"intCAgencyCode", "intActive", "strCAgencyName", "strError"})

        Try

            const_connection.Open()
            const_command.CommandText = "_Get_Company_Mgt_by_Code"
            const_command.CommandType = CommandType.StoredProcedure
            const_command.Connection = const_connection

            const_command.Parameters.Add(New SqlParameter("@CompanyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            const_command.Parameters("@CompanyCode").Value = UtilConvertCls.objConvertToDBValue(intCompanyCode)
            Dim SqlDA1 As New SqlDataAdapter(const_command)
            SqlDA1.Fill(const_ds)
            NewDatatable = const_ds.Tables(0)

            For Each NewDataRow As DataRow In NewDatatable.Rows
                Dim objData As New CompanyMgtData()

                objData.intCompanyCode = UtilConvertCls.intConvertToInt64(NewDataRow("CompanyCode"))

                ' MgtCode is the row's own code; Sql_Company_MGT_Trans sends it back as @MgtCode.
                objData.intMgtCode = UtilConvertCls.intConvertToInt64(NewDataRow("MgtCode"))
                objData.intMgtRoleCode = UtilConvertCls.intConvertToInt64(NewDataRow("MgtPartyRoleCode"))
                objData.strMgtRoleName = UtilConvertCls.strConvertToString(NewDataRow("MgtPartyRoleName"))
                objData.intMgtPartyCode = UtilConvertCls.intConvertToInt64(NewDataRow("MgtPartyID"))
                objData.strMgtPartyName = UtilConvertCls.strConvertToString(NewDataRow("PartyName"))
                objData.dtmMgtStartDate = UtilConvertCls.dtmConvertToDateTime(NewDataRow("MgtStartDate"))
                objData.dtmMgtEndDate = UtilConvertCls.dtmConvertToDateTime(NewDataRow("MgtEndDate"))

                lstData.Add(objData)
            Next
            Return lstData
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            const_connection.Close()
        End Try
    End Function
#End Region
#Region "Company Contact"

    ''' <summary>
    ''' Sends one contact record (code, telephone and note) to _Company_Contacts_Operations under
    ''' the operation named in strOpr. Returns 0 on every path; exceptions are only logged.
    ''' </summary>
    Shared Function Sql_Company_Contact_Trans(ByVal objSendNoteData As CompanyContactData) As Integer

        Dim const_connection As New SqlConnection

        const_connection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim const_command As New SqlCommand
        Dim const_ds As New DataSet
        Dim NewDatatable As DataTable
        Dim lstAuctioneerData As New SerializableList(Of CompanyContactData)(New String() _
                                        {"intCAgencyCode", "intActive", "strCAgencyName", "strError"})

        Try

            const_connection.Open()
            const_command.CommandText = "_Company_Contacts_Operations"
            const_command.CommandType = CommandType.StoredProcedure
            const_command.Connection = const_connection

            const_command.Parameters.AddWithValue("@Opr", UtilConvertCls.objConvertToDBValue(objSendNoteData.strOpr))
            const_command.Parameters.AddWithValue("@CompanyCode", UtilConvertCls.objConvertToDBValue(objSendNoteData.intCompanyCode))

            const_command.Parameters.AddWithValue("@ContactCode", UtilConvertCls.objConvertToDBValue(objSendNoteData.intContactCode))
            const_command.Parameters.AddWithValue("@ContactTel", UtilConvertCls.objConvertToDBValue(objSendNoteData.strContactTel))
            const_command.Parameters.AddWithValue("@ContactNote", UtilConvertCls.objConvertToDBValue(objSendNoteData.strContactNote))

            Dim SqlDA1 As New SqlDataAdapter(const_command)
            SqlDA1.Fill(const_ds)
            Return 0
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return 0
        Finally
            const_connection.Close()
        End Try
    End Function


    ''' <summary>
    ''' Loads the contact rows of one company through _Get_Company_Contact_by_Code. Each row gives a
    ''' CompanyContactData with its code, party name, telephone and note. Returns an empty list when
    ''' there are no rows and Nothing after any error.
    ''' </summary>
    Shared Function Sql_Company_Contact_GetByCompanyCode(ByVal intCompanyCode As Integer) As SerializableList(Of CompanyContactData)
        Dim const_connection As New SqlConnection

        const_connection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim const_command As New SqlCommand
        Dim const_ds As New DataSet
        Dim NewDatatable As DataTable
        Dim lstData As New SerializableList(Of CompanyContactData)(New String() _
                                        {"intCAgencyCode", "intActive", "strCAgencyName", "strError"})

        Try

            const_connection.Open()
            const_command.CommandText = "_Get_Company_Contact_by_Code"
            const_command.CommandType = CommandType.StoredProcedure
            const_command.Connection = const_connection

            const_command.Parameters.Add(New SqlParameter("@CompanyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            const_command.Parameters("@CompanyCode").Value = UtilConvertCls.objConvertToDBValue(intCompanyCode)
            Dim SqlDA1 As New SqlDataAdapter(const_command)
            SqlDA1.Fill(const_ds)
            NewDatatable = const_ds.Tables(0)

            For Each NewDataRow As DataRow In NewDatatable.Rows
                Dim objData As New CompanyContactData()

                objData.intCompanyCode = UtilConvertCls.intConvertToInt64(NewDataRow("CompanyCode"))

                objData.intContactCode = UtilConvertCls.intConvertToInt64(NewDataRow("ContactCode"))
                ' PartyName is read back even though Sql_Company_Contact_Trans sends no party
                ' field, so this value only ever comes from the procedure's result.
                objData.strPartyName = UtilConvertCls.strConvertToString(NewDataRow("PartyName"))
                objData.strContactTel = UtilConvertCls.strConvertToString(NewDataRow("ContactTel"))
                objData.strContactNote = UtilConvertCls.strConvertToString(NewDataRow("ContactNote"))

                lstData.Add(objData)
            Next
            Return lstData
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            const_connection.Close()
        End Try
    End Function
#End Region
    ''' <summary>
    ''' Saves the child collections of one company in this order: commissions, shareholders,
    ''' management, contacts, folders, files. For each non-empty list, the first item is sent once
    ''' as "Delete" and then every item, the first included, is sent as "Add". For an empty list, a
    ''' new object with only the key and the operation set is sent as "Delete". For example, three
    ''' shareholders give one delete and three adds, four calls in all, and an empty list gives a
    ''' single delete.
    ''' </summary>
    Shared Sub SaveCompany(ByVal intCompanyCode As Integer, ByVal intFileCategory As Integer, _
                        ByRef lstCompanyCommi As SerializableList(Of CompanyCommData), _
                         ByRef lstCompanyShareData As SerializableList(Of CompanyShareData), _
                         ByRef lstCompanyMgtData As SerializableList(Of CompanyMgtData), _
                         ByRef lstCompanyContactData As SerializableList(Of CompanyContactData), _
                        ByRef lstContractFiles As SerializableList(Of CaseFileData), _
                        ByRef lstContractFolder As SerializableList(Of FolderData))
        ' The company write methods each open their own connection, catch every exception and
        ' return 0, and nothing here checks a result. A failure in one step therefore leaves the
        ' earlier deletes and adds in place, and the following steps still run.
        If lstCompanyCommi.Count > 0 Then
            ' The delete carries the first item's own data with only strOpr and the company code
            ' overwritten, so the procedure's Delete branch receives this company's code together
            ' with that item's other fields.
            lstCompanyCommi(0).strOpr = "Delete"
            lstCompanyCommi(0).intCompanyCode = intCompanyCode
            Sql_Company_Commi_Trans(lstCompanyCommi(0))
            ' The delete call above runs before this loop, so every add follows it, and item 0 is
            ' sent a second time here as "Add". Items are changed in place, so the caller's
            ' objects come back with strOpr set to "Add" and intCompanyCode set to this company.
            For i = 0 To lstCompanyCommi.Count - 1 Step 1
                lstCompanyCommi(i).strOpr = "Add"
                lstCompanyCommi(i).intCompanyCode = intCompanyCode
                Sql_Company_Commi_Trans(lstCompanyCommi(i))
            Next
        ElseIf lstCompanyCommi.Count = 0 Then
            Dim objCompanyCommData As New CompanyCommData

            objCompanyCommData.intCompanyCode = intCompanyCode
            objCompanyCommData.strOpr = "Delete"
            Sql_Company_Commi_Trans(objCompanyCommData)

        End If
        If lstCompanyShareData.Count > 0 Then
            lstCompanyShareData(0).strOpr = "Delete"
            lstCompanyShareData(0).intCompanyCode = intCompanyCode
            Sql_Company_Share_Trans(lstCompanyShareData(0))
            For i = 0 To lstCompanyShareData.Count - 1 Step 1
                lstCompanyShareData(i).strOpr = "Add"
                lstCompanyShareData(i).intCompanyCode = intCompanyCode
                Sql_Company_Share_Trans(lstCompanyShareData(i))
            Next
        ElseIf lstCompanyShareData.Count = 0 Then
            ' Unlike the commission branch, this assigns the Shared field rather than a local, so
            ' the delete request stays reachable from the class after the call.
            objCompanyShareData = New CompanyShareData

            objCompanyShareData.intCompanyCode = intCompanyCode
            objCompanyShareData.strOpr = "Delete"
            Sql_Company_Share_Trans(objCompanyShareData)
        End If

        If lstCompanyMgtData.Count > 0 Then
            lstCompanyMgtData(0).strOpr = "Delete"
            lstCompanyMgtData(0).intCompanyCode = intCompanyCode
            Sql_Company_MGT_Trans(lstCompanyMgtData(0))
            For i = 0 To lstCompanyMgtData.Count - 1 Step 1
                lstCompanyMgtData(i).strOpr = "Add"
                lstCompanyMgtData(i).intCompanyCode = intCompanyCode
                Sql_Company_MGT_Trans(lstCompanyMgtData(i))
            Next
        ElseIf lstCompanyMgtData.Count = 0 Then
            objCompanyMgtData = New CompanyMgtData

            objCompanyMgtData.intCompanyCode = intCompanyCode
            objCompanyMgtData.strOpr = "Delete"
            Sql_Company_MGT_Trans(objCompanyMgtData)
        End If

        If lstCompanyContactData.Count > 0 Then
            lstCompanyContactData(0).strOpr = "Delete"
            lstCompanyContactData(0).intCompanyCode = intCompanyCode
            Sql_Company_Contact_Trans(lstCompanyContactData(0))
            For i = 0 To lstCompanyContactData.Count - 1 Step 1
                lstCompanyContactData(i).strOpr = "Add"
                lstCompanyContactData(i).intCompanyCode = intCompanyCode
                Sql_Company_Contact_Trans(lstCompanyContactData(i))
            Next
        ElseIf lstCompanyContactData.Count = 0 Then
            objCompanyContactData = New CompanyContactData

            objCompanyContactData.intCompanyCode = intCompanyCode
            objCompanyContactData.strOpr = "Delete"
            Sql_Company_Contact_Trans(objCompanyContactData)
        End If


        ' Folders go through CaseCls.Sql_Folder_Trans with the company code placed in intCaseCode.
        ' In this branch, only strOpr is changed before the delete, so the delete sends the first
        ' folder's intCaseCode and category as the caller left them. The company code is written
        ' into intCaseCode only for the adds.
        If lstContractFolder.Count > 0 Then
            lstContractFolder(0).strOpr = "Delete"
            CaseCls.Sql_Folder_Trans(lstContractFolder(0))
            For i = 0 To lstContractFolder.Count - 1 Step 1
                lstContractFolder(i).strOpr = "Add"
                lstContractFolder(i).intCaseCode = intCompanyCode
                CaseCls.Sql_Folder_Trans(lstContractFolder(i))
            Next
        ElseIf lstContractFolder.Count = 0 Then
            objCaseFolderData = New FolderData

            objCaseFolderData.intCaseCode = intCompanyCode
            ' This is the only place the intFileCategory argument is applied to a folder; in the
            ' non-empty branch each folder keeps its own category.
            objCaseFolderData.intFolderCategory = intFileCategory
            objCaseFolderData.strOpr = "Delete"
            CaseCls.Sql_Folder_Trans(objCaseFolderData)
        End If

        ' Files follow the same pattern through CaseCls.Sql_File_Trans. The non-empty delete sends
        ' the first file's own case code and category, the adds get the company code, and
        ' intFileCategory is used only in the empty-list delete below.
        If lstContractFiles.Count > 0 Then
            lstContractFiles(0).strOpr = "Delete"
            CaseCls.Sql_File_Trans(lstContractFiles(0))
            For i = 0 To lstContractFiles.Count - 1 Step 1
                lstContractFiles(i).strOpr = "Add"
                lstContractFiles(i).intCaseCode = intCompanyCode
                CaseCls.Sql_File_Trans(lstContractFiles(i))
            Next
        ElseIf lstContractFiles.Count = 0 Then
            objCaseFileData = New CaseFileData

            objCaseFileData.intCaseCode = intCompanyCode
            objCaseFileData.intFileCategory = intFileCategory
            objCaseFileData.strOpr = "Delete"
            CaseCls.Sql_File_Trans(objCaseFileData)
        End If
    End Sub
    ''' <summary>
    ''' Loads the six child collections of one company into the caller's variables, mirroring
    ''' SaveCompany. Commissions, shareholders, management and contacts are read by company code;
    ''' files and folders are read through CaseCls with the company code as case code and with
    ''' intFileCategory. The incoming list values are ignored and replaced, which is why these
    ''' parameters are ByRef. The company read methods return Nothing instead of throwing when they
    ''' fail, so any of the lists can come back as Nothing.
    ''' </summary>
    Shared Sub GetCompany(ByVal intCompanyCode As Integer, ByVal intFileCategory As Integer, _
                        ByRef lstCompanyCommi As SerializableList(Of CompanyCommData),
                         ByRef lstCompanyShareData As SerializableList(Of CompanyShareData),
                         ByRef lstCompanyMgtData As SerializableList(Of CompanyMgtData),
                         ByRef lstCompanyContactData As SerializableList(Of CompanyContactData),
                        ByRef lstContractFiles As SerializableList(Of CaseFileData),
                        ByRef lstContractFolder As SerializableList(Of FolderData))
        ' The four company reads catch their own errors, so an exception reaching this Try can
        ' come from the CaseCls calls. If one of them throws, the lists assigned before it keep
        ' their new values and the remaining ones keep whatever the caller passed in.
        Try
            lstCompanyCommi = Sql_Company_Commi_GetByCompanyCode(intCompanyCode)
            lstCompanyShareData = Sql_Company_Share_GetByCompanyCode(intCompanyCode)

            lstCompanyMgtData = Sql_Company_MGT_GetByCompanyCode(intCompanyCode)
            lstCompanyContactData = Sql_Company_Contact_GetByCompanyCode(intCompanyCode)

            ' The company code is passed as the case code, matching the intCaseCode that
            ' SaveCompany sets on every file and folder it adds.
            lstContractFiles = CaseCls.Sql_File_GetByCaseCode(intCompanyCode, intFileCategory)
            lstContractFolder = CaseCls.Sql_Folder_GetByCaseCode(intCompanyCode, intFileCategory)

        Catch ex As Exception
            ' The error is logged and not rethrown, so the caller's only sign of it is lists that
            ' were not replaced.
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub

End Class
