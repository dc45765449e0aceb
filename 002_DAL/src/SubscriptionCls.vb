Imports System.Data.SqlClient
Imports Common

''' <summary>
''' Reads an office's subscription features, reads and writes the clients' subscriptions and their plans,
''' and runs client-office and lookup operations, all where the program's connection setting points.
''' </summary>
Public Class SubscriptionCls

    ''' <summary>
    ''' Returns one FeaturesData per row for the office code. Returns an empty list when nothing
    ''' matches, and Nothing on any error, so callers must tell the two apart.
    ''' </summary>
    Public Shared Function Sql_GetSubData(objBaseExpData As FeaturesData) As List(Of FeaturesData)
        ' The connection is created before the Try so the Finally block can reach it. If Open
        ' fails, the Catch logs the error and returns Nothing. Close then runs on a connection
        ' that never opened, which SqlConnection allows without throwing.
        Dim connSql As New SqlConnection()
        ' The subscriptions are read where the program's own connection setting points.
        connSql.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim cmdSql As SqlCommand = New SqlCommand()
        Dim dsTables As New DataSet()
        Dim objList As New List(Of FeaturesData)
        Try
            connSql.Open()

            ' The command runs as a stored procedure, so only the procedure name goes in
            ' CommandText and the office code travels as a parameter.
            cmdSql.CommandText() = "GetClientSubData "
            cmdSql.CommandType = CommandType.StoredProcedure
            cmdSql.Connection = connSql
            ' The parameter is declared without a size. For NVarChar, SqlClient sizes it from the
            ' value set on the next line.
            cmdSql.Parameters.Add(New SqlParameter("@OfficeCode", SqlDbType.NVarChar)).Direction() = ParameterDirection.Input
            cmdSql.Parameters("@OfficeCode").Value() = objConvertToDBValue(objBaseExpData.OfficeCode)

            ' The connection is already open here, so Fill uses it as it is and leaves it open for
            ' the Finally block to close.
            Dim sdaAdapter As SqlDataAdapter = New SqlDataAdapter(cmdSql)
            ' Only the first result set is read. If the procedure returns none, the Tables(0)
            ' access throws and the call returns Nothing.
            sdaAdapter.Fill(dsTables)

            ' Each row maps to one FeaturesData. A column name missing from the result throws on
            ' the first row. The Catch then returns Nothing, so any items already added are
            ' discarded rather than returned as a partial list.
            For Each dr As DataRow In dsTables.Tables(0).Rows
                Dim objBase As New FeaturesData
                objBase.SubscriptionCode = strConvertToString(dr("Sub_Code"))
                objBase.OfficeCode = strConvertToString(dr("Office_Code"))
                objBase.FDocSearch = strConvertToString(dr("F_DocSearch"))
                ' Column and property names differ from here on: F_MaxStorage fills
                ' FTpSizeLimitation, F_OnlineStorage fills FOnlineFTP and F_MaxUsers fills
                ' MaxUsersAllowed. A renamed column must therefore be changed in this mapping, not
                ' found by matching names.
                objBase.FTpSizeLimitation = strConvertToString(dr("F_MaxStorage"))
                objBase.FOnlineFTP = strConvertToString(dr("F_OnlineStorage"))
                objBase.FOnlineDB = strConvertToString(dr("F_OnlineDB"))
                objBase.MaxUsersAllowed = strConvertToString(dr("F_MaxUsers"))
                ' This ConnString is the office's own value read from the row. It is separate from
                ' the global ConnString this method connected with.
                objBase.ConnString = strConvertToString(dr("ConnString"))
                objBase.myDataBaseName = strConvertToString(dr("myDataBaseName"))
                objBase.FTP_Address = strConvertToString(dr("FTP_Address"))
                objBase.FTP_UserName = strConvertToString(dr("FTP_UserName"))
                objBase.FTP_Password = strConvertToString(dr("FTP_Password"))
                objBase.FTP_Port = strConvertToString(dr("FTP_Port"))

                ' Both dates are kept on the object as read, then used just below to compute
                ' RemainDays and TotalDays, which are stored as text.
                objBase.dtmStart = dtmConvertToDateTime(dr("F_Start"))
                objBase.dtmEnd = dtmConvertToDateTime(dr("F_End"))
                ' Days from today's midnight to the end date. For example, an end of the 10th at
                ' midnight, read on the 1st, gives 9. It goes negative after expiry and can be
                ' fractional if the end date carries a time.
                objBase.RemainDays = (objBase.dtmEnd - Date.Now.Date).TotalDays.ToString
                ' Length of the subscription. A start on the 1st and an end on the 31st give 30.
                objBase.TotalDays = (objBase.dtmEnd - objBase.dtmStart).TotalDays.ToString
                objBase.blnActive = intConvertToInt64(dr("Active"))

                ' F_Work, F_CustomFields, F_Company, F_Income, F_Outcome and F_Collect are the
                ' same column names Sql_Plan_M_Trans sends and reads. Here they are kept as
                ' strings, and F_Income and F_Outcome land in FIN and FOUT.
                objBase.FWork = strConvertToString(dr("F_Work"))
                objBase.FCaseCustom = strConvertToString(dr("F_CustomFields"))
                objBase.FDashBoard = strConvertToString(dr("F_DashBoard"))
                objBase.FCompany = strConvertToString(dr("F_Company"))
                objBase.FIN = strConvertToString(dr("F_Income"))
                objBase.FOUT = strConvertToString(dr("F_Outcome"))
                objBase.FCollect = strConvertToString(dr("F_Collect"))
                ' F_Files fills FFolderSystem, another property whose name does not follow its
                ' column.
                objBase.FFolderSystem = strConvertToString(dr("F_Files"))
                objBase.myFolderName = strConvertToString(dr("myFolderName"))

                objBase.VersionNo = strConvertToString(dr("TheVersion"))

                objBase.FStorageUnit = strConvertToString(dr("F_StorageUnit"))

                objList.Add(objBase)
            Next

            Return objList
        Catch ex As Exception
            ' The error is logged and swallowed here, so no exception reaches the caller.
            WriteError(ex)
            Return Nothing
        Finally
            ' Runs after either Return, so the connection is closed on success and on failure.
            connSql.Close()
        End Try
    End Function
    ''' <summary>
    ''' Sends one client-office record to _ClientOffices_Operations, where strOpr selects the
    ''' operation inside the procedure. Each returned row is mapped into a ClientOfficeData carrying
    ''' the procedure's message in strError. On any error the exception is logged and Nothing is
    ''' returned.
    ''' </summary>
    Public Shared Function Sql_Clocation_Trans(objSendCLocationData As ClientOfficeData) As SerializableList(Of ClientOfficeData)
        Dim connSql As New SqlConnection()
        ' Targets the office database named by the loaded subscription, so that data must be
        ' loaded before this call.
        connSql.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim cmdSql As SqlCommand = New SqlCommand()
        Dim dsTables As New DataSet()
        ' The four strings name fields of ClientOfficeData that the loop below fills.
        Dim objList As New SerializableList(Of ClientOfficeData)("strOffice_Code", "intActive", "strOffice_Name", "strError")

        Try
            connSql.Open()
            cmdSql.CommandText() = "_ClientOffices_Operations"
            cmdSql.CommandType = CommandType.StoredProcedure
            cmdSql.Connection = connSql
            ' Parameters are declared here and given values by name further down.
            ' SqlParameterCollection's name indexer throws when a name has no match, so a typo in
            ' either place ends in a logged error and a Nothing result.
            cmdSql.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction() = ParameterDirection.Input
            ' LocationCode is sent as NVarChar from strOffice_Code here. Sql_Ctype_Lookup declares
            ' a parameter of the same name as Int for its own procedure.
            cmdSql.Parameters.Add(New SqlParameter("@LocationCode", SqlDbType.NVarChar)).Direction() = ParameterDirection.Input
            cmdSql.Parameters.Add(New SqlParameter("@LocationName", SqlDbType.NVarChar)).Direction() = ParameterDirection.Input
            cmdSql.Parameters.Add(New SqlParameter("@Active", SqlDbType.Bit)).Direction() = ParameterDirection.Input
            cmdSql.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Int)).Direction() = ParameterDirection.Input
            cmdSql.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction() = ParameterDirection.Input
            cmdSql.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction() = ParameterDirection.Input

            cmdSql.Parameters("@Opr").Value() = objConvertToDBValue(objSendCLocationData.strOpr)
            cmdSql.Parameters("@LocationCode").Value() = objConvertToDBValue(objSendCLocationData.strOffice_Code)
            cmdSql.Parameters("@LocationName").Value() = objConvertToDBValue(objSendCLocationData.strOffice_Name)
            cmdSql.Parameters("@Active").Value() = objConvertToDBValue(objSendCLocationData.intActive)
            cmdSql.Parameters("@CreatedBy").Value() = objConvertToDBValue(objSendCLocationData.intCreatedBy)
            cmdSql.Parameters("@LastUpdatedBy").Value() = objConvertToDBValue(objSendCLocationData.intLastUpdatedBy)
            cmdSql.Parameters("@LastUpdatedDate").Value() = objConvertToDBValue(objSendCLocationData.dtmLastUpdateDate)

            Dim sdaAdapter As SqlDataAdapter = New SqlDataAdapter(cmdSql)
            sdaAdapter.Fill(dsTables)
            ' Each returned row becomes one item, so an operation whose procedure returns no rows
            ' yields an empty list.
            For Each dr As DataRow In dsTables.Tables(0).Rows
                Dim objBase As New ClientOfficeData()
                objBase.strOffice_Code = intConvertToInt64(dr("LocationCode"))
                objBase.intActive = intConvertToInt64(dr("Active"))
                objBase.strOffice_Name = strConvertToString(dr("LocationName"))
                ' The procedure reports its outcome per row in strMessage, which becomes strError.
                ' Callers read that message from the returned items, because it does not raise an
                ' exception.
                objBase.strError = strConvertToString(dr("strMessage"))
                ' The updater comes back as a name, while the request sent the numeric id, so
                ' intLastUpdatedBy is not filled in on the returned items.
                objBase.strLastUpdatedBy = strConvertToString(dr("LastUpdatedByName"))
                objBase.dtmLastUpdateDate = dtmConvertToDateTime(dr("LastUpdatedDate"))

                objList.Add(objBase)
            Next

            Return objList
        Catch ex As Exception
            WriteError(ex)
            Return Nothing
        Finally
            connSql.Close()
        End Try
    End Function
    ''' <summary>
    ''' Reads a lookup list from _Location_Operations. Of the argument, only strOpr is used; the
    ''' other six parameters all go out with the converter's result for Nothing.
    ''' </summary>
    Public Shared Function Sql_Ctype_Lookup(objSendCourtTypeData As LookupData) As SerializableList(Of LookupData)
        Dim connSql As New SqlConnection()
        connSql.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim cmdSql As SqlCommand = New SqlCommand()
        Dim dsTables As New DataSet()
        ' Two field names, matching the two fields of LookupData that the loop below fills.
        Dim objList As New SerializableList(Of LookupData)("intLookupId", "strLookupText")

        Try
            connSql.Open()
            cmdSql.CommandText() = "_Location_Operations"
            cmdSql.CommandType = CommandType.StoredProcedure
            cmdSql.Connection = connSql
            cmdSql.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction() = ParameterDirection.Input
            cmdSql.Parameters.Add(New SqlParameter("@LocationCode", SqlDbType.Int)).Direction() = ParameterDirection.Input
            cmdSql.Parameters.Add(New SqlParameter("@LocationName", SqlDbType.NVarChar)).Direction() = ParameterDirection.Input
            cmdSql.Parameters.Add(New SqlParameter("@Active", SqlDbType.Bit)).Direction() = ParameterDirection.Input
            cmdSql.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Bit)).Direction() = ParameterDirection.Input
            cmdSql.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Bit)).Direction() = ParameterDirection.Input
            cmdSql.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction() = ParameterDirection.Input

            cmdSql.Parameters("@Opr").Value() = objConvertToDBValue(objSendCourtTypeData.strOpr)
            ' Every declared parameter is given a value here. A parameter left with no value at
            ' all is not sent by SqlClient.
            cmdSql.Parameters("@LocationCode").Value() = objConvertToDBValue(Nothing)
            cmdSql.Parameters("@LocationName").Value() = objConvertToDBValue(Nothing)
            cmdSql.Parameters("@CreatedBy").Value() = objConvertToDBValue(Nothing)
            cmdSql.Parameters("@LastUpdatedBy").Value() = objConvertToDBValue(Nothing)
            cmdSql.Parameters("@LastUpdatedDate").Value() = objConvertToDBValue(Nothing)
            cmdSql.Parameters("@Active").Value() = objConvertToDBValue(Nothing)

            Dim sdaAdapter As SqlDataAdapter = New SqlDataAdapter(cmdSql)
            sdaAdapter.Fill(dsTables)
            For Each dr As DataRow In dsTables.Tables(0).Rows
                Dim objBase As New LookupData()
                ' The procedure must return columns with exactly these names, or the row lookup
                ' throws and the call returns Nothing.
                objBase.intLookupId = intConvertToInt64(dr("intLookupId"))
                objBase.strLookupText = strConvertToString(dr("strLookupText"))

                objList.Add(objBase)
            Next

            ' The list is empty when the procedure returns no rows for that strOpr; Nothing comes
            ' back only after a logged error.
            Return objList
        Catch ex As Exception
            WriteError(ex)
            Return Nothing
        Finally
            connSql.Close()
        End Try
    End Function
    ''' <summary>
    ''' Sends one subscription to _Subscription_M_Operations (strOpr: Search by code or by party, Add, Update, Post,
    ''' Delete) and maps the returned rows, each with the procedure's message in strError. Nothing on error.
    ''' </summary>
    Public Shared Function Sql_Subscription_M_Trans(objSendSubscriptionData As Subscription_M_Data) As SerializableList(Of Subscription_M_Data)
        Dim connSql As New SqlConnection()
        ' Like every method in this class, this one connects with the global connection string. It
        ' therefore works in whichever database that setting names when this line runs.
        connSql.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim cmdSql As SqlCommand = New SqlCommand()
        Dim dsTables As New DataSet()
        ' Same pattern as the client-office list: the code, the office, the active flag and the
        ' error message.
        Dim objList As New SerializableList(Of Subscription_M_Data)("intSubscriptionCode", "strOfficeCode", "intActive", "strError")

        Try
            connSql.Open()
            cmdSql.CommandText() = "_Subscription_M_Operations"
            cmdSql.CommandType = CommandType.StoredProcedure
            cmdSql.Connection = connSql
            ' Each parameter is added and valued in one step. Direction is left at SqlParameter's
            ' default, Input, which matches the explicit Input settings in the methods above.
            cmdSql.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Value() = objConvertToDBValue(objSendSubscriptionData.strOpr)
            cmdSql.Parameters.Add(New SqlParameter("@SubscriptionCode", SqlDbType.Int)).Value() = objConvertToDBValue(objSendSubscriptionData.intSubscriptionCode)
            cmdSql.Parameters.Add(New SqlParameter("@OfficeCode", SqlDbType.NVarChar)).Value() = objConvertToDBValue(objSendSubscriptionData.strOfficeCode)
            ' The party code is sent from intPartynCode and read back from the PartyCode column
            ' below.
            cmdSql.Parameters.Add(New SqlParameter("@PartyCode", SqlDbType.Int)).Value() = objConvertToDBValue(objSendSubscriptionData.intPartynCode)
            cmdSql.Parameters.Add(New SqlParameter("@PlanCode", SqlDbType.Int)).Value() = objConvertToDBValue(objSendSubscriptionData.intPlanCode)
            cmdSql.Parameters.Add(New SqlParameter("@AgreedFees", SqlDbType.Decimal)).Value() = objConvertToDBValue(objSendSubscriptionData.dblAgreedFees)
            cmdSql.Parameters.Add(New SqlParameter("@Cycle", SqlDbType.Int)).Value() = objConvertToDBValue(objSendSubscriptionData.intCycle)
            ' Date.MinValue marks an unset date, since a Date field cannot hold Nothing. Year 1
            ' also lies before 1753, the earliest year SQL Server's datetime type accepts, so
            ' DBNull is sent instead.
            cmdSql.Parameters.Add(New SqlParameter("@StartDate", SqlDbType.DateTime)).Value() = If(objSendSubscriptionData.dtmStartDate = Date.MinValue, DBNull.Value, CObj(objSendSubscriptionData.dtmStartDate))
            cmdSql.Parameters.Add(New SqlParameter("@EndDate", SqlDbType.DateTime)).Value() = If(objSendSubscriptionData.dtmEndDate = Date.MinValue, DBNull.Value, CObj(objSendSubscriptionData.dtmEndDate))
            cmdSql.Parameters.Add(New SqlParameter("@MaxUsers", SqlDbType.Int)).Value() = objConvertToDBValue(objSendSubscriptionData.intMaxUsers)
            cmdSql.Parameters.Add(New SqlParameter("@MaxStorage", SqlDbType.Int)).Value() = objConvertToDBValue(objSendSubscriptionData.intMaxStorage)
            ' The online-storage flag goes out as @F_FTPOnline but is read back from the
            ' F_OnlineStorage column. Likewise @F_DBOnline pairs with F_OnlineDB, so parameter and
            ' column names do not match here.
            cmdSql.Parameters.Add(New SqlParameter("@F_FTPOnline", SqlDbType.Int)).Value() = objConvertToDBValue(objSendSubscriptionData.intF_FTPOnline)
            cmdSql.Parameters.Add(New SqlParameter("@F_DBOnline", SqlDbType.Int)).Value() = objConvertToDBValue(objSendSubscriptionData.intF_DBOnline)
            ' The connection string and FTP columns written here carry the same names that
            ' Sql_GetSubData reads into FeaturesData.
            cmdSql.Parameters.Add(New SqlParameter("@ConnString", SqlDbType.NVarChar)).Value() = objConvertToDBValue(objSendSubscriptionData.strConnectionString)
            cmdSql.Parameters.Add(New SqlParameter("@FTP_Address", SqlDbType.NVarChar)).Value() = objConvertToDBValue(objSendSubscriptionData.strFTP_Address)
            cmdSql.Parameters.Add(New SqlParameter("@FTP_UserName", SqlDbType.NVarChar)).Value() = objConvertToDBValue(objSendSubscriptionData.strFTP_UserName)
            cmdSql.Parameters.Add(New SqlParameter("@FTP_Password", SqlDbType.NVarChar)).Value() = objConvertToDBValue(objSendSubscriptionData.strFTP_Password)
            cmdSql.Parameters.Add(New SqlParameter("@Active", SqlDbType.Int)).Value() = objConvertToDBValue(objSendSubscriptionData.intActive)
            cmdSql.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Int)).Value() = objConvertToDBValue(objSendSubscriptionData.intCreatedBy)
            cmdSql.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Value() = objConvertToDBValue(objSendSubscriptionData.intLastUpdatedBy)

            Dim sdaAdapter As SqlDataAdapter = New SqlDataAdapter(cmdSql)
            sdaAdapter.Fill(dsTables)
            ' Each row becomes one item, whatever the operation, so the number of items depends
            ' only on what the procedure returns.
            For Each dr As DataRow In dsTables.Tables(0).Rows
                Dim objBase As New Subscription_M_Data()
                objBase.intSubscriptionCode = intConvertToInt64(dr("Sub_Code"))
                objBase.strOfficeCode = strConvertToString(dr("Office_Code"))
                objBase.intPartynCode = intConvertToInt64(dr("PartyCode"))
                objBase.intPlanCode = intConvertToInt64(dr("Plan_Code"))
                objBase.dblAgreedFees = dblConvertToDouble(dr("AgreedFees"))
                objBase.intCycle = intConvertToInt64(dr("Cycle"))
                ' If the converter gives no value for a database null, GetValueOrDefault yields
                ' Date's default, which equals Date.MinValue. An unset date read here is therefore
                ' sent back as DBNull when this object is passed in again.
                objBase.dtmStartDate = dtmConvertToDateTime(dr("F_Start")).GetValueOrDefault()
                objBase.dtmEndDate = dtmConvertToDateTime(dr("F_End")).GetValueOrDefault()
                objBase.intMaxUsers = intConvertToInt64(dr("F_MaxUsers"))
                objBase.intMaxStorage = intConvertToInt64(dr("F_MaxStorage"))
                objBase.intF_FTPOnline = intConvertToInt64(dr("F_OnlineStorage"))
                objBase.intF_DBOnline = intConvertToInt64(dr("F_OnlineDB"))
                objBase.strConnectionString = strConvertToString(dr("ConnString"))
                objBase.strFTP_Address = strConvertToString(dr("FTP_Address"))
                objBase.strFTP_UserName = strConvertToString(dr("FTP_UserName"))
                objBase.strFTP_Password = strConvertToString(dr("FTP_Password"))
                objBase.intActive = intConvertToInt64(dr("Active"))
                ' Each row carries the procedure's message for the requested operation, so a
                ' caller checks the result here rather than waiting for an exception.
                objBase.strError = strConvertToString(dr("strMessage"))
                objBase.strLastUpdatedBy = strConvertToString(dr("LastUpdatedByName"))
                ' The last-update date uses the same GetValueOrDefault fallback as the start and
                ' end dates.
                objBase.dtmLastUpdatedDate = dtmConvertToDateTime(dr("LastUpdatedDate")).GetValueOrDefault()
                objList.Add(objBase)
            Next

            Return objList
        Catch ex As Exception
            WriteError(ex)
            Return Nothing
        Finally
            connSql.Close()
        End Try
    End Function
    ''' <summary>
    ''' Reads (strOpr Select) or writes (Save) the plan of a subscription through _Plan_M_Operations: the features it
    ''' grants. Nothing on error.
    ''' </summary>
    Public Shared Function Sql_Plan_M_Trans(objSendPlanData As Plan_M_Data) As SerializableList(Of Plan_M_Data)
        Dim connSql As New SqlConnection()
        connSql.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim cmdSql As SqlCommand = New SqlCommand()
        Dim dsTables As New DataSet()
        Dim objList As New SerializableList(Of Plan_M_Data)("intSubscriptionCode", "strOfficeCode", "intActive", "strError")

        Try
            connSql.Open()
            cmdSql.CommandText() = "_Plan_M_Operations"
            cmdSql.CommandType = CommandType.StoredProcedure
            cmdSql.Connection = connSql
            ' The same thirteen parameters are sent whatever strOpr holds, so the procedure alone
            ' decides which of them it uses.
            cmdSql.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Value() = objConvertToDBValue(objSendPlanData.strOpr)
            ' The plan is identified by subscription code and plan code. No dates, office code or
            ' active flag are sent, yet all of them are read back from the returned rows.
            cmdSql.Parameters.Add(New SqlParameter("@SubscriptionCode", SqlDbType.Int)).Value() = objConvertToDBValue(objSendPlanData.intSubscriptionCode)
            cmdSql.Parameters.Add(New SqlParameter("@PlanCode", SqlDbType.Int)).Value() = objConvertToDBValue(objSendPlanData.intPlanCode)
            ' Each feature is an Int parameter named after its column. intF_CustomField is the
            ' only field whose name differs from its column, F_CustomFields.
            cmdSql.Parameters.Add(New SqlParameter("@F_Base", SqlDbType.Int)).Value() = objConvertToDBValue(objSendPlanData.intF_Base)
            cmdSql.Parameters.Add(New SqlParameter("@F_Work", SqlDbType.Int)).Value() = objConvertToDBValue(objSendPlanData.intF_Work)
            cmdSql.Parameters.Add(New SqlParameter("@F_CustomFields", SqlDbType.Int)).Value() = objConvertToDBValue(objSendPlanData.intF_CustomField)
            cmdSql.Parameters.Add(New SqlParameter("@F_Company", SqlDbType.Int)).Value() = objConvertToDBValue(objSendPlanData.intF_Company)
            cmdSql.Parameters.Add(New SqlParameter("@F_Income", SqlDbType.Int)).Value() = objConvertToDBValue(objSendPlanData.intF_Income)
            cmdSql.Parameters.Add(New SqlParameter("@F_Outcome", SqlDbType.Int)).Value() = objConvertToDBValue(objSendPlanData.intF_Outcome)
            cmdSql.Parameters.Add(New SqlParameter("@F_Collect", SqlDbType.Int)).Value() = objConvertToDBValue(objSendPlanData.intF_Collect)
            ' F_Payroll and F_Accounting, like F_Base, are not among the columns Sql_GetSubData
            ' maps into FeaturesData.
            cmdSql.Parameters.Add(New SqlParameter("@F_Payroll", SqlDbType.Int)).Value() = objConvertToDBValue(objSendPlanData.intF_Payroll)
            cmdSql.Parameters.Add(New SqlParameter("@F_Accounting", SqlDbType.Int)).Value() = objConvertToDBValue(objSendPlanData.intF_Accounting)
            cmdSql.Parameters.Add(New SqlParameter("@F_DocSearch", SqlDbType.Int)).Value() = objConvertToDBValue(objSendPlanData.intF_DocSearch)

            Dim sdaAdapter As SqlDataAdapter = New SqlDataAdapter(cmdSql)
            sdaAdapter.Fill(dsTables)
            ' Each returned row becomes one plan. The feature columns are read back as integers
            ' here, whereas Sql_GetSubData keeps its feature columns as strings.
            For Each dr As DataRow In dsTables.Tables(0).Rows
                Dim objBase As New Plan_M_Data()
                objBase.intSubscriptionCode = intConvertToInt64(dr("Sub_Code"))
                objBase.intPlanCode = intConvertToInt64(dr("Plan_Code"))
                objBase.strOfficeCode = strConvertToString(dr("Office_Code"))
                objBase.intF_Base = intConvertToInt64(dr("F_Base"))
                objBase.intF_Work = intConvertToInt64(dr("F_Work"))
                objBase.intF_CustomField = intConvertToInt64(dr("F_CustomFields"))
                objBase.intF_Company = intConvertToInt64(dr("F_Company"))
                objBase.intF_Income = intConvertToInt64(dr("F_Income"))
                objBase.intF_Outcome = intConvertToInt64(dr("F_Outcome"))
                objBase.intF_Collect = intConvertToInt64(dr("F_Collect"))
                objBase.intF_Payroll = intConvertToInt64(dr("F_Payroll"))
                objBase.intF_Accounting = intConvertToInt64(dr("F_Accounting"))
                objBase.intF_DocSearch = intConvertToInt64(dr("F_DocSearch"))
                ' The start and end dates come only from the rows, and an absent date falls back
                ' to Date's default as in the subscription mapping.
                objBase.dtmStartDate = dtmConvertToDateTime(dr("F_Start")).GetValueOrDefault()
                objBase.dtmEndDate = dtmConvertToDateTime(dr("F_End")).GetValueOrDefault()
                objBase.intActive = intConvertToInt64(dr("Active"))
                objList.Add(objBase)
            Next

            ' An empty list means the procedure returned no rows; Nothing means the call failed
            ' and the error was logged.
            Return objList
        Catch ex As Exception
            WriteError(ex)
            Return Nothing
        Finally
            connSql.Close()
        End Try
    End Function
End Class
