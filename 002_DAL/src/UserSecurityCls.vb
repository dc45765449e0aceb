' Wraps the SQL Server stored procedures that read and change permission groups and maps their
' result rows into UserSecurityData and LookupData objects from the Common project. Each Shared
' function follows the same path. It builds a new SqlConnection from
' GlobalCls.objLicenseAndFearturs.ConnString, opens it, and binds named input parameters to a
' stored-procedure command. It then fills a DataSet through a SqlDataAdapter and copies each row
' of the first table into a new object added to a SerializableList. Any exception raised inside
' the Try is logged through ErrorHandlercls and turned into a Nothing result, and the Finally
' block closes the connection. The functions share no state except the global connection string,
' so they can be called in any order.
Imports Common
Imports System.Data
Imports System.Data.SqlClient

''' <summary>
''' Holds only Shared functions and no fields, so it is used without creating an instance, and each
''' call is independent of earlier ones.
''' </summary>
Public Class UserSecurityCls

    ''' <summary>
    ''' Sends one group's operation code, name, audit values and permission flags to
    ''' _UserSecurity_Operations. It returns one UserSecurityData per result row, and only strError
    ''' is filled on those objects. If the procedure returns two rows, the list holds two objects
    ''' carrying the two strMessage texts and nothing else. Callers must check for Nothing, which
    ''' means an exception was logged.
    ''' </summary>
    Public Shared Function Sql_Group_Trans(ByVal objSendUserData As UserSecurityData) As SerializableList(Of UserSecurityData)
        Dim SqlConn As New SqlConnection
        ' This line and the New calls above it sit outside the Try. A Nothing
        ' objLicenseAndFearturs or a malformed connection string therefore throws to the caller
        ' instead of being logged and returned as Nothing.
        SqlConn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString

        Dim SqlCmd As New SqlCommand
        Dim objdsUsers As New DataSet
        ' Built with the same four-name string array that Sql_UsersSecurity_GetAll and
        ' Sql_UsersSecurity_Get_ByGroup pass, so all three return lists constructed alike.
        Dim objSendListUser As New SerializableList(Of UserSecurityData)(New String() _
                                                                                       {"intUserCode",
                                                                                        "intActive",
                                                                                        "strCLocationName",
                                                                                        "strError"})
        ' Everything from opening the connection to building the list is inside the Try. A failed
        ' open, a SQL error, a missing column or a missing result table all end in the Catch
        ' below.
        Try
            SqlConn.Open()

            ' Spelled _UserSecurity_Operations, singular; Sql_Group_Lookup calls
            ' _UsersSecurity_Operations, which is a different procedure name.
            SqlCmd.CommandText = "_UserSecurity_Operations"
            SqlCmd.CommandType = System.Data.CommandType.StoredProcedure
            SqlCmd.Connection = SqlConn


            ' The parameters are declared first and given values later, looked up by the same name
            ' strings. A name added here but spelled differently in the value block makes the
            ' collection indexer throw, and the whole call returns Nothing.
            With SqlCmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar))
                .Direction = ParameterDirection.Input
            End With

            With SqlCmd.Parameters.Add(New SqlParameter("@GroupCode", SqlDbType.Int))
                .Direction = ParameterDirection.Input
            End With

            With SqlCmd.Parameters.Add(New SqlParameter("@GroupName", SqlDbType.NVarChar))
                .Direction = ParameterDirection.Input
            End With

            ' CreatedBy and LastUpdatedBy are bound as Int codes, whereas the read methods get a
            ' display name (LastUpdatedByName) back instead of the code.
            With SqlCmd.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Int))
                .Direction = ParameterDirection.Input
            End With

            With SqlCmd.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Int))
                .Direction = ParameterDirection.Input
            End With

            ' Declared as SQL DateTime and filled from dtmLastUpdateDate below, so the value must
            ' fit the SQL DateTime range or execution throws.
            With SqlCmd.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime))
                .Direction = ParameterDirection.Input
            End With

            ' From here on every permission flag is an Int parameter. A property value outside the
            ' Int32 range cannot be converted when the command runs, so the call fails and returns
            ' Nothing instead of truncating the number.
            With SqlCmd.Parameters.Add(New SqlParameter("@CaseAccess", SqlDbType.Int))
                .Direction = ParameterDirection.Input
            End With

            With SqlCmd.Parameters.Add(New SqlParameter("@CaseDelete", SqlDbType.Int))
                .Direction = ParameterDirection.Input
            End With
            With SqlCmd.Parameters.Add(New SqlParameter("@CaseReport", SqlDbType.Int))
                .Direction = ParameterDirection.Input
            End With
            With SqlCmd.Parameters.Add(New SqlParameter("@CaseUnlink", SqlDbType.Int))
                .Direction = ParameterDirection.Input
            End With
            With SqlCmd.Parameters.Add(New SqlParameter("@WorkAccess", SqlDbType.Int))
                .Direction = ParameterDirection.Input
            End With
            With SqlCmd.Parameters.Add(New SqlParameter("@WorkDelete", SqlDbType.Int))
                .Direction = ParameterDirection.Input
            End With
            With SqlCmd.Parameters.Add(New SqlParameter("@WorkReport", SqlDbType.Int))
                .Direction = ParameterDirection.Input
            End With

            With SqlCmd.Parameters.Add(New SqlParameter("@SettingAccess", SqlDbType.Int))
                .Direction = ParameterDirection.Input
            End With
            With SqlCmd.Parameters.Add(New SqlParameter("@SettingDelete", SqlDbType.Int))
                .Direction = ParameterDirection.Input
            End With
            With SqlCmd.Parameters.Add(New SqlParameter("@AdminAccess", SqlDbType.Int))
                .Direction = ParameterDirection.Input
            End With
            With SqlCmd.Parameters.Add(New SqlParameter("@OfficeAccess", SqlDbType.Int))
                .Direction = ParameterDirection.Input
            End With
            With SqlCmd.Parameters.Add(New SqlParameter("@BalanceAccess", SqlDbType.Int))
                .Direction = ParameterDirection.Input
            End With
            With SqlCmd.Parameters.Add(New SqlParameter("@MoneyAccess", SqlDbType.Int))
                .Direction = ParameterDirection.Input
            End With
            With SqlCmd.Parameters.Add(New SqlParameter("@MoneyReport", SqlDbType.Int))
                .Direction = ParameterDirection.Input
            End With
            ' The procedure expects the spelling ExpensAccess here, while the matching property is
            ' intExpenseAccess; the parameter names must match the procedure exactly, not the
            ' property names.
            With SqlCmd.Parameters.Add(New SqlParameter("@ExpensAccess", SqlDbType.Int))
                .Direction = ParameterDirection.Input
            End With
            With SqlCmd.Parameters.Add(New SqlParameter("@CollectAccess", SqlDbType.Int))
                .Direction = ParameterDirection.Input
            End With
            With SqlCmd.Parameters.Add(New SqlParameter("@CollectPost", SqlDbType.Int))
                .Direction = ParameterDirection.Input
            End With
            With SqlCmd.Parameters.Add(New SqlParameter("@CollectDelete", SqlDbType.Int))
                .Direction = ParameterDirection.Input
            End With
            With SqlCmd.Parameters.Add(New SqlParameter("@CollectReport", SqlDbType.Int))
                .Direction = ParameterDirection.Input
            End With
            With SqlCmd.Parameters.Add(New SqlParameter("@CollectViewOnly", SqlDbType.Int))
                .Direction = ParameterDirection.Input
            End With
            ' Expense flags mix two spellings (ExpensePost, ExpensDelete, ExpenseReport,
            ' ExpenseViewOnly), and each must stay exactly as the procedure declares it.
            With SqlCmd.Parameters.Add(New SqlParameter("@ExpensePost", SqlDbType.Int))
                .Direction = ParameterDirection.Input
            End With
            With SqlCmd.Parameters.Add(New SqlParameter("@ExpensDelete", SqlDbType.Int))
                .Direction = ParameterDirection.Input
            End With
            With SqlCmd.Parameters.Add(New SqlParameter("@ExpenseReport", SqlDbType.Int))
                .Direction = ParameterDirection.Input
            End With
            With SqlCmd.Parameters.Add(New SqlParameter("@ExpenseViewOnly", SqlDbType.Int))
                .Direction = ParameterDirection.Input
            End With
            With SqlCmd.Parameters.Add(New SqlParameter("@MoneyDelete", SqlDbType.Int))
                .Direction = ParameterDirection.Input
            End With
            With SqlCmd.Parameters.Add(New SqlParameter("@MoneyViewOnly", SqlDbType.Int))
                .Direction = ParameterDirection.Input
            End With
            With SqlCmd.Parameters.Add(New SqlParameter("@MoneyPost", SqlDbType.Int))
                .Direction = ParameterDirection.Input
            End With
            With SqlCmd.Parameters.Add(New SqlParameter("@WorkViewOnly", SqlDbType.Int))
                .Direction = ParameterDirection.Input
            End With
            With SqlCmd.Parameters.Add(New SqlParameter("@CaseViewOnly", SqlDbType.Int))
                .Direction = ParameterDirection.Input
            End With
            With SqlCmd.Parameters.Add(New SqlParameter("@ClientPortal", SqlDbType.Int))
                .Direction = ParameterDirection.Input
            End With
            With SqlCmd.Parameters.Add(New SqlParameter("@PartyAccess", SqlDbType.Int))
                .Direction = ParameterDirection.Input
            End With

            ' Every value goes through UtilConvertCls.objConvertToDBValue before binding, the same
            ' conversion used for the single parameter of the other methods, so all of them handle
            ' empty property values alike.
            SqlCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.strOpr)
            ' The group code is bound to an Int parameter even though the read methods load it
            ' with intConvertToInt64, so codes above the Int32 range cannot be sent back through
            ' this method.
            SqlCmd.Parameters("@GroupCode").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intGroupCode)
            SqlCmd.Parameters("@GroupName").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.strGroupName)
            SqlCmd.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intCreatedBy)
            SqlCmd.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intLastUpdatedBy)
            ' Property dtmLastUpdateDate feeds parameter @LastUpdatedDate; the names differ, and
            ' the pairing exists only in this line.
            SqlCmd.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.dtmLastUpdateDate)
            SqlCmd.Parameters("@CaseAccess").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intCaseAccess)
            SqlCmd.Parameters("@CaseDelete").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intCaseDelete)
            SqlCmd.Parameters("@CaseReport").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intCaseReport)
            SqlCmd.Parameters("@CaseUnlink").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intCaseUnlink)
            SqlCmd.Parameters("@WorkAccess").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intWorkAccess)
            SqlCmd.Parameters("@WorkDelete").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intWorkDelete)
            SqlCmd.Parameters("@WorkReport").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intWorkReport)

            SqlCmd.Parameters("@SettingAccess").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intSettingAccess)
            SqlCmd.Parameters("@SettingDelete").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intSettingDelete)
            SqlCmd.Parameters("@AdminAccess").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intAdminAccess)
            SqlCmd.Parameters("@OfficeAccess").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intOfficeAccess)
            SqlCmd.Parameters("@BalanceAccess").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intBalanceAccess)
            SqlCmd.Parameters("@MoneyAccess").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intMoneyAccess)
            SqlCmd.Parameters("@MoneyReport").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intMoneyReport)

            ' The Expense pairings cross spellings: intExpenseAccess goes to @ExpensAccess, and
            ' intExpensPost, intExpensDelete, intExpensReport and intExpensViewOnly go to the
            ' Expense or Expens parameters listed here. Renaming a property or parameter needs
            ' both sides checked.
            SqlCmd.Parameters("@ExpensAccess").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intExpenseAccess)
            SqlCmd.Parameters("@CollectAccess").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intCollectAccess)
            SqlCmd.Parameters("@CollectPost").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intCollectPost)
            SqlCmd.Parameters("@CollectDelete").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intCollectDelete)
            SqlCmd.Parameters("@CollectReport").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intCollectReport)
            SqlCmd.Parameters("@CollectViewOnly").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intCollectViewOnly)
            SqlCmd.Parameters("@ExpensePost").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intExpensPost)
            SqlCmd.Parameters("@ExpensDelete").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intExpensDelete)
            SqlCmd.Parameters("@ExpenseReport").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intExpensReport)
            SqlCmd.Parameters("@ExpenseViewOnly").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intExpensViewOnly)
            SqlCmd.Parameters("@MoneyDelete").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intMoneyDelete)
            SqlCmd.Parameters("@MoneyViewOnly").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intMoneyViewOnly)
            SqlCmd.Parameters("@MoneyPost").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intMoneyPost)
            SqlCmd.Parameters("@WorkViewOnly").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intWorkViewOnly)
            SqlCmd.Parameters("@CaseViewOnly").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intCaseViewOnly)
            SqlCmd.Parameters("@ClientPortal").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intClientPortal)
            SqlCmd.Parameters("@PartyAccess").Value = UtilConvertCls.objConvertToDBValue(objSendUserData.intPartyAccess)

            ' Fill runs the command on the connection that is already open and leaves it open,
            ' which is why the Finally block closes it explicitly.
            Dim DataAdpterObj As New SqlDataAdapter(SqlCmd)
            DataAdpterObj.Fill(objdsUsers)

            ' Only the first result table is read. If the procedure returns no result set,
            ' Tables(0) throws and the method returns Nothing. An empty table gives an empty list.
            For Each itm As DataRow In objdsUsers.Tables(0).Rows
                Dim objSendUser As New UserSecurityData
                ' Every row must carry a strMessage column; a missing column makes the DataRow
                ' indexer throw and discards the rows already collected. The text lands in
                ' strError whatever the message is.
                objSendUser.strError = UtilConvertCls.strConvertToString(itm("strMessage"))
                objSendListUser.Add(objSendUser)
            Next
            ' The Finally block still runs after this Return, so the connection is closed before
            ' the caller receives the list.
            Return objSendListUser
        Catch ex As Exception
            ' The exception is logged and swallowed here, so callers only see Nothing and cannot
            ' tell a failed connection from a failed procedure.
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            ' Close runs on success and on failure. Closing a connection that never opened does
            ' not throw, so a failed Open still reaches the logged Nothing result.
            SqlConn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Sends only an operation code and returns id and text pairs for a lookup list. The parameter
    ''' type is LookupData, and only its strOpr is read. Which rows come back depends entirely on
    ''' the code the caller puts in strOpr.
    ''' </summary>
    Public Shared Function Sql_Group_Lookup(ByVal objSendCourtTypeData As LookupData) As SerializableList(Of LookupData)
        Dim SqlConn As New SqlConnection
        SqlConn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString

        Dim SqlCmd As New SqlCommand
        Dim objdsCourtType As New DataSet
        ' The two names passed here match the two LookupData properties filled in the loop below.
        Dim objSendListCourtType As New SerializableList(Of LookupData)(New String() _
                                                                                       {"intLookupId",
                                                                                        "strLookupText"})
        Try
            SqlConn.Open()

            ' Calls _UsersSecurity_Operations, plural, which is a different procedure name from
            ' the one Sql_Group_Trans calls.
            SqlCmd.CommandText = "_UsersSecurity_Operations"
            SqlCmd.CommandType = System.Data.CommandType.StoredProcedure
            SqlCmd.Connection = SqlConn


            With SqlCmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar))
                .Direction = ParameterDirection.Input
            End With

            ' Only @Opr is declared and bound, so the procedure receives no group code or other
            ' filter from this method.
            SqlCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.strOpr)

            Dim DataAdpterObj As New SqlDataAdapter(SqlCmd)
            DataAdpterObj.Fill(objdsCourtType)

            ' Rows are added in the order the procedure returns them; no sorting or duplicate
            ' check happens here.
            For Each itm As DataRow In objdsCourtType.Tables(0).Rows
                Dim objSendCourtType As New LookupData
                ' intLookupId is read with intConvertToInt64 and strLookupText with
                ' strConvertToString. A result table missing either column raises an exception and
                ' the method returns Nothing.
                objSendCourtType.intLookupId = UtilConvertCls.intConvertToInt64(itm("intLookupId"))
                objSendCourtType.strLookupText = UtilConvertCls.strConvertToString(itm("strLookupText"))
                objSendListCourtType.Add(objSendCourtType)
            Next
            Return objSendListCourtType
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            SqlConn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Takes no parameters and returns one UserSecurityData per row of _UsersSecurity_GetAll, with
    ''' the group identity, last-update audit data and every permission flag that Sql_Group_Trans
    ''' sends. It returns Nothing on any exception inside the Try.
    ''' </summary>
    Public Shared Function Sql_UsersSecurity_GetAll() As SerializableList(Of UserSecurityData)
        Dim SqlConn As New SqlConnection
        SqlConn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString

        Dim SqlCmd As New SqlCommand
        Dim objdsUsers As New DataSet
        Dim objSendListUser As New SerializableList(Of UserSecurityData)(New String() _
                                                                                       {"intUserCode",
                                                                                        "intActive",
                                                                                        "strCLocationName",
                                                                                        "strError"})
        Try
            SqlConn.Open()

            ' No parameters are added, so the command runs the procedure with no arguments.
            SqlCmd.CommandText = "_UsersSecurity_GetAll"
            SqlCmd.CommandType = System.Data.CommandType.StoredProcedure
            SqlCmd.Connection = SqlConn

            Dim DataAdpterObj As New SqlDataAdapter(SqlCmd)
            DataAdpterObj.Fill(objdsUsers)

            ' A missing column in any row makes the indexer throw, so the caller gets Nothing
            ' rather than a partial list.
            For Each itm As DataRow In objdsUsers.Tables(0).Rows
                Dim objSendUser As New UserSecurityData
                objSendUser.intGroupCode = UtilConvertCls.intConvertToInt64(itm("GroupCode"))
                objSendUser.strGroupName = UtilConvertCls.strConvertToString(itm("GroupName"))
                ' Reads the display name column LastUpdatedByName into strLastUpdatedBy; the
                ' numeric intLastUpdatedBy and intCreatedBy are not filled by this method.
                objSendUser.strLastUpdatedBy = UtilConvertCls.strConvertToString(itm("LastUpdatedByName"))
                ' The date goes through UtilConvertCls.dtmConvertToDateTime, the helper paired
                ' with the DateTime parameter Sql_Group_Trans sends.
                objSendUser.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(itm("LastUpdatedDate"))

                ' Each flag is copied through intConvertToInt64, and its column name is spelled
                ' exactly like the Sql_Group_Trans parameter of the same flag. A row read here can
                ' be passed back to Sql_Group_Trans and every flag reaches the same named
                ' parameter.
                objSendUser.intCaseAccess = UtilConvertCls.intConvertToInt64(itm("CaseAccess"))
                objSendUser.intCaseUnlink = UtilConvertCls.intConvertToInt64(itm("CaseUnlink"))
                objSendUser.intCaseReport = UtilConvertCls.intConvertToInt64(itm("CaseReport"))
                objSendUser.intCaseDelete = UtilConvertCls.intConvertToInt64(itm("CaseDelete"))
                objSendUser.intWorkAccess = UtilConvertCls.intConvertToInt64(itm("WorkAccess"))
                objSendUser.intWorkDelete = UtilConvertCls.intConvertToInt64(itm("WorkDelete"))
                objSendUser.intWorkReport = UtilConvertCls.intConvertToInt64(itm("WorkReport"))

                objSendUser.intSettingAccess = UtilConvertCls.intConvertToInt64(itm("SettingAccess"))
                objSendUser.intSettingDelete = UtilConvertCls.intConvertToInt64(itm("SettingDelete"))
                objSendUser.intMoneyAccess = UtilConvertCls.intConvertToInt64(itm("MoneyAccess"))

                objSendUser.intMoneyReport = UtilConvertCls.intConvertToInt64(itm("MoneyReport"))
                objSendUser.intOfficeAccess = UtilConvertCls.intConvertToInt64(itm("OfficeAccess"))
                objSendUser.intAdminAccess = UtilConvertCls.intConvertToInt64(itm("AdminAccess"))
                objSendUser.intBalanceAccess = UtilConvertCls.intConvertToInt64(itm("BalanceAccess"))

                ' Column ExpensAccess loads intExpenseAccess, and below ExpensePost loads
                ' intExpensPost; the column and property spellings differ and are paired only by
                ' these lines.
                objSendUser.intExpenseAccess = UtilConvertCls.intConvertToInt64(itm("ExpensAccess"))
                objSendUser.intCollectAccess = UtilConvertCls.intConvertToInt64(itm("CollectAccess"))
                objSendUser.intCollectPost = UtilConvertCls.intConvertToInt64(itm("CollectPost"))
                objSendUser.intCollectDelete = UtilConvertCls.intConvertToInt64(itm("CollectDelete"))
                objSendUser.intCollectReport = UtilConvertCls.intConvertToInt64(itm("CollectReport"))
                objSendUser.intCollectViewOnly = UtilConvertCls.intConvertToInt64(itm("CollectViewOnly"))
                ' Same cross-spelling as in Sql_Group_Trans: Expense or Expens column names on the
                ' right feed the intExpens properties on the left.
                objSendUser.intExpensPost = UtilConvertCls.intConvertToInt64(itm("ExpensePost"))
                objSendUser.intExpensDelete = UtilConvertCls.intConvertToInt64(itm("ExpensDelete"))
                objSendUser.intExpensReport = UtilConvertCls.intConvertToInt64(itm("ExpenseReport"))
                objSendUser.intExpensViewOnly = UtilConvertCls.intConvertToInt64(itm("ExpenseViewOnly"))
                objSendUser.intMoneyDelete = UtilConvertCls.intConvertToInt64(itm("MoneyDelete"))
                objSendUser.intMoneyViewOnly = UtilConvertCls.intConvertToInt64(itm("MoneyViewOnly"))
                objSendUser.intMoneyPost = UtilConvertCls.intConvertToInt64(itm("MoneyPost"))
                objSendUser.intWorkViewOnly = UtilConvertCls.intConvertToInt64(itm("WorkViewOnly"))
                objSendUser.intCaseViewOnly = UtilConvertCls.intConvertToInt64(itm("CaseViewOnly"))
                objSendUser.intClientPortal = UtilConvertCls.intConvertToInt64(itm("ClientPortal"))
                objSendUser.intPartyAccess = UtilConvertCls.intConvertToInt64(itm("PartyAccess"))
                ' One object is added per row, so a procedure returning three groups yields three
                ' entries in result order.
                objSendListUser.Add(objSendUser)
            Next
            Return objSendListUser
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            ' A Nothing return here means the error was already logged; callers must test for it
            ' before iterating.
            Return Nothing
        Finally
            SqlConn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns the permission rows for one group code from _UsersSecurity_Get_ByGroup and maps each
    ''' row exactly as Sql_UsersSecurity_GetAll does. The code is nullable, and a Nothing code still
    ''' goes through objConvertToDBValue before binding.
    ''' </summary>
    Public Shared Function Sql_UsersSecurity_Get_ByGroup(ByVal intGroupCode As Int64?) As SerializableList(Of UserSecurityData)
        Dim SqlConn As New SqlConnection
        SqlConn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString

        Dim SqlCmd As New SqlCommand
        Dim objdsUsers As New DataSet
        Dim objSendListUser As New SerializableList(Of UserSecurityData)(New String() _
                                                                                       {"intUserCode",
                                                                                        "intActive",
                                                                                        "strCLocationName",
                                                                                        "strError"})
        Try
            SqlConn.Open()

            SqlCmd.CommandText = "_UsersSecurity_Get_ByGroup"
            SqlCmd.CommandType = System.Data.CommandType.StoredProcedure
            SqlCmd.Connection = SqlConn

            ' The only parameter is declared as SQL Int, while the argument is Int64?. A code
            ' above the Int32 range fails when the command runs and the method returns Nothing.
            With SqlCmd.Parameters.Add(New SqlParameter("@GroupCode", SqlDbType.Int))
                .Direction = ParameterDirection.Input
            End With

            ' The nullable argument is handed straight to objConvertToDBValue, the same conversion
            ' the other methods apply to their property values.
            SqlCmd.Parameters("@GroupCode").Value = UtilConvertCls.objConvertToDBValue(intGroupCode)

            Dim DataAdpterObj As New SqlDataAdapter(SqlCmd)
            DataAdpterObj.Fill(objdsUsers)

            ' Usually expected to produce zero or one object per group code, but every returned
            ' row becomes a separate entry, so callers should not assume a single element.
            For Each itm As DataRow In objdsUsers.Tables(0).Rows
                Dim objSendUser As New UserSecurityData
                ' The group identity and audit fields come from the same columns and converters as
                ' in Sql_UsersSecurity_GetAll, so objects from either method can be treated alike.
                objSendUser.intGroupCode = UtilConvertCls.intConvertToInt64(itm("GroupCode"))
                objSendUser.strGroupName = UtilConvertCls.strConvertToString(itm("GroupName"))
                objSendUser.strLastUpdatedBy = UtilConvertCls.strConvertToString(itm("LastUpdatedByName"))
                objSendUser.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(itm("LastUpdatedDate"))

                objSendUser.intGroupCode = UtilConvertCls.intConvertToInt64(itm("GroupCode"))
                objSendUser.strGroupName = UtilConvertCls.strConvertToString(itm("GroupName"))
                objSendUser.strLastUpdatedBy = UtilConvertCls.strConvertToString(itm("LastUpdatedByName"))
                objSendUser.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(itm("LastUpdatedDate"))

                ' The permission columns and their property pairs match Sql_UsersSecurity_GetAll,
                ' including the Expens and Expense spellings, and a change to one mapping must be
                ' made in both methods.
                objSendUser.intCaseAccess = UtilConvertCls.intConvertToInt64(itm("CaseAccess"))
                objSendUser.intCaseUnlink = UtilConvertCls.intConvertToInt64(itm("CaseUnlink"))
                objSendUser.intCaseReport = UtilConvertCls.intConvertToInt64(itm("CaseReport"))
                objSendUser.intCaseDelete = UtilConvertCls.intConvertToInt64(itm("CaseDelete"))
                objSendUser.intWorkAccess = UtilConvertCls.intConvertToInt64(itm("WorkAccess"))
                objSendUser.intWorkDelete = UtilConvertCls.intConvertToInt64(itm("WorkDelete"))
                objSendUser.intWorkReport = UtilConvertCls.intConvertToInt64(itm("WorkReport"))

                objSendUser.intSettingAccess = UtilConvertCls.intConvertToInt64(itm("SettingAccess"))
                objSendUser.intSettingDelete = UtilConvertCls.intConvertToInt64(itm("SettingDelete"))
                objSendUser.intMoneyAccess = UtilConvertCls.intConvertToInt64(itm("MoneyAccess"))

                objSendUser.intMoneyReport = UtilConvertCls.intConvertToInt64(itm("MoneyReport"))
                objSendUser.intOfficeAccess = UtilConvertCls.intConvertToInt64(itm("OfficeAccess"))
                objSendUser.intAdminAccess = UtilConvertCls.intConvertToInt64(itm("AdminAccess"))
                objSendUser.intBalanceAccess = UtilConvertCls.intConvertToInt64(itm("BalanceAccess"))

                objSendUser.intExpenseAccess = UtilConvertCls.intConvertToInt64(itm("ExpensAccess"))
                objSendUser.intCollectAccess = UtilConvertCls.intConvertToInt64(itm("CollectAccess"))
                objSendUser.intCollectPost = UtilConvertCls.intConvertToInt64(itm("CollectPost"))
                objSendUser.intCollectDelete = UtilConvertCls.intConvertToInt64(itm("CollectDelete"))
                objSendUser.intCollectReport = UtilConvertCls.intConvertToInt64(itm("CollectReport"))
                objSendUser.intCollectViewOnly = UtilConvertCls.intConvertToInt64(itm("CollectViewOnly"))
                objSendUser.intExpensPost = UtilConvertCls.intConvertToInt64(itm("ExpensePost"))
                objSendUser.intExpensDelete = UtilConvertCls.intConvertToInt64(itm("ExpensDelete"))
                objSendUser.intExpensReport = UtilConvertCls.intConvertToInt64(itm("ExpenseReport"))
                objSendUser.intExpensViewOnly = UtilConvertCls.intConvertToInt64(itm("ExpenseViewOnly"))
                objSendUser.intMoneyDelete = UtilConvertCls.intConvertToInt64(itm("MoneyDelete"))
                objSendUser.intMoneyViewOnly = UtilConvertCls.intConvertToInt64(itm("MoneyViewOnly"))
                objSendUser.intMoneyPost = UtilConvertCls.intConvertToInt64(itm("MoneyPost"))
                objSendUser.intWorkViewOnly = UtilConvertCls.intConvertToInt64(itm("WorkViewOnly"))
                objSendUser.intCaseViewOnly = UtilConvertCls.intConvertToInt64(itm("CaseViewOnly"))
                objSendUser.intClientPortal = UtilConvertCls.intConvertToInt64(itm("ClientPortal"))
                objSendUser.intPartyAccess = UtilConvertCls.intConvertToInt64(itm("PartyAccess"))
                ' Each row's object is added only after all of its columns have been read, so a
                ' conversion failure midway through a row never leaves a half-filled object in the
                ' list.
                objSendListUser.Add(objSendUser)
            Next
            Return objSendListUser
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            ' Runs even after the Return statements above, so the connection is always closed
            ' whether the list or Nothing is returned.
            SqlConn.Close()
        End Try
    End Function

End Class
