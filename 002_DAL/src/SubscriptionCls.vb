Imports System.Data.SqlClient
Imports Common

''' <summary>
''' Reads subscription data from the central database and runs client-office and lookup operations
''' against the office database.
''' </summary>
Public Class SubscriptionCls

    ''' <summary>
    ''' Returns one FeaturesData per row for the office code. Returns an empty list when nothing
    ''' matches, and Nothing on any error, so callers must tell the two apart.
    ''' </summary>
    Public Shared Function Sql_GetSubData(objBaseExpData As FeaturesData) As List(Of FeaturesData)
        Dim connSql As New SqlConnection()
        ' Uses a fixed connection because the office's own connection string is one of the columns
        ' this call reads.
        connSql.ConnectionString = "Data Source=203.0.113.10;Network Library=DBMSSOCN;Initial Catalog=example_HQ;User ID=example_user;Password=YOUR_PASSWORD"
        Dim cmdSql As SqlCommand = New SqlCommand()
        Dim dsTables As New DataSet()
        Dim objList As New List(Of FeaturesData)
        Try
            connSql.Open()

            cmdSql.CommandText() = "GetClientSubData "
            cmdSql.CommandType = CommandType.StoredProcedure
            cmdSql.Connection = connSql
            cmdSql.Parameters.Add(New SqlParameter("@OfficeCode", SqlDbType.NVarChar)).Direction() = ParameterDirection.Input
            cmdSql.Parameters("@OfficeCode").Value() = objConvertToDBValue(objBaseExpData.OfficeCode)

            Dim sdaAdapter As SqlDataAdapter = New SqlDataAdapter(cmdSql)
            ' Only the first result set is read. If the procedure returns none, the Tables(0)
            ' access throws and the call returns Nothing.
            sdaAdapter.Fill(dsTables)

            For Each dr As DataRow In dsTables.Tables(0).Rows
                Dim objBase As New FeaturesData
                objBase.SubscriptionCode = strConvertToString(dr("Sub_Code"))
                objBase.OfficeCode = strConvertToString(dr("Office_Code"))
                objBase.FDocSearch = strConvertToString(dr("F_DocSearch"))
                objBase.FTpSizeLimitation = strConvertToString(dr("F_MaxStorage"))
                objBase.FOnlineFTP = strConvertToString(dr("F_OnlineStorage"))
                objBase.FOnlineDB = strConvertToString(dr("F_OnlineDB"))
                objBase.MaxUsersAllowed = strConvertToString(dr("F_MaxUsers"))
                objBase.ConnString = strConvertToString(dr("ConnString"))
                objBase.myDataBaseName = strConvertToString(dr("myDataBaseName"))
                objBase.FTP_Address = strConvertToString(dr("FTP_Address"))
                objBase.FTP_UserName = strConvertToString(dr("FTP_UserName"))
                objBase.FTP_Password = strConvertToString(dr("FTP_Password"))
                objBase.FTP_Port = strConvertToString(dr("FTP_Port"))

                objBase.dtmStart = dtmConvertToDateTime(dr("F_Start"))
                objBase.dtmEnd = dtmConvertToDateTime(dr("F_End"))
                ' Days from today's midnight to the end date. For example, an end of the 10th at
                ' midnight, read on the 1st, gives 9. It goes negative after expiry and can be
                ' fractional if the end date carries a time.
                objBase.RemainDays = (objBase.dtmEnd - Date.Now.Date).TotalDays.ToString
                ' Length of the subscription. A start on the 1st and an end on the 31st give 30.
                objBase.TotalDays = (objBase.dtmEnd - objBase.dtmStart).TotalDays.ToString
                objBase.blnActive = intConvertToInt64(dr("Active"))

                objBase.FWork = strConvertToString(dr("F_Work"))
                objBase.FCaseCustom = strConvertToString(dr("F_CustomFields"))
                objBase.FDashBoard = strConvertToString(dr("F_DashBoard"))
                objBase.FCompany = strConvertToString(dr("F_Company"))
                objBase.FIN = strConvertToString(dr("F_Income"))
                objBase.FOUT = strConvertToString(dr("F_Outcome"))
                objBase.FCollect = strConvertToString(dr("F_Collect"))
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
    Public Shared Function Sql_Clocation_Trans(objSendCLocationData As ClientOfficeData) As SerializableList(Of ClientOfficeData)
        Dim connSql As New SqlConnection()
        ' Targets the office database named by the loaded subscription, so that data must be
        ' loaded before this call.
        connSql.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim cmdSql As SqlCommand = New SqlCommand()
        Dim dsTables As New DataSet()
        Dim objList As New SerializableList(Of CLocationData)("intCLocationCode", "intActive", "strCLocationName", "strError")

        Try
            connSql.Open()
            cmdSql.CommandText() = "_ClientOffices_Operations"
            cmdSql.CommandType = CommandType.StoredProcedure
            cmdSql.Connection = connSql
            cmdSql.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction() = ParameterDirection.Input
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
                Dim objBase As New CLocationData()
                objBase.intCLocationCode = intConvertToInt64(dr("LocationCode"))
                objBase.intActive = intConvertToInt64(dr("Active"))
                objBase.strCLocationName = strConvertToString(dr("LocationName"))
                objBase.strError = strConvertToString(dr("strMessage"))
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
    Public Shared Function Sql_Ctype_Lookup(objSendCourtTypeData As LookupData) As SerializableList(Of LookupData)
        Dim connSql As New SqlConnection()
        connSql.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim cmdSql As SqlCommand = New SqlCommand()
        Dim dsTables As New DataSet()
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

            Return objList
        Catch ex As Exception
            WriteError(ex)
            Return Nothing
        Finally
            connSql.Close()
        End Try
    End Function
End Class
