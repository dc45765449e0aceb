' Runs the _Vouchers_Search stored procedure with filter values taken from a VoucherMasteData
' object, and turns each result row into a new VoucherMasteData for display. Both shared functions
' open their own connection, bind ten input parameters, read the rows forward-only, and work out a
' balance and an amount-in-words string for each row. Nothing is kept between calls, because the
' connection is opened and closed inside each call. Any failure is logged through ErrorHandlercls
' and returns Nothing instead of a partial list, while a search that matches no rows returns an
' empty list.
Imports Common
Imports System.Data.SqlClient
Partial Public Class VoucherCls


    ''' <summary>
    ''' Searches vouchers using the filters carried in objSendVoucherMasteData and returns one
    ''' VoucherMasteData for each row the procedure yields, in the order the procedure returns them.
    ''' Only the filter fields read below matter on the input object; its other fields are ignored.
    ''' </summary>
    Public Shared Function Sql_InvoicMaster_Search_Form(ByVal objSendVoucherMasteData As Common.VoucherMasteData) As SerializableList(Of VoucherMasteData)
        Dim Sqlcon As New SqlConnection
        ' The connection string is read from GlobalCls.objLicenseAndFearturs on every call, so
        ' that object must be set up before any search runs.
        Sqlcon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim SqlCmd As New SqlCommand
        Dim DtSet As New DataSet
        ' Rows are appended in reader order; the "strVoucherNo" argument is simply passed to the
        ' SerializableList constructor.
        Dim lstVoucher As New SerializableList(Of VoucherMasteData)("strVoucherNo")
        Dim lstVoucherDetails As New SerializableList(Of VoucherDetailsData)("intItem_Code")
        Try
            ' Open sits inside Try, so a connection failure is logged and returns Nothing like any
            ' other error; the Finally block's Close does not throw on a connection that never
            ' opened.
            Sqlcon.Open()
            SqlCmd.CommandText = "_Vouchers_Search"
            SqlCmd.CommandType = CommandType.StoredProcedure
            SqlCmd.Connection = Sqlcon
            ' Every parameter is declared first and given a value later by name, so each name here
            ' must match its later lookup exactly, or the collection indexer throws and the search
            ' returns Nothing.
            SqlCmd.Parameters.Add(New SqlParameter("@ShowOverDue", SqlDbType.Int)).Direction = ParameterDirection.Input
            SqlCmd.Parameters.Add(New SqlParameter("@VStatus", SqlDbType.Int)).Direction = ParameterDirection.Input
            SqlCmd.Parameters.Add(New SqlParameter("@VType", SqlDbType.Int)).Direction = ParameterDirection.Input
            SqlCmd.Parameters.Add(New SqlParameter("@Party_Code", SqlDbType.Int)).Direction = ParameterDirection.Input
            SqlCmd.Parameters.Add(New SqlParameter("@DateFrom", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            SqlCmd.Parameters.Add(New SqlParameter("@DateTo", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            SqlCmd.Parameters.Add(New SqlParameter("@RelatedCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SqlCmd.Parameters.Add(New SqlParameter("@RelatedCategory", SqlDbType.Int)).Direction = ParameterDirection.Input

            ' No size is given for this NVarChar, so SqlClient takes the size from the bound
            ' string value.
            SqlCmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input

            SqlCmd.Parameters.Add(New SqlParameter("@VYear", SqlDbType.Int)).Direction = ParameterDirection.Input

            ' @ShowOverDue is declared as Int but is fed the string strIsOverDue, so that string
            ' must convert to an integer when the command runs; otherwise ExecuteReader fails and
            ' the call returns Nothing.
            SqlCmd.Parameters("@ShowOverDue").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.strIsOverDue)
            SqlCmd.Parameters("@VStatus").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intVoucherStatus)
            SqlCmd.Parameters("@VType").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intVoucherType)
            SqlCmd.Parameters("@Party_Code").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intPartyCode)
            ' @DateFrom and @DateTo come from the due-date range fields, not from the voucher
            ' date.
            SqlCmd.Parameters("@DateFrom").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.dtmDueDateFrom)
            SqlCmd.Parameters("@DateTo").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.dtmDueDateTo)
            SqlCmd.Parameters("@RelatedCode").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intRelated_Code)
            SqlCmd.Parameters("@RelatedCategory").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intRelated_Category)
            SqlCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.strOpr)

            SqlCmd.Parameters("@VYear").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intYear)

            ' Errors from the procedure itself or from parameter conversion appear here, before
            ' any row is read.
            Dim Reader As SqlDataReader = SqlCmd.ExecuteReader
            Dim objVoucherMasteData As VoucherMasteData
            Do While Reader.Read
                objVoucherMasteData = New VoucherMasteData
                ' Each column name must exist in the procedure's result set; a missing column
                ' throws on the first row and the whole call returns Nothing.
                objVoucherMasteData.intVoucherStatus = UtilConvertCls.intConvertToInt64(Reader("VStatus"))
                objVoucherMasteData.intPartyCode = UtilConvertCls.intConvertToInt64(Reader("PartyCode"))
                objVoucherMasteData.intVoucherType = UtilConvertCls.intConvertToInt64(Reader("VType"))
                objVoucherMasteData.strVoucherNo = UtilConvertCls.strConvertToString(Reader("VoucherNo"))
                objVoucherMasteData.dtmVoucherDueDate = UtilConvertCls.dtmConvertToDateTime(Reader("VDueDate"))
                objVoucherMasteData.dtmVoucherDate = UtilConvertCls.dtmConvertToDateTime(Reader("VDate"))
                objVoucherMasteData.strPartyName = UtilConvertCls.strConvertToString(Reader("PartyName"))
                objVoucherMasteData.strVoucherStatus = UtilConvertCls.strConvertToString(Reader("VstatusName"))
                objVoucherMasteData.strVoucherType = UtilConvertCls.strConvertToString(Reader("VTypeName"))
                ' IsPosted is read as an integer and then converted: 0 gives False and any nonzero
                ' value, for example 1, gives True.
                objVoucherMasteData.blnPosted = CBool(UtilConvertCls.intConvertToInt64(Reader("IsPosted")))
                objVoucherMasteData.dblAmountATD = UtilConvertCls.dblConvertToDouble(Reader("VAmountATD"))
                objVoucherMasteData.dblAmountBTD = UtilConvertCls.dblConvertToDouble(Reader("VAmountBTD"))
                objVoucherMasteData.dblPaid = UtilConvertCls.dblConvertToDouble(Reader("Paid"))

                ' The balance is worked out here and is not read from the database: an after-tax
                ' amount of 1500 with 400 paid gives 1100.
                objVoucherMasteData.dblBalance = objVoucherMasteData.dblAmountATD - objVoucherMasteData.dblPaid

                objVoucherMasteData.intYear = UtilConvertCls.intConvertToInt64(Reader("VYear"))
                objVoucherMasteData.strMonthName = UtilConvertCls.strConvertToString(Reader("VMonth"))
                objVoucherMasteData.strQuarter = UtilConvertCls.strConvertToString(Reader("QuarterNo"))
                objVoucherMasteData.strReminderDesc = UtilConvertCls.strConvertToString(Reader("NumberDesc"))
                ' Only a numeric category code comes from the row; its display name is built by
                ' GlobalCls.CreateRelatedCategoryName.
                objVoucherMasteData.strtRelated_Category = GlobalCls.CreateRelatedCategoryName(UtilConvertCls.intConvertToInt64(Reader("RelatedCategoryCode")))
                objVoucherMasteData.strtRelated_Name = UtilConvertCls.strConvertToString(Reader("RelatedName"))
                ' The after-tax amount is read again and turned to text with CStr, which formats
                ' the number using the current culture, before it is passed to
                ' TafqeetCls.MoneyTafqeet. An exception thrown here drops every row already
                ' collected.
                objVoucherMasteData.strVoucher_Tafqeet = TafqeetCls.MoneyTafqeet(CStr(UtilConvertCls.dblConvertToDouble(Reader("VAmountATD")).Value))
                lstVoucher.Add(objVoucherMasteData)
            Loop
            ' The Finally block still closes the connection after this Return has captured the
            ' list.
            Return lstVoucher
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            ' Callers must check for Nothing, which marks a failure here, as distinct from an
            ' empty list, which means no match.
            Return Nothing
        Finally
            ' Closing the connection in Finally releases it on success and on failure alike.
            Sqlcon.Close()
        End Try
    End Function

    ''' <summary>
    ''' Calls the same _Vouchers_Search procedure with the same ten parameters and the same row
    ''' mapping as Sql_InvoicMaster_Search_Form, so both functions return identical results for the
    ''' same filters. It also returns Nothing on any failure.
    ''' </summary>
    Public Shared Function Sql_InvoicMaster_Search_Form_v2(ByVal objSendVoucherMasteData As Common.VoucherMasteData) As SerializableList(Of VoucherMasteData)
        Dim Sqlcon As New SqlConnection
        Sqlcon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim SqlCmd As New SqlCommand
        Dim DtSet As New DataSet
        Dim lstVoucher As New SerializableList(Of VoucherMasteData)("strVoucherNo")
        Dim lstVoucherDetails As New SerializableList(Of VoucherDetailsData)("intItem_Code")
        Try
            ' A failed open here is caught, logged, and returns Nothing.
            Sqlcon.Open()
            SqlCmd.CommandText = "_Vouchers_Search"
            SqlCmd.CommandType = CommandType.StoredProcedure
            SqlCmd.Connection = Sqlcon
            SqlCmd.Parameters.Add(New SqlParameter("@ShowOverDue", SqlDbType.Int)).Direction = ParameterDirection.Input
            SqlCmd.Parameters.Add(New SqlParameter("@VStatus", SqlDbType.Int)).Direction = ParameterDirection.Input
            SqlCmd.Parameters.Add(New SqlParameter("@VType", SqlDbType.Int)).Direction = ParameterDirection.Input
            SqlCmd.Parameters.Add(New SqlParameter("@Party_Code", SqlDbType.Int)).Direction = ParameterDirection.Input
            SqlCmd.Parameters.Add(New SqlParameter("@DateFrom", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            SqlCmd.Parameters.Add(New SqlParameter("@DateTo", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            SqlCmd.Parameters.Add(New SqlParameter("@RelatedCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SqlCmd.Parameters.Add(New SqlParameter("@RelatedCategory", SqlDbType.Int)).Direction = ParameterDirection.Input

            SqlCmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input

            SqlCmd.Parameters.Add(New SqlParameter("@VYear", SqlDbType.Int)).Direction = ParameterDirection.Input

            ' The string strIsOverDue must convert to an integer, because @ShowOverDue is declared
            ' as Int.
            SqlCmd.Parameters("@ShowOverDue").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.strIsOverDue)
            SqlCmd.Parameters("@VStatus").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intVoucherStatus)
            SqlCmd.Parameters("@VType").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intVoucherType)
            SqlCmd.Parameters("@Party_Code").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intPartyCode)
            SqlCmd.Parameters("@DateFrom").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.dtmDueDateFrom)
            SqlCmd.Parameters("@DateTo").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.dtmDueDateTo)
            SqlCmd.Parameters("@RelatedCode").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intRelated_Code)
            SqlCmd.Parameters("@RelatedCategory").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intRelated_Category)
            SqlCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.strOpr)

            SqlCmd.Parameters("@VYear").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intYear)

            Dim Reader As SqlDataReader = SqlCmd.ExecuteReader
            Dim objVoucherMasteData As VoucherMasteData
            Do While Reader.Read
                objVoucherMasteData = New VoucherMasteData
                objVoucherMasteData.intVoucherStatus = UtilConvertCls.intConvertToInt64(Reader("VStatus"))
                objVoucherMasteData.intPartyCode = UtilConvertCls.intConvertToInt64(Reader("PartyCode"))
                objVoucherMasteData.intVoucherType = UtilConvertCls.intConvertToInt64(Reader("VType"))
                objVoucherMasteData.strVoucherNo = UtilConvertCls.strConvertToString(Reader("VoucherNo"))
                objVoucherMasteData.dtmVoucherDueDate = UtilConvertCls.dtmConvertToDateTime(Reader("VDueDate"))
                objVoucherMasteData.dtmVoucherDate = UtilConvertCls.dtmConvertToDateTime(Reader("VDate"))
                objVoucherMasteData.strPartyName = UtilConvertCls.strConvertToString(Reader("PartyName"))
                objVoucherMasteData.strVoucherStatus = UtilConvertCls.strConvertToString(Reader("VstatusName"))
                objVoucherMasteData.strVoucherType = UtilConvertCls.strConvertToString(Reader("VTypeName"))
                objVoucherMasteData.blnPosted = CBool(UtilConvertCls.intConvertToInt64(Reader("IsPosted")))
                objVoucherMasteData.dblAmountATD = UtilConvertCls.dblConvertToDouble(Reader("VAmountATD"))
                objVoucherMasteData.dblAmountBTD = UtilConvertCls.dblConvertToDouble(Reader("VAmountBTD"))
                objVoucherMasteData.dblPaid = UtilConvertCls.dblConvertToDouble(Reader("Paid"))

                ' The balance is after-tax amount minus paid; for example, 2000 minus 2000 gives 0
                ' for a fully paid voucher.
                objVoucherMasteData.dblBalance = objVoucherMasteData.dblAmountATD - objVoucherMasteData.dblPaid

                objVoucherMasteData.intYear = UtilConvertCls.intConvertToInt64(Reader("VYear"))
                objVoucherMasteData.strMonthName = UtilConvertCls.strConvertToString(Reader("VMonth"))
                objVoucherMasteData.strQuarter = UtilConvertCls.strConvertToString(Reader("QuarterNo"))
                objVoucherMasteData.strReminderDesc = UtilConvertCls.strConvertToString(Reader("NumberDesc"))
                objVoucherMasteData.strtRelated_Category = GlobalCls.CreateRelatedCategoryName(UtilConvertCls.intConvertToInt64(Reader("RelatedCategoryCode")))
                objVoucherMasteData.strtRelated_Name = UtilConvertCls.strConvertToString(Reader("RelatedName"))
                ' The amount is formatted through CStr in the current culture before MoneyTafqeet
                ' receives it.
                objVoucherMasteData.strVoucher_Tafqeet = TafqeetCls.MoneyTafqeet(CStr(UtilConvertCls.dblConvertToDouble(Reader("VAmountATD")).Value))
                lstVoucher.Add(objVoucherMasteData)
            Loop
            Return lstVoucher
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            ' Returning Nothing instead of the partly filled list means a caller never sees a
            ' partial result.
            Return Nothing
        Finally
            ' Runs after both the Return of the list and the Return of Nothing, so the connection
            ' is never left open.
            Sqlcon.Close()
        End Try
    End Function
End Class
