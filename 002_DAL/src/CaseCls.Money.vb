' Data access for case money records: paired save and read methods for expert fees and for a
' client's direct costs, a money search across cases, and a byte-count formatter. Each database
' method opens its own SqlConnection from the licence connection string, runs one stored
' procedure, and closes the connection in Finally. Parameter values are copied field by field from
' a data object through UtilConvertCls. Save methods pass an operation code so one procedure
' serves several operations, and read methods turn each row of the first result table into a data
' object. Errors never propagate: they go to ErrorHandlercls and the caller gets 0 or Nothing.
Imports System.Data.SqlClient
Imports Common

Partial Public Class CaseCls

#Region "اصول مالی کارشناسی "
    ''' <summary>
    ''' Runs the expert-fee procedure with the operation code from strOpr and the record's fields.
    ''' The result is 1 when the call succeeds and 0 when it fails. A failure only goes to the error
    ''' log.
    ''' </summary>
    Public Shared Function Sql_ExpMoney_Trans(ByVal objSendExpensMoneyData As ExpensMoneyData) As Integer
        ' A new connection per call keeps the methods independent of each other; the only thing
        ' they share is the connection string read on the next line.
        Dim Myconn As New SqlConnection
        Myconn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim mycmd As New SqlCommand
        Dim myDs As New DataSet

        Dim objSerializableListL As New SerializableList(Of ExpensMoneyData)("intCAgencyCode", "intActive",
                                                                             "strCAgencyName", "strError")
        Try
            ' Open is inside Try, so a bad connection string or an unreachable server is logged
            ' and reported as 0 instead of being thrown to the caller.
            Myconn.Open()
            mycmd.CommandText = "_ExpMoney_Operations"
            mycmd.CommandType = CommandType.StoredProcedure


            mycmd.Connection = Myconn
            ' These names must match the parameters declared by _ExpMoney_Operations exactly. The
            ' values below are assigned by name, not by position, so the order of the Add calls
            ' does not matter.
            mycmd.Parameters.Add(New SqlClient.SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            mycmd.Parameters.Add(New SqlClient.SqlParameter("@CaseCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            mycmd.Parameters.Add(New SqlClient.SqlParameter("@ExpCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            mycmd.Parameters.Add(New SqlClient.SqlParameter("@ExpName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            mycmd.Parameters.Add(New SqlClient.SqlParameter("@ExpDesc", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            mycmd.Parameters.Add(New SqlClient.SqlParameter("@ExpIsPaid", SqlDbType.Bit)).Direction = ParameterDirection.Input
            mycmd.Parameters.Add(New SqlClient.SqlParameter("@ExpDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            ' Amounts are held as Double on the data object and bound to Decimal parameters, so
            ' SqlClient converts them when the command runs.
            mycmd.Parameters.Add(New SqlClient.SqlParameter("@ExpAmount", SqlDbType.Decimal)).Direction = ParameterDirection.Input
            mycmd.Parameters.Add(New SqlClient.SqlParameter("@ExpPaidType", SqlDbType.Int)).Direction = ParameterDirection.Input
            mycmd.Parameters.Add(New SqlClient.SqlParameter("@OrginalAmount", SqlDbType.Decimal)).Direction = ParameterDirection.Input
            mycmd.Parameters.Add(New SqlClient.SqlParameter("@ExpReceiveDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            ' Every value goes through objConvertToDBValue before it is bound, so strings, dates,
            ' numbers and the paid flag all get the same conversion.
            mycmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendExpensMoneyData.strOpr)
            mycmd.Parameters("@CaseCode").Value = UtilConvertCls.objConvertToDBValue(objSendExpensMoneyData.intCaseCode)
            mycmd.Parameters("@ExpCode").Value = UtilConvertCls.objConvertToDBValue(objSendExpensMoneyData.intExpCode)
            ' @ExpName is filled from strExp, not from a field of the same name. Keep this pairing
            ' if either side is renamed.
            mycmd.Parameters("@ExpName").Value = UtilConvertCls.objConvertToDBValue(objSendExpensMoneyData.strExp)
            mycmd.Parameters("@ExpDesc").Value = UtilConvertCls.objConvertToDBValue(objSendExpensMoneyData.strExpDesc)
            mycmd.Parameters("@ExpIsPaid").Value = UtilConvertCls.objConvertToDBValue(objSendExpensMoneyData.blnIsPaid)
            mycmd.Parameters("@ExpDate").Value = UtilConvertCls.objConvertToDBValue(objSendExpensMoneyData.dtmExpDate)
            mycmd.Parameters("@ExpAmount").Value = UtilConvertCls.objConvertToDBValue(objSendExpensMoneyData.dblExpAmount)
            mycmd.Parameters("@ExpPaidType").Value = UtilConvertCls.objConvertToDBValue(objSendExpensMoneyData.intExpPaidType)
            mycmd.Parameters("@OrginalAmount").Value = UtilConvertCls.objConvertToDBValue(objSendExpensMoneyData.dblExpOrginal)
            mycmd.Parameters("@ExpReceiveDate").Value = UtilConvertCls.objConvertToDBValue(objSendExpensMoneyData.dtmExpReceiveDate)
            ' Fill runs the procedure on the connection that is already open and leaves it open,
            ' which is why the Finally block has to close it.
            Dim da As New SqlDataAdapter(mycmd)
            da.Fill(myDs)
            ' Success depends only on the absence of an exception; no row count or return value
            ' from the procedure is checked.
            Return 1
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return 0
        Finally
            ' Close runs on both paths, even after Return 1 or Return 0, because Finally executes
            ' before the method actually returns.
            Myconn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Reads every expert-fee row for one case from _ExpMoney_GetByCaseCode. It returns an empty
    ''' list when the case has no rows but Nothing when anything fails, so callers must test for
    ''' Nothing before iterating.
    ''' </summary>
    Public Shared Function Sql_ExpMoney_GetByCaseCode(ByVal intCaseCode As Integer) As SerializableList(Of ExpensMoneyData)
        Dim Myconn As New SqlConnection
        Myconn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim mycmd As New SqlCommand
        Dim myDs As New DataSet

        Dim objSerializableListL As New SerializableList(Of ExpensMoneyData)("intCAgencyCode", "intActive",
                                                                             "strCAgencyName", "strError")
        Try
            Myconn.Open()
            mycmd.CommandText = "_ExpMoney_GetByCaseCode"
            mycmd.CommandType = CommandType.StoredProcedure


            mycmd.Connection = Myconn
            mycmd.Parameters.Add(New SqlClient.SqlParameter("@CaseCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            mycmd.Parameters("@CaseCode").Value = UtilConvertCls.objConvertToDBValue(intCaseCode)
            Dim da As New SqlDataAdapter(mycmd)
            da.Fill(myDs)
            ' Only the first result table is read. If the procedure returns no result set at all,
            ' Tables(0) throws, and the method logs the error and returns Nothing.
            For Each Dr As DataRow In myDs.Tables(0).Rows
                Dim ExpensMoneyDataL As New ExpensMoneyData
                ' Each column is read by name, so a missing or renamed column in the procedure's
                ' output fails the whole call, not just that field.
                ExpensMoneyDataL.intCaseCode = UtilConvertCls.intConvertToInt64(Dr("CaseCode"))
                ExpensMoneyDataL.intExpCode = UtilConvertCls.intConvertToInt64(Dr("ExpCode"))
                ExpensMoneyDataL.strExp = UtilConvertCls.strConvertToString(Dr("ExpName"))
                ExpensMoneyDataL.strExpDesc = UtilConvertCls.strConvertToString(Dr("ExpDesc"))
                ExpensMoneyDataL.dtmExpDate = UtilConvertCls.dtmConvertToDateTime(Dr("ExpDate"))
                ' The ExpIsPaid column goes through the integer converter rather than a Boolean
                ' one and reaches blnIsPaid by the implicit numeric conversion of that field's
                ' type.
                ExpensMoneyDataL.blnIsPaid = UtilConvertCls.intConvertToInt64(Dr("ExpIsPaid"))
                ExpensMoneyDataL.dblExpAmount = UtilConvertCls.dblConvertToDouble(Dr("ExpAmount"))
                ExpensMoneyDataL.intExpPaidType = UtilConvertCls.intConvertToInt64(Dr("ExpPaidType"))
                ' ExpPaidTypeDesc supplies the display text beside the numeric intExpPaidType. The
                ' save method sends only the code, never this text.
                ExpensMoneyDataL.strExpPaidType = UtilConvertCls.strConvertToString(Dr("ExpPaidTypeDesc"))
                ExpensMoneyDataL.dblExpOrginal = UtilConvertCls.dblConvertToDouble(Dr("OrginalAmount"))
                ExpensMoneyDataL.dtmExpReceiveDate = UtilConvertCls.dtmConvertToDateTime(Dr("ExpReceiveDate"))
                ' CaseCodeCustom only comes back from the database; Sql_ExpMoney_Trans has no
                ' parameter that writes it.
                ExpensMoneyDataL.strCaseCodeCustom = UtilConvertCls.strConvertToString(Dr("CaseCodeCustom"))
                objSerializableListL.Add(ExpensMoneyDataL)
            Next

            Return objSerializableListL
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            Myconn.Close()
        End Try
    End Function
#End Region

#Region "هزینه های مستقیم پرونده "
    ''' <summary>
    ''' This has the same contract as Sql_ExpMoney_Trans, but for the client's direct costs through
    ''' _ClnMoney_Operations. It returns 1 on success, and 0 after a failure, which it only logs.
    ''' </summary>
    Public Shared Function Sql_ClientMoney_Trans(ByVal objSendClientMoneyData As ClientMoneyData) As Integer
        Dim Myconn As New SqlConnection
        Myconn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim mycmd As New SqlCommand
        Dim myDs As New DataSet

        Dim objSerializableListL As New SerializableList(Of ClientMoneyData)("intCAgencyCode", "intActive",
                                                                             "strCAgencyName", "strError")
        Try
            Myconn.Open()
            mycmd.CommandText = "_ClnMoney_Operations"
            mycmd.CommandType = CommandType.StoredProcedure


            mycmd.Connection = Myconn
            mycmd.Parameters.Add(New SqlClient.SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            mycmd.Parameters.Add(New SqlClient.SqlParameter("@CaseCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            mycmd.Parameters.Add(New SqlClient.SqlParameter("@ClnCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            mycmd.Parameters.Add(New SqlClient.SqlParameter("@ClnName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            mycmd.Parameters.Add(New SqlClient.SqlParameter("@ClnDesc", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            mycmd.Parameters.Add(New SqlClient.SqlParameter("@ClnIsPaid", SqlDbType.Bit)).Direction = ParameterDirection.Input
            mycmd.Parameters.Add(New SqlClient.SqlParameter("@ClnDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            mycmd.Parameters.Add(New SqlClient.SqlParameter("@ClnAmount", SqlDbType.Decimal)).Direction = ParameterDirection.Input
            mycmd.Parameters.Add(New SqlClient.SqlParameter("@ClnPaidType", SqlDbType.Int)).Direction = ParameterDirection.Input
            mycmd.Parameters.Add(New SqlClient.SqlParameter("@OrginalAmount", SqlDbType.Decimal)).Direction = ParameterDirection.Input
            mycmd.Parameters.Add(New SqlClient.SqlParameter("@ClnReceiveDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            mycmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendClientMoneyData.strOpr)
            mycmd.Parameters("@CaseCode").Value = UtilConvertCls.objConvertToDBValue(objSendClientMoneyData.intCaseCode)
            ' The client record's code and name use the CMD fields (intCMDCode, strCMD), while the
            ' procedure parameters use the Cln prefix. The pairing is by meaning, not by name, so
            ' check both sides when renaming.
            mycmd.Parameters("@ClnCode").Value = UtilConvertCls.objConvertToDBValue(objSendClientMoneyData.intCMDCode)
            mycmd.Parameters("@ClnName").Value = UtilConvertCls.objConvertToDBValue(objSendClientMoneyData.strCMD)
            mycmd.Parameters("@ClnDesc").Value = UtilConvertCls.objConvertToDBValue(objSendClientMoneyData.strCMDDesc)
            mycmd.Parameters("@ClnIsPaid").Value = UtilConvertCls.objConvertToDBValue(objSendClientMoneyData.blnIsPaid)
            mycmd.Parameters("@ClnDate").Value = UtilConvertCls.objConvertToDBValue(objSendClientMoneyData.dtmCMDDate)
            mycmd.Parameters("@ClnAmount").Value = UtilConvertCls.objConvertToDBValue(objSendClientMoneyData.dblCMDAmount)
            mycmd.Parameters("@ClnPaidType").Value = UtilConvertCls.objConvertToDBValue(objSendClientMoneyData.intCMDPaidType)
            mycmd.Parameters("@OrginalAmount").Value = UtilConvertCls.objConvertToDBValue(objSendClientMoneyData.dblCMDOrginal)
            mycmd.Parameters("@ClnReceiveDate").Value = UtilConvertCls.objConvertToDBValue(objSendClientMoneyData.dtmCMDReceiveDate)
            Dim da As New SqlDataAdapter(mycmd)
            da.Fill(myDs)
            ' As with expert fees, 1 only means that _ClnMoney_Operations ran without raising an
            ' error.
            Return 1
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return 0
        Finally
            ' Closing here releases the connection on both the success path and the logged-failure
            ' path.
            Myconn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Reads the client direct costs for one case from _ClnMoney_GetByCaseCode with the same
    ''' contract as the expert-fee reader: an empty list for no rows, Nothing after any error.
    ''' </summary>
    Public Shared Function Sql_ClientMoney_GetByCaseCode(ByVal intCaseCode As Integer) As SerializableList(Of ClientMoneyData)
        Dim Myconn As New SqlConnection
        Myconn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim mycmd As New SqlCommand
        Dim myDs As New DataSet

        Dim objSerializableListL As New SerializableList(Of ClientMoneyData)("intCAgencyCode", "intActive",
                                                                             "strCAgencyName", "strError")
        Try
            Myconn.Open()
            mycmd.CommandText = "_ClnMoney_GetByCaseCode"
            mycmd.CommandType = CommandType.StoredProcedure


            mycmd.Connection = Myconn
            mycmd.Parameters.Add(New SqlClient.SqlParameter("@CaseCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            mycmd.Parameters("@CaseCode").Value = UtilConvertCls.objConvertToDBValue(intCaseCode)
            Dim da As New SqlDataAdapter(mycmd)
            da.Fill(myDs)
            ' Column names here carry the Cln prefix, while the shared columns OrginalAmount and
            ' CaseCodeCustom are spelled the same as in the expert-fee reader.
            For Each Dr As DataRow In myDs.Tables(0).Rows
                Dim ClientMoneyDataL As New ClientMoneyData
                ClientMoneyDataL.intCaseCode = UtilConvertCls.intConvertToInt64(Dr("CaseCode"))
                ClientMoneyDataL.intCMDCode = UtilConvertCls.intConvertToInt64(Dr("ClnCode"))
                ClientMoneyDataL.strCMD = UtilConvertCls.strConvertToString(Dr("ClnName"))
                ClientMoneyDataL.strCMDDesc = UtilConvertCls.strConvertToString(Dr("ClnDesc"))
                ClientMoneyDataL.dtmCMDDate = UtilConvertCls.dtmConvertToDateTime(Dr("ClnDate"))
                ' The ClnIsPaid column goes through the integer converter, as in the expert-fee
                ' reader, and reaches blnIsPaid by implicit conversion.
                ClientMoneyDataL.blnIsPaid = UtilConvertCls.intConvertToInt64(Dr("ClnIsPaid"))
                ClientMoneyDataL.dblCMDAmount = UtilConvertCls.dblConvertToDouble(Dr("ClnAmount"))
                ClientMoneyDataL.intCMDPaidType = UtilConvertCls.intConvertToInt64(Dr("ClnPaidType"))
                ' ClnPaidTypeDesc fills strCMDPaidType as display text. Sql_ClientMoney_Trans
                ' never sends it.
                ClientMoneyDataL.strCMDPaidType = UtilConvertCls.strConvertToString(Dr("ClnPaidTypeDesc"))
                ClientMoneyDataL.dblCMDOrginal = UtilConvertCls.dblConvertToDouble(Dr("OrginalAmount"))
                ClientMoneyDataL.dtmCMDReceiveDate = UtilConvertCls.dtmConvertToDateTime(Dr("ClnReceiveDate"))
                ClientMoneyDataL.strCaseCodeCustom = UtilConvertCls.strConvertToString(Dr("CaseCodeCustom"))
                objSerializableListL.Add(ClientMoneyDataL)
            Next

            Return objSerializableListL
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            Myconn.Close()
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Searches money records across all cases with _BasicMoney_Search, filtered by money type, a
    ''' date range and an amount range. The filters come from the same object type the results are
    ''' returned in. As in the other readers, no rows gives an empty list and any error gives
    ''' Nothing.
    ''' </summary>
    Public Shared Function Sql_BaseExpMoney_Search(ByVal objBaseExpData As CustomBasicExpMoneyData) As SerializableList(Of CustomBasicExpMoneyData)
        Dim Myconn As New SqlConnection
        Myconn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim mycmd As New SqlCommand
        Dim myDs As New DataSet

        Dim objSerializableListL As New SerializableList(Of CustomBasicExpMoneyData)()
        Try
            Myconn.Open()
            mycmd.CommandText = "_BasicMoney_Search"
            mycmd.CommandType = CommandType.StoredProcedure
            mycmd.Connection = Myconn
            mycmd.Parameters.Add(New SqlClient.SqlParameter("@MoneyType", SqlDbType.Int)).Direction = ParameterDirection.Input
            mycmd.Parameters.Add(New SqlClient.SqlParameter("@dateFrom", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            mycmd.Parameters.Add(New SqlClient.SqlParameter("@dateTo", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            mycmd.Parameters.Add(New SqlClient.SqlParameter("@MinMoney", SqlDbType.Decimal)).Direction = ParameterDirection.Input
            mycmd.Parameters.Add(New SqlClient.SqlParameter("@MaxMoney", SqlDbType.Decimal)).Direction = ParameterDirection.Input
            ' Only these five fields of objBaseExpData are sent; its result fields are not used as
            ' input. How an open bound is treated, such as an unset date or amount, depends on
            ' objConvertToDBValue and the procedure, not on this method.
            mycmd.Parameters("@MoneyType").Value = UtilConvertCls.objConvertToDBValue(objBaseExpData.intMoneyType)
            mycmd.Parameters("@dateFrom").Value = UtilConvertCls.objConvertToDBValue(objBaseExpData.dtmFromDate)
            mycmd.Parameters("@dateTo").Value = UtilConvertCls.objConvertToDBValue(objBaseExpData.dtmToDate)
            mycmd.Parameters("@MinMoney").Value = UtilConvertCls.objConvertToDBValue(objBaseExpData.dblMinAmount)
            mycmd.Parameters("@MaxMoney").Value = UtilConvertCls.objConvertToDBValue(objBaseExpData.dblMaxAmount)
            Dim da As New SqlDataAdapter(mycmd)
            da.Fill(myDs)
            For Each Dr As DataRow In myDs.Tables(0).Rows
                Dim objBaseExpMoneyData As New CustomBasicExpMoneyData
                ' Each result row becomes a new CustomBasicExpMoneyData, so the returned objects
                ' carry results only, not the filter values passed in.
                objBaseExpMoneyData.strBase = UtilConvertCls.strConvertToString(Dr("PName"))
                objBaseExpMoneyData.dblBaseAmount = UtilConvertCls.dblConvertToDouble(Dr("Amount"))
                objBaseExpMoneyData.blnIsPaid = UtilConvertCls.intConvertToInt64(Dr("IsPaid"))
                objBaseExpMoneyData.dblBaseOrginal = UtilConvertCls.dblConvertToDouble(Dr("OrginalAmount"))
                objBaseExpMoneyData.intBasePaidType = UtilConvertCls.intConvertToInt64(Dr("PaidType"))
                objBaseExpMoneyData.strBasePaidType = UtilConvertCls.strConvertToString(Dr("PaidTypeName"))
                objBaseExpMoneyData.dtmBaseReceiveDate = UtilConvertCls.dtmConvertToDateTime(Dr("ReceiveDate"))
                ' Case_Location, Case_Ctype, Case_Serial and Case_Year are copied as separate
                ' integers. Nothing here joins them into one case number; the combined text comes
                ' from CaseCodeCustom below.
                objBaseExpMoneyData.intLocation = UtilConvertCls.intConvertToInt64(Dr("Case_Location"))
                objBaseExpMoneyData.intCourtType = UtilConvertCls.intConvertToInt64(Dr("Case_Ctype"))
                objBaseExpMoneyData.intSerial = UtilConvertCls.intConvertToInt64(Dr("Case_Serial"))
                objBaseExpMoneyData.intYear = UtilConvertCls.intConvertToInt64(Dr("Case_Year"))
                objBaseExpMoneyData.strCaseName = UtilConvertCls.strConvertToString(Dr("CaseName"))
                ' Remain is taken exactly as the procedure returns it; this method does not derive
                ' it from Amount or OrginalAmount.
                objBaseExpMoneyData.dblRemain = UtilConvertCls.dblConvertToDouble(Dr("Remain"))
                objBaseExpMoneyData.strMoneyType = UtilConvertCls.strConvertToString(Dr("MoneyType"))
                objBaseExpMoneyData.strCaseType = UtilConvertCls.strConvertToString(Dr("CaseType"))
                objBaseExpMoneyData.strCaseStatus = UtilConvertCls.strConvertToString(Dr("CaseStatus"))
                ' The column is read as ExculsiveTo, spelled as it stands. Renaming it in the
                ' procedure alone would make this line throw, and the whole search would return
                ' Nothing.
                objBaseExpMoneyData.strExclusiveTo = UtilConvertCls.strConvertToString(Dr("ExculsiveTo"))
                objBaseExpMoneyData.strCaseCodeCustom = UtilConvertCls.strConvertToString(Dr("CaseCodeCustom"))
                objSerializableListL.Add(objBaseExpMoneyData)
            Next

            Return objSerializableListL
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            Myconn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Formats a byte count as text with two decimals and a binary unit, choosing the largest unit
    ''' whose lower bound the value reaches. For example, 1536 falls in 1024 To 1048575, is divided
    ''' by 1024 to give 1.5, and becomes "1.50 KB". Likewise 5368709120 falls in the GB range and
    ''' becomes "5.00 GB".
    ''' </summary>
    Public Shared Function GetFileSize(ByVal TheSize As System.UInt64) As String

        Try

            ' The thresholds are powers of 1024 (2^10, 2^20, 2^30 and 2^40) checked from largest
            ' down, and each upper bound is one less than the next threshold, so the integer
            ' ranges leave no gaps.
            Select Case TheSize
                Case Is >= 1099511627776
                    ' The / operator yields a Double, so very large counts are shown with Double
                    ' precision. FormatNumber applies the current culture's decimal and grouping
                    ' separators.
                    GetFileSize = FormatNumber(TheSize / 1099511627776, 2) & " TB"
                Case 1073741824 To 1099511627775
                    GetFileSize = FormatNumber(TheSize / 1073741824, 2) & " GB"
                Case 1048576 To 1073741823
                    GetFileSize = FormatNumber(TheSize / 1048576, 2) & " MB"
                Case 1024 To 1048575
                    GetFileSize = FormatNumber(TheSize / 1024, 2) & " KB"
                Case 0 To 1023
                    ' CDbl lets FormatNumber still print two decimals for plain bytes, so 500
                    ' becomes "500.00 bytes".
                    GetFileSize = FormatNumber(CDbl(TheSize), 2) & " bytes"
                Case Else
                    GetFileSize = ""
            End Select

        Catch ex As Exception

            ' Any formatting failure returns an empty string instead of raising an exception to
            ' the caller.
            GetFileSize = ""

        End Try

    End Function

End Class
