' Reads and updates court case records through SQL Server stored procedures. Each standalone
' method follows the same sequence. It opens its own connection from
' GlobalCls.objLicenseAndFearturs.ConnString, binds input values through
' UtilConvertCls.objConvertToDBValue, runs the procedure with a SqlDataAdapter and, for lookups,
' maps each row of the first result table into a new CaseData. Exceptions are logged with
' WriteError and never rethrown, so callers see a failure only as Nothing or 0.
' UpdatedRelatedCasesSerialOrder_ServiceTrans is the exception: it works on a connection, command
' and transaction owned by the caller and is meant to run as one step inside the caller's
' transaction.
Imports System.Data.SqlClient
Imports Common

Partial Public Class CaseCls

    ''' <summary>
    ''' Sends seven lookup values from objSendCaseData to _Case_Get and builds one CaseData per
    ''' returned row. When no row comes back the result is an empty list, and when anything throws
    ''' it is Nothing, so callers must handle both. Which inputs actually filter the search is
    ''' decided inside the procedure, not here.
    ''' </summary>
    Public Shared Function GetCase(objSendCaseData As CaseData) As SerializableList(Of CaseData)
        Dim SQLCon As New SqlConnection
        SQLCon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim SQLCmd As New SqlCommand
        Dim objDs As New DataSet
        Dim objConvertedList As New SerializableList(Of CaseData)(New String() {"intCourtTypeCode", "intActive", "strCourtTypeName", "strError"})
        Try
            ' The connection is opened inside the Try, so a connection failure is logged and
            ' returns Nothing like any other error. The Finally block still runs and closes the
            ' connection.
            SQLCon.Open()
            SQLCmd.CommandText = "_Case_Get"
            SQLCmd.CommandType = CommandType.StoredProcedure
            SQLCmd.Connection = SQLCon

            SQLCmd.Parameters.Add(New SqlParameter("@CaseID", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@Case_Location", SqlDbType.Int)).Direction = ParameterDirection.Input
            ' @Case_Ctype and @Case_Year are declared NVarChar although they are filled from
            ' integer fields, so these values reach the procedure as text. Keep these declarations
            ' in step with the procedure's own parameter types.
            SQLCmd.Parameters.Add(New SqlParameter("@Case_Ctype", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@Case_Serial", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@Case_Year", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@LoggedUser", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@CaseCodeCustom", SqlDbType.NVarChar)).Direction = ParameterDirection.Input

            ' Every property goes through objConvertToDBValue before it is bound; the same
            ' conversion is applied to every parameter in this class.
            SQLCmd.Parameters("@CaseID").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intCaseCode)
            SQLCmd.Parameters("@Case_Location").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intLocation)
            SQLCmd.Parameters("@Case_Ctype").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intCourtType)
            SQLCmd.Parameters("@Case_Serial").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intSerial)
            SQLCmd.Parameters("@Case_Year").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intYear)
            SQLCmd.Parameters("@LoggedUser").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.loginLUserID)
            SQLCmd.Parameters("@CaseCodeCustom").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.strCaseCodeCustom)

            Dim SQLDa As New SqlDataAdapter(SQLCmd)
            SQLDa.Fill(objDs)

            ' Only Tables(0) is read, so any further result sets from the procedure are ignored.
            ' Column names must match the procedure's output exactly: a missing column makes
            ' row(...) throw, and the whole call then returns Nothing rather than a partial list.
            For Each row As DataRow In objDs.Tables(0).Rows
                Dim objData As New CaseData()
                ' Numeric columns are read through intConvertToInt64, dates through
                ' dtmConvertToDateTime and text through strConvertToString. Database values never
                ' reach CaseData without one of these conversions.
                objData.intCaseSerialOrder = UtilConvertCls.intConvertToInt64(row("Case_SerialOrder"))
                objData.intCaseGroupCode = UtilConvertCls.intConvertToInt64(row("CaseGroup"))
                objData.intCaseCode = UtilConvertCls.intConvertToInt64(row("CaseID"))
                objData.intOfficeCode = UtilConvertCls.intConvertToInt64(row("CaseOfficeCode"))
                objData.intLocation = UtilConvertCls.intConvertToInt64(row("Case_Location"))
                objData.intCourtType = UtilConvertCls.intConvertToInt64(row("Case_Ctype"))
                objData.intSerial = UtilConvertCls.intConvertToInt64(row("Case_Serial"))
                objData.intYear = UtilConvertCls.intConvertToInt64(row("Case_Year"))
                objData.dtmCaseDate = UtilConvertCls.dtmConvertToDateTime(row("Case_Date"))
                objData.intCaseStatusCode = UtilConvertCls.intConvertToInt64(row("CaseStatus"))
                objData.strLastUpdatedBy = UtilConvertCls.strConvertToString(row("LastUpdatedByName"))
                objData.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(row("LastUpdatedDate"))

                objData.intCaseTypeCode = UtilConvertCls.intConvertToInt64(row("CaseType"))
                objData.strCaseName = UtilConvertCls.strConvertToString(row("CaseName"))
                objData.strCaseStatusName = UtilConvertCls.strConvertToString(row("CaseStatusName"))
                objData.strCaseTypeName = UtilConvertCls.strConvertToString(row("CaseTypeName"))
                objData.intExculsive = UtilConvertCls.intConvertToInt64(row("CaseExclusive"))
                objData.strCaseCodeCustom = UtilConvertCls.strConvertToString(row("CaseCodeCustom"))
                objData.strCaseMoneyRecord = UtilConvertCls.strConvertToString(row("CaseMoneyRecord"))
                ' The Pre_Case_Result column fills strLast_Case_Result. GetRelatedCases fills this
                ' same field from RelatedCaseResult instead, so the field's meaning depends on
                ' which lookup produced the item.
                objData.strLast_Case_Result = UtilConvertCls.strConvertToString(row("Pre_Case_Result"))
                ' Column and field names differ here: CaseDesc goes into strCaseHeaderTitle and
                ' CaseAgreedFees into strCaseEstimatedFee. Rename both sides together if either
                ' changes.
                objData.strCaseHeaderTitle = UtilConvertCls.strConvertToString(row("CaseDesc"))
                objData.strCaseEstimatedFee = UtilConvertCls.strConvertToString(row("CaseAgreedFees"))
                objData.strCaseValue = UtilConvertCls.strConvertToString(row("CaseValue"))

                objConvertedList.Add(objData)

            Next
            Return objConvertedList
        Catch ex As Exception
            ' The error is only logged. The Return Nothing below is the caller's only signal that
            ' the lookup failed.
            WriteError(ex)
            Return Nothing
        Finally
            ' Finally runs after either Return, so the connection is closed on both the success
            ' and the failure path.
            SQLCon.Close()
        End Try

    End Function
    ''' <summary>
    ''' Sends location, court type, serial, year, custom code, logged user and case code to
    ''' _Case_CheckExists. The caller reads the result from the rows that come back. Each item
    ''' carries only the eight fields mapped below, and every other CaseData property keeps its
    ''' default value.
    ''' </summary>
    Public Shared Function CheckcaseIsExists(objSendCaseData As CaseData) As SerializableList(Of CaseData)
        Dim SQLCon As New SqlConnection
        SQLCon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim SQLCmd As New SqlCommand
        Dim objDs As New DataSet
        Dim objConvertedList As New SerializableList(Of CaseData)(New String() {"intCourtTypeCode", "intActive", "strCourtTypeName", "strError"})
        Try
            SQLCon.Open()
            SQLCmd.CommandText = "_Case_CheckExists"
            SQLCmd.CommandType = CommandType.StoredProcedure
            SQLCmd.Connection = SQLCon

            SQLCmd.Parameters.Add(New SqlParameter("@Case_Location", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@Case_Ctype", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@Case_Serial", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@Case_Year", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@LoggedUser", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@CaseCodeCustom", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            ' The case key is sent here as @CaseCode, whereas GetCase sends it as @CaseID. Each
            ' name has to match its own procedure.
            SQLCmd.Parameters.Add(New SqlParameter("@CaseCode", SqlDbType.Int)).Direction = ParameterDirection.Input

            SQLCmd.Parameters("@Case_Location").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intLocation)
            SQLCmd.Parameters("@Case_Ctype").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intCourtType)
            SQLCmd.Parameters("@Case_Serial").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intSerial)
            SQLCmd.Parameters("@Case_Year").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intYear)
            SQLCmd.Parameters("@LoggedUser").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.loginLUserID)
            SQLCmd.Parameters("@CaseCodeCustom").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.strCaseCodeCustom)
            SQLCmd.Parameters("@CaseCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intCaseCode)

            Dim SQLDa As New SqlDataAdapter(SQLCmd)
            SQLDa.Fill(objDs)

            For Each row As DataRow In objDs.Tables(0).Rows
                Dim objData As New CaseData()
                objData.intCaseCode = UtilConvertCls.intConvertToInt64(row("CaseID"))
                ' CurrentAppearance is mapped only by this method, so intCurrentAppearanceCode is
                ' filled only on items returned from here.
                objData.intCurrentAppearanceCode = UtilConvertCls.intConvertToInt64(row("CurrentAppearance"))
                objData.strCaseName = UtilConvertCls.strConvertToString(row("CaseName"))
                objData.intLocation = UtilConvertCls.intConvertToInt64(row("Case_Location"))
                objData.intCourtType = UtilConvertCls.intConvertToInt64(row("Case_Ctype"))
                objData.intSerial = UtilConvertCls.intConvertToInt64(row("Case_Serial"))
                objData.intYear = UtilConvertCls.intConvertToInt64(row("Case_Year"))
                objData.strCaseCodeCustom = UtilConvertCls.strConvertToString(row("CaseCodeCustom"))

                objConvertedList.Add(objData)

            Next
            Return objConvertedList
        Catch ex As Exception
            WriteError(ex)
            Return Nothing
        Finally
            SQLCon.Close()
        End Try

    End Function

    ''' <summary>
    ''' Sends the case code and group code, both as NVarChar, to _Case_GetRelated and maps each row
    ''' into CaseData. Unlike GetCase, it does not read location, status code, type code,
    ''' exclusivity, custom code or money record, so those fields stay at their defaults on the
    ''' returned items.
    ''' </summary>
    Public Shared Function GetRelatedCases(objSendCaseData As CaseData) As SerializableList(Of CaseData)
        Dim SQLCon As New SqlConnection
        SQLCon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim SQLCmd As New SqlCommand
        Dim objDs As New DataSet
        Dim objConvertedList As New SerializableList(Of CaseData)(New String() {"intCourtTypeCode", "intActive", "strCourtTypeName", "strError"})
        Try
            SQLCon.Open()
            SQLCmd.CommandText = "_Case_GetRelated"
            SQLCmd.CommandType = CommandType.StoredProcedure
            SQLCmd.Connection = SQLCon

            ' Both keys are bound as text although they come from integer properties.
            SQLCmd.Parameters.Add(New SqlParameter("@CaseID", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@GroupCode", SqlDbType.NVarChar)).Direction = ParameterDirection.Input

            SQLCmd.Parameters("@CaseID").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intCaseCode)
            SQLCmd.Parameters("@GroupCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intCaseGroupCode)
            Dim SQLDa As New SqlDataAdapter(SQLCmd)
            SQLDa.Fill(objDs)

            For Each row As DataRow In objDs.Tables(0).Rows
                Dim objData As New CaseData()
                objData.intCaseSerialOrder = UtilConvertCls.intConvertToInt64(row("Case_SerialOrder"))
                objData.intCaseGroupCode = UtilConvertCls.intConvertToInt64(row("CaseGroup"))
                objData.intCaseCode = UtilConvertCls.intConvertToInt64(row("CaseID"))
                objData.intOfficeCode = UtilConvertCls.intConvertToInt64(row("CaseOfficeCode"))
                objData.intCourtType = UtilConvertCls.intConvertToInt64(row("Case_Ctype"))
                objData.intSerial = UtilConvertCls.intConvertToInt64(row("Case_Serial"))
                objData.intYear = UtilConvertCls.intConvertToInt64(row("Case_Year"))
                objData.dtmCaseDate = UtilConvertCls.dtmConvertToDateTime(row("Case_Date"))
                objData.strLastUpdatedBy = UtilConvertCls.strConvertToString(row("LastUpdatedByName"))
                objData.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(row("LastUpdatedDate"))
                objData.strCaseName = UtilConvertCls.strConvertToString(row("CaseName"))
                objData.strCaseStatusName = UtilConvertCls.strConvertToString(row("CaseStatusName"))
                objData.strCaseTypeName = UtilConvertCls.strConvertToString(row("CaseTypeName"))
                ' Fills strLast_Case_Result from RelatedCaseResult rather than Pre_Case_Result,
                ' which differs from GetCase.
                objData.strLast_Case_Result = UtilConvertCls.strConvertToString(row("RelatedCaseResult"))

                objData.strCaseHeaderTitle = UtilConvertCls.strConvertToString(row("CaseDesc"))
                objData.strCaseEstimatedFee = UtilConvertCls.strConvertToString(row("CaseAgreedFees"))
                objData.strCaseValue = UtilConvertCls.strConvertToString(row("CaseValue"))


                ' Items are added in the order the procedure returns its rows. No sorting is done
                ' here, so any ordering by serial order has to come from the procedure.
                objConvertedList.Add(objData)

            Next
            ' An empty list means no related rows were returned; Nothing means an exception was
            ' logged.
            Return objConvertedList
        Catch ex As Exception
            WriteError(ex)
            Return Nothing
        Finally
            SQLCon.Close()
        End Try

    End Function
    ''' <summary>
    ''' Opens its own connection and runs _Case_Update_GetRelated_SerialOrder with the case code and
    ''' the new serial order. As a Sub it returns nothing, and errors are only logged, so the caller
    ''' gets no signal of whether the update ran.
    ''' </summary>
    Public Shared Sub UpdatedRelatedCasesSerialOrder(objSendCaseData As CaseData)

        Dim SQLCon As New SqlConnection
        SQLCon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim SQLCmd As New SqlCommand
        Dim objDs As New DataSet
        Dim objConvertedList As New SerializableList(Of CaseData)(New String() {"intCourtTypeCode", "intActive", "strCourtTypeName", "strError"})
        Try
            SQLCon.Open()
            SQLCmd.CommandText = "_Case_Update_GetRelated_SerialOrder"
            SQLCmd.CommandType = CommandType.StoredProcedure
            SQLCmd.Connection = SQLCon

            SQLCmd.Parameters.Add(New SqlParameter("@CaseID", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            ' The serial order is bound as NVarChar even though intCaseSerialOrder is numeric.
            SQLCmd.Parameters.Add(New SqlParameter("@SerialOrder", SqlDbType.NVarChar)).Direction = ParameterDirection.Input


            SQLCmd.Parameters("@CaseID").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intCaseCode)
            SQLCmd.Parameters("@SerialOrder").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intCaseSerialOrder)

            Dim SQLDa As New SqlDataAdapter(SQLCmd)
            ' Fill is what executes the procedure here; nothing from its result is passed back to
            ' the caller.
            SQLDa.Fill(objDs)

        Catch ex As Exception
            WriteError(ex)
        Finally
            SQLCon.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Runs the same serial-order procedure on the caller's objects so it can be one step of a
    ''' larger unit of work. SQLCon must already be open and SQLCmd already bound to it, and to
    ''' MyTransaction if the call is meant to be enlisted, because this method sets neither. It
    ''' returns 1 on success and 0 on failure.
    ''' </summary>
    Public Shared Function UpdatedRelatedCasesSerialOrder_ServiceTrans(objSendCaseData As CaseData, SQLCon As SqlConnection, SQLCmd As SqlCommand, MyTransaction As SqlTransaction) As Integer


        Try
            ' SQLCmd is shared with the caller's other steps. Clearing the collection keeps
            ' parameters left over from an earlier command from being sent to this procedure as
            ' well.
            SQLCmd.Parameters.Clear()
            SQLCmd.CommandText = "_Case_Update_GetRelated_SerialOrder"
            SQLCmd.CommandType = CommandType.StoredProcedure

            SQLCmd.Parameters.Add(New SqlParameter("@CaseID", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@SerialOrder", SqlDbType.NVarChar)).Direction = ParameterDirection.Input


            SQLCmd.Parameters("@CaseID").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intCaseCode)
            SQLCmd.Parameters("@SerialOrder").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intCaseSerialOrder)

            ' ExecuteNonQuery is enough here because no result rows are read. Returning 1 confirms
            ' only that no exception occurred; it says nothing about how many rows changed.
            SQLCmd.ExecuteNonQuery()
            Return 1
        Catch ex As Exception
            WriteError(ex)
            ' On failure this method itself rolls back the caller's transaction and closes the
            ' shared connection. After a 0 return the caller must not commit or reuse either
            ' object, while after a 1 return committing and closing remain the caller's job.
            MyTransaction.Rollback()
            SQLCon.Close()
            Return 0
        End Try


    End Function
    Public Shared Function Sql_CaseResult_Trans(objSendCaseResultData As CaseResultData) As Integer
        Dim SQLCon As New SqlConnection
        SQLCon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim SQLCmd As New SqlCommand
        Dim objDs As New DataSet
        ' The list built here is never filled or returned. Only the integer status leaves this
        ' method.
        Dim objConvertedList As New SerializableList(Of CaseResultData)(New String() {"intCAgencyCode", "intActive", "strCAgencyName", "strError"})
        Try
            SQLCon.Open()
            SQLCmd.CommandText = "_CaseResult_Operations"
            SQLCmd.CommandType = CommandType.StoredProcedure
            SQLCmd.Connection = SQLCon
            SQLCmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@CaseCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@CaseResultCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@CaseResultType", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@CaseResultNotes", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            ' @Active is typed as a Bit while its value comes from the numeric intActive property.
            SQLCmd.Parameters.Add(New SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            ' Both the last-update timestamp and the result date come from the caller's object.
            ' Nothing in this method stamps the current time, so the caller must set
            ' dtmLastUpdateDate before calling.
            SQLCmd.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@CaseResultDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input

            SQLCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCaseResultData.strOpr)
            SQLCmd.Parameters("@CaseCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseResultData.intCaseCode)
            SQLCmd.Parameters("@CaseResultCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseResultData.intCaseResultCode)
            SQLCmd.Parameters("@CaseResultType").Value = UtilConvertCls.objConvertToDBValue(objSendCaseResultData.strCaseResultType)
            SQLCmd.Parameters("@CaseResultNotes").Value = UtilConvertCls.objConvertToDBValue(objSendCaseResultData.strCaseResultNote)

            SQLCmd.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(objSendCaseResultData.intActive)
            SQLCmd.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendCaseResultData.intCreatedBy)
            SQLCmd.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendCaseResultData.intLastUpdatedBy)
            SQLCmd.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendCaseResultData.dtmLastUpdateDate)
            SQLCmd.Parameters("@CaseResultDate").Value = UtilConvertCls.objConvertToDBValue(objSendCaseResultData.dtmCaseResultDate)

            Dim SQLDa As New SqlDataAdapter(SQLCmd)
            ' Fill executes the procedure, and any rows it returns are not inspected. Returning 1
            ' therefore reflects only that the call did not throw.
            SQLDa.Fill(objDs)
            Return 1
        Catch ex As Exception
            WriteError(ex)
            Return 0
        Finally
            ' The connection is closed after either Return, including the 0 path taken after an
            ' exception.
            SQLCon.Close()
        End Try

    End Function
End Class
