' Both shared functions run the stored procedure "_Department_Operations" and differ only in which
' values they bind and which columns they read back. Each opens a connection from
' GlobalCls.objLicenseAndFearturs.ConnString, declares the same seven parameters, lets @Opr choose
' the operation, fills a DataSet and maps the first result table into a SerializableList. On any
' exception they log through ErrorHandlercls.WriteError and return Nothing, so callers must test
' for Nothing separately from an empty list; the connection is closed in Finally on every path.
Imports System.Data.SqlClient
Imports Common

Public Class DepartmentsCls
    ''' <summary>
    ''' Every field of the passed record goes through objConvertToDBValue before binding, and each
    ''' returned row becomes a new DepartmentData, with the strMessage column carried back in
    ''' strError.
    ''' </summary>
    Public Shared Function Sql_Department_Trans(ByVal objSendDepartmentData As DepartmentData) As SerializableList(Of DepartmentData)
        Dim objCon As New SqlClient.SqlConnection
        objCon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim cmd As New SqlCommand
        Dim ds As New DataSet

        ' Filled only inside the Try; a procedure call that returns a table with no rows gives the
        ' caller this list empty rather than Nothing.
        Dim objGetDepartmentData As New SerializableList(Of DepartmentData)("intCLocationCode", "intActive", "strCLocationName", "strError")
        Try
            ' Opening inside the Try means a failed connection is also logged and turned into
            ' Nothing.
            objCon.Open()

            cmd.CommandText = "_Department_Operations"
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Connection = objCon


            ' Both functions declare this same set of seven parameters, so the procedure receives
            ' an identical parameter list whichever operation @Opr names.
            cmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@DepartmentCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@DepartmentName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input

            cmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendDepartmentData.strOpr)
            cmd.Parameters("@DepartmentCode").Value = UtilConvertCls.objConvertToDBValue(objSendDepartmentData.intDepartmentCode)
            cmd.Parameters("@DepartmentName").Value = UtilConvertCls.objConvertToDBValue(objSendDepartmentData.strDepartmentName)
            cmd.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(objSendDepartmentData.intActive)
            cmd.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendDepartmentData.intCreatedBy)
            cmd.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendDepartmentData.intLastUpdatedBy)
            cmd.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendDepartmentData.dtmLastUpdateDate)

            Dim da As New SqlClient.SqlDataAdapter(cmd)

            ' Fill executes the procedure; if it yields no result set, Tables(0) below throws and
            ' the Catch returns Nothing, and any result sets after the first are ignored.
            da.Fill(ds)

            ' Columns are read by name, so the first result table must contain DepartmentCode,
            ' Active, DepartmentName, strMessage, LastUpdatedByName and LastUpdatedDate or the row
            ' access throws.
            For Each objRow As DataRow In ds.Tables(0).Rows
                Dim objData As New DepartmentData
                objData.intDepartmentCode = UtilConvertCls.intConvertToInt64((objRow("DepartmentCode")))
                ' Active is sent as Bit but read back as Int64 into intActive.
                objData.intActive = UtilConvertCls.intConvertToInt64((objRow("Active")))
                objData.strDepartmentName = UtilConvertCls.strConvertToString((objRow("DepartmentName")))
                objData.strError = UtilConvertCls.strConvertToString((objRow("strMessage")))
                objData.strLastUpdatedBy = UtilConvertCls.strConvertToString((objRow("LastUpdatedByName")))
                objData.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(objRow("LastUpdatedDate"))
                objGetDepartmentData.Add(objData)

            Next
            Return objGetDepartmentData
        Catch ex As Exception
            ' The exception is logged and not rethrown, so the caller only sees the Nothing
            ' return.
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            ' Runs after the Return value is chosen in either branch, releasing the connection
            ' whether mapping succeeded or failed.
            objCon.Close()
        End Try

    End Function
    ''' <summary>
    ''' Only strOpr is taken from the argument; every other parameter gets DBNull, so the operation
    ''' code alone decides which rows come back.
    ''' </summary>
    Public Shared Function Sql_Department_Lookup(ByVal objSendCourtTypeData As LookupData) As SerializableList(Of LookupData)
        Dim objCon As New SqlClient.SqlConnection
        objCon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim cmd As New SqlCommand
        Dim ds As New DataSet

        Dim objGetDepartment As New SerializableList(Of LookupData)("intLookupId", "strLookupText")
        Try
            objCon.Open()

            cmd.CommandText = "_Department_Operations"
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Connection = objCon


            cmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@DepartmentCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@DepartmentName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Bit)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Bit)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input

            cmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.strOpr)
            ' DBNull is still routed through objConvertToDBValue, matching how
            ' Sql_Department_Trans binds its values.
            cmd.Parameters("@DepartmentCode").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            cmd.Parameters("@DepartmentName").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            cmd.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            cmd.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            cmd.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            cmd.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)

            Dim da As New SqlClient.SqlDataAdapter(cmd)

            da.Fill(ds)

            ' The first result table must expose intLookupId and strLookupText columns; each row
            ' becomes one LookupData.
            For Each objRow As DataRow In ds.Tables(0).Rows
                Dim objData As New LookupData
                objData.intLookupId = UtilConvertCls.intConvertToInt64((objRow("intLookupId")))
                objData.strLookupText = UtilConvertCls.strConvertToString((objRow("strLookupText")))

                objGetDepartment.Add(objData)

            Next
            Return objGetDepartment
        Catch ex As Exception
            ' As in Sql_Department_Trans, failures are logged and reported only as Nothing.
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            ' Closed on both the success and failure paths.
            objCon.Close()
        End Try

    End Function
End Class
