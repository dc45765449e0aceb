' Loads the money dashboard for one year through a single stored procedure call, reading its five
' result sets in a fixed order into the caller's lists. The function opens its own connection and
' sends the operator, year and fee type. It then walks one reader through monthly office rows,
' cumulative office rows, individual fee records, invoice headers and per-party totals. Every list
' only has new items appended, so the caller supplies the lists and decides whether to clear them
' first. Success or failure is reported only through the Boolean return; any exception is logged
' and the connection is closed in every case.
Imports System.Data.SqlClient
Imports Common

Partial Public Class DashBoardCls

#Region "Money"

    ''' <summary>
    ''' Returns True once all five result sets have been read, and False if anything throws. On
    ''' False, lists may already hold rows from the sets read before the failure. The lists are
    ''' passed ByRef but are never replaced, only added to, so each must already be an instance. A
    ''' Nothing list makes Add throw, which lands in the Catch and returns False.
    ''' </summary>
    Public Shared Function Sql_DashBoard_Get_Money_Summary(ByVal intTheYear As Integer,
                                                           ByVal myOpr As String,
                                                           ByVal intFeeType As Integer,
                                                           ByRef lstOfficeSummary As Common.SerializableList(Of Common.DashBoardData),
                                                           ByRef lstOfficeCumlative As Common.SerializableList(Of Common.DashBoardData),
                                                           ByRef lstDashBoard_Money As Common.SerializableList(Of Common.CaseFinFeesData),
                                                           ByRef lstInvoiceMasterData As Common.SerializableList(Of Common.InvoiceMasteData),
                                                           ByRef lstDB_Top_Cust_Money As Common.SerializableList(Of Common.DashBoardData)) As Boolean


        Dim cmdToExecute As New SqlCommand
        Dim mySqlConnection As New SqlConnection
        ' The connection string comes from the shared GlobalCls.objLicenseAndFearturs object. The
        ' connection is created here and is opened and closed entirely within this call.
        mySqlConnection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString

        Try
            ' Opening inside the Try means an unreachable server is logged and turned into a False
            ' return instead of propagating to the caller.
            mySqlConnection.Open()
            ' The order of the result sets read below must match the order in which
            ' _DashBoard_Money returns them, because they are consumed strictly by position.
            cmdToExecute.CommandText = "_DashBoard_Money"
            cmdToExecute.CommandType = Data.CommandType.StoredProcedure
            cmdToExecute.Connection = mySqlConnection

            ' All three parameters are declared NVarChar even though the year and fee type arrive
            ' as integers. Each value passes through objConvertToDBValue before it is assigned.
            cmdToExecute.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = Data.ParameterDirection.Input
            cmdToExecute.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(myOpr)

            cmdToExecute.Parameters.Add(New SqlParameter("@Year", SqlDbType.NVarChar)).Direction = Data.ParameterDirection.Input
            cmdToExecute.Parameters("@Year").Value = UtilConvertCls.objConvertToDBValue(intTheYear)

            cmdToExecute.Parameters.Add(New SqlParameter("@FeeType", SqlDbType.NVarChar)).Direction = Data.ParameterDirection.Input
            cmdToExecute.Parameters("@FeeType").Value = UtilConvertCls.objConvertToDBValue(intFeeType)

            ' One reader serves every result set: it moves from set to set with NextResult and is
            ' never re-executed.
            Dim mySqlREsult As SqlDataReader = cmdToExecute.ExecuteReader
            Dim ObjDashBoard As Common.DashBoardData
            ' First result set: one row per month, each mapped into a fresh DashBoardData so that
            ' list entries never share an instance.
            While mySqlREsult.Read
                ObjDashBoard = New Common.DashBoardData
                ObjDashBoard.intTheYear = UtilConvertCls.intConvertToInt64(mySqlREsult("ExpYear"))
                ObjDashBoard.intMonthNo = UtilConvertCls.intConvertToInt64(mySqlREsult("ExpMonth"))
                ObjDashBoard.strMonthName = UtilConvertCls.strConvertToString(mySqlREsult("MyMonthName"))
                ObjDashBoard.dblPrecintage_Diff = UtilConvertCls.dtmConvertToDouble(mySqlREsult("precDiff"))
                ObjDashBoard.intTotal_No_Of_Items = UtilConvertCls.intConvertToInt64(mySqlREsult("noofTotalCount"))
                ObjDashBoard.dblTotal = UtilConvertCls.dtmConvertToDouble(mySqlREsult("total"))
                ObjDashBoard.intTotal_Paid_No_Of_Items = UtilConvertCls.intConvertToInt64(mySqlREsult("paidCount"))
                ObjDashBoard.dblTotalPaid = UtilConvertCls.dtmConvertToDouble(mySqlREsult("Paid"))
                ObjDashBoard.intTotal_NotPaid_No_Of_Items = UtilConvertCls.intConvertToInt64(mySqlREsult("notPaidCount"))
                ObjDashBoard.dblTotal_NotPaid = UtilConvertCls.dtmConvertToDouble(mySqlREsult("notPaid"))
                ObjDashBoard.intTotal_OverDue_No_Of_Items = UtilConvertCls.intConvertToInt64(mySqlREsult("OverDueCount"))
                ObjDashBoard.dblTotal_OverDue = UtilConvertCls.dtmConvertToDouble(mySqlREsult("OverDue"))
                ObjDashBoard.intTotal_InBills_No_Of_Items = UtilConvertCls.intConvertToInt64(mySqlREsult("InBillsCount"))
                ObjDashBoard.dblTotal_InBills = UtilConvertCls.dtmConvertToDouble(mySqlREsult("InBills"))
                ObjDashBoard.intTotal_OutBills_No_Of_Items = UtilConvertCls.intConvertToInt64(mySqlREsult("OutBillsCount"))
                ObjDashBoard.dblTotal_OutBills = UtilConvertCls.dtmConvertToDouble(mySqlREsult("OutBills"))
                ' paidCount and noofTotalCount are read from the row again into Double? locals
                ' rather than taken from the fields just set, and the ratio below is computed from
                ' these locals.
                Dim paidCount As Double? = UtilConvertCls.intConvertToInt64(mySqlREsult("paidCount"))
                Dim noofTotalCount As Double? = UtilConvertCls.intConvertToInt64(mySqlREsult("noofTotalCount"))
                ' Both counts are Double?; a zero total count stores 0 rather than dividing. The
                ' ratio stays a fraction rounded to two places, not a percentage: 2 paid of 3
                ' gives 0.67, not 67.
                ObjDashBoard.dblPrecintage_To_Complete = If(noofTotalCount = 0, 0, Math.Round(Convert.ToDouble(paidCount / noofTotalCount), 2))
                Dim InBillsCount As Double? = UtilConvertCls.intConvertToInt64(mySqlREsult("InBillsCount"))
                ' Uses the same zero guard as the paid ratio, but the numerator is the in-bills
                ' count: 1 in-bill out of 4 items gives 0.25, and a month with no items gets 0.
                ObjDashBoard.dblPrecintage_To_Complete_Bills = If(noofTotalCount = 0, 0, Math.Round(Convert.ToDouble(InBillsCount / noofTotalCount), 2))
                lstOfficeSummary.Add(ObjDashBoard)
            End While

            ' Second result set: it has the same columns as the first and is mapped the same way,
            ' but its rows go into the cumulative list.
            mySqlREsult.NextResult()
            While mySqlREsult.Read
                ObjDashBoard = New Common.DashBoardData
                ObjDashBoard.intTheYear = UtilConvertCls.intConvertToInt64(mySqlREsult("ExpYear"))
                ObjDashBoard.intMonthNo = UtilConvertCls.intConvertToInt64(mySqlREsult("ExpMonth"))
                ObjDashBoard.strMonthName = UtilConvertCls.strConvertToString(mySqlREsult("MyMonthName"))
                ObjDashBoard.dblPrecintage_Diff = UtilConvertCls.dtmConvertToDouble(mySqlREsult("precDiff"))
                ObjDashBoard.intTotal_No_Of_Items = UtilConvertCls.intConvertToInt64(mySqlREsult("noofTotalCount"))
                ObjDashBoard.dblTotal = UtilConvertCls.dtmConvertToDouble(mySqlREsult("total"))
                ObjDashBoard.intTotal_Paid_No_Of_Items = UtilConvertCls.intConvertToInt64(mySqlREsult("paidCount"))
                ObjDashBoard.dblTotalPaid = UtilConvertCls.dtmConvertToDouble(mySqlREsult("Paid"))
                ObjDashBoard.intTotal_NotPaid_No_Of_Items = UtilConvertCls.intConvertToInt64(mySqlREsult("notPaidCount"))
                ObjDashBoard.dblTotal_NotPaid = UtilConvertCls.dtmConvertToDouble(mySqlREsult("notPaid"))
                ObjDashBoard.intTotal_OverDue_No_Of_Items = UtilConvertCls.intConvertToInt64(mySqlREsult("OverDueCount"))
                ObjDashBoard.dblTotal_OverDue = UtilConvertCls.dtmConvertToDouble(mySqlREsult("OverDue"))
                ObjDashBoard.intTotal_InBills_No_Of_Items = UtilConvertCls.intConvertToInt64(mySqlREsult("InBillsCount"))
                ObjDashBoard.dblTotal_InBills = UtilConvertCls.dtmConvertToDouble(mySqlREsult("InBills"))
                ObjDashBoard.intTotal_OutBills_No_Of_Items = UtilConvertCls.intConvertToInt64(mySqlREsult("OutBillsCount"))
                ObjDashBoard.dblTotal_OutBills = UtilConvertCls.dtmConvertToDouble(mySqlREsult("OutBills"))
                Dim paidCount As Double? = UtilConvertCls.intConvertToInt64(mySqlREsult("paidCount"))
                Dim noofTotalCount As Double? = UtilConvertCls.intConvertToInt64(mySqlREsult("noofTotalCount"))
                ' The ratios are derived exactly as for the monthly rows, so a cumulative row with
                ' 3 paid out of 4 items gets 0.75.
                ObjDashBoard.dblPrecintage_To_Complete = If(noofTotalCount = 0, 0, Math.Round(Convert.ToDouble(paidCount / noofTotalCount), 2))
                Dim InBillsCount As Double? = UtilConvertCls.intConvertToInt64(mySqlREsult("InBillsCount"))
                ObjDashBoard.dblPrecintage_To_Complete_Bills = If(noofTotalCount = 0, 0, Math.Round(Convert.ToDouble(InBillsCount / noofTotalCount), 2))
                lstOfficeCumlative.Add(ObjDashBoard)
            End While

            ' Third result set: individual fee records carrying their case, party, contract and
            ' invoice labels, each becoming one CaseFinFeesData.
            mySqlREsult.NextResult()
            While mySqlREsult.Read
                Dim ObjDBMoney As New Common.CaseFinFeesData

                ObjDBMoney.strCaseMoneyCode = UtilConvertCls.strConvertToString(mySqlREsult("CaseMoneyRecord"))
                ObjDBMoney.strPartyMoneyCode = UtilConvertCls.strConvertToString(mySqlREsult("PartyMoneyRecord"))
                ObjDBMoney.intCode = UtilConvertCls.intConvertToInt64(mySqlREsult("FECode"))
                ObjDBMoney.strName = UtilConvertCls.strConvertToString(mySqlREsult("FEName"))
                ObjDBMoney.intPaymentType = UtilConvertCls.intConvertToInt64(mySqlREsult("FEPaymentType"))
                ObjDBMoney.intType = UtilConvertCls.intConvertToInt64(mySqlREsult("FEType"))
                ObjDBMoney.strPaymentType = UtilConvertCls.strConvertToString(mySqlREsult("FEPaymentTypeName"))
                ObjDBMoney.strType = UtilConvertCls.strConvertToString(mySqlREsult("FETypeName"))
                ObjDBMoney.intHours = UtilConvertCls.intConvertToInt64(mySqlREsult("FEHour"))
                ObjDBMoney.intMints = UtilConvertCls.intConvertToInt64(mySqlREsult("FEMint"))
                ObjDBMoney.intRateCode = UtilConvertCls.intConvertToInt64(mySqlREsult("FERate"))
                ' Amounts in this set use dblConvertToDouble, whereas the dashboard rows above use
                ' dtmConvertToDouble.
                ObjDBMoney.dblValue = UtilConvertCls.dblConvertToDouble(mySqlREsult("FEValue"))
                ObjDBMoney.strNote = UtilConvertCls.strConvertToString(mySqlREsult("FENote"))
                ' The due date is stored as a date, while the year and month name are taken from
                ' the separate DueDateYear and MonthName columns rather than derived from it.
                ObjDBMoney.dtmDueDate = UtilConvertCls.dtmConvertToDateTime(mySqlREsult("FEDueDate"))
                ' FEIsPaid and FEIsFee go through the Int64 converter into the flag properties;
                ' their readable labels come from the separate ...Name columns.
                ObjDBMoney.blnIsPaid = UtilConvertCls.intConvertToInt64(mySqlREsult("FEIsPaid"))
                ObjDBMoney.IsFee = UtilConvertCls.intConvertToInt64(mySqlREsult("FEIsFee"))
                ObjDBMoney.strIsFee = UtilConvertCls.strConvertToString(mySqlREsult("FEIsFeeName"))

                ObjDBMoney.strIsPaidName = UtilConvertCls.strConvertToString(mySqlREsult("FEIsPaidName"))
                ObjDBMoney.strPaymentType = UtilConvertCls.strConvertToString(mySqlREsult("FEPaymentTypeName"))
                ObjDBMoney.strMonthName = UtilConvertCls.strConvertToString(mySqlREsult("MonthName"))
                ObjDBMoney.intYear = UtilConvertCls.intConvertToInt64(mySqlREsult("DueDateYear"))
                ObjDBMoney.strInvoiceNo = UtilConvertCls.strConvertToString(mySqlREsult("InvoiceNo"))
                ObjDBMoney.strPartyName = UtilConvertCls.strConvertToString(mySqlREsult("PartyName"))
                ObjDBMoney.strContractName = UtilConvertCls.strConvertToString(mySqlREsult("ContractName"))
                ObjDBMoney.strContractTypeName = UtilConvertCls.strConvertToString(mySqlREsult("ContractType"))
                ObjDBMoney.strCaseName = UtilConvertCls.strConvertToString(mySqlREsult("CaseName"))
                lstDashBoard_Money.Add(ObjDBMoney)
            End While

            ' Fourth result set: invoice headers, one InvoiceMasteData per row.
            mySqlREsult.NextResult()
            While mySqlREsult.Read
                Dim ObjInvoiceMaster As New Common.InvoiceMasteData
                ObjInvoiceMaster.strNote = UtilConvertCls.strConvertToString(mySqlREsult("InvoiceNote"))
                ObjInvoiceMaster.intPartyCode = UtilConvertCls.intConvertToInt64(mySqlREsult("PartyCode"))
                ObjInvoiceMaster.strPartyName = UtilConvertCls.strConvertToString(mySqlREsult("PartyName"))
                ObjInvoiceMaster.intYear = UtilConvertCls.intConvertToInt64(mySqlREsult("DueDateYear"))
                ObjInvoiceMaster.strMonthName = UtilConvertCls.strConvertToString(mySqlREsult("MonthName"))
                ObjInvoiceMaster.strInvoiceNo = UtilConvertCls.strConvertToString(mySqlREsult("InvoiceNo"))
                ObjInvoiceMaster.strInvoiceName = UtilConvertCls.strConvertToString(mySqlREsult("InvoiceName"))
                ObjInvoiceMaster.dtmInvoiceDate = UtilConvertCls.dtmConvertToDateTime(mySqlREsult("InvoiceDate"))
                ObjInvoiceMaster.dblInvoiceFee = UtilConvertCls.dblConvertToDouble(mySqlREsult("InvoiceFee"))
                ObjInvoiceMaster.blnIsPaid = UtilConvertCls.intConvertToInt64(mySqlREsult("IsPaid"))
                ObjInvoiceMaster.strIsPaidName = UtilConvertCls.strConvertToString(mySqlREsult("IsPaidName"))
                ObjInvoiceMaster.intInvoiceType = UtilConvertCls.intConvertToInt64(mySqlREsult("InvoiceType"))
                ObjInvoiceMaster.strInvoiceType = UtilConvertCls.strConvertToString(mySqlREsult("InvoiceTypeName"))
                ' InvoiceFee is read a second time and passed to TafqeetCls.MoneyTafqeet. Its
                ' string result is stored alongside the numeric fee held in dblInvoiceFee.
                ObjInvoiceMaster.strInvoiceFeeValue = TafqeetCls.MoneyTafqeet(UtilConvertCls.dblConvertToDouble(mySqlREsult("InvoiceFee")))
                lstInvoiceMasterData.Add(ObjInvoiceMaster)
            End While

            ' Fifth result set: totals per party for the top-customer list. Only counts, amounts
            ' and PartyName are read, so the year, month and ratio fields keep their defaults.
            mySqlREsult.NextResult()
            While mySqlREsult.Read
                ObjDashBoard = New Common.DashBoardData
                ObjDashBoard.intTotal_No_Of_Items = UtilConvertCls.intConvertToInt64(mySqlREsult("noofTotalCount"))
                ObjDashBoard.dblTotal = UtilConvertCls.dtmConvertToDouble(mySqlREsult("total"))
                ObjDashBoard.intTotal_Paid_No_Of_Items = UtilConvertCls.intConvertToInt64(mySqlREsult("paidCount"))
                ObjDashBoard.dblTotalPaid = UtilConvertCls.dtmConvertToDouble(mySqlREsult("Paid"))
                ObjDashBoard.intTotal_NotPaid_No_Of_Items = UtilConvertCls.intConvertToInt64(mySqlREsult("notPaidCount"))
                ObjDashBoard.dblTotal_NotPaid = UtilConvertCls.dtmConvertToDouble(mySqlREsult("notPaid"))
                ObjDashBoard.intTotal_OverDue_No_Of_Items = UtilConvertCls.intConvertToInt64(mySqlREsult("OverDueCount"))
                ObjDashBoard.dblTotal_OverDue = UtilConvertCls.dtmConvertToDouble(mySqlREsult("OverDue"))
                ObjDashBoard.intTotal_InBills_No_Of_Items = UtilConvertCls.intConvertToInt64(mySqlREsult("InBillsCount"))
                ObjDashBoard.dblTotal_InBills = UtilConvertCls.dtmConvertToDouble(mySqlREsult("InBills"))
                ObjDashBoard.intTotal_OutBills_No_Of_Items = UtilConvertCls.intConvertToInt64(mySqlREsult("OutBillsCount"))
                ObjDashBoard.dblTotal_OutBills = UtilConvertCls.dtmConvertToDouble(mySqlREsult("OutBills"))

                ObjDashBoard.strPartyName = UtilConvertCls.strConvertToString(mySqlREsult("PartyName"))
                lstDB_Top_Cust_Money.Add(ObjDashBoard)
            End While

            ' True is reached only after the loop over the fifth set has ended.
            Return True
        Catch ex As Exception
            ' Any failure, from opening the connection to a column name the reader does not have,
            ' is logged through ErrorHandlercls.WriteError and reported to the caller only as
            ' False.
            Common.ErrorHandlercls.WriteError(ex)
            Return False
        Finally
            ' Runs on both the True and False paths, including when Open itself failed.
            mySqlConnection.Close()
        End Try
    End Function


#End Region
End Class
