' Wraps SQL Server stored procedures for tax records, service records and several id/text lookup
' lists as shared functions of VoucherCls. Every function opens its own SqlConnection with the
' connection string in GlobalCls.objLicenseAndFearturs and binds fields of the passed data object
' as procedure parameters through UtilConvertCls.objConvertToDBValue. It then fills a DataSet and
' turns each row of the first result table into a new data object added to a SerializableList. No
' state is kept between calls. On any exception the error goes to ErrorHandlercls.WriteError and
' Nothing is returned, so callers must tell Nothing (failure) apart from an empty list (no rows).
Imports System.Data.SqlClient
Imports Common

Partial Public Class VoucherCls

    Public Shared Function Sql_Tax_Trans(ByVal objSendTaxData As TaxData) As SerializableList(Of TaxData)
        Dim oConn As New SqlConnection
        ' The connection string is read from the global object on every call, so a change to it
        ' takes effect on the next call without restarting anything here.
        oConn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim sqlCmd As New SqlCommand
        Dim sqlDataAdapter As SqlDataAdapter
        Dim SqlDatadSet As New DataSet
        Dim objDataRow As DataRow
        ' The list is built with the field names intTaxCode, intActive, strTaxName and strError.
        ' Fields set in the loop but not named here, such as dblTaxValue and dtmLastUpdateDate,
        ' are still assigned on each item.
        Dim objRetTaxList As New SerializableList(Of TaxData)("intTaxCode", _
                                                                                "intActive", _
                                                                                "strTaxName", _
                                                                                "strError")


        Try
            ' The connection is opened before Fill. SqlDataAdapter.Fill leaves a connection it
            ' found open still open, so the Close in Finally is what releases it.
            oConn.Open()
            sqlCmd.CommandText = "_Tax_Operations"
            sqlCmd.CommandType = CommandType.StoredProcedure
            sqlCmd.Connection = oConn
            ' All eight parameters are added and given values on every call whatever the
            ' operation, so the procedure always receives the full set. Each value goes through
            ' objConvertToDBValue rather than being assigned directly.
            sqlCmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            sqlCmd.Parameters.Add(New SqlParameter("@TaxCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            sqlCmd.Parameters.Add(New SqlParameter("@TaxName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            sqlCmd.Parameters.Add(New SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            sqlCmd.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            sqlCmd.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            sqlCmd.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            ' @TaxPerHour is declared Decimal with no precision or scale, but its value comes from
            ' dblTaxValue on the TaxData.
            sqlCmd.Parameters.Add(New SqlParameter("@TaxPerHour", SqlDbType.Decimal)).Direction = ParameterDirection.Input
            sqlCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendTaxData.strOpr)
            sqlCmd.Parameters("@TaxCode").Value = UtilConvertCls.objConvertToDBValue(objSendTaxData.intTaxCode)
            sqlCmd.Parameters("@TaxName").Value = UtilConvertCls.objConvertToDBValue(objSendTaxData.strTaxName)
            sqlCmd.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(objSendTaxData.intActive)
            sqlCmd.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendTaxData.intCreatedBy)
            sqlCmd.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendTaxData.intLastUpdatedBy)
            sqlCmd.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendTaxData.dtmLastUpdateDate)
            sqlCmd.Parameters("@TaxPerHour").Value = UtilConvertCls.objConvertToDBValue(objSendTaxData.dblTaxValue)
            sqlDataAdapter = New SqlDataAdapter(sqlCmd)
            ' Only Tables(0) is read afterwards. If the procedure returns no result set, Tables(0)
            ' throws, the Catch logs the error and the call returns Nothing rather than an empty
            ' list.
            sqlDataAdapter.Fill(SqlDatadSet)
            ' Every column named in this loop must exist in the result set; a missing one makes
            ' Item throw, and then the whole call returns Nothing even if earlier rows were
            ' already mapped.
            For Each objDataRow In SqlDatadSet.Tables(0).Rows
                Dim objRetTaxData As New TaxData
                objRetTaxData.intTaxCode = UtilConvertCls.intConvertToInt64(objDataRow.Item("TaxCode"))
                objRetTaxData.intActive = UtilConvertCls.intConvertToInt64(objDataRow.Item("Active"))
                objRetTaxData.strTaxName = UtilConvertCls.strConvertToString(objDataRow.Item("TaxName"))
                ' TaxPerHour is turned into text and then parsed by CDbl using the current
                ' culture, so a value such as 12.5 comes back as the Double 12.5. Text that cannot
                ' be parsed raises an exception, which fails the whole call through the Catch.
                objRetTaxData.dblTaxValue = CDbl(UtilConvertCls.strConvertToString(objDataRow.Item("TaxPerHour")))
                objRetTaxData.strError = UtilConvertCls.strConvertToString(objDataRow.Item("strMessage"))
                objRetTaxData.strLastUpdatedBy = UtilConvertCls.strConvertToString(objDataRow.Item("LastUpdatedByName"))
                objRetTaxData.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(objDataRow.Item("LastUpdatedDate"))
                objRetTaxList.Add(objRetTaxData)
            Next
            ' A result table with zero rows still reaches here and returns an empty list.
            Return objRetTaxList
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            ' The exception is not rethrown; Nothing is the only failure signal the caller gets.
            Return Nothing
        Finally
            ' Runs on both the success and failure paths, after the return value has been chosen;
            ' Close on a connection that never opened does not throw.
            oConn.Close()
        End Try
    End Function
    Public Shared Function Sql_SrvSUB_By_Category_Lookup(ByVal objSendCourtTypeData As LookupData) As SerializableList(Of LookupData)
        Dim oConn As New SqlConnection
        oConn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim sqlCmd As New SqlCommand
        Dim sqlDataAdapter As SqlDataAdapter
        Dim SqlDatadSet As New DataSet
        Dim objDataRow As DataRow
        Dim objRetCourtTypeDataList As New SerializableList(Of LookupData)("intLookupId", _
                                                                           "strLookupText")


        Try
            oConn.Open()
            sqlCmd.CommandText = "_GetServices_SubCategory_Lookup"
            sqlCmd.CommandType = CommandType.StoredProcedure
            sqlCmd.Connection = oConn
            sqlCmd.Parameters.Add(New SqlParameter("@SrvCategory", SqlDbType.Int)).Direction = ParameterDirection.Input
            ' intFirstParam is the only field of the argument that is sent; other fields of the
            ' LookupData are not passed to the procedure.
            sqlCmd.Parameters("@SrvCategory").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.intFirstParam)
            sqlDataAdapter = New SqlDataAdapter(sqlCmd)
            sqlDataAdapter.Fill(SqlDatadSet)
            ' Rows are added in the order the procedure returns them; no sorting or de-duplication
            ' happens here.
            For Each objDataRow In SqlDatadSet.Tables(0).Rows
                Dim objRetCourtTypeData As New LookupData
                objRetCourtTypeData.intLookupId = UtilConvertCls.intConvertToInt64(objDataRow.Item("intLookupId"))
                objRetCourtTypeData.strLookupText = UtilConvertCls.strConvertToString(objDataRow.Item("strLookupText"))
                objRetCourtTypeDataList.Add(objRetCourtTypeData)

            Next
            Return objRetCourtTypeDataList
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            oConn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Runs _GetServicesCategory_Lookup with no procedure parameters and returns its rows as
    ''' id/text LookupData pairs, using the same mapping and failure handling as the other lookups.
    ''' </summary>
    Public Shared Function Sql_SrvCategory_Lookup(ByVal objSendCourtTypeData As LookupData) As SerializableList(Of LookupData)
        Dim oConn As New SqlConnection
        oConn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim sqlCmd As New SqlCommand
        Dim sqlDataAdapter As SqlDataAdapter
        Dim SqlDatadSet As New DataSet
        Dim objDataRow As DataRow
        Dim objRetCourtTypeDataList As New SerializableList(Of LookupData)("intLookupId", _
                                                                           "strLookupText")


        Try
            oConn.Open()
            sqlCmd.CommandText = "_GetServicesCategory_Lookup"
            sqlCmd.CommandType = CommandType.StoredProcedure
            sqlCmd.Connection = oConn
            ' The command carries no parameters, so the procedure gets none and returns its full
            ' category list.
            sqlDataAdapter = New SqlDataAdapter(sqlCmd)
            sqlDataAdapter.Fill(SqlDatadSet)
            For Each objDataRow In SqlDatadSet.Tables(0).Rows
                Dim objRetCourtTypeData As New LookupData
                objRetCourtTypeData.intLookupId = UtilConvertCls.intConvertToInt64(objDataRow.Item("intLookupId"))
                objRetCourtTypeData.strLookupText = UtilConvertCls.strConvertToString(objDataRow.Item("strLookupText"))
                objRetCourtTypeDataList.Add(objRetCourtTypeData)

            Next
            Return objRetCourtTypeDataList
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            oConn.Close()
        End Try
    End Function
    Public Shared Function Sql_Srv_By_Category_Lookup(ByVal objSendCourtTypeData As LookupData) As SerializableList(Of LookupData)
        Dim oConn As New SqlConnection
        oConn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim sqlCmd As New SqlCommand
        Dim sqlDataAdapter As SqlDataAdapter
        Dim SqlDatadSet As New DataSet
        Dim objDataRow As DataRow
        Dim objRetCourtTypeDataList As New SerializableList(Of LookupData)("intLookupId", _
                                                                           "strLookupText")


        Try
            oConn.Open()
            sqlCmd.CommandText = "_GetServices_By_Category_Lookup"
            sqlCmd.CommandType = CommandType.StoredProcedure
            sqlCmd.Connection = oConn
            sqlCmd.Parameters.Add(New SqlParameter("@SrvCategory", SqlDbType.Int)).Direction = ParameterDirection.Input
            sqlCmd.Parameters("@SrvCategory").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.intFirstParam)
            sqlDataAdapter = New SqlDataAdapter(sqlCmd)
            sqlDataAdapter.Fill(SqlDatadSet)
            For Each objDataRow In SqlDatadSet.Tables(0).Rows
                Dim objRetCourtTypeData As New LookupData
                objRetCourtTypeData.intLookupId = UtilConvertCls.intConvertToInt64(objDataRow.Item("intLookupId"))
                objRetCourtTypeData.strLookupText = UtilConvertCls.strConvertToString(objDataRow.Item("strLookupText"))
                ' dblValue is filled from the TheValue column, the same column Sql_Service_Trans
                ' writes through its @TheValue parameter.
                objRetCourtTypeData.dblValue = UtilConvertCls.dblConvertToDouble(objDataRow.Item("TheValue"))
                ' Calculate_Type is converted with dblConvertToDouble before being stored in
                ' objLookupExtraValue, so code reading it back gets the result of that Double
                ' conversion.
                objRetCourtTypeData.objLookupExtraValue = UtilConvertCls.dblConvertToDouble(objDataRow.Item("Calculate_Type"))

                objRetCourtTypeDataList.Add(objRetCourtTypeData)

            Next
            Return objRetCourtTypeDataList
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            oConn.Close()
        End Try
    End Function
    Public Shared Function Sql_Accounts_Lookup(ByVal objSendCourtTypeData As LookupData) As SerializableList(Of LookupData)
        Dim oConn As New SqlConnection
        oConn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim sqlCmd As New SqlCommand
        Dim sqlDataAdapter As SqlDataAdapter
        Dim SqlDatadSet As New DataSet
        Dim objDataRow As DataRow
        Dim objRetCourtTypeDataList As New SerializableList(Of LookupData)("intLookupId", _
                                                                           "strLookupText")


        Try
            oConn.Open()
            sqlCmd.CommandText = "_GetAccount_Lookup"
            sqlCmd.CommandType = CommandType.StoredProcedure
            sqlCmd.Connection = oConn
            ' @IsEnglish is declared as Int rather than Bit, so the integer in intFirstParam is
            ' sent unchanged for the procedure to interpret.
            sqlCmd.Parameters.Add(New SqlParameter("@IsEnglish", SqlDbType.Int)).Direction = ParameterDirection.Input
            sqlCmd.Parameters("@IsEnglish").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.intFirstParam)
            sqlDataAdapter = New SqlDataAdapter(sqlCmd)
            sqlDataAdapter.Fill(SqlDatadSet)
            For Each objDataRow In SqlDatadSet.Tables(0).Rows
                Dim objRetCourtTypeData As New LookupData
                objRetCourtTypeData.intLookupId = UtilConvertCls.intConvertToInt64(objDataRow.Item("intLookupId"))
                objRetCourtTypeData.strLookupText = UtilConvertCls.strConvertToString(objDataRow.Item("strLookupText"))
                objRetCourtTypeDataList.Add(objRetCourtTypeData)

            Next
            Return objRetCourtTypeDataList
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            oConn.Close()
        End Try
    End Function
    Public Shared Function Sql_Accounts_LeveltwoThree_Lookup(ByVal objSendCourtTypeData As LookupData) As SerializableList(Of LookupData)
        Dim oConn As New SqlConnection
        oConn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim sqlCmd As New SqlCommand
        Dim sqlDataAdapter As SqlDataAdapter
        Dim SqlDatadSet As New DataSet
        Dim objDataRow As DataRow
        Dim objRetCourtTypeDataList As New SerializableList(Of LookupData)("intLookupId", _
                                                                           "strLookupText")


        Try
            oConn.Open()
            sqlCmd.CommandText = "_GetAccount_groupTwoThree_Lookup"
            sqlCmd.CommandType = CommandType.StoredProcedure
            sqlCmd.Connection = oConn
            sqlCmd.Parameters.Add(New SqlParameter("@IsEnglish", SqlDbType.Int)).Direction = ParameterDirection.Input
            sqlCmd.Parameters("@IsEnglish").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.intFirstParam)
            sqlDataAdapter = New SqlDataAdapter(sqlCmd)
            sqlDataAdapter.Fill(SqlDatadSet)
            ' Mapping matches Sql_Accounts_Lookup: only intLookupId and strLookupText are read, so
            ' any extra columns the procedure returns are ignored.
            For Each objDataRow In SqlDatadSet.Tables(0).Rows
                Dim objRetCourtTypeData As New LookupData
                objRetCourtTypeData.intLookupId = UtilConvertCls.intConvertToInt64(objDataRow.Item("intLookupId"))
                objRetCourtTypeData.strLookupText = UtilConvertCls.strConvertToString(objDataRow.Item("strLookupText"))
                objRetCourtTypeDataList.Add(objRetCourtTypeData)

            Next
            Return objRetCourtTypeDataList
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            oConn.Close()
        End Try
    End Function


    Public Shared Function Sql_Service_Trans(ByVal objSendServiceData As ServiceData) As SerializableList(Of ServiceData)
        Dim oConn As New SqlConnection
        oConn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim sqlCmd As New SqlCommand
        Dim sqlDataAdapter As SqlDataAdapter
        Dim SqlDatadSet As New DataSet
        Dim objDataRow As DataRow
        ' As with the tax list, only four field names are given to the list; the other ServiceData
        ' fields are still assigned in the loop.
        Dim objRetServiceList As New SerializableList(Of ServiceData)("intSrv_Code", _
                                                                       "intActive", _
                                                                       "strServiceName", _
                                                                       "strError")

        Try
            oConn.Open()
            sqlCmd.CommandText = "_Services_Operations"
            sqlCmd.CommandType = CommandType.StoredProcedure
            sqlCmd.Connection = oConn

            ' All twelve parameters are added and given values on every call, so the procedure
            ' receives the full service record whatever the operation.
            sqlCmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            ' Both the sub code and the service code are sent; both are also read back from each
            ' returned row.
            sqlCmd.Parameters.Add(New SqlParameter("@Srv_Sub_Code", SqlDbType.Int)).Direction = ParameterDirection.Input
            sqlCmd.Parameters.Add(New SqlParameter("@Srv_Code", SqlDbType.Int)).Direction = ParameterDirection.Input
            sqlCmd.Parameters.Add(New SqlParameter("@Srv_Desc", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            sqlCmd.Parameters.Add(New SqlParameter("@Acc_Code", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            sqlCmd.Parameters.Add(New SqlParameter("@Acc_Code_To", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            sqlCmd.Parameters.Add(New SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            sqlCmd.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            sqlCmd.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            sqlCmd.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            sqlCmd.Parameters.Add(New SqlParameter("@Calculate_Type", SqlDbType.Int)).Direction = ParameterDirection.Input
            sqlCmd.Parameters.Add(New SqlParameter("@TheValue", SqlDbType.Decimal)).Direction = ParameterDirection.Input

            sqlCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendServiceData.strOpr)
            sqlCmd.Parameters("@Srv_Sub_Code").Value = UtilConvertCls.objConvertToDBValue(objSendServiceData.intSubCode)
            sqlCmd.Parameters("@Srv_Code").Value = UtilConvertCls.objConvertToDBValue(objSendServiceData.intServiceCode)
            sqlCmd.Parameters("@Srv_Desc").Value = UtilConvertCls.objConvertToDBValue(objSendServiceData.strServiceName)
            ' Both account codes are bound to NVarChar parameters, so whatever objConvertToDBValue
            ' returns for the dbl fields is sent as text.
            sqlCmd.Parameters("@Acc_Code").Value = UtilConvertCls.objConvertToDBValue(objSendServiceData.dblAccountCode)
            sqlCmd.Parameters("@Acc_Code_To").Value = UtilConvertCls.objConvertToDBValue(objSendServiceData.dblAccountCode_Aganist)
            sqlCmd.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(objSendServiceData.intActive)
            sqlCmd.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendServiceData.intCreatedBy)
            sqlCmd.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendServiceData.intLastUpdatedBy)
            sqlCmd.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendServiceData.dtmLastUpdateDate)
            ' intCalcutalte_Type goes to @Calculate_Type, the column Sql_Srv_By_Category_Lookup
            ' later reads into objLookupExtraValue.
            sqlCmd.Parameters("@Calculate_Type").Value = UtilConvertCls.objConvertToDBValue(objSendServiceData.intCalcutalte_Type)
            ' @TheValue is Decimal with no precision or scale set, and is filled from dblValue.
            sqlCmd.Parameters("@TheValue").Value = UtilConvertCls.objConvertToDBValue(objSendServiceData.dblValue)


            sqlDataAdapter = New SqlDataAdapter(sqlCmd)
            sqlDataAdapter.Fill(SqlDatadSet)
            For Each objDataRow In SqlDatadSet.Tables(0).Rows
                Dim objRetServiceData As New ServiceData
                objRetServiceData.intSubCode = UtilConvertCls.intConvertToInt64(objDataRow.Item("Srv_Sub_Code"))
                objRetServiceData.intServiceCode = UtilConvertCls.intConvertToInt64(objDataRow.Item("Srv_Code"))
                objRetServiceData.intActive = UtilConvertCls.intConvertToInt64(objDataRow.Item("Active"))
                objRetServiceData.strServiceName = UtilConvertCls.strConvertToString(objDataRow.Item("Srv_Desc"))
                ' Both account codes are read back with intConvertToInt64 although they were sent
                ' as NVarChar, so dblAccountCode and dblAccountCode_Aganist receive the
                ' whole-number result of that conversion.
                objRetServiceData.dblAccountCode = UtilConvertCls.intConvertToInt64(objDataRow.Item("Acc_Code"))
                objRetServiceData.dblAccountCode_Aganist = UtilConvertCls.intConvertToInt64(objDataRow.Item("Acc_Code_To"))
                objRetServiceData.intCalcutalte_Type = UtilConvertCls.intConvertToInt64(objDataRow.Item("Calculate_Type"))
                ' TheValue is read here with UtilConvertCls.dtmConvertToDouble, whereas
                ' Sql_Srv_By_Category_Lookup reads the same column name with dblConvertToDouble.
                objRetServiceData.dblValue = UtilConvertCls.dtmConvertToDouble(objDataRow.Item("TheValue"))
                ' ACC_Desc and ACC_Desc_To are returned by the procedure but not sent to it; they
                ' are read only from the result.
                objRetServiceData.strAccount_Desc = UtilConvertCls.strConvertToString(objDataRow.Item("ACC_Desc"))
                objRetServiceData.strAccount_To_Desc = UtilConvertCls.strConvertToString(objDataRow.Item("ACC_Desc_To"))
                ' strMessage comes back on every row, so a caller checking strError should look at
                ' each returned item, not just the first.
                objRetServiceData.strError = UtilConvertCls.strConvertToString(objDataRow.Item("strMessage"))
                objRetServiceData.strLastUpdatedBy = UtilConvertCls.strConvertToString(objDataRow.Item("LastUpdatedByName"))
                objRetServiceData.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(objDataRow.Item("LastUpdatedDate"))
                objRetServiceList.Add(objRetServiceData)
            Next
            ' An empty result table gives an empty list here, not Nothing.
            Return objRetServiceList
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            ' As in the other functions, the exception is logged and swallowed; the caller sees
            ' only Nothing.
            Return Nothing
        Finally
            ' Closes the connection whether the call succeeded or failed, because Fill was given
            ' an already-open connection and does not close it.
            oConn.Close()
        End Try
    End Function

End Class
