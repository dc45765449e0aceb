' Both functions run the stored procedure "_HR_Incentive_Operations" with the same seven input
' parameters, and differ in what they send and how they read the first result table. Sql_Trans
' forwards every field of an IncentivesData item and maps each row back into a full incentive
' record with its message. Sql_Lookup sends only the operation and nulls for everything else, and
' maps rows into LookupData pairs with three extra values. Each call opens its own connection from
' the shared license settings and closes it in Finally. Any exception is logged and turned into a
' Nothing result instead of being thrown.
Imports System.Data
Imports System.Data.SqlClient
Imports Common

Public Class IncentiveCls
    Public Shared Function Sql_Trans(ByVal objSendCLocationData As IncentivesData) As SerializableList(Of IncentivesData)
        Dim objConnection As New SqlConnection
        objConnection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim objCommand As New SqlCommand
        Dim objDataSet As New DataSet
        ' The array names four of the IncentivesData properties and is handed to the list's
        ' constructor along with the list.
        Dim objListFromCls As New SerializableList(Of IncentivesData)(New String() {"intIncentiveCode", _
                                                                                          "intActive", _
                                                                                          "strIncentiveName", _
                                                                                          "strError"})
        Try
            objConnection.Open()
            objCommand.CommandText = "_HR_Incentive_Operations"
            objCommand.CommandType = CommandType.StoredProcedure
            objCommand.Connection = objConnection
            ' All seven parameters are declared on every call, whatever the operation, so the
            ' procedure always receives the full set.
            objCommand.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@Incen_Code", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@Incen_Name", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@Incen_Value_Type", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@Incentive_Value", SqlDbType.Float)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@Acc_Code", SqlDbType.Int)).Direction = ParameterDirection.Input

            ' The same seven values are sent on every call. strOpr travels as @Opr next to the six
            ' incentive fields, and each value passes through objConvertToDBValue first.
            objCommand.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCLocationData.strOpr)
            objCommand.Parameters("@Incen_Code").Value = UtilConvertCls.objConvertToDBValue(objSendCLocationData.intIncentiveCode)
            objCommand.Parameters("@Incen_Name").Value = UtilConvertCls.objConvertToDBValue(objSendCLocationData.strIncentiveName)
            objCommand.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(objSendCLocationData.intActive)
            objCommand.Parameters("@Incen_Value_Type").Value = UtilConvertCls.objConvertToDBValue(objSendCLocationData.intIncentive_Type)
            objCommand.Parameters("@Incentive_Value").Value = UtilConvertCls.objConvertToDBValue(objSendCLocationData.dblIncentive_Value)
            objCommand.Parameters("@Acc_Code").Value = UtilConvertCls.objConvertToDBValue(objSendCLocationData.intAcc_Code)
            Dim objAdapter As New SqlDataAdapter(objCommand)
            ' Fill runs the procedure, but only Tables(0) is read afterwards, so any further
            ' result sets are ignored. If no result set comes back, Tables(0) throws and the Catch
            ' returns Nothing.
            objAdapter.Fill(objDataSet)

            ' Each row must carry all eight columns read below, or the indexer throws and the
            ' whole call returns Nothing. An empty table gives an empty list rather than Nothing,
            ' so callers can tell "no rows" from "failed".
            For Each objRow As DataRow In objDataSet.Tables(0).Rows
                Dim objListCls As New IncentivesData
                objListCls.intIncentiveCode = UtilConvertCls.intConvertToInt64(objRow("Incen_Code"))
                objListCls.intActive = UtilConvertCls.intConvertToInt64(objRow("Active"))
                objListCls.strIncentiveName = UtilConvertCls.strConvertToString(objRow("Incen_Name"))
                ' The strMessage column is copied into strError on every row, so a row can carry
                ' both incentive data and a message.
                objListCls.strError = UtilConvertCls.strConvertToString(objRow("strMessage"))
                objListCls.dblIncentive_Value = UtilConvertCls.dblConvertToDouble(objRow("Incentive_Value"))
                objListCls.intIncentive_Type = UtilConvertCls.intConvertToInt64(objRow("Incen_Value_Type"))
                objListCls.strIncentive_Type_Name = UtilConvertCls.strConvertToString(objRow("Incen_Value_Type_Name"))
                objListCls.intAcc_Code = UtilConvertCls.intConvertToInt64(objRow("Acc_Code"))
                objListFromCls.Add(objListCls)
            Next

            ' Returning from inside Try still runs the Finally block, so the connection is closed
            ' before the caller gets the list.
            Return objListFromCls
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            ' Nothing here signals a logged failure, which is distinct from the empty list
            ' returned when the query succeeds with no rows.
            Return Nothing
        Finally
            ' Close runs on both success and failure. If Open itself threw, calling Close on the
            ' unopened connection does nothing.
            objConnection.Close()
        End Try
    End Function
    ''' <summary>
    ''' Only strOpr is read from the argument. The lookup operation is expected to return rows
    ''' shaped as intLookupId and strLookupText plus the three incentive columns.
    ''' </summary>
    Public Shared Function Sql_Lookup(ByVal objSendCourtTypeData As LookupData) As SerializableList(Of LookupData)
        Dim objConnection As New SqlConnection
        objConnection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim objCommand As New SqlCommand
        Dim objDataSet As New DataSet
        Dim objListFromCls As New SerializableList(Of LookupData)(New String() {"intLookupId",
                                                                                          "strLookupText"
                                                                                          })
        Try
            objConnection.Open()
            objCommand.CommandText = "_HR_Incentive_Operations"
            objCommand.CommandType = CommandType.StoredProcedure
            objCommand.Connection = objConnection
            objCommand.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@Incen_Code", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@Incen_Name", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@Incen_Value_Type", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@Incentive_Value", SqlDbType.Float)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@Acc_Code", SqlDbType.Int)).Direction = ParameterDirection.Input
            ' Only @Opr carries a real value. The six incentive parameters below all receive
            ' DBNull.Value, so the procedure gets SQL NULL for each of them.
            objCommand.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.strOpr)
            objCommand.Parameters("@Incen_Code").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            objCommand.Parameters("@Incen_Name").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            objCommand.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            objCommand.Parameters("@Incen_Value_Type").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            objCommand.Parameters("@Incentive_Value").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            objCommand.Parameters("@Acc_Code").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)

            objCommand.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            Dim objAdapter As New SqlDataAdapter(objCommand)
            objAdapter.Fill(objDataSet)

            For Each objRow As DataRow In objDataSet.Tables(0).Rows
                Dim objListCls As New LookupData
                ' These column names differ from the ones Sql_Trans reads, so the operation chosen
                ' by strOpr has to return this lookup shape.
                objListCls.intLookupId = UtilConvertCls.intConvertToInt64(objRow("intLookupId"))
                objListCls.strLookupText = UtilConvertCls.strConvertToString(objRow("strLookupText"))
                ' The value type, account code and incentive value are read as strings and stored
                ' in intFirstParam, intSecondParam and dblValue, so each id/text pair carries them
                ' along.
                objListCls.intFirstParam = UtilConvertCls.strConvertToString(objRow("Incen_Value_Type"))
                objListCls.intSecondParam = UtilConvertCls.strConvertToString(objRow("Acc_Code"))
                objListCls.dblValue = UtilConvertCls.strConvertToString(objRow("Incentive_Value"))
                objListFromCls.Add(objListCls)
            Next

            ' The list holds one LookupData per returned row, in the order the procedure returned
            ' them.
            Return objListFromCls
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            ' As in Sql_Trans, a failure is logged and signalled by Nothing, never by an
            ' exception.
            Return Nothing
        Finally
            objConnection.Close()
        End Try
    End Function
End Class
