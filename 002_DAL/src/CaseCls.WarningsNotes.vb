' Stores and reads the warnings, notes and parties attached to a case through SQL Server stored
' procedures. Each write method copies the fields of one data object into input parameters of an
' operations procedure, and the @Opr value decides what that procedure does. It returns 1 if
' nothing throws and 0 otherwise. Each read method runs a get-by-case-code procedure and turns the
' rows of its first result table into a SerializableList. Every method except
' Sql_Note_Trans_ServiceTrans opens its own connection from objLicenseAndFearturs.ConnString and
' closes it in Finally, while that one works on the caller's connection, command and transaction.
' Exceptions are passed to WriteError and never rethrown, so callers only see 0 or Nothing.
Imports Common
Imports Common.ErrorHandlercls
Imports Common.GlobalCls
Imports Common.UtilConvertCls
Imports System.Data.Common
Imports System.Data.SqlClient
Partial Public Class CaseCls
    ''' <summary>
    ''' Sends one warning to _Warning_Operations. The result is 1 as soon as Fill finishes without
    ''' an exception, so it tells the caller that no error was raised, not how many rows changed or
    ''' which operation ran. Any failure, from opening the connection to running the procedure, is
    ''' logged and turned into 0.
    ''' </summary>
    Public Shared Function Sql_Warning_Trans(ByVal objSendWarningData As WarningData) As Integer
        Dim SQLCon As New SqlConnection
        SQLCon.ConnectionString = objLicenseAndFearturs.ConnString
        Dim SQLCmd As New SqlCommand
        Dim objDataSet As New DataSet
        Dim lstResult As New SerializableList(Of WarningData)("intCAgencyCode", "intActive", "strCAgencyName", "strError")
        Try
            ' The connection is opened before the command is built. If Open fails, the Catch
            ' returns 0 and the Finally closes a connection that never opened, which SqlConnection
            ' allows without error.
            SQLCon.Open()
            SQLCmd.CommandText = "_Warning_Operations"
            SQLCmd.CommandType = CommandType.StoredProcedure
            SQLCmd.Connection = SQLCon
            ' These names must match the procedure's parameters exactly. With
            ' CommandType.StoredProcedure, SqlClient passes parameters by name, so the order of
            ' these Add calls does not matter.
            SQLCmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@CaseCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@WarningCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@WarningNumber", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@WarningDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@AppealDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Notes", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            ' Several property names differ from the parameter they feed. strWarningName goes to
            ' @WarningNumber and dtmNotification goes to @AppealDate.
            ' Sql_Warning_GetWarningByCaseCode reads the same pairing back, so change both sides
            ' together.
            SQLCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendWarningData.strOpr)
            SQLCmd.Parameters("@CaseCode").Value = UtilConvertCls.objConvertToDBValue(objSendWarningData.intCaseCode)
            SQLCmd.Parameters("@WarningCode").Value = UtilConvertCls.objConvertToDBValue(objSendWarningData.intWarningCode)
            SQLCmd.Parameters("@WarningNumber").Value = UtilConvertCls.objConvertToDBValue(objSendWarningData.strWarningName)
            SQLCmd.Parameters("@WarningDate").Value = UtilConvertCls.objConvertToDBValue(objSendWarningData.dtmWarningDate)
            SQLCmd.Parameters("@AppealDate").Value = UtilConvertCls.objConvertToDBValue(objSendWarningData.dtmNotification)
            SQLCmd.Parameters("@Notes").Value = UtilConvertCls.objConvertToDBValue(objSendWarningData.strNote)
            SQLCmd.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(objSendWarningData.intActive)
            SQLCmd.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendWarningData.intCreatedBy)
            SQLCmd.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendWarningData.intLastUpdatedBy)
            SQLCmd.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendWarningData.dtmLastUpdateDate)

            ' Fill is used instead of ExecuteNonQuery, so any rows the procedure returns go into
            ' objDataSet and are then thrown away. The connection is already open, so Fill leaves
            ' it open until the Finally.
            Dim objSqlAdapter As New SqlDataAdapter(SQLCmd)
            objSqlAdapter.Fill(objDataSet)
            Return 1
        Catch ex As Exception
            ' The exception is logged and swallowed here, so the caller gets no error detail
            ' beyond the 0.
            WriteError(ex)
            Return 0
        Finally
            ' Finally runs after either Return has picked its value, so the connection closes on
            ' success and on failure.
            SQLCon.Close()
        End Try
    End Function
    ''' <summary>
    ''' Returns every warning row that _Warning_GetByCaseCode yields for the case. The list is empty
    ''' when there are no rows and Nothing when anything throws, so callers must check for Nothing
    ''' before using the list.
    ''' </summary>
    Public Shared Function Sql_Warning_GetWarningByCaseCode(ByVal intCaseCode As Int32) As SerializableList(Of WarningData)
        Dim SQLCon As SqlConnection = New SqlConnection()
        SQLCon.ConnectionString = objLicenseAndFearturs.ConnString
        Dim SQLCmd As SqlCommand = New SqlCommand()
        Dim objDataSet As DataSet = New DataSet()
        Dim lstResult As SerializableList(Of WarningData) = New SerializableList(Of WarningData)("intCAgencyCode", "intActive", "strCAgencyName", "strError")

        Try
            SQLCon.Open()
            SQLCmd.CommandText = "_Warning_GetByCaseCode"
            SQLCmd.CommandType = CommandType.StoredProcedure
            SQLCmd.Connection = SQLCon
            SQLCmd.Parameters.Add(New SqlParameter("@CaseCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters("@CaseCode").Value = objConvertToDBValue(intCaseCode)
            Dim objSqlAdapter As SqlDataAdapter = New SqlDataAdapter(SQLCmd)
            objSqlAdapter.Fill(objDataSet)

            ' Only the first result table is read. If the procedure returns no result set,
            ' Tables(0) throws and the method returns Nothing instead of an empty list.
            For Each objRow As DataRow In objDataSet.Tables(0).Rows
                Dim objPersonData As WarningData = New WarningData()
                ' Column names must match the procedure's output. A missing column makes
                ' objRow(...) throw, which discards any rows already read and returns Nothing.
                objPersonData.intCaseCode = intConvertToInt64(objRow("CaseCode"))
                objPersonData.intWarningCode = intConvertToInt64(objRow("WarningCode"))
                ' The columns map back the same way the write method sends them: WarningNumber
                ' goes into strWarningName and AppealDate goes into dtmNotification.
                objPersonData.strWarningName = strConvertToString(objRow("WarningNumber"))
                objPersonData.strNote = strConvertToString(objRow("Notes"))
                objPersonData.dtmWarningDate = dtmConvertToDateTime(objRow("WarningDate"))
                objPersonData.dtmNotification = dtmConvertToDateTime(objRow("AppealDate"))
                ' strLastUpdatedBy holds the display name from LastUpdatedByName, while the write
                ' methods send a numeric intLastUpdatedBy. Active and CreatedBy are not read back
                ' at all.
                objPersonData.strLastUpdatedBy = strConvertToString(objRow("LastUpdatedByName"))
                objPersonData.dtmLastUpdateDate = dtmConvertToDateTime(objRow("LastUpdatedDate"))
                lstResult.Add(objPersonData)
            Next

            Return lstResult
        Catch ex As Exception
            WriteError(ex)
            Return Nothing
        Finally
            SQLCon.Close()
        End Try
    End Function

    ''' <summary>
    ''' Same pattern as Sql_Warning_Trans, against _Note_Operations. It opens its own connection and
    ''' returns 1 or 0 after the procedure runs, so it cannot join a larger transaction. Use
    ''' Sql_Note_Trans_ServiceTrans for that case.
    ''' </summary>
    Public Shared Function Sql_Note_Trans(ByVal objSendNoteData As NoteData) As Integer
        Dim SQLCon As New SqlConnection
        SQLCon.ConnectionString = objLicenseAndFearturs.ConnString
        Dim SQLCmd As New SqlCommand
        Dim objDataSet As New DataSet
        Dim lstResult As New SerializableList(Of NoteData)("intCAgencyCode", "intActive", "strCAgencyName", "strError")
        Try
            SQLCon.Open()
            SQLCmd.CommandText = "_Note_Operations"
            SQLCmd.CommandType = CommandType.StoredProcedure
            SQLCmd.Connection = SQLCon
            SQLCmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@CaseCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@NoteCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@NoteType", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Notes", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            SQLCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendNoteData.strOpr)
            SQLCmd.Parameters("@CaseCode").Value = UtilConvertCls.objConvertToDBValue(objSendNoteData.intCaseCode)
            SQLCmd.Parameters("@NoteCode").Value = UtilConvertCls.objConvertToDBValue(objSendNoteData.intNoteCode)
            SQLCmd.Parameters("@NoteType").Value = UtilConvertCls.objConvertToDBValue(objSendNoteData.strNoteType)
            SQLCmd.Parameters("@Notes").Value = UtilConvertCls.objConvertToDBValue(objSendNoteData.strNote)
            SQLCmd.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(objSendNoteData.intActive)
            SQLCmd.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendNoteData.intCreatedBy)
            SQLCmd.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendNoteData.intLastUpdatedBy)
            SQLCmd.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendNoteData.dtmLastUpdateDate)

            Dim objSqlAdapter As New SqlDataAdapter(SQLCmd)
            objSqlAdapter.Fill(objDataSet)
            Return 1
        Catch ex As Exception
            WriteError(ex)
            Return 0
        Finally
            SQLCon.Close()
        End Try
    End Function
    ''' <summary>
    ''' Runs _Note_Operations inside a transaction the caller owns. The caller must open SQLCon,
    ''' point SQLCmd at it and set SQLCmd.Transaction, because this method assigns neither. On
    ''' success it leaves the connection open and the transaction uncommitted for the caller to
    ''' commit. On failure it rolls back and closes the connection, so after a 0 the caller must
    ''' neither commit nor reuse them.
    ''' </summary>
    Public Shared Function Sql_Note_Trans_ServiceTrans(ByVal objSendNoteData As NoteData _
                                                             , ByVal SQLCon As SqlConnection _
                                                             , ByVal SQLCmd As SqlCommand _
                                                             , ByVal MyTransaction As SqlTransaction) As Integer
        Try
            ' The command is shared with the caller's other steps. Clearing first stops parameters
            ' left over from an earlier command from staying bound to this call.
            SQLCmd.Parameters.Clear()
            SQLCmd.CommandText = "_Note_Operations"
            SQLCmd.CommandType = CommandType.StoredProcedure
            SQLCmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@CaseCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@NoteCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@NoteType", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Notes", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            SQLCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendNoteData.strOpr)
            SQLCmd.Parameters("@CaseCode").Value = UtilConvertCls.objConvertToDBValue(objSendNoteData.intCaseCode)
            SQLCmd.Parameters("@NoteCode").Value = UtilConvertCls.objConvertToDBValue(objSendNoteData.intNoteCode)
            SQLCmd.Parameters("@NoteType").Value = UtilConvertCls.objConvertToDBValue(objSendNoteData.strNoteType)
            SQLCmd.Parameters("@Notes").Value = UtilConvertCls.objConvertToDBValue(objSendNoteData.strNote)
            SQLCmd.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(objSendNoteData.intActive)
            SQLCmd.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendNoteData.intCreatedBy)
            SQLCmd.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendNoteData.intLastUpdatedBy)
            SQLCmd.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendNoteData.dtmLastUpdateDate)

            ' ExecuteNonQuery runs inside the transaction only if the caller set
            ' SQLCmd.Transaction. When the connection has a pending local transaction and the
            ' command does not, SqlClient throws, and the Catch below rolls everything back.
            SQLCmd.ExecuteNonQuery()

            Return 1
        Catch ex As Exception
            WriteError(ex)
            ' If Rollback itself throws, for example because the transaction has already finished,
            ' that exception leaves the Catch before Close runs and reaches the caller.
            MyTransaction.Rollback()
            SQLCon.Close()
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Reads the notes of one case from _Note_GetByCaseCode, with the same rules as the warning
    ''' reader: an empty list when there are no rows and Nothing when anything throws. Only the
    ''' first result table is used.
    ''' </summary>
    Public Shared Function Sql_Note_GetByCaseCode(ByVal intCaseCode As Int32) As SerializableList(Of NoteData)
        Dim SQLCon As SqlConnection = New SqlConnection()
        SQLCon.ConnectionString = objLicenseAndFearturs.ConnString
        Dim SQLCmd As SqlCommand = New SqlCommand()
        Dim objDataSet As DataSet = New DataSet()
        Dim lstResult As SerializableList(Of NoteData) = New SerializableList(Of NoteData)("intCAgencyCode", "intActive", "strCAgencyName", "strError")

        Try
            SQLCon.Open()
            SQLCmd.CommandText = "_Note_GetByCaseCode"
            SQLCmd.CommandType = CommandType.StoredProcedure
            SQLCmd.Connection = SQLCon
            SQLCmd.Parameters.Add(New SqlParameter("@CaseCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters("@CaseCode").Value = objConvertToDBValue(intCaseCode)
            Dim objSqlAdapter As SqlDataAdapter = New SqlDataAdapter(SQLCmd)
            objSqlAdapter.Fill(objDataSet)

            For Each objRow As DataRow In objDataSet.Tables(0).Rows
                Dim objPersonData As NoteData = New NoteData()
                objPersonData.intCaseCode = intConvertToInt64(objRow("CaseCode"))
                objPersonData.intNoteCode = intConvertToInt64(objRow("NoteCode"))
                ' NoteType comes back as free text into strNoteType, matching the NVarChar
                ' @NoteType parameter used by both note write methods.
                objPersonData.strNoteType = strConvertToString(objRow("NoteType"))
                objPersonData.strNote = strConvertToString(objRow("Notes"))
                ' As with warnings, the editor's display name is read instead of an id, and Active
                ' and CreatedBy are not filled in.
                objPersonData.strLastUpdatedBy = strConvertToString(objRow("LastUpdatedByName"))
                objPersonData.dtmLastUpdateDate = dtmConvertToDateTime(objRow("LastUpdatedDate"))
                lstResult.Add(objPersonData)
            Next

            Return lstResult
        Catch ex As Exception
            WriteError(ex)
            Return Nothing
        Finally
            SQLCon.Close()
        End Try
    End Function
    Public Shared Function Sql_Party_Trans(ByVal objSendPartyData As PartyData) As Integer
        Dim SQLCon As New SqlConnection
        SQLCon.ConnectionString = objLicenseAndFearturs.ConnString
        Dim SQLCmd As New SqlCommand
        Dim objDataSet As New DataSet
        Dim lstResult As New SerializableList(Of PartyData)("intCLocationCode", "intActive", "strCLocationName", "strError")
        Try
            SQLCon.Open()
            SQLCmd.CommandText = "_Case_Party_Operations"
            SQLCmd.CommandType = CommandType.StoredProcedure
            SQLCmd.Connection = SQLCon
            SQLCmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@PartyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@PartyTypeCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@PartyAtternoyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@CaseCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@PartySide", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendPartyData.strOpr)
            SQLCmd.Parameters("@PartyCode").Value = UtilConvertCls.objConvertToDBValue(objSendPartyData.intPartyCode)
            SQLCmd.Parameters("@PartyTypeCode").Value = UtilConvertCls.objConvertToDBValue(objSendPartyData.intPartyTypeCode)
            ' The lawyer code on PartyData is bound to the @PartyAtternoyCode parameter. The
            ' spelling must stay as the procedure declares it, or SQL Server rejects the call and
            ' the method returns 0.
            SQLCmd.Parameters("@PartyAtternoyCode").Value = UtilConvertCls.objConvertToDBValue(objSendPartyData.intLawyerCode)
            SQLCmd.Parameters("@CaseCode").Value = UtilConvertCls.objConvertToDBValue(objSendPartyData.intCaseCode)
            SQLCmd.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendPartyData.intCreatedBy)
            SQLCmd.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendPartyData.intLastUpdatedBy)
            SQLCmd.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendPartyData.dtmLastUpdateDate)
            ' @PartySide is added last, but because stored-procedure parameters bind by name, its
            ' position in the collection has no effect.
            SQLCmd.Parameters("@PartySide").Value = UtilConvertCls.objConvertToDBValue(objSendPartyData.intPartySide)

            Dim objSqlAdapter As New SqlDataAdapter(SQLCmd)
            objSqlAdapter.Fill(objDataSet)
            Return 1
        Catch ex As Exception
            ' As elsewhere, the exception is logged and not rethrown, so a failed insert or update
            ' only shows up as the 0 result.
            WriteError(ex)
            Return 0
        Finally
            SQLCon.Close()
        End Try
    End Function

End Class
