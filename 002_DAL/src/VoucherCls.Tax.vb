Imports System.Data.SqlClient
Imports Common

Partial Public Class VoucherCls

    ''' <summary>
    ''' The taxes for a pick list: _Tax_Operations with strOpr ("lookup"), each row's TaxCode and
    ''' TaxName as intLookupId and strLookupText. Returns Nothing after logging an error.
    ''' </summary>
    Public Shared Function Sql_Tax_Lookup(ByVal objSendLookupData As LookupData) As SerializableList(Of LookupData)
        Dim oConn As New SqlConnection
        oConn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim sqlCmd As New SqlCommand
        Dim SqlDatadSet As New DataSet
        Dim lstLookup As New SerializableList(Of LookupData)("intLookupId", "strLookupText")
        Try
            oConn.Open()
            sqlCmd.CommandText = "_Tax_Operations"
            sqlCmd.CommandType = CommandType.StoredProcedure
            sqlCmd.Connection = oConn
            sqlCmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Value = UtilConvertCls.objConvertToDBValue(objSendLookupData.strOpr)
            Dim sqlDataAdapter As New SqlDataAdapter(sqlCmd)
            sqlDataAdapter.Fill(SqlDatadSet)
            For Each objDataRow As DataRow In SqlDatadSet.Tables(0).Rows
                Dim objLookup As New LookupData
                objLookup.intLookupId = UtilConvertCls.intConvertToInt64(objDataRow.Item("TaxCode"))
                objLookup.strLookupText = UtilConvertCls.strConvertToString(objDataRow.Item("TaxName"))
                lstLookup.Add(objLookup)
            Next
            Return lstLookup
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            oConn.Close()
        End Try
    End Function
End Class
