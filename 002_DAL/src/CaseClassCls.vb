' Reads and writes case-class and case-status records through two stored procedures. Each shared
' method builds a fresh SqlConnection from the global connection string, sends a fixed set of
' input parameters, fills a DataSet and maps its first result table into a SerializableList of
' data objects. The transaction methods copy fields of the passed data object into parameters. The
' lookup methods forward only the operation code and send DBNull for every other parameter. No
' state is kept between calls, but GlobalCls must already hold the connection string. On any
' exception the error is logged and Nothing is returned instead of a list.
Imports System.Data.SqlClient
Imports Common

''' <summary>
''' Groups the calls that go to the _CaseClass_Operations procedure: one carries a full case-class
''' record, the other fetches id/text pairs for a lookup.
''' </summary>
Public Class CaseClassCls

#Region "Functions/Trans"

#Region "SQL"

    ''' <summary>
    ''' Sends every field of the given record, including the operation code in strOpr, to the
    ''' procedure and turns each returned row into a new CaseClassData. The input object is only
    ''' read, never filled. Callers get Nothing rather than an empty list when anything fails, so
    ''' they must test for Nothing before reading rows.
    ''' </summary>
    Public Shared Function Sql_Trans(ByVal objSendCaseClassData As CaseClassData) As SerializableList(Of CaseClassData)
        Dim objConnection As New SqlConnection
        ' The connection string is read at each call, so a change to the global setting takes
        ' effect on the next call without any reset here.
        objConnection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString

        Dim objSqlCommand As New SqlCommand
        Dim objSqlDataSet As New DataSet
        ' The list is created before the Try, but on failure it is discarded and Nothing is
        ' returned, so a caller never sees a partly filled list.
        Dim objSerializableList As New SerializableList(Of CaseClassData)(New String() {"intCCaseClassCode" _
                                                                              , "intActive" _
                                                                              , "strCstrCaseClassName" _
                                                                              , "strError"})

        Try
            ' Opening before Fill means the adapter finds the connection already open and leaves
            ' it open; the Finally block below is what closes it.
            objConnection.Open()
            objSqlCommand.CommandText = "_CaseClass_Operations"
            objSqlCommand.CommandType = System.Data.CommandType.StoredProcedure
            objSqlCommand.Connection = objConnection

            'Parameters
            objSqlCommand.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            ' Parameters are added once with fixed SQL types and input direction only, so nothing
            ' comes back through parameters; all results arrive as rows.
            objSqlCommand.Parameters.Add(New SqlParameter("@CaseClassCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            objSqlCommand.Parameters.Add(New SqlParameter("@CaseClassName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objSqlCommand.Parameters.Add(New SqlParameter("@CourtTypeCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            objSqlCommand.Parameters.Add(New SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            objSqlCommand.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            objSqlCommand.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            objSqlCommand.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input

            'Set Parameters Values
            objSqlCommand.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCaseClassData.strOpr)
            ' Values are looked up by parameter name, so each name here must match one added above
            ' exactly; a mismatch throws, which the Catch turns into a Nothing result.
            objSqlCommand.Parameters("@CaseClassCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseClassData.intCaseClassCode)
            objSqlCommand.Parameters("@CaseClassName").Value = UtilConvertCls.objConvertToDBValue(objSendCaseClassData.strCaseClassName)
            ' The record's intCourtCode is what the procedure receives as @CourtTypeCode, and the
            ' same column is read back into intCourtCode below.
            objSqlCommand.Parameters("@CourtTypeCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseClassData.intCourtCode)
            objSqlCommand.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(objSendCaseClassData.intActive)
            objSqlCommand.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendCaseClassData.intCreatedBy)
            objSqlCommand.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendCaseClassData.intLastUpdatedBy)
            objSqlCommand.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendCaseClassData.dtmLastUpdateDate)

            Dim DA As New SqlDataAdapter(objSqlCommand)
            ' Fill runs the procedure and loads every result set it returns into the DataSet; only
            ' the first table is read below.
            DA.Fill(objSqlDataSet)

            ' An empty first table gives an empty list. If the procedure returns no result set at
            ' all, Tables(0) throws and the method returns Nothing. Rows are added in the order
            ' the procedure returns them, so three rows give a three-item list in that order.
            For Each objDataRowTmp As DataRow In objSqlDataSet.Tables(0).Rows
                Dim objData As New CaseClassData
                objData.intCaseClassCode = UtilConvertCls.intConvertToInt64(objDataRowTmp("CaseClassCode"))
                ' The Active column is read through the 64-bit integer conversion, so the flag
                ' reaches the caller as a number in intActive, not as a Boolean.
                objData.intActive = UtilConvertCls.intConvertToInt64(objDataRowTmp("Active"))
                objData.intCourtCode = UtilConvertCls.intConvertToInt64(objDataRowTmp("CourtTypeCode"))
                objData.strCaseClassName = UtilConvertCls.strConvertToString(objDataRowTmp("CaseClassName"))
                ' Both name fields get the same column, so a freshly loaded record starts with
                ' them equal; any later difference comes only from changes made after loading.
                objData.strOrginalCaseClassName = UtilConvertCls.strConvertToString(objDataRowTmp("CaseClassName"))

                ' The strMessage column is read on every row, so each returned object carries its
                ' own copy of whatever message the procedure put in that row.
                objData.strError = UtilConvertCls.strConvertToString(objDataRowTmp("strMessage"))
                objData.strLastUpdatedBy = UtilConvertCls.strConvertToString(objDataRowTmp("LastUpdatedByName"))
                ' The display name of the last updater comes from the LastUpdatedByName column,
                ' while the outgoing call sends only the numeric intLastUpdatedBy.
                objData.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(objDataRowTmp("LastUpdatedDate"))
                objSerializableList.Add(objData)
            Next
            Return objSerializableList
        Catch ex As Exception
            ' The exception is handed to the shared error writer and not rethrown, so the caller
            ' learns of the failure only through the Nothing return.
            Call ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            ' Finally runs on success and on failure, so the connection is closed even when Open
            ' itself failed; closing a connection that never opened does nothing.
            objConnection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Only strOpr is taken from the argument; all other fields of the LookupData are ignored. The
    ''' call goes to the same procedure as Sql_Trans, with the operation code and a different set of
    ''' parameter names.
    ''' </summary>
    Public Shared Function Sql_Ctype_Lookup(ByVal objSendCourtTypeData As LookupData) As SerializableList(Of LookupData)
        Dim objConnection As New SqlConnection
        objConnection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString

        Dim objSqlCommand As New SqlCommand
        Dim objSqlDataSet As New DataSet
        Dim objSerializableList As New SerializableList(Of LookupData)(New String() {"intLookupId" _
                                                                              , "strLookupText"})

        Try
            objConnection.Open()
            objSqlCommand.CommandText = "_CaseClass_Operations"
            objSqlCommand.CommandType = System.Data.CommandType.StoredProcedure
            objSqlCommand.Connection = objConnection

            'Parameters
            objSqlCommand.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objSqlCommand.Parameters.Add(New SqlParameter("@LocationCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            objSqlCommand.Parameters.Add(New SqlParameter("@LocationName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objSqlCommand.Parameters.Add(New SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            objSqlCommand.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Bit)).Direction = ParameterDirection.Input
            objSqlCommand.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Bit)).Direction = ParameterDirection.Input
            objSqlCommand.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input

            'Set Parameters Values
            objSqlCommand.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.strOpr)
            ' Every parameter other than @Opr is sent as DBNull, passed through the same
            ' conversion helper as real values, so the procedure gets nulls for them.
            objSqlCommand.Parameters("@LocationCode").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            objSqlCommand.Parameters("@LocationName").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            objSqlCommand.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            objSqlCommand.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            objSqlCommand.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)

            ' @Active gets its value after the others, but the order of assignment does not matter
            ' because every parameter is addressed by name.
            objSqlCommand.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)

            Dim DA As New SqlDataAdapter(objSqlCommand)
            DA.Fill(objSqlDataSet)

            ' The result table here must expose columns named intLookupId and strLookupText; a
            ' missing column throws and the method returns Nothing.
            For Each objDataRowTmp As DataRow In objSqlDataSet.Tables(0).Rows
                Dim objData As New LookupData
                objData.intLookupId = UtilConvertCls.intConvertToInt64(objDataRowTmp("intLookupId"))
                objData.strLookupText = UtilConvertCls.strConvertToString(objDataRowTmp("strLookupText"))
                objSerializableList.Add(objData)
            Next
            Return objSerializableList
        Catch ex As Exception
            Call ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            objConnection.Close()
        End Try
    End Function

#End Region

#End Region

End Class


''' <summary>
''' Mirrors CaseClassCls for the _CaseStatus_Operations procedure, with one record-carrying call and
''' one lookup call built the same way.
''' </summary>
Public Class CaseStatusCls

#Region "Functions/Trans"

#Region "SQL"

    ''' <summary>
    ''' Copies the status record's code, name, closed flag, win/lose flag and audit fields into
    ''' parameters and maps each returned row to a new CaseStatusData. Failure gives Nothing, as in
    ''' the case-class methods.
    ''' </summary>
    Public Shared Function Sql_CaseStatus_Trans(ByVal objSendCaseStatusData As CaseStatusData) As SerializableList(Of CaseStatusData)
        Dim objConnection As New SqlConnection
        objConnection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString

        Dim objSqlCommand As New SqlCommand
        Dim objSqlDataSet As New DataSet
        Dim objSerializableList As New SerializableList(Of CaseStatusData)(New String() {"intCaseStatusCode" _
                                                                              , "intCaseClosed" _
                                                                              , "strCaseStatusName" _
                                                                              , "strError"})

        Try
            objConnection.Open()
            ' Both methods in this class name the same procedure; what differs is the @Opr value
            ' and whether real field values or nulls are sent.
            objSqlCommand.CommandText = "_CaseStatus_Operations"
            objSqlCommand.CommandType = System.Data.CommandType.StoredProcedure
            objSqlCommand.Connection = objConnection

            'Parameters
            objSqlCommand.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objSqlCommand.Parameters.Add(New SqlParameter("@CaseStatusCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            objSqlCommand.Parameters.Add(New SqlParameter("@CaseStatusName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objSqlCommand.Parameters.Add(New SqlParameter("@CaseClosed", SqlDbType.Bit)).Direction = ParameterDirection.Input
            objSqlCommand.Parameters.Add(New SqlParameter("@CaseWinLose", SqlDbType.Bit)).Direction = ParameterDirection.Input
            objSqlCommand.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            objSqlCommand.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            objSqlCommand.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input

            'Set Parameters Values
            objSqlCommand.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCaseStatusData.strOpr)
            objSqlCommand.Parameters("@CaseStatusCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseStatusData.intCaseStatusCode)
            objSqlCommand.Parameters("@CaseStatusName").Value = UtilConvertCls.objConvertToDBValue(objSendCaseStatusData.strCaseStatusName)
            objSqlCommand.Parameters("@CaseClosed").Value = UtilConvertCls.objConvertToDBValue(objSendCaseStatusData.intCaseClosed)
            ' The two flags travel as Bit parameters but are read back below through the 64-bit
            ' integer conversion, so callers work with numbers for both.
            objSqlCommand.Parameters("@CaseWinLose").Value = UtilConvertCls.objConvertToDBValue(objSendCaseStatusData.intCaseWinLose)

            objSqlCommand.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendCaseStatusData.intCreatedBy)
            objSqlCommand.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendCaseStatusData.intLastUpdatedBy)
            objSqlCommand.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendCaseStatusData.dtmLastUpdateDate)

            Dim DA As New SqlDataAdapter(objSqlCommand)
            DA.Fill(objSqlDataSet)

            For Each objDataRowTmp As DataRow In objSqlDataSet.Tables(0).Rows
                Dim objData As New CaseStatusData
                objData.intCaseStatusCode = UtilConvertCls.intConvertToInt64(objDataRowTmp("CaseStatusCode"))
                objData.intCaseClosed = UtilConvertCls.intConvertToInt64(objDataRowTmp("CaseClosed"))
                ' Unlike the case-class mapping, no original-name copy is kept here; each row sets
                ' the status name once.
                objData.intCaseWinLose = UtilConvertCls.intConvertToInt64(objDataRowTmp("CaseWinLose"))
                objData.strCaseStatusName = UtilConvertCls.strConvertToString(objDataRowTmp("CaseStatusName"))

                objData.strError = UtilConvertCls.strConvertToString(objDataRowTmp("strMessage"))
                objData.strLastUpdatedBy = UtilConvertCls.strConvertToString(objDataRowTmp("LastUpdatedByName"))
                objData.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(objDataRowTmp("LastUpdatedDate"))
                objSerializableList.Add(objData)
            Next
            ' The list holds one CaseStatusData per row of the first table and is empty when that
            ' table has no rows.
            Return objSerializableList
        Catch ex As Exception
            Call ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            objConnection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Same shape as CaseClassCls.Sql_Ctype_Lookup, but it uses this class's procedure and
    ''' parameter names; only strOpr is read from the argument.
    ''' </summary>
    Public Shared Function Sql_Ctype_Lookup(ByVal objSendCourtTypeData As LookupData) As SerializableList(Of LookupData)
        Dim objConnection As New SqlConnection
        objConnection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString

        Dim objSqlCommand As New SqlCommand
        Dim objSqlDataSet As New DataSet
        Dim objSerializableList As New SerializableList(Of LookupData)(New String() {"intLookupId" _
                                                                              , "strLookupText"})

        Try
            objConnection.Open()
            ' Sending the same parameter set as Sql_CaseStatus_Trans keeps the procedure's
            ' parameter list identical for both calls; only the values change.
            objSqlCommand.CommandText = "_CaseStatus_Operations"
            objSqlCommand.CommandType = System.Data.CommandType.StoredProcedure
            objSqlCommand.Connection = objConnection

            'Parameters
            objSqlCommand.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objSqlCommand.Parameters.Add(New SqlParameter("@CaseStatusCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            objSqlCommand.Parameters.Add(New SqlParameter("@CaseStatusName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objSqlCommand.Parameters.Add(New SqlParameter("@CaseClosed", SqlDbType.Bit)).Direction = ParameterDirection.Input
            objSqlCommand.Parameters.Add(New SqlParameter("@CaseWinLose", SqlDbType.Bit)).Direction = ParameterDirection.Input
            objSqlCommand.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Bit)).Direction = ParameterDirection.Input
            objSqlCommand.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Bit)).Direction = ParameterDirection.Input
            objSqlCommand.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input

            'Set Parameters Values
            objSqlCommand.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.strOpr)
            ' All data parameters are null here, so the rows that come back depend only on the
            ' @Opr value passed in.
            objSqlCommand.Parameters("@CaseStatusCode").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            objSqlCommand.Parameters("@CaseStatusName").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            objSqlCommand.Parameters("@CaseClosed").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            objSqlCommand.Parameters("@CaseWinLose").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            objSqlCommand.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            objSqlCommand.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            objSqlCommand.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)

            Dim DA As New SqlDataAdapter(objSqlCommand)
            DA.Fill(objSqlDataSet)

            For Each objDataRowTmp As DataRow In objSqlDataSet.Tables(0).Rows
                Dim objData As New LookupData
                ' Each row becomes one LookupData with an id and text; any other columns in the
                ' result are ignored.
                objData.intLookupId = UtilConvertCls.intConvertToInt64(objDataRowTmp("intLookupId"))
                objData.strLookupText = UtilConvertCls.strConvertToString(objDataRowTmp("strLookupText"))
                objSerializableList.Add(objData)
            Next
            Return objSerializableList
        Catch ex As Exception
            Call ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            ' Each lookup call opens and closes its own connection, so repeated calls share no
            ' connection state.
            objConnection.Close()
        End Try
    End Function

#End Region

#End Region
End Class
