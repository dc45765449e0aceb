''' <summary>
''' Shared data-access methods that move employee salary, incentive and cut records between the
''' Common data objects and SQL Server stored procedures. Every method opens its own connection from
''' the global connection string, builds a stored-procedure command with typed input parameters
''' filled through objConvertToDBValue, executes it, and closes the connection in Finally whether or
''' not an error occurred. Exceptions are never rethrown: they go to ErrorHandlercls.WriteError,
''' after which Sql_EMP_Trans returns False, Sql_EMP_Get_Data returns Nothing, and the three Subs
''' give the caller no signal at all. Sql_EMP_Get_Data reads two result sets and hangs each service
''' row from the second under the matching salary entries of the first.
''' </summary>
Public Class EmpSalaryCls
    Public Shared Function Sql_EMP_Trans(ByVal objSendCLocationData As Common.EmpSalaryData) As Boolean
        Dim _SqlCon As New SqlClient.SqlConnection
        ' The connection string is read from the global object on every call, so a change there
        ' takes effect on the next call without rebuilding anything here.
        _SqlCon.ConnectionString = Common.GlobalCls.objLicenseAndFearturs.ConnString

        Dim _SqlCommand As New SqlClient.SqlCommand
        Dim _DataSet As New DataSet
        Dim _objSerializableList As New Common.SerializableList(Of Common.EmpSalaryData)("intPartyCode")
        Try
            _SqlCon.Open()

            _SqlCommand.CommandText = "_HR_EMP_SAL_Operations"
            _SqlCommand.CommandType = CommandType.StoredProcedure

            _SqlCommand.Connection = _SqlCon

            ' Parameters are declared by name and type first and given values by name below; each
            ' name must match the procedure's parameter exactly, otherwise execution throws and
            ' the method returns False.
            _SqlCommand.Parameters.Add(New SqlClient.SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            _SqlCommand.Parameters.Add(New SqlClient.SqlParameter("@PartyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            _SqlCommand.Parameters.Add(New SqlClient.SqlParameter("@P_Main_Sal", SqlDbType.Float)).Direction = ParameterDirection.Input
            _SqlCommand.Parameters.Add(New SqlClient.SqlParameter("@P_Social_Sal", SqlDbType.Float)).Direction = ParameterDirection.Input
            _SqlCommand.Parameters.Add(New SqlClient.SqlParameter("@P_Net_Sal", SqlDbType.Float)).Direction = ParameterDirection.Input
            _SqlCommand.Parameters.Add(New SqlClient.SqlParameter("@Active", SqlDbType.Int)).Direction = ParameterDirection.Input
            _SqlCommand.Parameters.Add(New SqlClient.SqlParameter("@SALCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            _SqlCommand.Parameters.Add(New SqlClient.SqlParameter("@ServCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            _SqlCommand.Parameters.Add(New SqlClient.SqlParameter("@P_SocialSecurity_No", SqlDbType.NVarChar)).Direction = ParameterDirection.Input

            ' The property-to-parameter mapping is not name-for-name (dblMain_Value goes to
            ' @P_Main_Sal, intServiceCode to @ServCode, strSocialSecNo to @P_SocialSecurity_No),
            ' so adding a column means editing both the declaration block above and this block.
            _SqlCommand.Parameters("@Opr").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCLocationData.strOpr)
            _SqlCommand.Parameters("@PartyCode").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCLocationData.intPartyCode)
            _SqlCommand.Parameters("@P_Main_Sal").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCLocationData.dblMain_Value)
            _SqlCommand.Parameters("@P_Social_Sal").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCLocationData.dblSocial_Value)
            _SqlCommand.Parameters("@P_Net_Sal").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCLocationData.dblNet_Value)
            _SqlCommand.Parameters("@Active").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCLocationData.intActive)
            _SqlCommand.Parameters("@SALCode").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCLocationData.intSALCode)
            _SqlCommand.Parameters("@ServCode").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCLocationData.intServiceCode)
            _SqlCommand.Parameters("@P_SocialSecurity_No").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCLocationData.strSocialSecNo)

            _SqlCommand.ExecuteNonQuery()

            Return True

        Catch ex As Exception
            ' The exception is logged and swallowed here; the Finally block still runs after this
            ' Return, so the connection is closed on the failure path too.
            Common.ErrorHandlercls.WriteError(ex)
            Return False
        Finally
            ' Runs on success, on failure, and when Open itself threw; SqlConnection.Close on a
            ' connection that never opened does not throw.
            _SqlCon.Close()
        End Try
    End Function
    Public Shared Sub Sql_EMP_INCEN_Cuts_Trans(ByVal objSendCLocationData As Common.ServiceData)
        Dim _SqlCon As New SqlClient.SqlConnection
        _SqlCon.ConnectionString = Common.GlobalCls.objLicenseAndFearturs.ConnString

        Dim _SqlCommand As New SqlClient.SqlCommand
        Dim _DataSet As New DataSet
        Dim _objSerializableList As New Common.SerializableList(Of Common.ServiceData)("intPartyCode")
        Try
            _SqlCon.Open()

            _SqlCommand.CommandText = "_HR_EMP_Incen_Operations"
            _SqlCommand.CommandType = CommandType.StoredProcedure

            _SqlCommand.Connection = _SqlCon

            _SqlCommand.Parameters.Add(New SqlClient.SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            _SqlCommand.Parameters.Add(New SqlClient.SqlParameter("@PartyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            _SqlCommand.Parameters.Add(New SqlClient.SqlParameter("@Incen_Code", SqlDbType.Int)).Direction = ParameterDirection.Input

            _SqlCommand.Parameters("@Opr").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCLocationData.strOpr)
            _SqlCommand.Parameters("@PartyCode").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCLocationData.intPartyCode)
            ' The service code of the ServiceData object is what fills @Incen_Code here.
            _SqlCommand.Parameters("@Incen_Code").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCLocationData.intServiceCode)
            _SqlCommand.ExecuteNonQuery()

        Catch ex As Exception
            Common.ErrorHandlercls.WriteError(ex)
        Finally
            _SqlCon.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same procedure and the same three parameters as Sql_EMP_INCEN_Cuts_Trans, but takes
    ''' its values from IncentivesData, whose party field is intParty_Code and whose code field is
    ''' intIncentiveCode.
    ''' </summary>
    Public Shared Sub Sql_EMP_INCEN_Trans(ByVal objSendCLocationData As Common.IncentivesData)
        Dim _SqlCon As New SqlClient.SqlConnection
        _SqlCon.ConnectionString = Common.GlobalCls.objLicenseAndFearturs.ConnString

        Dim _SqlCommand As New SqlClient.SqlCommand
        Dim _DataSet As New DataSet
        Dim _objSerializableList As New Common.SerializableList(Of Common.IncentivesData)("intPartyCode")
        Try
            _SqlCon.Open()

            _SqlCommand.CommandText = "_HR_EMP_Incen_Operations"
            _SqlCommand.CommandType = CommandType.StoredProcedure

            _SqlCommand.Connection = _SqlCon

            _SqlCommand.Parameters.Add(New SqlClient.SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            _SqlCommand.Parameters.Add(New SqlClient.SqlParameter("@PartyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            _SqlCommand.Parameters.Add(New SqlClient.SqlParameter("@Incen_Code", SqlDbType.Int)).Direction = ParameterDirection.Input

            _SqlCommand.Parameters("@Opr").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCLocationData.strOpr)
            _SqlCommand.Parameters("@PartyCode").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCLocationData.intParty_Code)
            _SqlCommand.Parameters("@Incen_Code").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCLocationData.intIncentiveCode)
            _SqlCommand.ExecuteNonQuery()

        Catch ex As Exception
            Common.ErrorHandlercls.WriteError(ex)
        Finally
            _SqlCon.Close()
        End Try
    End Sub
    Public Shared Sub Sql_EMP_CUT_Trans(ByVal objSendCLocationData As Common.CutsData)
        Dim _SqlCon As New SqlClient.SqlConnection
        _SqlCon.ConnectionString = Common.GlobalCls.objLicenseAndFearturs.ConnString

        Dim _SqlCommand As New SqlClient.SqlCommand
        Dim _DataSet As New DataSet
        Dim _objSerializableList As New Common.SerializableList(Of Common.CutsData)("intPartyCode")
        Try
            _SqlCon.Open()

            _SqlCommand.CommandText = "_HR_EMP_Incen_Operations"
            _SqlCommand.CommandType = CommandType.StoredProcedure

            _SqlCommand.Connection = _SqlCon

            _SqlCommand.Parameters.Add(New SqlClient.SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            _SqlCommand.Parameters.Add(New SqlClient.SqlParameter("@PartyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            _SqlCommand.Parameters.Add(New SqlClient.SqlParameter("@Cut_Code", SqlDbType.Int)).Direction = ParameterDirection.Input

            _SqlCommand.Parameters("@Opr").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCLocationData.strOpr)
            _SqlCommand.Parameters("@PartyCode").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCLocationData.intParty_Code)
            _SqlCommand.Parameters("@Cut_Code").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCLocationData.intCutCode)
            _SqlCommand.ExecuteNonQuery()

        Catch ex As Exception
            Common.ErrorHandlercls.WriteError(ex)
        Finally
            _SqlCon.Close()
        End Try
    End Sub
    Public Shared Function Sql_EMP_Get_Data(ByVal objSendCLocationData As Common.EmpSalaryData) As Common.SerializableList(Of Common.EmpSalaryData)
        Dim _SqlCon As New SqlClient.SqlConnection
        _SqlCon.ConnectionString = Common.GlobalCls.objLicenseAndFearturs.ConnString

        Dim _SqlCommand As New SqlClient.SqlCommand
        Dim _DataSet As New DataSet
        Dim _objSerializableList As New Common.SerializableList(Of Common.EmpSalaryData)("intPartyCode")
        Try
            _SqlCon.Open()

            _SqlCommand.CommandText = "_HR_EMP_GetData"
            _SqlCommand.CommandType = CommandType.StoredProcedure

            _SqlCommand.Connection = _SqlCon

            _SqlCommand.Parameters.Add(New SqlClient.SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            _SqlCommand.Parameters.Add(New SqlClient.SqlParameter("@Party_Code", SqlDbType.Int)).Direction = ParameterDirection.Input

            _SqlCommand.Parameters("@Opr").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCLocationData.strOpr)
            _SqlCommand.Parameters("@Party_Code").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCLocationData.intPartyCode)

            Dim _sqlReader As SqlClient.SqlDataReader
            _sqlReader = _SqlCommand.ExecuteReader
            ' One EmpSalaryData is built per row of the first result set; a column name missing
            ' from the result makes the indexer throw, which sends the whole call to the Catch.
            While _sqlReader.Read
                Dim objPartymData As New Common.EmpSalaryData
                objPartymData.intPartyCode = Common.UtilConvertCls.intConvertToInt64(_sqlReader("PartyCode"))
                objPartymData.dblMain_Value = Common.UtilConvertCls.dblConvertToDouble(_sqlReader("P_Main_Sal"))
                objPartymData.dblSocial_Value = Common.UtilConvertCls.dblConvertToDouble(_sqlReader("P_Social_Sal"))
                objPartymData.dblNet_Value = Common.UtilConvertCls.dblConvertToDouble(_sqlReader("P_Net_Sal"))
                objPartymData.intActive = Common.UtilConvertCls.intConvertToInt64(_sqlReader("Active"))
                objPartymData.intSALCode = Common.UtilConvertCls.intConvertToInt64(_sqlReader("SALCode"))
                objPartymData.intServiceCode = Common.UtilConvertCls.intConvertToInt64(_sqlReader("ServCode"))
                objPartymData.strSocialSecNo = Common.UtilConvertCls.strConvertToString(_sqlReader("P_SocialSecurity_No"))
                _objSerializableList.Add(objPartymData)
            End While
            ' Advances to the second result set; if the procedure returned only one, NextResult
            ' returns False and the service loop below reads nothing.
            _sqlReader.NextResult()
            While _sqlReader.Read
                If _objSerializableList Is Nothing Then Exit While
                Dim objService As New Common.ServiceData
                objService.intServiceCode = Common.UtilConvertCls.intConvertToInt64(_sqlReader("Serv_Code"))
                objService.strServiceName = Common.UtilConvertCls.strConvertToString(_sqlReader("Srv_Desc"))
                objService.intCalcutalte_Type = Common.UtilConvertCls.intConvertToInt64(_sqlReader("Calculate_Type"))
                objService.strCalculate_Type = Common.UtilConvertCls.strConvertToString(_sqlReader("CalculateTypeName"))
                ' dblConvertToDouble reads TheValue as a double before it is stored in
                ' dblValue.
                objService.dblValue = Common.UtilConvertCls.dblConvertToDouble(_sqlReader("TheValue"))
                objService.intPartyCode = Common.UtilConvertCls.intConvertToInt64(_sqlReader("Party_Code"))
                objService.intCategoryCode = Common.UtilConvertCls.intConvertToInt64(_sqlReader("Cat_Code"))
                objService.dblAccountCode = Common.UtilConvertCls.intConvertToInt64(_sqlReader("Acc_Code"))
                objService.dtmEffectiveDate = Common.UtilConvertCls.dtmConvertToDateTime(_sqlReader("P_EffectiveDate"))
                objService.intSALCode = Common.UtilConvertCls.intConvertToInt64(_sqlReader("SALCode"))
                ' Each service row is matched by a linear scan, giving services × salaries
                ' comparisons. For example, with salary entries (party 7, SAL 1) and (party 7, SAL
                ' 2), a service row for party 7, SAL 2 goes only into the second entry's list. A
                ' row matching no entry is dropped, and a row matching several entries has that
                ' same object added to each of them.
                For i As Integer = 0 To _objSerializableList.Count - 1
                    ' Both keys must be equal; And evaluates both comparisons, which is harmless
                    ' here since neither side has side effects.
                    If _objSerializableList(i).intPartyCode = objService.intPartyCode And _objSerializableList(i).intSALCode = objService.intSALCode Then
                        ' lst_EMP_Service has to be non-Nothing on a freshly created
                        ' EmpSalaryData; if it were Nothing, this Add would throw and the call
                        ' would return Nothing.
                        _objSerializableList(i).lst_EMP_Service.Add(objService)
                    End If
                Next
            End While
            Return _objSerializableList
        Catch ex As Exception
            Common.ErrorHandlercls.WriteError(ex)
            ' Any rows already collected before the failure are discarded; the caller gets
            ' Nothing, not a partial list.
            Return Nothing
        Finally
            _SqlCon.Close()
        End Try
    End Function

End Class
