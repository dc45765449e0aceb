' Runs the stored procedure "_RegBook_Operations" for registry books and turns its first result
' table into serializable lists of data objects. Both shared methods open a connection from the
' global connection string, declare the same seven input parameters, fill a DataSet and map each
' row into a new object. Sql_RegBook_Trans passes the caller's registry values and returns
' RegistryData rows, while Sql_RegBook_Lookup passes only the operation code and returns id/text
' pairs. On any exception the error is logged and Nothing is returned, and the connection is
' closed in every case.
Imports System.Data.SqlClient
Imports System.Data
Imports Common

Public Class RegistryBookCls

    Public Shared Function Sql_RegBook_Trans(ByVal objSendRegistryData As RegistryData) As SerializableList(Of RegistryData)
        Dim objConnection As New SqlConnection()
        objConnection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim objCommand As New SqlCommand()
        Dim objDataSet As New DataSet()

        Dim objArrayList As New SerializableList(Of RegistryData)(New String() {"intCRegistryBookCode", "intActive", "strCRegistryBookName", "strError"})

        Try
            objConnection.Open()
            objCommand.CommandText = "_RegBook_Operations"
            objCommand.CommandType = CommandType.StoredProcedure
            objCommand.Connection = objConnection
            ' Parameters are declared first and given values by name below, so each name used in
            ' the value assignments must match one declared here, or the indexer throws and the
            ' method returns Nothing.
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@RegistryBookCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@RegistryBookName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input

            ' The same procedure serves both methods, so @Opr is the only input that selects what
            ' the procedure does with the remaining values.
            objCommand.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendRegistryData.strOpr)
            objCommand.Parameters("@RegistryBookCode").Value = UtilConvertCls.objConvertToDBValue(objSendRegistryData.intRegistryBookCode)
            objCommand.Parameters("@RegistryBookName").Value = UtilConvertCls.objConvertToDBValue(objSendRegistryData.strRegistryBookName)
            objCommand.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(objSendRegistryData.intActive)
            objCommand.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendRegistryData.intCreatedBy)
            objCommand.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendRegistryData.intLastUpdatedBy)
            objCommand.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendRegistryData.dtmLastUpdateDate)

            Dim da = New SqlDataAdapter(objCommand)
            ' Fill leaves an already open connection open, which is why Close is left to the
            ' Finally block.
            da.Fill(objDataSet)
            ' Only the first result table is read; if the procedure returns no result set,
            ' Tables(0) throws and the caller gets Nothing, while a result set with zero rows
            ' gives an empty list.
            For Each dataRow As DataRow In objDataSet.Tables(0).Rows
                Dim objRegistryData As New RegistryData
                objRegistryData.intRegistryBookCode = UtilConvertCls.intConvertToInt64(dataRow("RegistryBookCode"))
                objRegistryData.intActive = UtilConvertCls.intConvertToInt64(dataRow("Active"))
                objRegistryData.strRegistryBookName = UtilConvertCls.strConvertToString(dataRow("RegistryBookName"))
                ' Each of the six columns read here must exist in the result, since a missing
                ' column name throws ArgumentException; the per-row "strMessage" text is carried
                ' back to the caller in strError.
                objRegistryData.strError = UtilConvertCls.strConvertToString(dataRow("strMessage"))
                objRegistryData.strLastUpdatedBy = UtilConvertCls.strConvertToString(dataRow("LastUpdatedByName"))
                objRegistryData.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(dataRow("LastUpdatedDate"))
                objArrayList.Add(objRegistryData)
            Next
            Return objArrayList
        Catch ex As System.Exception
            Common.ErrorHandlercls.WriteError(ex)
            ' Callers tell a failure from an empty result by checking for Nothing rather than for
            ' an empty list.
            Return Nothing
        Finally
            objConnection.Close()
        End Try

    End Function
    ''' <summary>
    ''' Only strOpr is taken from the argument; every other parameter is sent as DBNull, so the
    ''' procedure has to produce the lookup list from the operation code alone.
    ''' </summary>
    Public Shared Function Sql_RegBook_Lookup(objSendCourtTypeData As LookupData) As SerializableList(Of LookupData)

        Dim objConnection As New SqlConnection()
        objConnection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim objCommand As New SqlCommand
        Dim objDataSet As New DataSet()
        Dim objList As New SerializableList(Of LookupData)(New String() {"intLookupId", "strLookupText"})

        Try
            objConnection.Open()
            objCommand.CommandText = "_RegBook_Operations"
            objCommand.CommandType = CommandType.StoredProcedure
            objCommand.Connection = objConnection
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@RegistryBookCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@RegistryBookName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@CreatedBy", SqlDbType.Bit)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@LastUpdatedBy", SqlDbType.Bit)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input

            objCommand.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.strOpr)
            objCommand.Parameters("@RegistryBookCode").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            objCommand.Parameters("@RegistryBookName").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            objCommand.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            objCommand.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            objCommand.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            objCommand.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)

            Dim da As New SqlDataAdapter(objCommand)
            da.Fill(objDataSet)
            ' Rows must have "intLookupId" and "strLookupText" columns; for example a row (5,
            ' "Main") becomes a LookupData with intLookupId 5 and strLookupText "Main".
            For Each dataRow As DataRow In objDataSet.Tables(0).Rows
                Dim objUserData As New LookupData
                objUserData.intLookupId = UtilConvertCls.intConvertToInt64(dataRow("intLookupId"))
                objUserData.strLookupText = UtilConvertCls.strConvertToString(dataRow("strLookupText"))
                objList.Add(objUserData)
            Next
            Return objList
        Catch ex As System.Exception
            Common.ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            ' Close runs on the success path and on the exception path alike, so the connection
            ' opened in the Try block is not left open after either method returns.
            objConnection.Close()
        End Try

    End Function

End Class
