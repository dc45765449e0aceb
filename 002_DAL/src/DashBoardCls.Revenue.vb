' Loads dashboard figures from SQL Server for three areas: income, participants and cases. Each
' shared function opens its own connection, calls one stored procedure with an operation string
' and a year, and then reads its result sets in a fixed order. Each result set fills one
' caller-supplied list, or a returned list for cases. On any exception the error is logged and a
' failure value comes back, and the connection is always closed in Finally. Callers must pass
' lists that already exist, because a list that is Nothing makes Add throw, and that ends in the
' failure path.
Imports System.Data.SqlClient
Imports Common

Partial Public Class DashBoardCls
#Region "Money"

#Region "Revenue"
    ''' <summary>
    ''' Fills four caller lists and two ByRef numbers from the five result sets of
    ''' _DashBoard_Income_V3 and returns True, or returns False after logging an error. Rows added
    ''' before a failure stay in the lists, so the caller should ignore them when the result is
    ''' False.
    ''' </summary>
    Public Shared Function Sql_DashBoard_Get_Income_Summary_V2(ByVal intTheYear As Integer, ByVal myOpr As String, ByVal intFeeType As Integer, ByRef lstMoney_Summary As SerializableList(Of DashBoardData_V2), ByRef lst_Top_Payment As SerializableList(Of VoucherMasterPaymentData), ByRef lst_Top_Inv As SerializableList(Of VoucherMasteData), ByRef lstDB_Top_Cust_Money As SerializableList(Of DashBoardData_V2), ByRef YearDiffer As Double, ByRef TheOldBalance As Double) As Boolean
        ' Each call makes and owns a separate connection, so concurrent dashboard calls share no
        ' connection state.
        Dim myConnection As New SqlClient.SqlConnection
        myConnection.ConnectionString = Common.GlobalCls.objLicenseAndFearturs.ConnString
        Dim myCommand As New SqlClient.SqlCommand
        Dim myReader As SqlClient.SqlDataReader
        Dim ObjRvt_Exp_data As DashBoardData_V2
        Dim RowCountTotal As Integer = 0
        Dim RowCountSvd As Integer = 0
        Dim RowCountClosed As Integer = 0

        Try
            myConnection.Open()
            myCommand.CommandText = "_DashBoard_Income_V3"
            myCommand.CommandType = CommandType.StoredProcedure
            myCommand.Connection = myConnection
            ' @Opr, @Year and @VCType are all declared NVarChar, so the year and the fee type
            ' reach the procedure as text. myOpr is also tested directly against "ThisYear" below.
            myCommand.Parameters.Add(New SqlClient.SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            myCommand.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(myOpr)

            myCommand.Parameters.Add(New SqlClient.SqlParameter("@Year", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            myCommand.Parameters("@Year").Value = UtilConvertCls.objConvertToDBValue(intTheYear)

            myCommand.Parameters.Add(New SqlClient.SqlParameter("@VCType", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            myCommand.Parameters("@VCType").Value = UtilConvertCls.objConvertToDBValue(intFeeType)

            ' The procedure must return its result sets in this order: monthly summary, top
            ' payments, top invoices, top customers, then the year-difference row. Each NextResult
            ' below advances to the next set without checking it.
            myReader = myCommand.ExecuteReader()
            ' Only the first month's row carries the balance brought forward (the others 0), so the
            ' rows' sum is that balance, and 0 for all years.
            TheOldBalance = 0
            ' Each row of the first set is one month of the chosen year and becomes one
            ' DashBoardData_V2 in lstMoney_Summary, in the order the procedure returns it.
            Do While myReader.Read
                ObjRvt_Exp_data = New DashBoardData_V2

                ObjRvt_Exp_data.intTheYear = UtilConvertCls.intConvertToInt64(myReader("ExpYear"))
                ObjRvt_Exp_data.intMonthNo = UtilConvertCls.intConvertToInt64(myReader("ExpMonth"))
                ObjRvt_Exp_data.strMonthName = UtilConvertCls.strConvertToString(myReader("MyMonthName"))
                ObjRvt_Exp_data.dblPrecintage_Diff = UtilConvertCls.dtmConvertToDouble(myReader("PrecDiff_In"))
                ObjRvt_Exp_data.intTotal_noof = UtilConvertCls.intConvertToInt64(myReader("noofTotalCount_in"))
                ObjRvt_Exp_data.dblTotal = UtilConvertCls.dtmConvertToDouble(myReader("Total_In"))
                ObjRvt_Exp_data.dblReceived = UtilConvertCls.dtmConvertToDouble(myReader("Received"))
                ObjRvt_Exp_data.dblBalance_old = UtilConvertCls.dtmConvertToDouble(myReader("OldBalance_In"))
                TheOldBalance += ObjRvt_Exp_data.dblBalance_old.Value
                ObjRvt_Exp_data.dblBalance = UtilConvertCls.dtmConvertToDouble(myReader("balance"))
                ' Both branches read the per-month open, partial and paid counts in the same way,
                ' so the month rows end up with the same fields whatever myOpr holds.
                If myOpr = "ThisYear" Then
                    ObjRvt_Exp_data.int_No_Income_Open = UtilConvertCls.intConvertToInt64(myReader("noof_Open"))
                    ObjRvt_Exp_data.int_No_Income_Partial = UtilConvertCls.intConvertToInt64(myReader("noof_Partialy"))
                    ObjRvt_Exp_data.int_No_Income_Paid = UtilConvertCls.intConvertToInt64(myReader("noof_Paid"))

                    ' RowCountSvd sums open counts, RowCountClosed sums partial counts and
                    ' RowCountTotal sums paid counts across the rows read so far. For example,
                    ' noof_Open values of 2 and then 3 give running totals of 2 and then 5.
                    RowCountSvd += UtilConvertCls.intConvertToInt64(myReader("noof_Open"))
                    RowCountClosed += UtilConvertCls.intConvertToInt64(myReader("noof_Partialy"))
                    RowCountTotal += UtilConvertCls.intConvertToInt64(myReader("noof_Paid"))

                    ' Each row stores the running totals up to and including itself, so the last
                    ' month's row holds the year's totals for open, partial and paid. This depends
                    ' on the procedure returning the months in order.
                    ObjRvt_Exp_data.int_All_Vopen = RowCountSvd
                    ObjRvt_Exp_data.int_All_VPartial = RowCountClosed
                    ObjRvt_Exp_data.int_All_VComplete = RowCountTotal
                Else

                    ObjRvt_Exp_data.int_No_Income_Open = UtilConvertCls.intConvertToInt64(myReader("noof_Open"))
                    ObjRvt_Exp_data.int_No_Income_Partial = UtilConvertCls.intConvertToInt64(myReader("noof_Partialy"))
                    ObjRvt_Exp_data.int_No_Income_Paid = UtilConvertCls.intConvertToInt64(myReader("noof_Paid"))

                    RowCountSvd += UtilConvertCls.intConvertToInt64(myReader("noof_Open"))
                    RowCountClosed += UtilConvertCls.intConvertToInt64(myReader("noof_Partialy"))
                    RowCountTotal += UtilConvertCls.intConvertToInt64(myReader("noof_Paid"))

                    ObjRvt_Exp_data.int_All_Vopen = RowCountSvd
                    ObjRvt_Exp_data.int_All_VPartial = RowCountClosed
                    ObjRvt_Exp_data.int_All_VComplete = RowCountTotal
                End If

                ' The row is added only after every column has converted. A conversion that throws
                ' drops this row and sends the method to the Catch.
                lstMoney_Summary.Add(ObjRvt_Exp_data)
            Loop
            'get Top payment
            myReader.NextResult()
            ' The second result set holds the top payments. Each row becomes one
            ' VoucherMasterPaymentData with its amount, party, voucher, payment type and number,
            ' date and voucher type.
            Do While myReader.Read
                Dim objBase As New VoucherMasterPaymentData
                objBase.dblAmount = UtilConvertCls.dtmConvertToDouble(myReader("Amount"))
                objBase.strPartyName = UtilConvertCls.strConvertToString(myReader("ClientName"))
                objBase.strVoucherNo = UtilConvertCls.strConvertToString(myReader("VoucherNo"))
                objBase.strPaymentType = UtilConvertCls.strConvertToString(myReader("PayTypeName"))
                objBase.strPaymentNo = UtilConvertCls.strConvertToString(myReader("PaymentNo"))
                objBase.dtmPayDate = UtilConvertCls.dtmConvertToDateTime(myReader("PayDate"))
                objBase.strRelated_Name = UtilConvertCls.strConvertToString(myReader("RelatedName"))
                objBase.intVoucherType = UtilConvertCls.intConvertToInt64(myReader("VType"))
                ' The category text is built by GlobalCls.CreateRelatedCategoryName from the
                ' numeric RelatedCategoryCode, not read as a column.
                objBase.strRelated_Category = GlobalCls.CreateRelatedCategoryName(UtilConvertCls.intConvertToInt64(myReader("RelatedCategoryCode")))
                lst_Top_Payment.Add(objBase)
            Loop
            'Get top revenue
            myReader.NextResult()
            ' The third result set holds the top revenue vouchers, with the amount, status and
            ' type names, the related party and the voucher date.
            Do While myReader.Read
                Dim objBase As New VoucherMasteData
                objBase.dblAmountATD = UtilConvertCls.dtmConvertToDouble(myReader("VAmountATD"))
                objBase.strPartyName = UtilConvertCls.strConvertToString(myReader("PartyName"))
                objBase.strVoucherNo = UtilConvertCls.strConvertToString(myReader("VoucherNo"))
                objBase.strVoucherStatus = UtilConvertCls.strConvertToString(myReader("VstatusName"))
                objBase.strVoucherType = UtilConvertCls.strConvertToString(myReader("VTypeName"))
                objBase.strtRelated_Name = UtilConvertCls.strConvertToString(myReader("RelatedName"))
                objBase.strtRelated_Category = GlobalCls.CreateRelatedCategoryName(UtilConvertCls.intConvertToInt64(myReader("RelatedCategoryCode")))
                objBase.dtmVoucherDate = UtilConvertCls.dtmConvertToDateTime(myReader("VDate"))
                objBase.intVoucherType = UtilConvertCls.intConvertToInt64(myReader("VType"))
                lst_Top_Inv.Add(objBase)
            Loop
            'get Top Customer
            myReader.NextResult()
            ' The fourth result set holds one row per top customer. It reuses ObjRvt_Exp_data with
            ' a fresh instance on each row, so these entries share no object with the monthly
            ' list.
            Do While myReader.Read
                ObjRvt_Exp_data = New DashBoardData_V2

                ObjRvt_Exp_data.dblTotal = UtilConvertCls.dtmConvertToDouble(myReader("Total"))
                ObjRvt_Exp_data.dblPaid = UtilConvertCls.dtmConvertToDouble(myReader("Paid"))
                ObjRvt_Exp_data.dblBalance = UtilConvertCls.dtmConvertToDouble(myReader("Balance"))
                ObjRvt_Exp_data.intPartyCode = UtilConvertCls.intConvertToInt64(myReader("PartyCode"))
                ObjRvt_Exp_data.strPartyName = UtilConvertCls.strConvertToString(myReader("PartyName"))
                lstDB_Top_Cust_Money.Add(ObjRvt_Exp_data)
            Loop

            ' The fifth result set supplies PrecDiff_In for the whole year. If it has several
            ' rows, the last one wins. If it has none, YearDiffer keeps whatever value the caller
            ' passed in.
            myReader.NextResult()
            Do While myReader.Read
                YearDiffer = UtilConvertCls.dtmConvertToDouble(myReader("PrecDiff_In")).Value
            Loop

            ' SumCumaltive_Income receives the monthly list only after every result set has been
            ' read, and it runs before True is returned.
            Call SumCumaltive_Income(lstMoney_Summary)

            Return True

        Catch ex As Exception
            ' Any failure is logged and reported as False, and no exception reaches the caller.
            ' TheOldBalance and YearDiffer may then hold partial or caller-supplied values.
            Call ErrorHandlercls.WriteError(ex)
            Return False
        Finally
            ' The connection closes here on success and on failure, and the reader's connection
            ' closes with it.
            myConnection.Close()
        End Try

    End Function

#End Region

#End Region

#Region "Parties"
    ''' <summary>
    ''' Fills lstSummary with the participant counts from _DashBoard_Participant and lstParty with
    ''' participant rows, returning True on success or False after logging an error. Lists filled
    ''' before a failure keep their rows.
    ''' </summary>
    Public Shared Function Sql_DashBoard_Get_Party_Summary_V2(ByVal intTheYear As Integer, ByVal myOpr As String, ByRef lstSummary As SerializableList(Of DashBoardData_V2), ByRef lstParty As SerializableList(Of ParticipantData)) As Boolean
        Dim myConnection As New SqlClient.SqlConnection
        myConnection.ConnectionString = Common.GlobalCls.objLicenseAndFearturs.ConnString
        Dim myCommand As New SqlClient.SqlCommand
        Dim myReader As SqlClient.SqlDataReader
        Dim ObjP_data As DashBoardData_V2
        Dim objPartyData As ParticipantData

        Try
            myConnection.Open()
            myCommand.CommandText = "_DashBoard_Participant"
            myCommand.CommandType = CommandType.StoredProcedure
            myCommand.Connection = myConnection
            myCommand.Parameters.Add(New SqlClient.SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            myCommand.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(myOpr)

            myCommand.Parameters.Add(New SqlClient.SqlParameter("@Year", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            myCommand.Parameters("@Year").Value = UtilConvertCls.objConvertToDBValue(intTheYear)


            ' The first result set has the count rows, and the second has the participant rows.
            myReader = myCommand.ExecuteReader()
            ' Each row carries a year, an overall count and one count per participant category
            ' (others, office lawyer, office employee, company, client, another lawyer column,
            ' supplier and expert). All counts are copied as given, with no totals worked out
            ' here.
            Do While myReader.Read
                ObjP_data = New DashBoardData_V2
                ObjP_data.intTheYear = UtilConvertCls.intConvertToInt64(myReader("TheYear"))
                ObjP_data.intTotal_P_All = UtilConvertCls.intConvertToInt64(myReader("Total"))
                ObjP_data.intTotal_P_Other = UtilConvertCls.intConvertToInt64(myReader("xOthers"))
                ObjP_data.intTotal_P_ofcLaywer = UtilConvertCls.intConvertToInt64(myReader("xOfcLawyer"))
                ObjP_data.intTotal_P_OfcEmp = UtilConvertCls.intConvertToInt64(myReader("xofcEmp"))
                ObjP_data.intTotal_P_Company = UtilConvertCls.intConvertToInt64(myReader("xCompany"))
                ObjP_data.intTotal_P_Client = UtilConvertCls.intConvertToInt64(myReader("xClient"))
                ObjP_data.intTotal_P_AgLawyer = UtilConvertCls.intConvertToInt64(myReader("xAgLawyer"))
                ObjP_data.intTotal_P_Supplier = UtilConvertCls.intConvertToInt64(myReader("xSupplier"))
                ObjP_data.intTotal_P_Expert = UtilConvertCls.intConvertToInt64(myReader("XExperts"))

                lstSummary.Add(ObjP_data)
            Loop
            ' Moves to the participant list. Reading of the second set starts only after the
            ' counts loop has drained the first.
            myReader.NextResult()

            Do While myReader.Read
                ' Each participant row keeps both the numeric type code and its display name, so
                ' callers can filter by code and show the name.
                objPartyData = New ParticipantData
                objPartyData.intParticipantCode = UtilConvertCls.intConvertToInt64(myReader("ParticipantCode"))
                objPartyData.strFullName = UtilConvertCls.strConvertToString(myReader("FullName"))
                objPartyData.intParticipantType = UtilConvertCls.intConvertToInt64(myReader("P_ParticipantType"))
                objPartyData.strParticipantType = UtilConvertCls.strConvertToString(myReader("P_ParticipantTypeName"))
                objPartyData.strSocial_NO = UtilConvertCls.strConvertToString(myReader("P_Social_No"))
                objPartyData.dtmCreationDate = UtilConvertCls.dtmConvertToDateTime(myReader("CreationDate"))

                lstParty.Add(objPartyData)
            Loop

            ' True means both result sets were read to the end without an exception.
            Return True

        Catch ex As Exception
            ' Errors are logged and turned into False, so callers must check the return value
            ' before using the lists.
            Call ErrorHandlercls.WriteError(ex)
            Return False
        Finally
            myConnection.Close()
        End Try

    End Function

#End Region

#Region "Cases"
    ''' <summary>
    ''' Returns the monthly case counts from _DashBoard_Cases as a new list and fills three caller
    ''' lists from the later result sets. On failure it logs the error and returns Nothing, while
    ''' any caller-list rows already added remain.
    ''' </summary>
    Public Shared Function Sql_DashBoard_Get_Cases_Summary_V2(ByVal intTheYear As Integer, ByVal myOpr As String, ByRef Case_last As SerializableList(Of CaseData), ByRef CaseResult As SerializableList(Of CaseResultData), ByRef Hearing As SerializableList(Of HearingData)) As SerializableList(Of DashBoardData_V2)
        Dim myConnection As New SqlClient.SqlConnection
        myConnection.ConnectionString = Common.GlobalCls.objLicenseAndFearturs.ConnString
        Dim myCommand As New SqlClient.SqlCommand
        Dim myReader As SqlClient.SqlDataReader
        Dim ObjP_data As DashBoardData_V2
        Dim objCaseResultData As CaseResultData
        Dim objHearingData As HearingData
        Dim objBase As CaseData
        ' Only lstBase comes back to the caller. The constructor receives the field name
        ' "intTheYear".
        Dim lstBase As New SerializableList(Of DashBoardData_V2)("intTheYear")
        Dim CaseResultlist As New SerializableList(Of CaseResultData)
        Dim Hearinglist As New SerializableList(Of HearingData)
        Dim Caselast3List As New SerializableList(Of CaseData)

        Try
            myConnection.Open()
            myCommand.CommandText = "_DashBoard_Cases"
            myCommand.CommandType = CommandType.StoredProcedure
            myCommand.Connection = myConnection
            myCommand.Parameters.Add(New SqlClient.SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            myCommand.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(myOpr)

            myCommand.Parameters.Add(New SqlClient.SqlParameter("@Year", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            myCommand.Parameters("@Year").Value = UtilConvertCls.objConvertToDBValue(intTheYear)

            ' The procedure must return its result sets in this order: monthly counts, recent
            ' cases, case results, then hearings.
            myReader = myCommand.ExecuteReader()
            ' Each row is one month with its total, closed, opened, won and lost case counts,
            ' copied as given.
            Do While myReader.Read
                ObjP_data = New DashBoardData_V2
                ObjP_data.intTheYear = UtilConvertCls.intConvertToInt64(myReader("TheYear"))
                ObjP_data.intMonthNo = UtilConvertCls.intConvertToInt64(myReader("ExpMonth"))
                ObjP_data.strMonthName = UtilConvertCls.strConvertToString(myReader("MyMonthName"))
                ObjP_data.intTotalCases = UtilConvertCls.intConvertToInt64(myReader("Total"))
                ObjP_data.intTotalCaseClosed = UtilConvertCls.intConvertToInt64(myReader("Closed"))
                ObjP_data.intTotalCaseOpened = UtilConvertCls.intConvertToInt64(myReader("opened"))
                ObjP_data.intTotalCaseWinned = UtilConvertCls.intConvertToInt64(myReader("Win"))
                ObjP_data.intTotalCaseLosed = UtilConvertCls.intConvertToInt64(myReader("lost"))

                lstBase.Add(ObjP_data)
            Loop
            ' The second set gives case rows. The court location, court type, serial and year are
            ' kept as separate numbers together with the display names.
            myReader.NextResult()
            Do While myReader.Read
                objBase = New CaseData
                objBase.intCaseCode = UtilConvertCls.intConvertToInt64(myReader("CaseID"))
                objBase.strCaseName = UtilConvertCls.strConvertToString(myReader("CaseName"))
                objBase.strCaseStatusName = UtilConvertCls.strConvertToString(myReader("CaseStatusName"))
                objBase.strCaseTypeName = UtilConvertCls.strConvertToString(myReader("CaseTypeName"))
                objBase.strLastUpdatedBy = UtilConvertCls.strConvertToString(myReader("LastUpdatedByName"))
                objBase.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(myReader("LastUpdatedDate"))
                objBase.dtmCaseDate = UtilConvertCls.dtmConvertToDateTime(myReader("Case_Date"))
                objBase.intCaseSerialOrder = UtilConvertCls.intConvertToInt64(myReader("Case_SerialOrder"))
                objBase.intLocation = UtilConvertCls.intConvertToInt64(myReader("Case_Location"))
                objBase.intCourtType = UtilConvertCls.intConvertToInt64(myReader("Case_Ctype"))
                objBase.intSerial = UtilConvertCls.intConvertToInt64(myReader("Case_Serial"))
                objBase.intYear = UtilConvertCls.intConvertToInt64(myReader("Case_Year"))
                Case_last.Add(objBase)
            Loop
            ' The third set gives case results, each tied to its case by CaseCode and carrying the
            ' result type, notes and date.
            myReader.NextResult()
            Do While myReader.Read
                objCaseResultData = New CaseResultData
                objCaseResultData.intCaseCode = UtilConvertCls.intConvertToInt64(myReader("CaseCode"))
                objCaseResultData.strCaseName = UtilConvertCls.strConvertToString(myReader("CaseName"))
                objCaseResultData.intCaseResultCode = UtilConvertCls.intConvertToInt64(myReader("CaseResultCode"))
                objCaseResultData.strCaseResultType = UtilConvertCls.strConvertToString(myReader("CaseResultType"))
                objCaseResultData.strCaseResultNote = UtilConvertCls.strConvertToString(myReader("CaseResultNotes"))
                objCaseResultData.dtmCaseResultDate = UtilConvertCls.dtmConvertToDateTime(myReader("CaseResultDate"))
                CaseResult.Add(objCaseResultData)
            Loop
            ' The fourth set gives hearings, each tied to a case by CaseCode and ordered by the
            ' procedure through RowOrder, which is stored in intRowNumber.
            myReader.NextResult()
            Do While myReader.Read
                objHearingData = New HearingData
                objHearingData.intCaseCode = UtilConvertCls.intConvertToInt64(myReader("CaseCode"))
                objHearingData.intHearingCode = UtilConvertCls.intConvertToInt64(myReader("HearingCode"))
                objHearingData.strHearingReason = UtilConvertCls.strConvertToString(myReader("HearingReason"))
                objHearingData.strNote = UtilConvertCls.strConvertToString(myReader("HearingNote"))
                ' The hearing date and the hearing time arrive as separate columns and are stored
                ' in separate DateTime fields. A caller that needs one moment must combine them.
                objHearingData.dtmFromDate = UtilConvertCls.dtmConvertToDateTime(myReader("HearingDate"))
                objHearingData.dtmTimeDate = UtilConvertCls.dtmConvertToDateTime(myReader("HearingTime"))
                objHearingData.strUserName = UtilConvertCls.strConvertToString(myReader("HearingRepresenterName"))
                objHearingData.strCaseName = UtilConvertCls.strConvertToString(myReader("CaseName"))
                objHearingData.strAppearanceName = UtilConvertCls.strConvertToString(myReader("AppearanceName"))
                objHearingData.strHearingType = UtilConvertCls.strConvertToString(myReader("HearingTypeName"))
                objHearingData.intRowNumber = UtilConvertCls.intConvertToInt64(myReader("RowOrder"))
                objHearingData.strCaseStatus = UtilConvertCls.strConvertToString(myReader("CaseStatusName"))
                ' diffDateDesc is text already formatted by the procedure and is stored without
                ' change as the hearing notice description.
                objHearingData.strHearingNoticeDesc = UtilConvertCls.strConvertToString(myReader("diffDateDesc"))
                objHearingData.intYear = UtilConvertCls.intConvertToInt64(myReader("Case_Year"))
                objHearingData.intSerial = UtilConvertCls.intConvertToInt64(myReader("Case_Serial"))
                objHearingData.intLocation = UtilConvertCls.intConvertToInt64(myReader("Case_Location"))
                objHearingData.intCourtType = UtilConvertCls.intConvertToInt64(myReader("Case_Ctype"))
                Hearing.Add(objHearingData)
            Loop


            ' The list is returned only after all four result sets have been read. A failure in
            ' any of them returns Nothing instead.
            Return lstBase

        Catch ex As Exception
            Call ErrorHandlercls.WriteError(ex)
            ' A Nothing return means the call failed, so callers must test for it before reading
            ' counts or using the ByRef lists.
            Return Nothing

        Finally
            ' This runs on both the return path and the error path, so no connection is left open.
            myConnection.Close()
        End Try

    End Function
#End Region

End Class
