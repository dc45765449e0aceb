' Moves employee loan records between EMPLoanMasterData objects and the stored procedure
' _HR_Punish_Rewards_Operations. Sql_Master_Trans sends one master record as eleven input
' parameters and reports the outcome as a Boolean. Sql_Master_GetData reads two result sets from
' the same procedure for a party code: it builds master objects from the first, then attaches each
' row of the second to the masters whose code matches. Each method opens its own connection from
' GlobalCls.objLicenseAndFearturs.ConnString and closes it in Finally. Failures are logged through
' ErrorHandlercls.WriteError instead of being thrown.
Imports System.Data.SqlClient
Imports Common


Public Class EmpLoanCls

    ''' <summary>
    ''' Saves one loan master record. It returns True, or False after the error is logged, so the
    ''' caller can tell whether the save worked.
    ''' </summary>
    Public Shared Function Sql_Master_Trans(ByVal objSendCLocationData As EMPLoanMasterData) As Boolean

        ' Each call builds a new connection from the shared connection string, so no connection
        ' state is kept between calls.
        Dim conn As New SqlConnection


        conn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString


        Dim cmd As New SqlCommand





        Dim dsPack2 As New DataSet
        Dim lstPack As New SerializableList(Of EMPLoanMasterData)
        Try

            ' Opening inside Try means a failed open is also logged and turned into False, and
            ' Finally still runs Close on the unopened connection.
            conn.Open()
            cmd.CommandText = "_HR_Punish_Rewards_Operations"
            cmd.CommandType = CommandType.StoredProcedure

            cmd.Connection = conn


            ' The parameters are given types but no sizes, and a stored procedure call binds them
            ' by name, so the order of these Add calls does not matter.
            cmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@TheCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@Reason", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@IsPosted", SqlDbType.Bit)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@Amount", SqlDbType.Float)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@IssueDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@PartyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@IsMultiPayment", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@TheStatus", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@NoofPayment", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@StartPayDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input


            cmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCLocationData.strOpr)
            cmd.Parameters("@TheCode").Value = UtilConvertCls.objConvertToDBValue(objSendCLocationData.intTheCode)
            cmd.Parameters("@Reason").Value = UtilConvertCls.objConvertToDBValue(objSendCLocationData.strTheReason)
            cmd.Parameters("@IsPosted").Value = UtilConvertCls.objConvertToDBValue(objSendCLocationData.intIsPosted)
            ' Object and procedure names differ here: intLoanPayCategory feeds @IsMultiPayment,
            ' and intStatus_Code feeds @TheStatus below.
            cmd.Parameters("@IsMultiPayment").Value = UtilConvertCls.objConvertToDBValue(objSendCLocationData.intLoanPayCategory)
            cmd.Parameters("@Amount").Value = UtilConvertCls.objConvertToDBValue(objSendCLocationData.dblAmount)
            cmd.Parameters("@IssueDate").Value = UtilConvertCls.objConvertToDBValue(objSendCLocationData.dtmIssueDate)
            cmd.Parameters("@PartyCode").Value = UtilConvertCls.objConvertToDBValue(objSendCLocationData.intParty_Code)
            cmd.Parameters("@StartPayDate").Value = UtilConvertCls.objConvertToDBValue(objSendCLocationData.dtmStartPayDate)
            cmd.Parameters("@TheStatus").Value = UtilConvertCls.objConvertToDBValue(objSendCLocationData.intStatus_Code)
            cmd.Parameters("@NoofPayment").Value = UtilConvertCls.objConvertToDBValue(objSendCLocationData.intNoofPayments)

            ' No result is read, so True means only that no exception was raised, even when the
            ' procedure changed no rows.
            cmd.ExecuteNonQuery()
            Return True

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return False

        Finally
            conn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Returns the loan masters for intParty_Code, each carrying its detail rows in
    ''' lstEmpLoanDetail. An empty list means no rows, while Nothing means an exception was logged.
    ''' </summary>
    Public Shared Function Sql_Master_GetData(ByVal objSendCLocationData As EMPLoanMasterData) As SerializableList(Of EMPLoanMasterData)

        Dim conn As New SqlConnection

        conn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString

        Dim cmd As New SqlCommand
        Dim lstPack As New SerializableList(Of EMPLoanMasterData)
        Try

            conn.Open()
            cmd.CommandText = "_HR_Punish_Rewards_Operations"
            cmd.CommandType = CommandType.StoredProcedure

            cmd.Connection = conn

            ' Only @PartyCode is supplied, unlike Sql_Master_Trans, which sets all eleven
            ' parameters.
            cmd.Parameters.Add(New SqlParameter("@PartyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters("@PartyCode").Value = UtilConvertCls.objConvertToDBValue(objSendCLocationData.intParty_Code)
            Dim mySqlDataReader As SqlDataReader = cmd.ExecuteReader()
            While mySqlDataReader.Read()
                Dim obj As New EMPLoanMasterData
                ' Each column name must exist in the first result set; a missing name makes the
                ' reader indexer throw IndexOutOfRangeException, which the Catch turns into
                ' Nothing.
                obj.intTheCode = UtilConvertCls.intConvertToInt64(mySqlDataReader("TheCode"))
                obj.intIsPosted = UtilConvertCls.intConvertToInt64(mySqlDataReader("IsPosted"))
                obj.strTheReason = UtilConvertCls.strConvertToString(mySqlDataReader("Reason"))
                ' The row's strMessage column becomes strError, which is how a message from the
                ' procedure reaches the caller for each master.
                obj.strError = UtilConvertCls.strConvertToString(mySqlDataReader("strMessage"))
                obj.dblAmount = UtilConvertCls.dblConvertToDouble(mySqlDataReader("Amount"))
                obj.intLoanPayCategory = UtilConvertCls.intConvertToInt64(mySqlDataReader("IsMultiPayment"))
                obj.strLoanPayCategory_Name = UtilConvertCls.strConvertToString(mySqlDataReader("IsMultiPayment_Name"))
                obj.dtmIssueDate = UtilConvertCls.dtmConvertToDateTime(mySqlDataReader("IssueDate"))
                obj.dtmStartPayDate = UtilConvertCls.dtmConvertToDateTime(mySqlDataReader("StartPayDate"))
                obj.intParty_Code = UtilConvertCls.intConvertToInt64(mySqlDataReader("PartyCode"))
                obj.intNoofPayments = UtilConvertCls.intConvertToInt64(mySqlDataReader("NoofPayment"))
                obj.intStatus_Code = UtilConvertCls.intConvertToInt64(mySqlDataReader("TheStatus"))
                obj.strStatus_Name = UtilConvertCls.strConvertToString(mySqlDataReader("TheStatus_Name"))
                lstPack.Add(obj)
            End While
            ' Moves the reader to the second result set, which holds the detail rows, so the
            ' procedure's set order must stay masters first, details second.
            mySqlDataReader.NextResult()
            While mySqlDataReader.Read()
                Dim objDetail As New EMPLoanDetailData
                objDetail.intTheCode = UtilConvertCls.strConvertToString(mySqlDataReader("TheCode"))
                objDetail.intIsPaid = UtilConvertCls.strConvertToString(mySqlDataReader("IsPaid"))
                objDetail.intIsPosted = UtilConvertCls.strConvertToString(mySqlDataReader("IsPosted"))
                objDetail.dtmPayDate = UtilConvertCls.strConvertToString(mySqlDataReader("PayDate"))
                objDetail.dblAmount = UtilConvertCls.dblConvertToDouble(mySqlDataReader("Amount"))

                ' Each detail is matched by scanning every master. For example, with masters coded
                ' 5 and 7, a detail coded 7 is added only to the second master; a detail whose
                ' code matches no master is dropped, and one matching duplicate codes is added to
                ' each of them.
                For i As Integer = 0 To lstPack.Count - 1
                    If lstPack(i).intTheCode = objDetail.intTheCode Then
                        lstPack(i).lstEmpLoanDetail.Add(objDetail)
                    End If
                Next

            End While


            ' All masters are returned, including those with no matching detail rows.
            Return lstPack
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)

            ' Any failure, including an unknown column, yields Nothing rather than a partial list.
            Return Nothing
        Finally
            conn.Close()
        End Try

    End Function

End Class
