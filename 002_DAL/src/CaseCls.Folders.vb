' Reads and writes files, folders and base-money entries for a case by calling SQL Server stored
' procedures through ADO.NET, as shared members of the partial CaseCls. Each reader opens its own
' connection from GlobalCls.objLicenseAndFearturs.ConnString, fills a DataSet, and turns each row
' of the first table into a data object through UtilConvertCls. After any exception a reader logs
' it through ErrorHandlercls and returns Nothing. The writers copy the fields of one data object
' into stored-procedure parameters. Most writers use a connection of their own, while
' Sql_Folder_Trans_ServiceTrans runs on a connection, command and transaction that its caller
' owns.
Imports System.Data.SqlClient
Imports Common


Partial Public Class CaseCls

#Region "File"

    ''' <summary>
    ''' Returns the files of one case and file category from _File_GetByCaseCode. A result of
    ''' Nothing means the call failed and the error was logged. A case with no matching files gives
    ''' an empty list instead, so callers must test for Nothing before reading the count.
    ''' </summary>
    Public Shared Function Sql_File_GetByCaseCode(intCaseCode As Integer, intFileCategory As Integer) As SerializableList(Of CaseFileData)
        Dim SQLcn As New SqlConnection
        ' The connection string is read again on each call, so a change to it in GlobalCls takes
        ' effect on the next call without any reset here.
        SQLcn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim sqlcom As New SqlCommand
        Dim sqlDA As SqlDataAdapter

        Dim dsTemp1 As New DataSet

        Dim sqlDRow As DataRow

        ' Every list built in this file gets the same four name strings. The rows added below are
        ' filled only through Add.
        Dim lstResult As New SerializableList(Of CaseFileData)("intCAgencyCode",
                                                                   "intActive",
                                                                   "strCAgencyName",
                                                                   "strError")
        Try
            ' If Open throws, control goes to Catch and the method returns Nothing. The Finally
            ' block still calls Close, which is allowed on a connection that never opened.
            SQLcn.Open()

            sqlcom.CommandText = "_File_GetByCaseCode"
            sqlcom.CommandType = CommandType.StoredProcedure
            sqlcom.Connection = SQLcn

            'Add parameters section.
            sqlcom.Parameters.Add(New SqlParameter("@CaseCode", SqlDbType.Int))
            sqlcom.Parameters("@CaseCode").Direction = ParameterDirection.Input
            sqlcom.Parameters.Add(New SqlParameter("@FileCategory", SqlDbType.Int))
            sqlcom.Parameters("@FileCategory").Direction = ParameterDirection.Input

            ' Both filter values go through objConvertToDBValue before being assigned, the same
            ' way every parameter in this file is filled.
            sqlcom.Parameters("@CaseCode").Value = UtilConvertCls.objConvertToDBValue(intCaseCode)
            sqlcom.Parameters("@FileCategory").Value = UtilConvertCls.objConvertToDBValue(intFileCategory)
            sqlDA = New SqlDataAdapter(sqlcom)
            ' Fill finds the connection already open, so it leaves it open. The Finally block
            ' below is what closes it.
            sqlDA.Fill(dsTemp1)

            ' Only the first result set is read. If the procedure returns no result set, Tables(0)
            ' throws and the method returns Nothing. Each row must carry every column named below,
            ' because DataRow.Item throws on an unknown name, and that turns the whole call into
            ' Nothing rather than skipping the row.
            For Each sqlDRow In dsTemp1.Tables(0).Rows
                Dim objFileData As New CaseFileData
                objFileData.intCaseCode = UtilConvertCls.intConvertToInt64(sqlDRow.Item("CaseCode"))

                objFileData.intFileCode = UtilConvertCls.intConvertToInt64(sqlDRow.Item("FileCode"))
                objFileData.strFileName = UtilConvertCls.strConvertToString(sqlDRow.Item("FileName"))
                objFileData.strFilePath = UtilConvertCls.strConvertToString(sqlDRow.Item("FilePath"))
                objFileData.strFileDesc = UtilConvertCls.strConvertToString(sqlDRow.Item("FileDesc"))
                objFileData.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(sqlDRow.Item("LastUpdatedDate"))
                objFileData.intFileCategory = UtilConvertCls.intConvertToInt64(sqlDRow.Item("FileCategory"))
                objFileData.intFolderCode = UtilConvertCls.intConvertToInt64(sqlDRow.Item("FolderCode"))
                ' The folder description field is filled from the FolderName column here, whereas
                ' Sql_Folder_GetByCaseCode fills strFolderDesc from FolderDesc.
                objFileData.strFolderDesc = UtilConvertCls.strConvertToString(sqlDRow.Item("FolderName"))

                lstResult.Add(objFileData)

            Next

            ' The Finally block runs after this return value is taken, so the connection is
            ' already closed when the caller receives the list.
            Return lstResult

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            SQLcn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Adds or updates one folder through _Folder_Operations on a connection of its own, outside
    ''' any caller transaction. Returns 1 on success and 0 after an error, which is also written to
    ''' the log by ErrorHandlercls.
    ''' </summary>
    Public Shared Function Sql_Folder_Trans(objSendFolderData As FolderData) As Integer

        Dim SQLcn As New SqlConnection
        SQLcn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim sqlcom As New SqlCommand
        Try
            SQLcn.Open()

            sqlcom.CommandText = "_Folder_Operations"
            sqlcom.CommandType = CommandType.StoredProcedure
            sqlcom.Connection = SQLcn

            'Add parameters section.
            sqlcom.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar))
            ' The string in strOpr, sent as @Opr, is what _Folder_Operations receives to choose
            ' its action. All eight parameters are sent on every call, whatever strOpr holds.
            sqlcom.Parameters("@Opr").Direction = ParameterDirection.Input

            sqlcom.Parameters.Add(New SqlParameter("@CaseCode", SqlDbType.Int))
            sqlcom.Parameters("@CaseCode").Direction = ParameterDirection.Input

            sqlcom.Parameters.Add(New SqlParameter("@FolderCode", SqlDbType.Int))
            sqlcom.Parameters("@FolderCode").Direction = ParameterDirection.Input

            ' The NVarChar parameters are declared without a Size, so ADO.NET sizes each one from
            ' the value assigned below.
            sqlcom.Parameters.Add(New SqlParameter("@FolderName", SqlDbType.NVarChar))
            sqlcom.Parameters("@FolderName").Direction = ParameterDirection.Input

            sqlcom.Parameters.Add(New SqlParameter("@FolderPath", SqlDbType.NVarChar))
            sqlcom.Parameters("@FolderPath").Direction = ParameterDirection.Input

            sqlcom.Parameters.Add(New SqlParameter("@FolderDesc", SqlDbType.NVarChar))
            sqlcom.Parameters("@FolderDesc").Direction = ParameterDirection.Input

            sqlcom.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime))
            sqlcom.Parameters("@LastUpdatedDate").Direction = ParameterDirection.Input

            sqlcom.Parameters.Add(New SqlParameter("@FolderCategory", SqlDbType.Int))
            sqlcom.Parameters("@FolderCategory").Direction = ParameterDirection.Input

            sqlcom.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendFolderData.strOpr)
            sqlcom.Parameters("@CaseCode").Value = UtilConvertCls.objConvertToDBValue(objSendFolderData.intCaseCode)

            sqlcom.Parameters("@FolderCode").Value = UtilConvertCls.objConvertToDBValue(objSendFolderData.intFolderCode)
            sqlcom.Parameters("@FolderName").Value = UtilConvertCls.objConvertToDBValue(objSendFolderData.strFolderName)
            sqlcom.Parameters("@FolderPath").Value = UtilConvertCls.objConvertToDBValue(objSendFolderData.strFolderPath)
            sqlcom.Parameters("@FolderDesc").Value = UtilConvertCls.objConvertToDBValue(objSendFolderData.strFolderDesc)
            sqlcom.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendFolderData.dtmLastUpdateDate)
            sqlcom.Parameters("@FolderCategory").Value = UtilConvertCls.objConvertToDBValue(objSendFolderData.intFolderCategory)

            ' Any row count from ExecuteNonQuery is discarded. Success means only that no
            ' exception was raised, so a statement that changed no rows still returns 1.
            sqlcom.ExecuteNonQuery()

            Return 1

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return 0
        Finally
            SQLcn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Runs _Folder_Operations with the same eight parameters as Sql_Folder_Trans, but on a
    ''' command, connection and transaction supplied by the caller, so the write becomes part of
    ''' that transaction. This method sets neither Connection nor Transaction on SQLCmd, so the
    ''' caller must have linked SQLCmd to an open SQLCon and to MyTransaction first. The caller must
    ''' also commit the transaction itself after a return of 1.
    ''' </summary>
    Public Shared Function Sql_Folder_Trans_ServiceTrans(ByVal objSendFolderData As FolderData, ByVal SQLCon As SqlConnection, ByVal SQLCmd As SqlCommand, ByVal MyTransaction As SqlTransaction) As Integer

        Try
            ' Clear removes whatever parameters an earlier procedure left on the shared command.
            ' Without it, they would be sent again along with the ones added below.
            SQLCmd.Parameters.Clear()
            SQLCmd.CommandText = "_Folder_Operations"
            SQLCmd.CommandType = CommandType.StoredProcedure

            'Add parameters section.
            SQLCmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar))
            SQLCmd.Parameters("@Opr").Direction = ParameterDirection.Input

            SQLCmd.Parameters.Add(New SqlParameter("@CaseCode", SqlDbType.Int))
            SQLCmd.Parameters("@CaseCode").Direction = ParameterDirection.Input

            SQLCmd.Parameters.Add(New SqlParameter("@FolderCode", SqlDbType.Int))
            SQLCmd.Parameters("@FolderCode").Direction = ParameterDirection.Input

            SQLCmd.Parameters.Add(New SqlParameter("@FolderName", SqlDbType.NVarChar))
            SQLCmd.Parameters("@FolderName").Direction = ParameterDirection.Input

            SQLCmd.Parameters.Add(New SqlParameter("@FolderPath", SqlDbType.NVarChar))
            SQLCmd.Parameters("@FolderPath").Direction = ParameterDirection.Input

            SQLCmd.Parameters.Add(New SqlParameter("@FolderDesc", SqlDbType.NVarChar))
            SQLCmd.Parameters("@FolderDesc").Direction = ParameterDirection.Input

            SQLCmd.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime))
            SQLCmd.Parameters("@LastUpdatedDate").Direction = ParameterDirection.Input

            SQLCmd.Parameters.Add(New SqlParameter("@FolderCategory", SqlDbType.Int))
            SQLCmd.Parameters("@FolderCategory").Direction = ParameterDirection.Input

            SQLCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendFolderData.strOpr)
            SQLCmd.Parameters("@CaseCode").Value = UtilConvertCls.objConvertToDBValue(objSendFolderData.intCaseCode)

            SQLCmd.Parameters("@FolderCode").Value = UtilConvertCls.objConvertToDBValue(objSendFolderData.intFolderCode)
            SQLCmd.Parameters("@FolderName").Value = UtilConvertCls.objConvertToDBValue(objSendFolderData.strFolderName)
            SQLCmd.Parameters("@FolderPath").Value = UtilConvertCls.objConvertToDBValue(objSendFolderData.strFolderPath)
            SQLCmd.Parameters("@FolderDesc").Value = UtilConvertCls.objConvertToDBValue(objSendFolderData.strFolderDesc)
            SQLCmd.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendFolderData.dtmLastUpdateDate)
            SQLCmd.Parameters("@FolderCategory").Value = UtilConvertCls.objConvertToDBValue(objSendFolderData.intFolderCategory)

            ' The command runs inside whatever transaction the caller attached to SQLCmd. Nothing
            ' is committed here.
            SQLCmd.ExecuteNonQuery()

            Return 1
        Catch ex As Exception
            ' On failure the caller's whole transaction is rolled back and its connection closed
            ' here, so every earlier write in that transaction is undone too. After a return of 0
            ' the caller must not commit or roll back MyTransaction again, because it has already
            ' finished.
            ErrorHandlercls.WriteError(ex)
            MyTransaction.Rollback()
            SQLCon.Close()
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Returns the folders of one case, filtered by folder category. It follows the same contract
    ''' as Sql_File_GetByCaseCode: Nothing means a logged failure, and an empty list means no rows.
    ''' </summary>
    Public Shared Function Sql_Folder_GetByCaseCode(intCaseCode As Integer, intFolderCategory As Integer) As SerializableList(Of FolderData)
        Dim SQLcn As New SqlConnection
        SQLcn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim sqlcom As New SqlCommand
        Dim sqlDA As SqlDataAdapter

        Dim dsTemp1 As New DataSet

        Dim sqlDRow As DataRow

        Dim lstResult As New SerializableList(Of FolderData)("intCAgencyCode",
                                                             "intActive",
                                                             "strCAgencyName",
                                                             "strError")
        Try
            SQLcn.Open()

            sqlcom.CommandText = "_Folder_GetByCaseCode"
            sqlcom.CommandType = CommandType.StoredProcedure
            sqlcom.Connection = SQLcn

            'Add parameters section.
            sqlcom.Parameters.Add(New SqlParameter("@CaseCode", SqlDbType.Int))
            sqlcom.Parameters("@CaseCode").Direction = ParameterDirection.Input
            sqlcom.Parameters.Add(New SqlParameter("@FolderCategory", SqlDbType.Int))
            sqlcom.Parameters("@FolderCategory").Direction = ParameterDirection.Input

            sqlcom.Parameters("@CaseCode").Value = UtilConvertCls.objConvertToDBValue(intCaseCode)
            sqlcom.Parameters("@FolderCategory").Value = UtilConvertCls.objConvertToDBValue(intFolderCategory)
            sqlDA = New SqlDataAdapter(sqlcom)
            sqlDA.Fill(dsTemp1)

            ' One FolderData is built for each row of the first result set. A missing column in
            ' any row makes the whole call return Nothing.
            For Each sqlDRow In dsTemp1.Tables(0).Rows
                Dim objFolderData As New FolderData
                objFolderData.intCaseCode = UtilConvertCls.intConvertToInt64(sqlDRow.Item("CaseCode"))

                objFolderData.intFolderCode = UtilConvertCls.intConvertToInt64(sqlDRow.Item("FolderCode"))
                objFolderData.strFolderName = UtilConvertCls.strConvertToString(sqlDRow.Item("FolderName"))
                objFolderData.strFolderPath = UtilConvertCls.strConvertToString(sqlDRow.Item("FolderPath"))
                objFolderData.strFolderDesc = UtilConvertCls.strConvertToString(sqlDRow.Item("FolderDesc"))
                objFolderData.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(sqlDRow.Item("LastUpdatedDate"))
                objFolderData.intFolderCategory = UtilConvertCls.intConvertToInt64(sqlDRow.Item("FolderCategory"))
                lstResult.Add(objFolderData)
            Next

            Return lstResult

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            SQLcn.Close()
        End Try

    End Function

#End Region

#Region "BaseMoney"
    ''' <summary>
    ''' Adds or changes one base-money entry of a case through _BaseMoney_Operations, using a
    ''' connection of its own. It returns AddOperationReturn.Succeed, or AddOperationReturn.Failed
    ''' after logging, instead of the 1 and 0 that the folder writers return.
    ''' </summary>
    Public Shared Function Sql_BaseMoney_Trans(objSendBasicMoneyData As BasicMoneyData) As Integer
        Dim SQLcn As New SqlConnection
        SQLcn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim sqlcom As New SqlCommand
        Dim sqlDA As SqlDataAdapter

        Dim dsTemp1 As New DataSet

        Dim lstResult As New SerializableList(Of BasicMoneyData)("intCAgencyCode",
                                                                 "intActive",
                                                                 "strCAgencyName",
                                                                 "strError")
        Try
            SQLcn.Open()

            sqlcom.CommandText = "_BaseMoney_Operations"
            sqlcom.CommandType = CommandType.StoredProcedure
            sqlcom.Connection = SQLcn

            'Add parameters section.
            sqlcom.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar))
            sqlcom.Parameters("@Opr").Direction = ParameterDirection.Input
            sqlcom.Parameters.Add(New SqlParameter("@CaseCode", SqlDbType.Int))
            sqlcom.Parameters("@CaseCode").Direction = ParameterDirection.Input
            sqlcom.Parameters.Add(New SqlParameter("@BaseCode", SqlDbType.Int))
            sqlcom.Parameters("@BaseCode").Direction = ParameterDirection.Input
            sqlcom.Parameters.Add(New SqlParameter("@BaseName", SqlDbType.NVarChar))
            sqlcom.Parameters("@BaseName").Direction = ParameterDirection.Input
            sqlcom.Parameters.Add(New SqlParameter("@BaseDesc", SqlDbType.NVarChar))
            sqlcom.Parameters("@BaseDesc").Direction = ParameterDirection.Input
            sqlcom.Parameters.Add(New SqlParameter("@BaseIsPaid", SqlDbType.Bit))
            sqlcom.Parameters("@BaseIsPaid").Direction = ParameterDirection.Input
            sqlcom.Parameters.Add(New SqlParameter("@BaseDate", SqlDbType.DateTime))
            sqlcom.Parameters("@BaseDate").Direction = ParameterDirection.Input
            ' @BaseAmount and, below, @OrginalAmount are Decimal parameters filled from the fields
            ' dblBaseAmount and dblBaseOrginal. A stored-procedure parameter is matched by name,
            ' so the spelling OrginalAmount must stay as it is.
            sqlcom.Parameters.Add(New SqlParameter("@BaseAmount", SqlDbType.Decimal))
            sqlcom.Parameters("@BaseAmount").Direction = ParameterDirection.Input
            sqlcom.Parameters.Add(New SqlParameter("@BasePaidType", SqlDbType.Int))
            sqlcom.Parameters("@BasePaidType").Direction = ParameterDirection.Input

            sqlcom.Parameters.Add(New SqlParameter("@OrginalAmount", SqlDbType.Decimal))
            sqlcom.Parameters("@OrginalAmount").Direction = ParameterDirection.Input

            sqlcom.Parameters.Add(New SqlParameter("@BaseReceiveDate", SqlDbType.DateTime))
            sqlcom.Parameters("@BaseReceiveDate").Direction = ParameterDirection.Input

            ' The value of strOpr is passed as @Opr, and the remaining fields are sent in full on
            ' every call, whatever that value is.
            sqlcom.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendBasicMoneyData.strOpr)
            sqlcom.Parameters("@CaseCode").Value = UtilConvertCls.objConvertToDBValue(objSendBasicMoneyData.intCaseCode)
            sqlcom.Parameters("@BaseCode").Value = UtilConvertCls.objConvertToDBValue(objSendBasicMoneyData.intBaseCode)
            ' @BaseName takes strBase, the same field that Sql_BaseMoney_GetByCaseCode fills from
            ' the BaseName column.
            sqlcom.Parameters("@BaseName").Value = UtilConvertCls.objConvertToDBValue(objSendBasicMoneyData.strBase)
            sqlcom.Parameters("@BaseDesc").Value = UtilConvertCls.objConvertToDBValue(objSendBasicMoneyData.strBaseDesc)
            sqlcom.Parameters("@BaseIsPaid").Value = UtilConvertCls.objConvertToDBValue(objSendBasicMoneyData.blnIsPaid)
            sqlcom.Parameters("@BaseDate").Value = UtilConvertCls.objConvertToDBValue(objSendBasicMoneyData.dtmBaseDate)
            sqlcom.Parameters("@BaseAmount").Value = UtilConvertCls.objConvertToDBValue(objSendBasicMoneyData.dblBaseAmount)
            sqlcom.Parameters("@BasePaidType").Value = UtilConvertCls.objConvertToDBValue(objSendBasicMoneyData.intBasePaidType)
            sqlcom.Parameters("@OrginalAmount").Value = UtilConvertCls.objConvertToDBValue(objSendBasicMoneyData.dblBaseOrginal)

            sqlcom.Parameters("@BaseReceiveDate").Value = UtilConvertCls.objConvertToDBValue(objSendBasicMoneyData.dtmBaseReceiveDate)

            ' The procedure runs through Fill rather than ExecuteNonQuery. Any rows it returns
            ' land in dsTemp1 and are never read, so success again means only that no exception
            ' was raised.
            sqlDA = New SqlDataAdapter(sqlcom)
            sqlDA.Fill(dsTemp1)

            Return (AddOperationReturn.Succeed)
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return (AddOperationReturn.Failed)
        Finally
            ' Close runs on both the Succeed and the Failed path, so the private connection is
            ' released whichever value is returned.
            SQLcn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Returns every base-money entry of one case, with no category filter. It follows the same
    ''' contract as the other readers: Nothing means a logged failure, and an empty list means the
    ''' case has no entries.
    ''' </summary>
    Public Shared Function Sql_BaseMoney_GetByCaseCode(intCaseCode As Integer) As SerializableList(Of BasicMoneyData)
        Dim SQLcn As New SqlConnection
        SQLcn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim sqlcom As New SqlCommand
        Dim sqlDA As SqlDataAdapter

        Dim dsTemp1 As New DataSet

        Dim sqlDRow As DataRow

        Dim lstResult As New SerializableList(Of BasicMoneyData)("intCAgencyCode",
                                                                 "intActive",
                                                                 "strCAgencyName",
                                                                 "strError")
        Try
            SQLcn.Open()

            sqlcom.CommandText = "_BaseMoney_GetByCaseCode"
            sqlcom.CommandType = CommandType.StoredProcedure
            sqlcom.Connection = SQLcn

            'Add parameters section.
            sqlcom.Parameters.Add(New SqlParameter("@CaseCode", SqlDbType.Int))
            sqlcom.Parameters("@CaseCode").Direction = ParameterDirection.Input
            ' Only the case code is sent, so the parameter is added and given its value in one
            ' place, unlike the two-filter readers above.
            sqlcom.Parameters("@CaseCode").Value = UtilConvertCls.objConvertToDBValue(intCaseCode)

            sqlDA = New SqlDataAdapter(sqlcom)
            sqlDA.Fill(dsTemp1)

            ' One BasicMoneyData is built for each row of the first result set. A missing column
            ' in any row, including the two read-only ones below, makes the whole call return
            ' Nothing.
            For Each sqlDRow In dsTemp1.Tables(0).Rows
                Dim objBasicMoneyData As New BasicMoneyData
                objBasicMoneyData.intCaseCode = UtilConvertCls.intConvertToInt64(sqlDRow.Item("CaseCode"))
                objBasicMoneyData.intBaseCode = UtilConvertCls.intConvertToInt64(sqlDRow.Item("BaseCode"))
                objBasicMoneyData.strBase = UtilConvertCls.strConvertToString(sqlDRow.Item("BaseName"))
                objBasicMoneyData.strBaseDesc = UtilConvertCls.strConvertToString(sqlDRow.Item("BaseDesc"))
                objBasicMoneyData.dtmBaseDate = UtilConvertCls.dtmConvertToDateTime(sqlDRow.Item("BaseDate"))
                objBasicMoneyData.blnIsPaid = UtilConvertCls.intConvertToInt64(sqlDRow.Item("BaseIsPaid"))
                objBasicMoneyData.dblBaseAmount = UtilConvertCls.dblConvertToDouble(sqlDRow.Item("BaseAmount"))
                objBasicMoneyData.intBasePaidType = UtilConvertCls.intConvertToInt64(sqlDRow.Item("BasePaidType"))
                ' strBasePaidType is filled from BasePaidTypeDesc, a value that
                ' Sql_BaseMoney_Trans never sends. It is therefore present only on entries read
                ' back through this method.
                objBasicMoneyData.strBasePaidType = UtilConvertCls.strConvertToString(sqlDRow.Item("BasePaidTypeDesc"))
                objBasicMoneyData.dblBaseOrginal = UtilConvertCls.dblConvertToDouble(sqlDRow.Item("OrginalAmount"))
                objBasicMoneyData.dtmBaseReceiveDate = UtilConvertCls.dtmConvertToDateTime(sqlDRow.Item("BaseReceiveDate"))


                ' CaseCodeCustom likewise comes only from this reader. Sql_BaseMoney_Trans has no
                ' parameter for it, so changing it on the object does not reach the database.
                objBasicMoneyData.strCaseCodeCustom = UtilConvertCls.strConvertToString(sqlDRow.Item("CaseCodeCustom"))

                lstResult.Add(objBasicMoneyData)

            Next

            ' As in the other readers, the Finally block closes the connection after this list is
            ' chosen as the return value.
            Return lstResult

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            SQLcn.Close()
        End Try

    End Function
#End Region


End Class
