Option Explicit On
Option Strict On

Imports System.Data.SqlClient
Imports Common

''' <summary>
''' Runs three stored procedures against the database whose connection string is read from
''' GlobalCls.objLicenseAndFearturs.ConnString: a lookup, a backup and a restore. Each method
''' creates, opens and closes its own SqlConnection, so the calls share no open connection and need
''' no order. A Finally block closes the connection on both the success and failure paths. Any
''' exception goes to ErrorHandlercls.WriteError and becomes a return value of Nothing or False, so
''' callers must check the result rather than catch errors. String arguments pass through
''' UtilConvertCls.objConvertToDBValue before being bound as NVarChar parameters.
''' </summary>
Public Class CommonCls

    ''' <summary>
    ''' Registry book lookup. No parameters are sent, so the procedure must need none or supply
    ''' defaults. It returns Nothing after logging any failure.
    ''' </summary>
    Shared Function Sql_RegistryBook_Lookup() As Common.SerializableList(Of Common.LookupData)
        Dim sqlConnection1 As New SqlConnection
        sqlConnection1.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim cmd As New SqlCommand
        Dim dsData As New DataSet
        ' The two column names given here are the same ones read from each row below, so keep them
        ' matching if the procedure's result columns change.
        Dim olist As New Common.SerializableList(Of Common.LookupData)(New String() {"intLookupId", "strLookupText"})
        Try
            sqlConnection1.Open()
            cmd.CommandText = "_Registry_Operations"
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Connection = sqlConnection1

            Dim adsql As New SqlDataAdapter(cmd)
            ' The connection is already open, so Fill leaves it open for the Finally block to
            ' close. Only Tables(0) is read. If the procedure returns no result set, indexing
            ' Tables(0) throws, and the method returns Nothing.
            adsql.Fill(dsData)

            'convert DataSet to List
            For Each dr As DataRow In dsData.Tables(0).Rows

                Dim objData As New Common.LookupData
                ' If either column is missing from a row, the indexer throws. The whole call then
                ' returns Nothing rather than the rows converted so far.
                objData.intLookupId = Common.UtilConvertCls.intConvertToInt64(dr("intLookupId"))
                objData.strLookupText = Common.UtilConvertCls.strConvertToString(dr("strLookupText"))
                olist.Add(objData)
            Next
            Return olist
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            ' This runs after either Return. Closing a connection whose Open failed is allowed, so
            ' this line does not throw a second error.
            sqlConnection1.Close()
        End Try
    End Function


    ''' <summary>
    ''' Returns True only when ExecuteNonQuery finishes without an exception. The command has no
    ''' timeout, so a long-running backup is allowed to complete.
    ''' </summary>
    Shared Function Sql_Backup(ByVal strDatabaseName As String, ByVal BackType As String) As Boolean
        Dim sqlConnection1 As New SqlConnection
        sqlConnection1.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim cmd As New SqlCommand
        Try
            sqlConnection1.Open()
            cmd.CommandText = "sp_BackupDatabase"
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Connection = sqlConnection1
            ' No Size is set, so SqlClient takes the parameter length from the value it is given.
            cmd.Parameters.Add(New SqlParameter("@databaseName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmd.Parameters("@databaseName").Value = Common.UtilConvertCls.objConvertToDBValue(strDatabaseName)
            cmd.Parameters.Add(New SqlParameter("@backupType", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmd.Parameters("@backupType").Value = Common.UtilConvertCls.objConvertToDBValue(BackType)

            ' The rows-affected count is ignored, and success means only that no exception was
            ' raised.
            cmd.CommandTimeout = 0
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return False
        Finally
            sqlConnection1.Close()
        End Try
    End Function


    Shared Function Sql_Restore(ByVal strDatabaseName As String, ByVal ServerSource As String, ByVal ServerDestiation As String, ByVal bkFilesDes As String) As Boolean
        Dim sqlConnection1 As New SqlConnection
        sqlConnection1.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim cmd As New SqlCommand
        Try
            sqlConnection1.Open()
            cmd.CommandText = "sp_RestoreDatabase"
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Connection = sqlConnection1
            cmd.Parameters.Add(New SqlParameter("@databaseName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmd.Parameters("@databaseName").Value = Common.UtilConvertCls.objConvertToDBValue(strDatabaseName)
            cmd.Parameters.Add(New SqlParameter("@SourceBkup_File", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmd.Parameters("@SourceBkup_File").Value = Common.UtilConvertCls.objConvertToDBValue(ServerSource)
            cmd.Parameters.Add(New SqlParameter("@Destination", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmd.Parameters("@Destination").Value = Common.UtilConvertCls.objConvertToDBValue(ServerDestiation)
            cmd.Parameters.Add(New SqlParameter("@SourceBkup_Folder", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmd.Parameters("@SourceBkup_Folder").Value = Common.UtilConvertCls.objConvertToDBValue(bkFilesDes)

            ' The command has no timeout here either, so a long-running restore is allowed to
            ' complete.
            cmd.CommandTimeout = 0
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            ' False covers every failure, from a failed Open to an error in the procedure. The log
            ' written by WriteError is the only way to tell them apart.
            Return False
        Finally
            sqlConnection1.Close()
        End Try
    End Function


End Class
