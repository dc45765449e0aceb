' Both functions run the stored procedure "_HR_Cuts_Operations" with the same seven input
' parameters, and @Opr selects what the procedure does. Each one fills a DataSet and turns the
' rows of its first table into typed objects. Sql_Trans sends every field of the CutsData it
' receives and maps each row back to a CutsData. Sql_Lookup sends only the operation code and maps
' each row to a LookupData. Each call opens its own connection from
' GlobalCls.objLicenseAndFearturs.ConnString and closes it in Finally, so the two functions share
' no state.
Imports System.Data.SqlClient
Imports Common
Public Class CutsCls
    ''' <summary>
    ''' Returns one CutsData per row of the first result table. An empty table gives an empty list,
    ''' while any exception gives Nothing, so callers must tell the two apart.
    ''' </summary>
    Public Shared Function Sql_Trans(ByVal objSendCLocationData As CutsData) As SerializableList(Of CutsData)
        Dim objSqlConn As New SqlConnection
        objSqlConn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim objSqlCmd As New SqlCommand
        Dim objSqlAdp As SqlDataAdapter
        Dim dsData As DataSet
        ' The four strings name CutsData members passed to the list constructor. The other mapped
        ' fields, such as dblCut_Value and intAcc_Code, are not among them.
        Dim objReturnData As New SerializableList(Of CutsData)("intCutCode", "intActive", "strCutName", "strError")

        Try
            ' Open sits inside Try, so a failed connection is logged and returns Nothing. The
            ' Close in Finally still runs, and closing a connection that was never opened does not
            ' throw.
            objSqlConn.Open()
            objSqlCmd.CommandText = "_HR_Cuts_Operations"
            objSqlCmd.CommandType = CommandType.StoredProcedure
            objSqlCmd.Connection = objSqlConn

            ' These names and types must match the procedure's signature. Sql_Lookup declares the
            ' same seven, so a change to the procedure must be made in both places.
            objSqlCmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objSqlCmd.Parameters.Add(New SqlParameter("@Incen_Code", SqlDbType.Int)).Direction = ParameterDirection.Input
            objSqlCmd.Parameters.Add(New SqlParameter("@Incen_Name", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objSqlCmd.Parameters.Add(New SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            objSqlCmd.Parameters.Add(New SqlParameter("@Incen_Value_Type", SqlDbType.Int)).Direction = ParameterDirection.Input
            objSqlCmd.Parameters.Add(New SqlParameter("@Cut_Value", SqlDbType.Float)).Direction = ParameterDirection.Input
            objSqlCmd.Parameters.Add(New SqlParameter("@Acc_Code", SqlDbType.Int)).Direction = ParameterDirection.Input
            ' Each value passes through objConvertToDBValue before it is bound. The operation code
            ' comes from strOpr.
            objSqlCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCLocationData.strOpr)
            objSqlCmd.Parameters("@Incen_Code").Value = UtilConvertCls.objConvertToDBValue(objSendCLocationData.intCutCode)
            objSqlCmd.Parameters("@Incen_Name").Value = UtilConvertCls.objConvertToDBValue(objSendCLocationData.strCutName)
            objSqlCmd.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(objSendCLocationData.intActive)
            objSqlCmd.Parameters("@Incen_Value_Type").Value = UtilConvertCls.objConvertToDBValue(objSendCLocationData.intCut_Type)
            objSqlCmd.Parameters("@Cut_Value").Value = UtilConvertCls.objConvertToDBValue(objSendCLocationData.dblCut_Value)
            objSqlCmd.Parameters("@Acc_Code").Value = UtilConvertCls.objConvertToDBValue(objSendCLocationData.intAcc_Code)


            objSqlAdp = New SqlDataAdapter(objSqlCmd)
            dsData = New DataSet
            ' Without table mappings, Fill puts the first result set in Tables(0). If the
            ' procedure returns no result set, reading Tables(0) throws, and the call returns
            ' Nothing.
            objSqlAdp.Fill(dsData)
            For Each row As DataRow In dsData.Tables(0).Rows
                Dim objCutsReturnData As New CutsData
                ' Each named column must be in the result. A missing one makes row.Item throw, and
                ' then the whole call returns Nothing, not a partial list.
                objCutsReturnData.intCutCode = UtilConvertCls.intConvertToInt64(row.Item("Incen_Code"))
                objCutsReturnData.intActive = UtilConvertCls.intConvertToInt64(row.Item("Active"))
                objCutsReturnData.strCutName = UtilConvertCls.strConvertToString(row.Item("Incen_Name"))
                ' The procedure's strMessage column is copied into strError on every row, so a
                ' message reaches the caller as row data, not as an exception.
                objCutsReturnData.strError = UtilConvertCls.strConvertToString(row.Item("strMessage"))
                objCutsReturnData.dblCut_Value = UtilConvertCls.dblConvertToDouble(row.Item("Cut_Value"))
                objCutsReturnData.intCut_Type = UtilConvertCls.intConvertToInt64(row.Item("Incen_Value_Type"))
                objCutsReturnData.strCut_Type_Name = UtilConvertCls.strConvertToString(row.Item("Incen_Value_Type_Name"))
                objCutsReturnData.intAcc_Code = UtilConvertCls.intConvertToInt64(row.Item("Acc_Code"))
                objReturnData.Add(objCutsReturnData)
            Next
            Return objReturnData
        Catch ex As Exception
            ' The exception is logged and swallowed here, and callers see only Nothing.
            Call ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            ' Finally runs after either Return, so the connection is released on success and on
            ' failure.
            objSqlConn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Only strOpr is read from the argument. Its other fields have no effect on the query.
    ''' </summary>
    Public Shared Function Sql_Lookup(ByVal objSendCourtTypeData As Common.LookupData) As SerializableList(Of Common.LookupData)

        Dim objSqlConn As New SqlConnection
        objSqlConn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim objSqlCmd As New SqlCommand
        Dim objSqlAdp As SqlDataAdapter
        Dim dsData As DataSet
        Dim objReturnData As New SerializableList(Of Common.LookupData)("intLookupId", "strLookupText")

        Try
            objSqlConn.Open()
            objSqlCmd.CommandText = "_HR_Cuts_Operations"
            objSqlCmd.CommandType = CommandType.StoredProcedure
            objSqlCmd.Connection = objSqlConn

            objSqlCmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objSqlCmd.Parameters.Add(New SqlParameter("@Incen_Code", SqlDbType.Int)).Direction = ParameterDirection.Input
            objSqlCmd.Parameters.Add(New SqlParameter("@Incen_Name", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objSqlCmd.Parameters.Add(New SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            objSqlCmd.Parameters.Add(New SqlParameter("@Incen_Value_Type", SqlDbType.Int)).Direction = ParameterDirection.Input
            objSqlCmd.Parameters.Add(New SqlParameter("@Cut_Value", SqlDbType.Float)).Direction = ParameterDirection.Input
            objSqlCmd.Parameters.Add(New SqlParameter("@Acc_Code", SqlDbType.Int)).Direction = ParameterDirection.Input
            objSqlCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.strOpr)
            ' Sending the item parameters as DBNull leaves the operation code as the only input
            ' the procedure gets.
            objSqlCmd.Parameters("@Incen_Code").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            objSqlCmd.Parameters("@Incen_Name").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            objSqlCmd.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            objSqlCmd.Parameters("@Incen_Value_Type").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            objSqlCmd.Parameters("@Cut_Value").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            objSqlCmd.Parameters("@Acc_Code").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            objSqlCmd.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            objSqlAdp = New SqlDataAdapter(objSqlCmd)
            dsData = New DataSet
            objSqlAdp.Fill(dsData)
            For Each row As DataRow In dsData.Tables(0).Rows
                Dim objCourtTypeReturnData As New Common.LookupData
                ' Besides the id and text, the procedure's Incen_Value_Type, Acc_Code and
                ' Cut_Value columns are carried in intFirstParam, intSecondParam and dblValue.
                ' This lets one lookup row also hold the item's type, account code and value.
                objCourtTypeReturnData.intLookupId = UtilConvertCls.intConvertToInt64(row.Item("intLookupId"))
                objCourtTypeReturnData.strLookupText = UtilConvertCls.strConvertToString(row.Item("strLookupText"))
                objCourtTypeReturnData.intFirstParam = UtilConvertCls.strConvertToString(row.Item("Incen_Value_Type"))
                objCourtTypeReturnData.intSecondParam = UtilConvertCls.strConvertToString(row.Item("Acc_Code"))
                objCourtTypeReturnData.dblValue = UtilConvertCls.strConvertToString(row.Item("Cut_Value"))
                objReturnData.Add(objCourtTypeReturnData)
            Next
            Return objReturnData
        Catch ex As Exception
            Call ErrorHandlercls.WriteError(ex)
            ' As in Sql_Trans, Nothing signals a logged failure. An empty list means the procedure
            ' returned no rows.
            Return Nothing
        Finally
            objSqlConn.Close()
        End Try
    End Function
End Class
