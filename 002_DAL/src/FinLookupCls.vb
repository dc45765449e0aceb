' Runs three read-only stored-procedure lookups that turn rows into lists of FinLookupData. Each
' shared function opens its own SqlConnection from the connection string on
' GlobalCls.objLicenseAndFearturs. It binds fields of the caller's FinLookupData as input
' parameters, fills a DataSet and maps each row of the first table into a new FinLookupData. Any
' exception inside the Try block is passed to ErrorHandlercls.WriteError, and the function returns
' Nothing instead of rethrowing. The Finally block closes the connection on every path, so no
' connection or other state is kept between calls.
Imports Common
Imports System.Data.SqlClient

Public Class FinLookupCls

    Public Shared Function Sql_FinLookup_Get(objSendFinLookupData As FinLookupData) As SerializableList(Of FinLookupData)
        Dim objcon As New SqlConnection
        ' This read happens before the Try block, so an exception while getting the connection
        ' string goes to the caller instead of being logged.
        objcon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim objcmd As New SqlCommand

        Dim objda As SqlDataAdapter
        Dim objds As New DataSet
        ' Unlike the other two methods, this list is built with an array of names passed to its
        ' constructor.
        Dim objReturnArr As New SerializableList(Of FinLookupData)(New String() {"intRateCode", "intActive", "strRateName", "strError"})
        Try
            ' Open sits inside the Try block, so a failed connection is logged and turns into a
            ' Nothing result. Close in Finally is still called, and closing a connection that
            ' never opened does not throw.
            objcon.Open()

            objcmd.CommandText = "_FinLookup_Get"
            objcmd.CommandType = CommandType.StoredProcedure
            objcmd.Connection = objcon
            ' The parameter names must match the stored procedure's own parameters. Values are
            ' assigned afterwards by looking each parameter up by name.
            objcmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objcmd.Parameters.Add(New SqlParameter("@PartyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            objcmd.Parameters.Add(New SqlParameter("@CaseMoneyRecord", SqlDbType.NVarChar)).Direction = ParameterDirection.Input

            ' Every request field goes through UtilConvertCls.objConvertToDBValue before binding,
            ' the same way in all three methods.
            objcmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendFinLookupData.strOpr)
            objcmd.Parameters("@PartyCode").Value = UtilConvertCls.objConvertToDBValue(objSendFinLookupData.intPartyCode)
            objcmd.Parameters("@CaseMoneyRecord").Value = UtilConvertCls.objConvertToDBValue(objSendFinLookupData.strCaseMoneyRecored)
            objda = New SqlDataAdapter(objcmd)
            ' The connection is already open, so Fill leaves it open; the Finally block closes it.
            objda.Fill(objds)

            ' Only the first result set is read. An empty table gives an empty list, while a
            ' missing table or column throws and ends in Nothing.
            For Each row As DataRow In objds.Tables(0).Rows
                Dim objFinLookupData As New FinLookupData
                objFinLookupData.strCaseName = UtilConvertCls.strConvertToString(row.Item("CaseName"))
                objFinLookupData.strCustomCaseName = UtilConvertCls.strConvertToString(row.Item("CaseCodeCustom"))

                objReturnArr.Add(objFinLookupData)

            Next

            ' The Finally block runs before this value reaches the caller.
            Return objReturnArr
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            ' Callers can tell a failure (Nothing) from a lookup with no matches (an empty list).
            Return Nothing
        Finally
            objcon.Close()
        End Try
    End Function

    Public Shared Function Sql_FinLookup_Get_RelatedCases_Contract_By_PartyCode(objSendFinLookupData As FinLookupData) As SerializableList(Of FinLookupData)
        Dim objcon As New SqlConnection
        objcon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim objcmd As New SqlCommand

        Dim objda As SqlDataAdapter
        Dim objds As New DataSet
        Dim objReturnArr As New SerializableList(Of FinLookupData)
        Try
            objcon.Open()

            objcmd.CommandText = "_lookup_GetCase_contract_By_PartyCode"
            objcmd.CommandType = CommandType.StoredProcedure
            objcmd.Connection = objcon
            objcmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objcmd.Parameters.Add(New SqlParameter("@PartyCode", SqlDbType.Int)).Direction = ParameterDirection.Input

            objcmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendFinLookupData.strOpr)
            objcmd.Parameters("@PartyCode").Value = UtilConvertCls.objConvertToDBValue(objSendFinLookupData.intPartyCode)

            objda = New SqlDataAdapter(objcmd)
            objda.Fill(objds)

            ' Columns are read by name. If the procedure renames or drops a column, row.Item
            ' throws and the whole call returns Nothing.
            For Each row As DataRow In objds.Tables(0).Rows
                Dim objFinLookupData As New FinLookupData

                objFinLookupData.intCaseID = UtilConvertCls.intConvertToInt64(row.Item("CaseID"))
                objFinLookupData.strCaseName = UtilConvertCls.strConvertToString(row.Item("CaseName"))
                objFinLookupData.intActive = UtilConvertCls.intConvertToInt64(row.Item("ContractCode"))
                objFinLookupData.strContractName = UtilConvertCls.strConvertToString(row.Item("ContractName"))
                objFinLookupData.strContractTypeName = UtilConvertCls.strConvertToString(row.Item("ContractTypeName"))
                objFinLookupData.intContractType = UtilConvertCls.intConvertToInt64(row.Item("ContractType"))
                objFinLookupData.intContractCode = UtilConvertCls.intConvertToInt64(row.Item("ContractCode"))
                ' Here the date comes from the column dtmDate, but the filtered variant reads the
                ' column MyDate. Each procedure's column names must stay in step with its own
                ' method.
                objFinLookupData.dtmDate = UtilConvertCls.dtmConvertToDateTime(row.Item("dtmDate"))
                objReturnArr.Add(objFinLookupData)

            Next

            Return objReturnArr
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            objcon.Close()
        End Try
    End Function

    Public Shared Function Sql_FinLookup_Get_RelatedCases_Contract_By_PartyCode_WithFilter(objSendFinLookupData As FinLookupData) As SerializableList(Of FinLookupData)
        Dim objcon As New SqlConnection
        objcon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim objcmd As New SqlCommand

        Dim objda As SqlDataAdapter
        Dim objds As New DataSet
        Dim objReturnArr As New SerializableList(Of FinLookupData)
        Try
            objcon.Open()

            objcmd.CommandText = "_lookup_GetCase_contract_By_PartyCode_With_Filter"
            objcmd.CommandType = CommandType.StoredProcedure
            objcmd.Connection = objcon

            objcmd.Parameters.Add(New SqlParameter("@SearchType", SqlDbType.Int)).Direction = ParameterDirection.Input
            objcmd.Parameters.Add(New SqlParameter("@Case_Location", SqlDbType.Int)).Direction = ParameterDirection.Input
            objcmd.Parameters.Add(New SqlParameter("@Case_Ctype", SqlDbType.Int)).Direction = ParameterDirection.Input
            objcmd.Parameters.Add(New SqlParameter("@Case_Serial", SqlDbType.Int)).Direction = ParameterDirection.Input
            objcmd.Parameters.Add(New SqlParameter("@Case_Year", SqlDbType.Int)).Direction = ParameterDirection.Input

            objcmd.Parameters.Add(New SqlParameter("@ContractType", SqlDbType.Int)).Direction = ParameterDirection.Input

            ' The date bounds are bound as DateTime, taken from dtmFromDate and dtmToDate on the
            ' request.
            objcmd.Parameters.Add(New SqlParameter("@DateFrom", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            objcmd.Parameters.Add(New SqlParameter("@DateTo", SqlDbType.DateTime)).Direction = ParameterDirection.Input

            objcmd.Parameters.Add(New SqlParameter("@PartyCode", SqlDbType.Int)).Direction = ParameterDirection.Input

            ' Each filter value comes from the matching request field, so a caller sets only the
            ' fields needed for its search.
            objcmd.Parameters("@SearchType").Value = UtilConvertCls.objConvertToDBValue(objSendFinLookupData.intSearchType)
            objcmd.Parameters("@Case_Location").Value = UtilConvertCls.objConvertToDBValue(objSendFinLookupData.intLocation)
            objcmd.Parameters("@Case_Ctype").Value = UtilConvertCls.objConvertToDBValue(objSendFinLookupData.intCourtType)
            objcmd.Parameters("@Case_Serial").Value = UtilConvertCls.objConvertToDBValue(objSendFinLookupData.intSerial)
            objcmd.Parameters("@Case_Year").Value = UtilConvertCls.objConvertToDBValue(objSendFinLookupData.intYear)
            objcmd.Parameters("@ContractType").Value = UtilConvertCls.objConvertToDBValue(objSendFinLookupData.intContractType)
            objcmd.Parameters("@DateFrom").Value = UtilConvertCls.objConvertToDBValue(objSendFinLookupData.dtmFromDate)
            objcmd.Parameters("@DateTo").Value = UtilConvertCls.objConvertToDBValue(objSendFinLookupData.dtmToDate)

            objcmd.Parameters("@PartyCode").Value = UtilConvertCls.objConvertToDBValue(objSendFinLookupData.intPartyCode)

            objda = New SqlDataAdapter(objcmd)
            objda.Fill(objds)

            For Each row As DataRow In objds.Tables(0).Rows
                Dim objFinLookupData As New FinLookupData

                objFinLookupData.intCaseID = UtilConvertCls.intConvertToInt64(row.Item("CaseID"))
                objFinLookupData.strCaseName = UtilConvertCls.strConvertToString(row.Item("CaseName"))
                objFinLookupData.intActive = UtilConvertCls.intConvertToInt64(row.Item("ContractCode"))
                objFinLookupData.strContractName = UtilConvertCls.strConvertToString(row.Item("ContractName"))
                objFinLookupData.strContractTypeName = UtilConvertCls.strConvertToString(row.Item("ContractTypeName"))
                objFinLookupData.intContractType = UtilConvertCls.intConvertToInt64(row.Item("ContractType"))
                objFinLookupData.intContractCode = UtilConvertCls.intConvertToInt64(row.Item("ContractCode"))
                ' The procedure's TotalRecords column is copied onto every item, so a caller can
                ' read the count from any item in the list.
                objFinLookupData.intTotlaRecoreds = UtilConvertCls.intConvertToInt64(row.Item("TotalRecords"))
                objFinLookupData.dtmDate = UtilConvertCls.dtmConvertToDateTime(row.Item("MyDate"))
                ' The four case-number parts are sent back on each item, using the same fields the
                ' request used as filters.
                objFinLookupData.intLocation = UtilConvertCls.intConvertToInt64(row.Item("Case_Location"))
                objFinLookupData.intCourtType = UtilConvertCls.intConvertToInt64(row.Item("Case_Ctype"))
                objFinLookupData.intSerial = UtilConvertCls.intConvertToInt64(row.Item("Case_Serial"))
                objFinLookupData.intYear = UtilConvertCls.intConvertToInt64(row.Item("Case_Year"))
                ' This fills strCaseMoneyRecored, the field that Sql_FinLookup_Get sends as
                ' @CaseMoneyRecord.
                objFinLookupData.strCaseMoneyRecored = UtilConvertCls.strConvertToString(row.Item("CaseMoneyRecord"))

                objReturnArr.Add(objFinLookupData)

            Next

            Return objReturnArr
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            ' The connection is closed here whether the lookup returned a list or failed.
            objcon.Close()
        End Try
    End Function

End Class
