' Wraps SQL Server stored procedures for case results and case searches in shared data-access
' methods. The write method runs inside a connection, command and transaction that the caller
' supplies. It returns 1 on success. On failure it rolls back the transaction and closes the
' connection itself, so the caller must check for 0 before committing. The three read methods each
' open their own connection from GlobalCls.objLicenseAndFearturs.ConnString and bind inputs
' through UtilConvertCls.objConvertToDBValue. They fill a DataSet and map each row of its first
' table into a new data object in a SerializableList. Read methods log errors through
' ErrorHandlercls.WriteError and return Nothing instead of throwing, and their Finally block
' closes the connection on every path.
Imports Common

Partial Public Class CaseCls

#Region "Old_DAL__OK"

    Public Shared Function Sql_CaseResult_Trans_ServiceTrans(ByVal objSendCaseResultData As CaseResultData, ByVal SQLCon As SqlClient.SqlConnection _
                                                             , ByVal SQLCmd As SqlClient.SqlCommand, ByVal MyTransaction As SqlClient.SqlTransaction) As Integer
        Try
            ' The command is shared with the caller and may be reused within the same transaction,
            ' so parameters left from an earlier call would otherwise be sent along with these.
            SQLCmd.Parameters.Clear()
            SQLCmd.CommandText = "_CaseResult_Operations"
            SQLCmd.CommandType = CommandType.StoredProcedure

            ' Parameters are declared here and given values by name below, so each name must match
            ' the stored procedure's parameter name exactly.
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@CaseCode", SqlDbType.Int)).Direction = ParameterDirection.Input

            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@CaseResultCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@CaseResultType", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@CaseResultNotes", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@CaseResultDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input

            ' Values are assigned through the collection's name indexer, so a name missing from
            ' the Add list above makes the indexer throw and the call lands in Catch.
            SQLCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCaseResultData.strOpr)
            SQLCmd.Parameters("@CaseCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseResultData.intCaseCode)


            SQLCmd.Parameters("@CaseResultCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseResultData.intCaseResultCode)
            SQLCmd.Parameters("@CaseResultType").Value = UtilConvertCls.objConvertToDBValue(objSendCaseResultData.strCaseResultType)
            SQLCmd.Parameters("@CaseResultNotes").Value = UtilConvertCls.objConvertToDBValue(objSendCaseResultData.strCaseResultNote)

            ' The integer intActive is bound to a Bit parameter, so it is turned into a true or
            ' false value only when the command is sent.
            SQLCmd.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(objSendCaseResultData.intActive)
            SQLCmd.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendCaseResultData.intCreatedBy)
            SQLCmd.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendCaseResultData.intLastUpdatedBy)
            ' dtmLastUpdateDate supplies @LastUpdatedDate; the data object spells the field
            ' differently from the parameter.
            SQLCmd.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendCaseResultData.dtmLastUpdateDate)
            SQLCmd.Parameters("@CaseResultDate").Value = UtilConvertCls.objConvertToDBValue(objSendCaseResultData.dtmCaseResultDate)

            ' The affected-row count is ignored, so success means only that no exception was
            ' raised. A call that matches no rows still returns 1.
            SQLCmd.ExecuteNonQuery()

            Return 1

        Catch ex As Exception
            ' The error is logged before any cleanup. If Rollback itself throws, that exception
            ' leaves this method, because it is raised inside the Catch block.
            ErrorHandlercls.WriteError(ex)
            ' After this rollback the whole caller transaction is finished, including any earlier
            ' steps it held, so the caller must not commit or reuse it once it sees 0.
            MyTransaction.Rollback()
            SQLCon.Close()
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Returns the results stored for one case. An empty list means no rows, and Nothing means an
    ''' error was logged. Only the fields read below are filled. intActive and intCreatedBy keep
    ''' their defaults, and the updater comes back as a name rather than a code.
    ''' </summary>
    Public Shared Function Sql_CaseResult_GetByCaseCode(ByVal intCaseCode As Integer) As SerializableList(Of CaseResultData)
        Dim SQLCon As New SqlClient.SqlConnection
        SQLCon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim SQLCmd As New SqlClient.SqlCommand
        Dim ds As New DataSet
        Dim lst As New SerializableList(Of CaseResultData)({"intCAgencyCode", "intActive", "strCAgencyName", "strError"})
        Try
            ' The connection opens before the command is built, so an open failure also goes to
            ' Catch. Finally still runs Close on it.
            SQLCon.Open()
            SQLCmd.CommandText = "_CaseResult_GetByCaseCode"
            SQLCmd.CommandType = CommandType.StoredProcedure
            SQLCmd.Connection = SQLCon

            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@CaseCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters("@CaseCode").Value = UtilConvertCls.objConvertToDBValue(intCaseCode)

            Dim sqlDA As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(SQLCmd)
            ' Fill leaves an already open connection open, which is why Close is left to Finally.
            sqlDA.Fill(ds)

            ' Only the first result set is read. If the procedure returns none, Tables(0) throws
            ' and the method returns Nothing.
            For Each dr As DataRow In ds.Tables(0).Rows
                Dim objSendResultData As New CaseResultData
                ' Each column is read by name. A missing or renamed column throws, and the whole
                ' list is lost rather than partly returned.
                objSendResultData.intCaseCode = UtilConvertCls.intConvertToInt64(dr("CaseCode"))
                objSendResultData.intCaseResultCode = UtilConvertCls.intConvertToInt64(dr("CaseResultCode"))
                objSendResultData.strCaseResultType = UtilConvertCls.strConvertToString(dr("CaseResultType"))
                objSendResultData.strCaseResultNote = UtilConvertCls.strConvertToString(dr("CaseResultNotes"))
                ' strLastUpdatedBy gets the display name from LastUpdatedByName, whereas the write
                ' method sends the numeric intLastUpdatedBy.
                objSendResultData.strLastUpdatedBy = UtilConvertCls.strConvertToString(dr("LastUpdatedByName"))
                objSendResultData.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(dr("LastUpdatedDate"))
                objSendResultData.dtmCaseResultDate = UtilConvertCls.dtmConvertToDateTime(dr("CaseResultDate"))
                lst.Add(objSendResultData)
            Next

            ' With zero rows this returns an empty list, not Nothing. Callers can therefore tell
            ' "no results" apart from a failure.
            Return lst

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            SQLCon.Close()
        End Try
    End Function

    ''' <summary>
    ''' Case Search By   
    ''' </summary>
    ''' <param name="objSendCaseData">Case Data</param>
    ''' <returns>SerializableList(Of CaseData)</returns>
    Public Shared Function SearchByCase(ByVal objSendCaseData As CaseData) As SerializableList(Of CaseData)
        ' Finds cases matching the filter fields of objSendCaseData through _Case_Search_ByCase.
        ' strOpr is passed as @Opr, so the stored procedure decides how the filters are applied.
        Dim SQLCon As New SqlClient.SqlConnection
        SQLCon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim SQLCmd As New SqlClient.SqlCommand
        Dim ds As New DataSet
        Dim lst As New SerializableList(Of CaseData)({"intCourtTypeCode", "intActive", "strCourtTypeName", "strError"})
        Try

            ' Unlike the other read methods, this one opens the connection only after all
            ' parameters are bound. A binding failure therefore reaches Finally with a connection
            ' that was never opened, and Close on it does nothing.
            SQLCmd.CommandText = "_Case_Search_ByCase"
            SQLCmd.CommandType = CommandType.StoredProcedure
            SQLCmd.Connection = SQLCon

            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@Case_Location", SqlDbType.Int)).Direction = ParameterDirection.Input
            ' @Case_Ctype and @Case_Year are NVarChar, but they receive the integers intCourtType
            ' and intYear. The numbers therefore reach the procedure as text, for example 5
            ' becomes '5'.
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@Case_Ctype", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@Case_Serial", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@Case_Year", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@Case_Status", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@Case_Type", SqlDbType.Int)).Direction = ParameterDirection.Input
            ' @DateFrom and @DateTo form a range.
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@DateFrom", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@DateTo", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@PartyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            ' @Year is separate from @Case_Year. It is filled from intYearSearchDB below, not from
            ' intYear.
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@Year", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@SearchCustomField", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@CaseGroup", SqlDbType.Int)).Direction = ParameterDirection.Input


            SQLCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.strOpr)
            SQLCmd.Parameters("@Case_Location").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intLocation)
            SQLCmd.Parameters("@Case_Ctype").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intCourtType)
            SQLCmd.Parameters("@Case_Serial").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intSerial)
            SQLCmd.Parameters("@Case_Year").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intYear)
            SQLCmd.Parameters("@Case_Status").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intCaseStatusCode)
            SQLCmd.Parameters("@Case_Type").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intCaseTypeCode)
            ' dtmCaseDate doubles as the lower bound of the search range, and dtmToCasedDate
            ' serves as the upper bound.
            SQLCmd.Parameters("@DateFrom").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.dtmCaseDate)
            SQLCmd.Parameters("@DateTo").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.dtmToCasedDate)

            SQLCmd.Parameters("@PartyCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intParticipantCode)
            SQLCmd.Parameters("@Year").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intYearSearchDB)
            ' The free-text filter strSearchCustom goes to @SearchCustomField as given, with no
            ' trimming or wildcard handling here.
            SQLCmd.Parameters("@SearchCustomField").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.strSearchCustom)
            SQLCmd.Parameters("@CaseGroup").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intCaseGroupCode)

            SQLCon.Open()
            Dim sqlDA As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(SQLCmd)
            sqlDA.Fill(ds)

            ' Every result row becomes a new CaseData. Any column missing from the result set
            ' throws and makes the method return Nothing.
            For Each dr As DataRow In ds.Tables(0).Rows
                Dim ObjSendCase As New CaseData
                ObjSendCase.intCaseSerialOrder = UtilConvertCls.intConvertToInt64(dr("Case_SerialOrder"))
                ObjSendCase.intCaseGroupCode = UtilConvertCls.intConvertToInt64(dr("CaseGroup"))
                ObjSendCase.intCaseCode = UtilConvertCls.intConvertToInt64(dr("CaseID"))
                ObjSendCase.intLocation = UtilConvertCls.intConvertToInt64(dr("Case_Location"))
                ObjSendCase.intCourtType = UtilConvertCls.intConvertToInt64(dr("Case_Ctype"))
                ObjSendCase.intSerial = UtilConvertCls.intConvertToInt64(dr("Case_Serial"))
                ObjSendCase.intYear = UtilConvertCls.intConvertToInt64(dr("Case_Year"))
                ObjSendCase.dtmCaseDate = UtilConvertCls.dtmConvertToDateTime(dr("Case_Date"))
                ObjSendCase.strLocationName = UtilConvertCls.strConvertToString(dr("LocationName"))
                ObjSendCase.strCourtTypeName = UtilConvertCls.strConvertToString(dr("CourtTypeName"))
                ' XYear is read into its own field, intXYear, separate from the case year in
                ' intYear.
                ObjSendCase.intXYear = UtilConvertCls.intConvertToInt64(dr("XYear"))
                ObjSendCase.strCaseName = UtilConvertCls.strConvertToString(dr("CaseName"))
                ObjSendCase.strCaseStatusName = UtilConvertCls.strConvertToString(dr("CaseStatusName"))
                ObjSendCase.strCaseTypeName = UtilConvertCls.strConvertToString(dr("CaseTypeName"))
                ' strAppearanceCode receives the AppearanceName text, and strCaseHeaderTitle on
                ' the next line receives CaseDesc.
                ObjSendCase.strAppearanceCode = UtilConvertCls.strConvertToString(dr("AppearanceName"))
                ObjSendCase.strCaseHeaderTitle = UtilConvertCls.strConvertToString(dr("CaseDesc"))
                ' The fee and value columns are read as strings, so any number formatting comes
                ' from the stored procedure's output.
                ObjSendCase.strCaseEstimatedFee = UtilConvertCls.strConvertToString(dr("CaseAgreedFees"))
                ObjSendCase.strCaseValue = UtilConvertCls.strConvertToString(dr("CaseValue"))
                ObjSendCase.strCaseCodeCustom = UtilConvertCls.strConvertToString(dr("CaseCodeCustom"))
                ObjSendCase.strOfficeAttParty = UtilConvertCls.strConvertToString(dr("OfficeAttParty"))
                ' The column name PlainyiffParty must match the procedure's output spelling
                ' exactly, or the lookup throws.
                ObjSendCase.strPlaintiffAttParty = UtilConvertCls.strConvertToString(dr("PlainyiffParty"))
                ObjSendCase.strExculsiveTo = UtilConvertCls.strConvertToString(dr("ExculsiveTo"))
                lst.Add(ObjSendCase)
            Next

            ' An empty list means no case matched, while Nothing below means the search failed and
            ' was logged.
            Return lst

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            SQLCon.Close()
        End Try
    End Function

    ''' <summary>
    ''' Case Search By Group SUM Year
    ''' </summary>
    ''' <param name="objSendCaseData">Case Data</param>
    ''' <returns>SerializableList(Of CaseData)</returns>
    Public Shared Function SearchByCase_Group_SUM(ByVal objSendCaseData As CaseData) As SerializableList(Of CaseData)
        ' Returns grouped counts through _Case_Search_ByCase_Group_Sum. It takes the same filters
        ' as SearchByCase except @Opr, @Year, @SearchCustomField and @CaseGroup. The strOpr,
        ' intYearSearchDB, strSearchCustom and intCaseGroupCode fields of the input are therefore
        ' ignored here.
        Dim SQLCon As New SqlClient.SqlConnection
        SQLCon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim SQLCmd As New SqlClient.SqlCommand
        Dim ds As New DataSet
        Dim lst As New SerializableList(Of CaseData)({"intCourtTypeCode", "intActive", "strCourtTypeName", "strError"})
        Try
            ' As in Sql_CaseResult_GetByCaseCode, the connection is opened before the command is
            ' set up.
            SQLCon.Open()
            SQLCmd.CommandText = "_Case_Search_ByCase_Group_Sum"
            SQLCmd.CommandType = CommandType.StoredProcedure
            SQLCmd.Connection = SQLCon

            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@Case_Location", SqlDbType.Int)).Direction = ParameterDirection.Input
            ' The same NVarChar binding of the integer court type and year applies here as in
            ' SearchByCase.
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@Case_Ctype", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@Case_Serial", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@Case_Year", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@Case_Status", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@Case_Type", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@DateFrom", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@DateTo", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlClient.SqlParameter("@PartyCode", SqlDbType.Int)).Direction = ParameterDirection.Input

            SQLCmd.Parameters("@Case_Location").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intLocation)
            SQLCmd.Parameters("@Case_Ctype").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intCourtType)
            SQLCmd.Parameters("@Case_Serial").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intSerial)
            SQLCmd.Parameters("@Case_Year").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intYear)
            SQLCmd.Parameters("@Case_Status").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intCaseStatusCode)
            SQLCmd.Parameters("@Case_Type").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intCaseTypeCode)
            ' dtmCaseDate and dtmToCasedDate again supply the lower and upper dates of the range.
            SQLCmd.Parameters("@DateFrom").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.dtmCaseDate)
            SQLCmd.Parameters("@DateTo").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.dtmToCasedDate)

            SQLCmd.Parameters("@PartyCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intParticipantCode)

            Dim sqlDA As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(SQLCmd)
            sqlDA.Fill(ds)

            ' Each row is one group, not one case. Only the grouping names, the year and the count
            ' are filled, and every other CaseData field keeps its default, including intCaseCode.
            For Each dr As DataRow In ds.Tables(0).Rows
                Dim objSendCase As New CaseData
                objSendCase.intYear = UtilConvertCls.intConvertToInt64(dr("Case_Year"))
                objSendCase.strCaseStatusName = UtilConvertCls.strConvertToString(dr("CaseStatusName"))
                objSendCase.strCaseTypeName = UtilConvertCls.strConvertToString(dr("CaseTypeName"))
                ' The party's name goes into strFullName, a field SearchByCase does not fill.
                objSendCase.strFullName = UtilConvertCls.strConvertToString(dr("PartyName"))
                objSendCase.strCourtTypeName = UtilConvertCls.strConvertToString(dr("CourtTypeName"))
                objSendCase.strLocationName = UtilConvertCls.strConvertToString(dr("LocationName"))
                ' intNoofCases carries the count for the group. For example, a row whose NoofCases
                ' is 4 yields one list item with intNoofCases = 4, standing for four cases.
                objSendCase.intNoofCases = UtilConvertCls.intConvertToInt64(dr("NoofCases"))
                lst.Add(objSendCase)
            Next

            Return lst

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            ' Runs on success, on error and on an early return from Catch, so the connection
            ' opened above is never left open by this method.
            SQLCon.Close()
        End Try
    End Function
#End Region
End Class
