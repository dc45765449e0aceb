' Five shared data-access functions each open their own SQL Server connection from the global
' connection string and call one stored procedure. Each sets input parameters through
' UtilConvertCls.objConvertToDBValue and reads the returned rows into typed data objects, which
' are collected in a SerializableList built from field names. Four of them fill a DataSet and map
' the rows of its first table. The trust-account function streams two result sets with a reader
' and also writes two totals back through ByRef arguments. Every failure is logged through
' ErrorHandlercls.WriteError and returned as Nothing, or "0" for the checker, and every connection
' is closed in Finally.
Imports Common
Imports System.Data.SqlClient

Partial Public Class VoucherCls

    '====================================== Sql_Finance_Lookup============================================
    Public Shared Function Sql_Finance_Lookup(ByVal objSendCourtTypeData As LookupData) As SerializableList(Of LookupData)
        ' A new connection is created on every call and closed in Finally, so no connection
        ' outlives the call, and a changed global connection string takes effect on the next call.
        Dim sqlcon As New SqlConnection
        sqlcon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim sqlcom As New SqlCommand
        Dim myDataset As New DataSet
        Dim myAdapter As SqlDataAdapter

        ' These names handed to the SerializableList constructor are the two LookupData properties
        ' filled from each row below.
        Dim Fields() As String = {"intLookupId", "strLookupText"}

        ' Assigning to the function name sets the implicit return value, so a completed loop
        ' returns this list, even when it is empty; the Catch replaces it with Nothing. Callers
        ' must tell Nothing (failure) apart from an empty list (no rows).
        Sql_Finance_Lookup = New SerializableList(Of LookupData)(Fields)

        Try
            sqlcon.Open()
            sqlcom.CommandText = "_Finance_Lookup"
            sqlcom.CommandType = CommandType.StoredProcedure
            sqlcom.Connection = sqlcon

            ' Only @Opr is sent. Of the incoming LookupData just strOpr is used, and its other
            ' fields are ignored.
            sqlcom.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input

            sqlcom.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.strOpr)

            myAdapter = New SqlDataAdapter(sqlcom)
            myAdapter.Fill(myDataset)
            ' If the procedure returns no result set, Tables(0) throws, and the Catch turns that
            ' into a Nothing result.
            For Each tableRow As DataRow In myDataset.Tables(0).Rows
                Dim objReceivedCourtTypeData As New LookupData
                objReceivedCourtTypeData.intLookupId = UtilConvertCls.intConvertToInt64(tableRow("intLookupId"))
                objReceivedCourtTypeData.strLookupText = UtilConvertCls.strConvertToString(tableRow("strLookupText"))


                Sql_Finance_Lookup.Add(objReceivedCourtTypeData)
            Next
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            sqlcon.Close()
        End Try
    End Function

    '====================================== Sql_Finance_Checker============================================
    Public Shared Function Sql_Finance_Checker(ByVal DateToValidate As Date) As String
        Dim sqlcon As New SqlConnection
        sqlcon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim sqlcom As New SqlCommand
        Dim myDataset As New DataSet
        Dim myAdapter As SqlDataAdapter
        ' Despite its prefix this holds a String. It starts empty, so a call whose procedure
        ' returns no rows returns "".
        Dim blnID As String = ""
        Try
            sqlcon.Open()
            sqlcom.CommandText = "_FinanceYear_Checker"
            sqlcom.CommandType = CommandType.StoredProcedure
            sqlcom.Connection = sqlcon

            ' The parameter is declared NVarChar, so the Date passed in reaches the procedure as
            ' text rather than as a datetime value.
            sqlcom.Parameters.Add(New SqlParameter("@DateToValidate", SqlDbType.NVarChar)).Direction = ParameterDirection.Input

            sqlcom.Parameters("@DateToValidate").Value = UtilConvertCls.objConvertToDBValue(DateToValidate)

            myAdapter = New SqlDataAdapter(sqlcom)
            myAdapter.Fill(myDataset)
            ' Each row overwrites the previous message, so only the last row counts; rows carrying
            ' "A" then "B" make the function return "B".
            For Each tableRow As DataRow In myDataset.Tables(0).Rows
                blnID = UtilConvertCls.strConvertToString(tableRow("ValidateMessege"))

            Next
            Return blnID
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            ' A failure returns "0", which differs from the "" of an empty result, so callers can
            ' see three outcomes: a message, "", or "0".
            Return "0"
        Finally
            sqlcon.Close()
        End Try
    End Function

    '====================================== Sql_FinanceYear_Trans ============================================
    Public Shared Function Sql_FinanceYear_Trans(ByVal objSendFinanceYearData As FinanceYearData) As SerializableList(Of FinanceYearData)
        Dim sqlcon As New SqlConnection
        sqlcon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim sqlcom As New SqlCommand
        Dim myDataset As New DataSet
        Dim myAdapter As SqlDataAdapter
        ' Only intFINCode is given to the list constructor, although each row fills many more
        ' properties.
        Dim Fields() As String = {"intFINCode"}
        Sql_FinanceYear_Trans = New SerializableList(Of FinanceYearData)(Fields)
        Try

            sqlcon.Open()

            sqlcom.CommandText = "_FinanceYear_Operations"
            sqlcom.CommandType = CommandType.StoredProcedure
            sqlcom.Connection = sqlcon

            ' All twelve parameters are input-only, and every one is assigned below whatever @Opr
            ' holds, so the procedure always receives the full set and picks what it needs.
            sqlcom.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            sqlcom.Parameters.Add(New SqlParameter("@Fin_Code", SqlDbType.Int)).Direction = ParameterDirection.Input
            sqlcom.Parameters.Add(New SqlParameter("@Fin_Name", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            sqlcom.Parameters.Add(New SqlParameter("@Fin_Start", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            sqlcom.Parameters.Add(New SqlParameter("@Fin_End", SqlDbType.DateTime)).Direction = ParameterDirection.Input

            sqlcom.Parameters.Add(New SqlParameter("@MonthCloseStart", SqlDbType.Int)).Direction = ParameterDirection.Input
            sqlcom.Parameters.Add(New SqlParameter("@MonthCloseEnd", SqlDbType.Int)).Direction = ParameterDirection.Input
            sqlcom.Parameters.Add(New SqlParameter("@IsMonthClosed", SqlDbType.Bit)).Direction = ParameterDirection.Input
            sqlcom.Parameters.Add(New SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            sqlcom.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            sqlcom.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            sqlcom.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input

            ' Values are set by name after all parameters exist, so each name here must match its
            ' Add call exactly; a mismatch throws and the call returns Nothing.
            sqlcom.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendFinanceYearData.strOpr)
            sqlcom.Parameters("@Fin_Code").Value = UtilConvertCls.objConvertToDBValue(objSendFinanceYearData.intFINCode)
            sqlcom.Parameters("@Fin_Name").Value = UtilConvertCls.objConvertToDBValue(objSendFinanceYearData.strFINName)
            sqlcom.Parameters("@Fin_Start").Value = UtilConvertCls.objConvertToDBValue(objSendFinanceYearData.dtmStartDate)
            sqlcom.Parameters("@Fin_End").Value = UtilConvertCls.objConvertToDBValue(objSendFinanceYearData.dtmEndDate)

            sqlcom.Parameters("@MonthCloseStart").Value = UtilConvertCls.objConvertToDBValue(objSendFinanceYearData.intMonthClosedStart)
            sqlcom.Parameters("@MonthCloseEnd").Value = UtilConvertCls.objConvertToDBValue(objSendFinanceYearData.intMonthClosedEnd)
            sqlcom.Parameters("@IsMonthClosed").Value = UtilConvertCls.objConvertToDBValue(objSendFinanceYearData.blnIsMonthClosed)

            sqlcom.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(objSendFinanceYearData.intActive)
            sqlcom.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendFinanceYearData.intCreatedBy)
            sqlcom.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendFinanceYearData.intLastUpdatedBy)
            sqlcom.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendFinanceYearData.dtmLastUpdateDate)


            myAdapter = New SqlDataAdapter(sqlcom)
            myAdapter.Fill(myDataset)


            ' Every row must carry all eleven columns read below, including strMessage and
            ' LastUpdatedByName, whatever operation ran. A missing column throws inside the loop
            ' and discards the whole list as Nothing.
            For Each tableRow As DataRow In myDataset.Tables(0).Rows
                Dim objReceivedFinanceYearData As New FinanceYearData
                objReceivedFinanceYearData.intFINCode = UtilConvertCls.intConvertToInt64(tableRow("Fin_Code"))
                objReceivedFinanceYearData.intActive = UtilConvertCls.intConvertToInt64(tableRow("Active"))
                objReceivedFinanceYearData.strFINName = UtilConvertCls.strConvertToString(tableRow("Fin_Name"))
                objReceivedFinanceYearData.intMonthClosedStart = UtilConvertCls.intConvertToInt64(tableRow("MonthCloseStart"))
                objReceivedFinanceYearData.intMonthClosedEnd = UtilConvertCls.intConvertToInt64(tableRow("MonthCloseEnd"))
                objReceivedFinanceYearData.blnIsMonthClosed = UtilConvertCls.blnConvertToBoolean(tableRow("IsMonthClosed"))
                objReceivedFinanceYearData.dtmStartDate = UtilConvertCls.dtmConvertToDateTime(tableRow("Fin_Start"))
                objReceivedFinanceYearData.dtmEndDate = UtilConvertCls.dtmConvertToDateTime(tableRow("Fin_End"))
                ' The procedure's strMessage column is copied into strError on each row, so
                ' messages come back as data rather than as an exception.
                objReceivedFinanceYearData.strError = UtilConvertCls.strConvertToString(tableRow("strMessage"))
                ' The display name fills strLastUpdatedBy, while intLastUpdatedBy and intCreatedBy
                ' are not read back here.
                objReceivedFinanceYearData.strLastUpdatedBy = UtilConvertCls.strConvertToString(tableRow("LastUpdatedByName"))
                objReceivedFinanceYearData.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(tableRow("LastUpdatedDate"))
                Sql_FinanceYear_Trans.Add(objReceivedFinanceYearData)
            Next
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            sqlcon.Close()
        End Try
    End Function

    ''' <summary>
    ''' Calls _Money_Get_Summary_By_Case_Contract for one related code and category and returns rows
    ''' holding invoice count, totals, balances and paid amounts. The nullable Long arguments go
    ''' into Int parameters, so a value outside the Int32 range fails at execution and the call
    ''' returns Nothing.
    ''' </summary>
    Public Shared Function sql_Money_Get_Summary_By_Related(ByVal Related_Code? As Long, ByVal Category_Code? As Long) As SerializableList(Of VoucherMasteData)
        Dim sqlcon As New SqlConnection
        sqlcon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim sqlcom As New SqlCommand
        Dim myDataset As New DataSet
        Dim myAdapter As SqlDataAdapter
        ' intTEMCode is passed as the list's field name, though the rows below fill only the four
        ' summary properties.
        Dim Fields() As String = {"intTEMCode"}
        sql_Money_Get_Summary_By_Related = New SerializableList(Of VoucherMasteData)(Fields)
        Try
            sqlcom.CommandText = "_Money_Get_Summary_By_Case_Contract"
            sqlcom.CommandType = CommandType.StoredProcedure
            sqlcom.Connection = sqlcon
            sqlcom.Parameters.Add(New SqlParameter("@RelatedCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            sqlcom.Parameters.Add(New SqlParameter("@RelatedCategoryCode", SqlDbType.Int)).Direction = ParameterDirection.Input

            sqlcom.Parameters("@RelatedCode").Value = UtilConvertCls.objConvertToDBValue(Related_Code)
            sqlcom.Parameters("@RelatedCategoryCode").Value = UtilConvertCls.objConvertToDBValue(Category_Code)

            ' Here the connection opens after the parameters are set. The order is harmless
            ' because nothing runs on the server until Fill executes the command.
            sqlcon.Open()
            myAdapter = New SqlDataAdapter(sqlcom)

            myAdapter.Fill(myDataset)

            For Each tableRow As DataRow In myDataset.Tables(0).Rows
                Dim objReceivedMoneyData As New VoucherMasteData
                ' Each row maps four aggregate columns: NoofInv, Totals, Balances and Paids.
                objReceivedMoneyData.int_Total_noof_INV = UtilConvertCls.intConvertToInt64(tableRow("NoofInv"))
                objReceivedMoneyData.dbl_Total_ALL_INV = UtilConvertCls.dblConvertToDouble(tableRow("Totals"))
                objReceivedMoneyData.dbl_Blnc_ALL_INV = UtilConvertCls.dblConvertToDouble(tableRow("Balances"))
                objReceivedMoneyData.dbl_All_Paid = UtilConvertCls.dblConvertToDouble(tableRow("Paids"))
                sql_Money_Get_Summary_By_Related.Add(objReceivedMoneyData)
            Next
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            sqlcon.Close()
        End Try
    End Function

    '=================================== sql_TrustAccount_Trans =============================================
    Public Shared Function Sql_TrustAccount_Trans(ByVal objSendTrustAccountData As TrustAccountData, ByRef TotaSavedINV_COL As Double?, ByRef TotaReceivedINV_COL As Double?) As SerializableList(Of TrustAccountData)

        ' The two ByRef totals are written only when the second result set has rows; otherwise
        ' they keep whatever the caller passed in.
        Dim sqlcon As New SqlConnection
        sqlcon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim sqlcom As New SqlCommand
        Dim myDataset As New DataSet
        Dim myAdapter As SqlDataAdapter
        ' A reader is used here because the procedure's two result sets are consumed in order,
        ' rows first and totals second.
        Dim myReader As SqlDataReader
        ' Each returned row is identified in the list by its voucher and transaction numbers.
        Dim CodesEn() As String = {"strVoucherNo", "strTransNo"}
        Sql_TrustAccount_Trans = New SerializableList(Of TrustAccountData)(CodesEn)
        Try
            sqlcon.Open()
            sqlcom.CommandText = "_Trust_Trans_Operations"
            sqlcom.CommandType = CommandType.StoredProcedure
            sqlcom.Connection = sqlcon

            ' Fifteen input parameters are declared and every one is assigned below, so the
            ' procedure always receives the full set regardless of @Opr.
            sqlcom.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            sqlcom.Parameters.Add(New SqlParameter("@PartyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            sqlcom.Parameters.Add(New SqlParameter("@Payee_Code", SqlDbType.Int)).Direction = ParameterDirection.Input
            sqlcom.Parameters.Add(New SqlParameter("@TransNo", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            sqlcom.Parameters.Add(New SqlParameter("@TransType", SqlDbType.Int)).Direction = ParameterDirection.Input
            sqlcom.Parameters.Add(New SqlParameter("@TransDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            sqlcom.Parameters.Add(New SqlParameter("@Amount", SqlDbType.Decimal)).Direction = ParameterDirection.Input
            sqlcom.Parameters.Add(New SqlParameter("@VoucherNo", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            sqlcom.Parameters.Add(New SqlParameter("@Isbillable", SqlDbType.Int)).Direction = ParameterDirection.Input
            sqlcom.Parameters.Add(New SqlParameter("@IsPosted", SqlDbType.Int)).Direction = ParameterDirection.Input
            sqlcom.Parameters.Add(New SqlParameter("@Note", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            sqlcom.Parameters.Add(New SqlParameter("@Is_DR_CR", SqlDbType.Int)).Direction = ParameterDirection.Input
            sqlcom.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            sqlcom.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            sqlcom.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input

            sqlcom.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendTrustAccountData.strOpr)
            sqlcom.Parameters("@PartyCode").Value = UtilConvertCls.objConvertToDBValue(objSendTrustAccountData.intPartyCode)
            sqlcom.Parameters("@Isbillable").Value = UtilConvertCls.objConvertToDBValue(objSendTrustAccountData.intIs_billable)
            sqlcom.Parameters("@VoucherNo").Value = UtilConvertCls.objConvertToDBValue(objSendTrustAccountData.strVoucherNo)
            sqlcom.Parameters("@TransNo").Value = UtilConvertCls.objConvertToDBValue(objSendTrustAccountData.strTransNo)
            ' The object's pay date is sent as the transaction date, and it is read back from
            ' TransDate into the same property.
            sqlcom.Parameters("@TransDate").Value = UtilConvertCls.objConvertToDBValue(objSendTrustAccountData.dtmPayDate)
            sqlcom.Parameters("@Payee_Code").Value = UtilConvertCls.objConvertToDBValue(objSendTrustAccountData.intPayeeCode)
            sqlcom.Parameters("@TransType").Value = UtilConvertCls.objConvertToDBValue(objSendTrustAccountData.intTransType)

            sqlcom.Parameters("@Is_DR_CR").Value = UtilConvertCls.objConvertToDBValue(objSendTrustAccountData.intIs_DR_CR)
            ' blnPosted goes into an Int parameter and comes back below through an Int64
            ' conversion of IsPosted.
            sqlcom.Parameters("@IsPosted").Value = UtilConvertCls.objConvertToDBValue(objSendTrustAccountData.blnPosted)
            sqlcom.Parameters("@Note").Value = UtilConvertCls.objConvertToDBValue(objSendTrustAccountData.strNote)

            sqlcom.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendTrustAccountData.intCreatedBy)
            sqlcom.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendTrustAccountData.intLastUpdatedBy)
            sqlcom.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendTrustAccountData.dtmLastUpdateDate)
            sqlcom.Parameters("@Amount").Value = UtilConvertCls.objConvertToDBValue(objSendTrustAccountData.dblAmount)


            ' The reader is never closed directly; closing the connection in Finally also releases
            ' it.
            myReader = sqlcom.ExecuteReader()
            While (myReader.Read)
                Dim objReceivedTrustAccountData As New TrustAccountData
                objReceivedTrustAccountData.strVoucherNo = UtilConvertCls.strConvertToString(myReader("VoucherNo"))
                objReceivedTrustAccountData.strTransNo = UtilConvertCls.strConvertToString(myReader("TransNo"))
                objReceivedTrustAccountData.dtmPayDate = UtilConvertCls.dtmConvertToDateTime(myReader("TransDate"))
                objReceivedTrustAccountData.intTransType = UtilConvertCls.intConvertToInt64(myReader("TransType"))
                objReceivedTrustAccountData.intIs_DR_CR = UtilConvertCls.intConvertToInt64(myReader("Is_DR_CR"))
                objReceivedTrustAccountData.strNote = UtilConvertCls.strConvertToString(myReader("Note"))
                objReceivedTrustAccountData.blnPosted = UtilConvertCls.intConvertToInt64(myReader("IsPosted"))

                ' The Amount column is read twice: as a decimal for dblAmount, and as a Double
                ' that TafqeetCls.MoneyTafqeet turns into the text stored in strVoucher_Tafqeet.
                objReceivedTrustAccountData.dblAmount = UtilConvertCls.dsmConvertToDecimal(myReader("Amount"))
                objReceivedTrustAccountData.intLastUpdatedBy = UtilConvertCls.intConvertToInt64(myReader("LastUpdatedBy"))
                objReceivedTrustAccountData.strLastUpdatedBy = UtilConvertCls.strConvertToString(myReader("LastUpdatedByName"))
                objReceivedTrustAccountData.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(myReader("LastUpdatedDate"))
                objReceivedTrustAccountData.dtmCreationDate = UtilConvertCls.dtmConvertToDateTime(myReader("CreationDate"))
                objReceivedTrustAccountData.strVoucher_Tafqeet = TafqeetCls.MoneyTafqeet(UtilConvertCls.dblConvertToDouble(myReader("Amount")))
                Sql_TrustAccount_Trans.Add(objReceivedTrustAccountData)
            End While

            ' This moves to the second result set, which holds the totals. The loop below runs
            ' only when that set has rows.
            myReader.NextResult()

            ' Each row overwrites both totals, so with several rows the last one wins. If the
            ' second read fails, the saved total may already be set while the received total is
            ' not, even though the function returns Nothing.
            While (myReader.Read)
                TotaSavedINV_COL = UtilConvertCls.dsmConvertToDecimal(myReader("TotalSavedamt"))
                TotaReceivedINV_COL = UtilConvertCls.dsmConvertToDecimal(myReader("TotalReceivedamt"))
            End While
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            sqlcon.Close()
        End Try
    End Function
End Class
