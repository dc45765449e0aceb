' Data-access routines that run stored procedures on the database named by
' GlobalCls.objLicenseAndFearturs.ConnString and move values between Common.OfficeData /
' Common.OfficeExpensData objects and SQL parameters or result rows. Each call opens its own
' SqlConnection, runs one stored procedure through a SqlDataAdapter, and closes the connection in
' Finally, so no connection or command is shared between calls. Outgoing values pass through
' UtilConvertCls.objConvertToDBValue, and incoming columns pass through the matching
' UtilConvertCls converters. Any exception is handed to ErrorHandlercls.WriteError and turned into
' a sentinel return value, Nothing for list results and 0 for the expense write, so callers must
' check for it.
Imports Common
Imports System.Data
Imports System.Data.SqlClient

''' <summary>
''' Stateless holder of Shared functions; nothing is cached between calls, so the methods can be
''' called in any order.
''' </summary>
Public Class OfficeCls

    ''' <summary>
    ''' Sends every office field plus strOpr to _Office_Operations and builds one OfficeData per row
    ''' of the first result table. For example, a result table of three rows gives a three-item
    ''' list, and zero rows gives an empty list, which differs from the Nothing returned after an
    ''' exception.
    ''' </summary>
    Public Shared Function Sql_Office_Trans(ByVal objSendOfficeData As Common.OfficeData) As SerializableList(Of Common.OfficeData)
        Dim conStr = New SqlConnection
        ' The connection string is read from the shared global object on each call, so a change to
        ' it affects the next call only.
        conStr.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim SqlQuery As New SqlCommand
        Dim dts As New DataSet
        ' The list is built with the property name strOfficeName, and each mapped row is added to
        ' it in result order.
        Dim objList As New SerializableList(Of Common.OfficeData) _
                              (New String() {"strOfficeName"})

        Try
            ' If Open fails, control goes straight to Catch and the method returns Nothing;
            ' Finally still runs Close on the unopened connection.
            conStr.Open()
            SqlQuery.CommandText = "_Office_Operations"
            SqlQuery.CommandType = CommandType.StoredProcedure
            SqlQuery.Connection = conStr


            ' No Size is set on these NVarChar parameters, so SqlClient infers each size from the
            ' value assigned later. Stored-procedure parameters are matched by name, so each name
            ' must match the procedure's parameter name exactly.
            SqlQuery.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SqlQuery.Parameters.Add(New SqlParameter("@OfficeName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SqlQuery.Parameters.Add(New SqlParameter("@OfficeNameTwo", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SqlQuery.Parameters.Add(New SqlParameter("@OfficeAddress", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SqlQuery.Parameters.Add(New SqlParameter("@OfficeMainLawer", SqlDbType.NVarChar)).Direction = ParameterDirection.Input

            SqlQuery.Parameters.Add(New SqlParameter("@OfficeNoOne", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SqlQuery.Parameters.Add(New SqlParameter("@OfficeNoTwo", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SqlQuery.Parameters.Add(New SqlParameter("@OfficeNoThree", SqlDbType.NVarChar)).Direction = ParameterDirection.Input

            SqlQuery.Parameters.Add(New SqlParameter("@OfficeMobileOne", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SqlQuery.Parameters.Add(New SqlParameter("@OfficeMobileTwo", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SqlQuery.Parameters.Add(New SqlParameter("@OfficeFax", SqlDbType.NVarChar)).Direction = ParameterDirection.Input

            SqlQuery.Parameters.Add(New SqlParameter("@OfficeEmail", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SqlQuery.Parameters.Add(New SqlParameter("@OfficeWebSite", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SqlQuery.Parameters.Add(New SqlParameter("@OfficePBox", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SqlQuery.Parameters.Add(New SqlParameter("@OfficePBoxCode", SqlDbType.NVarChar)).Direction = ParameterDirection.Input

            ' Each property goes through objConvertToDBValue before binding. The
            ' property-to-parameter mapping is not one-to-one by name (strAddress feeds
            ' @OfficeAddress and strLawerName feeds @OfficeMainLawer), so check both sides when
            ' adding a field.
            SqlQuery.Parameters("@Opr").Value = Common.UtilConvertCls.objConvertToDBValue(objSendOfficeData.strOpr)
            SqlQuery.Parameters("@OfficeName").Value = Common.UtilConvertCls.objConvertToDBValue(objSendOfficeData.strOfficeName)
            SqlQuery.Parameters("@OfficeNameTwo").Value = Common.UtilConvertCls.objConvertToDBValue(objSendOfficeData.strOfficeNameTwo)
            SqlQuery.Parameters("@OfficeAddress").Value = Common.UtilConvertCls.objConvertToDBValue(objSendOfficeData.strAddress)
            SqlQuery.Parameters("@OfficeMainLawer").Value = Common.UtilConvertCls.objConvertToDBValue(objSendOfficeData.strLawerName)

            SqlQuery.Parameters("@OfficeNoOne").Value = Common.UtilConvertCls.objConvertToDBValue(objSendOfficeData.strOfficeNo)
            SqlQuery.Parameters("@OfficeNoTwo").Value = Common.UtilConvertCls.objConvertToDBValue(objSendOfficeData.strOfficeNo2)
            SqlQuery.Parameters("@OfficeNoThree").Value = Common.UtilConvertCls.objConvertToDBValue(objSendOfficeData.strOfficeNo3)

            SqlQuery.Parameters("@OfficeMobileOne").Value = Common.UtilConvertCls.objConvertToDBValue(objSendOfficeData.strOfficeMobile)
            SqlQuery.Parameters("@OfficeMobileTwo").Value = Common.UtilConvertCls.objConvertToDBValue(objSendOfficeData.strOfficeMobile2)
            SqlQuery.Parameters("@OfficeFax").Value = Common.UtilConvertCls.objConvertToDBValue(objSendOfficeData.strOfficeFax)

            SqlQuery.Parameters("@OfficeEmail").Value = Common.UtilConvertCls.objConvertToDBValue(objSendOfficeData.strEmail)
            SqlQuery.Parameters("@OfficeWebSite").Value = Common.UtilConvertCls.objConvertToDBValue(objSendOfficeData.strWebSite)
            SqlQuery.Parameters("@OfficePBox").Value = Common.UtilConvertCls.objConvertToDBValue(objSendOfficeData.strPBox)
            SqlQuery.Parameters("@OfficePBoxCode").Value = Common.UtilConvertCls.objConvertToDBValue(objSendOfficeData.strPBoxCode)

            ' The connection is already open, so Fill runs the procedure on it and leaves it open
            ' for the Finally block to close.
            Dim sda As New SqlDataAdapter(SqlQuery)
            sda.Fill(dts)

            ' Only the first result table is read. If the procedure returns no result set,
            ' Tables(0) throws, and the caller gets Nothing instead of an empty list.
            For Each row As DataRow In dts.Tables(0).Rows
                Dim objOffcSearc As New Common.OfficeData()
                ' Columns are looked up by name. A missing column throws ArgumentException, which
                ' abandons the rows already mapped and returns Nothing. The read-back mirrors the
                ' parameter mapping above, so the same property pairs apply.
                objOffcSearc.strOfficeName = Common.UtilConvertCls.strConvertToString(row("OfficeName"))
                objOffcSearc.strOfficeNameTwo = Common.UtilConvertCls.strConvertToString(row("OfficeNameTwo"))
                objOffcSearc.strAddress = Common.UtilConvertCls.strConvertToString(row("OfficeAddress"))
                objOffcSearc.strLawerName = Common.UtilConvertCls.strConvertToString(row("OfficeMainLawer"))

                objOffcSearc.strOfficeNo = Common.UtilConvertCls.strConvertToString(row("OfficeNoOne"))
                objOffcSearc.strOfficeNo2 = Common.UtilConvertCls.strConvertToString(row("OfficeNoTwo"))
                objOffcSearc.strOfficeNo3 = Common.UtilConvertCls.strConvertToString(row("OfficeNoThree"))

                objOffcSearc.strOfficeMobile = Common.UtilConvertCls.strConvertToString(row("OfficeMobileOne"))
                objOffcSearc.strOfficeMobile2 = Common.UtilConvertCls.strConvertToString(row("OfficeMobileTwo"))
                objOffcSearc.strOfficeFax = Common.UtilConvertCls.strConvertToString(row("OfficeFax"))

                objOffcSearc.strEmail = Common.UtilConvertCls.strConvertToString(row("OfficeEmail"))
                objOffcSearc.strWebSite = Common.UtilConvertCls.strConvertToString(row("OfficeWebSite"))
                objOffcSearc.strPBox = Common.UtilConvertCls.strConvertToString(row("OfficePBox"))
                objOffcSearc.strPBoxCode = Common.UtilConvertCls.strConvertToString(row("OfficePBoxCode"))

                objList.Add(objOffcSearc)
            Next
            Return objList
        Catch exp As Exception
            ' Only the log sees the exception; the caller sees Nothing.
            ErrorHandlercls.WriteError(exp)
            Return Nothing
        Finally
            conStr.Close()
            ' ClearPool discards the pooled connections for this connection string, so the next
            ' Open builds a new physical connection; the other methods here close without clearing
            ' the pool.
            SqlConnection.ClearPool(conStr)
        End Try

    End Function

#Region "ExpensGeneral Operation"
    ''' <summary>
    ''' Sends one expense record with its strOpr to _ExpOfficeMoney_Operations and reports only
    ''' whether the call raised an exception.
    ''' </summary>
    Public Shared Function Sql_ExpMoney_Trans(ByVal objSendOfficeExpensData As Common.OfficeExpensData) As Int32
        Dim conStr = New SqlConnection
        conStr.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim SqlQuery As New SqlCommand
        Dim dts As New DataSet
        Dim objList As New SerializableList(Of Common.OfficeExpensData) _
                              (New String() {"intExpCode"})

        Try
            conStr.Open()
            SqlQuery.CommandText = "_ExpOfficeMoney_Operations"
            SqlQuery.CommandType = CommandType.StoredProcedure
            SqlQuery.Connection = conStr

            SqlQuery.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            ' These parameters carry explicit SQL types (Int, Bit, DateTime, Decimal), so each
            ' value assigned below must convert to that type, or the call fails when executed and
            ' returns 0.
            SqlQuery.Parameters.Add(New SqlParameter("@ExpCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SqlQuery.Parameters.Add(New SqlParameter("@ExpName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SqlQuery.Parameters.Add(New SqlParameter("@ExpDesc", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            ' @ExpIsPaid is a Bit fed from blnIsPaid, while the search methods below send the same
            ' property as the Int @PaidType.
            SqlQuery.Parameters.Add(New SqlParameter("@ExpIsPaid", SqlDbType.Bit)).Direction = ParameterDirection.Input
            SqlQuery.Parameters.Add(New SqlParameter("@ExpDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            ' Both amounts are Decimal parameters fed from dblExpAmount and dblExpOrginal.
            SqlQuery.Parameters.Add(New SqlParameter("@ExpAmount", SqlDbType.Decimal)).Direction = ParameterDirection.Input
            SqlQuery.Parameters.Add(New SqlParameter("@ExpPaidType", SqlDbType.Int)).Direction = ParameterDirection.Input
            SqlQuery.Parameters.Add(New SqlParameter("@OrginalAmount", SqlDbType.Decimal)).Direction = ParameterDirection.Input
            SqlQuery.Parameters.Add(New SqlParameter("@ExpReceiveDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            SqlQuery.Parameters.Add(New SqlParameter("@ExpPaidBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            SqlQuery.Parameters.Add(New SqlParameter("@ExpYear", SqlDbType.Int)).Direction = ParameterDirection.Input
            SqlQuery.Parameters.Add(New SqlParameter("@ExpMonth", SqlDbType.Int)).Direction = ParameterDirection.Input

            SqlQuery.Parameters("@Opr").Value = Common.UtilConvertCls.objConvertToDBValue(objSendOfficeExpensData.strOpr)
            ' Every field is always sent, including intExpCode, intExpYear and intExpMonth, so the
            ' procedure receives the full record whatever strOpr asks for.
            SqlQuery.Parameters("@ExpCode").Value = Common.UtilConvertCls.objConvertToDBValue(objSendOfficeExpensData.intExpCode)
            SqlQuery.Parameters("@ExpName").Value = Common.UtilConvertCls.objConvertToDBValue(objSendOfficeExpensData.strExp)
            SqlQuery.Parameters("@ExpDesc").Value = Common.UtilConvertCls.objConvertToDBValue(objSendOfficeExpensData.strExpDesc)
            SqlQuery.Parameters("@ExpIsPaid").Value = Common.UtilConvertCls.objConvertToDBValue(objSendOfficeExpensData.blnIsPaid)
            SqlQuery.Parameters("@ExpDate").Value = Common.UtilConvertCls.objConvertToDBValue(objSendOfficeExpensData.dtmExpDate)
            SqlQuery.Parameters("@ExpAmount").Value = Common.UtilConvertCls.objConvertToDBValue(objSendOfficeExpensData.dblExpAmount)
            SqlQuery.Parameters("@ExpPaidType").Value = Common.UtilConvertCls.objConvertToDBValue(objSendOfficeExpensData.intExpPaidType)
            SqlQuery.Parameters("@OrginalAmount").Value = Common.UtilConvertCls.objConvertToDBValue(objSendOfficeExpensData.dblExpOrginal)
            SqlQuery.Parameters("@ExpReceiveDate").Value = Common.UtilConvertCls.objConvertToDBValue(objSendOfficeExpensData.dtmExpReceiveDate)
            SqlQuery.Parameters("@ExpPaidBy").Value = Common.UtilConvertCls.objConvertToDBValue(objSendOfficeExpensData.intPaidBy)
            SqlQuery.Parameters("@ExpYear").Value = Common.UtilConvertCls.objConvertToDBValue(objSendOfficeExpensData.intExpYear)
            SqlQuery.Parameters("@ExpMonth").Value = Common.UtilConvertCls.objConvertToDBValue(objSendOfficeExpensData.intExpMonth)


            Dim sda As New SqlDataAdapter(SqlQuery)
            ' Fill is used only to execute the procedure, and any rows it returns are discarded. A
            ' call that changes no rows but raises no error still returns 1.
            sda.Fill(dts)


            ' The result is 1 on success and 0 on failure. Errors reach only the log.
            Return 1
        Catch exp As Exception
            ErrorHandlercls.WriteError(exp)
            Return 0
        Finally
            ' The connection is only closed here and goes back to the pool, unlike the ClearPool
            ' step in Sql_Office_Trans.
            conStr.Close()

        End Try
    End Function

    ''' <summary>
    ''' Filters expenses by year, month and payer through _OfficeExpensMoney_GetByYearMonth and maps
    ''' every column of each row, including display texts such as payer name and month name, into
    ''' OfficeExpensData.
    ''' </summary>
    Public Shared Function Sql_OfficeExpens_Search(ByVal objBaseExpData As Common.OfficeExpensData) As SerializableList(Of Common.OfficeExpensData)
        Dim conStr = New SqlConnection
        conStr.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim SqlQuery As New SqlCommand
        Dim dts As New DataSet
        Dim objList As New SerializableList(Of Common.OfficeExpensData) _
                              (New String() {"intExpCode"})
        Try
            conStr.Open()
            SqlQuery.CommandText = "_OfficeExpensMoney_GetByYearMonth"
            SqlQuery.CommandType = CommandType.StoredProcedure
            SqlQuery.Connection = conStr

            ' Only these three filter values are sent; other properties of objBaseExpData are
            ' ignored here.
            SqlQuery.Parameters.Add(New SqlParameter("@ExpYear", SqlDbType.Int)).Direction = ParameterDirection.Input
            SqlQuery.Parameters.Add(New SqlParameter("@ExpMonth", SqlDbType.Int)).Direction = ParameterDirection.Input
            SqlQuery.Parameters.Add(New SqlParameter("@ExpPaidBy", SqlDbType.Int)).Direction = ParameterDirection.Input

            SqlQuery.Parameters("@ExpYear").Value = Common.UtilConvertCls.objConvertToDBValue(objBaseExpData.intExpYear)
            SqlQuery.Parameters("@ExpMonth").Value = Common.UtilConvertCls.objConvertToDBValue(objBaseExpData.intExpMonth)
            SqlQuery.Parameters("@ExpPaidBy").Value = Common.UtilConvertCls.objConvertToDBValue(objBaseExpData.intPaidBy)


            Dim sda As New SqlDataAdapter(SqlQuery)
            sda.Fill(dts)
            ' Rows are mapped in the order the procedure returns them. A row whose mapping throws
            ' abandons the whole list, not only that row.
            For Each row As DataRow In dts.Tables(0).Rows
                Dim objSearcOfficeExpens As New Common.OfficeExpensData
                objSearcOfficeExpens.intExpCode = Common.UtilConvertCls.intConvertToInt64(row("ExpOffCode"))
                objSearcOfficeExpens.strExp = Common.UtilConvertCls.strConvertToString(row("ExpOffName"))
                objSearcOfficeExpens.strExpDesc = Common.UtilConvertCls.strConvertToString(row("ExpOffDesc"))
                objSearcOfficeExpens.dtmExpDate = Common.UtilConvertCls.dtmConvertToDateTime(row("ExpOffDate"))
                ' ExpOffIsPaid is read through the Int64 converter, and the result is assigned to
                ' blnIsPaid.
                objSearcOfficeExpens.blnIsPaid = Common.UtilConvertCls.intConvertToInt64(row("ExpOffIsPaid"))
                objSearcOfficeExpens.dblExpAmount = Common.UtilConvertCls.dblConvertToDouble(row("ExpOffAmount"))
                objSearcOfficeExpens.intExpPaidType = Common.UtilConvertCls.intConvertToInt64(row("ExpOffPaidType"))
                objSearcOfficeExpens.strExpPaidType = Common.UtilConvertCls.strConvertToString(row("ExpPaidTypeDesc"))
                ' OffOrginalAmount is converted to text and then parsed with CDbl under the
                ' current culture. If that text is not a number, CDbl throws InvalidCastException
                ' and the method returns Nothing.
                objSearcOfficeExpens.dblExpOrginal = CDbl(Common.UtilConvertCls.strConvertToString(row("OffOrginalAmount")))
                objSearcOfficeExpens.dtmExpReceiveDate = Common.UtilConvertCls.dtmConvertToDateTime(row("ExpOffReceiveDate"))
                objSearcOfficeExpens.intPaidBy = Common.UtilConvertCls.intConvertToInt64(row("ExpOffPaidBy"))

                ' Year and month come back from the row, so each item carries its own period even
                ' though it matched the filter.
                objSearcOfficeExpens.intExpYear = Common.UtilConvertCls.intConvertToInt64(row("ExpYear"))
                objSearcOfficeExpens.intExpMonth = Common.UtilConvertCls.intConvertToInt64(row("ExpMonth"))


                ' ExpOffPaidByName and MonthName are read-only display fields. They have no
                ' matching parameter in Sql_ExpMoney_Trans.
                objSearcOfficeExpens.strPaidBy = Common.UtilConvertCls.strConvertToString(row("ExpOffPaidByName"))
                objSearcOfficeExpens.strMonthName = Common.UtilConvertCls.strConvertToString(row("MonthName"))
                objList.Add(objSearcOfficeExpens)
            Next
            Return objList
        Catch exp As Exception
            ErrorHandlercls.WriteError(exp)
            Return Nothing
        Finally
            conStr.Close()
        End Try

    End Function

    ''' <summary>
    ''' Runs _OfficeExpensMoney_Search with five filters, including strOpr, and maps the rows
    ''' exactly like Sql_OfficeExpens_Search, so a change to one mapping usually belongs in both.
    ''' </summary>
    Public Shared Function Sql_OfficeExpens_SearchADV(ByVal objBaseExpData As Common.OfficeExpensData) As SerializableList(Of Common.OfficeExpensData)
        Dim conStr = New SqlConnection
        conStr.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim SqlQuery As New SqlCommand
        Dim dts As New DataSet
        Dim objList As New SerializableList(Of Common.OfficeExpensData) _
                              (New String() {"intExpCode"})
        Try
            conStr.Open()
            SqlQuery.CommandText = "_OfficeExpensMoney_Search"
            SqlQuery.CommandType = CommandType.StoredProcedure
            SqlQuery.Connection = conStr

            SqlQuery.Parameters.Add(New SqlParameter("@ExpYear", SqlDbType.Int)).Direction = ParameterDirection.Input
            SqlQuery.Parameters.Add(New SqlParameter("@ExpMonth", SqlDbType.Int)).Direction = ParameterDirection.Input
            SqlQuery.Parameters.Add(New SqlParameter("@ExpPaidBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            ' @PaidType is an Int parameter but is fed from blnIsPaid, so the paid filter reaches
            ' the procedure as a number.
            SqlQuery.Parameters.Add(New SqlParameter("@PaidType", SqlDbType.Int)).Direction = ParameterDirection.Input
            SqlQuery.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input


            SqlQuery.Parameters("@ExpYear").Value = Common.UtilConvertCls.objConvertToDBValue(objBaseExpData.intExpYear)
            SqlQuery.Parameters("@ExpMonth").Value = Common.UtilConvertCls.objConvertToDBValue(objBaseExpData.intExpMonth)
            SqlQuery.Parameters("@ExpPaidBy").Value = Common.UtilConvertCls.objConvertToDBValue(objBaseExpData.intPaidBy)
            SqlQuery.Parameters("@PaidType").Value = Common.UtilConvertCls.objConvertToDBValue(objBaseExpData.blnIsPaid)
            ' @Opr goes to the same procedure that Sql_OfficeExpens_SearchADV_grpByMonth calls;
            ' the two methods differ only in the value callers place in strOpr and in the columns
            ' read back.
            SqlQuery.Parameters("@Opr").Value = Common.UtilConvertCls.objConvertToDBValue(objBaseExpData.strOpr)


            Dim sda As New SqlDataAdapter(SqlQuery)
            sda.Fill(dts)
            ' The result must contain the same detail columns as in Sql_OfficeExpens_Search. For
            ' example, a missing ExpOffReceiveDate column throws, and the caller gets Nothing.
            For Each row As DataRow In dts.Tables(0).Rows
                Dim objSearcOfficeExpens As New Common.OfficeExpensData
                objSearcOfficeExpens.intExpCode = Common.UtilConvertCls.intConvertToInt64(row("ExpOffCode"))
                objSearcOfficeExpens.strExp = Common.UtilConvertCls.strConvertToString(row("ExpOffName"))
                objSearcOfficeExpens.strExpDesc = Common.UtilConvertCls.strConvertToString(row("ExpOffDesc"))
                objSearcOfficeExpens.dtmExpDate = Common.UtilConvertCls.dtmConvertToDateTime(row("ExpOffDate"))
                objSearcOfficeExpens.blnIsPaid = Common.UtilConvertCls.intConvertToInt64(row("ExpOffIsPaid"))
                objSearcOfficeExpens.dblExpAmount = Common.UtilConvertCls.dblConvertToDouble(row("ExpOffAmount"))
                objSearcOfficeExpens.intExpPaidType = Common.UtilConvertCls.intConvertToInt64(row("ExpOffPaidType"))
                objSearcOfficeExpens.strExpPaidType = Common.UtilConvertCls.strConvertToString(row("ExpPaidTypeDesc"))
                ' Parsed through text with CDbl here as well, so a non-numeric value ends the
                ' whole search with Nothing.
                objSearcOfficeExpens.dblExpOrginal = CDbl(Common.UtilConvertCls.strConvertToString(row("OffOrginalAmount")))
                objSearcOfficeExpens.dtmExpReceiveDate = Common.UtilConvertCls.dtmConvertToDateTime(row("ExpOffReceiveDate"))
                objSearcOfficeExpens.intPaidBy = Common.UtilConvertCls.intConvertToInt64(row("ExpOffPaidBy"))

                objSearcOfficeExpens.intExpYear = Common.UtilConvertCls.intConvertToInt64(row("ExpYear"))
                objSearcOfficeExpens.intExpMonth = Common.UtilConvertCls.intConvertToInt64(row("ExpMonth"))


                objSearcOfficeExpens.strPaidBy = Common.UtilConvertCls.strConvertToString(row("ExpOffPaidByName"))
                objSearcOfficeExpens.strMonthName = Common.UtilConvertCls.strConvertToString(row("MonthName"))
                objList.Add(objSearcOfficeExpens)
            Next
            ' An empty result gives an empty list, not Nothing.
            Return objList
        Catch exp As Exception
            ErrorHandlercls.WriteError(exp)
            Return Nothing
        Finally
            conStr.Close()
        End Try

    End Function

    ''' <summary>
    ''' Sends the same five parameters to _OfficeExpensMoney_Search as Sql_OfficeExpens_SearchADV
    ''' but reads a summary row shape: Amount, ExpOffIsPaid, ExpYear, ExpMonth, PaidStatus,
    ''' MonthName and ExpOffPaidByName.
    ''' </summary>
    Public Shared Function Sql_OfficeExpens_SearchADV_grpByMonth(ByVal objBaseExpData As Common.OfficeExpensData) As SerializableList(Of Common.OfficeExpensData)
        Dim conStr = New SqlConnection
        conStr.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim SqlQuery As New SqlCommand
        Dim dts As New DataSet
        ' Here the list is built with intExpYear instead of intExpCode, because summary rows carry
        ' no expense code.
        Dim objList As New SerializableList(Of Common.OfficeExpensData) _
                              (New String() {"intExpYear"})
        Try
            conStr.Open()
            SqlQuery.CommandText = "_OfficeExpensMoney_Search"
            SqlQuery.CommandType = CommandType.StoredProcedure
            SqlQuery.Connection = conStr

            SqlQuery.Parameters.Add(New SqlParameter("@ExpYear", SqlDbType.Int)).Direction = ParameterDirection.Input
            SqlQuery.Parameters.Add(New SqlParameter("@ExpMonth", SqlDbType.Int)).Direction = ParameterDirection.Input
            SqlQuery.Parameters.Add(New SqlParameter("@ExpPaidBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            SqlQuery.Parameters.Add(New SqlParameter("@PaidType", SqlDbType.Int)).Direction = ParameterDirection.Input
            SqlQuery.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input


            SqlQuery.Parameters("@ExpYear").Value = Common.UtilConvertCls.objConvertToDBValue(objBaseExpData.intExpYear)
            SqlQuery.Parameters("@ExpMonth").Value = Common.UtilConvertCls.objConvertToDBValue(objBaseExpData.intExpMonth)
            SqlQuery.Parameters("@ExpPaidBy").Value = Common.UtilConvertCls.objConvertToDBValue(objBaseExpData.intPaidBy)
            ' As in the detail search, blnIsPaid feeds the Int @PaidType.
            SqlQuery.Parameters("@PaidType").Value = Common.UtilConvertCls.objConvertToDBValue(objBaseExpData.blnIsPaid)
            SqlQuery.Parameters("@Opr").Value = Common.UtilConvertCls.objConvertToDBValue(objBaseExpData.strOpr)

            Dim sda As New SqlDataAdapter(SqlQuery)
            sda.Fill(dts)
            For Each row As DataRow In dts.Tables(0).Rows
                Dim objSearcOfficeExpens As New Common.OfficeExpensData
                ' The amount comes from the column named Amount, not ExpOffAmount. A detail-shaped
                ' result set without that column throws ArgumentException and returns Nothing.
                objSearcOfficeExpens.dblExpAmount = Common.UtilConvertCls.dblConvertToDouble(row("Amount"))
                ' Only the summary fields are set on each item. intExpCode, dates, descriptions
                ' and dblExpOrginal keep whatever a new OfficeExpensData holds by default.
                objSearcOfficeExpens.blnIsPaid = Common.UtilConvertCls.intConvertToInt64(row("ExpOffIsPaid"))

                objSearcOfficeExpens.intExpYear = Common.UtilConvertCls.intConvertToInt64(row("ExpYear"))
                objSearcOfficeExpens.intExpMonth = Common.UtilConvertCls.intConvertToInt64(row("ExpMonth"))

                ' PaidStatus goes into strPaidStatus, a field the other two searches never set.
                objSearcOfficeExpens.strPaidStatus = Common.UtilConvertCls.strConvertToString(row("PaidStatus"))
                objSearcOfficeExpens.strMonthName = Common.UtilConvertCls.strConvertToString(row("MonthName"))
                objSearcOfficeExpens.strPaidBy = Common.UtilConvertCls.strConvertToString(row("ExpOffPaidByName"))
                ' One item is added per summary row. For example, two rows for the same month with
                ' different paid status give two items.
                objList.Add(objSearcOfficeExpens)
            Next
            Return objList
        Catch exp As Exception
            ErrorHandlercls.WriteError(exp)
            Return Nothing
        Finally
            ' Closed without ClearPool, as in the other expense methods.
            conStr.Close()
        End Try

    End Function
#End Region

End Class
