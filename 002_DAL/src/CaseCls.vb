' Wraps the stored procedures that create, change, delete and unlink case records, with one shared
' method per procedure. Each method builds a SqlCommand of type StoredProcedure, binds fields of a
' CaseData object as input parameters and runs it. Insert and Update then map each row of the
' first result set into a new CaseData inside a SerializableList. Every method except
' Delete_WithCommit makes its own connection from GlobalCls.objLicenseAndFearturs.ConnString and
' closes it in a Finally block, so the methods need no calling order between them.
' Delete_WithCommit instead works on a connection, command and transaction supplied by the caller.
' Failures are logged through ErrorHandlercls.WriteError rather than rethrown, except that Update
' catches only SqlException.
Imports System.Data.SqlClient
Imports Common

Partial Public Class CaseCls
    ''' <summary>
    ''' Calls _Case_Insert with the case's group, related case, office, location, court type,
    ''' serial, year, date, user, status, type and text fields, and returns the rows the procedure
    ''' selects afterwards as CaseData objects. It returns Nothing if opening, executing or mapping
    ''' throws, and an empty list if the first result set has no rows. The argument is declared
    ''' ByRef but is only read here.
    ''' </summary>
    Public Shared Function Insert(ByRef objSendCaseData As CaseData) As SerializableList(Of CaseData)
        Dim objSqlConn = New SqlConnection
        ' The connection string is read from a shared global on every call, and a new connection
        ' is created each time, so no connection state carries over between calls.
        objSqlConn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim objSqlComm = New SqlCommand
        Dim objSqlDataAdapt As SqlDataAdapter
        Dim objDs = New DataSet
        Dim ObjReturnData As New SerializableList(Of CaseData)("intCourtTypeCode", "intActive", "strCourtTypeName", "strError")
        Try

            ' The connection is opened before Fill, so the adapter uses it as it is and leaves it
            ' open; only the Finally block closes it. If Open throws, the Catch logs the error and
            ' returns Nothing, and Close on an unopened connection does nothing.
            objSqlConn.Open()
            objSqlComm.CommandText = "_Case_Insert"
            objSqlComm.CommandType = CommandType.StoredProcedure
            objSqlComm.Connection = objSqlConn

            ' Parameter names must match the procedure's declared parameters; a misspelled or
            ' extra one makes execution fail, which here is logged and yields Nothing. No Size is
            ' set on the NVarChar parameters, so SqlClient sizes each one from its value.
            objSqlComm.Parameters.Add(New SqlParameter("@GroupCode", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objSqlComm.Parameters.Add(New SqlParameter("@RelatedCaseGroup", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objSqlComm.Parameters.Add(New SqlParameter("@RelatedCaseID", SqlDbType.Int)).Direction = ParameterDirection.Input
            objSqlComm.Parameters.Add(New SqlParameter("@CaseOfficeCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            objSqlComm.Parameters.Add(New SqlParameter("@Case_Location", SqlDbType.Int)).Direction = ParameterDirection.Input
            objSqlComm.Parameters.Add(New SqlParameter("@Case_Ctype", SqlDbType.Int)).Direction = ParameterDirection.Input
            objSqlComm.Parameters.Add(New SqlParameter("@Case_Serial", SqlDbType.Int)).Direction = ParameterDirection.Input
            objSqlComm.Parameters.Add(New SqlParameter("@Case_Year", SqlDbType.Int)).Direction = ParameterDirection.Input
            objSqlComm.Parameters.Add(New SqlParameter("@Case_Date", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            objSqlComm.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            objSqlComm.Parameters.Add(New SqlParameter("@Case_Status", SqlDbType.Int)).Direction = ParameterDirection.Input
            objSqlComm.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            objSqlComm.Parameters.Add(New SqlParameter("@CaseType", SqlDbType.Int)).Direction = ParameterDirection.Input

            objSqlComm.Parameters.Add(New SqlParameter("@CaseExclusive", SqlDbType.Int)).Direction = ParameterDirection.Input
            objSqlComm.Parameters.Add(New SqlParameter("@CaseCodeCustom", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objSqlComm.Parameters.Add(New SqlParameter("@CaseMoneyRecord", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objSqlComm.Parameters.Add(New SqlParameter("@CaseDesc", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objSqlComm.Parameters.Add(New SqlParameter("@CaseAgreedFees", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objSqlComm.Parameters.Add(New SqlParameter("@CaseValue", SqlDbType.NVarChar)).Direction = ParameterDirection.Input

            ' Values are assigned by name only after every parameter has been added, and each
            ' value passes through objConvertToDBValue before binding.
            objSqlComm.Parameters("@GroupCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intCaseGroupCode)
            objSqlComm.Parameters("@RelatedCaseGroup").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intCaseGroupCode)
            objSqlComm.Parameters("@RelatedCaseID").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intRelatedCaseID)
            objSqlComm.Parameters("@CaseOfficeCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intOfficeCode)
            objSqlComm.Parameters("@Case_Location").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intLocation)
            objSqlComm.Parameters("@Case_Ctype").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intCourtType)
            objSqlComm.Parameters("@Case_Serial").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intSerial)
            objSqlComm.Parameters("@Case_Year").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intYear)
            objSqlComm.Parameters("@Case_Date").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.dtmCaseDate)
            objSqlComm.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intCreatedBy)
            objSqlComm.Parameters("@Case_Status").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intCaseStatusCode)
            objSqlComm.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intLastUpdatedBy)
            objSqlComm.Parameters("@CaseType").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intCaseTypeCode)

            objSqlComm.Parameters("@CaseExclusive").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intExculsive)
            objSqlComm.Parameters("@CaseCodeCustom").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.strCaseCodeCustom)
            objSqlComm.Parameters("@CaseMoneyRecord").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.strCaseMoneyRecord)
            objSqlComm.Parameters("@CaseDesc").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.strCaseHeaderTitle)
            objSqlComm.Parameters("@CaseAgreedFees").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.strCaseEstimatedFee)
            objSqlComm.Parameters("@CaseValue").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.strCaseValue)

            ' Fill runs the procedure and loads every result set it returns, but only Tables(0) is
            ' read. If the procedure returns no result set, Tables(0) throws and the method
            ' returns Nothing through the Catch.
            objSqlDataAdapt = New SqlDataAdapter(objSqlComm)
            objSqlDataAdapt.Fill(objDs)
            ' One CaseData is built per returned row. Every column named below must exist in the
            ' result set; if one is missing, objRow.Item throws and the whole call returns
            ' Nothing, discarding the rows already mapped.
            For Each objRow As DataRow In objDs.Tables(0).Rows
                Dim objReturnRcord As New CaseData
                objReturnRcord.intCaseSerialOrder = UtilConvertCls.intConvertToInt64(objRow.Item("Case_SerialOrder"))
                objReturnRcord.intCaseGroupCode = UtilConvertCls.intConvertToInt64(objRow.Item("CaseGroup"))
                objReturnRcord.intCaseCode = UtilConvertCls.intConvertToInt64(objRow.Item("CaseID"))
                objReturnRcord.intOfficeCode = UtilConvertCls.intConvertToInt64(objRow.Item("CaseOfficeCode"))
                objReturnRcord.intLocation = UtilConvertCls.intConvertToInt64(objRow.Item("Case_Location"))
                objReturnRcord.intCourtType = UtilConvertCls.intConvertToInt64(objRow.Item("Case_Ctype"))
                objReturnRcord.intSerial = UtilConvertCls.intConvertToInt64(objRow.Item("Case_Serial"))
                objReturnRcord.intYear = UtilConvertCls.intConvertToInt64(objRow.Item("Case_Year"))
                objReturnRcord.dtmCaseDate = UtilConvertCls.dtmConvertToDateTime(objRow.Item("Case_Date"))
                objReturnRcord.intCaseStatusCode = UtilConvertCls.intConvertToInt64(objRow.Item("CaseStatus"))
                ' The record takes the updater's name from LastUpdatedByName into the string
                ' strLastUpdatedBy, while the input side sent the numeric intLastUpdatedBy.
                objReturnRcord.strLastUpdatedBy = UtilConvertCls.strConvertToString(objRow.Item("LastUpdatedByName"))
                objReturnRcord.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(objRow.Item("LastUpdatedDate"))
                objReturnRcord.intCaseTypeCode = UtilConvertCls.intConvertToInt64(objRow.Item("CaseType"))

                objReturnRcord.intCaseStatusCode = UtilConvertCls.intConvertToInt64(objRow.Item("CaseStatus"))
                objReturnRcord.intCaseTypeCode = UtilConvertCls.intConvertToInt64(objRow.Item("CaseType"))
                ' Insert reads back fewer columns than Update: status and type names, money
                ' record, description, fees and value are not mapped here, so those fields keep
                ' CaseData's defaults in the returned records.
                objReturnRcord.strCaseName = UtilConvertCls.strConvertToString(objRow.Item("CaseName"))
                objReturnRcord.strCaseCodeCustom = UtilConvertCls.strConvertToString(objRow.Item("CaseCodeCustom"))
                ObjReturnData.Add(objReturnRcord)
            Next
            Return ObjReturnData
        Catch ex As Exception
            ' Any exception, SQL or otherwise, is logged and swallowed. Callers must treat Nothing
            ' as failure, which is distinct from an empty list.
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            ' This runs after either Return statement, so the connection closes on both success
            ' and failure.
            objSqlConn.Close()
        End Try
    End Function
    Public Shared Function Update(objSendCaseData As CaseData) As SerializableList(Of CaseData)
        Dim objSqlConn = New SqlConnection
        objSqlConn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim objSqlComm = New SqlCommand
        Dim objSqlDataAdapt As SqlDataAdapter
        Dim objDs = New DataSet
        Dim ObjReturnData As New SerializableList(Of CaseData)("intCourtTypeCode", "intActive", "strCourtTypeName", "strError")
        Try

            objSqlConn.Open()
            objSqlComm.CommandText = "_Case_Update"
            objSqlComm.CommandType = CommandType.StoredProcedure
            objSqlComm.Connection = objSqlConn

            ' @CaseCode, @LinkedCaseCode and @GroupCode are declared NVarChar although they are
            ' filled from integer-named fields, so the procedure receives those values as text.
            objSqlComm.Parameters.Add(New SqlParameter("@CaseCode", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objSqlComm.Parameters.Add(New SqlParameter("@LinkedCaseCode", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objSqlComm.Parameters.Add(New SqlParameter("@GroupCode", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objSqlComm.Parameters.Add(New SqlParameter("@Case_Serial", SqlDbType.Int)).Direction = ParameterDirection.Input
            objSqlComm.Parameters.Add(New SqlParameter("@Case_Year", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objSqlComm.Parameters.Add(New SqlParameter("@Case_Date", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            objSqlComm.Parameters.Add(New SqlParameter("@Case_Status", SqlDbType.Int)).Direction = ParameterDirection.Input
            objSqlComm.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            objSqlComm.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            objSqlComm.Parameters.Add(New SqlParameter("@CaseType", SqlDbType.Int)).Direction = ParameterDirection.Input

            objSqlComm.Parameters.Add(New SqlParameter("@CaseExclusive", SqlDbType.Int)).Direction = ParameterDirection.Input
            objSqlComm.Parameters.Add(New SqlParameter("@CaseCodeCustom", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objSqlComm.Parameters.Add(New SqlParameter("@CaseMoneyRecord", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objSqlComm.Parameters.Add(New SqlParameter("@CaseDesc", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objSqlComm.Parameters.Add(New SqlParameter("@CaseAgreedFees", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objSqlComm.Parameters.Add(New SqlParameter("@CaseValue", SqlDbType.NVarChar)).Direction = ParameterDirection.Input

            ' @LinkedCaseCode takes intRelatedCaseID, the same field that Insert sends as
            ' @RelatedCaseID.
            objSqlComm.Parameters("@CaseCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intCaseCode)
            objSqlComm.Parameters("@LinkedCaseCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intRelatedCaseID)
            objSqlComm.Parameters("@GroupCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intCaseGroupCode)
            objSqlComm.Parameters("@Case_Serial").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intSerial)
            objSqlComm.Parameters("@Case_Year").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intYear)
            objSqlComm.Parameters("@Case_Date").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.dtmCaseDate)
            objSqlComm.Parameters("@Case_Status").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intCaseStatusCode)
            objSqlComm.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intLastUpdatedBy)
            objSqlComm.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.dtmLastUpdateDate)
            objSqlComm.Parameters("@CaseType").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intCaseTypeCode)

            objSqlComm.Parameters("@CaseExclusive").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intExculsive)
            objSqlComm.Parameters("@CaseCodeCustom").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.strCaseCodeCustom)
            objSqlComm.Parameters("@CaseMoneyRecord").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.strCaseMoneyRecord)
            objSqlComm.Parameters("@CaseDesc").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.strCaseHeaderTitle)
            objSqlComm.Parameters("@CaseAgreedFees").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.strCaseEstimatedFee)
            objSqlComm.Parameters("@CaseValue").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.strCaseValue)

            objSqlDataAdapt = New SqlDataAdapter(objSqlComm)
            objSqlDataAdapt.Fill(objDs)
            ' The first thirteen columns are mapped exactly as in Insert; the columns after them
            ' must also be present, or objRow.Item throws.
            For Each objRow As DataRow In objDs.Tables(0).Rows
                Dim objReturnRcord As New CaseData
                objReturnRcord.intCaseSerialOrder = UtilConvertCls.intConvertToInt64(objRow.Item("Case_SerialOrder"))
                objReturnRcord.intCaseGroupCode = UtilConvertCls.intConvertToInt64(objRow.Item("CaseGroup"))
                objReturnRcord.intCaseCode = UtilConvertCls.intConvertToInt64(objRow.Item("CaseID"))
                objReturnRcord.intOfficeCode = UtilConvertCls.intConvertToInt64(objRow.Item("CaseOfficeCode"))
                objReturnRcord.intLocation = UtilConvertCls.intConvertToInt64(objRow.Item("Case_Location"))
                objReturnRcord.intCourtType = UtilConvertCls.intConvertToInt64(objRow.Item("Case_Ctype"))
                objReturnRcord.intSerial = UtilConvertCls.intConvertToInt64(objRow.Item("Case_Serial"))
                objReturnRcord.intYear = UtilConvertCls.intConvertToInt64(objRow.Item("Case_Year"))
                objReturnRcord.dtmCaseDate = UtilConvertCls.dtmConvertToDateTime(objRow.Item("Case_Date"))
                objReturnRcord.intCaseStatusCode = UtilConvertCls.intConvertToInt64(objRow.Item("CaseStatus"))
                objReturnRcord.strLastUpdatedBy = UtilConvertCls.strConvertToString(objRow.Item("LastUpdatedByName"))
                objReturnRcord.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(objRow.Item("LastUpdatedDate"))
                objReturnRcord.intCaseTypeCode = UtilConvertCls.intConvertToInt64(objRow.Item("CaseType"))

                ' CaseStatusName, CaseTypeName, CaseMoneyRecord, CaseDesc, CaseAgreedFees and
                ' CaseValue are read only by Update. Each text field reads back from the column
                ' that the matching parameter wrote, for example strCaseHeaderTitle from CaseDesc.
                objReturnRcord.strCaseStatusName = UtilConvertCls.strConvertToString(objRow.Item("CaseStatusName"))
                objReturnRcord.strCaseTypeName = UtilConvertCls.strConvertToString(objRow.Item("CaseTypeName"))
                objReturnRcord.strCaseName = UtilConvertCls.strConvertToString(objRow.Item("CaseName"))
                objReturnRcord.strCaseCodeCustom = UtilConvertCls.strConvertToString(objRow.Item("CaseCodeCustom"))
                objReturnRcord.strCaseMoneyRecord = UtilConvertCls.strConvertToString(objRow.Item("CaseMoneyRecord"))
                objReturnRcord.strCaseHeaderTitle = UtilConvertCls.strConvertToString(objRow.Item("CaseDesc"))
                objReturnRcord.strCaseEstimatedFee = UtilConvertCls.strConvertToString(objRow.Item("CaseAgreedFees"))
                objReturnRcord.strCaseValue = UtilConvertCls.strConvertToString(objRow.Item("CaseValue"))

                ObjReturnData.Add(objReturnRcord)
            Next
            Return ObjReturnData
        Catch ex As SqlException
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            objSqlConn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Runs _Case_Delete for intCaseCode on its own connection and returns nothing. Errors are only
    ''' logged, so the caller cannot tell whether a row was removed.
    ''' </summary>
    Public Shared Sub Delete(ByRef objSendCaseData As CaseData)
        Dim objSqlConn = New SqlConnection
        objSqlConn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim objSqlComm = New SqlCommand
        Dim objDs = New DataSet
        Dim ObjReturnData As New SerializableList(Of CaseData)("intCourtTypeCode", "intActive", "strCourtTypeName", "strError")
        Try

            objSqlConn.Open()
            objSqlComm.CommandText = "_Case_Delete"
            objSqlComm.CommandType = CommandType.StoredProcedure
            objSqlComm.Connection = objSqlConn

            ' The case id is bound as NVarChar, so the integer code reaches the procedure as text.
            objSqlComm.Parameters.Add(New SqlParameter("@CaseID", SqlDbType.NVarChar)).Direction = ParameterDirection.Input


            objSqlComm.Parameters("@CaseID").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intCaseCode)

            ' The affected-row count that ExecuteNonQuery returns is discarded, so deleting a
            ' nonexistent id looks the same to the caller as a successful delete.
            objSqlComm.ExecuteNonQuery()

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)

        Finally
            objSqlConn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Runs _Case_Delete on a connection and command the caller supplies, so it can be one step
    ''' among several in a transaction. It returns True once ExecuteNonQuery completes and does not
    ''' commit; committing stays with the caller. SQLCon must already be open, and the command runs
    ''' under whatever Transaction the caller has set on SQLCmd, because MyTransaction is used here
    ''' only for rollback.
    ''' </summary>
    Public Shared Function Delete_WithCommit(ByRef objSendCaseData As CaseData, SQLCon As SqlConnection, SQLCmd As SqlCommand, MyTransaction As SqlTransaction) As Boolean
        Dim objDs = New DataSet
        Dim ObjReturnData As New SerializableList(Of CaseData)("intCourtTypeCode", "intActive", "strCourtTypeName", "strError")
        Try
            ' SQLCmd is shared with the caller's other steps. Clearing its parameters first keeps
            ' any left over from a previous command from being sent to _Case_Delete.
            SQLCmd.Parameters.Clear()
            SQLCmd.CommandText = "_Case_Delete"
            SQLCmd.CommandType = CommandType.StoredProcedure
            SQLCmd.Connection = SQLCon
            SQLCmd.Parameters.Add(New SqlParameter("@CaseID", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters("@CaseID").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intCaseCode)
            ' Nothing is closed on success, so the caller can run further commands on the same
            ' connection and transaction before committing.
            SQLCmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            ' Rollback undoes every statement run so far in the transaction, not only this delete.
            ' If Rollback itself throws, that exception leaves the Catch, and SQLCon.Close below
            ' is not reached.
            MyTransaction.Rollback()
            ' After a False result, the transaction has been rolled back and the connection
            ' closed, so the caller must not commit, roll back again or reuse SQLCon.
            SQLCon.Close()
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Runs _Case_UnLink for intCaseCode on its own connection. As in Delete, errors are logged and
    ''' not reported to the caller.
    ''' </summary>
    Public Shared Sub Unlink(ByRef objSendCaseData As CaseData)
        Dim objSqlConn = New SqlConnection
        objSqlConn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim objSqlComm = New SqlCommand
        Dim objDs = New DataSet
        Dim ObjReturnData As New SerializableList(Of CaseData)("intCourtTypeCode", "intActive", "strCourtTypeName", "strError")
        Try

            objSqlConn.Open()
            objSqlComm.CommandText = "_Case_UnLink"
            objSqlComm.CommandType = CommandType.StoredProcedure
            objSqlComm.Connection = objSqlConn

            ' The case code is bound as NVarChar, the same way Update binds @CaseCode.
            objSqlComm.Parameters.Add(New SqlParameter("@CaseCode", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objSqlComm.Parameters("@CaseCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intCaseCode)
            ' The affected-row count is ignored, so unlinking a case that has no link ends the
            ' same way as a real unlink.
            objSqlComm.ExecuteNonQuery()

        Catch ex As Exception
            ' The exception is logged and swallowed; the Finally below still closes the
            ' connection.
            ErrorHandlercls.WriteError(ex)

        Finally
            objSqlConn.Close()
        End Try

    End Sub
End Class
