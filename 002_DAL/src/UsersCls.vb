Imports System.Data.SqlClient
Imports System.Threading.Tasks
Imports Common

''' <summary>
''' UsersCls is a set of shared functions with no instance state. Each one opens its own
''' SqlConnection from Common.GlobalCls.objLicenseAndFearturs.ConnString, runs one stored procedure
''' and maps the rows of the first result table into Common DTOs. Each function closes its
''' connection in Finally. When an exception is raised, it is logged through
''' ErrorHandlercls.WriteError, and the function returns either Nothing or the list built so far,
''' depending on the method.
''' </summary>
Public Class UsersCls
    ''' <summary>
    ''' Sends every user field to _User_Operations, and the procedure decides which operation to run
    ''' from strOpr. The result rows are read only for their strMessage column, so each returned
    ''' UserData has nothing set except strError. An empty result table gives an empty list. Any
    ''' exception gives Nothing, so callers must tell those two cases apart.
    ''' </summary>
    Public Shared Function Sql_Users_Trans(ByVal objSendUserData As Common.UserData) As Common.SerializableList(Of Common.UserData)
        Dim con As New SqlConnection()
        ' The connection string is read again on every call, so a change made to GlobalCls is
        ' picked up by the next call without restarting anything.
        con.ConnectionString = Common.GlobalCls.objLicenseAndFearturs.ConnString
        Dim com As New SqlCommand()
        Dim ds As New DataSet
        ' The same four property names are passed to the SerializableList constructor by every
        ' UserData list in this class. Keep them in step if one changes.
        Dim lstUsers As Common.SerializableList(Of Common.UserData) = New Common.SerializableList(Of Common.UserData)(New String() {"intUserCode", "intActive", "strCLocationName", "strError"})
        Try
            ' The connection is opened before the command is built and stays open through Fill. A
            ' bad connection string or an unreachable server throws here, which is caught below
            ' and turns the result into Nothing.
            con.Open()
            com.CommandText = "_User_Operations"
            com.CommandType = CommandType.StoredProcedure
            com.Connection = con
            ' All parameters are declared first and given values afterwards by name. A name typed
            ' differently in the two places throws when it is looked up, and that exception is
            ' caught and logged like a database failure.
            com.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            com.Parameters.Add(New SqlParameter("@UserCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            com.Parameters.Add(New SqlParameter("@UserFullName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            com.Parameters.Add(New SqlParameter("@UserLoginName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            com.Parameters.Add(New SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            com.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            com.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            com.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            com.Parameters.Add(New SqlParameter("@UserPassword", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            com.Parameters.Add(New SqlParameter("@UserRoleCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            com.Parameters.Add(New SqlParameter("@External_Type", SqlDbType.Int)).Direction = ParameterDirection.Input
            com.Parameters.Add(New SqlParameter("@PartyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            com.Parameters.Add(New SqlParameter("@GroupCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            com.Parameters.Add(New SqlParameter("@LastTimeAccess", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            ' Every value goes through UtilConvertCls.objConvertToDBValue. That helper, not this
            ' method, decides how unset or default fields of UserData reach the procedure.
            com.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.strOpr)
            com.Parameters("@UserCode").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intUserCode)
            com.Parameters("@UserFullName").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.strUserName)
            com.Parameters("@UserLoginName").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.strUserLogin)
            com.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intActive)
            com.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intCreatedBy)
            com.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intLastUpdatedBy)
            com.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.dtmLastUpdateDate)
            com.Parameters("@UserPassword").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.strUserPassword)
            com.Parameters("@UserRoleCode").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intRoleCode)
            com.Parameters("@External_Type").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intExternal_Type)
            com.Parameters("@PartyCode").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intParticipantCode)
            com.Parameters("@GroupCode").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intGroupCode)
            com.Parameters("@LastTimeAccess").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.dtm_LastTimeAccess)
            ' Fill leaves an already-open connection open, and it loads every result set the
            ' procedure returns as a separate table. Only Tables(0) is read afterwards.
            Dim da As New SqlDataAdapter(com)
            da.Fill(ds)
            ' If the procedure returns no result set at all, Tables(0) throws
            ' IndexOutOfRangeException and the method returns Nothing. For example, a procedure
            ' that returns two message rows yields a list of two UserData objects, each carrying
            ' one message.
            For Each r As DataRow In ds.Tables(0).Rows
                Dim objUserData As New Common.UserData
                ' Columns are looked up by name. If strMessage is missing from the result, r.Item
                ' throws on the first row and the whole call returns Nothing.
                objUserData.strError = UtilConvertCls.strConvertToString(r.Item("strMessage"))
                lstUsers.Add(objUserData)
            Next
            Return lstUsers
        Catch ex As Exception
            ' The exception is logged, not rethrown, so callers learn of a failure only from the
            ' Nothing return value.
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            ' Finally runs after either Return, so the connection is closed on success and on
            ' failure. Closing a connection that never opened does nothing.
            con.Close()
        End Try
    End Function

    Public Shared Function Sql_Users_Lookup(ByVal objSendCourtTypeData As Common.LookupData) As Common.SerializableList(Of Common.LookupData)
        Dim con As New SqlConnection()
        con.ConnectionString = Common.GlobalCls.objLicenseAndFearturs.ConnString
        Dim com As New SqlCommand()
        Dim ds As New DataSet
        ' The LookupData lists in this class all pass the same two names, intLookupId and
        ' strLookupText.
        Dim lstCourtType As Common.SerializableList(Of Common.LookupData) = New Common.SerializableList(Of Common.LookupData)(New String() {"intLookupId", "strLookupText"})
        Try
            con.Open()
            com.CommandText = "_User_lookup"
            com.CommandType = CommandType.StoredProcedure
            com.Connection = con
            com.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            com.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.strOpr)
            Dim da As New SqlDataAdapter(com)
            da.Fill(ds)
            For Each r As DataRow In ds.Tables(0).Rows
                Dim objstrStructureOfCourtType As New Common.LookupData
                ' Ids go through intConvertToInt64, and text goes through strConvertToString. How
                ' null database values come out is therefore decided by those helpers.
                objstrStructureOfCourtType.intLookupId = UtilConvertCls.intConvertToInt64(r.Item("intLookupId"))
                objstrStructureOfCourtType.strLookupText = UtilConvertCls.strConvertToString(r.Item("strLookupText"))
                ' The three objLookupExtraValue fields are filled through strConvertToString, so
                ' they hold strings here even though they are typed as objects.
                objstrStructureOfCourtType.objLookupExtraValue = UtilConvertCls.strConvertToString(r.Item("P_Mail"))
                objstrStructureOfCourtType.objLookupExtraValue_2 = UtilConvertCls.strConvertToString(r.Item("P_Social_No"))
                objstrStructureOfCourtType.objLookupExtraValue_3 = UtilConvertCls.strConvertToString(r.Item("P_Email_Password"))
                objstrStructureOfCourtType.strUserName = UtilConvertCls.strConvertToString(r.Item("UserLoginName"))
                objstrStructureOfCourtType.intUserCode = UtilConvertCls.intConvertToInt64(r.Item("UserCode"))

                ' Rows are added in the order the procedure returns them, and no sorting or
                ' de-duplication is done here.
                lstCourtType.Add(objstrStructureOfCourtType)
            Next
            Return lstCourtType
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            ' Returns the list as it stood when the exception was raised. For example, if the
            ' third row fails to map, the first two rows come back, and the failure shows only in
            ' the log.
            Return lstCourtType
        Finally
            con.Close()
        End Try
    End Function

    ''' <summary>
    ''' Runs _Users_GetAll with no parameters and maps eleven columns of each row into a UserData.
    ''' Every listed column must be present in the result, or the first row throws and the method
    ''' returns Nothing.
    ''' </summary>
    Public Shared Function Sql_Users_GetAll() As Common.SerializableList(Of Common.UserData)
        Dim con As New SqlConnection()
        con.ConnectionString = Common.GlobalCls.objLicenseAndFearturs.ConnString
        Dim com As New SqlCommand()
        Dim ds As New DataSet
        Dim lstUsers As Common.SerializableList(Of Common.UserData) = New Common.SerializableList(Of Common.UserData)(New String() {"intUserCode", "intActive", "strCLocationName", "strError"})
        Try
            con.Open()
            com.CommandText = "_Users_GetAll"
            com.CommandType = CommandType.StoredProcedure
            com.Connection = con
            Dim da As New SqlDataAdapter(com)
            da.Fill(ds)
            For Each r As DataRow In ds.Tables(0).Rows
                Dim objUserData As New Common.UserData
                ' The numeric fields Active, UserRoleCode, PartyCode and GroupCode are all read
                ' through intConvertToInt64, whatever their database types are.
                objUserData.intUserCode = UtilConvertCls.intConvertToInt64(r.Item("UserCode"))
                objUserData.intActive = UtilConvertCls.intConvertToInt64(r.Item("Active"))
                objUserData.intRoleCode = UtilConvertCls.intConvertToInt64(r.Item("UserRoleCode"))
                objUserData.strUserLogin = UtilConvertCls.strConvertToString(r.Item("UserLoginName"))
                objUserData.strUserName = UtilConvertCls.strConvertToString(r.Item("UserFullName"))
                objUserData.strUserPassword = UtilConvertCls.strConvertToString(r.Item("UserPassword"))
                ' strLastUpdatedBy is filled from LastUpdatedByName, a display name.
                ' intLastUpdatedBy is not set by this method, so callers that need the updater's
                ' code cannot get it from this list.
                objUserData.strLastUpdatedBy = UtilConvertCls.strConvertToString(r.Item("LastUpdatedByName"))
                ' Dates pass through dtmConvertToDateTime, and that helper decides what a null
                ' LastUpdatedDate becomes.
                objUserData.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(r.Item("LastUpdatedDate"))
                objUserData.intParticipantCode = UtilConvertCls.intConvertToInt64(r.Item("PartyCode"))
                objUserData.intGroupCode = UtilConvertCls.intConvertToInt64(r.Item("GroupCode"))
                objUserData.strUserEmail = UtilConvertCls.strConvertToString(r.Item("UserEmail"))


                lstUsers.Add(objUserData)
            Next
            Return lstUsers
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            ' Returns Nothing on failure, unlike Sql_Users_Lookup and Sql_Users_Get, which return
            ' a list.
            Return Nothing
        Finally
            con.Close()
        End Try
    End Function

    ''' <summary>
    ''' Calls _UserRole_lookup with no parameters and maps each row to a LookupData holding only
    ''' intLookupId and strLookupText. On failure it returns Nothing, not the list.
    ''' </summary>
    Public Shared Function Sql_UsersRoles_Lookup(ByVal objSendCourtTypeData As Common.LookupData) As Common.SerializableList(Of Common.LookupData)
        Dim con As New SqlConnection()
        con.ConnectionString = Common.GlobalCls.objLicenseAndFearturs.ConnString
        Dim com As New SqlCommand()
        Dim ds As New DataSet
        Dim lstCourtType As Common.SerializableList(Of Common.LookupData) = New Common.SerializableList(Of Common.LookupData)(New String() {"intLookupId", "strLookupText"})
        Try
            con.Open()
            com.CommandText = "_UserRole_lookup"
            com.CommandType = CommandType.StoredProcedure
            com.Connection = con
            Dim da As New SqlDataAdapter(com)
            da.Fill(ds)
            ' An empty role table gives an empty list. Callers can therefore tell "no roles" from
            ' a failure by checking for Nothing.
            For Each r As DataRow In ds.Tables(0).Rows
                Dim objstrStructureOfCourtType As New Common.LookupData
                objstrStructureOfCourtType.intLookupId = UtilConvertCls.intConvertToInt64(r.Item("intLookupId"))
                objstrStructureOfCourtType.strLookupText = UtilConvertCls.strConvertToString(r.Item("strLookupText"))

                lstCourtType.Add(objstrStructureOfCourtType)
            Next
            Return lstCourtType
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            con.Close()
        End Try
    End Function

    ''' <summary>
    ''' Passes login name, password, maximum user count, database name, email and last access time
    ''' to _User_Login. It relays whatever rows come back, and the procedure alone decides whether
    ''' the login succeeds. The outcome text reaches the caller through strError, read from the
    ''' ResutlMsg column.
    ''' </summary>
    Public Shared Function Sql_Users_Login(ByVal objSendCourtTypeData As Common.UserData) As Common.SerializableList(Of Common.UserData)
        Dim con As New SqlConnection()
        con.ConnectionString = Common.GlobalCls.objLicenseAndFearturs.ConnString
        Dim com As New SqlCommand()
        Dim ds As New DataSet
        Dim lstUser As Common.SerializableList(Of Common.UserData) = New Common.SerializableList(Of Common.UserData)(New String() {"intUserCode", "intActive", "strCLocationName", "strError"})
        Try
            con.Open()
            com.CommandText = "_User_Login"
            com.CommandType = CommandType.StoredProcedure
            com.Connection = con
            ' With CommandType.StoredProcedure, SqlClient binds parameters by name. Because of
            ' that, the order in which they are added here does not have to match the procedure's
            ' declaration order.
            com.Parameters.Add(New SqlParameter("@UserLoginName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            com.Parameters("@UserLoginName").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.strUserLogin)
            com.Parameters.Add(New SqlParameter("@UserPassword", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            com.Parameters("@UserPassword").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.strUserPassword)

            com.Parameters.Add(New SqlParameter("@MaxUsers", SqlDbType.Int)).Direction = ParameterDirection.Input
            ' intMaxUsers and strDataBaseName are not user fields. The caller must copy them into
            ' the UserData before calling, or the procedure receives whatever objConvertToDBValue
            ' makes of their defaults.
            com.Parameters("@MaxUsers").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.intMaxUsers)

            com.Parameters.Add(New SqlParameter("@DatabaseName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            com.Parameters("@DatabaseName").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.strDataBaseName)

            com.Parameters.Add(New SqlParameter("@UserEmail", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            com.Parameters("@UserEmail").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.strUserEmail)
            com.Parameters.Add(New SqlParameter("@LastTimeAccess", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            com.Parameters("@LastTimeAccess").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.dtm_LastTimeAccess)


            Dim da As New SqlDataAdapter(com)
            da.Fill(ds)
            ' No rows means an empty list, not Nothing. Nothing comes back only when an exception
            ' was raised.
            For Each r As DataRow In ds.Tables(0).Rows

                Dim objUserData As New Common.UserData

                objUserData.intRoleCode = UtilConvertCls.intConvertToInt64(r.Item("UserRoleCode"))
                objUserData.intUserCode = UtilConvertCls.intConvertToInt64(r.Item("UserCode"))
                objUserData.strUserPassword = UtilConvertCls.strConvertToString(r.Item("UserPassword"))
                objUserData.strUserName = UtilConvertCls.strConvertToString(r.Item("UserFullName"))
                objUserData.intParticipantCode = UtilConvertCls.intConvertToInt64(r.Item("PartyCode"))
                objUserData.intGroupCode = UtilConvertCls.intConvertToInt64(r.Item("GroupCode"))
                ' The email here comes from the P_Mail column, whereas Sql_Users_GetAll fills the
                ' same field from UserEmail.
                objUserData.strUserEmail = UtilConvertCls.strConvertToString(r.Item("P_Mail"))
                ' The column name must match the procedure's output exactly as spelled, ResutlMsg.
                ' If it is renamed on either side, every login call throws and returns Nothing.
                objUserData.strError = UtilConvertCls.strConvertToString(r.Item("ResutlMsg"))

                lstUser.Add(objUserData)
            Next
            Return lstUser
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            con.Close()
        End Try
    End Function

    Public Shared Function Sql_Users_Get(ByVal objSendCourtTypeData As Common.LookupData) As Common.SerializableList(Of Common.LookupData)
        Dim con As New SqlConnection()
        con.ConnectionString = Common.GlobalCls.objLicenseAndFearturs.ConnString
        Dim com As New SqlCommand()
        Dim ds As New DataSet
        Dim lstCourtType As Common.SerializableList(Of Common.LookupData) = New Common.SerializableList(Of Common.LookupData)(New String() {"intLookupId", "strLookupText"})
        Try
            con.Open()
            com.CommandText = "_User_Get_byCode"
            com.CommandType = CommandType.StoredProcedure
            com.Connection = con
            com.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            com.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.strOpr)
            com.Parameters.Add(New SqlParameter("@UserCode", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            ' intUserCode is the only user field read from the LookupData argument besides strOpr.
            com.Parameters("@UserCode").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.intUserCode)

            Dim da As New SqlDataAdapter(com)
            da.Fill(ds)
            ' Each row yields one LookupData, and the id, text, extra values, login name and user
            ' code all come from the same row.
            For Each r As DataRow In ds.Tables(0).Rows
                Dim objstrStructureOfCourtType As New Common.LookupData
                objstrStructureOfCourtType.intLookupId = UtilConvertCls.intConvertToInt64(r.Item("intLookupId"))
                objstrStructureOfCourtType.strLookupText = UtilConvertCls.strConvertToString(r.Item("strLookupText"))
                objstrStructureOfCourtType.objLookupExtraValue = UtilConvertCls.strConvertToString(r.Item("P_Mail"))
                objstrStructureOfCourtType.objLookupExtraValue_2 = UtilConvertCls.strConvertToString(r.Item("P_Social_No"))
                objstrStructureOfCourtType.objLookupExtraValue_3 = UtilConvertCls.strConvertToString(r.Item("P_Email_Password"))
                objstrStructureOfCourtType.strUserName = UtilConvertCls.strConvertToString(r.Item("UserLoginName"))
                objstrStructureOfCourtType.intUserCode = UtilConvertCls.intConvertToInt64(r.Item("UserCode"))
                lstCourtType.Add(objstrStructureOfCourtType)
            Next
            Return lstCourtType
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            ' The list returned here can be partly filled if a later row fails. Only the error log
            ' records that the result is incomplete.
            Return lstCourtType
        Finally
            con.Close()
        End Try
    End Function
    ''' <summary>
    ''' Has the same parameters, procedure and row mapping as Sql_Users_Trans, but returns a Task.
    ''' Open and Fill are synchronous calls, so all database work runs on the caller's thread before
    ''' the Task is handed back. Changes to the parameter list must be made in both methods.
    ''' </summary>
    Public Async Shared Function Sql_Users_TransAsync(ByVal objSendUserData As Common.UserData) As Task(Of Common.SerializableList(Of Common.UserData))
        Dim con As New SqlConnection()
        con.ConnectionString = Common.GlobalCls.objLicenseAndFearturs.ConnString
        Dim com As New SqlCommand()
        Dim ds As New DataSet
        Dim lstUsers As Common.SerializableList(Of Common.UserData) = New Common.SerializableList(Of Common.UserData)(New String() {"intUserCode", "intActive", "strCLocationName", "strError"})
        Try
            con.Open()
            com.CommandText = "_User_Operations"
            com.CommandType = CommandType.StoredProcedure
            com.Connection = con
            com.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            com.Parameters.Add(New SqlParameter("@UserCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            com.Parameters.Add(New SqlParameter("@UserFullName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            com.Parameters.Add(New SqlParameter("@UserLoginName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            com.Parameters.Add(New SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            com.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            com.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            com.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            com.Parameters.Add(New SqlParameter("@UserPassword", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            com.Parameters.Add(New SqlParameter("@UserRoleCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            com.Parameters.Add(New SqlParameter("@External_Type", SqlDbType.Int)).Direction = ParameterDirection.Input
            com.Parameters.Add(New SqlParameter("@PartyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            com.Parameters.Add(New SqlParameter("@GroupCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            com.Parameters.Add(New SqlParameter("@LastTimeAccess", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            com.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.strOpr)
            com.Parameters("@UserCode").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intUserCode)
            com.Parameters("@UserFullName").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.strUserName)
            com.Parameters("@UserLoginName").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.strUserLogin)
            com.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intActive)
            com.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intCreatedBy)
            com.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intLastUpdatedBy)
            com.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.dtmLastUpdateDate)
            com.Parameters("@UserPassword").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.strUserPassword)
            com.Parameters("@UserRoleCode").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intRoleCode)
            com.Parameters("@External_Type").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intExternal_Type)
            com.Parameters("@PartyCode").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intParticipantCode)
            com.Parameters("@GroupCode").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intGroupCode)
            com.Parameters("@LastTimeAccess").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.dtm_LastTimeAccess)
            Dim da As New SqlDataAdapter(com)
            da.Fill(ds)
            ' As in the synchronous version, only strMessage is read from each row, and a missing
            ' column makes the call return Nothing.
            For Each r As DataRow In ds.Tables(0).Rows
                Dim objUserData As New Common.UserData
                objUserData.strError = UtilConvertCls.strConvertToString(r.Item("strMessage"))
                lstUsers.Add(objUserData)
            Next
            ' Task.FromResult produces an already completed task, so this Await finishes at once.
            ' It adds no concurrency beyond what the synchronous calls above already did.
            Return Await Task.FromResult(lstUsers)
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            ' Exceptions raised inside Try never surface through the Task. The Task completes
            ' normally with Nothing as its result, so awaiting callers must check for Nothing just
            ' as synchronous callers do.
            Return Nothing
        Finally
            ' The connection is closed before the returned Task completes, because no real
            ' asynchronous wait happens between Open and this Finally.
            con.Close()
        End Try
    End Function
End Class
