' Data access for court types. Both shared functions open a new SqlConnection from the global
' connection string and call the one stored procedure _Ctype_Operations. They turn its first
' result table into a SerializableList of CourtTypeData. The @Opr value in the caller's object
' picks the operation the procedure runs, so Sql_Ctype_Trans and Sql_Ctype_Lookup differ only in
' which parameters they fill and which columns they read back. Calls share no state, and each call
' owns and closes its own connection. On any exception the error is logged and Nothing is returned
' instead of a list.
Imports System.Data.SqlClient

Imports Common

Public Class CTypeCls

    Public Shared Function Sql_Ctype_Trans(objSendCourtTypeData As Common.CourtTypeData) As SerializableList(Of CourtTypeData)
        ' Created outside the Try so the Finally block can close it no matter what happens after
        ' this point.
        Dim objSQLConnection As New SqlConnection

        'Set Connection String and Open the Connection 

        'Validations are done in the Stored Procedures.  


        objSQLConnection.connectionstring = GlobalCls.objLicenseAndFearturs.ConnString

        Dim objCommand As New sqlClient.SqlCommand
        Dim objResDataSet As New DataSet

        ' The string array names CourtTypeData members and is only handed to the list constructor
        ' here.
        Dim objCol As SerializableList(Of CourtTypeData) = New SerializableList(Of CourtTypeData)(New String() {"intCourtTypeCode", "intActive", "strCourtTypeName", "strError"})

        Try
            ' Opening inside the Try means a bad connection string or an unreachable server is
            ' logged and turned into a Nothing result rather than thrown to the caller.
            objSQLConnection.Open()

            objCommand.CommandText = "_Ctype_Operations"
            objCommand.CommandType = CommandType.StoredProcedure
            objCommand.Connection = objSQLConnection

            ' Every parameter is declared as input only, so results come back solely through the
            ' selected rows and not through output parameters.
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input

            objCommand.Parameters.Add(New SqlClient.SqlParameter("@RegBook", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@CourtTypeCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@CourtTypeName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@CourtNoOfAppearance", SqlDbType.NVarChar)).Direction = ParameterDirection.Input

            objCommand.Parameters.Add(New SqlClient.SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input

            ' Values are assigned by parameter name, so each name here must match one declared
            ' above; an unknown name throws and ends in the Catch.
            objCommand.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.strOpr)
            objCommand.Parameters("@RegBook").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.intRegBookCode)
            objCommand.Parameters("@CourtTypeCode").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.intCourtTypeCode)
            objCommand.Parameters("@CourtTypeName").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.strCourtTypeName)
            objCommand.Parameters("@CourtNoOfAppearance").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.intNoOfAppearance)

            objCommand.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.intActive)

            objCommand.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.intCreatedBy)
            objCommand.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.intLastUpdatedBy)
            objCommand.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.dtmLastUpdateDate)

            ' The adapter runs the procedure over the already open connection, and Fill copies
            ' each result set into objResDataSet as a separate table.
            Dim objDataAdapter As New SqlClient.SqlDataAdapter(objCommand)

            objDataAdapter.Fill(objResDataSet)

            ' Only the first table is read; if the procedure selects no result set, Tables(0)
            ' throws and the call returns Nothing through the Catch.
            For Each objDataRow As DataRow In objResDataSet.Tables(0).Rows

                Dim objReCTypeData As New CourtTypeData

                ' Each column is read by name, so the procedure's select list must include all of
                ' these columns; otherwise Item throws and the whole call fails, not just this
                ' row.
                objReCTypeData.intRegBookCode = UtilConvertCls.intConvertToInt64(objDataRow.Item("RegBook"))
                objReCTypeData.intCourtTypeCode = UtilConvertCls.intConvertToInt64(objDataRow.Item("CourtTypeCode"))
                objReCTypeData.intActive = UtilConvertCls.intConvertToInt64(objDataRow.Item("Active"))
                objReCTypeData.strCourtTypeName = UtilConvertCls.strConvertToString(objDataRow.Item("CourtTypeName"))
                objReCTypeData.intNoOfAppearance = UtilConvertCls.intConvertToInt64(objDataRow.Item("CourtNoOfAppearance"))
                ' The procedure reports its message in a strMessage column on each row, which is
                ' copied into strError for the caller.
                objReCTypeData.strError = UtilConvertCls.strConvertToString(objDataRow.Item("strMessage"))

                objReCTypeData.strLastUpdatedBy = UtilConvertCls.strConvertToString(objDataRow.Item("LastUpdatedByName"))
                objReCTypeData.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(objDataRow.Item("LastUpdatedDate"))

                objCol.Add(objReCTypeData)
            Next
            Return objCol


        Catch excpError As Exception
            ' Exceptions are logged and not rethrown; the caller only sees Nothing.
            Call ErrorHandlercls.WriteError(excpError)
            Return Nothing
        Finally
            ' Runs on success and failure alike, so the connection is closed before the function
            ' returns.
            objSQLConnection.Close()
        End Try

    End Function

    Public Shared Function Sql_Ctype_Lookup(objSendCourtTypeData As Common.CourtTypeData) As SerializableList(Of CourtTypeData)
        Dim objSQLConnection As New SqlConnection

        'Set Connection String and Open the Connection 

        'Validations are done in the Stored Procedures.  


        objSQLConnection.connectionstring = GlobalCls.objLicenseAndFearturs.ConnString

        Dim objCommand As New sqlClient.SqlCommand
        Dim objResDataSet As New DataSet

        ' Here the list gets the intLookupId and strLookupText names rather than the court type
        ' member names used by Sql_Ctype_Trans.
        Dim objCol As SerializableList(Of CourtTypeData) = New SerializableList(Of CourtTypeData)(New String() {"intLookupId", "strLookupText"})

        Try
            objSQLConnection.Open()

            objCommand.CommandText = "_Ctype_Operations"
            objCommand.CommandType = CommandType.StoredProcedure
            objCommand.Connection = objSQLConnection

            objCommand.Parameters.Add(New SqlClient.SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input

            objCommand.Parameters.Add(New SqlClient.SqlParameter("@RegBook", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@CourtTypeCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@CourtTypeName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@CourtNoOfAppearance", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@CreatedBy", SqlDbType.Bit)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@LastUpdatedBy", SqlDbType.Bit)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input

            objCommand.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.strOpr)
            objCommand.Parameters("@RegBook").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.intRegBookCode)
            ' With DBNull in every other parameter, the only caller values the procedure receives
            ' are @Opr and @RegBook.
            objCommand.Parameters("@CourtTypeCode").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            objCommand.Parameters("@CourtTypeName").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            objCommand.Parameters("@CourtNoOfAppearance").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            objCommand.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)

            objCommand.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            objCommand.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            objCommand.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)

            Dim objDataAdapter As New SqlClient.SqlDataAdapter(objCommand)

            objDataAdapter.Fill(objResDataSet)

            ' Same rules as in Sql_Ctype_Trans: only the first table is read, and every named
            ' column must be present.
            For Each objDataRow As DataRow In objResDataSet.Tables(0).Rows

                Dim objReCTypeData As New CourtTypeData

                objReCTypeData.intRegBookCode = UtilConvertCls.intConvertToInt64(objDataRow.Item("RegBook"))
                objReCTypeData.intCourtTypeCode = UtilConvertCls.intConvertToInt64(objDataRow.Item("CourtTypeCode"))
                objReCTypeData.strCourtTypeName = UtilConvertCls.strConvertToString(objDataRow.Item("CourtTypeName"))

                objCol.Add(objReCTypeData)
            Next
            Return objCol


        Catch excpError As Exception
            ' Failure handling matches Sql_Ctype_Trans: log the error, then return Nothing.
            Call ErrorHandlercls.WriteError(excpError)
            Return Nothing
        Finally
            objSQLConnection.Close()
        End Try

    End Function


End Class
