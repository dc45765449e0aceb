Imports System.Data.SqlClient
Imports Common

Partial Public Class VoucherCls

    Private Shared Sub AddTransMasterParameters(ByVal SQLCmd As SqlCommand, ByVal objData As TransMasterData)
        SQLCmd.CommandText = "_TransMaster_Operations"
        SQLCmd.CommandType = CommandType.StoredProcedure
        SQLCmd.Parameters.Clear()
        SQLCmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Value = UtilConvertCls.objConvertToDBValue(objData.strOpr)
        SQLCmd.Parameters.Add(New SqlParameter("@Trans_Code", SqlDbType.Int)).Value = UtilConvertCls.objConvertToDBValue(objData.intTransCode)
        SQLCmd.Parameters.Add(New SqlParameter("@FinYearCode", SqlDbType.Int)).Value = UtilConvertCls.objConvertToDBValue(objData.intFinYearCode)
        SQLCmd.Parameters.Add(New SqlParameter("@VPCode", SqlDbType.NVarChar)).Value = UtilConvertCls.objConvertToDBValue(objData.strVPCode)
        SQLCmd.Parameters.Add(New SqlParameter("@TransDesc", SqlDbType.NVarChar)).Value = UtilConvertCls.objConvertToDBValue(objData.strTransDesc)
        SQLCmd.Parameters.Add(New SqlParameter("@TransDate", SqlDbType.DateTime)).Value = UtilConvertCls.objConvertToDBValue(objData.dtmTransDate)
        SQLCmd.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Int)).Value = UtilConvertCls.objConvertToDBValue(objData.intCreatedBy)
        SQLCmd.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Value = UtilConvertCls.objConvertToDBValue(objData.intLastUpdatedBy)
    End Sub

    Private Shared Function ReadTransMasters(ByVal ds As DataSet) As SerializableList(Of TransMasterData)
        Dim lstData As New SerializableList(Of TransMasterData)("intTransCode")
        For Each row As DataRow In ds.Tables(0).Rows
            Dim objData As New TransMasterData
            objData.intTransCode = UtilConvertCls.intConvertToInt64(row("Trans_Code"))
            objData.intFinYearCode = UtilConvertCls.intConvertToInt64(row("FinYearCode"))
            objData.strVPCode = UtilConvertCls.strConvertToString(row("VPCode"))
            objData.strTransDesc = UtilConvertCls.strConvertToString(row("TransDesc"))
            objData.dtmTransDate = UtilConvertCls.dtmConvertToDateTime(row("TransDate"))
            objData.dblAmount = UtilConvertCls.dtmConvertToDouble(row("Amount"))
            lstData.Add(objData)
        Next
        Return lstData
    End Function

    ''' <summary>
    ''' Runs one journal-entry header operation (strOpr) on its own connection and returns the rows
    ''' the procedure sends back (the entry's Trans_Code), or Nothing after logging an error.
    ''' </summary>
    Public Shared Function Sql_TRAN_Master_Trans(ByVal objSendTransMasterData As TransMasterData) As SerializableList(Of TransMasterData)
        Dim SQLCon As New SqlConnection
        SQLCon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim SQLCmd As New SqlCommand
        Dim ds As New DataSet
        Try
            SQLCon.Open()
            SQLCmd.Connection = SQLCon
            AddTransMasterParameters(SQLCmd, objSendTransMasterData)
            Dim DA As New SqlDataAdapter(SQLCmd)
            DA.Fill(ds)
            Return ReadTransMasters(ds)
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            SQLCon.Close()
        End Try
    End Function

    ''' <summary>
    ''' The same header operation inside the caller's open connection and transaction. IsSuccess
    ''' tells whether it ran; on failure the transaction is rolled back and the result is Nothing.
    ''' </summary>
    Public Shared Function Sql_TRAN_Master_Trans_CommitRoll(ByVal objSendTransMasterData As TransMasterData, ByVal SQLCon As SqlConnection, ByVal SQLCmd As SqlCommand, ByVal MyTransaction As SqlTransaction, ByRef IsSuccess As Boolean) As SerializableList(Of TransMasterData)
        Dim ds As New DataSet
        Try
            SQLCmd.Connection = SQLCon
            SQLCmd.Transaction = MyTransaction
            AddTransMasterParameters(SQLCmd, objSendTransMasterData)
            Dim DA As New SqlDataAdapter(SQLCmd)
            DA.Fill(ds)
            Sql_TRAN_Master_Trans_CommitRoll = ReadTransMasters(ds)
            IsSuccess = True
        Catch ex As Exception
            MyTransaction.Rollback()
            ErrorHandlercls.WriteError(ex)
            IsSuccess = False
            Sql_TRAN_Master_Trans_CommitRoll = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Runs one journal-entry line operation through _TransDetail_Operations on its own connection
    ''' and returns the rows the procedure sends back, or Nothing after logging an error.
    ''' </summary>
    Public Shared Function Sql_TRAN_Detail_Trans(ByVal objSendTransDetailData As TransDetailData) As SerializableList(Of TransDetailData)
        Dim SQLCon As New SqlConnection
        SQLCon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim SQLCmd As New SqlCommand
        Dim ds As New DataSet
        Dim lstData As New SerializableList(Of TransDetailData)("intTransCode", "intSerialCode")
        Try
            SQLCon.Open()
            SQLCmd.Connection = SQLCon
            SQLCmd.CommandText = "_TransDetail_Operations"
            SQLCmd.CommandType = CommandType.StoredProcedure
            SQLCmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Value = UtilConvertCls.objConvertToDBValue(objSendTransDetailData.strOpr)
            SQLCmd.Parameters.Add(New SqlParameter("@Trans_Code", SqlDbType.Int)).Value = UtilConvertCls.objConvertToDBValue(objSendTransDetailData.intTransCode)
            SQLCmd.Parameters.Add(New SqlParameter("@SerialCode", SqlDbType.Int)).Value = UtilConvertCls.objConvertToDBValue(objSendTransDetailData.intSerialCode)
            SQLCmd.Parameters.Add(New SqlParameter("@Debit", SqlDbType.Decimal)).Value = UtilConvertCls.objConvertToDBValue(objSendTransDetailData.dblDebit)
            SQLCmd.Parameters.Add(New SqlParameter("@Credit", SqlDbType.Decimal)).Value = UtilConvertCls.objConvertToDBValue(objSendTransDetailData.dblCredit)
            SQLCmd.Parameters.Add(New SqlParameter("@Acc_Code", SqlDbType.Int)).Value = UtilConvertCls.objConvertToDBValue(objSendTransDetailData.intAccountCode)
            Dim DA As New SqlDataAdapter(SQLCmd)
            DA.Fill(ds)
            If ds.Tables.Count > 0 Then
                For Each row As DataRow In ds.Tables(0).Rows
                    Dim objData As New TransDetailData
                    objData.intTransCode = UtilConvertCls.intConvertToInt64(row("Trans_Code"))
                    objData.intSerialCode = UtilConvertCls.intConvertToInt64(row("SerialCode"))
                    objData.dblDebit = UtilConvertCls.dtmConvertToDouble(row("Debit"))
                    objData.dblCredit = UtilConvertCls.dtmConvertToDouble(row("Credit"))
                    objData.intAccountCode = UtilConvertCls.intConvertToInt64(row("Acc_Code"))
                    lstData.Add(objData)
                Next
            End If
            Return lstData
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            SQLCon.Close()
        End Try
    End Function
End Class
