' Loads and changes vouchers through SQL Server stored procedures: one method reads a voucher's
' header, its detail lines and its payments, another runs a status procedure for a voucher number,
' and a third runs an operation on one detail line and returns the lines the procedure sends back.
' Each public method opens its own connection from the global connection string, sends parameters
' converted by UtilConvertCls.objConvertToDBValue, and maps reader columns through the
' UtilConvertCls converters. Both readers turn the detail calculation code into a text label with
' GetServiceCalulateType. Errors are logged through ErrorHandlercls instead of being thrown, and
' the connection is closed in every Finally block.
Imports Common
Imports System.Data.SqlClient


Partial Public Class VoucherCls
#Region "Voucher Details"

    ''' <summary>
    ''' Reads one voucher with a single stored procedure call that must return three result sets in
    ''' this order: the header, the detail lines, then the payments. objSendVoucherMasteData is both
    ''' input and output. Its strOpr, strVoucherNo and intVoucherType fields select the voucher. It
    ''' is then replaced by the header built from the returned row. If no header row comes back, the
    ''' caller's original object is left as it was.
    ''' </summary>
    Public Shared Sub Sql_InvoicMaster_GetDetails(ByRef objSendVoucherMasteData As VoucherMasteData, _
                                                  ByRef lstVoucherDetailData As SerializableList(Of VoucherDetailsData), _
                                                  ByRef lstPaymentData As SerializableList(Of VoucherMasterPaymentData))
        Dim Connection As New SqlConnection
        Connection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim Cmd As New SqlCommand
        Dim ds As New DataSet

        ' Both output lists are created before the Try block. Callers therefore always get
        ' non-null lists, even when opening the connection or running the query fails. After an
        ' exception, a list holds only the rows added before the error.
        lstVoucherDetailData = New SerializableList(Of VoucherDetailsData)("intItem_Code")
        lstPaymentData = New SerializableList(Of VoucherMasterPaymentData)("strPaymentNo")


        Try
            Connection.Open()
            Cmd.CommandText = "_Voucher_Master_SrhByInvNo"
            Cmd.CommandType = CommandType.StoredProcedure
            Cmd.Connection = Connection
            ' The parameters are declared without a size and are all inputs. Their values are set
            ' below from the caller's criteria object, and objConvertToDBValue converts each value
            ' before it is sent.
            Cmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            Cmd.Parameters.Add(New SqlParameter("@VoucherNo", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            Cmd.Parameters.Add(New SqlParameter("@VType", SqlDbType.Int)).Direction = ParameterDirection.Input
            Cmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.strOpr)
            Cmd.Parameters("@VoucherNo").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.strVoucherNo)
            Cmd.Parameters("@VType").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intVoucherType)

            ' One reader is used for all three result sets. Each While loop reads its set to the
            ' end before NextResult moves on, so the mapping below depends on the procedure
            ' returning the sets in this order.
            Dim dr As SqlDataReader = Cmd.ExecuteReader()

            While dr.Read()
                ' A new header object is built for each row and assigned to the ByRef argument at
                ' the end of the loop. If the procedure returns several header rows, the last one
                ' read is what the caller receives.
                Dim objVoucherMasteData As New VoucherMasteData
                objVoucherMasteData.strVoucherNo = UtilConvertCls.strConvertToString(dr.Item("VoucherNo"))
                objVoucherMasteData.dtmVoucherDueDate = UtilConvertCls.dtmConvertToDateTime(dr.Item("VDueDate"))
                objVoucherMasteData.dtmVoucherDate = UtilConvertCls.dtmConvertToDateTime(dr.Item("VDate"))
                objVoucherMasteData.intDiscountType = UtilConvertCls.intConvertToInt64(dr.Item("VDiscountType"))
                objVoucherMasteData.strDiscountType = UtilConvertCls.strConvertToString(dr.Item("VDiscountTypeName"))
                objVoucherMasteData.dblDiscountRate = UtilConvertCls.dtmConvertToDouble(dr.Item("VDiscountRate"))
                objVoucherMasteData.intVoucherStatus = UtilConvertCls.intConvertToInt64(dr.Item("VStatus"))
                objVoucherMasteData.intVoucherAccount = UtilConvertCls.intConvertToInt64(dr.Item("Acc_Code"))
                objVoucherMasteData.intVoucherType = UtilConvertCls.intConvertToInt64(dr.Item("VType"))
                objVoucherMasteData.intPartyCode = UtilConvertCls.intConvertToInt64(dr.Item("PartyCode"))
                objVoucherMasteData.strPartyName = UtilConvertCls.strConvertToString(dr.Item("PartyName"))
                objVoucherMasteData.strNote = UtilConvertCls.strConvertToString(dr.Item("VNote"))
                objVoucherMasteData.strVoucherStatus = UtilConvertCls.strConvertToString(dr.Item("VstatusName"))
                objVoucherMasteData.strVoucherType = UtilConvertCls.strConvertToString(dr.Item("VTypeName"))
                objVoucherMasteData.intTaxCode = UtilConvertCls.intConvertToInt64(dr.Item("VTaxCode"))
                objVoucherMasteData.dblTaxValue = UtilConvertCls.dblConvertToDouble(dr.Item("VTaxValue"))
                objVoucherMasteData.intLastUpdatedBy = UtilConvertCls.intConvertToInt64(dr.Item("LastUpdatedBy"))
                objVoucherMasteData.strLastUpdatedBy = UtilConvertCls.strConvertToString(dr.Item("LastUpdatedByName"))
                objVoucherMasteData.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(dr.Item("LastUpdatedDate"))
                objVoucherMasteData.dtmCreationDate = UtilConvertCls.dtmConvertToDateTime(dr.Item("CreationDate"))
                objVoucherMasteData.intCreatedBy = UtilConvertCls.intConvertToInt64(dr.Item("CreatedBy"))
                objVoucherMasteData.strCreatedBy = UtilConvertCls.strConvertToString(dr.Item("CreatedByByName"))

                ' IsPosted is read as an integer and then turned into a Boolean with CBool. A
                ' value of 0 gives False and any other value gives True. For example, a value of 1
                ' gives True.
                objVoucherMasteData.blnPosted = CBool(UtilConvertCls.intConvertToInt64(dr.Item("IsPosted")))

                objVoucherMasteData.dblDiscountAmount = UtilConvertCls.dblConvertToDouble(dr.Item("VDiscountAmount"))
                objVoucherMasteData.dblAmountATD = UtilConvertCls.dblConvertToDouble(dr.Item("VAmountATD"))
                objVoucherMasteData.dblAmountBTD = UtilConvertCls.dblConvertToDouble(dr.Item("VAmountBTD"))
                objVoucherMasteData.intVoucherCode = UtilConvertCls.intConvertToInt64(dr.Item("V_Code"))
                objVoucherMasteData.dblBalance = UtilConvertCls.dblConvertToDouble(dr.Item("RemainBalance"))
                objVoucherMasteData.intRelated_Code = UtilConvertCls.intConvertToInt64(dr.Item("RelatedCode"))
                objVoucherMasteData.strtRelated_Name = UtilConvertCls.strConvertToString(dr.Item("RelatedName"))
                objVoucherMasteData.intRelated_Category = UtilConvertCls.intConvertToInt64(dr.Item("RelatedCategoryCode"))
                objVoucherMasteData.intYear = UtilConvertCls.intConvertToInt64(dr.Item("VYear"))
                objVoucherMasteData.intMonth = UtilConvertCls.intConvertToInt64(dr.Item("VMonth"))
                ' The category label is set only for codes 1, 2 and 3, each of which maps to a
                ' fixed Arabic text. A null code, or any other number, leaves strtRelated_Category
                ' unset. For example, RelatedCategoryCode 2 takes the second branch and gets the
                ' second label.
                If objVoucherMasteData.intRelated_Category.HasValue Then
                    If objVoucherMasteData.intRelated_Category = 1 Then
                        objVoucherMasteData.strtRelated_Category = "قضايا"
                    Else
                        If objVoucherMasteData.intRelated_Category = 2 Then
                            objVoucherMasteData.strtRelated_Category = "أعمال"
                        Else
                            If objVoucherMasteData.intRelated_Category = 3 Then
                                objVoucherMasteData.strtRelated_Category = "أخرى"
                            End If
                        End If
                    End If
                End If
                ' The amount in words is built by TafqeetCls.MoneyTafqeet from the VAmountATD
                ' column. That is the same column stored in dblAmountATD above, so the words match
                ' that amount.
                objVoucherMasteData.strVoucher_Tafqeet = TafqeetCls.MoneyTafqeet(UtilConvertCls.dblConvertToDouble(dr.Item("VAmountATD")))
                objSendVoucherMasteData = objVoucherMasteData

            End While
            ' Moves the reader to the second result set, the detail lines. Each row there becomes
            ' one VoucherDetailsData in lstVoucherDetailData.
            dr.NextResult()

            While dr.Read()
                Dim objVoucherDetailsData As New VoucherDetailsData
                objVoucherDetailsData.strVoucherNo = UtilConvertCls.strConvertToString(dr.Item("VoucherNo"))
                objVoucherDetailsData.dblAmount = UtilConvertCls.dblConvertToDouble(dr.Item("Amount"))
                objVoucherDetailsData.strServiceName = UtilConvertCls.strConvertToString(dr.Item("Srv_Cat_Desc"))
                objVoucherDetailsData.strServiceName = UtilConvertCls.strConvertToString(dr.Item("Srv_Desc"))
                objVoucherDetailsData.intService_Code = UtilConvertCls.intConvertToInt64(dr.Item("Srv_Code"))
                objVoucherDetailsData.intItem_Code = UtilConvertCls.intConvertToInt64(dr.Item("Item_Code"))
                objVoucherDetailsData.intCalculateType = UtilConvertCls.intConvertToInt64(dr.Item("CalculateType"))
                objVoucherDetailsData.intHours = UtilConvertCls.intConvertToInt64(dr.Item("IHours"))
                objVoucherDetailsData.intMints = UtilConvertCls.intConvertToInt64(dr.Item("IMints"))
                objVoucherDetailsData.intAccountCode = UtilConvertCls.intConvertToInt64(dr.Item("Acc_Code"))
                ' The label is worked out from the code just read, so intCalculateType must be set
                ' before this call.
                objVoucherDetailsData.strCalculateType = GetServiceCalulateType(objVoucherDetailsData.intCalculateType)

                lstVoucherDetailData.Add(objVoucherDetailsData)
            End While
            ' Moves to the third result set, the payments. The amount of each payment comes from
            ' the "paid" column and is stored in dblAmount.
            dr.NextResult()
            While dr.Read()
                Dim objVoucherMasterPaymentData As New VoucherMasterPaymentData
                objVoucherMasterPaymentData.strPaymentNo = UtilConvertCls.strConvertToString(dr.Item("PaymentNo"))
                objVoucherMasterPaymentData.dtmPayDate = UtilConvertCls.dtmConvertToDateTime(dr.Item("PayDate"))
                objVoucherMasterPaymentData.dblAmount = UtilConvertCls.dblConvertToDouble(dr.Item("paid"))
                lstPaymentData.Add(objVoucherMasterPaymentData)
            End While
        Catch ex As Exception
            ' The exception is logged and not rethrown. The caller sees only whatever the ByRef
            ' arguments hold at this point, which may be partly filled.
            ErrorHandlercls.WriteError(ex)
        Finally
            ' Runs on both success and failure, so the connection opened above is always closed
            ' before the method returns.
            Connection.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Maps a detail calculation code to its display label. Code 1 and code 2 each return a fixed
    ''' Arabic text, and every other value returns an empty string. Both Sql_InvoicMaster_GetDetails
    ''' and Sql_VoucherDetail_Trans call it for every detail row they read.
    ''' </summary>
    Private Shared Function GetServiceCalulateType(theCode As Integer) As String
        Try
            If theCode = 1 Then
                Return "دفعات"
            ElseIf theCode = 2 Then
                Return "بالساعة"
            Else
                Return ""
            End If

        Catch ex As Exception
            ' Any exception during the comparison also gives an empty label, so a row is never
            ' stopped from loading because of its label.
            Return ""
        End Try


    End Function
    ''' <summary>
    ''' Runs the _Voucher_Status_MGT procedure for the voucher number VoNO. It returns True when the
    ''' call finishes without an exception. It returns False after logging the error.
    ''' </summary>
    Public Shared Function Sql_InvoicMaster_Status_MGT(VoNO As String) As Boolean
        Dim Connection As New SqlConnection
        Connection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim Cmd As New SqlCommand

        Try
            Connection.Open()
            Cmd.CommandText = "_Voucher_Status_MGT"
            Cmd.CommandType = CommandType.StoredProcedure
            Cmd.Connection = Connection
            Cmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            Cmd.Parameters.Add(New SqlParameter("@VoucherNo", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            Cmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(VoNO)
            Cmd.Parameters("@VoucherNo").Value = UtilConvertCls.objConvertToDBValue(VoNO)
            ' The row count from ExecuteNonQuery is not checked. True therefore means only that
            ' the procedure ran without raising an error, not that any row changed.
            Cmd.ExecuteNonQuery()
            Return True

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return False
        Finally
            Connection.Close()
        End Try

    End Function


#End Region

#Region "Voucher Operation"
    ''' <summary>
    ''' Sends one detail line's fields to _Voucher_Detail_Operations, where strOpr picks the
    ''' operation. It returns the rows the procedure sends back as a new list. The return value is
    ''' Nothing on error, which is different from an empty list returned when the call succeeds with
    ''' no rows.
    ''' </summary>
    Public Shared Function Sql_VoucherDetail_Trans(objSendVoucherDetailsData As VoucherDetailsData) As SerializableList(Of VoucherDetailsData)
        Dim Connection As New SqlConnection
        Connection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim Cmd As New SqlCommand
        Dim ds As New DataSet
        Dim lstData As New SerializableList(Of VoucherDetailsData)("intCode")
        Try
            Connection.Open()
            Cmd.CommandText = "_Voucher_Detail_Operations"
            Cmd.CommandType = CommandType.StoredProcedure
            Cmd.Connection = Connection
            Cmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            Cmd.Parameters.Add(New SqlParameter("@VoucherNo", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            Cmd.Parameters.Add(New SqlParameter("@Item_Code", SqlDbType.Int)).Direction = ParameterDirection.Input
            Cmd.Parameters.Add(New SqlParameter("@Srv_Code", SqlDbType.Int)).Direction = ParameterDirection.Input
            Cmd.Parameters.Add(New SqlParameter("@Cat_Related_Code", SqlDbType.Int)).Direction = ParameterDirection.Input
            Cmd.Parameters.Add(New SqlParameter("@Related_Code", SqlDbType.Int)).Direction = ParameterDirection.Input
            Cmd.Parameters.Add(New SqlParameter("@CalculateType", SqlDbType.Int)).Direction = ParameterDirection.Input
            Cmd.Parameters.Add(New SqlParameter("@IHours", SqlDbType.Int)).Direction = ParameterDirection.Input
            Cmd.Parameters.Add(New SqlParameter("@IMints", SqlDbType.Int)).Direction = ParameterDirection.Input
            ' @Rate is an Int parameter and takes its value from intRateCode.
            Cmd.Parameters.Add(New SqlParameter("@Rate", SqlDbType.Int)).Direction = ParameterDirection.Input
            ' @Amount is declared as Decimal, while its value comes from the Double field
            ' dblAmount.
            Cmd.Parameters.Add(New SqlParameter("@Amount", SqlDbType.Decimal)).Direction = ParameterDirection.Input
            Cmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherDetailsData.strOpr)
            Cmd.Parameters("@VoucherNo").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherDetailsData.strVoucherNo)
            Cmd.Parameters("@Item_Code").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherDetailsData.intItem_Code)
            Cmd.Parameters("@Srv_Code").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherDetailsData.intService_Code)
            Cmd.Parameters("@Cat_Related_Code").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherDetailsData.intRelated_Category)
            Cmd.Parameters("@Related_Code").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherDetailsData.intRelated_Code)
            Cmd.Parameters("@CalculateType").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherDetailsData.intCalculateType)
            Cmd.Parameters("@IHours").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherDetailsData.intHours)
            Cmd.Parameters("@IMints").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherDetailsData.intMints)
            Cmd.Parameters("@Rate").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherDetailsData.intRateCode)
            Cmd.Parameters("@Amount").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherDetailsData.dblAmount)
            ' Only one result set is read here. Compared with the detail mapping in
            ' Sql_InvoicMaster_GetDetails, this mapping also reads Cat_Related_Code, Related_Code
            ' and RelatedName.
            Dim dr As SqlDataReader = Cmd.ExecuteReader()
            While dr.Read()
                Dim objVoucherDetailsData As New VoucherDetailsData
                objVoucherDetailsData.intRelated_Category = UtilConvertCls.intConvertToInt64(dr.Item("Cat_Related_Code"))
                objVoucherDetailsData.strVoucherNo = UtilConvertCls.strConvertToString(dr.Item("VoucherNo"))
                objVoucherDetailsData.intRelated_Code = UtilConvertCls.intConvertToInt64(dr.Item("Related_Code"))
                objVoucherDetailsData.dblAmount = UtilConvertCls.dblConvertToDouble(dr.Item("Amount"))
                objVoucherDetailsData.strServiceName = UtilConvertCls.strConvertToString(dr.Item("Srv_Cat_Desc"))
                objVoucherDetailsData.strServiceName = UtilConvertCls.strConvertToString(dr.Item("Srv_Desc"))
                objVoucherDetailsData.intService_Code = UtilConvertCls.intConvertToInt64(dr.Item("Srv_Code"))
                objVoucherDetailsData.intItem_Code = UtilConvertCls.intConvertToInt64(dr.Item("Item_Code"))
                objVoucherDetailsData.strtRelated_Name = UtilConvertCls.strConvertToString(dr.Item("RelatedName"))
                objVoucherDetailsData.intCalculateType = UtilConvertCls.intConvertToInt64(dr.Item("CalculateType"))
                ' The label is worked out from the code just read, so intCalculateType must be set
                ' before this call.
                objVoucherDetailsData.strCalculateType = GetServiceCalulateType(objVoucherDetailsData.intCalculateType)
                objVoucherDetailsData.intHours = UtilConvertCls.intConvertToInt64(dr.Item("IHours"))
                objVoucherDetailsData.intMints = UtilConvertCls.intConvertToInt64(dr.Item("IMints"))
                objVoucherDetailsData.intAccountCode = UtilConvertCls.intConvertToInt64(dr.Item("Acc_Code"))
                lstData.Add(objVoucherDetailsData)
            End While
            ' Returning from inside Try still runs the Finally block, so the connection is closed
            ' before the list reaches the caller.
            Return lstData
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            ' Returns Nothing after logging, so callers must check for Nothing before using the
            ' result.
            Return Nothing

        Finally
            Connection.Close()
        End Try
    End Function

#End Region

End Class
