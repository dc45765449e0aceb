' Reads dashboard figures for a year and an @Opr value from two SQL Server stored procedures and
' maps each result set into lists of data objects. Each public shared function opens its own
' connection, runs its procedure, then walks the result sets strictly in order with NextResult.
' The first set feeds the returned or first list, and later sets fill lists the caller passes
' ByRef. Ratios of paid to total counts are computed here rather than read from the database,
' rounded to two places, with a zero total yielding no value. Errors are logged through
' ErrorHandlercls and turned into a Nothing or False result, and the connection is closed in every
' case.
Imports Common

Partial Public Class DashBoardCls

    ''' <summary>
    ''' Holds the unrounded ratio from the last CalculatePercentage_To_Complete call, or Nothing
    ''' after a zero Total. It belongs to the instance, while the shared functions below compute
    ''' their ratios locally and never touch it.
    ''' </summary>
    Private valueToComplete As Decimal?

    ''' <summary>
    ''' Returns TotalPRC divided by Total, rounded to two decimals. For example, Total 3 and
    ''' TotalPRC 1 give 0.333…, which rounds to 0.33, and Total 200 with TotalPRC 50 give 0.25.
    ''' </summary>
    Private Function CalculatePercentage_To_Complete(Total As Double?, TotalPRC As Double?) As Decimal?
        '      In case that Total is zero this causes division by zero
        '      So We have to check first if total<>0 then we can calculate Else we have to return null 
        If Total = 0 Then
            valueToComplete = Nothing
            Return Nothing
        End If
        ' The field is written before rounding, so it keeps full precision while only the returned
        ' value is rounded.
        valueToComplete = TotalPRC / Total
        Return Math.Round(Convert.ToDouble(valueToComplete), 2)
    End Function

    ''' <summary>
    ''' Runs _DashBoard_Cases and reads four result sets in fixed order: yearly case counts into the
    ''' returned list, then cases into Case_last, case results into CaseResult and hearings into
    ''' Hearing. The three ByRef lists must already exist, since rows are appended with Add. They
    ''' are not cleared first, so existing items stay ahead of the new ones.
    ''' </summary>
    Public Shared Function Sql_DashBoard_Get_Cases_Summary(ByVal intTheYear As Integer, myOpr As String, ByRef Case_last As SerializableList(Of CaseData), ByRef CaseResult As SerializableList(Of CaseResultData), ByRef Hearing As SerializableList(Of HearingData)) As SerializableList(Of Common.DashBoardData)
        ' Each call builds its own connection from GlobalCls.objLicenseAndFearturs.ConnString, so
        ' nothing connection-related is shared between calls.
        Dim objConnection As New SqlClient.SqlConnection
        objConnection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim objCommand As New SqlClient.SqlCommand
        Dim objReader As SqlClient.SqlDataReader
        Dim objOneItemData As DashBoardData
        Dim objCaseResult As CaseResultData
        Dim objHearing As HearingData
        Dim objOneItemData_last As CaseData

        ' The returned list is built here but handed back only on success; on any error the caller
        ' gets Nothing instead.
        Dim lstAllData As New Common.SerializableList(Of Common.DashBoardData)({"intTheYear"})
        Try
            objConnection.Open()
            objCommand.CommandText = "_DashBoard_Cases"
            objCommand.CommandType = CommandType.StoredProcedure
            objCommand.Connection = objConnection

            ' Both parameters are created and given values through objConvertToDBValue before
            ' ExecuteReader runs.
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(myOpr)

            objCommand.Parameters.Add(New SqlClient.SqlParameter("@Year", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters("@Year").Value = UtilConvertCls.objConvertToDBValue(intTheYear)
            objReader = objCommand.ExecuteReader
            ' First result set: one DashBoardData per row with total, closed, opened, won and lost
            ' counts for a year. Columns are read by name, so a column renamed in the procedure
            ' raises an exception here, which the Catch below turns into Nothing.
            While objReader.Read
                objOneItemData = New DashBoardData
                objOneItemData.intTheYear = UtilConvertCls.intConvertToInt64(objReader("TheYear"))
                objOneItemData.intTotalCases = UtilConvertCls.intConvertToInt64(objReader("Total"))
                objOneItemData.intTotalCaseClosed = UtilConvertCls.intConvertToInt64(objReader("Closed"))
                objOneItemData.intTotalCaseOpened = UtilConvertCls.intConvertToInt64(objReader("opened"))
                objOneItemData.intTotalCaseWinned = UtilConvertCls.intConvertToInt64(objReader("Win"))
                objOneItemData.intTotalCaseLosed = UtilConvertCls.intConvertToInt64(objReader("lost"))

                lstAllData.Add(objOneItemData)
            End While
            ' ----------------------------------------------------------------
            objReader.NextResult()
            ' This loop depends on the NextResult call above. The order of these loops must match
            ' the order in which the procedure returns its sets, or the named columns will not be
            ' found.
            While objReader.Read
                objOneItemData_last = New CaseData()
                objOneItemData_last.intCaseCode = UtilConvertCls.intConvertToInt64(objReader("CaseID"))
                objOneItemData_last.strCaseName = UtilConvertCls.strConvertToString(objReader("CaseName"))
                objOneItemData_last.strCaseStatusName = UtilConvertCls.strConvertToString(objReader("CaseStatusName"))
                objOneItemData_last.strCaseTypeName = UtilConvertCls.strConvertToString(objReader("CaseTypeName"))
                objOneItemData_last.strLastUpdatedBy = UtilConvertCls.strConvertToString(objReader("LastUpdatedByName"))
                objOneItemData_last.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(objReader("LastUpdatedDate"))
                objOneItemData_last.dtmCaseDate = UtilConvertCls.dtmConvertToDateTime(objReader("Case_Date"))
                objOneItemData_last.intCaseSerialOrder = UtilConvertCls.intConvertToInt64(objReader("Case_SerialOrder"))
                objOneItemData_last.intLocation = UtilConvertCls.intConvertToInt64(objReader("Case_Location"))
                objOneItemData_last.intCourtType = UtilConvertCls.intConvertToInt64(objReader("Case_Ctype"))
                objOneItemData_last.intSerial = UtilConvertCls.intConvertToInt64(objReader("Case_Serial"))
                objOneItemData_last.intYear = UtilConvertCls.intConvertToInt64(objReader("Case_Year"))

                Case_last.Add(objOneItemData_last)
            End While
            ' ----------------------------------------------------------------
            objReader.NextResult()
            ' Third result set: case results with their code, type, notes and date, appended to
            ' CaseResult.
            While objReader.Read
                objCaseResult = New CaseResultData
                objCaseResult.intCaseCode = UtilConvertCls.intConvertToInt64(objReader("CaseCode"))
                objCaseResult.strCaseName = UtilConvertCls.strConvertToString(objReader("CaseName"))
                objCaseResult.intCaseResultCode = UtilConvertCls.intConvertToInt64(objReader("CaseResultCode"))
                objCaseResult.strCaseResultType = UtilConvertCls.strConvertToString(objReader("CaseResultType"))
                objCaseResult.strCaseResultNote = UtilConvertCls.strConvertToString(objReader("CaseResultNotes"))
                objCaseResult.dtmCaseResultDate = UtilConvertCls.dtmConvertToDateTime(objReader("CaseResultDate"))

                CaseResult.Add(objCaseResult)
            End While
            ' ----------------------------------------------------------------
            objReader.NextResult()
            ' Fourth result set: hearings. HearingDate goes to dtmFromDate and HearingTime to
            ' dtmTimeDate, while RowOrder and diffDateDesc are taken as the procedure computed
            ' them.
            While objReader.Read
                objHearing = New HearingData
                objHearing.intCaseCode = UtilConvertCls.intConvertToInt64(objReader("CaseCode"))
                objHearing.intHearingCode = UtilConvertCls.intConvertToInt64(objReader("HearingCode"))
                objHearing.strHearingReason = UtilConvertCls.strConvertToString(objReader("HearingReason"))
                objHearing.strNote = UtilConvertCls.strConvertToString(objReader("HearingNote"))
                objHearing.dtmFromDate = UtilConvertCls.dtmConvertToDateTime(objReader("HearingDate"))
                objHearing.dtmTimeDate = UtilConvertCls.dtmConvertToDateTime(objReader("HearingTime"))
                objHearing.strUserName = UtilConvertCls.strConvertToString(objReader("HearingRepresenterName"))
                objHearing.strCaseName = UtilConvertCls.strConvertToString(objReader("CaseName"))
                objHearing.strAppearanceName = UtilConvertCls.strConvertToString(objReader("AppearanceName"))
                objHearing.strHearingType = UtilConvertCls.strConvertToString(objReader("HearingTypeName"))
                objHearing.intRowNumber = UtilConvertCls.intConvertToInt64(objReader("RowOrder"))
                objHearing.strCaseStatus = UtilConvertCls.strConvertToString(objReader("CaseStatusName"))
                objHearing.strHearingNoticeDesc = UtilConvertCls.strConvertToString(objReader("diffDateDesc"))
                objHearing.intYear = UtilConvertCls.intConvertToInt64(objReader("Case_Year"))
                objHearing.intSerial = UtilConvertCls.intConvertToInt64(objReader("Case_Serial"))
                objHearing.intLocation = UtilConvertCls.intConvertToInt64(objReader("Case_Location"))
                objHearing.intCourtType = UtilConvertCls.intConvertToInt64(objReader("Case_Ctype"))

                Hearing.Add(objHearing)
            End While

            ' The return value is fixed here, and the Finally block still closes the connection
            ' before control reaches the caller.
            Return lstAllData
        Catch ex As Exception
            ' Rows added to the ByRef lists before the failure remain in them, so a Nothing result
            ' can come with partly filled lists.
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            objConnection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Runs _DashBoard_Office and fills three caller-supplied lists from its three result sets:
    ''' monthly expense figures, cumulative monthly figures, and individual expense rows. The
    ''' Boolean result only signals success, and all data travels through the ByRef lists. Those
    ''' lists must be non-null and are appended to, not cleared.
    ''' </summary>
    Public Shared Function Sql_DashBoard_Get_Office_Summary(ByVal intTheYear As Integer, myOpr As String,
                                                            ByRef lstOfficeSummary As SerializableList(Of DashBoardData),
                                                             ByRef lstOfficeCumlative As SerializableList(Of DashBoardData),
                                                             ByRef lstDashBoard_Office As SerializableList(Of OfficeExpensData)) As Boolean
        Dim objConnection As New SqlClient.SqlConnection
        objConnection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim objCommand As New SqlClient.SqlCommand
        Dim objReader As SqlClient.SqlDataReader
        Dim objOneItemData As DashBoardData

        Try
            objConnection.Open()
            objCommand.CommandText = "_DashBoard_Office"
            objCommand.CommandType = CommandType.StoredProcedure
            objCommand.Connection = objConnection

            objCommand.Parameters.Add(New SqlClient.SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(myOpr)

            objCommand.Parameters.Add(New SqlClient.SqlParameter("@Year", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters("@Year").Value = UtilConvertCls.objConvertToDBValue(intTheYear)
            objReader = objCommand.ExecuteReader
            ' Declared once outside the loops and reused by both monthly result sets; each row
            ' overwrites them before they are used.
            Dim dividend As Double?
            Dim divisor As Double?
            While objReader.Read
                objOneItemData = New DashBoardData
                objOneItemData.intTheYear = UtilConvertCls.intConvertToInt64(objReader("ExpYear"))
                objOneItemData.intMonthNo = UtilConvertCls.intConvertToInt64(objReader("ExpMonth"))
                objOneItemData.strMonthName = UtilConvertCls.strConvertToString(objReader("MyMonthName"))
                objOneItemData.dblPrecintage_Diff = UtilConvertCls.dtmConvertToDouble(objReader("precDiff"))
                objOneItemData.intTotal_No_Of_Items = UtilConvertCls.intConvertToInt64(objReader("noofTotalCount"))
                objOneItemData.dblTotal = UtilConvertCls.dtmConvertToDouble(objReader("total"))
                objOneItemData.intTotal_Paid_No_Of_Items = UtilConvertCls.intConvertToInt64(objReader("paidCount"))
                objOneItemData.dblTotalPaid = UtilConvertCls.dtmConvertToDouble(objReader("Paid"))
                objOneItemData.intTotal_NotPaid_No_Of_Items = UtilConvertCls.intConvertToInt64(objReader("notPaidCount"))
                objOneItemData.dblTotal_NotPaid = UtilConvertCls.dtmConvertToDouble(objReader("notPaid"))

                ' The paid and total counts are read again from the reader rather than taken from
                ' the fields just set, so the ratio comes straight from the row's raw columns.
                dividend = UtilConvertCls.intConvertToInt64(objReader("paidCount"))
                divisor = UtilConvertCls.intConvertToInt64(objReader("noofTotalCount"))
                ' The operands are Double?, so this is floating point division: 3 paid of 4 items
                ' gives 0.75, and 1 of 3 gives 0.33. A zero noofTotalCount is not divided; the
                ' ratio is set to Nothing instead.
                If divisor = 0 Then
                    objOneItemData.dblPrecintage_To_Complete = Nothing
                Else
                    ' Math.Round with two digits uses its default midpoint rule of rounding half
                    ' to even.
                    objOneItemData.dblPrecintage_To_Complete = Math.Round(Convert.ToDouble(dividend / divisor), 2)
                End If

                lstOfficeSummary.Add(objOneItemData)
            End While
            ' ----------------------------------------------------------------

            objReader.NextResult()
            ' The second result set has the same columns as the first and is mapped the same way,
            ' feeding lstOfficeCumlative.
            While objReader.Read
                objOneItemData = New DashBoardData
                objOneItemData.intTheYear = UtilConvertCls.intConvertToInt64(objReader("ExpYear"))
                objOneItemData.intMonthNo = UtilConvertCls.intConvertToInt64(objReader("ExpMonth"))
                objOneItemData.strMonthName = UtilConvertCls.strConvertToString(objReader("MyMonthName"))
                objOneItemData.dblPrecintage_Diff = UtilConvertCls.dtmConvertToDouble(objReader("precDiff"))
                objOneItemData.intTotal_No_Of_Items = UtilConvertCls.intConvertToInt64(objReader("noofTotalCount"))
                objOneItemData.dblTotal = UtilConvertCls.dtmConvertToDouble(objReader("total"))
                objOneItemData.intTotal_Paid_No_Of_Items = UtilConvertCls.intConvertToInt64(objReader("paidCount"))
                objOneItemData.dblTotalPaid = UtilConvertCls.dtmConvertToDouble(objReader("Paid"))
                objOneItemData.intTotal_NotPaid_No_Of_Items = UtilConvertCls.intConvertToInt64(objReader("notPaidCount"))
                objOneItemData.dblTotal_NotPaid = UtilConvertCls.dtmConvertToDouble(objReader("notPaid"))

                dividend = UtilConvertCls.intConvertToInt64(objReader("paidCount"))
                divisor = UtilConvertCls.intConvertToInt64(objReader("noofTotalCount"))
                ' Unlike the first loop, a zero noofTotalCount leaves dblPrecintage_To_Complete
                ' unassigned, so it keeps whatever value a new DashBoardData starts with. With 2
                ' paid of 3 items, the ratio is 0.666…, which rounds to 0.67.
                If divisor <> 0 Then objOneItemData.dblPrecintage_To_Complete = Math.Round(Convert.ToDouble(dividend / divisor), 2)

                lstOfficeCumlative.Add(objOneItemData)
            End While
            ' ----------------------------------------------------------------
            objReader.NextResult()
            ' Third result set: one OfficeExpensData per expense row, carrying code, name,
            ' description, dates, paid flag, amount, payment type, payer and month.
            While objReader.Read
                ' Declared inside the loop, so each row gets a fresh object rather than a shared
                ' reference.
                Dim objOfficeExpensData As New OfficeExpensData
                objOfficeExpensData.intExpCode = UtilConvertCls.intConvertToInt64(objReader("ExpOffCode"))
                objOfficeExpensData.strExp = UtilConvertCls.strConvertToString(objReader("ExpOffName"))
                objOfficeExpensData.strExpDesc = UtilConvertCls.strConvertToString(objReader("ExpOffDesc"))
                objOfficeExpensData.dtmExpDate = UtilConvertCls.dtmConvertToDateTime(objReader("ExpOffDate"))
                objOfficeExpensData.blnIsPaid = UtilConvertCls.intConvertToInt64(objReader("ExpOffIsPaid"))
                objOfficeExpensData.dblExpAmount = UtilConvertCls.dblConvertToDouble(objReader("ExpOffAmount"))
                objOfficeExpensData.intExpPaidType = UtilConvertCls.intConvertToInt64(objReader("ExpOffPaidType"))
                objOfficeExpensData.strExpPaidType = UtilConvertCls.strConvertToString(objReader("ExpPaidTypeDesc"))
                objOfficeExpensData.dtmExpReceiveDate = UtilConvertCls.dtmConvertToDateTime(objReader("ExpOffReceiveDate"))
                objOfficeExpensData.intPaidBy = UtilConvertCls.intConvertToInt64(objReader("ExpOffPaidBy"))
                objOfficeExpensData.intExpYear = UtilConvertCls.intConvertToInt64(objReader("ExpYear"))
                objOfficeExpensData.intExpMonth = UtilConvertCls.intConvertToInt64(objReader("ExpMonth"))
                objOfficeExpensData.strPaidBy = UtilConvertCls.strConvertToString(objReader("ExpOffPaidByName"))
                objOfficeExpensData.strMonthName = UtilConvertCls.strConvertToString(objReader("MonthName"))
                lstDashBoard_Office.Add(objOfficeExpensData)
            End While
            ' ----------------------------------------------------------------
            Return True
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            ' Rows already added to any of the three lists stay there when False is returned.
            Return False
        Finally
            ' Closing here covers both the True and the False path.
            objConnection.Close()
        End Try

    End Function

End Class
