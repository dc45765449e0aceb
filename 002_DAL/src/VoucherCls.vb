' Calls voucher-master stored procedures on SQL Server and turns each returned row into a
' VoucherMasteData object, collected in a SerializableList. Both methods follow the same path.
' They open a connection from the shared GlobalCls connection string, bind fields of the caller's
' VoucherMasteData as input parameters, and run the procedure through a data reader. Each row's
' columns are then copied into a new object by column name. Each row also gets a category label
' picked from its related-category code, and a text from TafqeetCls.MoneyTafqeet based on its
' VAmountATD column. Any exception is logged through ErrorHandlercls and becomes a Nothing result,
' and the Finally block closes the connection.
Imports Common

Partial Public Class VoucherCls


    '====================== Voucher Master =================================
#Region "Voucher Master"


    ''' <summary>
    ''' Sends the operation code in strOpr and 22 further fields of the given VoucherMasteData to
    ''' _Voucher_Master_Operations, and returns the rows it yields as new VoucherMasteData objects.
    ''' The input object is only read here, and the results are new instances built from the reader.
    ''' An empty list means the procedure returned no rows, while Nothing means an exception was
    ''' caught and logged, so callers have to test for both outcomes.
    ''' </summary>
    Public Shared Function Sql_InvoicMaster_Trans(ByVal objSendVoucherMasteData As VoucherMasteData) As SerializableList(Of VoucherMasteData)
        Dim objSqlConnection As New SqlClient.SqlConnection
        ' The connection string is read from shared global state at call time, so it has to be set
        ' before any call. This line sits outside Try, so if objLicenseAndFearturs is Nothing the
        ' exception reaches the caller instead of being logged.
        objSqlConnection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString

        Dim objSqlCommand As New SqlClient.SqlCommand

        Dim objDataReader As SqlClient.SqlDataReader
        Dim objDataSet As New DataSet
        ' The list is created before the query runs, so a procedure that yields no rows still
        ' produces an empty list rather than Nothing.
        Dim lstVoucherMasteData As New SerializableList(Of VoucherMasteData)("strVoucherNo")
        Dim objVoucherMasteData As VoucherMasteData
        Try
            objSqlConnection.Open()
            objSqlCommand.CommandText = "_Voucher_Master_Operations"
            objSqlCommand.CommandType = CommandType.StoredProcedure
            ' With CommandType.StoredProcedure, SqlClient binds the parameters below by name, so
            ' the order they are added in need not match the procedure's own declaration order.
            objSqlCommand.Connection = objSqlConnection
            '________________________________________________________________
            With objSqlCommand
                ' Each parameter is first added with only a name and SQL type, then looked up by
                ' name to receive its value. A name that differs between the two lists raises an
                ' exception at run time, which is logged and turns the result into Nothing.
                .Parameters.Add(New SqlClient.SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlClient.SqlParameter("@VoucherNo", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlClient.SqlParameter("@VDueDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlClient.SqlParameter("@VDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlClient.SqlParameter("@VDiscountType", SqlDbType.Int)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlClient.SqlParameter("@VDiscountRate", SqlDbType.Decimal)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlClient.SqlParameter("@VTaxCode", SqlDbType.Int)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlClient.SqlParameter("@VStatus", SqlDbType.Int)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlClient.SqlParameter("@Acc_Code", SqlDbType.Int)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlClient.SqlParameter("@VType", SqlDbType.Int)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlClient.SqlParameter("@PartyCode", SqlDbType.Decimal)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlClient.SqlParameter("@VNote", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlClient.SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlClient.SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlClient.SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlClient.SqlParameter("@VAmountATD", SqlDbType.Decimal)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlClient.SqlParameter("@VAmountBTD", SqlDbType.Decimal)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlClient.SqlParameter("@VDiscountAmount", SqlDbType.Decimal)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlClient.SqlParameter("@VTaxValue", SqlDbType.Decimal)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlClient.SqlParameter("@IsPosted", SqlDbType.Int)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlClient.SqlParameter("@FinCode", SqlDbType.Int)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlClient.SqlParameter("@RelatedCode", SqlDbType.Int)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlClient.SqlParameter("@RelatedCategoryCode", SqlDbType.Int)).Direction = ParameterDirection.Input


                ' Every value passes through UtilConvertCls.objConvertToDBValue, so that one
                ' conversion decides how unset fields reach the procedure. All 23 parameters are
                ' sent on each call, whatever strOpr holds.
                .Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.strOpr)
                .Parameters("@VoucherNo").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.strVoucherNo)
                .Parameters("@VDueDate").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.dtmVoucherDueDate)
                .Parameters("@VDate").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.dtmVoucherDate)
                .Parameters("@VDiscountType").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intDiscountType)
                .Parameters("@VDiscountRate").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.dblDiscountRate)
                .Parameters("@VTaxCode").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intTaxCode)
                .Parameters("@VStatus").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intVoucherStatus)
                .Parameters("@Acc_Code").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intVoucherAccount)
                .Parameters("@VType").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intVoucherType)
                .Parameters("@PartyCode").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intPartyCode)
                .Parameters("@VNote").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.strNote)
                .Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intCreatedBy)
                .Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intLastUpdatedBy)
                .Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.dtmLastUpdateDate)
                .Parameters("@VAmountATD").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.dblAmountATD)
                .Parameters("@VAmountBTD").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.dblAmountBTD)
                .Parameters("@VDiscountAmount").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.dblDiscountAmount)
                .Parameters("@VTaxValue").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.dblTaxValue)
                .Parameters("@IsPosted").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.blnPosted)
                .Parameters("@FinCode").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intFinancialYear)
                .Parameters("@RelatedCode").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intRelated_Code)
                .Parameters("@RelatedCategoryCode").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intRelated_Category)
            End With
            '__________________________________________________________
            '__________________________________________________________
            objDataReader = objSqlCommand.ExecuteReader
            ' Columns are read by name, so the result set has to contain every column named below.
            ' A missing column raises IndexOutOfRangeException, which is caught, logged and makes
            ' the whole call return Nothing, even if earlier rows were already read.
            While objDataReader.Read
                objVoucherMasteData = New VoucherMasteData
                objVoucherMasteData.strVoucherNo = UtilConvertCls.strConvertToString(objDataReader("VoucherNo"))
                objVoucherMasteData.dtmVoucherDueDate = UtilConvertCls.dtmConvertToDateTime(objDataReader("VDueDate"))
                objVoucherMasteData.dtmVoucherDate = UtilConvertCls.dtmConvertToDateTime(objDataReader("VDate"))
                objVoucherMasteData.intDiscountType = UtilConvertCls.intConvertToInt64(objDataReader("VDiscountType"))
                objVoucherMasteData.strDiscountType = UtilConvertCls.strConvertToString(objDataReader("VDiscountTypeName"))
                objVoucherMasteData.dblDiscountRate = UtilConvertCls.dtmConvertToDouble(objDataReader("VDiscountRate"))
                objVoucherMasteData.intVoucherStatus = UtilConvertCls.intConvertToInt64(objDataReader("VStatus"))
                objVoucherMasteData.intVoucherAccount = UtilConvertCls.intConvertToInt64(objDataReader("Acc_Code"))
                objVoucherMasteData.intVoucherType = UtilConvertCls.intConvertToInt64(objDataReader("VType"))
                objVoucherMasteData.intPartyCode = UtilConvertCls.intConvertToInt64(objDataReader("PartyCode"))
                objVoucherMasteData.strPartyName = UtilConvertCls.strConvertToString(objDataReader("PartyName"))
                objVoucherMasteData.strNote = UtilConvertCls.strConvertToString(objDataReader("VNote"))
                objVoucherMasteData.strVoucherStatus = UtilConvertCls.strConvertToString(objDataReader("VstatusName"))
                objVoucherMasteData.strVoucherType = UtilConvertCls.strConvertToString(objDataReader("VTypeName"))
                objVoucherMasteData.intTaxCode = UtilConvertCls.intConvertToInt64(objDataReader("VTaxCode"))
                objVoucherMasteData.dblTaxValue = UtilConvertCls.dblConvertToDouble(objDataReader("VTaxValue"))
                objVoucherMasteData.intLastUpdatedBy = UtilConvertCls.intConvertToInt64(objDataReader("LastUpdatedBy"))
                objVoucherMasteData.strLastUpdatedBy = UtilConvertCls.strConvertToString(objDataReader("LastUpdatedByName"))
                objVoucherMasteData.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(objDataReader("LastUpdatedDate"))
                objVoucherMasteData.dtmCreationDate = UtilConvertCls.dtmConvertToDateTime(objDataReader("CreationDate"))
                objVoucherMasteData.intCreatedBy = UtilConvertCls.intConvertToInt64(objDataReader("CreatedBy"))
                objVoucherMasteData.strCreatedBy = UtilConvertCls.strConvertToString(objDataReader("CreatedByByName"))
                ' Any nonzero IsPosted becomes True and zero becomes False, so a stored value of 2
                ' reads back as posted.
                objVoucherMasteData.blnPosted = UtilConvertCls.intConvertToInt64(objDataReader("IsPosted")) <> 0
                objVoucherMasteData.dblDiscountAmount = UtilConvertCls.dblConvertToDouble(objDataReader("VDiscountAmount"))
                objVoucherMasteData.dblAmountATD = UtilConvertCls.dblConvertToDouble(objDataReader("VAmountATD"))
                objVoucherMasteData.dblAmountBTD = UtilConvertCls.dblConvertToDouble(objDataReader("VAmountBTD"))
                ' V_Code is read only in this method; objects returned by the search method below
                ' keep intVoucherCode at its default.
                objVoucherMasteData.intVoucherCode = UtilConvertCls.intConvertToInt64(objDataReader("V_Code"))
                objVoucherMasteData.intRelated_Code = UtilConvertCls.intConvertToInt64(objDataReader("RelatedCode"))
                objVoucherMasteData.strtRelated_Name = UtilConvertCls.strConvertToString(objDataReader("RelatedName"))
                objVoucherMasteData.intRelated_Category = UtilConvertCls.intConvertToInt64(objDataReader("RelatedCategoryCode"))
                objVoucherMasteData.intYear = UtilConvertCls.intConvertToInt64(objDataReader("VYear"))
                objVoucherMasteData.intMonth = UtilConvertCls.intConvertToInt64(objDataReader("VMonth"))
                ' The label is derived from the code. Codes 1, 2 and 3 each set a fixed text. Any
                ' other present code leaves strtRelated_Category at its default, and a code with
                ' no value skips the check entirely. Example: RelatedCategoryCode 2 converts to 2
                ' and selects the second text.
                If objVoucherMasteData.intRelated_Category.HasValue Then
                    If objVoucherMasteData.intRelated_Category = 1 Then
                        objVoucherMasteData.strtRelated_Category = "قضايا"
                    ElseIf objVoucherMasteData.intRelated_Category = 2 Then
                        objVoucherMasteData.strtRelated_Category = "أعمال"
                    ElseIf objVoucherMasteData.intRelated_Category = 3 Then
                        objVoucherMasteData.strtRelated_Category = "أخرى"
                    End If
                End If
                ' The text is built from the raw VAmountATD column, converted again with the same
                ' function used for dblAmountATD above, so the words and the stored amount come
                ' from the same number.
                objVoucherMasteData.strVoucher_Tafqeet = TafqeetCls.MoneyTafqeet(UtilConvertCls.dblConvertToDouble((objDataReader("VAmountATD"))))

                lstVoucherMasteData.Add(objVoucherMasteData)
            End While
            Return lstVoucherMasteData
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            ' Returning Nothing instead of the partly filled list means rows mapped before the
            ' failure are discarded.
            Return Nothing
        Finally
            ' Finally runs after either Return, so the connection is closed on success and on
            ' failure. Close raises no error on a connection whose Open failed.
            objSqlConnection.Close()
        End Try
    End Function

    ' Filter by invoice no .like
    Public Shared Function Sql_InvoicMaster_SearchByInvNo_like(ByVal objSendVoucherMasteData As VoucherMasteData) As SerializableList(Of VoucherMasteData)
        ' Connection setup matches Sql_InvoicMaster_Trans; this method differs in the procedure it
        ' calls, the three inputs it sends and a few mapped columns.
        Dim objSqlConnection As New SqlClient.SqlConnection
        objSqlConnection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim objSqlCommand As New SqlClient.SqlCommand
        Dim objDataReader As SqlClient.SqlDataReader
        Dim objDataSet As New DataSet
        Dim lstVoucherMasteData As New SerializableList(Of VoucherMasteData)("strVoucherNo")
        Dim objVoucherMasteData As VoucherMasteData
        Try
            objSqlConnection.Open()
            ' Only strVoucherNo, intVoucherType and strOpr are sent, so the other fields of the
            ' input object have no effect on this search.
            objSqlCommand.CommandText = "_Voucher_Master_SrhByInvNo_Like"
            objSqlCommand.CommandType = CommandType.StoredProcedure
            objSqlCommand.Connection = objSqlConnection
            '________________________________________________________________
            With objSqlCommand
                .Parameters.Add(New SqlClient.SqlParameter("@VoucherNo", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlClient.SqlParameter("@VType", SqlDbType.Int)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlClient.SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input

                ' As in the operations method, each value is looked up by the same name it was
                ' added under, and a mismatch is logged and yields Nothing.
                .Parameters("@VoucherNo").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.strVoucherNo)
                .Parameters("@VType").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intVoucherType)
                .Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.strOpr)
            End With
            '__________________________________________________________
            '__________________________________________________________
            objDataReader = objSqlCommand.ExecuteReader
            ' The mapping mirrors the operations method with two differences: RemainBalance fills
            ' dblBalance, and V_Code is not read, so intVoucherCode keeps its default on search
            ' results.
            While objDataReader.Read
                objVoucherMasteData = New VoucherMasteData
                objVoucherMasteData.strVoucherNo = UtilConvertCls.strConvertToString(objDataReader("VoucherNo"))
                objVoucherMasteData.dtmVoucherDueDate = UtilConvertCls.dtmConvertToDateTime(objDataReader("VDueDate"))
                objVoucherMasteData.dtmVoucherDate = UtilConvertCls.dtmConvertToDateTime(objDataReader("VDate"))
                objVoucherMasteData.intDiscountType = UtilConvertCls.intConvertToInt64(objDataReader("VDiscountType"))
                objVoucherMasteData.strDiscountType = UtilConvertCls.strConvertToString(objDataReader("VDiscountTypeName"))
                objVoucherMasteData.dblDiscountRate = UtilConvertCls.dtmConvertToDouble(objDataReader("VDiscountRate"))
                objVoucherMasteData.intVoucherStatus = UtilConvertCls.intConvertToInt64(objDataReader("VStatus"))
                objVoucherMasteData.intVoucherAccount = UtilConvertCls.intConvertToInt64(objDataReader("Acc_Code"))
                objVoucherMasteData.intVoucherType = UtilConvertCls.intConvertToInt64(objDataReader("VType"))
                objVoucherMasteData.intPartyCode = UtilConvertCls.intConvertToInt64(objDataReader("PartyCode"))
                objVoucherMasteData.strPartyName = UtilConvertCls.strConvertToString(objDataReader("PartyName"))
                objVoucherMasteData.strNote = UtilConvertCls.strConvertToString(objDataReader("VNote"))
                objVoucherMasteData.strVoucherStatus = UtilConvertCls.strConvertToString(objDataReader("VstatusName"))
                objVoucherMasteData.strVoucherType = UtilConvertCls.strConvertToString(objDataReader("VTypeName"))
                objVoucherMasteData.intTaxCode = UtilConvertCls.intConvertToInt64(objDataReader("VTaxCode"))
                objVoucherMasteData.dblTaxValue = UtilConvertCls.dblConvertToDouble(objDataReader("VTaxValue"))
                objVoucherMasteData.intLastUpdatedBy = UtilConvertCls.intConvertToInt64(objDataReader("LastUpdatedBy"))
                objVoucherMasteData.strLastUpdatedBy = UtilConvertCls.strConvertToString(objDataReader("LastUpdatedByName"))
                objVoucherMasteData.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(objDataReader("LastUpdatedDate"))
                objVoucherMasteData.dtmCreationDate = UtilConvertCls.dtmConvertToDateTime(objDataReader("CreationDate"))
                objVoucherMasteData.intCreatedBy = UtilConvertCls.intConvertToInt64(objDataReader("CreatedBy"))
                objVoucherMasteData.strCreatedBy = UtilConvertCls.strConvertToString(objDataReader("CreatedByByName"))
                ' The same nonzero test applies here: an IsPosted of 0 gives False and any other
                ' number gives True.
                objVoucherMasteData.blnPosted = UtilConvertCls.intConvertToInt64(objDataReader("IsPosted")) <> 0
                objVoucherMasteData.dblDiscountAmount = UtilConvertCls.dblConvertToDouble(objDataReader("VDiscountAmount"))
                objVoucherMasteData.dblAmountATD = UtilConvertCls.dblConvertToDouble(objDataReader("VAmountATD"))
                objVoucherMasteData.dblAmountBTD = UtilConvertCls.dblConvertToDouble(objDataReader("VAmountBTD"))
                ' dblBalance is filled only by this method; objects returned from
                ' Sql_InvoicMaster_Trans leave it at its default.
                objVoucherMasteData.dblBalance = UtilConvertCls.dblConvertToDouble(objDataReader("RemainBalance"))
                objVoucherMasteData.intRelated_Code = UtilConvertCls.intConvertToInt64(objDataReader("RelatedCode"))
                objVoucherMasteData.strtRelated_Name = UtilConvertCls.strConvertToString(objDataReader("RelatedName"))
                objVoucherMasteData.intRelated_Category = UtilConvertCls.intConvertToInt64(objDataReader("RelatedCategoryCode"))
                objVoucherMasteData.intYear = UtilConvertCls.intConvertToInt64(objDataReader("VYear"))
                objVoucherMasteData.intMonth = UtilConvertCls.intConvertToInt64(objDataReader("VMonth"))
                ' Here only codes 1 and 2 produce a fixed text. Code 3 and any other present value
                ' both set an empty label, and a code with no value leaves the label at its
                ' default. Example: code 3 yields an empty string here but the third fixed text in
                ' Sql_InvoicMaster_Trans.
                If objVoucherMasteData.intRelated_Category.HasValue Then
                    If objVoucherMasteData.intRelated_Category = 1 Then
                        objVoucherMasteData.strtRelated_Category = "قضايا"
                    ElseIf objVoucherMasteData.intRelated_Category = 2 Then
                        objVoucherMasteData.strtRelated_Category = "أعمال"
                    ElseIf objVoucherMasteData.intRelated_Category = 3 Then
                        objVoucherMasteData.strtRelated_Category = ""
                    Else
                        objVoucherMasteData.strtRelated_Category = ""
                    End If
                End If
                ' This is computed from the column the same way as in the operations method, so
                ' search results and operation results carry matching texts for the same amount.
                objVoucherMasteData.strVoucher_Tafqeet = TafqeetCls.MoneyTafqeet(UtilConvertCls.dblConvertToDouble((objDataReader("VAmountATD"))))
                lstVoucherMasteData.Add(objVoucherMasteData)
            End While
            ' A search with no matching rows returns an empty list, not Nothing.
            Return lstVoucherMasteData
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            ' On any failure, including a column missing from this procedure's result set, rows
            ' already read are dropped and Nothing is returned after the error is logged.
            Return Nothing
        Finally
            ' The connection is closed on every path through Try, as in the operations method.
            objSqlConnection.Close()
        End Try
    End Function
#End Region
End Class
