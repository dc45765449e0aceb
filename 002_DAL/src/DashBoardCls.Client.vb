' Loads dashboard figures for the client view and the profit-and-loss view, plus a list of
' selectable years, by calling stored procedures and mapping their rows into DashBoardData_V2 and
' LookupData objects. Each function opens its own connection from the shared connection string and
' closes it in a Finally block whether or not the read succeeded. The two dashboard functions read
' several result sets from one reader in a fixed order and append rows to lists the caller passes
' in. They then pass the monthly list to the class's cumulative-total helpers. Failures are logged
' through ErrorHandlercls and reported as False, or as Nothing for the year lookup.
Imports Common
Imports System.Data.SqlClient
Imports System.Math
Partial Public Class DashBoardCls

    ''' <summary>
    ''' Returns True after reading the four result sets of _DashBoard_Client into the four
    ''' caller-supplied lists. Each list must already exist, since rows are added to it. Existing
    ''' items are kept, so reusing a list across calls appends to it. On any exception the error is
    ''' logged and False is returned, and rows added before the failure stay in the lists.
    ''' </summary>
    Public Shared Function Sql_DashBoard_Get_Client(ByVal intTheYear As Integer, ByVal myOpr As String _
                                                    , ByVal vtype As Integer, _
                                               ByRef lstSummaryGeneral_Cases As SerializableList(Of Common.DashBoardData_V2) _
                                                              , ByRef lstSummaryGeneral_Work As SerializableList(Of Common.DashBoardData_V2) _
                                                              , ByRef lstSummaryIncome As SerializableList(Of Common.DashBoardData_V2) _
                                                              , ByRef lstSummaryGeneral_lastten As SerializableList(Of Common.DashBoardData_V2) _
                                                              , ThePartyCode As Long?) As Boolean
        ' Each call creates its own connection, using the connection string held in
        ' GlobalCls.objLicenseAndFearturs.
        Dim objMyConn As New SqlConnection
        objMyConn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim mySqlComm As New SqlCommand
        Try
            mySqlComm.CommandText = "_DashBoard_Client"
            mySqlComm.CommandType = CommandType.StoredProcedure
            mySqlComm.Connection = objMyConn

            ' All four parameters are declared NVarChar, so the integer year, the type code and
            ' the optional party code are sent under that declaration whatever their .NET type.
            Dim prmopr As New SqlParameter("@opr", SqlDbType.NVarChar)
            prmopr.Direction = ParameterDirection.Input
            mySqlComm.Parameters.Add(prmopr)
            mySqlComm.Parameters("@opr").Value = UtilConvertCls.objConvertToDBValue(myOpr)

            Dim prmYear As New SqlParameter("@Year", SqlDbType.NVarChar)
            prmYear.Direction = ParameterDirection.Input
            mySqlComm.Parameters.Add(prmYear)
            mySqlComm.Parameters("@Year").Value = UtilConvertCls.objConvertToDBValue(intTheYear)

            Dim prmType As New SqlParameter("@VCType", SqlDbType.NVarChar)
            prmType.Direction = ParameterDirection.Input
            mySqlComm.Parameters.Add(prmType)
            mySqlComm.Parameters("@VCType").Value = UtilConvertCls.objConvertToDBValue(vtype)

            Dim prmPartyCode As New SqlParameter("@PartyCode", SqlDbType.NVarChar)
            prmPartyCode.Direction = ParameterDirection.Input
            mySqlComm.Parameters.Add(prmPartyCode)
            mySqlComm.Parameters("@PartyCode").Value = UtilConvertCls.objConvertToDBValue(ThePartyCode)

            ' The connection opens only after the command is fully built; it has to be open by the
            ' time ExecuteReader runs.
            objMyConn.Open()

            Dim objTmpDashBoardData_V2 As Common.DashBoardData_V2

            ' The procedure's result sets arrive in this order: case totals per year, work totals
            ' per year, monthly amounts, then recent items. Each NextResult below advances one
            ' set, so reordering the sets in the procedure would put rows into the wrong lists.
            Dim resMyData As SqlDataReader = mySqlComm.ExecuteReader()
            Do While resMyData.Read
                If resMyData.HasRows = False Then
                    Exit Do
                End If
                objTmpDashBoardData_V2 = New Common.DashBoardData_V2

                ' First set: one entry per year with its case count; only the TheYear and Total
                ' columns are read.
                objTmpDashBoardData_V2.intTheYear = UtilConvertCls.intConvertToInt64(resMyData("TheYear"))

                objTmpDashBoardData_V2.intTotalCases = UtilConvertCls.intConvertToInt64(resMyData("Total"))

                lstSummaryGeneral_Cases.Add(objTmpDashBoardData_V2)
            Loop

            ' The second set has the same TheYear/Total shape, but its total goes into
            ' intTotalCon_Total instead of intTotalCases.
            resMyData.NextResult()
            Do While resMyData.Read
                If resMyData.HasRows = False Then
                    Exit Do
                End If
                objTmpDashBoardData_V2 = New Common.DashBoardData_V2

                objTmpDashBoardData_V2.intTheYear = UtilConvertCls.intConvertToInt64(resMyData("TheYear"))
                objTmpDashBoardData_V2.intTotalCon_Total = UtilConvertCls.intConvertToInt64(resMyData("Total"))

                lstSummaryGeneral_Work.Add(objTmpDashBoardData_V2)
            Loop
            resMyData.NextResult()
            Do While resMyData.Read
                If resMyData.HasRows = False Then
                    Exit Do
                End If
                objTmpDashBoardData_V2 = New Common.DashBoardData_V2

                ' The third set holds one row per month, and here the year and month come from
                ' ExpYear and ExpMonth rather than TheYear.
                objTmpDashBoardData_V2.intTheYear = UtilConvertCls.intConvertToInt64(resMyData("ExpYear"))

                objTmpDashBoardData_V2.intMonthNo = UtilConvertCls.intConvertToInt64(resMyData("ExpMonth"))

                objTmpDashBoardData_V2.strMonthName = UtilConvertCls.strConvertToString(resMyData("MyMonthName"))

                objTmpDashBoardData_V2.dblPrecintage_Diff = UtilConvertCls.dtmConvertToDouble(resMyData("PrecDiff"))

                objTmpDashBoardData_V2.intTotal_noof = UtilConvertCls.intConvertToInt64(resMyData("noofTotalCount"))

                objTmpDashBoardData_V2.dblTotal = UtilConvertCls.dtmConvertToDouble(resMyData("Total"))

                ' vtype decides which field receives the Amount column. With 1 it goes into
                ' dblPaid and with 2 into dblReceived. With any other value the column is not
                ' read, and neither field is set.
                If vtype = 1 Then
                    objTmpDashBoardData_V2.dblPaid = UtilConvertCls.dtmConvertToDouble(resMyData("Amount"))
                ElseIf vtype = 2 Then
                    objTmpDashBoardData_V2.dblReceived = UtilConvertCls.dtmConvertToDouble(resMyData("Amount"))
                End If

                objTmpDashBoardData_V2.dblBalance_old = UtilConvertCls.dtmConvertToDouble(resMyData("OldBalance"))

                ' The open, partial and complete counts are read from the same three columns
                ' whichever value myOpr has.
                If myOpr = "ThisYear" Then
                    objTmpDashBoardData_V2.int_No_Income_Open = UtilConvertCls.intConvertToInt64(resMyData("noof_Open"))
                    objTmpDashBoardData_V2.int_No_Income_Partial = UtilConvertCls.intConvertToInt64(resMyData("noof_Partialy"))
                    objTmpDashBoardData_V2.int_No_Income_Paid = UtilConvertCls.intConvertToInt64(resMyData("noof_Complete"))
                Else
                    objTmpDashBoardData_V2.int_No_Income_Open = UtilConvertCls.intConvertToInt64(resMyData("noof_Open"))
                    objTmpDashBoardData_V2.int_No_Income_Partial = UtilConvertCls.intConvertToInt64(resMyData("noof_Partialy"))
                    objTmpDashBoardData_V2.int_No_Income_Paid = UtilConvertCls.intConvertToInt64(resMyData("noof_Complete"))
                End If

                lstSummaryIncome.Add(objTmpDashBoardData_V2)
            Loop
            ' HasRows here refers to the third result set, the one just read, so the helpers run
            ' only when the monthly set returned at least one row. Example: vtype 1 calls
            ' SumCumaltive_Outcome and then CountVoucher, and vtype 2 calls SumCumaltive_Income
            ' and then CountVoucher. vtype 3 skips both cumulative helpers but still calls
            ' CountVoucher.
            If resMyData.HasRows Then
                If vtype = 1 Then
                    SumCumaltive_Outcome(lstSummaryIncome)
                ElseIf vtype = 2 Then
                    SumCumaltive_Income(lstSummaryIncome)
                End If
                CountVoucher(lstSummaryIncome)
            End If
            ' The fourth set lists recent items, each with a code, name, category, last-updated
            ' date and a VType value.
            resMyData.NextResult()
            Do While resMyData.Read
                If resMyData.HasRows = False Then
                    Exit Do
                End If
                objTmpDashBoardData_V2 = New Common.DashBoardData_V2
                objTmpDashBoardData_V2.intTheCode = UtilConvertCls.intConvertToInt64(resMyData("TheCode"))
                objTmpDashBoardData_V2.strTheName = UtilConvertCls.strConvertToString(resMyData("TheName"))
                objTmpDashBoardData_V2.strTheCategory = UtilConvertCls.strConvertToString(resMyData("CCI_Category"))
                objTmpDashBoardData_V2.dtmTheDate = UtilConvertCls.dtmConvertToDateTime(resMyData("LastUpdatedDate"))

                objTmpDashBoardData_V2.intVocType = UtilConvertCls.intConvertToInt64(resMyData("VType"))
                lstSummaryGeneral_lastten.Add(objTmpDashBoardData_V2)
            Loop

            ' Assigning to the function name sets the return value; this is reached only when all
            ' four sets were read without an exception.
            Sql_DashBoard_Get_Client = True
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return False
        Finally
            ' Runs on both success and failure, so the connection opened above is closed before
            ' the method returns.
            objMyConn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns the year choices from _DashBoard_Cases_Get_Years as LookupData items, and only the
    ''' strOpr field of the argument is sent to the procedure. On any failure it returns Nothing
    ''' rather than an empty list, so callers have to test for Nothing.
    ''' </summary>
    Public Shared Function Sql_DashBoard_Years_Lookup(ByVal objSendCourtTypeData As LookupData) As SerializableList(Of LookupData)

        Dim objMyConn As New SqlConnection
        objMyConn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString

        Dim mySqlComm As New SqlCommand
        Dim objMyDataSet As New DataSet
        ' The string array given to SerializableList names the same two LookupData fields filled
        ' below.
        Dim lstTmpMyList As New SerializableList(Of LookupData)(New String() {"intLookupId", _
                                                                               "strLookupText"})
        Try

            objMyConn.Open()

            mySqlComm.CommandText = "_DashBoard_Cases_Get_Years"
            mySqlComm.CommandType = CommandType.StoredProcedure
            mySqlComm.Connection = objMyConn

            Dim prmOpr As New SqlParameter("@Opr", SqlDbType.NVarChar)
            prmOpr.Direction = ParameterDirection.Input
            mySqlComm.Parameters.Add(prmOpr)
            mySqlComm.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.strOpr)

            Dim MyAdp As New SqlDataAdapter(mySqlComm)
            ' Fill loads the result into the DataSet, and only Tables(0) is mapped. If the
            ' procedure returns no table, that index throws, and the method returns Nothing. Fill
            ' leaves an already-open connection open, and the Finally block closes it.
            MyAdp.Fill(objMyDataSet)

            For Each row As DataRow In objMyDataSet.Tables(0).Rows
                Dim tmpLook As New LookupData
                ' Columns are matched by name, so the procedure's output has to be aliased
                ' intLookupId and strLookupText.
                tmpLook.intLookupId = UtilConvertCls.intConvertToInt64(row("intLookupId"))
                tmpLook.strLookupText = UtilConvertCls.strConvertToString(row("strLookupText"))

                lstTmpMyList.Add(tmpLook)
            Next

            Sql_DashBoard_Years_Lookup = lstTmpMyList

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            objMyConn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Reads the five result sets of _DashBoard_ProfitLoss. Monthly income and expense rows go into
    ''' lstSummaryIncome, three single percentage differences go into the ByRef doubles, and
    ''' breakdown rows go into lstExpBreakdown. On an exception it logs the error and returns False,
    ''' and anything already written stays in the lists and doubles.
    ''' </summary>
    Public Shared Function Sql_DashBoard_Get_ProfitLoss(ByVal intTheYear As Integer, ByVal myOpr As String _
                                               , ByRef lstSummaryIncome As SerializableList(Of DashBoardData_V2) _
                                               , ByRef TheDiff_in As Double, ByRef TheDiff_out As Double _
                                               , ByRef TheDiff_Net As Double _
                                                              , ByRef lstExpBreakdown As SerializableList(Of DashBoardData_V2)) As Boolean

        Dim objMyConn As New SqlConnection
        objMyConn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim mySqlComm As New SqlCommand
        Try
            ' Here the connection opens before the command is built; either order works, because
            ' it only has to be open by ExecuteReader.
            objMyConn.Open()
            mySqlComm.CommandText = "_DashBoard_ProfitLoss"
            mySqlComm.CommandType = CommandType.StoredProcedure
            mySqlComm.Connection = objMyConn


            Dim prmopr As New SqlParameter("@opr", SqlDbType.NVarChar)
            prmopr.Direction = ParameterDirection.Input
            mySqlComm.Parameters.Add(prmopr)
            mySqlComm.Parameters("@opr").Value = UtilConvertCls.objConvertToDBValue(myOpr)

            Dim prmYear As New SqlParameter("@Year", SqlDbType.NVarChar)
            prmYear.Direction = ParameterDirection.Input
            mySqlComm.Parameters.Add(prmYear)
            mySqlComm.Parameters("@Year").Value = UtilConvertCls.objConvertToDBValue(intTheYear)

            Dim objTmpDashBoardData_V2 As Common.DashBoardData_V2


            Dim resMyData As SqlDataReader = mySqlComm.ExecuteReader()
            'first
            Do While resMyData.Read
                objTmpDashBoardData_V2 = New Common.DashBoardData_V2

                ' Each monthly row carries both sides. The _In columns and Received fill the
                ' income fields, and the _Exp columns and Paid fill the expense fields, so one
                ' object serves both series.
                objTmpDashBoardData_V2.intTheYear = UtilConvertCls.intConvertToInt64(resMyData("ExpYear"))

                objTmpDashBoardData_V2.intMonthNo = UtilConvertCls.intConvertToInt64(resMyData("ExpMonth"))

                objTmpDashBoardData_V2.strMonthName = UtilConvertCls.strConvertToString(resMyData("MyMonthName"))

                objTmpDashBoardData_V2.dblPrecintage_Diff = UtilConvertCls.dtmConvertToDouble(resMyData("PrecDiff_In"))

                objTmpDashBoardData_V2.intTotal_noof = UtilConvertCls.intConvertToInt64(resMyData("noofTotalCount_in"))

                objTmpDashBoardData_V2.dblTotal = UtilConvertCls.dtmConvertToDouble(resMyData("Total_In"))

                objTmpDashBoardData_V2.dblReceived = UtilConvertCls.dtmConvertToDouble(resMyData("Received"))

                objTmpDashBoardData_V2.dblPrecintage_Diff_Out = UtilConvertCls.dtmConvertToDouble(resMyData("PrecDiff_Exp"))

                objTmpDashBoardData_V2.dblPrecintage_Diff = UtilConvertCls.dtmConvertToDouble(resMyData("PrecDiff_In"))

                objTmpDashBoardData_V2.intTotal_noof_exp = UtilConvertCls.intConvertToInt64(resMyData("noofTotalCount_Exp"))

                objTmpDashBoardData_V2.dblTotal_Exp = UtilConvertCls.dtmConvertToDouble(resMyData("Total_Exp"))
                objTmpDashBoardData_V2.dblPaid = UtilConvertCls.dtmConvertToDouble(resMyData("Paid"))

                lstSummaryIncome.Add(objTmpDashBoardData_V2)
            Loop
            'second
            resMyData.NextResult()
            Do While resMyData.Read

                ' Each of the next three sets is read into a single value. The loop overwrites on
                ' every row, so with several rows the last one wins, and with no rows the caller's
                ' value is left as passed in. If the conversion yields no value, .Value throws,
                ' and the method returns False from the Catch.
                TheDiff_in = UtilConvertCls.dtmConvertToDouble(resMyData("PrecDiff_In")).Value
            Loop

            'third
            resMyData.NextResult()
            Do While resMyData.Read

                ' PrecDiff_exp differs only in case from the PrecDiff_Exp column read earlier.
                ' SqlDataReader name lookup falls back to a case-insensitive match, so both
                ' resolve.
                TheDiff_out = UtilConvertCls.dtmConvertToDouble(resMyData("PrecDiff_exp")).Value
            Loop
            'fourth
            resMyData.NextResult()
            Do While resMyData.Read

                TheDiff_Net = UtilConvertCls.dtmConvertToDouble(resMyData("PrecDiff_Net")).Value
            Loop
            'fifth
            resMyData.NextResult()
            Do While resMyData.Read
                ' Fifth set: each row becomes one object with only the CaseWorkEXP, Rent, Wages,
                ' Util and Other amounts set.
                objTmpDashBoardData_V2 = New Common.DashBoardData_V2

                objTmpDashBoardData_V2.dblEXP_Bdwn_CaseWork = UtilConvertCls.dtmConvertToDouble(resMyData("CaseWorkEXP"))
                objTmpDashBoardData_V2.dblEXP_Bdwn_Rent = UtilConvertCls.dtmConvertToDouble(resMyData("Rent"))
                objTmpDashBoardData_V2.dblEXP_Bdwn_Wages = UtilConvertCls.dtmConvertToDouble(resMyData("Wages"))
                objTmpDashBoardData_V2.dblEXP_Bdwn_Util = UtilConvertCls.dtmConvertToDouble(resMyData("Util"))
                objTmpDashBoardData_V2.dblEXP_Bdwn_Other = UtilConvertCls.dtmConvertToDouble(resMyData("Other"))

                lstExpBreakdown.Add(objTmpDashBoardData_V2)
            Loop

            ' This helper runs after all five sets are read and, unlike the client query, even
            ' when the monthly set was empty.
            SumCumaltive_All_noblance_calculation(lstSummaryIncome)

            Sql_DashBoard_Get_ProfitLoss = True
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return False
        Finally
            ' Closes the connection on both the success and failure paths.
            objMyConn.Close()
        End Try
    End Function

End Class
