' Reads and writes court appearance and judge records through SQL Server stored procedures, and
' turns the result rows into the Common data classes. Every method follows the same sequence. It
' builds a fresh connection from GlobalCls.objLicenseAndFearturs.ConnString and opens it, binds
' named input parameters to a stored procedure, fills a DataSet through a SqlDataAdapter, then
' maps the first result table row by row. The class keeps no state between calls, so its methods
' can be called in any order. Failures are logged through ErrorHandlercls.WriteError and reach
' callers as Nothing or 0 rather than as exceptions.
Imports System.Data.SqlClient
Imports Common

''' <summary>
''' Has only Shared members and no fields, so each call creates and discards its own connection,
''' command and DataSet.
''' </summary>
Public Class AppearanceJudgesCls

#Region "Get"

    ''' <summary>
    ''' Lists appearance-judge links through _GetAppearance, filtered by the appearance court and
    ''' location codes of the passed object. It returns an empty list when the procedure yields no
    ''' rows and Nothing when anything throws, so callers must check for Nothing before iterating.
    ''' </summary>
    Public Shared Function Sql_GetAppearanceJudges(objSendedData As AppearanceJudgesData) As SerializableList(Of AppearanceJudgesData)
        Dim objConn As New SqlConnection
        ' The connection string is read from the global settings object on every call rather than
        ' held in this class.
        objConn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim objCmd As New SqlCommand
        Dim objDs As New DataSet
        Dim objData As SerializableList(Of AppearanceJudgesData) = New SerializableList(Of AppearanceJudgesData)({"intCourtDegreeName", "intActive", "strCourtDegreeName", "strError"})

        Try
            ' Opening inside the Try means a bad connection string or an unreachable server is
            ' caught below and turned into Nothing instead of being thrown to the caller.
            objConn.Open()

            'Declare Command
            objCmd.CommandText = "_GetAppearance"
            objCmd.CommandType = CommandType.StoredProcedure
            objCmd.Connection = objConn

            'Declare Parameter
            objCmd.Parameters.Add(New SqlParameter("@AppearanceCourt", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCmd.Parameters.Add(New SqlParameter("@AppearanceLocation", SqlDbType.Int)).Direction = ParameterDirection.Input

            'Fill Parameters
            objCmd.Parameters("@AppearanceCourt").Value = UtilConvertCls.objConvertToDBValue(objSendedData.intAppearanceCourtCode)
            objCmd.Parameters("@AppearanceLocation").Value = UtilConvertCls.objConvertToDBValue(objSendedData.intAppearanceLocationCode)

            'Return Data 
            Dim objAdapter As New SqlDataAdapter(objCmd)
            ' Because objConn is already open, Fill uses it as is and leaves it open afterwards.
            ' Fill loads every result set the procedure returns, but only the first is mapped
            ' below.
            objAdapter.Fill(objDs)

            ' Tables(0) throws if the procedure returned no result set at all, which lands in the
            ' Catch and yields Nothing. A result set with zero rows just skips the loop and gives
            ' an empty list.
            For Each objRow As DataRow In objDs.Tables(0).Rows
                Dim objCDeg = New AppearanceJudgesData

                ' Each column is looked up by name. A missing column raises an exception on the
                ' first row, and the rows mapped so far are discarded along with the list.
                objCDeg.intAppearanceCode = UtilConvertCls.intConvertToInt64(objRow.Item("AppearanceCode"))
                objCDeg.strAppearanceName = UtilConvertCls.strConvertToString(objRow.Item("AppearanceName"))
                objCDeg.intAppearanceCourtCode = UtilConvertCls.intConvertToInt64(objRow.Item("AppearanceCourt"))
                ' The location is read from the JudgeLocation column, so the result set must
                ' expose that name even though the filter parameter is @AppearanceLocation.
                objCDeg.intAppearanceLocationCode = UtilConvertCls.intConvertToInt64(objRow.Item("JudgeLocation"))
                objCDeg.intJudgeCode = UtilConvertCls.intConvertToInt64(objRow.Item("JudgeCode"))
                objCDeg.intJudgeChief = UtilConvertCls.intConvertToInt64(objRow.Item("JudgeChief"))
                objCDeg.intActive = UtilConvertCls.intConvertToInt64(objRow.Item("Active"))
                objCDeg.strLastUpdatedBy = UtilConvertCls.strConvertToString(objRow.Item("LastUpdatedByName"))
                objCDeg.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(objRow.Item("LastUpdatedDate"))

                objData.Add(objCDeg)
            Next

            ' Returning inside the Try still runs the Finally block, so the connection is closed
            ' before the caller receives the list.
            Return objData

        Catch ex As Exception
            ' The exception is logged and swallowed, so the caller gets no error detail, only the
            ' Nothing result.
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            ' Close raises no error on a connection that never opened, so this step works on every
            ' path, including when Open itself failed.
            objConn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Follows the same flow as Sql_GetAppearanceJudges, but calls _GetJudges, filters by the
    ''' judge's own court and location fields, and returns JudgeData rows.
    ''' </summary>
    Public Shared Function Sql_GetJudges(objSendedData As JudgeData) As SerializableList(Of JudgeData)
        Dim objConn As New SqlConnection
        objConn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim objCmd As New SqlCommand
        Dim objDs As New DataSet
        Dim objData As SerializableList(Of JudgeData) = New SerializableList(Of JudgeData)({"intCourtDegreeName", "intActive", "strCourtDegreeName", "strError"})

        Try
            objConn.Open()

            'Declare Command
            objCmd.CommandText = "_GetJudges"
            objCmd.CommandType = CommandType.StoredProcedure
            objCmd.Connection = objConn

            'Declare Parameter
            objCmd.Parameters.Add(New SqlParameter("@JudgeCourt", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCmd.Parameters.Add(New SqlParameter("@JudgeLocation", SqlDbType.Int)).Direction = ParameterDirection.Input

            'Fill Parameters
            objCmd.Parameters("@JudgeCourt").Value = UtilConvertCls.objConvertToDBValue(objSendedData.intJudgeCourt)
            objCmd.Parameters("@JudgeLocation").Value = UtilConvertCls.objConvertToDBValue(objSendedData.intJudgeLocation)

            'Return Data 
            Dim objAdapter As New SqlDataAdapter(objCmd)
            objAdapter.Fill(objDs)

            ' Each row yields one JudgeData. The per-judge appearance count comes from the
            ' procedure's CourtNoOfAppearance column and is not computed here.
            For Each objRow As DataRow In objDs.Tables(0).Rows
                Dim objCDeg = New JudgeData

                objCDeg.intJudgeCode = UtilConvertCls.intConvertToInt64(objRow.Item("JudgeCode"))
                objCDeg.intJudgeCourt = UtilConvertCls.intConvertToInt64(objRow.Item("JudgeCourt"))
                objCDeg.intJudgeLocation = UtilConvertCls.intConvertToInt64(objRow.Item("JudgeLocation"))
                objCDeg.strFullName = UtilConvertCls.strConvertToString(objRow.Item("FullName"))
                objCDeg.intNoOfAppearance = UtilConvertCls.intConvertToInt64(objRow.Item("CourtNoOfAppearance"))
                objCDeg.intActive = UtilConvertCls.intConvertToInt64(objRow.Item("Active"))

                objData.Add(objCDeg)
            Next

            Return objData

        Catch ex As Exception
            ' As in the other readers, Nothing signals a failure, while an empty list means the
            ' filter matched no judges.
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            objConn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Sends one judge assignment to _AppearanceJudge_Operations. Returns 1 when the procedure
    ''' succeeds and 0 when it throws. Errors are only written through ErrorHandlercls.WriteError.
    ''' </summary>
    Public Shared Function Sql_AppearanceJudges_Trans(objSendJudgeData As JudgeData) As Integer
        ' Only the judge-side fields of JudgeData feed the court and location parameters, so
        ' callers must fill intJudgeCourt and intJudgeLocation for the link they send.
        Dim objConn As New SqlConnection
        objConn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim objCmd As New SqlCommand
        Dim objDs As New DataSet
        Dim objData As New SerializableList(Of JudgeData)({"intCAppearanceCode", "intActive", "strCAppearanceName", "strError"})


        Try
            objConn.Open()

            'Declare Command
            objCmd.CommandText = "_AppearanceJudge_Operations"
            objCmd.CommandType = CommandType.StoredProcedure
            objCmd.Connection = objConn

            'Declare Parameter
            objCmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            ' A declared parameter whose Value is left as Nothing is not sent at all, so the
            ' procedure would fall back to its default or fail. Each parameter added here needs a
            ' matching fill below.
            objCmd.Parameters.Add(New SqlParameter("@AppearanceCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCmd.Parameters.Add(New SqlParameter("@AppearanceName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCmd.Parameters.Add(New SqlParameter("@AppearanceCourt", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCmd.Parameters.Add(New SqlParameter("@JudgeLocation", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCmd.Parameters.Add(New SqlParameter("@JudgeCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCmd.Parameters.Add(New SqlParameter("@JudgeChief", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCmd.Parameters.Add(New SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            objCmd.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCmd.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCmd.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input

            'Fill Parameters
            objCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendJudgeData.strOpr)
            objCmd.Parameters("@AppearanceCode").Value = UtilConvertCls.objConvertToDBValue(objSendJudgeData.intAppearanceCode)
            objCmd.Parameters("@AppearanceName").Value = UtilConvertCls.objConvertToDBValue(objSendJudgeData.strAppearanceName)
            ' @AppearanceCourt takes its value from intJudgeCourt. The procedure's appearance
            ' court is the judge's court field of the passed object.
            objCmd.Parameters("@AppearanceCourt").Value = UtilConvertCls.objConvertToDBValue(objSendJudgeData.intJudgeCourt)
            objCmd.Parameters("@JudgeLocation").Value = UtilConvertCls.objConvertToDBValue(objSendJudgeData.intJudgeLocation)
            objCmd.Parameters("@JudgeCode").Value = UtilConvertCls.objConvertToDBValue(objSendJudgeData.intJudgeCode)
            objCmd.Parameters("@JudgeChief").Value = UtilConvertCls.objConvertToDBValue(objSendJudgeData.intJudgeChief)
            objCmd.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(objSendJudgeData.intActive)
            objCmd.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendJudgeData.intCreatedBy)
            objCmd.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendJudgeData.intLastUpdatedBy)
            objCmd.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendJudgeData.dtmLastUpdateDate)

            'Return Data 
            Dim objAdapter As New SqlDataAdapter(objCmd)
            ' Fill serves only to execute the procedure here. Any rows it returns are loaded into
            ' objDs and then ignored.
            objAdapter.Fill(objDs)
            ' 1 is returned whenever execution completes, however many rows the procedure touched
            ' or returned.
            Return 1
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return 0
        Finally
            objConn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Runs the operation named by strOpr on one appearance through _Appearance_Operations and
    ''' returns the rows the procedure sends back, each mapped to AppearanceData. Unlike
    ''' Sql_AppearanceJudges_Trans, this method reads the result set, so the procedure's outcome
    ''' reaches the caller.
    ''' </summary>
    Public Shared Function Sql_Appearance_Trans(objSendAppearanceData As AppearanceData) As SerializableList(Of AppearanceData)
        Dim objConn As New SqlConnection
        objConn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim objCmd As New SqlCommand
        Dim objDs As New DataSet
        Dim objData As SerializableList(Of AppearanceData) = New SerializableList(Of AppearanceData)({"intAppearanceCode", "intActive", "strAppearanceName", "strError"})

        Try
            objConn.Open()

            'Declare Command
            objCmd.CommandText = "_Appearance_Operations"
            objCmd.CommandType = CommandType.StoredProcedure
            objCmd.Connection = objConn

            'Declare Parameter
            objCmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCmd.Parameters.Add(New SqlParameter("@AppearanceCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCmd.Parameters.Add(New SqlParameter("@AppearanceName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCmd.Parameters.Add(New SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            objCmd.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCmd.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCmd.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            ' Stored-procedure parameters bind by name, so court and location can come last in the
            ' collection without matching the procedure's declared order.
            objCmd.Parameters.Add(New SqlParameter("@AppearanceCourt", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCmd.Parameters.Add(New SqlParameter("@AppearanceLocation", SqlDbType.Int)).Direction = ParameterDirection.Input


            'Fill Parameters

            objCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendAppearanceData.strOpr)
            objCmd.Parameters("@AppearanceCode").Value = UtilConvertCls.objConvertToDBValue(objSendAppearanceData.intAppearanceCode)
            objCmd.Parameters("@AppearanceName").Value = UtilConvertCls.objConvertToDBValue(objSendAppearanceData.strAppearanceName)
            objCmd.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(objSendAppearanceData.intActive)
            objCmd.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendAppearanceData.intCreatedBy)
            objCmd.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendAppearanceData.intLastUpdatedBy)
            objCmd.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendAppearanceData.dtmLastUpdateDate)
            objCmd.Parameters("@AppearanceCourt").Value = UtilConvertCls.objConvertToDBValue(objSendAppearanceData.intAppearanceCourtCode)
            ' The location value comes from intAppearanceLocationCode, the same field
            ' Sql_GetAppearanceJudges uses for its @AppearanceLocation filter.
            objCmd.Parameters("@AppearanceLocation").Value = UtilConvertCls.objConvertToDBValue(objSendAppearanceData.intAppearanceLocationCode)

            'Return Data
            Dim objAdapter As New SqlDataAdapter(objCmd)
            ' The same first-table rule applies. If the procedure returns no result set, Tables(0)
            ' throws and the method returns Nothing.
            objAdapter.Fill(objDs)
            For Each objRow As DataRow In objDs.Tables(0).Rows
                Dim objCDeg = New AppearanceData

                objCDeg.intAppearanceCode = UtilConvertCls.intConvertToInt64(objRow.Item("AppearanceCode"))
                objCDeg.intActive = UtilConvertCls.intConvertToInt64(objRow.Item("Active"))
                objCDeg.strAppearanceName = UtilConvertCls.strConvertToString(objRow.Item("AppearanceName"))
                ' The procedure's strMessage column is copied into strError, which gives callers a
                ' per-row message from the database side alongside the record fields.
                objCDeg.strError = UtilConvertCls.strConvertToString(objRow.Item("strMessage"))
                objCDeg.strLastUpdatedBy = UtilConvertCls.strConvertToString(objRow.Item("LastUpdatedByName"))
                ' LastUpdatedByName and LastUpdatedDate must be present in this result set as
                ' well. If either is missing, the operation's rows are lost and the caller gets
                ' Nothing, even though the procedure has already run.
                objCDeg.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(objRow.Item("LastUpdatedDate"))

                objData.Add(objCDeg)
            Next

            ' With the Finally block, the connection closes after objData is chosen as the result
            ' but before it reaches the caller.
            Return objData

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            ' Nothing here means the operation or the mapping threw. Callers cannot tell from the
            ' result alone whether the procedure made its change before the error.
            Return Nothing
        Finally
            objConn.Close()
        End Try
    End Function

    ''' <summary>
    ''' A Task-returning variant of Sql_GetAppearanceJudges with the same parameters, column mapping
    ''' and failure results. Open and Fill here are the synchronous calls, so all the database work
    ''' runs on the caller's thread before the Task is handed back.
    ''' </summary>
    Public Shared Async Function Sql_GetAppearanceJudgesAsync(objSendedData As AppearanceJudgesData) As Task(Of SerializableList(Of AppearanceJudgesData))
        Dim objConn As New SqlConnection
        objConn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim objCmd As New SqlCommand
        Dim objDs As New DataSet
        Dim objData As SerializableList(Of AppearanceJudgesData) = New SerializableList(Of AppearanceJudgesData)({"intCourtDegreeName", "intActive", "strCourtDegreeName", "strError"})

        Try
            ' Open blocks until the connection is ready. Any failure is caught below exactly as in
            ' the non-async method.
            objConn.Open()

            'Declare Command
            objCmd.CommandText = "_GetAppearance"
            objCmd.CommandType = CommandType.StoredProcedure
            objCmd.Connection = objConn

            'Declare Parameter
            objCmd.Parameters.Add(New SqlParameter("@AppearanceCourt", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCmd.Parameters.Add(New SqlParameter("@AppearanceLocation", SqlDbType.Int)).Direction = ParameterDirection.Input

            'Fill Parameters
            objCmd.Parameters("@AppearanceCourt").Value = UtilConvertCls.objConvertToDBValue(objSendedData.intAppearanceCourtCode)
            objCmd.Parameters("@AppearanceLocation").Value = UtilConvertCls.objConvertToDBValue(objSendedData.intAppearanceLocationCode)

            'Return Data 
            Dim objAdapter As New SqlDataAdapter(objCmd)
            objAdapter.Fill(objDs)

            For Each objRow As DataRow In objDs.Tables(0).Rows
                Dim objCDeg = New AppearanceJudgesData

                objCDeg.intAppearanceCode = UtilConvertCls.intConvertToInt64(objRow.Item("AppearanceCode"))
                objCDeg.strAppearanceName = UtilConvertCls.strConvertToString(objRow.Item("AppearanceName"))
                objCDeg.intAppearanceCourtCode = UtilConvertCls.intConvertToInt64(objRow.Item("AppearanceCourt"))
                ' As in the synchronous version, the location comes from the JudgeLocation column.
                ' Both methods must change together if the procedure's columns change.
                objCDeg.intAppearanceLocationCode = UtilConvertCls.intConvertToInt64(objRow.Item("JudgeLocation"))
                objCDeg.intJudgeCode = UtilConvertCls.intConvertToInt64(objRow.Item("JudgeCode"))
                objCDeg.intJudgeChief = UtilConvertCls.intConvertToInt64(objRow.Item("JudgeChief"))
                objCDeg.intActive = UtilConvertCls.intConvertToInt64(objRow.Item("Active"))
                objCDeg.strLastUpdatedBy = UtilConvertCls.strConvertToString(objRow.Item("LastUpdatedByName"))
                objCDeg.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(objRow.Item("LastUpdatedDate"))

                objData.Add(objCDeg)
            Next

            ' Task.FromResult gives an already completed task, so the Await resumes at once with
            ' objData.
            Return Await Task.FromResult(objData)

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            ' Returning Nothing from an Async Function completes the Task with Nothing, so
            ' awaiting callers receive Nothing rather than a faulted task.
            Return Nothing
        Finally
            ' The Finally block runs before the Task completes, so the connection is closed by the
            ' time an awaiting caller resumes.
            objConn.Close()
        End Try

    End Function
#End Region

End Class
