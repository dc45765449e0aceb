' Wraps three SQL Server stored procedures in shared functions of VoucherCls: one for transaction
' detail lines and two for account records. Each function copies the fields of a data object into
' typed input parameters and runs the procedure through a SqlDataAdapter. It then maps every row
' of the first result table into a new object of the same type and collects these in a
' SerializableList. The detail function works on a connection, command and transaction owned by
' its caller and reports its outcome through IsSuccess, while the two account functions open and
' close their own connection. On any exception the error goes to the common error handler and the
' function returns Nothing.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports Common

Partial Public Class VoucherCls



    ''' <summary>
    ''' Runs _TransDetail_Operations for one detail line inside the caller's transaction and returns
    ''' the rows the procedure sends back. The operation kind travels in strOpr, so one call shape
    ''' serves every operation the procedure accepts. On failure this method rolls the transaction
    ''' back itself and sets IsSuccess to False, so the caller should treat the transaction as
    ''' finished and not try to commit it.
    ''' </summary>
    Public Shared Function Sql_TRAN_Detail_Trans_CommitRoll(ByVal objSendTransDetailData As Common.TransDetailData, ByVal SQLCon As SqlConnection, ByVal SQLCmd As SqlCommand, ByVal MyTransaction As SqlTransaction, ByRef IsSuccess As Boolean) As Common.SerializableList(Of Common.TransDetailData)

        ' The caller's connection is used as it is (TransService passes it open, inside its
        ' transaction); only a closed one is opened here.
        Dim ds As New DataSet
        Dim ListTable As New Common.SerializableList(Of Common.TransDetailData)({"intTransCode", "intSerialCode"})

        Try
            ' A SqlConnection accepts a new ConnectionString only while it is closed, so the
            ' string is assigned inside this guard and an open connection keeps the one it already
            ' has.
            If SQLCon.State <> ConnectionState.Open Then
                SQLCon.ConnectionString = Common.GlobalCls.objLicenseAndFearturs.ConnString
                SQLCon.Open()
            End If

            ' Once a connection has a pending local transaction, every command run on it must
            ' carry that transaction; without this assignment Fill throws
            ' InvalidOperationException.
            SQLCmd.Transaction = MyTransaction
            ' The command object is shared with the caller and may still hold parameters from an
            ' earlier call, so clearing it lets each name below be bound exactly once.
            SQLCmd.Parameters.Clear()
            SQLCmd.CommandText = "_TransDetail_Operations"
            SQLCmd.CommandType = CommandType.StoredProcedure
            SQLCmd.Connection = SQLCon
            SQLCmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@Trans_Code", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@SerialCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            ' Debit and Credit are Double fields sent as Decimal parameters, and on the way back
            ' the columns are converted to Double again.
            SQLCmd.Parameters.Add(New SqlParameter("@Debit", SqlDbType.Decimal)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@Credit", SqlDbType.Decimal)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@Acc_Code", SqlDbType.Int)).Direction = ParameterDirection.Input

            SQLCmd.Parameters("@Opr").Value = Common.UtilConvertCls.objConvertToDBValue(objSendTransDetailData.strOpr)
            SQLCmd.Parameters("@Trans_Code").Value = Common.UtilConvertCls.objConvertToDBValue(objSendTransDetailData.intTransCode)
            SQLCmd.Parameters("@SerialCode").Value = Common.UtilConvertCls.objConvertToDBValue(objSendTransDetailData.intSerialCode)
            SQLCmd.Parameters("@Debit").Value = Common.UtilConvertCls.objConvertToDBValue(objSendTransDetailData.dblDebit)
            SQLCmd.Parameters("@Credit").Value = Common.UtilConvertCls.objConvertToDBValue(objSendTransDetailData.dblCredit)
            SQLCmd.Parameters("@Acc_Code").Value = Common.UtilConvertCls.objConvertToDBValue(objSendTransDetailData.intAccountCode)

            Dim DA As New SqlDataAdapter(SQLCmd)
            ' Fill leaves an already open connection open, so the caller's transaction goes on.
            DA.Fill(ds)
            ' Only the first result table is read. If the procedure returns no result set at all,
            ' Tables(0) throws and the Catch path rolls back. An empty table gives an empty list
            ' with IsSuccess still True.
            For Each row As DataRow In ds.Tables(0).Rows
                Dim objTransDetail = New Common.TransDetailData()
                ' Column names must match the procedure's output exactly; a missing column makes
                ' the row indexer throw, which also ends in the Catch and the rollback.
                objTransDetail.intTransCode = Common.UtilConvertCls.intConvertToInt64(row("Trans_Code"))
                objTransDetail.intSerialCode = Common.UtilConvertCls.intConvertToInt64(row("SerialCode"))
                objTransDetail.dblDebit = Common.UtilConvertCls.dtmConvertToDouble(row("Debit"))
                objTransDetail.dblCredit = Common.UtilConvertCls.dtmConvertToDouble(row("Credit"))
                objTransDetail.intAccountCode = Common.UtilConvertCls.intConvertToInt64(row("Acc_Code"))
                ListTable.Add(objTransDetail)
            Next

            IsSuccess = True
            Sql_TRAN_Detail_Trans_CommitRoll = ListTable
        Catch ex As Exception
            ' The rollback happens before the error is logged, so by the time IsSuccess is False
            ' nothing from this transaction remains pending.
            MyTransaction.Rollback()
            Common.ErrorHandlercls.WriteError(ex)
            IsSuccess = False
            Sql_TRAN_Detail_Trans_CommitRoll = Nothing
        End Try

    End Function
    ''' <summary>
    ''' Sends one account record to _Account_Operations on a connection of its own, with no
    ''' transaction, and returns the account rows the procedure yields, or Nothing on any error.
    ''' </summary>
    Public Shared Function Sql_Account_Trans(ByVal objSendAccountData As Common.AccountData) As Common.SerializableList(Of Common.AccountData)

        Dim SQLCon As New SqlConnection
        SQLCon.ConnectionString = Common.GlobalCls.objLicenseAndFearturs.ConnString
        Dim SQLCmd As New SqlCommand
        Dim ds As New DataSet
        Dim ListTable As New Common.SerializableList(Of Common.AccountData)({"intAccountCode"})

        Try
            SQLCon.Open()

            SQLCmd.CommandText = "_Account_Operations"
            SQLCmd.CommandType = CommandType.StoredProcedure
            SQLCmd.Connection = SQLCon
            SQLCmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@Acc_Code", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@Acc_Sub_Cnt_Code", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@Acc_Control_Code", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@Acc_Head_Code", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@Acc_Desc", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@Acc_Desc_Ar", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@Account_Explanation", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@IsPaymentMethod", SqlDbType.Bit)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@GroupOf", SqlDbType.Int)).Direction = ParameterDirection.Input

            SQLCmd.Parameters("@Opr").Value = Common.UtilConvertCls.objConvertToDBValue(objSendAccountData.strOpr)
            SQLCmd.Parameters("@Acc_Code").Value = Common.UtilConvertCls.objConvertToDBValue(objSendAccountData.intAccountCode)
            SQLCmd.Parameters("@Acc_Sub_Cnt_Code").Value = Common.UtilConvertCls.objConvertToDBValue(objSendAccountData.intSubCode)
            SQLCmd.Parameters("@Acc_Control_Code").Value = Common.UtilConvertCls.objConvertToDBValue(objSendAccountData.intControlCode)
            SQLCmd.Parameters("@Acc_Head_Code").Value = Common.UtilConvertCls.objConvertToDBValue(objSendAccountData.intHeadCode)
            SQLCmd.Parameters("@Acc_Desc").Value = Common.UtilConvertCls.objConvertToDBValue(objSendAccountData.strName_EN)
            SQLCmd.Parameters("@Acc_Desc_Ar").Value = Common.UtilConvertCls.objConvertToDBValue(objSendAccountData.strName_AR)
            SQLCmd.Parameters("@Account_Explanation").Value = Common.UtilConvertCls.objConvertToDBValue(objSendAccountData.strAccount_Explanation)
            SQLCmd.Parameters("@Active").Value = Common.UtilConvertCls.objConvertToDBValue(objSendAccountData.intActive)
            SQLCmd.Parameters("@IsPaymentMethod").Value = Common.UtilConvertCls.objConvertToDBValue(objSendAccountData.IsPaymentMethod)
            SQLCmd.Parameters("@GroupOf").Value = Common.UtilConvertCls.objConvertToDBValue(objSendAccountData.intGroupOf)

            Dim DA As New SqlDataAdapter(SQLCmd)
            DA.Fill(ds)
            ' Every row becomes one AccountData. An empty table gives an empty list rather than
            ' Nothing, so callers can tell "no rows" apart from a failure.
            For Each row As DataRow In ds.Tables(0).Rows
                Dim objAccount = New Common.AccountData()
                objAccount.intHeadCode = Common.UtilConvertCls.intConvertToInt64(row("Acc_Head_Code"))
                objAccount.intControlCode = Common.UtilConvertCls.intConvertToInt64(row("Acc_Control_Code"))
                objAccount.intSubCode = Common.UtilConvertCls.intConvertToInt64(row("Acc_Sub_Cnt_Code"))
                objAccount.intAccountCode = Common.UtilConvertCls.intConvertToInt64(row("Acc_Code"))
                objAccount.strName_EN = Common.UtilConvertCls.strConvertToString(row("Acc_Desc"))
                objAccount.strName_AR = Common.UtilConvertCls.strConvertToString(row("Acc_Desc_Ar"))
                objAccount.intActive = Common.UtilConvertCls.intConvertToInt64(row("Active"))
                objAccount.strAccount_Explanation = Common.UtilConvertCls.strConvertToString(row("Account_Explanation"))
                objAccount.IsPaymentMethod = Common.UtilConvertCls.intConvertToInt64(row("IsPaymentMethod"))
                ' The balance arrives as text in the strMessage column and is parsed by CDbl using
                ' the current culture. For example, "1250.5" becomes 1250.5 under a culture whose
                ' decimal separator is a point. Text that is not a number makes CDbl throw, and
                ' the Catch then returns Nothing for the whole call, discarding rows already
                ' mapped.
                objAccount.dblBalance = CDbl(Common.UtilConvertCls.strConvertToString(row("strMessage")))
                ListTable.Add(objAccount)
            Next
            Sql_Account_Trans = ListTable
        Catch ex As Exception
            Common.ErrorHandlercls.WriteError(ex)
            Sql_Account_Trans = Nothing
        Finally
            SQLCon.Close()
        End Try

    End Function
    ''' <summary>
    ''' Does the same for sub-accounts through _Account_SUB_Operations. The list of values it sends
    ''' also includes the AllowSub setting. On the way back, strMessage is kept as text in strError
    ''' instead of being parsed as a balance.
    ''' </summary>
    Public Shared Function Sql_Account_SUB_Trans(ByVal objSendSubAccountData As Common.SubAccountData) As Common.SerializableList(Of Common.SubAccountData)

        Dim SQLCon As New SqlConnection
        SQLCon.ConnectionString = Common.GlobalCls.objLicenseAndFearturs.ConnString
        Dim SQLCmd As New SqlCommand
        Dim ds As New DataSet
        Dim ListTable As New Common.SerializableList(Of Common.SubAccountData)({"intSubCode"})

        Try
            SQLCon.Open()

            SQLCmd.CommandText = "_Account_SUB_Operations"
            SQLCmd.CommandType = CommandType.StoredProcedure
            SQLCmd.Connection = SQLCon
            SQLCmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@Acc_Sub_Cnt_Code", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@Acc_Control_Code", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@Acc_Head_Code", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@Acc_Sub_Cnt_Desc", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@Acc_Sub_Cnt_Desc_Ar", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@Account_Explanation", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@IsPaymentMethod", SqlDbType.Bit)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@GroupOf", SqlDbType.Int)).Direction = ParameterDirection.Input
            ' AllowSub is bound as Int, unlike the Bit flags above it, so whatever integer
            ' intIsAllowSub holds reaches the procedure unchanged.
            SQLCmd.Parameters.Add(New SqlParameter("@AllowSub", SqlDbType.Int)).Direction = ParameterDirection.Input

            SQLCmd.Parameters("@Opr").Value = Common.UtilConvertCls.objConvertToDBValue(objSendSubAccountData.strOpr)
            SQLCmd.Parameters("@Acc_Sub_Cnt_Code").Value = Common.UtilConvertCls.objConvertToDBValue(objSendSubAccountData.intSubCode)
            SQLCmd.Parameters("@Acc_Control_Code").Value = Common.UtilConvertCls.objConvertToDBValue(objSendSubAccountData.intControlCode)
            SQLCmd.Parameters("@Acc_Head_Code").Value = Common.UtilConvertCls.objConvertToDBValue(objSendSubAccountData.intHeadCode)
            SQLCmd.Parameters("@Acc_Sub_Cnt_Desc").Value = Common.UtilConvertCls.objConvertToDBValue(objSendSubAccountData.strName_EN)
            SQLCmd.Parameters("@Acc_Sub_Cnt_Desc_Ar").Value = Common.UtilConvertCls.objConvertToDBValue(objSendSubAccountData.strName_AR)
            SQLCmd.Parameters("@Account_Explanation").Value = Common.UtilConvertCls.objConvertToDBValue(objSendSubAccountData.strAccount_Explanation)
            SQLCmd.Parameters("@Active").Value = Common.UtilConvertCls.objConvertToDBValue(objSendSubAccountData.intActive)
            SQLCmd.Parameters("@IsPaymentMethod").Value = Common.UtilConvertCls.objConvertToDBValue(objSendSubAccountData.IsPaymentMethod)
            SQLCmd.Parameters("@GroupOf").Value = Common.UtilConvertCls.objConvertToDBValue(objSendSubAccountData.intGroupOf)
            SQLCmd.Parameters("@AllowSub").Value = Common.UtilConvertCls.objConvertToDBValue(objSendSubAccountData.intIsAllowSub)

            Dim DA As New SqlDataAdapter(SQLCmd)
            DA.Fill(ds)
            ' The row loop mirrors Sql_Account_Trans but has no CDbl step, so a row's message text
            ' cannot make this loop throw on its own; only a missing column or a failed conversion
            ' helper can.
            For Each row As DataRow In ds.Tables(0).Rows
                Dim objSubAccount As New Common.SubAccountData()
                objSubAccount.intHeadCode = Common.UtilConvertCls.intConvertToInt64(row("Acc_Head_Code"))
                objSubAccount.intControlCode = Common.UtilConvertCls.intConvertToInt64(row("Acc_Control_Code"))
                objSubAccount.intSubCode = Common.UtilConvertCls.intConvertToInt64(row("Acc_Sub_Cnt_Code"))
                objSubAccount.strName_EN = Common.UtilConvertCls.strConvertToString(row("Acc_Sub_Cnt_Desc"))
                objSubAccount.strName_AR = Common.UtilConvertCls.strConvertToString(row("Acc_Sub_Cnt_Desc_Ar"))
                objSubAccount.intActive = Common.UtilConvertCls.intConvertToInt64(row("Active"))
                objSubAccount.strAccount_Explanation = Common.UtilConvertCls.strConvertToString(row("Account_Explanation"))
                objSubAccount.IsPaymentMethod = Common.UtilConvertCls.intConvertToInt64(row("IsPaymentMethod"))
                objSubAccount.intIsAllowSub = Common.UtilConvertCls.intConvertToInt64(row("AllowSub"))
                ' The procedure's message for each row is copied verbatim into strError, leaving
                ' its interpretation to the caller.
                objSubAccount.strError = Common.UtilConvertCls.strConvertToString(row("strMessage"))
                ListTable.Add(objSubAccount)
            Next
            ' Reached only when every row has mapped without an exception; a partially filled list
            ' is never returned.
            Sql_Account_SUB_Trans = ListTable
        Catch ex As Exception
            Common.ErrorHandlercls.WriteError(ex)
            Sql_Account_SUB_Trans = Nothing
        Finally
            SQLCon.Close()
        End Try

    End Function

End Class
