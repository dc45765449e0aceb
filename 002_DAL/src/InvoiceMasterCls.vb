' Reads and writes invoice headers, invoice lines and billable fee items through SQL Server stored
' procedures. Each shared function follows the same path: open a new connection from the global
' connection string, call one procedure with values copied from a request object, turn each row of
' the first result table into a new data object, and return them as a list. The two fee-item
' queries list items for a party and invoice type, and the filtered one narrows them further by
' case, contract type and date range. No state is shared between calls beyond that connection
' string, and the code itself imposes no order of calls. Any exception inside a function's Try
' block is logged and answered with Nothing, so callers must tell a failed call (Nothing) from a
' call that matched no rows (an empty list).
Imports Common
Imports System.Data
Imports System.Data.SqlClient
''' <summary>
''' Holds no fields; all five functions are Shared and build their connection, command, adapter and
''' result list locally on each call.
''' </summary>
Public Class InvoiceMasterCls
    ''' <summary>
    ''' Sends every invoice header field, plus the operation code in strOpr, to
    ''' _Invoice_Master_Operations and returns the rows that procedure selects, one InvoiceMasteData
    ''' per row. The returned objects carry the procedure's strMessage column in strError, which is
    ''' where the caller reads the outcome. For example, a procedure that answers with one row gives
    ''' a one-element list whose strError holds that row's message.
    ''' </summary>
    Public Shared Function Sql_InvoicMaster_Trans(ByVal objSendInvoiceMasteData As InvoiceMasteData) As SerializableList(Of InvoiceMasteData)

        Dim ds As DataSet
        Dim cmd As System.Data.SqlClient.SqlCommand
        Dim Da As System.Data.SqlClient.SqlDataAdapter
        ' The connection string is read before the Try, so if the global settings object is not
        ' set, the exception reaches the caller without being logged.
        Dim conn As New SqlConnection
        conn.ConnectionString = Common.GlobalCls.objLicenseAndFearturs.ConnString
        cmd = New System.Data.SqlClient.SqlCommand
        ds = New System.Data.DataSet

        ' If the procedure returns a table with no rows, this empty list is what comes back, not
        ' Nothing.
        Dim objRetInvoiceMasteData As New SerializableList(Of InvoiceMasteData)("intCLocationCode", "intActive", "strCLocationName", "strError")
        Try
            ' Opening inside the Try means a failed connect is logged and answered with Nothing;
            ' the Finally then calls Close on a connection that never opened, which SqlConnection
            ' allows.
            conn.Open()
            cmd.CommandText = "_Invoice_Master_Operations"
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Connection = conn

            ' Parameters are declared without Size or Precision, so SqlClient derives them from
            ' each assigned value. Each name must match the one used when its value is set below,
            ' because looking up a name that was never added throws.
            cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@InvoiceNo", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@InvoiceName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@InvoiceDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@InvoicePayDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input

            cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@InvoiceFee", SqlDbType.Decimal)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsPaid", SqlDbType.Bit)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@InvoiceNote", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsDeleted", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@PartyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@InvoiceType", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DiscountAmt", SqlDbType.Decimal)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Fees_Aft_Discount", SqlDbType.Decimal)).Direction = ParameterDirection.Input

            ' Every value passes through objConvertToDBValue before assignment, and @Opr selects
            ' what the stored procedure does with the remaining fields.
            cmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendInvoiceMasteData.strOpr)
            cmd.Parameters("@InvoiceNo").Value = UtilConvertCls.objConvertToDBValue(objSendInvoiceMasteData.strInvoiceNo)
            cmd.Parameters("@InvoiceName").Value = UtilConvertCls.objConvertToDBValue(objSendInvoiceMasteData.strInvoiceName)
            cmd.Parameters("@InvoiceDate").Value = UtilConvertCls.objConvertToDBValue(objSendInvoiceMasteData.dtmInvoiceDate)
            cmd.Parameters("@InvoicePayDate").Value = UtilConvertCls.objConvertToDBValue(objSendInvoiceMasteData.dtmInvoicePayDate)
            cmd.Parameters("@InvoiceFee").Value = UtilConvertCls.objConvertToDBValue(objSendInvoiceMasteData.dblInvoiceFee)
            cmd.Parameters("@IsPaid").Value = UtilConvertCls.objConvertToDBValue(objSendInvoiceMasteData.blnIsPaid)
            cmd.Parameters("@InvoiceNote").Value = UtilConvertCls.objConvertToDBValue(objSendInvoiceMasteData.strNote)
            cmd.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendInvoiceMasteData.intCreatedBy)
            cmd.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendInvoiceMasteData.intLastUpdatedBy)
            cmd.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendInvoiceMasteData.dtmLastUpdateDate)
            cmd.Parameters("@IsDeleted").Value = UtilConvertCls.objConvertToDBValue(objSendInvoiceMasteData.IsDeleted)
            cmd.Parameters("@PartyCode").Value = UtilConvertCls.objConvertToDBValue(objSendInvoiceMasteData.intPartyCode)
            cmd.Parameters("@InvoiceType").Value = UtilConvertCls.objConvertToDBValue(objSendInvoiceMasteData.intInvoiceType)
            cmd.Parameters("@DiscountAmt").Value = UtilConvertCls.objConvertToDBValue(objSendInvoiceMasteData.intDiscountAmount)
            cmd.Parameters("@Fees_Aft_Discount").Value = UtilConvertCls.objConvertToDBValue(objSendInvoiceMasteData.dblValueAfterDiscount)
            ' Fill finds the connection already open and leaves it open, so closing it is left to
            ' the Finally.
            Da = New System.Data.SqlClient.SqlDataAdapter(cmd)
            Da.Fill(ds)
            ' Only the first table is read. If the procedure returns no result set at all,
            ' Tables(0) throws and the call ends with Nothing. Each column named below must also
            ' exist in that table, or the row indexer throws the same way.
            For Each row2 As DataRow In ds.Tables(0).Rows
                Dim objInvoiceMasteData As New InvoiceMasteData
                objInvoiceMasteData.strInvoiceNo = UtilConvertCls.strConvertToString(row2("InvoiceNo"))
                objInvoiceMasteData.strInvoiceName = UtilConvertCls.strConvertToString(row2("InvoiceName"))
                objInvoiceMasteData.dtmInvoiceDate = UtilConvertCls.dtmConvertToDateTime(row2("InvoiceDate"))
                objInvoiceMasteData.dblInvoiceFee = UtilConvertCls.dblConvertToDouble(row2("InvoiceFee"))
                ' IsPaid is read as an integer and assigned as it is into blnIsPaid; no text is
                ' read for it other than IsPaidName.
                objInvoiceMasteData.blnIsPaid = UtilConvertCls.intConvertToInt64(row2("IsPaid"))
                objInvoiceMasteData.strIsPaidName = UtilConvertCls.strConvertToString(row2("IsPaidName"))
                objInvoiceMasteData.strNote = UtilConvertCls.strConvertToString(row2("InvoiceNote"))
                objInvoiceMasteData.intPartyCode = UtilConvertCls.intConvertToInt64(row2("PartyCode"))
                objInvoiceMasteData.strPartyName = UtilConvertCls.strConvertToString(row2("PartyName"))
                ' strMessage is read unconditionally, so the procedure must include it in every
                ' row, whatever operation @Opr asked for.
                objInvoiceMasteData.strError = UtilConvertCls.strConvertToString(row2("strMessage"))
                objInvoiceMasteData.strLastUpdatedBy = UtilConvertCls.strConvertToString(row2("LastUpdatedByName"))
                objInvoiceMasteData.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(row2("LastUpdatedDate"))
                objInvoiceMasteData.IsDeleted = UtilConvertCls.intConvertToInt64(row2("IsDeleted"))
                objInvoiceMasteData.strIsDeleted = UtilConvertCls.strConvertToString(row2("IsDeletedName"))

                ' InvoiceFee is converted a second time here and passed to
                ' TafqeetCls.MoneyTafqeet; the string it returns is kept beside the numeric fee in
                ' dblInvoiceFee.
                objInvoiceMasteData.strInvoiceFeeValue = TafqeetCls.MoneyTafqeet(UtilConvertCls.dblConvertToDouble(row2("InvoiceFee")))
                objInvoiceMasteData.intDiscountAmount = UtilConvertCls.dblConvertToDouble(row2("DiscountAmt"))
                objInvoiceMasteData.dblValueAfterDiscount = UtilConvertCls.dblConvertToDouble(row2("Fees_Aft_Discount"))
                objRetInvoiceMasteData.Add(objInvoiceMasteData)
            Next
            ' The Finally runs before control returns, so the connection is closed by the time the
            ' caller gets the list.
            Return objRetInvoiceMasteData
        Catch ex As Exception
            ' The exception is logged and swallowed, and the caller sees only Nothing with no
            ' detail about the cause.
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            conn.Close()
        End Try
    End Function
    Public Shared Function Sql_CaseMoneyRecored_Get_Items(ByVal objSendCaseFinFeesData As CaseFinFeesData) As SerializableList(Of CaseFinFeesData)

        Dim ds As DataSet
        Dim cmd As System.Data.SqlClient.SqlCommand
        Dim Da As System.Data.SqlClient.SqlDataAdapter
        Dim conn As New SqlConnection
        conn.ConnectionString = Common.GlobalCls.objLicenseAndFearturs.ConnString
        cmd = New System.Data.SqlClient.SqlCommand
        ds = New System.Data.DataSet

        ' Zero matching rows return this empty list; Nothing only signals a failure.
        Dim objRetCaseFinFeesData As New SerializableList(Of CaseFinFeesData)("intCode")
        Try
            conn.Open()
            cmd.CommandText = "_Invoice_Item_Select_Operations"
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Connection = conn

            cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@PartyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@InvoiceType", SqlDbType.Int)).Direction = ParameterDirection.Input

            cmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.strOpr)
            cmd.Parameters("@PartyCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.intPartyCode)
            ' The request's intInvoiveType feeds @InvoiceType. Only these three members of the
            ' request are used; any filter members it carries are ignored here.
            cmd.Parameters("@InvoiceType").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.intInvoiveType)
            Da = New System.Data.SqlClient.SqlDataAdapter(cmd)
            Da.Fill(ds)
            For Each row2 As DataRow In ds.Tables(0).Rows
                Dim objCaseFinFeesData As New CaseFinFeesData

                objCaseFinFeesData.intPartyCode = UtilConvertCls.intConvertToInt64(row2("PartyCode"))
                ' FECode lands in intCode. A member of the same name in InvoiceDetailsData is what
                ' Sql_InvoicDetail_Trans sends as @InvoiceItemCode.
                objCaseFinFeesData.intCode = UtilConvertCls.intConvertToInt64(row2("FECode"))
                objCaseFinFeesData.strName = UtilConvertCls.strConvertToString(row2("FEName"))
                objCaseFinFeesData.intPaymentType = UtilConvertCls.intConvertToInt64(row2("FEPaymentType"))
                objCaseFinFeesData.intType = UtilConvertCls.intConvertToInt64(row2("FEType"))
                objCaseFinFeesData.strPaymentType = UtilConvertCls.strConvertToString(row2("FEPaymentTypeName"))
                objCaseFinFeesData.strType = UtilConvertCls.strConvertToString(row2("FETypeName"))
                ' Hours and minutes arrive as separate columns and are kept separate; nothing here
                ' combines them into one duration.
                objCaseFinFeesData.intHours = UtilConvertCls.intConvertToInt64(row2("FEHour"))
                objCaseFinFeesData.intMints = UtilConvertCls.intConvertToInt64(row2("FEMint"))
                objCaseFinFeesData.intRateCode = UtilConvertCls.intConvertToInt64(row2("FERate"))
                objCaseFinFeesData.dblValue = UtilConvertCls.dblConvertToDouble(row2("FEValue"))
                objCaseFinFeesData.strNote = UtilConvertCls.strConvertToString(row2("FENote"))
                objCaseFinFeesData.dtmDueDate = UtilConvertCls.dtmConvertToDateTime(row2("FEDueDate"))
                ' FEIsFee is stored both as an integer and, from FEIsFeeName, as text, while
                ' FEIsPaid is kept only as its integer.
                objCaseFinFeesData.blnIsPaid = UtilConvertCls.intConvertToInt64(row2("FEIsPaid"))
                objCaseFinFeesData.IsFee = UtilConvertCls.intConvertToInt64(row2("FEIsFee"))
                objCaseFinFeesData.strIsFee = UtilConvertCls.strConvertToString(row2("FEIsFeeName"))

                objCaseFinFeesData.intContractCode = UtilConvertCls.intConvertToInt64(row2("ContractCode"))
                objCaseFinFeesData.strContractName = UtilConvertCls.strConvertToString(row2("ContractName"))

                objRetCaseFinFeesData.Add(objCaseFinFeesData)
            Next
            Return objRetCaseFinFeesData
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            conn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Same item listing as Sql_CaseMoneyRecored_Get_Items, but through
    ''' _Invoice_Item_Select_Operations_With_Filter. It takes a search type, the case's location,
    ''' court type, serial and year, a contract type and a date range instead of an operation code.
    ''' Rows additionally carry TotalRecords, CaseID and CaseName.
    ''' </summary>
    Public Shared Function Sql_CaseMoneyRecored_Get_Items_WithFilter(ByVal objSendCaseFinFeesData As CaseFinFeesData) As SerializableList(Of CaseFinFeesData)

        Dim ds As DataSet
        Dim cmd As System.Data.SqlClient.SqlCommand
        Dim Da As System.Data.SqlClient.SqlDataAdapter
        Dim conn As New SqlConnection
        conn.ConnectionString = Common.GlobalCls.objLicenseAndFearturs.ConnString
        cmd = New System.Data.SqlClient.SqlCommand
        ds = New System.Data.DataSet

        ' Built with no constructor arguments, unlike the result lists in the other four
        ' functions.
        Dim objRetCaseFinFeesData As New SerializableList(Of CaseFinFeesData)()
        Try
            conn.Open()
            cmd.CommandText = "_Invoice_Item_Select_Operations_With_Filter"
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Connection = conn

            cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@SearchType", SqlDbType.Int)).Direction = ParameterDirection.Input

            cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Case_Location", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Case_Ctype", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Case_Serial", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Case_Year", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@ContractType", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DateFrom", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DateTo", SqlDbType.DateTime)).Direction = ParameterDirection.Input

            cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@PartyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@InvoiceType", SqlDbType.Int)).Direction = ParameterDirection.Input

            ' Every filter value is sent unconditionally alongside @SearchType, so the procedure,
            ' not this code, decides which filters apply.
            cmd.Parameters("@SearchType").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.intSearchType)
            cmd.Parameters("@Case_Location").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.intLocation)
            cmd.Parameters("@Case_Ctype").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.intCourtType)
            cmd.Parameters("@Case_Serial").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.intSerial)
            cmd.Parameters("@Case_Year").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.intYear)
            cmd.Parameters("@ContractType").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.intContractType)

            cmd.Parameters("@DateFrom").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.dtmFromDate)
            ' The end of the range was sent from dtmFromDate, so only the first day was searched.
            cmd.Parameters("@DateTo").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.dtmToDate)
            ' Party and invoice type are sent from the same request members as in the unfiltered
            ' listing.
            cmd.Parameters("@PartyCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.intPartyCode)
            cmd.Parameters("@InvoiceType").Value = UtilConvertCls.objConvertToDBValue(objSendCaseFinFeesData.intInvoiveType)
            Da = New System.Data.SqlClient.SqlDataAdapter(cmd)
            Da.Fill(ds)
            For Each row2 As DataRow In ds.Tables(0).Rows
                Dim objCaseFinFeesData As New CaseFinFeesData

                ' TotalRecords is copied onto every item, so a caller can read the overall count
                ' from any element, such as the first. With zero rows there is no element to read
                ' it from, and the count has to be taken as the empty list's length.
                objCaseFinFeesData.intTotlaRecoreds = UtilConvertCls.intConvertToInt64(row2("TotalRecords"))
                objCaseFinFeesData.intPartyCode = UtilConvertCls.intConvertToInt64(row2("PartyCode"))
                objCaseFinFeesData.intCode = UtilConvertCls.intConvertToInt64(row2("FECode"))
                objCaseFinFeesData.strName = UtilConvertCls.strConvertToString(row2("FEName"))
                objCaseFinFeesData.intPaymentType = UtilConvertCls.intConvertToInt64(row2("FEPaymentType"))
                objCaseFinFeesData.intType = UtilConvertCls.intConvertToInt64(row2("FEType"))
                objCaseFinFeesData.strPaymentType = UtilConvertCls.strConvertToString(row2("FEPaymentTypeName"))
                objCaseFinFeesData.strType = UtilConvertCls.strConvertToString(row2("FETypeName"))
                objCaseFinFeesData.intHours = UtilConvertCls.intConvertToInt64(row2("FEHour"))
                objCaseFinFeesData.intMints = UtilConvertCls.intConvertToInt64(row2("FEMint"))
                objCaseFinFeesData.intRateCode = UtilConvertCls.intConvertToInt64(row2("FERate"))
                objCaseFinFeesData.dblValue = UtilConvertCls.dblConvertToDouble(row2("FEValue"))
                objCaseFinFeesData.strNote = UtilConvertCls.strConvertToString(row2("FENote"))
                objCaseFinFeesData.dtmDueDate = UtilConvertCls.dtmConvertToDateTime(row2("FEDueDate"))
                objCaseFinFeesData.blnIsPaid = UtilConvertCls.intConvertToInt64(row2("FEIsPaid"))
                objCaseFinFeesData.IsFee = UtilConvertCls.intConvertToInt64(row2("FEIsFee"))
                objCaseFinFeesData.strIsFee = UtilConvertCls.strConvertToString(row2("FEIsFeeName"))

                objCaseFinFeesData.intContractCode = UtilConvertCls.intConvertToInt64(row2("ContractCode"))
                objCaseFinFeesData.strContractName = UtilConvertCls.strConvertToString(row2("ContractName"))

                ' CaseID and CaseName are filled only by this function; the unfiltered listing
                ' never sets them.
                objCaseFinFeesData.intCaseID = UtilConvertCls.intConvertToInt64(row2("CaseID"))
                objCaseFinFeesData.strCaseName = UtilConvertCls.strConvertToString(row2("CaseName"))

                objRetCaseFinFeesData.Add(objCaseFinFeesData)
            Next
            Return objRetCaseFinFeesData
        Catch ex As Exception
            ' Failure handling matches the other functions: the error is logged, Nothing is
            ' returned and the Finally closes the connection.
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            conn.Close()
        End Try
    End Function
    Public Shared Function Sql_InvoicDetail_Trans(ByVal objSendInvoiceDetailsData As InvoiceDetailsData) As SerializableList(Of InvoiceDetailsData)

        Dim ds As DataSet
        Dim cmd As System.Data.SqlClient.SqlCommand
        Dim Da As System.Data.SqlClient.SqlDataAdapter
        Dim conn As New SqlConnection
        conn.ConnectionString = Common.GlobalCls.objLicenseAndFearturs.ConnString
        cmd = New System.Data.SqlClient.SqlCommand
        ds = New System.Data.DataSet

        Dim objRetInvoiceDetailsData As New SerializableList(Of InvoiceDetailsData)("intCLocationCode", "intActive", "strCLocationName", "strError")
        Try
            conn.Open()
            cmd.CommandText = "_Invoice_Detail_Operations"
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Connection = conn

            cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@InvoiceNo", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@InvoiceItemCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@InvoiceContractCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@InvoiceItemFee", SqlDbType.Decimal)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input

            cmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendInvoiceDetailsData.strOpr)
            cmd.Parameters("@InvoiceNo").Value = UtilConvertCls.objConvertToDBValue(objSendInvoiceDetailsData.strInvoiceNo)
            ' intCode is sent as @InvoiceItemCode and dblValue as the @InvoiceItemFee amount for
            ' that line.
            cmd.Parameters("@InvoiceItemCode").Value = UtilConvertCls.objConvertToDBValue(objSendInvoiceDetailsData.intCode)
            cmd.Parameters("@InvoiceContractCode").Value = UtilConvertCls.objConvertToDBValue(objSendInvoiceDetailsData.intContractCode)
            cmd.Parameters("@InvoiceItemFee").Value = UtilConvertCls.objConvertToDBValue(objSendInvoiceDetailsData.dblValue)
            cmd.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendInvoiceDetailsData.intCreatedBy)
            cmd.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendInvoiceDetailsData.intLastUpdatedBy)
            cmd.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendInvoiceDetailsData.dtmLastUpdateDate)

            Da = New System.Data.SqlClient.SqlDataAdapter(cmd)
            ' When the procedure returns a table with no rows, the loop body never runs and the
            ' empty list is returned.
            Da.Fill(ds)
            For Each row2 As DataRow In ds.Tables(0).Rows
                Dim objInvoiceDetailsData As New InvoiceDetailsData

                objInvoiceDetailsData.strInvoiceNo = UtilConvertCls.strConvertToString(row2("InvoiceNo"))
                ' The item code comes back from InvoiceItemCode, while its descriptive columns use
                ' the same FE-prefixed names that the fee-item listings read.
                objInvoiceDetailsData.intCode = UtilConvertCls.intConvertToInt64(row2("InvoiceItemCode"))
                objInvoiceDetailsData.strName = UtilConvertCls.strConvertToString(row2("FEName"))
                objInvoiceDetailsData.intPaymentType = UtilConvertCls.intConvertToInt64(row2("FEPaymentType"))
                objInvoiceDetailsData.intType = UtilConvertCls.intConvertToInt64(row2("FEType"))
                objInvoiceDetailsData.strPaymentType = UtilConvertCls.strConvertToString(row2("FEPaymentTypeName"))
                objInvoiceDetailsData.strType = UtilConvertCls.strConvertToString(row2("FETypeName"))
                objInvoiceDetailsData.dblValue = UtilConvertCls.dblConvertToDouble(row2("FEValue"))
                objInvoiceDetailsData.strNote = UtilConvertCls.strConvertToString(row2("FENote"))
                objInvoiceDetailsData.strIsFee = UtilConvertCls.strConvertToString(row2("FEIsFeeName"))

                ' Three columns change name on the way in: InvoiceContractCode becomes
                ' intContractCode, ContractName becomes strContractTypeName and FEDueDate becomes
                ' dtmFeeItemDate.
                objInvoiceDetailsData.intContractCode = UtilConvertCls.intConvertToInt64(row2("InvoiceContractCode"))
                objInvoiceDetailsData.strContractTypeName = UtilConvertCls.strConvertToString(row2("ContractName"))
                objInvoiceDetailsData.strCaseName = UtilConvertCls.strConvertToString(row2("CaseName"))
                objInvoiceDetailsData.dtmFeeItemDate = UtilConvertCls.dtmConvertToDateTime(row2("FEDueDate"))
                objRetInvoiceDetailsData.Add(objInvoiceDetailsData)
            Next
            Return objRetInvoiceDetailsData
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            conn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Finds invoice headers by party, paid state, invoice type and a date range through
    ''' _Invoice_Search. Unlike Sql_InvoicMaster_Trans, it sends no operation code. It reads back
    ''' invoice type, pay date, year and month name, but no discount, deletion, audit or message
    ''' columns.
    ''' </summary>
    Public Shared Function Sql_InvoicMaster_Search(ByVal objSendInvoiceMasteData As InvoiceMasteData) As SerializableList(Of InvoiceMasteData)

        Dim ds As DataSet
        Dim cmd As System.Data.SqlClient.SqlCommand
        Dim Da As System.Data.SqlClient.SqlDataAdapter
        Dim conn As New SqlConnection
        conn.ConnectionString = Common.GlobalCls.objLicenseAndFearturs.ConnString
        cmd = New System.Data.SqlClient.SqlCommand
        ds = New System.Data.DataSet

        Dim objRetInvoiceMasteData As New SerializableList(Of InvoiceMasteData)("intCLocationCode", "intActive", "strCLocationName", "strError")
        Try
            conn.Open()
            cmd.CommandText = "_Invoice_Search"
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Connection = conn

            cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@PartyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            ' @bln_paid is declared Int and fed from blnIsPaid, so the paid filter reaches the
            ' procedure as a number.
            cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@bln_paid", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@InvoiceType", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@dateFrom", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@dateTo", SqlDbType.DateTime)).Direction = ParameterDirection.Input

            cmd.Parameters("@PartyCode").Value = UtilConvertCls.objConvertToDBValue(objSendInvoiceMasteData.intPartyCode)
            cmd.Parameters("@bln_paid").Value = UtilConvertCls.objConvertToDBValue(objSendInvoiceMasteData.blnIsPaid)
            cmd.Parameters("@InvoiceType").Value = UtilConvertCls.objConvertToDBValue(objSendInvoiceMasteData.intInvoiceType)
            ' The range comes from dtmDueDateFrom and dtmDueDateTo, not from the dtmInvoiceDate or
            ' dtmInvoicePayDate members.
            cmd.Parameters("@dateFrom").Value = UtilConvertCls.objConvertToDBValue(objSendInvoiceMasteData.dtmDueDateFrom)
            cmd.Parameters("@dateTo").Value = UtilConvertCls.objConvertToDBValue(objSendInvoiceMasteData.dtmDueDateTo)

            Da = New System.Data.SqlClient.SqlDataAdapter(cmd)
            Da.Fill(ds)
            For Each row2 As DataRow In ds.Tables(0).Rows
                Dim objInvoiceMasteData As New InvoiceMasteData
                objInvoiceMasteData.strNote = UtilConvertCls.strConvertToString(row2("InvoiceNote"))
                objInvoiceMasteData.intPartyCode = UtilConvertCls.intConvertToInt64(row2("PartyCode"))
                objInvoiceMasteData.strPartyName = UtilConvertCls.strConvertToString(row2("PartyName"))
                ' DueDateYear and MonthName arrive already computed by the procedure; this code
                ' only copies them.
                objInvoiceMasteData.intYear = UtilConvertCls.intConvertToInt64(row2("DueDateYear"))
                objInvoiceMasteData.strMonthName = UtilConvertCls.strConvertToString(row2("MonthName"))

                objInvoiceMasteData.strInvoiceNo = UtilConvertCls.strConvertToString(row2("InvoiceNo"))
                objInvoiceMasteData.strInvoiceName = UtilConvertCls.strConvertToString(row2("InvoiceName"))
                objInvoiceMasteData.dtmInvoiceDate = UtilConvertCls.dtmConvertToDateTime(row2("InvoiceDate"))
                objInvoiceMasteData.dblInvoiceFee = UtilConvertCls.dblConvertToDouble(row2("InvoiceFee"))
                objInvoiceMasteData.blnIsPaid = UtilConvertCls.intConvertToInt64(row2("IsPaid"))
                objInvoiceMasteData.strIsPaidName = UtilConvertCls.strConvertToString(row2("IsPaidName"))

                ' Both the numeric InvoiceType and its display name InvoiceTypeName are kept, so
                ' callers can filter by one and show the other.
                objInvoiceMasteData.intInvoiceType = UtilConvertCls.intConvertToInt64(row2("InvoiceType"))
                objInvoiceMasteData.strInvoiceType = UtilConvertCls.strConvertToString(row2("InvoiceTypeName"))
                objInvoiceMasteData.dtmInvoicePayDate = UtilConvertCls.dtmConvertToDateTime(row2("InvoicePayDate"))

                ' As in Sql_InvoicMaster_Trans, the fee is passed to TafqeetCls.MoneyTafqeet and
                ' the resulting text is kept in strInvoiceFeeValue.
                objInvoiceMasteData.strInvoiceFeeValue = TafqeetCls.MoneyTafqeet(UtilConvertCls.dblConvertToDouble(row2("InvoiceFee")))

                objRetInvoiceMasteData.Add(objInvoiceMasteData)
            Next
            Return objRetInvoiceMasteData
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            ' The connection is closed here on success and on failure alike, since each call opens
            ' its own and nothing keeps it afterwards.
            conn.Close()
        End Try
    End Function

End Class
