' Loads the home and participant dashboard figures from SQL Server stored procedures into lists
' the caller supplies. Each of the three shared functions opens its own connection from the global
' connection string and runs one stored procedure. It then reads that procedure's result sets in a
' fixed order, using NextResult to move from one set to the next, and maps each row into a
' DashBoardData or DashBoardData_V2 record. Records are appended to the lists, never cleared, so
' the caller must pass empty lists to avoid mixing old and new rows. Every function turns any
' exception into a logged False and closes the connection in Finally.
Imports System.Data.SqlClient

Partial Public Class DashBoardCls

#Region "Dashboard - Home"

    ''' <summary>
    ''' Runs _DashBoard_Participant for one year and one operation code. The first result set fills
    ''' lstSummary with per-year totals, split by participant category. The second result set fills
    ''' lstParty with one ParticipantData per participant. Returns True only after both sets are
    ''' read. A Nothing list makes the first Add throw, which is caught and returns False.
    ''' </summary>
    Public Shared Function Sql_DashBoard_Get_Party_Summary(intTheYear As Integer, ByVal myOpr As String, ByRef lstSummary As Common.SerializableList(Of Common.DashBoardData), ByRef lstParty As Common.SerializableList(Of Common.ParticipantData)) As Boolean

        ' The connection and command are created outside the Try block so that the Finally block
        ' can reach the connection and close it on every path.
        Dim mySQLConnect As New SqlConnection
        mySQLConnect.ConnectionString = Common.GlobalCls.objLicenseAndFearturs.ConnString
        Dim SqlComm As New SqlCommand

        Try
            mySQLConnect.Open()

            SqlComm.CommandText = "_DashBoard_Participant"

            SqlComm.CommandType = CommandType.StoredProcedure
            SqlComm.Connection = mySQLConnect

            ' The operation code goes out as @Opr. The year below is also declared NVarChar, so
            ' the integer year reaches the procedure as text.
            SqlComm.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SqlComm.Parameters("@Opr").Value = Common.UtilConvertCls.objConvertToDBValue(myOpr)

            SqlComm.Parameters.Add(New SqlParameter("@Year", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SqlComm.Parameters("@Year").Value = Common.UtilConvertCls.objConvertToDBValue(intTheYear)

            ' The reader is not closed on its own; closing the connection in Finally releases it.
            Dim mySQLReader As SqlDataReader = SqlComm.ExecuteReader

            ' One summary record is built per row. Every column name here must exist in the first
            ' result set. A missing name throws, which ends the call with False.
            Do While mySQLReader.Read()
                Dim mySQLRec As New Common.DashBoardData

                mySQLRec.intTheYear = Common.UtilConvertCls.intConvertToInt64(mySQLReader("TheYear"))
                mySQLRec.intTotal_P_All = Common.UtilConvertCls.intConvertToInt64(mySQLReader("Total"))
                mySQLRec.intTotal_P_Other = Common.UtilConvertCls.intConvertToInt64(mySQLReader("xOthers"))
                mySQLRec.intTotal_P_ofcLaywer = Common.UtilConvertCls.intConvertToInt64(mySQLReader("xOfcLawyer"))
                mySQLRec.intTotal_P_OfcEmp = Common.UtilConvertCls.intConvertToInt64(mySQLReader("xofcEmp"))
                mySQLRec.intTotal_P_Company = Common.UtilConvertCls.intConvertToInt64(mySQLReader("xCompany"))
                mySQLRec.intTotal_P_Client = Common.UtilConvertCls.intConvertToInt64(mySQLReader("xClient"))
                mySQLRec.intTotal_P_AgLawyer = Common.UtilConvertCls.intConvertToInt64(mySQLReader("xAgLawyer"))

                lstSummary.Add(mySQLRec)
            Loop

            ' Moves to the participant result set. The Boolean that NextResult returns is not
            ' checked, so the loop below relies on Read alone to decide whether there are rows.
            mySQLReader.NextResult()

            Do While mySQLReader.Read()
                Dim mySQLRec As New Common.ParticipantData
                mySQLRec.intParticipantCode = Common.UtilConvertCls.intConvertToInt64(mySQLReader("ParticipantCode"))
                mySQLRec.strFullName = Common.UtilConvertCls.strConvertToString(mySQLReader("FullName"))
                ' The participant type arrives twice: as a number in P_ParticipantType and as a
                ' display name in P_ParticipantTypeName. Both are kept on the record.
                mySQLRec.intParticipantType = Common.UtilConvertCls.intConvertToInt64(mySQLReader("P_ParticipantType"))
                mySQLRec.strParticipantType = Common.UtilConvertCls.strConvertToString(mySQLReader("P_ParticipantTypeName"))
                mySQLRec.strSocial_NO = Common.UtilConvertCls.strConvertToString(mySQLReader("P_Social_No"))
                mySQLRec.dtmCreationDate = Common.UtilConvertCls.dtmConvertToDateTime(mySQLReader("CreationDate"))
                lstParty.Add(mySQLRec)
            Loop

            ' Reached only after both result sets have been read. The Finally block still runs
            ' after this Return.
            Return True
        Catch ex As Exception
            ' Any failure (opening the connection, a missing column or a failed conversion) is
            ' logged and reported as False. Rows added before the failure stay in the lists.
            Common.ErrorHandlercls.WriteError(ex)
            Return False
        Finally
            ' Runs on both the success path and the failure path, so the connection is never left
            ' open by this method.
            mySQLConnect.Close()
        End Try

    End Function


    ''' <summary>
    ''' Runs _DashBoard_Home and reads three result sets in order. The first, a general summary,
    ''' goes to lstSummaryGeneral; the second, monthly cost rows, goes to lstSummaryCost; the third,
    ''' monthly income rows, goes to lstSummaryIncome. If the procedure returns its sets in a
    ''' different order, the column lookups fail and the method returns False.
    ''' </summary>
    Public Shared Function Sql_DashBoard_Get_Home_Summary(intTheYear As Integer, ByVal myOpr As String, ByRef lstSummaryGeneral As Common.SerializableList(Of Common.DashBoardData), ByRef lstSummaryCost As Common.SerializableList(Of Common.DashBoardData), ByRef lstSummaryIncome As Common.SerializableList(Of Common.DashBoardData)) As Boolean
        Dim mySQLConnect As New SqlConnection
        mySQLConnect.ConnectionString = Common.GlobalCls.objLicenseAndFearturs.ConnString
        Dim SqlComm As New SqlCommand

        Try

            mySQLConnect.Open()

            SqlComm.CommandText = "_DashBoard_Home"
            SqlComm.CommandType = CommandType.StoredProcedure
            SqlComm.Connection = mySQLConnect

            ' Here myOpr is sent as @Month, whereas Sql_DashBoard_Get_Party_Summary sends the same
            ' argument as @Opr.
            SqlComm.Parameters.Add(New SqlParameter("@Month", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SqlComm.Parameters("@Month").Value = Common.UtilConvertCls.objConvertToDBValue(myOpr)

            SqlComm.Parameters.Add(New SqlParameter("@Year", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SqlComm.Parameters("@Year").Value = Common.UtilConvertCls.objConvertToDBValue(intTheYear)

            Dim mySQLReader As SqlDataReader = SqlComm.ExecuteReader

            Do While mySQLReader.Read()
                Dim mySQLRec As New Common.DashBoardData

                ' The four counts below come from the CaseThisMonth, WorkThisMonth, FilesThisMonth
                ' and ClientThisMonth columns of the first result set.
                mySQLRec.intHome_Case = Common.UtilConvertCls.intConvertToInt64(mySQLReader("CaseThisMonth"))
                mySQLRec.intHome_Work = Common.UtilConvertCls.intConvertToInt64(mySQLReader("WorkThisMonth"))
                mySQLRec.intHome_File = Common.UtilConvertCls.intConvertToInt64(mySQLReader("FilesThisMonth"))
                mySQLRec.intHome_Client = Common.UtilConvertCls.intConvertToInt64(mySQLReader("ClientThisMonth"))

                ' Amounts and percentages are read with dtmConvertToDouble, and counts with
                ' intConvertToInt64.
                mySQLRec.dbl_Cost_Prec = Common.UtilConvertCls.dtmConvertToDouble(mySQLReader("Cost_Prec"))
                mySQLRec.int_Cost_Count_Total = Common.UtilConvertCls.intConvertToInt64(mySQLReader("CostCount_Total"))
                mySQLRec.dbl_Cost_Total = Common.UtilConvertCls.dtmConvertToDouble(mySQLReader("CostTotal"))
                ' dblTotal is set from CostTotal here and then overwritten from INV_Total further
                ' down. After the loop, the cost total is kept only in dbl_Cost_Total.
                mySQLRec.dblTotal = Common.UtilConvertCls.dtmConvertToDouble(mySQLReader("CostTotal"))

                mySQLRec.int_Cost_Count_Paid = Common.UtilConvertCls.intConvertToInt64(mySQLReader("CostCount_Paid"))
                mySQLRec.dbl_Cost_Paid = Common.UtilConvertCls.dtmConvertToDouble(mySQLReader("CostsThisMoth_Paid"))
                ' Likewise, dblTotalPaid is overwritten from INV_Paid below, so the paid cost
                ' amount is kept only in dbl_Cost_Paid.
                mySQLRec.dblTotalPaid = Common.UtilConvertCls.dtmConvertToDouble(mySQLReader("CostsThisMoth_Paid"))

                mySQLRec.int_Cost_Count_NotPaid = Common.UtilConvertCls.intConvertToInt64(mySQLReader("CostCount_NotPaid"))
                mySQLRec.dbl_Cost_NotPaid = Common.UtilConvertCls.dtmConvertToDouble(mySQLReader("Cost_NotPaid"))
                mySQLRec.int_Cost_Count_OverDue = Common.UtilConvertCls.intConvertToInt64(mySQLReader("CostCount_OverDue"))
                mySQLRec.dbl_Cost_OverDue = Common.UtilConvertCls.dtmConvertToDouble(mySQLReader("Cost_OverDue"))

                ' From here on, the generic total, paid, not-paid and overdue fields take the INV_
                ' columns, next to the cost-specific fields set above.
                mySQLRec.dblPrecintage_Diff = Common.UtilConvertCls.dtmConvertToDouble(mySQLReader("INV_Prec"))
                mySQLRec.intTotal_No_Of_Items = Common.UtilConvertCls.intConvertToInt64(mySQLReader("INVCount_Total"))
                mySQLRec.dblTotal = Common.UtilConvertCls.dtmConvertToDouble(mySQLReader("INV_Total"))

                mySQLRec.intTotal_Paid_No_Of_Items = Common.UtilConvertCls.intConvertToInt64(mySQLReader("INVCount_Paid"))
                mySQLRec.dblTotalPaid = Common.UtilConvertCls.dtmConvertToDouble(mySQLReader("INV_Paid"))

                mySQLRec.intTotal_NotPaid_No_Of_Items = Common.UtilConvertCls.intConvertToInt64(mySQLReader("INVCount_NotPaid"))
                mySQLRec.dblTotal_NotPaid = Common.UtilConvertCls.dtmConvertToDouble(mySQLReader("INV_NotPaid"))


                mySQLRec.intTotal_OverDue_No_Of_Items = Common.UtilConvertCls.intConvertToInt64(mySQLReader("INVCount_OverDue"))
                mySQLRec.dblTotal_OverDue = Common.UtilConvertCls.dtmConvertToDouble(mySQLReader("INV_OverDue"))

                ' Bill_IN and Bill_OUT each give a count and a total, stored in the InBills and
                ' OutBills fields.
                mySQLRec.intTotal_InBills_No_Of_Items = Common.UtilConvertCls.intConvertToInt64(mySQLReader("Bill_IN_Count_Total"))
                mySQLRec.dblTotal_InBills = Common.UtilConvertCls.dtmConvertToDouble(mySQLReader("Bill_IN_Total"))

                mySQLRec.intTotal_OutBills_No_Of_Items = Common.UtilConvertCls.intConvertToInt64(mySQLReader("Bill_OUT_Count_Total"))
                mySQLRec.dblTotal_OutBills = Common.UtilConvertCls.dtmConvertToDouble(mySQLReader("Bill_OUT_Total"))

                ' Two balances are read, each with its own _Prec column: the _Actual pair and the
                ' plain pair.
                mySQLRec.dbl_Balance_Actual = Common.UtilConvertCls.dtmConvertToDouble(mySQLReader("BalanceThisMonth_Actual"))
                mySQLRec.dbl_Balance_Prec_Actual = Common.UtilConvertCls.dtmConvertToDouble(mySQLReader("BalanceThisMonth_Prec_Actual"))

                mySQLRec.dbl_Balance = Common.UtilConvertCls.dtmConvertToDouble(mySQLReader("BalanceThisMonth"))
                mySQLRec.dbl_Balance_Prec = Common.UtilConvertCls.dtmConvertToDouble(mySQLReader("BalanceThisMonth_Prec"))

                lstSummaryGeneral.Add(mySQLRec)
            Loop

            ' The second result set holds one cost row per year and month. Each row carries a
            ' month number and a month name, plus totals split into paid and not paid.
            mySQLReader.NextResult()
            Do While mySQLReader.Read()
                Dim mySQLRec As New Common.DashBoardData
                mySQLRec.intTheYear = Common.UtilConvertCls.intConvertToInt64(mySQLReader("ExpYear"))
                mySQLRec.intMonthNo = Common.UtilConvertCls.intConvertToInt64(mySQLReader("ExpMonth"))
                mySQLRec.strMonthName = Common.UtilConvertCls.strConvertToString(mySQLReader("MyMonthName"))
                mySQLRec.dblPrecintage_Diff = Common.UtilConvertCls.dtmConvertToDouble(mySQLReader("precDiff"))
                mySQLRec.intTotal_No_Of_Items = Common.UtilConvertCls.intConvertToInt64(mySQLReader("noofTotalCount"))
                mySQLRec.dblTotal = Common.UtilConvertCls.dtmConvertToDouble(mySQLReader("total"))

                mySQLRec.intTotal_Paid_No_Of_Items = Common.UtilConvertCls.intConvertToInt64(mySQLReader("paidCount"))
                mySQLRec.dblTotalPaid = Common.UtilConvertCls.dtmConvertToDouble(mySQLReader("Paid"))

                mySQLRec.intTotal_NotPaid_No_Of_Items = Common.UtilConvertCls.intConvertToInt64(mySQLReader("notPaidCount"))
                mySQLRec.dblTotal_NotPaid = Common.UtilConvertCls.dtmConvertToDouble(mySQLReader("notPaid"))

                lstSummaryCost.Add(mySQLRec)
            Loop

            ' The third result set uses the same year, month and total columns as the cost rows.
            ' It adds PrecDiff_Exp, the overdue figures and the in/out bill counts, and fills
            ' lstSummaryIncome.
            mySQLReader.NextResult()
            Do While mySQLReader.Read()
                Dim mySQLRec As New Common.DashBoardData
                mySQLRec.intTheYear = Common.UtilConvertCls.intConvertToInt64(mySQLReader("ExpYear"))
                mySQLRec.intMonthNo = Common.UtilConvertCls.intConvertToInt64(mySQLReader("ExpMonth"))
                mySQLRec.strMonthName = Common.UtilConvertCls.strConvertToString(mySQLReader("MyMonthName"))

                mySQLRec.dblPrecintage_Diff = Common.UtilConvertCls.dtmConvertToDouble(mySQLReader("precDiff"))

                mySQLRec.dblPrecintage_Diff_Exp = Common.UtilConvertCls.dtmConvertToDouble(mySQLReader("PrecDiff_Exp"))

                mySQLRec.intTotal_No_Of_Items = Common.UtilConvertCls.intConvertToInt64(mySQLReader("noofTotalCount"))
                mySQLRec.dblTotal = Common.UtilConvertCls.dtmConvertToDouble(mySQLReader("total"))

                mySQLRec.intTotal_Paid_No_Of_Items = Common.UtilConvertCls.intConvertToInt64(mySQLReader("paidCount"))
                mySQLRec.dblTotalPaid = Common.UtilConvertCls.dtmConvertToDouble(mySQLReader("Paid"))

                mySQLRec.intTotal_NotPaid_No_Of_Items = Common.UtilConvertCls.intConvertToInt64(mySQLReader("notPaidCount"))
                mySQLRec.dblTotal_NotPaid = Common.UtilConvertCls.dtmConvertToDouble(mySQLReader("notPaid"))

                mySQLRec.intTotal_OverDue_No_Of_Items = Common.UtilConvertCls.intConvertToInt64(mySQLReader("OverDueCount"))
                mySQLRec.dblTotal_OverDue = Common.UtilConvertCls.dtmConvertToDouble(mySQLReader("OverDue"))

                mySQLRec.intTotal_InBills_No_Of_Items = Common.UtilConvertCls.intConvertToInt64(mySQLReader("InBillsCount"))
                mySQLRec.dblTotal_InBills = Common.UtilConvertCls.dtmConvertToDouble(mySQLReader("InBills"))

                mySQLRec.intTotal_OutBills_No_Of_Items = Common.UtilConvertCls.intConvertToInt64(mySQLReader("OutBillsCount"))
                mySQLRec.dblTotal_OutBills = Common.UtilConvertCls.dtmConvertToDouble(mySQLReader("OutBills"))

                lstSummaryIncome.Add(mySQLRec)
            Loop
            ' True means all three result sets were read without an exception, even if some of
            ' them had no rows.
            Return True
        Catch ex As Exception
            Common.ErrorHandlercls.WriteError(ex)
            Return False
        Finally
            mySQLConnect.Close()
        End Try
    End Function

    ''' <summary>
    ''' Runs _DashBoard_Home_V2 for a month, a year and a user code, and reads three result sets
    ''' into DashBoardData_V2 lists. The sets are, in order, the general counters, the monthly
    ''' income and expense rows, and the expense breakdown. The income list is then passed through
    ''' two further calls before the method returns True.
    ''' </summary>
    Public Shared Function Sql_DashBoard_Get_Home_Summary_V2(intTheYear As Integer, ByVal myOpr As String, ByRef lstSummaryGeneral As Common.SerializableList(Of Common.DashBoardData_V2), ByRef lstSummaryIncome As Common.SerializableList(Of Common.DashBoardData_V2), intusercd As Long?, intMonth As Long?, ByRef TheOldBalance_in As Double, ByRef TheOldBalance_out As Double, ByRef lstExpBreakdown As Common.SerializableList(Of Common.DashBoardData_V2)) As Boolean
        Dim mySQLConnect As New SqlConnection
        mySQLConnect.ConnectionString = Common.GlobalCls.objLicenseAndFearturs.ConnString
        Dim SqlComm As New SqlCommand

        Try

            mySQLConnect.Open()

            SqlComm.CommandText = "_DashBoard_Home_V2"
            SqlComm.CommandType = CommandType.StoredProcedure
            SqlComm.Connection = mySQLConnect

            SqlComm.Parameters.Add(New SqlParameter("@Month", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SqlComm.Parameters("@Month").Value = Common.UtilConvertCls.objConvertToDBValue(myOpr)

            SqlComm.Parameters.Add(New SqlParameter("@Year", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SqlComm.Parameters("@Year").Value = Common.UtilConvertCls.objConvertToDBValue(intTheYear)

            ' intusercd is a nullable Long and is passed to objConvertToDBValue as it stands, as
            ' the @UserCode value.
            SqlComm.Parameters.Add(New SqlParameter("@UserCode", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SqlComm.Parameters("@UserCode").Value = Common.UtilConvertCls.objConvertToDBValue(intusercd)

            Dim mySQLReader As SqlDataReader = SqlComm.ExecuteReader

            Do While mySQLReader.Read()
                Dim mySQLRec As New Common.DashBoardData_V2

                mySQLRec.intHome_Case = Common.UtilConvertCls.intConvertToInt64(mySQLReader("CaseThisMonth"))
                mySQLRec.intHome_Work = Common.UtilConvertCls.intConvertToInt64(mySQLReader("WorkThisMonth"))
                mySQLRec.intHome_File = Common.UtilConvertCls.intConvertToInt64(mySQLReader("FilesThisMonth"))
                mySQLRec.intHome_Client = Common.UtilConvertCls.intConvertToInt64(mySQLReader("ClientThisMonth"))
                ' Compared with the first version, the general row adds today's task count, the
                ' total of the TotalFav column and the size of the files.
                mySQLRec.intHome_TaskToday = Common.UtilConvertCls.intConvertToInt64(mySQLReader("TaskToday"))
                ' The file size is read twice: as a display string from SizeOfFiles_Desc and as a
                ' number from SizeOfFiles.
                mySQLRec.strtHome_File_Size = Common.UtilConvertCls.strConvertToString(mySQLReader("SizeOfFiles_Desc"))

                mySQLRec.lngHome_File_Size = Common.UtilConvertCls.intConvertToInt64(mySQLReader("SizeOfFiles"))


                mySQLRec.intTotalFavorite = Common.UtilConvertCls.intConvertToInt64(mySQLReader("TotalFav"))


                lstSummaryGeneral.Add(mySQLRec)
            Loop

            mySQLReader.NextResult()
            Do While mySQLReader.Read()
                Dim mySQLRec As New Common.DashBoardData_V2
                mySQLRec.intTheYear = Common.UtilConvertCls.intConvertToInt64(mySQLReader("ExpYear"))
                mySQLRec.intMonthNo = Common.UtilConvertCls.intConvertToInt64(mySQLReader("ExpMonth"))
                mySQLRec.strMonthName = Common.UtilConvertCls.strConvertToString(mySQLReader("MyMonthName"))

                ' Each monthly row carries both sides: the income figures (PrecDiff_In, Total_In,
                ' Received) and the expense figures (PrecDiff_Exp, Total_Exp, Paid).
                mySQLRec.dblPrecintage_Diff = Common.UtilConvertCls.dtmConvertToDouble(mySQLReader("PrecDiff_In"))

                mySQLRec.intTotal_noof = Common.UtilConvertCls.intConvertToInt64(mySQLReader("noofTotalCount_in"))
                mySQLRec.dblTotal = Common.UtilConvertCls.dtmConvertToDouble(mySQLReader("Total_In"))

                mySQLRec.dblReceived = Common.UtilConvertCls.dtmConvertToDouble(mySQLReader("Received"))

                ' The expense percentage goes to its own field, dblPrecintage_Diff_Out, so it does
                ' not replace the income percentage kept in dblPrecintage_Diff.
                mySQLRec.dblPrecintage_Diff_Out = Common.UtilConvertCls.dtmConvertToDouble(mySQLReader("PrecDiff_Exp"))
                mySQLRec.dblPrecintage_Diff = Common.UtilConvertCls.dtmConvertToDouble(mySQLReader("PrecDiff_In"))

                mySQLRec.intTotal_noof_exp = Common.UtilConvertCls.intConvertToInt64(mySQLReader("noofTotalCount_Exp"))
                mySQLRec.dblTotal_Exp = Common.UtilConvertCls.dtmConvertToDouble(mySQLReader("Total_Exp"))

                mySQLRec.dblPaid = Common.UtilConvertCls.dtmConvertToDouble(mySQLReader("Paid"))

                lstSummaryIncome.Add(mySQLRec)
            Loop

            mySQLReader.NextResult()
            ' Each row of the third result set splits expenses into five amounts: case work, rent,
            ' wages, utilities and other. One record is added per row.
            Do While mySQLReader.Read()
                Dim mySQLRec As New Common.DashBoardData_V2
                mySQLRec.dblEXP_Bdwn_CaseWork = Common.UtilConvertCls.dtmConvertToDouble(mySQLReader("CaseWorkEXP"))
                mySQLRec.dblEXP_Bdwn_Rent = Common.UtilConvertCls.dtmConvertToDouble(mySQLReader("Rent"))
                mySQLRec.dblEXP_Bdwn_Wages = Common.UtilConvertCls.dtmConvertToDouble(mySQLReader("Wages"))
                mySQLRec.dblEXP_Bdwn_Util = Common.UtilConvertCls.dtmConvertToDouble(mySQLReader("Util"))
                mySQLRec.dblEXP_Bdwn_Other = Common.UtilConvertCls.dtmConvertToDouble(mySQLReader("Other"))
                lstExpBreakdown.Add(mySQLRec)

            Loop

            ' These two calls run only after all three result sets have been read, and always in
            ' this order. They receive the list already filled, and an exception thrown inside
            ' either of them is caught below and returns False.
            SumCumaltive_All_noblance_calculation(lstSummaryIncome)
            CountVoucher(lstSummaryIncome)
            Return True
        Catch ex As Exception
            Common.ErrorHandlercls.WriteError(ex)
            Return False
        Finally
            ' The Finally block closes the connection after the two calls above as well, so they
            ' do not depend on it being open.
            mySQLConnect.Close()
        End Try
    End Function

#End Region

End Class
