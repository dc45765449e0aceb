' Wraps four SQL Server stored procedures that change or read the parties attached to an alert and
' to its calendar counterpart, each a shared function that takes an AlertPartyData as both request
' and filter. Every function builds its own connection from the global connection string and opens
' it. It then sends typed input parameters converted through UtilConvertCls.objConvertToDBValue,
' fills a DataSet, and closes the connection in Finally. The two Trans functions only execute and
' hand back an empty list, while the two ByAlertCode readers map the first result table into new
' AlertPartyData items. Errors go to ErrorHandlercls.WriteError in every function, but the Trans
' and reader pairs return different things when that happens.
Imports System.Data
Imports System.Data.SqlClient
Imports Common


Public Class AlertCls
    ''' <summary>
    ''' Sends strOpr along with the alert, party, party type, user and email fields. Nothing is read
    ''' from the result, so a successful call returns an empty list, and callers can only tell
    ''' success from failure by whether the result is Nothing.
    ''' </summary>
    Public Shared Function Sql_Alert_Party_Trans(objSendAlertPartyData As AlertPartyData) As SerializableList(Of AlertPartyData)
        Dim sqlConncetion As New SqlConnection

        ' The connection string is read on each call and outside the Try, so
        ' GlobalCls.objLicenseAndFearturs must be set before any function here runs; if reading it
        ' fails, that exception reaches the caller instead of being logged.
        sqlConncetion.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString

        Dim sqlCmd As New SqlCommand
        Dim sqlAdapter As SqlDataAdapter
        Dim ds As New DataSet
        Dim DataList As New SerializableList(Of AlertPartyData)

        ' Failures are logged and not rethrown, so the caller never sees the exception: it gets
        ' Nothing back instead of a list.
        Try
            sqlConncetion.Open()

            sqlCmd.CommandText = "_AlertParty_Operations"
            sqlCmd.CommandType = CommandType.StoredProcedure
            sqlCmd.Connection = sqlConncetion

            ' NVarChar parameters are added without a size, so SqlClient takes the size from the
            ' value assigned below.
            sqlCmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            sqlCmd.Parameters.Add(New SqlParameter("@AlertCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            sqlCmd.Parameters.Add(New SqlParameter("@AlertPartyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            sqlCmd.Parameters.Add(New SqlParameter("@AlertPartyType", SqlDbType.Int)).Direction = ParameterDirection.Input
            sqlCmd.Parameters.Add(New SqlParameter("@AlertUserCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            sqlCmd.Parameters.Add(New SqlParameter("@AlertPartyEmail", SqlDbType.NVarChar)).Direction = ParameterDirection.Input

            sqlCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendAlertPartyData.strOpr)
            sqlCmd.Parameters("@AlertCode").Value = UtilConvertCls.objConvertToDBValue(objSendAlertPartyData.intAlertCode)
            sqlCmd.Parameters("@AlertPartyCode").Value = UtilConvertCls.objConvertToDBValue(objSendAlertPartyData.intPartyCode)
            sqlCmd.Parameters("@AlertPartyType").Value = UtilConvertCls.objConvertToDBValue(objSendAlertPartyData.intPartyTypeCode)
            sqlCmd.Parameters("@AlertUserCode").Value = UtilConvertCls.objConvertToDBValue(objSendAlertPartyData.intUserCode)
            sqlCmd.Parameters("@AlertPartyEmail").Value = UtilConvertCls.objConvertToDBValue(objSendAlertPartyData.strPartyEmail)

            sqlAdapter = New SqlDataAdapter(sqlCmd)
            ' Fill runs the procedure on the connection that is already open; the DataSet it fills
            ' is not read afterwards.
            sqlAdapter.Fill(ds)

            Return DataList
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            ' Close runs on every path, including when Open itself failed, because closing a
            ' SqlConnection that never opened does not throw.
            sqlConncetion.Close()
        End Try

    End Function
    ''' <summary>
    ''' Reads the parties for one alert. Only strOpr and intAlertCode of the argument are sent, and
    ''' every row of the first result table becomes a new AlertPartyData.
    ''' </summary>
    Public Shared Function Sql_Get_Alert_Party_ByAlertCode(objSendAlertPartyData As AlertPartyData) As SerializableList(Of AlertPartyData)
        Dim sqlConncetion As New SqlConnection

        sqlConncetion.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString

        Dim sqlCmd As New SqlCommand
        Dim sqlAdapter As SqlDataAdapter
        Dim ds As New DataSet
        Dim DataList As New SerializableList(Of AlertPartyData)

        Try
            sqlConncetion.Open()

            sqlCmd.CommandText = "_AlertParty_Get_By_AlertCode"
            sqlCmd.CommandType = CommandType.StoredProcedure
            sqlCmd.Connection = sqlConncetion

            sqlCmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            sqlCmd.Parameters.Add(New SqlParameter("@AlertCode", SqlDbType.Int)).Direction = ParameterDirection.Input

            sqlCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendAlertPartyData.strOpr)
            sqlCmd.Parameters("@AlertCode").Value = UtilConvertCls.objConvertToDBValue(objSendAlertPartyData.intAlertCode)


            sqlAdapter = New SqlDataAdapter(sqlCmd)
            sqlAdapter.Fill(ds)

            ' Tables(0) requires the procedure to return at least one result set. Each row must
            ' also carry the AlertCode, AlertUserCode, AlertPartyEmail, AlertPartyCode and
            ' PartyName columns, or Item throws into the Catch. intPartyTypeCode is never filled
            ' from the row.
            For Each row As DataRow In ds.Tables(0).Rows
                Dim objAlertPartyData As New AlertPartyData
                objAlertPartyData.intAlertCode = UtilConvertCls.intConvertToInt64(row.Item("AlertCode"))
                objAlertPartyData.intUserCode = UtilConvertCls.intConvertToInt64(row.Item("AlertUserCode"))
                objAlertPartyData.strPartyEmail = UtilConvertCls.strConvertToString(row.Item("AlertPartyEmail"))
                objAlertPartyData.intPartyCode = UtilConvertCls.intConvertToInt64(row.Item("AlertPartyCode"))
                objAlertPartyData.strPartyName = UtilConvertCls.strConvertToString(row.Item("PartyName"))
                objAlertPartyData.strPartyName = UtilConvertCls.strConvertToString(row.Item("PartyName"))

                DataList.Add(objAlertPartyData)
            Next

            Return DataList
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            ' Unlike the Trans functions, a failure returns the list built so far rather than
            ' Nothing. For example, if the procedure returns no result set, the call yields an
            ' empty list exactly as if the alert had no parties, so an error cannot be told apart
            ' from an empty result.
            Return DataList
        Finally
            sqlConncetion.Close()
        End Try
    End Function
    ''' <summary>
    ''' This is the calendar counterpart of Sql_Alert_Party_Trans. Party type and email are not
    ''' sent, so those fields of the argument have no effect here. Returns Nothing on failure.
    ''' </summary>
    Public Shared Function Sql_Calendar_Party_Trans(objSendAlertPartyData As AlertPartyData) As SerializableList(Of AlertPartyData)
        Dim sqlConncetion As New SqlConnection

        sqlConncetion.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString

        Dim sqlCmd As New SqlCommand
        Dim sqlAdapter As SqlDataAdapter
        Dim ds As New DataSet
        Dim DataList As New SerializableList(Of AlertPartyData)

        Try
            sqlConncetion.Open()

            sqlCmd.CommandText = "_CalendartParty_Operations"
            sqlCmd.CommandType = CommandType.StoredProcedure
            sqlCmd.Connection = sqlConncetion

            sqlCmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            sqlCmd.Parameters.Add(New SqlParameter("@AlertCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            sqlCmd.Parameters.Add(New SqlParameter("@AlertPartyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            sqlCmd.Parameters.Add(New SqlParameter("@AlertUserCode", SqlDbType.Int)).Direction = ParameterDirection.Input

            sqlCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendAlertPartyData.strOpr)
            sqlCmd.Parameters("@AlertCode").Value = UtilConvertCls.objConvertToDBValue(objSendAlertPartyData.intAlertCode)
            sqlCmd.Parameters("@AlertPartyCode").Value = UtilConvertCls.objConvertToDBValue(objSendAlertPartyData.intPartyCode)
            sqlCmd.Parameters("@AlertUserCode").Value = UtilConvertCls.objConvertToDBValue(objSendAlertPartyData.intUserCode)


            sqlAdapter = New SqlDataAdapter(sqlCmd)
            sqlAdapter.Fill(ds)

            ' As in the alert version, the filled DataSet is unused and a successful call yields
            ' an empty list.
            Return DataList
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            sqlConncetion.Close()
        End Try

    End Function
    ''' <summary>
    ''' Calendar counterpart of Sql_Get_Alert_Party_ByAlertCode, run against
    ''' _CalendarParty_Get_By_AlertCode. It sends the same two parameters, maps rows the same way,
    ''' and returns the partial list on failure.
    ''' </summary>
    Public Shared Function Sql_Get_Calendar_Party_ByAlertCode(objSendAlertPartyData As AlertPartyData) As SerializableList(Of AlertPartyData)
        Dim sqlConncetion As New SqlConnection

        sqlConncetion.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString

        Dim sqlCmd As New SqlCommand
        Dim sqlAdapter As SqlDataAdapter
        Dim ds As New DataSet
        Dim DataList As New SerializableList(Of AlertPartyData)

        Try
            sqlConncetion.Open()

            sqlCmd.CommandText = "_CalendarParty_Get_By_AlertCode"
            sqlCmd.CommandType = CommandType.StoredProcedure
            sqlCmd.Connection = sqlConncetion

            sqlCmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            sqlCmd.Parameters.Add(New SqlParameter("@AlertCode", SqlDbType.Int)).Direction = ParameterDirection.Input

            sqlCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendAlertPartyData.strOpr)
            sqlCmd.Parameters("@AlertCode").Value = UtilConvertCls.objConvertToDBValue(objSendAlertPartyData.intAlertCode)

            sqlAdapter = New SqlDataAdapter(sqlCmd)
            sqlAdapter.Fill(ds)

            ' The columns read here match the alert reader, so this procedure must also return
            ' AlertCode, AlertUserCode, AlertPartyEmail, AlertPartyCode and PartyName.
            For Each row As DataRow In ds.Tables(0).Rows
                Dim objAlertPartyData As New AlertPartyData
                objAlertPartyData.intAlertCode = UtilConvertCls.intConvertToInt64(row.Item("AlertCode"))
                objAlertPartyData.intUserCode = UtilConvertCls.intConvertToInt64(row.Item("AlertUserCode"))
                objAlertPartyData.strPartyEmail = UtilConvertCls.strConvertToString(row.Item("AlertPartyEmail"))
                objAlertPartyData.intPartyCode = UtilConvertCls.intConvertToInt64(row.Item("AlertPartyCode"))
                objAlertPartyData.strPartyName = UtilConvertCls.strConvertToString(row.Item("PartyName"))

                DataList.Add(objAlertPartyData)
            Next

            Return DataList
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return DataList
        Finally
            sqlConncetion.Close()
        End Try
    End Function


End Class
