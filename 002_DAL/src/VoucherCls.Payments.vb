' Data-access routines for payment vouchers that each open their own SQL Server connection, call
' one stored procedure and close the connection in a Finally block. The master and detail
' operation methods forward a payment object's fields, including the operation code in strOpr, as
' named parameters. The lookup and search methods send only filter values. Each method that reads
' rows maps every result row by column name into a new VoucherMasterPaymentData and collects them
' in a SerializableList. Errors go to WriteError and reach the caller as Nothing (False for the
' Boolean method), and the only state the methods share is the connection string read from
' GlobalCls.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Common

Partial Public Class VoucherCls

    ''' <summary>
    ''' Sends one master payment record with its operation code to _Voucher_Pay_Master_Operations
    ''' and returns the rows the procedure selects, mapped field by field; the same call serves
    ''' whatever operation value strOpr carries.
    ''' </summary>
    Public Shared Function Sql_PaymentMaster_Trans(objSendVoucherMasterPaymentData As VoucherMasterPaymentData) As SerializableList(Of VoucherMasterPaymentData)

        ' Created outside Try so that Finally can close it whatever step fails; closing a
        ' SqlConnection that never opened does not throw.
        Dim Mycon = New SqlConnection
        Mycon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString

        Dim MyCom = New SqlCommand
        Dim MyData As New DataSet
        Dim MyList As New SerializableList(Of VoucherMasterPaymentData)(New String() {"strVoucherNo", "strPaymentNo"})
        Try
            ' Open runs inside Try, so a bad connection string or an unreachable server is logged
            ' and returned as Nothing rather than thrown.
            Mycon.Open()
            MyCom.CommandText = "_Voucher_Pay_Master_Operations"
            ' The command runs a stored procedure, so the parameter names below bind by name and must
            ' match the procedure's parameter names exactly.
            MyCom.CommandType = CommandType.StoredProcedure
            MyCom.Connection = Mycon


            ' Parameters are declared here and filled by name below, so the name strings in both
            ' blocks must match; looking up a name that was never added throws, and the Catch
            ' turns that into Nothing.
            MyCom.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            MyCom.Parameters.Add(New SqlParameter("@VoucherNo", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            MyCom.Parameters.Add(New SqlParameter("@PaymentNo", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            MyCom.Parameters.Add(New SqlParameter("@PayDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            MyCom.Parameters.Add(New SqlParameter("@Payee_Code", SqlDbType.Int)).Direction = ParameterDirection.Input
            MyCom.Parameters.Add(New SqlParameter("@PayType", SqlDbType.Int)).Direction = ParameterDirection.Input
            MyCom.Parameters.Add(New SqlParameter("@Is_DR_CR", SqlDbType.Int)).Direction = ParameterDirection.Input
            MyCom.Parameters.Add(New SqlParameter("@RefNo", SqlDbType.NVarChar)).Direction = ParameterDirection.Input

            MyCom.Parameters.Add(New SqlParameter("@IsPosted", SqlDbType.Int)).Direction = ParameterDirection.Input
            MyCom.Parameters.Add(New SqlParameter("@Note", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            MyCom.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            MyCom.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            MyCom.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            MyCom.Parameters.Add(New SqlParameter("@Amount", SqlDbType.Decimal)).Direction = ParameterDirection.Input

            ' Every value passes through objConvertToDBValue before binding, and all fifteen
            ' fields are sent on each call whichever operation strOpr names.
            MyCom.Parameters("@Opr").Value = objConvertToDBValue(objSendVoucherMasterPaymentData.strOpr)
            MyCom.Parameters("@VoucherNo").Value = objConvertToDBValue(objSendVoucherMasterPaymentData.strVoucherNo)
            MyCom.Parameters("@PaymentNo").Value = objConvertToDBValue(objSendVoucherMasterPaymentData.strPaymentNo)
            MyCom.Parameters("@PayDate").Value = objConvertToDBValue(objSendVoucherMasterPaymentData.dtmPayDate)
            MyCom.Parameters("@Payee_Code").Value = objConvertToDBValue(objSendVoucherMasterPaymentData.intPayeeCode)
            MyCom.Parameters("@PayType").Value = objConvertToDBValue(objSendVoucherMasterPaymentData.intPaymentType)
            MyCom.Parameters("@Is_DR_CR").Value = objConvertToDBValue(objSendVoucherMasterPaymentData.intIs_DR_CR)
            MyCom.Parameters("@RefNo").Value = objConvertToDBValue(objSendVoucherMasterPaymentData.strRefNo)

            ' blnPosted is bound to an Int parameter; the mapping loop reads IsPosted back through
            ' intConvertToInt64 into the same field.
            MyCom.Parameters("@IsPosted").Value = objConvertToDBValue(objSendVoucherMasterPaymentData.blnPosted)
            MyCom.Parameters("@Note").Value = objConvertToDBValue(objSendVoucherMasterPaymentData.strNote)
            MyCom.Parameters("@CreatedBy").Value = objConvertToDBValue(objSendVoucherMasterPaymentData.intCreatedBy)
            MyCom.Parameters("@LastUpdatedBy").Value = objConvertToDBValue(objSendVoucherMasterPaymentData.intLastUpdatedBy)
            MyCom.Parameters("@LastUpdatedDate").Value = objConvertToDBValue(objSendVoucherMasterPaymentData.dtmLastUpdateDate)
            MyCom.Parameters("@Amount").Value = objConvertToDBValue(objSendVoucherMasterPaymentData.dblAmount)

            ' The reader's column indexer throws when a name is absent from the result set, so the
            ' procedure must return every column read below, including PayTypeName,
            ' LastUpdatedByName and PStatus; a missing one ends the call in the Catch with
            ' Nothing.
            Dim Mydr As SqlDataReader
            Mydr = MyCom.ExecuteReader
            ' Each row becomes one new object, so the list keeps the procedure's row order; with
            ' no rows the loop never runs and an empty list is returned, which callers can tell
            ' apart from the Nothing returned on error.
            While Mydr.Read
                Dim obj As New VoucherMasterPaymentData
                obj.strVoucherNo = strConvertToString(Mydr("VoucherNo"))
                obj.strPaymentNo = strConvertToString(Mydr("PaymentNo"))
                obj.dtmPayDate = dtmConvertToDateTime(Mydr("PayDate"))
                obj.intPaymentType = intConvertToInt64(Mydr("PayType"))
                obj.intPayeeCode = intConvertToInt64(Mydr("Payee_Code"))
                obj.strPaymentType = strConvertToString(Mydr("PayTypeName"))
                obj.intIs_DR_CR = intConvertToInt64(Mydr("Is_DR_CR"))
                obj.strNote = strConvertToString(Mydr("Note"))
                obj.blnPosted = intConvertToInt64(Mydr("IsPosted"))
                obj.dblAmount = dsmConvertToDecimal(Mydr("Amount"))
                obj.strRefNo = strConvertToString(Mydr("RefNo"))

                obj.intLastUpdatedBy = intConvertToInt64(Mydr("LastUpdatedBy"))
                obj.strLastUpdatedBy = strConvertToString(Mydr("LastUpdatedByName"))
                obj.dtmLastUpdateDate = dtmConvertToDateTime(Mydr("LastUpdatedDate"))
                obj.dtmCreationDate = dtmConvertToDateTime(Mydr("CreationDate"))
                ' Amount is read a second time as a Double and passed to TafqeetCls.MoneyTafqeet;
                ' the returned text is kept next to the numeric dblAmount, which was read through
                ' dsmConvertToDecimal.
                obj.strVoucher_Tafqeet = TafqeetCls.MoneyTafqeet(dblConvertToDouble(Mydr("Amount")))

                obj.intPStatus = intConvertToInt64(Mydr("PStatus"))
                MyList.Add(obj)
            End While


            ' Returning from inside Try still runs Finally, so the connection is closed before the
            ' caller receives the list.
            Return MyList

        Catch ex As Exception
            ' Exceptions are logged and swallowed here, so callers must test the result for
            ' Nothing instead of catching.
            WriteError(ex)
            Return Nothing
        Finally
            Mycon.Close()

        End Try


    End Function

    ''' <summary>
    ''' Runs _Voucher_Pay_Get_by_VOC with MyVoucherNo as its only parameter and maps each returned
    ''' row the same way as the master operation method, plus extra name and balance columns.
    ''' </summary>
    Public Shared Function Sql_PaymentMaster_Get_By_VocNo(MyVoucherNo As String) As SerializableList(Of VoucherMasterPaymentData)

        Dim Mycon = New SqlConnection
        Mycon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString

        Dim MyCom = New SqlCommand
        Dim MyData As New DataSet
        Dim MyList As New SerializableList(Of VoucherMasterPaymentData)(New String() {"strVoucherNo", "strPaymentNo"})
        Try
            Mycon.Open()
            MyCom.CommandText = "_Voucher_Pay_Get_by_VOC"
            MyCom.CommandType = CommandType.StoredProcedure
            MyCom.Connection = Mycon


            MyCom.Parameters.Add(New SqlParameter("@VoucherNo", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            MyCom.Parameters("@VoucherNo").Value = objConvertToDBValue(MyVoucherNo)

            Dim Mydr As SqlDataReader
            Mydr = MyCom.ExecuteReader
            While Mydr.Read
                Dim obj As New VoucherMasterPaymentData
                obj.strVoucherNo = strConvertToString(Mydr("VoucherNo"))
                obj.strPaymentNo = strConvertToString(Mydr("PaymentNo"))
                obj.dtmPayDate = dtmConvertToDateTime(Mydr("PayDate"))
                obj.intPaymentType = intConvertToInt64(Mydr("PayType"))
                obj.intPayeeCode = intConvertToInt64(Mydr("Payee_Code"))
                ' Beyond the master columns, this procedure must also return PayeeName, PartyName,
                ' RemainBalance and VAmountATD; they fill fields that the master operation method
                ' leaves unset.
                obj.strPayeeName = strConvertToString(Mydr("PayeeName"))
                obj.strPartyName = strConvertToString(Mydr("PartyName"))
                obj.strPaymentType = strConvertToString(Mydr("PayTypeName"))
                obj.intIs_DR_CR = intConvertToInt64(Mydr("Is_DR_CR"))
                obj.strNote = strConvertToString(Mydr("Note"))
                obj.blnPosted = intConvertToInt64(Mydr("IsPosted"))
                obj.dblAmount = dsmConvertToDecimal(Mydr("Amount"))
                obj.strRefNo = strConvertToString(Mydr("RefNo"))

                obj.intLastUpdatedBy = intConvertToInt64(Mydr("LastUpdatedBy"))
                obj.strLastUpdatedBy = strConvertToString(Mydr("LastUpdatedByName"))
                obj.dtmLastUpdateDate = dtmConvertToDateTime(Mydr("LastUpdatedDate"))
                obj.dtmCreationDate = dtmConvertToDateTime(Mydr("CreationDate"))
                obj.strVoucher_Tafqeet = TafqeetCls.MoneyTafqeet(dblConvertToDouble(Mydr("Amount")))

                obj.dbl_INV_Balance = dsmConvertToDecimal(Mydr("RemainBalance"))
                obj.dbl_INV_ATD = dsmConvertToDecimal(Mydr("VAmountATD"))
                obj.intPStatus = dsmConvertToDecimal(Mydr("PStatus"))
                MyList.Add(obj)
            End While


            ' As in the other readers, an empty list means no rows matched, while Nothing means
            ' the call failed and was logged.
            Return MyList

        Catch ex As Exception
            WriteError(ex)
            Return Nothing
        Finally
            Mycon.Close()

        End Try


    End Function


    ''' <summary>
    ''' Runs a detail-level operation through _Voucher_Pay_Detail_Operations with only the operation
    ''' code, voucher number, payment number and amount; no rows are read back.
    ''' </summary>
    Public Shared Function Sql_PaymentDetail_Trans(objSendVoucherMasterPaymentData As VoucherDetailPaymentData) As Boolean

        Dim Mycon = New SqlConnection
        Mycon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString

        Dim MyCom = New SqlCommand
        Dim MyData As New DataSet
        Dim MyList As New SerializableList(Of VoucherDetailPaymentData)(New String() {"strVoucherNo", "strPaymentNo"})
        Try
            Mycon.Open()
            MyCom.CommandText = "_Voucher_Pay_Detail_Operations"
            MyCom.CommandType = CommandType.StoredProcedure
            MyCom.Connection = Mycon


            MyCom.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            MyCom.Parameters.Add(New SqlParameter("@VoucherNo", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            MyCom.Parameters.Add(New SqlParameter("@PaymentNo", SqlDbType.NVarChar)).Direction = ParameterDirection.Input

            ' Amount is the only value field sent for a detail row; it is bound from dblAmount.
            MyCom.Parameters.Add(New SqlParameter("@Amount", SqlDbType.Decimal)).Direction = ParameterDirection.Input

            MyCom.Parameters("@Opr").Value = objConvertToDBValue(objSendVoucherMasterPaymentData.strOpr)
            MyCom.Parameters("@VoucherNo").Value = objConvertToDBValue(objSendVoucherMasterPaymentData.strVoucherNo)
            MyCom.Parameters("@PaymentNo").Value = objConvertToDBValue(objSendVoucherMasterPaymentData.strPaymentNo)

            MyCom.Parameters("@Amount").Value = objConvertToDBValue(objSendVoucherMasterPaymentData.dblAmount)


            ' The affected-row count from ExecuteNonQuery is discarded, so True only means that
            ' the procedure ran without raising an error, not that any row changed.
            MyCom.ExecuteNonQuery()



            Return True

        Catch ex As Exception
            WriteError(ex)
            ' Nothing converted to Boolean is False, so a database error during ExecuteNonQuery
            ' yields False, while a call that changes zero rows still yields True.
            Return Nothing
        Finally
            Mycon.Close()

        End Try


    End Function

    ''' <summary>
    ''' Searches payments through _Voucher_Pay_Search by pay type, voucher status, voucher type,
    ''' party code and date range, each taken from the matching field of the passed object; rows
    ''' come back with PartyName, PayTypeName, VstatusName and VTypeName plus the VType code.
    ''' </summary>
    Public Shared Function Sql_InvoicMaster_Search_Payment_Form(objSendVoucherMasterPaymentData As VoucherMasterPaymentData) As SerializableList(Of VoucherMasterPaymentData)
        Dim Mycon = New SqlConnection
        Mycon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString

        Dim MyCom = New SqlCommand
        Dim MyData As New DataSet

        Dim MyList As New SerializableList(Of VoucherMasterPaymentData)(New String() {"strPaymentNo"})

        Try
            Mycon.Open()
            MyCom.CommandText = "_Voucher_Pay_Search"
            MyCom.CommandType = CommandType.StoredProcedure
            MyCom.Connection = Mycon


            ' Only these six filters are sent, so fields such as strVoucherNo or strOpr on the
            ' passed object have no effect on this search.
            MyCom.Parameters.Add(New SqlParameter("@PayType", SqlDbType.Int)).Direction = ParameterDirection.Input

            MyCom.Parameters.Add(New SqlParameter("@VStatus", SqlDbType.Int)).Direction = ParameterDirection.Input
            MyCom.Parameters.Add(New SqlParameter("@VType", SqlDbType.Int)).Direction = ParameterDirection.Input
            MyCom.Parameters.Add(New SqlParameter("@Party_Code", SqlDbType.Int)).Direction = ParameterDirection.Input
            MyCom.Parameters.Add(New SqlParameter("@DateFrom", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            MyCom.Parameters.Add(New SqlParameter("@DateTo", SqlDbType.DateTime)).Direction = ParameterDirection.Input

            MyCom.Parameters("@PayType").Value = objConvertToDBValue(objSendVoucherMasterPaymentData.intPaymentType)

            MyCom.Parameters("@VStatus").Value = objConvertToDBValue(objSendVoucherMasterPaymentData.intVoucherStatus)
            MyCom.Parameters("@VType").Value = objConvertToDBValue(objSendVoucherMasterPaymentData.intVoucherType)
            MyCom.Parameters("@Party_Code").Value = objConvertToDBValue(objSendVoucherMasterPaymentData.intPartyCode)
            MyCom.Parameters("@DateFrom").Value = objConvertToDBValue(objSendVoucherMasterPaymentData.dtmDateFrom)
            MyCom.Parameters("@DateTo").Value = objConvertToDBValue(objSendVoucherMasterPaymentData.dtmDateTo)
            Dim Mydr As SqlDataReader
            Mydr = MyCom.ExecuteReader
            While Mydr.Read
                Dim obj As New VoucherMasterPaymentData
                obj.strVoucherNo = strConvertToString(Mydr("VoucherNo"))
                obj.strPaymentNo = strConvertToString(Mydr("PaymentNo"))
                obj.dtmPayDate = dtmConvertToDateTime(Mydr("PayDate"))
                obj.strPartyName = strConvertToString(Mydr("PartyName"))
                obj.strPaymentType = strConvertToString(Mydr("PayTypeName"))
                obj.strVoucherStatus = strConvertToString(Mydr("VstatusName"))
                obj.strVoucherType = strConvertToString(Mydr("VTypeName"))
                obj.intVoucherType = intConvertToInt64(Mydr("VType"))
                obj.dblAmount = dblConvertToDouble(Mydr("Amount"))
                ' Amount goes to TafqeetCls.MoneyTafqeet as a Double, as in the other readers;
                ' here dblAmount itself is also filled through dblConvertToDouble.
                obj.strVoucher_Tafqeet = TafqeetCls.MoneyTafqeet(dblConvertToDouble(Mydr("Amount")))
                obj.blnPosted = intConvertToInt64(Mydr("IsPosted"))
                ' XYear fills intYear and MonthNameArabic fills strMonthName; neither column is
                ' read by the other methods here.
                obj.intYear = intConvertToInt64(Mydr("XYear"))

                obj.strMonthName = strConvertToString(Mydr("MonthNameArabic"))

                obj.strNote = strConvertToString(Mydr("Note"))
                obj.strRelated_Name = strConvertToString(Mydr("RelatedName"))
                MyList.Add(obj)
            End While


            ' An empty list means no payment matched the filters; Nothing means the search failed
            ' and was logged.
            Return MyList

        Catch ex As Exception
            WriteError(ex)
            Return Nothing
        Finally
            Mycon.Close()

        End Try


    End Function


End Class
