' Reads and writes company status records through the "_CompanyStatus_Operations" stored
' procedure, where the caller's strOpr value selects what the procedure does. Each of the two
' shared functions opens its own connection using the connection string held by
' GlobalCls.objLicenseAndFearturs. Each fills a DataSet and maps the rows of its first table into
' a SerializableList. One returns full status records, including a per-row message. The other
' returns id and text pairs for lookups. Both log any exception, return Nothing, and always close
' the connection in Finally.
Option Explicit On
Option Strict On

Imports System.Data.SqlClient
Imports Common

Public Class CCompanyStatusCls


    ''' <summary>
    ''' Sends every field of the input record, so one call shape serves whichever operation strOpr
    ''' names. Callers must check for Nothing, since any failure is logged here and never rethrown.
    ''' </summary>
    Shared Function Sql_CCompanyStatus_Trans(ByVal objSendCCompanyStatusData As Common.CCompanyStatusData) As Common.SerializableList(Of Common.CCompanyStatusData)
        Dim sqlConnection1 As New SqlConnection
        sqlConnection1.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString

        Dim cmd As New SqlCommand
        Dim dsData As New DataSet
        ' The loop below also fills strLastUpdatedBy and dtmLastUpdateDate, which are not among
        ' the four names given to the list here.
        Dim olist As New Common.SerializableList(Of Common.CCompanyStatusData)(New String() {"intCCompanyStatusCode", "intActive", "strCCompanyStatusName", "strError"})

        Try

            ' Opening inside Try means a failed Open is logged and turned into Nothing like any
            ' other error.
            sqlConnection1.Open()

            cmd.CommandText = "_CompanyStatus_Operations"
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Connection = sqlConnection1

            ' All seven parameters are declared and given values for every operation, so the
            ' procedure always receives the full argument set, whatever strOpr asks for.
            cmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@CompanyStatusCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@CompanyStatusName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input

            cmd.Parameters("@Opr").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCCompanyStatusData.strOpr)
            cmd.Parameters("@CompanyStatusCode").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCCompanyStatusData.intCCompanyStatusCode)
            cmd.Parameters("@CompanyStatusName").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCCompanyStatusData.strCCompanyStatusName)
            cmd.Parameters("@Active").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCCompanyStatusData.intActive)
            cmd.Parameters("@CreatedBy").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCCompanyStatusData.intCreatedBy)
            cmd.Parameters("@LastUpdatedBy").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCCompanyStatusData.intLastUpdatedBy)
            cmd.Parameters("@LastUpdatedDate").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCCompanyStatusData.dtmLastUpdateDate)

            Dim adsql As New SqlDataAdapter(cmd)
            ' Fill creates one table per result set, but only Tables(0) is read. If the procedure
            ' returns no result set, indexing Tables(0) throws, and the caller gets Nothing.
            adsql.Fill(dsData)

            'convert DataSet to List
            For Each dr As DataRow In dsData.Tables(0).Rows

                Dim objData As New Common.CCompanyStatusData
                ' Every operation's first result set must carry all six columns read here. A
                ' missing column throws and discards rows already mapped, returning Nothing
                ' instead of a partial list.
                objData.intCCompanyStatusCode = Common.UtilConvertCls.intConvertToInt64(dr("CompanyStatusCode"))
                objData.intActive = Common.UtilConvertCls.intConvertToInt64(dr("Active"))
                objData.strCCompanyStatusName = Common.UtilConvertCls.strConvertToString(dr("CompanyStatusName"))
                ' The procedure's strMessage column lands in strError, so a message reported by
                ' the database travels back on each row rather than as an exception.
                objData.strError = Common.UtilConvertCls.strConvertToString(dr("strMessage"))
                objData.strLastUpdatedBy = Common.UtilConvertCls.strConvertToString(dr("LastUpdatedByName"))
                objData.dtmLastUpdateDate = Common.UtilConvertCls.dtmConvertToDateTime(dr("LastUpdatedDate"))
                olist.Add(objData)
            Next

            ' A result set with no rows yields an empty list, which callers can tell apart from
            ' the Nothing returned on failure.
            Return olist
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            ' Runs on both the success and failure paths. Closing a connection whose Open failed
            ' is allowed, so this cannot mask the original error.
            sqlConnection1.Close()
        End Try

    End Function

    ''' <summary>
    ''' Only strOpr is read from objSendCourtTypeData. The procedure therefore sees just the
    ''' operation name, with no code, name, flag or audit values to filter on.
    ''' </summary>
    Shared Function Sql_Ctype_Lookup(ByVal objSendCourtTypeData As Common.LookupData) As Common.SerializableList(Of Common.LookupData)
        Dim sqlConnection1 As New SqlConnection
        sqlConnection1.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim cmd As New SqlCommand
        Dim dsData As New DataSet
        Dim olist As New Common.SerializableList(Of Common.LookupData)(New String() {"intLookupId", "strLookupText"})
        Try
            sqlConnection1.Open()
            cmd.CommandText = "_CompanyStatus_Operations"
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Connection = sqlConnection1
            cmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@CompanyStatusCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@CompanyStatusName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Bit)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Bit)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input

            ' Every parameter other than @Opr receives DBNull.Value, so the lookup operation must
            ' not depend on them.
            cmd.Parameters("@Opr").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.strOpr)
            cmd.Parameters("@CompanyStatusCode").Value = Common.UtilConvertCls.objConvertToDBValue(DBNull.Value)
            cmd.Parameters("@CompanyStatusName").Value = Common.UtilConvertCls.objConvertToDBValue(DBNull.Value)
            cmd.Parameters("@CreatedBy").Value = Common.UtilConvertCls.objConvertToDBValue(DBNull.Value)
            cmd.Parameters("@LastUpdatedBy").Value = Common.UtilConvertCls.objConvertToDBValue(DBNull.Value)
            cmd.Parameters("@LastUpdatedDate").Value = Common.UtilConvertCls.objConvertToDBValue(DBNull.Value)
            cmd.Parameters("@Active").Value = Common.UtilConvertCls.objConvertToDBValue(DBNull.Value)

            Dim adsql As New SqlDataAdapter(cmd)
            adsql.Fill(dsData)

            'convert DataSet to List
            For Each dr As DataRow In dsData.Tables(0).Rows

                Dim objData As New Common.LookupData
                ' The lookup operation's result set must expose intLookupId and strLookupText,
                ' names that differ from the columns read by Sql_CCompanyStatus_Trans.
                objData.intLookupId = Common.UtilConvertCls.intConvertToInt64(dr("intLookupId"))
                objData.strLookupText = Common.UtilConvertCls.strConvertToString(dr("strLookupText"))
                olist.Add(objData)
            Next
            Return olist
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            sqlConnection1.Close()
        End Try

    End Function


End Class
