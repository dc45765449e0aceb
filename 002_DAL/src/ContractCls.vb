Imports System.Data.SqlClient
Imports Common

''' <summary>
''' Shared data-access methods for contracts, their lookups, parties and payment entries. Each
''' method except Sql_Party_Trans_ServiceTrans opens its own connection from
''' GlobalCls.objLicenseAndFearturs.ConnString and calls one stored procedure. Exceptions are
''' written to ErrorHandlercls instead of being thrown, so callers see failure only through the
''' return value: Nothing for the list methods, 0 for the write methods.
''' </summary>
Public Class ContractCls
    ''' <summary>
    ''' Returns lookup rows for the operation in strOpr, filtered by the contract type passed as
    ''' intFirstParam. An empty list means the procedure returned no rows. Nothing means the call
    ''' failed and the error was logged.
    ''' </summary>
    Public Shared Function _Contract_Lookups_Operations(objSendCourtTypeData As LookupData) As SerializableList(Of LookupData)
        ' Each call builds its own connection from the string in
        ' GlobalCls.objLicenseAndFearturs.ConnString, so that shared setting must hold a usable
        ' value before any method here runs. No connection is kept between calls. The Finally
        ' block at the end closes this one whether the method returns a list or Nothing.
        Dim SQLCon As New SqlConnection()
        SQLCon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim SQLCmd As New SqlCommand
        Dim dsResult As New DataSet
        Dim objResult As New SerializableList(Of LookupData)("intLookupId", "strLookupText")
        Try
            ' Open sits inside the Try. An unreachable server or a bad connection string is
            ' therefore logged through ErrorHandlercls and reaches the caller only as a Nothing
            ' result, never as an exception.
            SQLCon.Open()
            SQLCmd.CommandText = "_Contract_Lookups_Operations"
            SQLCmd.CommandType = CommandType.StoredProcedure
            SQLCmd.Connection = SQLCon
            ' @Opr has no size set, so SqlClient takes its length from the string it is given.
            ' Both parameters are input only, and nothing is read back from the command after
            ' Fill. The lookup rows come only from the returned result set.
            SQLCmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@ContractType", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.strOpr)
            ' intFirstParam is bound to @ContractType, so a caller puts the contract type in that
            ' field and the operation name in strOpr. The same operation can then return different
            ' rows for different contract types. As an Int parameter, the value has to fit in 32
            ' bits when the command runs.
            SQLCmd.Parameters("@ContractType").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.intFirstParam)
            Dim sqlDataAdapt As New SqlDataAdapter(SQLCmd)
            ' Fill finds SQLCon already open, runs the procedure on it and leaves it open for the
            ' Finally block to close. Each result set the procedure returns becomes a separate
            ' DataTable in dsResult.
            sqlDataAdapt.Fill(dsResult)
            ' Only the first result set is read. If the procedure returns none, Tables(0) throws
            ' and the method returns Nothing rather than an empty list.
            For Each dr As DataRow In dsResult.Tables(0).Rows
                Dim objLookUpData As New LookupData()
                ' Every row must carry both intLookupId and strLookupText. If either column is
                ' missing, the indexer throws, the loop stops and the caller gets Nothing instead
                ' of the rows read so far. For example, a procedure that renames the column to
                ' LookupId would make every call fail.
                objLookUpData.intLookupId = UtilConvertCls.intConvertToInt64(dr("intLookupId"))
                objLookUpData.strLookupText = UtilConvertCls.strConvertToString(dr("strLookupText"))
                ' Items are added in the order the procedure returns its rows, so any sort order
                ' the caller needs must be set in the procedure.
                objResult.Add(objLookUpData)
            Next
            ' The return value is fixed before Finally runs, so the list is complete by the time
            ' the connection is closed.
            Return objResult
        Catch ex As Exception
            ' The exception is logged, not rethrown. Its type and message end up only in the error
            ' log, so a caller that needs the cause must look there.
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            ' Close runs even when Open failed. Closing an unopened or already closed
            ' SqlConnection does not throw.
            SQLCon.Close()
        End Try
    End Function
    Public Shared Function Sql_Get_Contract_ById(cont_ID As Long?) As SerializableList(Of ContractData)
        Dim SQLCon As New SqlConnection()
        SQLCon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim SQLCmd As New SqlCommand
        Dim dsResult As New DataSet
        Dim objResult As New SerializableList(Of ContractData)("intCourtTypeCode", "intActive", "strCourtTypeName", "strError")
        Try
            SQLCon.Open()
            SQLCmd.CommandText = "_Contract_By_ID"
            SQLCmd.CommandType = CommandType.StoredProcedure
            SQLCmd.Connection = SQLCon
            SQLCmd.Parameters.Add(New SqlParameter("@ContractCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters("@ContractCode").Value = UtilConvertCls.objConvertToDBValue(cont_ID)
            Dim sqlDataAdapt As New SqlDataAdapter(SQLCmd)
            sqlDataAdapt.Fill(dsResult)
            ' Every column named below must be present in the result set. A missing or renamed
            ' column throws on dr(...), and the whole call then returns Nothing rather than a
            ' partial list.
            For Each dr As DataRow In dsResult.Tables(0).Rows
                ' Each row gets a new ContractData, so no value carries over from one row to the
                ' next. Any field not assigned below keeps whatever default ContractData gives it.
                Dim objContractData As New ContractData()


                ' Codes and display names come in pairs: the code column fills an int field and
                ' the matching ...Name column fills a str field. Only the codes are written back
                ' by Sql_Contract_Trans. The name fields are for reading only and are refreshed by
                ' the procedures on each read.
                objContractData.intContractCode = UtilConvertCls.intConvertToInt64(dr("ContractCode"))
                objContractData.intContractType = UtilConvertCls.intConvertToInt64(dr("ContractType"))
                objContractData.strContractType = UtilConvertCls.strConvertToString(dr("ContractTypeName"))
                objContractData.strContractName = UtilConvertCls.strConvertToString(dr("ContractName"))
                objContractData.strContractNote = UtilConvertCls.strConvertToString(dr("ContractNotes"))
                objContractData.intContractDepartment = UtilConvertCls.intConvertToInt64(dr("ContractDepartment"))
                objContractData.strContractDepartment = UtilConvertCls.strConvertToString(dr("ContractDepartmentName"))
                objContractData.intContractGovProc = UtilConvertCls.intConvertToInt64(dr("ContractGovProc"))
                objContractData.strContractGovProc = UtilConvertCls.strConvertToString(dr("ContractGovProcName"))
                objContractData.intHearingAppearance = UtilConvertCls.intConvertToInt64(dr("HearingAppearance"))
                objContractData.strHearingAppearance = UtilConvertCls.strConvertToString(dr("HearingAppearanceName"))
                objContractData.intParticipantCode = UtilConvertCls.intConvertToInt64(dr("ParticipantCode"))
                objContractData.strParticipantName = UtilConvertCls.strConvertToString(dr("ParticipantName"))
                ' ContractDate, WarningDate and LastUpdatedDate are read here and written back by
                ' Sql_Contract_Trans through DateTime parameters, so these three fields make the
                ' full round trip.
                objContractData.dtmContractDate = UtilConvertCls.dtmConvertToDateTime(dr("ContractDate"))
                objContractData.dtmWarningDate = UtilConvertCls.dtmConvertToDateTime(dr("WarningDate"))
                objContractData.intCaseCode = UtilConvertCls.intConvertToInt64(dr("CaseCode"))
                objContractData.strCaseName = UtilConvertCls.strConvertToString(dr("CaseName"))
                ' This reader fills only the updater's name, never intLastUpdatedBy. A
                ' ContractData loaded here and then passed to Sql_Contract_Trans carries no
                ' updater code from the database, so the caller has to set intLastUpdatedBy before
                ' the write.
                objContractData.strLastUpdatedBy = UtilConvertCls.strConvertToString(dr("LastUpdatedByName"))
                objContractData.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(dr("LastUpdatedDate"))

                objContractData.intContractType_Sub = UtilConvertCls.intConvertToInt64(dr("ContractType_Sub"))
                ' The ContractStatus column feeds intContract_IsRejected, and Contract_Gov_No
                ' feeds strContract_RequestNo two lines below. Keep these pairs in step with the
                ' parameters written in Sql_Contract_Trans.
                objContractData.intContract_IsRejected = UtilConvertCls.intConvertToInt64(dr("ContractStatus"))
                objContractData.strContract_RequestNo = UtilConvertCls.strConvertToString(dr("Contract_Gov_No"))
                ' Contract_Location and Contract_Court are read as bare codes. Unlike the type,
                ' department, procedure and appearance codes above, they have no matching name
                ' column in this result set.
                objContractData.intContract_Location = UtilConvertCls.intConvertToInt64(dr("Contract_Location"))
                objContractData.intContract_Court = UtilConvertCls.intConvertToInt64(dr("Contract_Court"))
                objContractData.strContractType_Sub = UtilConvertCls.strConvertToString(dr("ContractTypeSubName"))
                ' The linked case's number, which the Word template merges (frmContracts.ControlMerge).
                objContractData.intContract_CaseSerial = UtilConvertCls.intConvertToInt64(dr("CaseSerial"))
                ' CaseYear is read together with CaseSerial. The same pair is read in
                ' Sql_Contract_Link_By_CaseCode and Sql_Get_Contract. It is not read in
                ' Sql_Contract_Get_By_CaseCode or Sql_Contract_Trans, where both fields stay
                ' unset.
                objContractData.intContract_CaseYear = UtilConvertCls.intConvertToInt64(dr("CaseYear"))

                objResult.Add(objContractData)

            Next
            Return objResult
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            ' Close runs after the Return value has been chosen, on every path, including the
            ' Nothing path taken when Open itself failed.
            SQLCon.Close()
        End Try
    End Function
    ''' <summary>
    ''' Returns every contract linked to the given case code. The row mapping is the same as in
    ''' Sql_Get_Contract_ById, so a column change in either procedure's output needs the same change
    ''' in both readers.
    ''' </summary>
    Public Shared Function Sql_Contract_Get_By_CaseCode(myCaseCode As Long?) As SerializableList(Of ContractData)
        Dim SQLCon As New SqlConnection()
        SQLCon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim SQLCmd As New SqlCommand
        Dim dsResult As New DataSet
        Dim objResult As New SerializableList(Of ContractData)("intContractCode", "intContractType", "intCaseCode", "strError")
        Try
            SQLCon.Open()
            SQLCmd.CommandText = "_Contract_By_CaseCode"
            SQLCmd.CommandType = CommandType.StoredProcedure
            SQLCmd.Connection = SQLCon
            SQLCmd.Parameters.Add(New SqlParameter("@CaseCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            ' myCaseCode goes to an Int parameter, so it must fit in 32 bits. A case with no
            ' contracts comes back as an empty list, not Nothing.
            SQLCmd.Parameters("@CaseCode").Value = UtilConvertCls.objConvertToDBValue(myCaseCode)
            Dim sqlDataAdapt As New SqlDataAdapter(SQLCmd)
            sqlDataAdapt.Fill(dsResult)
            For Each dr As DataRow In dsResult.Tables(0).Rows
                Dim objContractData As New ContractData()


                objContractData.intContractCode = UtilConvertCls.intConvertToInt64(dr("ContractCode"))
                objContractData.intContractType = UtilConvertCls.intConvertToInt64(dr("ContractType"))
                objContractData.strContractType = UtilConvertCls.strConvertToString(dr("ContractTypeName"))
                objContractData.strContractName = UtilConvertCls.strConvertToString(dr("ContractName"))
                objContractData.strContractNote = UtilConvertCls.strConvertToString(dr("ContractNotes"))
                objContractData.intContractDepartment = UtilConvertCls.intConvertToInt64(dr("ContractDepartment"))
                objContractData.strContractDepartment = UtilConvertCls.strConvertToString(dr("ContractDepartmentName"))
                objContractData.intContractGovProc = UtilConvertCls.intConvertToInt64(dr("ContractGovProc"))
                objContractData.strContractGovProc = UtilConvertCls.strConvertToString(dr("ContractGovProcName"))
                objContractData.intHearingAppearance = UtilConvertCls.intConvertToInt64(dr("HearingAppearance"))
                objContractData.strHearingAppearance = UtilConvertCls.strConvertToString(dr("HearingAppearanceName"))
                objContractData.intParticipantCode = UtilConvertCls.intConvertToInt64(dr("ParticipantCode"))
                objContractData.strParticipantName = UtilConvertCls.strConvertToString(dr("ParticipantName"))
                objContractData.dtmContractDate = UtilConvertCls.dtmConvertToDateTime(dr("ContractDate"))
                objContractData.dtmWarningDate = UtilConvertCls.dtmConvertToDateTime(dr("WarningDate"))
                ' intCaseCode on each item comes from the row's CaseCode column, not from the
                ' myCaseCode argument. The list shows whatever case code the procedure returns for
                ' each contract.
                objContractData.intCaseCode = UtilConvertCls.intConvertToInt64(dr("CaseCode"))
                objContractData.strCaseName = UtilConvertCls.strConvertToString(dr("CaseName"))
                objContractData.strLastUpdatedBy = UtilConvertCls.strConvertToString(dr("LastUpdatedByName"))
                objContractData.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(dr("LastUpdatedDate"))

                objContractData.intContractType_Sub = UtilConvertCls.intConvertToInt64(dr("ContractType_Sub"))
                objContractData.intContract_IsRejected = UtilConvertCls.intConvertToInt64(dr("ContractStatus"))
                objContractData.strContract_RequestNo = UtilConvertCls.strConvertToString(dr("Contract_Gov_No"))
                objContractData.intContract_Location = UtilConvertCls.intConvertToInt64(dr("Contract_Location"))
                objContractData.intContract_Court = UtilConvertCls.intConvertToInt64(dr("Contract_Court"))
                ' The mapping stops here without CaseSerial, CaseYear or ContractYear.
                ' _Contract_By_CaseCode therefore need not return those columns, and callers
                ' cannot rely on intContract_CaseSerial or intContract_CaseYear from this list.
                objContractData.strContractType_Sub = UtilConvertCls.strConvertToString(dr("ContractTypeSubName"))

                objResult.Add(objContractData)

            Next
            Return objResult
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            SQLCon.Close()
        End Try
    End Function
    ''' <summary>
    ''' Links the contract to the case through _Contract_Link_CaseCode and maps the rows the
    ''' procedure returns. Parameters are bound before the connection is opened. That order is
    ''' harmless, because nothing executes until Fill.
    ''' </summary>
    Public Shared Function Sql_Contract_Link_By_CaseCode(myCaseCode As Long?, myContractCode As Long?) As SerializableList(Of ContractData)
        Dim SQLCon As New SqlConnection()
        SQLCon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim SQLCmd As New SqlCommand
        Dim dsResult As New DataSet
        Dim objResult As New SerializableList(Of ContractData)("intContractCode", "intContractType", "intCaseCode", "strError")
        Try
            SQLCmd.CommandText = "_Contract_Link_CaseCode"
            SQLCmd.CommandType = CommandType.StoredProcedure
            SQLCmd.Connection = SQLCon
            SQLCmd.Parameters.Add(New SqlParameter("@CaseCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@ContractCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            ' Both codes are bound as Int, so each must lie between -2,147,483,648 and
            ' 2,147,483,647. A larger Long value throws when the command runs, and the call
            ' returns Nothing after logging.
            SQLCmd.Parameters("@CaseCode").Value = UtilConvertCls.objConvertToDBValue(myCaseCode)
            SQLCmd.Parameters("@ContractCode").Value = UtilConvertCls.objConvertToDBValue(myContractCode)
            SQLCon.Open()
            Dim sqlDataAdapt As New SqlDataAdapter(SQLCmd)
            ' Fill uses the connection opened just above. If the connection were left closed, Fill
            ' would open and close it by itself.
            sqlDataAdapt.Fill(dsResult)
            ' The procedure must end with a result set. If that set has no rows, the caller gets
            ' an empty list, with no sign of whether the link was written. If there is no result
            ' set at all, Tables(0) throws and the caller gets Nothing.
            For Each dr As DataRow In dsResult.Tables(0).Rows
                Dim objContractData As New ContractData()


                objContractData.intContractCode = UtilConvertCls.intConvertToInt64(dr("ContractCode"))
                objContractData.intContractType = UtilConvertCls.intConvertToInt64(dr("ContractType"))
                objContractData.strContractType = UtilConvertCls.strConvertToString(dr("ContractTypeName"))
                objContractData.strContractName = UtilConvertCls.strConvertToString(dr("ContractName"))
                objContractData.strContractNote = UtilConvertCls.strConvertToString(dr("ContractNotes"))
                objContractData.intContractDepartment = UtilConvertCls.intConvertToInt64(dr("ContractDepartment"))
                objContractData.strContractDepartment = UtilConvertCls.strConvertToString(dr("ContractDepartmentName"))
                objContractData.intContractGovProc = UtilConvertCls.intConvertToInt64(dr("ContractGovProc"))
                objContractData.strContractGovProc = UtilConvertCls.strConvertToString(dr("ContractGovProcName"))
                objContractData.intHearingAppearance = UtilConvertCls.intConvertToInt64(dr("HearingAppearance"))
                objContractData.strHearingAppearance = UtilConvertCls.strConvertToString(dr("HearingAppearanceName"))
                objContractData.intParticipantCode = UtilConvertCls.intConvertToInt64(dr("ParticipantCode"))
                objContractData.strParticipantName = UtilConvertCls.strConvertToString(dr("ParticipantName"))
                objContractData.dtmContractDate = UtilConvertCls.dtmConvertToDateTime(dr("ContractDate"))
                objContractData.dtmWarningDate = UtilConvertCls.dtmConvertToDateTime(dr("WarningDate"))
                ' intCaseCode is read from the returned row, so after the call it shows the
                ' CaseCode the procedure reports for the contract rather than the myCaseCode that
                ' was sent.
                objContractData.intCaseCode = UtilConvertCls.intConvertToInt64(dr("CaseCode"))
                objContractData.strCaseName = UtilConvertCls.strConvertToString(dr("CaseName"))
                objContractData.strLastUpdatedBy = UtilConvertCls.strConvertToString(dr("LastUpdatedByName"))
                objContractData.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(dr("LastUpdatedDate"))

                objContractData.intContractType_Sub = UtilConvertCls.intConvertToInt64(dr("ContractType_Sub"))
                objContractData.intContract_IsRejected = UtilConvertCls.intConvertToInt64(dr("ContractStatus"))
                objContractData.strContract_RequestNo = UtilConvertCls.strConvertToString(dr("Contract_Gov_No"))
                objContractData.intContract_Location = UtilConvertCls.intConvertToInt64(dr("Contract_Location"))
                objContractData.intContract_Court = UtilConvertCls.intConvertToInt64(dr("Contract_Court"))
                objContractData.strContractType_Sub = UtilConvertCls.strConvertToString(dr("ContractTypeSubName"))
                ' CaseSerial and CaseYear are read only here and in Sql_Get_Contract.
                ' _Contract_Link_CaseCode must return both columns, or the call returns Nothing.
                objContractData.intContract_CaseSerial = UtilConvertCls.intConvertToInt64(dr("CaseSerial"))
                objContractData.intContract_CaseYear = UtilConvertCls.intConvertToInt64(dr("CaseYear"))

                objResult.Add(objContractData)

            Next
            Return objResult
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            SQLCon.Close()
        End Try
    End Function
    ''' <summary>
    ''' Runs the operation named by strOpr through _Contract_Operations, sending every field of
    ''' objSendContractData. It then maps whatever rows the procedure returns as its first result
    ''' set. All code fields go to Int parameters, so each value must fit in 32 bits.
    ''' </summary>
    Public Shared Function Sql_Contract_Trans(objSendContractData As ContractData) As SerializableList(Of ContractData)
        Dim SQLCon As New SqlConnection()
        SQLCon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim SQLCmd As New SqlCommand
        Dim dsResult As New DataSet
        Dim objResult As New SerializableList(Of ContractData)("intCourtTypeCode", "intActive", "strCourtTypeName", "strError")
        Try
            SQLCon.Open()
            SQLCmd.CommandText = "_Contract_Operations"
            SQLCmd.CommandType = CommandType.StoredProcedure
            SQLCmd.Connection = SQLCon
            ' @Opr chooses what _Contract_Operations does, but every parameter is sent whatever
            ' the operation. A field the operation ignores must still convert cleanly. For
            ' example, an unused department code of 3,000,000,000 would still break the Int
            ' conversion and make the call return Nothing.
            SQLCmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@ContractCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@ContractType", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@ContractName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@ContractNotes", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@ContractDepartment", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@ContractGovProc", SqlDbType.Int)).Direction = ParameterDirection.Input
            ' SQL Server datetime has a narrower range than .NET DateTime, so a date such as
            ' DateTime.MinValue cannot be sent through these three parameters and would make the
            ' call fail.
            SQLCmd.Parameters.Add(New SqlParameter("@ContractDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@WarningDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@HearingAppearance", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@ParticipantCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input

            SQLCmd.Parameters.Add(New SqlParameter("@ContractType_Sub", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@ContractStatus", SqlDbType.Int)).Direction = ParameterDirection.Input
            ' Contract_Gov_No is NVarChar and carries strContract_RequestNo as text. Leading zeros
            ' and letters in a request number survive the trip to the database and back through
            ' the readers.
            SQLCmd.Parameters.Add(New SqlParameter("@Contract_Gov_No", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@Contract_Location", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@Contract_Court", SqlDbType.Int)).Direction = ParameterDirection.Input
            ' @CaseCode sends intCaseCode with every operation, so the case link travels with each
            ' contract write. Sql_Contract_Link_By_CaseCode is a separate path that links through
            ' its own procedure.
            SQLCmd.Parameters.Add(New SqlParameter("@CaseCode", SqlDbType.Int)).Direction = ParameterDirection.Input

            ' The declare block above and this value block refer to parameters by name, and the
            ' names must match exactly. A misspelt name here throws when the collection is
            ' indexed, the error is logged and the call returns Nothing before the procedure runs.
            SQLCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendContractData.strOpr)
            SQLCmd.Parameters("@ContractCode").Value = UtilConvertCls.objConvertToDBValue(objSendContractData.intContractCode)
            SQLCmd.Parameters("@ContractType").Value = UtilConvertCls.objConvertToDBValue(objSendContractData.intContractType)
            SQLCmd.Parameters("@ContractName").Value = UtilConvertCls.objConvertToDBValue(objSendContractData.strContractName)
            SQLCmd.Parameters("@ContractNotes").Value = UtilConvertCls.objConvertToDBValue(objSendContractData.strContractNote)
            SQLCmd.Parameters("@ContractDepartment").Value = UtilConvertCls.objConvertToDBValue(objSendContractData.intContractDepartment)
            SQLCmd.Parameters("@ContractGovProc").Value = UtilConvertCls.objConvertToDBValue(objSendContractData.intContractGovProc)
            SQLCmd.Parameters("@ContractDate").Value = UtilConvertCls.objConvertToDBValue(objSendContractData.dtmContractDate)
            SQLCmd.Parameters("@WarningDate").Value = UtilConvertCls.objConvertToDBValue(objSendContractData.dtmWarningDate)
            SQLCmd.Parameters("@HearingAppearance").Value = UtilConvertCls.objConvertToDBValue(objSendContractData.intHearingAppearance)
            SQLCmd.Parameters("@ParticipantCode").Value = UtilConvertCls.objConvertToDBValue(objSendContractData.intParticipantCode)
            ' The updater is sent as a code from intLastUpdatedBy, while the readers return it as
            ' a name in strLastUpdatedBy. The write side and the read side of ContractData use
            ' different fields for the same value.
            SQLCmd.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendContractData.intLastUpdatedBy)
            SQLCmd.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendContractData.dtmLastUpdateDate)

            SQLCmd.Parameters("@ContractType_Sub").Value = UtilConvertCls.objConvertToDBValue(objSendContractData.intContractType_Sub)
            ' intContract_IsRejected is written to @ContractStatus, the same column the readers
            ' load it from.
            SQLCmd.Parameters("@ContractStatus").Value = UtilConvertCls.objConvertToDBValue(objSendContractData.intContract_IsRejected)
            SQLCmd.Parameters("@Contract_Gov_No").Value = UtilConvertCls.objConvertToDBValue(objSendContractData.strContract_RequestNo)
            SQLCmd.Parameters("@Contract_Location").Value = UtilConvertCls.objConvertToDBValue(objSendContractData.intContract_Location)
            SQLCmd.Parameters("@Contract_Court").Value = UtilConvertCls.objConvertToDBValue(objSendContractData.intContract_Court)
            SQLCmd.Parameters("@CaseCode").Value = UtilConvertCls.objConvertToDBValue(objSendContractData.intCaseCode)

            Dim sqlDataAdapt As New SqlDataAdapter(SQLCmd)
            ' One Fill call both runs the operation and collects what the procedure returns, so
            ' the write and the fetch of the resulting rows share a round trip. No transaction is
            ' opened here. Any grouping of the operation's statements is up to the procedure.
            sqlDataAdapt.Fill(dsResult)
            ' If the procedure returns no result set after the write, Tables(0) throws and Nothing
            ' comes back, even though the write may already have taken effect.
            For Each dr As DataRow In dsResult.Tables(0).Rows
                ' The mapping matches Sql_Contract_Get_By_CaseCode field for field and reads no
                ' CaseSerial, CaseYear or ContractYear. Items returned here are new objects and
                ' lack those values even when the input ContractData had them.
                Dim objContractData As New ContractData()


                objContractData.intContractCode = UtilConvertCls.intConvertToInt64(dr("ContractCode"))
                objContractData.intContractType = UtilConvertCls.intConvertToInt64(dr("ContractType"))
                objContractData.strContractType = UtilConvertCls.strConvertToString(dr("ContractTypeName"))
                objContractData.strContractName = UtilConvertCls.strConvertToString(dr("ContractName"))
                objContractData.strContractNote = UtilConvertCls.strConvertToString(dr("ContractNotes"))
                objContractData.intContractDepartment = UtilConvertCls.intConvertToInt64(dr("ContractDepartment"))
                objContractData.strContractDepartment = UtilConvertCls.strConvertToString(dr("ContractDepartmentName"))
                objContractData.intContractGovProc = UtilConvertCls.intConvertToInt64(dr("ContractGovProc"))
                objContractData.strContractGovProc = UtilConvertCls.strConvertToString(dr("ContractGovProcName"))
                objContractData.intHearingAppearance = UtilConvertCls.intConvertToInt64(dr("HearingAppearance"))
                objContractData.strHearingAppearance = UtilConvertCls.strConvertToString(dr("HearingAppearanceName"))
                objContractData.intParticipantCode = UtilConvertCls.intConvertToInt64(dr("ParticipantCode"))
                objContractData.strParticipantName = UtilConvertCls.strConvertToString(dr("ParticipantName"))
                objContractData.dtmContractDate = UtilConvertCls.dtmConvertToDateTime(dr("ContractDate"))
                objContractData.dtmWarningDate = UtilConvertCls.dtmConvertToDateTime(dr("WarningDate"))
                objContractData.intCaseCode = UtilConvertCls.intConvertToInt64(dr("CaseCode"))
                objContractData.strCaseName = UtilConvertCls.strConvertToString(dr("CaseName"))
                objContractData.strLastUpdatedBy = UtilConvertCls.strConvertToString(dr("LastUpdatedByName"))
                objContractData.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(dr("LastUpdatedDate"))

                objContractData.intContractType_Sub = UtilConvertCls.intConvertToInt64(dr("ContractType_Sub"))
                objContractData.intContract_IsRejected = UtilConvertCls.intConvertToInt64(dr("ContractStatus"))
                objContractData.strContract_RequestNo = UtilConvertCls.strConvertToString(dr("Contract_Gov_No"))
                objContractData.intContract_Location = UtilConvertCls.intConvertToInt64(dr("Contract_Location"))
                objContractData.intContract_Court = UtilConvertCls.intConvertToInt64(dr("Contract_Court"))
                objContractData.strContractType_Sub = UtilConvertCls.strConvertToString(dr("ContractTypeSubName"))

                objResult.Add(objContractData)

            Next
            Return objResult
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            SQLCon.Close()
        End Try
    End Function

    Public Shared Function Sql_Get_Contract(intConType As Long?, intPartCode As Long?, dtmDateFrom As Date?, dtmDateTo As Date?, srhType As String, intRelatedCode As Long?, Optional intYear As Long? = 0) As SerializableList(Of ContractData)
        Dim SQLCon As New SqlConnection()
        SQLCon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim SQLCmd As New SqlCommand
        Dim dsResult As New DataSet
        Dim objResult As New SerializableList(Of ContractData)("intContractCode")
        Try
            SQLCon.Open()
            SQLCmd.CommandText = "_Contract_GetByPartyCode"
            SQLCmd.CommandType = CommandType.StoredProcedure
            SQLCmd.Connection = SQLCon
            ' @Opr is declared NChar here, not NVarChar as in the other methods. No size is set,
            ' so its length is taken from srhType.
            SQLCmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@ContractType", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@PartyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            ' dtmDateFrom and dtmDateTo are nullable, so either bound can be left unset. How an
            ' unset bound limits the search is decided by the procedure.
            SQLCmd.Parameters.Add(New SqlParameter("@dateFrom", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@dateTo", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@Year", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@RelatedCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(srhType)
            SQLCmd.Parameters("@ContractType").Value = UtilConvertCls.objConvertToDBValue(intConType)
            SQLCmd.Parameters("@PartyCode").Value = UtilConvertCls.objConvertToDBValue(intPartCode)
            SQLCmd.Parameters("@dateFrom").Value = UtilConvertCls.objConvertToDBValue(dtmDateFrom)
            SQLCmd.Parameters("@dateTo").Value = UtilConvertCls.objConvertToDBValue(dtmDateTo)
            SQLCmd.Parameters("@Year").Value = UtilConvertCls.objConvertToDBValue(intYear)
            ' intRelatedCode goes to @RelatedCode as an Int. Like the other code filters, it must
            ' fit in 32 bits or the call returns Nothing.
            SQLCmd.Parameters("@RelatedCode").Value = UtilConvertCls.objConvertToDBValue(intRelatedCode)

            Dim sqlDataAdapt As New SqlDataAdapter(SQLCmd)
            sqlDataAdapt.Fill(dsResult)
            ' This reader takes ContractYear, CaseSerial and CaseYear but no participant columns.
            ' intParticipantCode and strParticipantName are therefore not filled for rows from
            ' this search.
            For Each dr As DataRow In dsResult.Tables(0).Rows
                Dim objContractData As New ContractData()
                objContractData.intContractCode = UtilConvertCls.intConvertToInt64(dr("ContractCode"))
                objContractData.intContractType = UtilConvertCls.intConvertToInt64(dr("ContractType"))
                objContractData.strContractType = UtilConvertCls.strConvertToString(dr("ContractTypeName"))
                objContractData.strContractName = UtilConvertCls.strConvertToString(dr("ContractName"))
                objContractData.strContractNote = UtilConvertCls.strConvertToString(dr("ContractNotes"))
                objContractData.intContractDepartment = UtilConvertCls.intConvertToInt64(dr("ContractDepartment"))
                objContractData.strContractDepartment = UtilConvertCls.strConvertToString(dr("ContractDepartmentName"))
                objContractData.intContractGovProc = UtilConvertCls.intConvertToInt64(dr("ContractGovProc"))
                objContractData.strContractGovProc = UtilConvertCls.strConvertToString(dr("ContractGovProcName"))
                objContractData.intHearingAppearance = UtilConvertCls.intConvertToInt64(dr("HearingAppearance"))
                objContractData.strHearingAppearance = UtilConvertCls.strConvertToString(dr("HearingAppearanceName"))
                objContractData.dtmContractDate = UtilConvertCls.dtmConvertToDateTime(dr("ContractDate"))
                objContractData.dtmWarningDate = UtilConvertCls.dtmConvertToDateTime(dr("WarningDate"))
                objContractData.intCaseCode = UtilConvertCls.intConvertToInt64(dr("CaseCode"))
                objContractData.strCaseName = UtilConvertCls.strConvertToString(dr("CaseName"))
                objContractData.strLastUpdatedBy = UtilConvertCls.strConvertToString(dr("LastUpdatedByName"))
                objContractData.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(dr("LastUpdatedDate"))
                objContractData.intContractType_Sub = UtilConvertCls.intConvertToInt64(dr("ContractType_Sub"))
                objContractData.intContract_IsRejected = UtilConvertCls.intConvertToInt64(dr("ContractStatus"))
                objContractData.strContract_RequestNo = UtilConvertCls.strConvertToString(dr("Contract_Gov_No"))
                objContractData.intContract_Location = UtilConvertCls.intConvertToInt64(dr("Contract_Location"))
                objContractData.intContract_Court = UtilConvertCls.intConvertToInt64(dr("Contract_Court"))
                objContractData.strContractType_Sub = UtilConvertCls.strConvertToString(dr("ContractTypeSubName"))
                objContractData.intContract_CaseSerial = UtilConvertCls.intConvertToInt64(dr("CaseSerial"))
                objContractData.intContract_CaseYear = UtilConvertCls.intConvertToInt64(dr("CaseYear"))
                ' ContractYear is read only in this method and kept as text in strContractYear.
                ' Items from the other contract readers leave that field unset.
                objContractData.strContractYear = UtilConvertCls.strConvertToString(dr("ContractYear"))
                objResult.Add(objContractData)
            Next
            Return objResult
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            SQLCon.Close()
        End Try
    End Function
    Public Shared Function Sql_ContractMoney_Trans(objSendContractMoneyData As ContractMoneyData) As Int32
        Dim SQLCon As New SqlConnection()
        SQLCon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim SQLCmd As New SqlCommand
        Dim dsResult As New DataSet
        Dim objResult As New SerializableList(Of ContractMoneyData)("intCAgencyCode", "intActive", "strCAgencyName", "strError")
        Try
            SQLCon.Open()
            SQLCmd.CommandText = "_ContractMoney_Operations"
            SQLCmd.CommandType = CommandType.StoredProcedure
            SQLCmd.Connection = SQLCon
            SQLCmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            ' @ContractCode ties the entry to its contract, and @ConCode carries intExpCode.
            ' Sql_ExpMoney_GetByContractCode reads both back from the ContractCode and ConCode
            ' columns.
            SQLCmd.Parameters.Add(New SqlParameter("@ContractCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@ConCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@ConName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@ConDesc", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            ' @ConIsPaid is a Bit fed from blnIsPaid. The reader loads the same column back
            ' through intConvertToInt64 before assigning it to blnIsPaid.
            SQLCmd.Parameters.Add(New SqlParameter("@ConIsPaid", SqlDbType.Bit)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@ConDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@ConAmount", SqlDbType.Decimal)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@ConPaidType", SqlDbType.Int)).Direction = ParameterDirection.Input
            ' @OrginalAmount is a second Decimal value next to @ConAmount. It is read back from
            ' the OrginalAmount column, so the parameter and column spelling must stay as written
            ' here.
            SQLCmd.Parameters.Add(New SqlParameter("@OrginalAmount", SqlDbType.Decimal)).Direction = ParameterDirection.Input
            ' @ConReceiveDate is a separate DateTime from @ConDate. Both are read back by
            ' Sql_ExpMoney_GetByContractCode, from ConReceiveDate and ConDate.
            SQLCmd.Parameters.Add(New SqlParameter("@ConReceiveDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            SQLCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendContractMoneyData.strOpr)
            SQLCmd.Parameters("@ContractCode").Value = UtilConvertCls.objConvertToDBValue(objSendContractMoneyData.intContractCode)
            SQLCmd.Parameters("@ConCode").Value = UtilConvertCls.objConvertToDBValue(objSendContractMoneyData.intExpCode)
            SQLCmd.Parameters("@ConName").Value = UtilConvertCls.objConvertToDBValue(objSendContractMoneyData.strExp)
            SQLCmd.Parameters("@ConDesc").Value = UtilConvertCls.objConvertToDBValue(objSendContractMoneyData.strExpDesc)
            SQLCmd.Parameters("@ConIsPaid").Value = UtilConvertCls.objConvertToDBValue(objSendContractMoneyData.blnIsPaid)
            SQLCmd.Parameters("@ConDate").Value = UtilConvertCls.objConvertToDBValue(objSendContractMoneyData.dtmExpDate)
            SQLCmd.Parameters("@ConAmount").Value = UtilConvertCls.objConvertToDBValue(objSendContractMoneyData.dblExpAmount)
            SQLCmd.Parameters("@ConPaidType").Value = UtilConvertCls.objConvertToDBValue(objSendContractMoneyData.intExpPaidType)
            SQLCmd.Parameters("@OrginalAmount").Value = UtilConvertCls.objConvertToDBValue(objSendContractMoneyData.dblExpOrginal)
            SQLCmd.Parameters("@ConReceiveDate").Value = UtilConvertCls.objConvertToDBValue(objSendContractMoneyData.dtmExpReceiveDate)
            Dim sqlDataAdapt As New SqlDataAdapter(SQLCmd)
            ' Fill is used here only to execute the procedure. Any rows it returns are discarded.
            sqlDataAdapt.Fill(dsResult)
            ' 1 is returned as soon as Fill completes. An operation that matched no entry still
            ' reports success.
            Return 1
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return 0
        Finally
            SQLCon.Close()
        End Try
    End Function
    Public Shared Function Sql_ExpMoney_GetByContractCode(intCaseCode As Integer) As SerializableList(Of ContractMoneyData)
        Dim SQLCon As New SqlConnection()
        SQLCon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim SQLCmd As New SqlCommand
        Dim dsResult As New DataSet
        Dim objResult As New SerializableList(Of ContractMoneyData)("intCAgencyCode", "intActive", "strCAgencyName", "strError")
        Try
            SQLCon.Open()
            SQLCmd.CommandText = "_ConMoney_GetByContractCode"
            SQLCmd.CommandType = CommandType.StoredProcedure
            SQLCmd.Connection = SQLCon
            SQLCmd.Parameters.Add(New SqlParameter("@ContractCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters("@ContractCode").Value = UtilConvertCls.objConvertToDBValue(intCaseCode)
            Dim sqlDataAdapt As New SqlDataAdapter(SQLCmd)
            sqlDataAdapt.Fill(dsResult)
            ' Each row must provide ContractCode, ConCode, ConName, ConDesc, ConDate, ConIsPaid,
            ' ConAmount, ConPaidType, ConPaidTypeDesc, OrginalAmount and ConReceiveDate. If any
            ' one is missing, the whole result becomes Nothing.
            For Each dr As DataRow In dsResult.Tables(0).Rows
                Dim objContractMoneyData As New ContractMoneyData()
                objContractMoneyData.intContractCode = UtilConvertCls.intConvertToInt64(dr("ContractCode"))
                objContractMoneyData.intExpCode = UtilConvertCls.intConvertToInt64(dr("ConCode"))
                objContractMoneyData.strExp = UtilConvertCls.strConvertToString(dr("ConName"))
                objContractMoneyData.strExpDesc = UtilConvertCls.strConvertToString(dr("ConDesc"))
                objContractMoneyData.dtmExpDate = UtilConvertCls.dtmConvertToDateTime(dr("ConDate"))
                objContractMoneyData.blnIsPaid = UtilConvertCls.intConvertToInt64(dr("ConIsPaid"))
                objContractMoneyData.dblExpAmount = UtilConvertCls.dblConvertToDouble(dr("ConAmount"))
                objContractMoneyData.intExpPaidType = UtilConvertCls.intConvertToInt64(dr("ConPaidType"))
                ' ConPaidTypeDesc has no counterpart among the parameters of
                ' Sql_ContractMoney_Trans. strExpPaidType is display text supplied by this
                ' procedure and is never written back.
                objContractMoneyData.strExpPaidType = UtilConvertCls.strConvertToString(dr("ConPaidTypeDesc"))
                objContractMoneyData.dblExpOrginal = UtilConvertCls.strConvertToString(dr("OrginalAmount"))
                objContractMoneyData.dtmExpReceiveDate = UtilConvertCls.strConvertToString(dr("ConReceiveDate"))
                ' Entries appear in the order the procedure returns them.
                objResult.Add(objContractMoneyData)
            Next
            Return objResult
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            SQLCon.Close()
        End Try
    End Function

    ''' <summary>
    ''' Runs one party operation inside a transaction the caller owns. The caller must already have
    ''' opened SQLCon and set SQLCmd's Connection and Transaction. This method replaces only the
    ''' command text and parameters, so one command can be reused across several parties.
    ''' </summary>
    Public Shared Function Sql_Party_Trans_ServiceTrans(objSendPartyData As PartyData, SQLCon As SqlConnection, SQLCmd As SqlCommand, MyTransaction As SqlTransaction) As Int32
        ' The Try covers every step, including the Clear on the caller's command. If SQLCmd is
        ' Nothing, the failure lands in the Catch and rolls back the caller's transaction.
        Try
            ' Clears the parameters left from the command's previous use so that only this call's
            ' values are sent.
            SQLCmd.Parameters.Clear()
            ' CommandText and CommandType are set again on each call, so the command can come here
            ' after running a different statement in the same transaction.
            SQLCmd.CommandText = "_Contract_Party_Operations"
            SQLCmd.CommandType = CommandType.StoredProcedure
            ' The parameter list and its value bindings are the same as in Sql_Party_Trans. A
            ' change to _Contract_Party_Operations needs the same change in both methods.
            SQLCmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@PartyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@PartyTypeName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@PartyTypeCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@PartyAtternoyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@ContractCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@PartySide", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendPartyData.strOpr)
            SQLCmd.Parameters("@PartyCode").Value = UtilConvertCls.objConvertToDBValue(objSendPartyData.intPartyCode)
            SQLCmd.Parameters("@PartyTypeName").Value = UtilConvertCls.objConvertToDBValue(objSendPartyData.strPartyTypeName)
            SQLCmd.Parameters("@PartyTypeCode").Value = UtilConvertCls.objConvertToDBValue(objSendPartyData.intPartyTypeCode)
            ' intLawyerCode is sent as @PartyAtternoyCode. The parameter name must keep the
            ' procedure's spelling, not the field's.
            SQLCmd.Parameters("@PartyAtternoyCode").Value = UtilConvertCls.objConvertToDBValue(objSendPartyData.intLawyerCode)
            ' @ContractCode comes from each PartyData's own intContractCode. When a contract and
            ' its parties are saved in one transaction, the contract's code has to be known and
            ' set on every PartyData before this call.
            SQLCmd.Parameters("@ContractCode").Value = UtilConvertCls.objConvertToDBValue(objSendPartyData.intContractCode)
            SQLCmd.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendPartyData.intCreatedBy)
            SQLCmd.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendPartyData.intLastUpdatedBy)
            SQLCmd.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendPartyData.dtmLastUpdateDate)
            SQLCmd.Parameters("@PartySide").Value = UtilConvertCls.objConvertToDBValue(objSendPartyData.intPartySide)

            ' ExecuteNonQuery runs on the connection and transaction already attached to SQLCmd,
            ' since this method assigns neither. If the command lacks the caller's transaction
            ' while the connection has one pending, SqlClient throws here, and the Catch rolls
            ' everything back.
            SQLCmd.ExecuteNonQuery()

            ' A result of 1 means only that the statement ran. The caller still has to commit the
            ' transaction.
            Return 1
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            ' On failure this rolls back the caller's whole transaction, not just this party, and
            ' closes the shared connection. After a 0 result the caller must not commit or reuse
            ' MyTransaction or SQLCon, because the transaction is already completed.
            MyTransaction.Rollback()
            ' Rollback runs before Close. If Rollback itself throws, that exception leaves the
            ' Catch block, Close is skipped and no value is returned.
            SQLCon.Close()
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' This works like Sql_Party_Trans_ServiceTrans, with the same procedure and parameters, but on
    ''' its own connection and without a transaction. It returns 1 on success and 0 after a logged
    ''' failure.
    ''' </summary>
    Public Shared Function Sql_Party_Trans(objSendPartyData As PartyData) As Int32
        Dim SQLCon As New SqlConnection()
        SQLCon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim SQLCmd As New SqlCommand
        Dim dsResult As New DataSet
        Dim objResult As New SerializableList(Of PartyData)("intCLocationCode", "intActive", "strCLocationName", "strError")
        Try
            SQLCmd.CommandText = "_Contract_Party_Operations"
            SQLCmd.CommandType = CommandType.StoredProcedure
            SQLCmd.Connection = SQLCon
            SQLCmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@PartyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@PartyTypeName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@PartyTypeCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@PartyAtternoyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@ContractCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@PartySide", SqlDbType.Int)).Direction = ParameterDirection.Input
            ' The same PartyData fields are bound as in the transactional version, including
            ' intLawyerCode into @PartyAtternoyCode and intPartySide into @PartySide.
            SQLCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendPartyData.strOpr)
            SQLCmd.Parameters("@PartyCode").Value = UtilConvertCls.objConvertToDBValue(objSendPartyData.intPartyCode)
            SQLCmd.Parameters("@PartyTypeName").Value = UtilConvertCls.objConvertToDBValue(objSendPartyData.strPartyTypeName)
            SQLCmd.Parameters("@PartyTypeCode").Value = UtilConvertCls.objConvertToDBValue(objSendPartyData.intPartyTypeCode)
            SQLCmd.Parameters("@PartyAtternoyCode").Value = UtilConvertCls.objConvertToDBValue(objSendPartyData.intLawyerCode)
            SQLCmd.Parameters("@ContractCode").Value = UtilConvertCls.objConvertToDBValue(objSendPartyData.intContractCode)
            SQLCmd.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendPartyData.intCreatedBy)
            SQLCmd.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendPartyData.intLastUpdatedBy)
            SQLCmd.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendPartyData.dtmLastUpdateDate)
            SQLCmd.Parameters("@PartySide").Value = UtilConvertCls.objConvertToDBValue(objSendPartyData.intPartySide)
            ' Open comes after parameter setup. If it fails, the exception is logged and 0 is
            ' returned.
            SQLCon.Open()
            ' With no transaction, each call stands alone. If several parties are saved by calling
            ' this method in a loop and one call fails partway, the parties before it stay
            ' written.
            SQLCmd.ExecuteNonQuery()

            ' The row count from ExecuteNonQuery is dropped, so an update or delete that matched
            ' no row still returns 1.
            Return 1
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return 0
        Finally
            SQLCon.Close()
        End Try
    End Function

    ''' <summary>
    ''' This overload also hands the raw DataSet back through dsResult, so the caller can use the
    ''' same rows without querying again. The caller supplies the DataSet. If it is Nothing, Fill
    ''' throws and the method returns Nothing. If it already holds a table from an earlier fill,
    ''' Fill adds rows to that table and the loop below reads all of them.
    ''' </summary>
    Public Shared Function GetPartyByContractCode(intContractCode As Long?, ByRef dsResult As DataSet) As SerializableList(Of PartyData)
        Dim SQLCon As New SqlConnection()
        SQLCon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim SQLCmd As New SqlCommand
        Dim objResult As New SerializableList(Of PartyData)("intCourtTypeCode", "intActive", "strCourtTypeName", "strError")
        Try
            SQLCon.Open()
            SQLCmd.CommandText = "_GetPartyContractByContractCode"
            SQLCmd.CommandType = CommandType.StoredProcedure
            SQLCmd.Connection = SQLCon
            SQLCmd.Parameters.Add(New SqlParameter("@ContractCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters("@ContractCode").Value = UtilConvertCls.objConvertToDBValue(intContractCode)
            Dim sqlDataAdapt As New SqlDataAdapter(SQLCmd)
            ' Fill writes into the caller's DataSet, which the caller still holds after the call.
            ' Those rows stay there even if the loop below then fails and the method returns
            ' Nothing.
            sqlDataAdapt.Fill(dsResult)
            ' Fill puts rows in a table named Table. If the caller's DataSet already has a first
            ' table under another name, the new rows land in a later table, and Tables(0) here is
            ' the older one.
            For Each dr As DataRow In dsResult.Tables(0).Rows
                Dim objPartyData As New PartyData()


                ' In this mapping, intCaseCode carries the row's ContractCode column.
                objPartyData.intCaseCode = UtilConvertCls.intConvertToInt64(dr("ContractCode"))
                ' The party code and lawyer code are read with their full names. The list carries
                ' both the codes that Sql_Party_Trans sends and names that it never writes.
                objPartyData.intPartyCode = UtilConvertCls.intConvertToInt64(dr("PartyCode"))
                objPartyData.intLawyerCode = UtilConvertCls.intConvertToInt64(dr("LawyerCode"))
                objPartyData.strPartyName = UtilConvertCls.strConvertToString(dr("PartyFullName"))
                objPartyData.strPartyTypeName = UtilConvertCls.strConvertToString(dr("PartyTypeName"))
                objPartyData.strLawyerName = UtilConvertCls.strConvertToString(dr("LawyerFullName"))
                objPartyData.intPartyTypeCode = UtilConvertCls.strConvertToString(dr("PartyTypeCode"))
                ' PAddress, MainTell, Social_Lawyer and Social_Party have no matching parameter in
                ' either party write method. These fields are filled only by the two
                ' GetPartyByContractCode overloads and are never sent back.
                objPartyData.strAddress = UtilConvertCls.strConvertToString(dr("PAddress"))
                objPartyData.strMainTel = UtilConvertCls.strConvertToString(dr("MainTell"))
                objPartyData.strSocial_Lawyer = UtilConvertCls.strConvertToString(dr("Social_Lawyer"))
                objPartyData.strSocial_Party = UtilConvertCls.strConvertToString(dr("Social_Party"))

                objPartyData.intPartySide = UtilConvertCls.intConvertToInt64(dr("PartySide"))
                ' This line must follow the PartySide read, because the display name is derived
                ' from intPartySide.
                objPartyData.strPartySideName = GlobalCls.GetPartySide_Name(objPartyData.intPartySide)
                objResult.Add(objPartyData)

            Next
            Return objResult
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            SQLCon.Close()
        End Try
    End Function
    ''' <summary>
    ''' This overload runs the same query and mapping as the one above, using a local DataSet. Any
    ''' change to the column mapping must be made in both.
    ''' </summary>
    Public Shared Function GetPartyByContractCode(intContractCode As Long?) As SerializableList(Of PartyData)
        Dim SQLCon As New SqlConnection()
        SQLCon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim SQLCmd As New SqlCommand
        Dim dsResult As New DataSet
        Dim objResult As New SerializableList(Of PartyData)("intCourtTypeCode", "intActive", "strCourtTypeName", "strError")
        Try
            SQLCon.Open()
            SQLCmd.CommandText = "_GetPartyContractByContractCode"
            SQLCmd.CommandType = CommandType.StoredProcedure
            SQLCmd.Connection = SQLCon
            SQLCmd.Parameters.Add(New SqlParameter("@ContractCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters("@ContractCode").Value = UtilConvertCls.objConvertToDBValue(intContractCode)
            Dim sqlDataAdapt As New SqlDataAdapter(SQLCmd)
            ' dsResult is local here, so Fill always writes into a fresh DataSet and Tables(0) is
            ' the table it just created.
            sqlDataAdapt.Fill(dsResult)
            For Each dr As DataRow In dsResult.Tables(0).Rows
                Dim objPartyData As New PartyData()


                ' intCaseCode again holds the ContractCode column. Neither overload sets
                ' intContractCode, so a caller passing these items to Sql_Party_Trans must set
                ' intContractCode first.
                objPartyData.intCaseCode = UtilConvertCls.intConvertToInt64(dr("ContractCode"))
                objPartyData.intPartyCode = UtilConvertCls.intConvertToInt64(dr("PartyCode"))
                objPartyData.intLawyerCode = UtilConvertCls.intConvertToInt64(dr("LawyerCode"))
                objPartyData.strPartyName = UtilConvertCls.strConvertToString(dr("PartyFullName"))
                objPartyData.strPartyTypeName = UtilConvertCls.strConvertToString(dr("PartyTypeName"))
                objPartyData.strLawyerName = UtilConvertCls.strConvertToString(dr("LawyerFullName"))
                objPartyData.intPartyTypeCode = UtilConvertCls.strConvertToString(dr("PartyTypeCode"))
                objPartyData.strAddress = UtilConvertCls.strConvertToString(dr("PAddress"))
                objPartyData.strMainTel = UtilConvertCls.strConvertToString(dr("MainTell"))
                objPartyData.strSocial_Lawyer = UtilConvertCls.strConvertToString(dr("Social_Lawyer"))
                objPartyData.strSocial_Party = UtilConvertCls.strConvertToString(dr("Social_Party"))

                objPartyData.intPartySide = UtilConvertCls.intConvertToInt64(dr("PartySide"))
                ' The side name is not read from the database. It is derived for each row from
                ' intPartySide by GlobalCls.GetPartySide_Name, so it changes only if that method
                ' or the stored code changes.
                objPartyData.strPartySideName = GlobalCls.GetPartySide_Name(objPartyData.intPartySide)
                objResult.Add(objPartyData)

            Next
            Return objResult
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            SQLCon.Close()
        End Try
    End Function
End Class
