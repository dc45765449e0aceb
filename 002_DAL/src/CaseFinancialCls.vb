Imports Common
Imports System.Data.SqlClient
''' <summary>
''' Data access for case money records. Each method opens its own connection, runs one stored
''' procedure and closes the connection in Finally. Errors are logged through
''' ErrorHandlercls.WriteError and never rethrown, so callers only see a failure as a missing
''' result.
''' </summary>
Public Class CaseFinancialCls
    Public Shared Sub Sql_CaseMoneyRecored_Trans(objSendCaseFinFeesData As CaseFinFeesData)
        Dim objConnection As New SqlConnection
        ' The connection string is read from shared state on each call.
        ' GlobalCls.objLicenseAndFearturs must therefore be set before any method here runs, and a
        ' change to it takes effect on the next call of any method.
        objConnection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim objCommand As New SqlCommand()
        Dim objDataSet As New DataSet
        Dim objList As New SerializableList(Of CaseFinFeesData)("intCode")

        Try
            ' Open sits inside Try, so a bad connection string or an unreachable server is logged
            ' by the Catch like any other error instead of reaching the caller.
            objConnection.Open()
            objCommand.CommandText = "_CaseMoney_Operations"
            ' With CommandType.StoredProcedure, SqlClient binds each parameter by its name. The
            ' names added below must match the procedure's parameter names exactly, but the order
            ' they are added in does not matter.
            objCommand.CommandType = CommandType.StoredProcedure
            objCommand.Connection = objConnection
            ' No Size is set on the NVarChar parameters, so SqlClient sizes each one from the
            ' value it is given at run time.
            objCommand.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@CaseMoneyRecord", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@PartyMoneyRecord", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            ' @FECode is declared Int, so the value in intCode must fit the 32-bit SQL int range
            ' when the command runs, even though the read methods load it with intConvertToInt64.
            objCommand.Parameters.Add(New SqlParameter("@FECode", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@FEName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@FEPaymentType", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@FEType", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@FEHour", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@FEMint", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@FERate", SqlDbType.Int)).Direction = ParameterDirection.Input
            ' @FEValue is a Decimal parameter, while the read methods load FEValue with
            ' dblConvertToDouble. The amount therefore crosses between a decimal on the server and
            ' a double in the object on each load and save.
            objCommand.Parameters.Add(New SqlParameter("@FEValue", SqlDbType.Decimal)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@FENote", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@FEDueDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@FEPayDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@FEIsPaid", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            ' @FEIsFee is an Int like @FEIsPaid. IsFee is loaded back with intConvertToInt64, and
            ' Sql_CaseMoneyRecored_Search filters on the same field through its @IsFee parameter.
            objCommand.Parameters.Add(New SqlParameter("@FEIsFee", SqlDbType.Int)).Direction = ParameterDirection.Input
            ' Sql_CaseMoneyRecored_Get_By_Code sends intPartyCode, intCaseID, intContractCode and
            ' intContractType as its filter parameters, which are the same fields sent here as
            ' @PartyCode, @CaseID, @ContractCode and @ContractType.
            objCommand.Parameters.Add(New SqlParameter("@PartyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@CaseID", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@ContractCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@ContractType", SqlDbType.Int)).Direction = ParameterDirection.Input
            ' On the read side, only Sql_CaseMoneyRecored_Get_By_Code fills the four Case_ fields
            ' and intAlertCode. A record built any other way sends whatever a new CaseFinFeesData
            ' holds for them.
            objCommand.Parameters.Add(New SqlParameter("@Case_Location", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@Case_Ctype", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@Case_Year", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@Case_Serial", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@AlertCode", SqlDbType.Int)).Direction = ParameterDirection.Input

            ' Every value goes through objConvertToDBValue, so each field reaches the procedure
            ' converted the same way the other methods convert theirs.
            objCommand.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.strOpr)
            ' Every read method that returns money rows loads CaseMoneyRecord and PartyMoneyRecord
            ' into these two fields. A fetched record therefore already holds the string codes
            ' this call sends.
            objCommand.Parameters("@CaseMoneyRecord").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.strCaseMoneyCode)
            objCommand.Parameters("@PartyMoneyRecord").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.strPartyMoneyCode)
            ' Sql_CaseMoneyRecored_Get_By_Code and Sql_CaseMoneyRecored_Search both load intCode
            ' from the FECode column, so a fetched record passes its own code back here unchanged.
            objCommand.Parameters("@FECode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.intCode)
            objCommand.Parameters("@FEName").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.strName)
            objCommand.Parameters("@FEPaymentType").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.intPaymentType)
            objCommand.Parameters("@FEType").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.intType)
            ' Hours and minutes go out as two separate Int parameters and are loaded back from
            ' FEHour and FEMint the same way. Nothing in this class combines them into one
            ' duration.
            objCommand.Parameters("@FEHour").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.intHours)
            objCommand.Parameters("@FEMint").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.intMints)
            ' intRateCode goes out as @FERate and comes back from the FERate column, so the rate
            ' travels as a code, not as an amount.
            objCommand.Parameters("@FERate").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.intRateCode)
            objCommand.Parameters("@FEValue").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.dblValue)
            objCommand.Parameters("@FENote").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.strNote)
            objCommand.Parameters("@FEDueDate").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.dtmDueDate)
            ' Neither read method fills dtmPayDate. A record fetched and saved again sends
            ' whatever the object already holds for it.
            objCommand.Parameters("@FEPayDate").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.dtmPayDate)
            ' The paid flag is sent as an Int parameter, and the read methods load it back with
            ' intConvertToInt64, so it round-trips as an integer.
            objCommand.Parameters("@FEIsPaid").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.blnIsPaid)
            objCommand.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.intCreatedBy)
            ' The created-by, last-updated-by and last-update-date values are whatever the caller
            ' set on the object. This Sub stamps neither a user nor the current time itself.
            objCommand.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.intLastUpdatedBy)
            objCommand.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.dtmLastUpdateDate)
            objCommand.Parameters("@FEIsFee").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.IsFee)
            objCommand.Parameters("@PartyCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.intPartyCode)
            objCommand.Parameters("@CaseID").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.intCaseID)
            objCommand.Parameters("@ContractCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.intContractCode)
            objCommand.Parameters("@ContractType").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.intContractType)
            objCommand.Parameters("@Case_Location").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.intLocation)
            ' intCourtType goes out as @Case_Ctype, which is the column name
            ' Sql_CaseMoneyRecored_Get_By_Code loads it from, and intLocation maps to
            ' Case_Location the same way.
            objCommand.Parameters("@Case_Ctype").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.intCourtType)
            ' The read methods load intYear from DueDateYear and put the case year in intcYear.
            ' Set intYear to the case year before saving a fetched record, or the due-date year
            ' goes out as @Case_Year.
            objCommand.Parameters("@Case_Year").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.intYear)
            objCommand.Parameters("@Case_Serial").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.intSerial)
            objCommand.Parameters("@AlertCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.intAlertCode)

            ' The affected-row count is discarded, so an operation that matches no row looks the
            ' same as one that succeeded.
            objCommand.ExecuteNonQuery()
            ' Returning inside Try still runs Finally, so the connection is closed on both paths.
            Return
        Catch ex As Exception
            ' Because the Sub returns nothing, the log entry is the only trace of a failure. The
            ' caller carries on exactly as it would after a successful call.
            ErrorHandlercls.WriteError(ex)
            Return
        Finally
            ' Close does nothing on a connection that never opened, so this also covers a failure
            ' inside Open.
            objConnection.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Fills id/text pairs from _CaseMoney_Lookup. The party filter comes from intFirstParam.
    ''' Returns Nothing on any error and an empty list when no rows come back, so callers must
    ''' handle both.
    ''' </summary>
    Public Shared Function Sql_CaseMoney_Lookup(ByVal objSendCourtTypeData As LookupData) As SerializableList(Of LookupData)
        Dim objConnection As New SqlConnection
        objConnection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim objCommand As New SqlCommand()
        Dim objDataSet As New DataSet
        Dim objLookupList As New SerializableList(Of LookupData)("intLookupId", "strLookupText")

        Try
            ' As in the other methods, Open is inside Try, so a connection failure is logged and
            ' turned into a Nothing result.
            objConnection.Open()
            objCommand.CommandText = "_CaseMoney_Lookup"
            objCommand.CommandType = CommandType.StoredProcedure
            objCommand.Connection = objConnection
            objCommand.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@PartyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            ' The same procedure also serves Sql_Get_CasesNames, which expects different columns.
            ' The @Opr value is what decides which kind of row comes back.
            objCommand.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.strOpr)
            ' Besides strOpr, intFirstParam is the only field read from the argument. Any other
            ' field set on the LookupData has no effect on the query.
            objCommand.Parameters("@PartyCode").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.intFirstParam)
            ' Fill leaves an already open connection open, which is why Finally still closes it.
            Dim objAdpater As New SqlDataAdapter(objCommand)
            objAdpater.Fill(objDataSet)

            ' Only the first result set is read. If the procedure returns none, Tables(0) throws,
            ' the error is logged and Nothing is returned.
            For Each objRow As DataRow In objDataSet.Tables(0).Rows
                Dim objLookupData As New LookupData()
                ' Each row must carry columns named intLookupId and strLookupText. If the chosen
                ' @Opr returns other columns, the first row throws and the call returns Nothing
                ' rather than a partial list.
                objLookupData.intLookupId = UtilConvertCls.intConvertToInt64(objRow("intLookupId"))
                objLookupData.strLookupText = UtilConvertCls.strConvertToString(objRow("strLookupText"))
                ' Items are added in the order the procedure returns its rows. The procedure's own
                ' sort therefore decides the display order.
                objLookupList.Add(objLookupData)

            Next

            Return objLookupList
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            objConnection.Close()
        End Try

    End Function
    Public Shared Function Sql_Get_CasesNames(ByVal objSendCourtTypeData As CaseFinFeesData) As SerializableList(Of CaseFinFeesData)
        Dim objConnection As New SqlConnection
        objConnection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim objCommand As New SqlCommand()
        Dim objDataSet As New DataSet
        Dim objLookupList As New SerializableList(Of CaseFinFeesData)("intLookupId", "strLookupText")

        Try
            objConnection.Open()
            objCommand.CommandText = "_CaseMoney_Lookup"
            objCommand.CommandType = CommandType.StoredProcedure
            objCommand.Connection = objConnection
            objCommand.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@PartyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            ' strOpr must select a result whose rows contain CaseName and CaseCodeCustom. An @Opr
            ' meant for Sql_CaseMoney_Lookup makes the column reads below throw.
            objCommand.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.strOpr)
            objCommand.Parameters("@PartyCode").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.intPartyCode)
            Dim objAdpater As New SqlDataAdapter(objCommand)
            objAdpater.Fill(objDataSet)

            ' Only the first result set is read, exactly as in Sql_CaseMoney_Lookup. A procedure
            ' result without any table sends control to the Catch.
            For Each objRow As DataRow In objDataSet.Tables(0).Rows
                Dim objLookupData As New CaseFinFeesData()
                objLookupData.strCaseName = UtilConvertCls.strConvertToString(objRow("CaseName"))
                objLookupData.strCustomCaseName = UtilConvertCls.strConvertToString(objRow("CaseCodeCustom"))
                objLookupList.Add(objLookupData)

            Next

            Return objLookupList
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            objConnection.Close()
        End Try

    End Function
    ''' <summary>
    ''' Saves an agreed amount through _CaseMoney_AgreedAmount_Operations and returns the rows the
    ''' procedure selects afterwards. An empty list means no rows came back, and Nothing means the
    ''' call failed.
    ''' </summary>
    Public Shared Function Sql_AgreedAmount_Trans(objSendCaseFinFeesData As CaseFinFeesData) As SerializableList(Of CaseFinFeesData)

        Dim objConnection As New SqlConnection
        objConnection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim objCommand As New SqlCommand()
        Dim objDataSet As New DataSet
        Dim objList As New SerializableList(Of CaseFinFeesData)("intCLocationCode", "intActive", "strCLocationName", "strError")
        Try
            objConnection.Open()
            objCommand.CommandText = "_CaseMoney_AgreedAmount_Operations"
            objCommand.CommandType = CommandType.StoredProcedure
            objCommand.Connection = objConnection
            objCommand.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@CaseMoneyRecord", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@PartyMoneyRecord", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            ' intPartyCode is sent alongside both record codes. intAgreedCode is loaded from the
            ' AgreedCode column of this method's own result, so a returned item can be passed back
            ' here with the code it was loaded with.
            objCommand.Parameters.Add(New SqlParameter("@PartyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@AgreedCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            ' @AgreedValue is a Decimal parameter, and dblAgreedAmount goes through the same
            ' objConvertToDBValue step as every other value.
            objCommand.Parameters.Add(New SqlParameter("@AgreedValue", SqlDbType.Decimal)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            objCommand.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.strOpr)
            objCommand.Parameters("@CaseMoneyRecord").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.strCaseMoneyCode)
            objCommand.Parameters("@PartyMoneyRecord").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.strPartyMoneyCode)
            objCommand.Parameters("@PartyCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.intPartyCode)
            objCommand.Parameters("@AgreedCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.intAgreedCode)
            objCommand.Parameters("@AgreedValue").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.dblAgreedAmount)
            ' As in Sql_CaseMoneyRecored_Trans, the audit fields are taken from the object as the
            ' caller set them.
            objCommand.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.intCreatedBy)
            objCommand.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.intLastUpdatedBy)
            objCommand.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.dtmLastUpdateDate)
            Dim objAdpater As New SqlDataAdapter(objCommand)
            ' Fill both runs the operation and reads what the procedure selects afterwards, so the
            ' save and the reload share one round trip on one connection.
            objAdpater.Fill(objDataSet)

            ' Each returned row must carry CaseMoneyRecord, PartyMoneyRecord, AgreedValue and
            ' AgreedCode. A missing column throws, and the whole call returns Nothing.
            For Each objRow As DataRow In objDataSet.Tables(0).Rows
                ' Each returned item has only the four fields below set. Every other field keeps
                ' the value a new CaseFinFeesData starts with.
                Dim objCaseFinFeesData As New CaseFinFeesData()
                objCaseFinFeesData.strCaseMoneyCode = UtilConvertCls.strConvertToString(objRow("CaseMoneyRecord"))
                objCaseFinFeesData.strPartyMoneyCode = UtilConvertCls.strConvertToString(objRow("PartyMoneyRecord"))
                objCaseFinFeesData.dblAgreedAmount = UtilConvertCls.strConvertToString(objRow("AgreedValue"))
                objCaseFinFeesData.intAgreedCode = UtilConvertCls.intConvertToInt64(objRow("AgreedCode"))
                objList.Add(objCaseFinFeesData)
            Next
            Return objList
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            objConnection.Close()
        End Try
    End Function
    Public Shared Function Sql_CaseMoneyRecored_Get_By_Code(objSendCaseFinFeesData As CaseFinFeesData) As SerializableList(Of CaseFinFeesData)

        Dim objConnection As New SqlConnection
        objConnection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim objCommand As New SqlCommand()
        Dim objDataSet As New DataSet
        Dim objList As New SerializableList(Of CaseFinFeesData)("intCode")
        Try
            objConnection.Open()
            objCommand.CommandText = "_CaseMoney_Get_By_Code"
            objCommand.CommandType = CommandType.StoredProcedure
            objCommand.Connection = objConnection
            objCommand.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@CaseMoneyRecord", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@PartyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@CaseCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@ContractCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@ContractTypeCode", SqlDbType.Int)).Direction = ParameterDirection.Input

            objCommand.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.strOpr)
            ' strCaseMoneyCode is the only string code sent. PartyMoneyRecord is not a parameter
            ' here, although each returned row carries it.
            objCommand.Parameters("@CaseMoneyRecord").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.strCaseMoneyCode)
            objCommand.Parameters("@PartyCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.intPartyCode)
            ' intCaseID is sent under the name @CaseCode, not @CaseID.
            objCommand.Parameters("@CaseCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.intCaseID)
            objCommand.Parameters("@ContractCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.intContractCode)
            objCommand.Parameters("@ContractTypeCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.intContractType)

            Dim objAdpater As New SqlDataAdapter(objCommand)
            objAdpater.Fill(objDataSet)

            ' Every column read below must exist in the result set. One missing column throws on
            ' the first row, so the caller gets Nothing instead of a partial list.
            For Each objRow As DataRow In objDataSet.Tables(0).Rows
                Dim objCaseFinFeesData As New CaseFinFeesData()
                objCaseFinFeesData.strCaseMoneyCode = UtilConvertCls.strConvertToString(objRow("CaseMoneyRecord"))
                objCaseFinFeesData.strPartyMoneyCode = UtilConvertCls.strConvertToString(objRow("PartyMoneyRecord"))
                ' The code loaded here is the value Sql_CaseMoneyRecored_Trans sends back as
                ' @FECode.
                objCaseFinFeesData.intCode = UtilConvertCls.intConvertToInt64(objRow("FECode"))
                objCaseFinFeesData.strName = UtilConvertCls.strConvertToString(objRow("FEName"))
                objCaseFinFeesData.intPaymentType = UtilConvertCls.intConvertToInt64(objRow("FEPaymentType"))
                objCaseFinFeesData.intType = UtilConvertCls.intConvertToInt64(objRow("FEType"))
                ' Codes and their display names are read side by side. The names are only for
                ' display and are not sent back by Sql_CaseMoneyRecored_Trans.
                objCaseFinFeesData.strPaymentType = UtilConvertCls.strConvertToString(objRow("FEPaymentTypeName"))
                objCaseFinFeesData.strType = UtilConvertCls.strConvertToString(objRow("FETypeName"))
                objCaseFinFeesData.intHours = UtilConvertCls.intConvertToInt64(objRow("FEHour"))
                objCaseFinFeesData.intMints = UtilConvertCls.intConvertToInt64(objRow("FEMint"))
                objCaseFinFeesData.intRateCode = UtilConvertCls.intConvertToInt64(objRow("FERate"))
                objCaseFinFeesData.dblValue = UtilConvertCls.dblConvertToDouble(objRow("FEValue"))
                objCaseFinFeesData.strNote = UtilConvertCls.strConvertToString(objRow("FENote"))
                objCaseFinFeesData.dtmDueDate = UtilConvertCls.dtmConvertToDateTime(objRow("FEDueDate"))
                objCaseFinFeesData.blnIsPaid = UtilConvertCls.intConvertToInt64(objRow("FEIsPaid"))
                objCaseFinFeesData.IsFee = UtilConvertCls.intConvertToInt64(objRow("FEIsFee"))
                ' strMonthName and strInvoiceNo are filled only by the read methods.
                ' Sql_CaseMoneyRecored_Trans has no parameter for either, so changing them on a
                ' record and saving it sends neither value to the database.
                objCaseFinFeesData.strMonthName = UtilConvertCls.strConvertToString(objRow("MonthName"))
                ' intYear holds the year of the due date here, not the case year.
                objCaseFinFeesData.intYear = UtilConvertCls.intConvertToInt64(objRow("DueDateYear"))
                objCaseFinFeesData.strInvoiceNo = UtilConvertCls.strConvertToString(objRow("InvoiceNo"))

                ' Case_Location and Case_Ctype map to intLocation and intCourtType, the same
                ' fields Sql_CaseMoneyRecored_Trans sends under these parameter names.
                objCaseFinFeesData.intLocation = UtilConvertCls.intConvertToInt64(objRow("Case_Location"))
                objCaseFinFeesData.intCourtType = UtilConvertCls.intConvertToInt64(objRow("Case_Ctype"))
                ' The case year lands in intcYear, while Sql_CaseMoneyRecored_Trans sends intYear
                ' as @Case_Year.
                objCaseFinFeesData.intcYear = UtilConvertCls.intConvertToInt64(objRow("Case_Year"))
                objCaseFinFeesData.intSerial = UtilConvertCls.intConvertToInt64(objRow("Case_Serial"))
                ' AlertCode is loaded so that a record passed on to Sql_CaseMoneyRecored_Trans
                ' sends its existing alert code back as @AlertCode.
                objCaseFinFeesData.intAlertCode = UtilConvertCls.intConvertToInt64(objRow("AlertCode"))

                objList.Add(objCaseFinFeesData)
            Next
            Return objList
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            objConnection.Close()
        End Try
    End Function
    ''' <summary>
    ''' Searches money rows through _Money_Search by party, paid state, due-date range, fee flag and
    ''' year. The range comes from dtmDueDateFrom and dtmDueDateTo, and the year from
    ''' intYearSearchDB, not from intYear.
    ''' </summary>
    Public Shared Function Sql_CaseMoneyRecored_Search(objSendCaseFinFeesData As CaseFinFeesData) As SerializableList(Of CaseFinFeesData)

        Dim objConnection As New SqlConnection
        objConnection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim objCommand As New SqlCommand()
        Dim objDataSet As New DataSet
        Dim objList As New SerializableList(Of CaseFinFeesData)("intCode")
        Try
            objConnection.Open()
            objCommand.CommandText = "_Money_Search"
            objCommand.CommandType = CommandType.StoredProcedure
            objCommand.Connection = objConnection
            objCommand.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            ' Both record codes are sent along with the filters. The procedure, together with
            ' @Opr, decides which of these parameters actually narrow the result.
            objCommand.Parameters.Add(New SqlParameter("@CaseMoneyRecord", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@PartyMoneyRecord", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@bln_paid", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@PartyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@dateFrom", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@dateTo", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@IsFee", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@Year", SqlDbType.Int)).Direction = ParameterDirection.Input

            objCommand.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.strOpr)
            objCommand.Parameters("@CaseMoneyRecord").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.strCaseMoneyCode)
            objCommand.Parameters("@PartyMoneyRecord").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.strPartyMoneyCode)
            ' The paid filter is sent as an Int, just as Sql_CaseMoneyRecored_Trans sends it.
            objCommand.Parameters("@bln_paid").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.blnIsPaid)
            ' intPartyCode is a filter here and is also read back into each row from the PartyCode
            ' column.
            objCommand.Parameters("@PartyCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.intPartyCode)
            ' Both ends of the range go through objConvertToDBValue. How an open end is treated is
            ' decided by the procedure.
            objCommand.Parameters("@dateFrom").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.dtmDueDateFrom)
            objCommand.Parameters("@dateTo").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.dtmDueDateTo)
            objCommand.Parameters("@IsFee").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.IsFee)
            objCommand.Parameters("@Year").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.intYearSearchDB)

            Dim objAdpater As New SqlDataAdapter(objCommand)
            objAdpater.Fill(objDataSet)

            ' Search rows omit Case_Location, Case_Ctype, Case_Year, Case_Serial, AlertCode and
            ' the contract type code. Reload a record with Sql_CaseMoneyRecored_Get_By_Code before
            ' passing it to Sql_CaseMoneyRecored_Trans.
            For Each objRow As DataRow In objDataSet.Tables(0).Rows
                Dim objCaseFinFeesData As New CaseFinFeesData()
                ' Search rows carry more display columns than by-code rows: the fee and paid flag
                ' names, the party, contract, contract type and case names, and MoneyDesc.
                objCaseFinFeesData.strCaseMoneyCode = UtilConvertCls.strConvertToString(objRow("CaseMoneyRecord"))
                objCaseFinFeesData.strPartyMoneyCode = UtilConvertCls.strConvertToString(objRow("PartyMoneyRecord"))
                objCaseFinFeesData.intCode = UtilConvertCls.intConvertToInt64(objRow("FECode"))
                objCaseFinFeesData.strName = UtilConvertCls.strConvertToString(objRow("FEName"))
                objCaseFinFeesData.intPaymentType = UtilConvertCls.intConvertToInt64(objRow("FEPaymentType"))
                objCaseFinFeesData.intType = UtilConvertCls.intConvertToInt64(objRow("FEType"))
                objCaseFinFeesData.strPaymentType = UtilConvertCls.strConvertToString(objRow("FEPaymentTypeName"))
                objCaseFinFeesData.strType = UtilConvertCls.strConvertToString(objRow("FETypeName"))
                objCaseFinFeesData.intHours = UtilConvertCls.intConvertToInt64(objRow("FEHour"))
                objCaseFinFeesData.intMints = UtilConvertCls.intConvertToInt64(objRow("FEMint"))
                objCaseFinFeesData.intRateCode = UtilConvertCls.intConvertToInt64(objRow("FERate"))
                objCaseFinFeesData.dblValue = UtilConvertCls.dblConvertToDouble(objRow("FEValue"))
                objCaseFinFeesData.strNote = UtilConvertCls.strConvertToString(objRow("FENote"))
                objCaseFinFeesData.dtmDueDate = UtilConvertCls.dtmConvertToDateTime(objRow("FEDueDate"))
                objCaseFinFeesData.blnIsPaid = UtilConvertCls.intConvertToInt64(objRow("FEIsPaid"))
                objCaseFinFeesData.IsFee = UtilConvertCls.intConvertToInt64(objRow("FEIsFee"))
                ' FEIsFeeName and FEIsPaidName are the text forms of the two flags loaded just
                ' above. Only the integer flags are sent back through Sql_CaseMoneyRecored_Trans.
                objCaseFinFeesData.strIsFee = UtilConvertCls.strConvertToString(objRow("FEIsFeeName"))
                objCaseFinFeesData.strIsPaidName = UtilConvertCls.strConvertToString(objRow("FEIsPaidName"))
                objCaseFinFeesData.strPaymentType = UtilConvertCls.strConvertToString(objRow("FEPaymentTypeName"))
                objCaseFinFeesData.strMonthName = UtilConvertCls.strConvertToString(objRow("MonthName"))
                ' As in Sql_CaseMoneyRecored_Get_By_Code, intYear holds the due-date year.
                objCaseFinFeesData.intYear = UtilConvertCls.intConvertToInt64(objRow("DueDateYear"))
                objCaseFinFeesData.strInvoiceNo = UtilConvertCls.strConvertToString(objRow("InvoiceNo"))

                ' The party, contract, contract type and case names are for display.
                ' Sql_CaseMoneyRecored_Trans has no parameter for any of them.
                objCaseFinFeesData.strPartyName = UtilConvertCls.strConvertToString(objRow("PartyName"))
                objCaseFinFeesData.strContractName = UtilConvertCls.strConvertToString(objRow("ContractName"))
                ' The ContractType column is read as a string into strContractTypeName. It is not
                ' the integer intContractType that the save and by-code methods use.
                objCaseFinFeesData.strContractTypeName = UtilConvertCls.strConvertToString(objRow("ContractType"))
                ' strCaseName is also filled by Sql_Get_CasesNames, from a column of the same
                ' name.
                objCaseFinFeesData.strCaseName = UtilConvertCls.strConvertToString(objRow("CaseName"))
                ' strMoneyDesc is loaded only by this method and is never sent back by
                ' Sql_CaseMoneyRecored_Trans.
                objCaseFinFeesData.strMoneyDesc = UtilConvertCls.strConvertToString(objRow("MoneyDesc"))

                ' Party, case and contract codes are read back so a search row can be tied to its
                ' party, case and contract.
                objCaseFinFeesData.intPartyCode = UtilConvertCls.intConvertToInt64(objRow("PartyCode"))
                ' After these reads, a search row holds strCaseMoneyCode, intPartyCode, intCaseID
                ' and intContractCode, four of the five filters Sql_CaseMoneyRecored_Get_By_Code
                ' sends. intContractType stays at the value a new CaseFinFeesData starts with.
                objCaseFinFeesData.intCaseID = UtilConvertCls.intConvertToInt64(objRow("CaseID"))
                objCaseFinFeesData.intContractCode = UtilConvertCls.intConvertToInt64(objRow("ContractCode"))

                objList.Add(objCaseFinFeesData)
            Next
            Return objList
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            objConnection.Close()
        End Try
    End Function


End Class
