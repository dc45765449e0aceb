' Loads dashboard figures from two stored procedures into lists the caller supplies, and returns
' True on success or False on failure. The balance method runs one command with operator, year and
' fee type, then reads five result sets in a fixed order: office summary, office cumulative, money
' summary, money cumulative, and a balance row. Each set fills its own ByRef target. The work
' method runs a second procedure with operator and year, and fills a per-year count list and then
' a contract list. Both methods log any exception, return False, and close their connection in
' Finally.
Imports System.Data.SqlClient
Imports Common

Partial Public Class DashBoardCls
#Region "Get DashBoard"
#Region "Balance"
    ''' <summary>
    ''' Reads the balance dashboard, mapping result sets to targets purely by position, so the
    ''' procedure's set order must match the order of the NextResult calls below. Rows are appended
    ''' with Add, so each list must already exist and any existing entries are kept. If an exception
    ''' happens partway, lists filled from earlier sets keep their rows even though the method
    ''' returns False.
    ''' </summary>
    Public Shared Function Sql_DashBoard_Get_Balance_Summary(intTheYear As Integer, myOpr As String, intFeeType As Integer, ByRef lstOfficeSummary As SerializableList(Of DashBoardData), ByRef lstOfficeCumlative As SerializableList(Of DashBoardData), ByRef lstMoneyummary As SerializableList(Of DashBoardData), ByRef lstMoneyCumlative As SerializableList(Of DashBoardData), ByRef objBalance As DashBoardData) As Boolean
        Dim SQLConn As New SqlConnection
        ' A new connection is built on each call from the connection string held by
        ' GlobalCls.objLicenseAndFearturs, so nothing is shared between calls except that global
        ' setting.
        SQLConn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim SQlcmd As New SqlCommand
        Try
            ' Opening inside Try means a failed open is logged and reported as False rather than
            ' thrown to the caller.
            SQLConn.Open()
            SQlcmd.CommandText = "_DashBoard_Balance"
            SQlcmd.CommandType = CommandType.StoredProcedure
            SQlcmd.Connection = SQLConn

            ' Parameters are added and then addressed by name, and the procedure receives them by
            ' name, so their order here does not matter.
            Dim para0 As SqlParameter = SQlcmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar))
            para0.Direction = ParameterDirection.Input
            SQlcmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(myOpr)

            ' Year and fee type are integers, but their values go through objConvertToDBValue and
            ' are sent under an NVarChar parameter type, so the procedure gets them as text.
            Dim para1 As SqlParameter = SQlcmd.Parameters.Add(New SqlParameter("@Year", SqlDbType.NVarChar))
            para1.Direction = ParameterDirection.Input
            SQlcmd.Parameters("@Year").Value = UtilConvertCls.objConvertToDBValue(intTheYear)

            Dim para2 As SqlParameter = SQlcmd.Parameters.Add(New SqlParameter("@FeeType", SqlDbType.NVarChar))
            para2.Direction = ParameterDirection.Input
            SQlcmd.Parameters("@FeeType").Value = UtilConvertCls.objConvertToDBValue(intFeeType)

            Dim Dr As SqlDataReader
            ' ExecuteReader positions on the first result set only. The later sets are reached one
            ' at a time through NextResult.
            Dr = SQlcmd.ExecuteReader()
            Dim objDashBoardData As DashBoardData
            ' A fresh DashBoardData is created for every row, so list entries never share an
            ' object. An empty set adds nothing and leaves the list as the caller passed it.
            While Dr.Read
                objDashBoardData = New DashBoardData
                objDashBoardData.intTheYear = UtilConvertCls.intConvertToInt64((Dr("ExpYear")))
                objDashBoardData.intMonthNo = UtilConvertCls.intConvertToInt64((Dr("ExpMonth")))
                objDashBoardData.strMonthName = UtilConvertCls.strConvertToString(Dr("MyMonthName"))
                ' precDiff is taken as the procedure returns it. Only the completion ratio below
                ' is computed in this method.
                objDashBoardData.dblPrecintage_Diff = UtilConvertCls.dtmConvertToDouble(Dr("precDiff"))
                '----------------Top---------------------
                objDashBoardData.intTotal_No_Of_Items = UtilConvertCls.intConvertToInt64((Dr("noofTotalCount")))
                objDashBoardData.dblTotal = UtilConvertCls.dtmConvertToDouble(Dr("total"))
                objDashBoardData.intTotal_Paid_No_Of_Items = UtilConvertCls.intConvertToInt64((Dr("paidCount")))
                objDashBoardData.dblTotalPaid = UtilConvertCls.dtmConvertToDouble(Dr("Paid"))
                objDashBoardData.intTotal_NotPaid_No_Of_Items = UtilConvertCls.intConvertToInt64((Dr("notPaidCount")))
                objDashBoardData.dblTotal_NotPaid = UtilConvertCls.dtmConvertToDouble(Dr("notPaid"))


                ' Both counts are Int64, and VB's / operator divides them as Double, so the result
                ' is a ratio, not a percentage. For example, 2 paid of 3 gives 0.666…, which
                ' rounds to 0.67. When noofTotalCount is 0, the ratio is stored as 0.
                objDashBoardData.dblPrecintage_To_Complete = If(UtilConvertCls.intConvertToInt64((Dr("noofTotalCount"))) = 0, 0, Math.Round(Convert.ToDouble(UtilConvertCls.intConvertToInt64((Dr("paidCount"))) / UtilConvertCls.intConvertToInt64((Dr("noofTotalCount")))), 2))
                ' Office summary rows carry only the top block of counts and amounts. The overdue
                ' and bills fields stay at whatever DashBoardData sets by default.
                lstOfficeSummary.Add(objDashBoardData)
            End While
            ' The Boolean from NextResult is not checked, so which list a set lands in depends
            ' only on how many sets came before it.
            Dr.NextResult()
            ' The office cumulative set reads exactly the same columns as the office summary and
            ' fills the same fields, including the same paid-over-total ratio.
            While Dr.Read
                objDashBoardData = New DashBoardData
                objDashBoardData.intTheYear = UtilConvertCls.intConvertToInt64((Dr("ExpYear")))
                objDashBoardData.intMonthNo = UtilConvertCls.intConvertToInt64((Dr("ExpMonth")))
                objDashBoardData.strMonthName = UtilConvertCls.strConvertToString(Dr("MyMonthName"))
                objDashBoardData.dblPrecintage_Diff = UtilConvertCls.dtmConvertToDouble(Dr("precDiff"))
                '----------------Top---------------------
                objDashBoardData.intTotal_No_Of_Items = UtilConvertCls.intConvertToInt64((Dr("noofTotalCount")))
                objDashBoardData.dblTotal = UtilConvertCls.dtmConvertToDouble(Dr("total"))
                objDashBoardData.intTotal_Paid_No_Of_Items = UtilConvertCls.intConvertToInt64((Dr("paidCount")))
                objDashBoardData.dblTotalPaid = UtilConvertCls.dtmConvertToDouble(Dr("Paid"))
                objDashBoardData.intTotal_NotPaid_No_Of_Items = UtilConvertCls.intConvertToInt64((Dr("notPaidCount")))
                objDashBoardData.dblTotal_NotPaid = UtilConvertCls.dtmConvertToDouble(Dr("notPaid"))


                ' This uses the same paid-over-total ratio as the office summary. For example,
                ' paidCount 0 with noofTotalCount 5 gives 0, not a division error; only a zero
                ' total takes the explicit 0 branch.
                objDashBoardData.dblPrecintage_To_Complete = If(UtilConvertCls.intConvertToInt64((Dr("noofTotalCount"))) = 0, 0, Math.Round(Convert.ToDouble(UtilConvertCls.intConvertToInt64((Dr("paidCount"))) / UtilConvertCls.intConvertToInt64((Dr("noofTotalCount")))), 2))
                lstOfficeCumlative.Add(objDashBoardData)
            End While
            ' The third set is the money summary. It reads the same top block plus the overdue,
            ' incoming-bills and outgoing-bills counts and amounts.
            Dr.NextResult()
            While Dr.Read
                objDashBoardData = New DashBoardData
                objDashBoardData.intTheYear = UtilConvertCls.intConvertToInt64((Dr("ExpYear")))
                objDashBoardData.intMonthNo = UtilConvertCls.intConvertToInt64((Dr("ExpMonth")))
                objDashBoardData.strMonthName = UtilConvertCls.strConvertToString(Dr("MyMonthName"))
                objDashBoardData.dblPrecintage_Diff = UtilConvertCls.dtmConvertToDouble(Dr("precDiff"))
                '----------------Top---------------------
                objDashBoardData.intTotal_No_Of_Items = UtilConvertCls.intConvertToInt64((Dr("noofTotalCount")))
                objDashBoardData.dblTotal = UtilConvertCls.dtmConvertToDouble(Dr("total"))
                objDashBoardData.intTotal_Paid_No_Of_Items = UtilConvertCls.intConvertToInt64((Dr("paidCount")))
                objDashBoardData.dblTotalPaid = UtilConvertCls.dtmConvertToDouble(Dr("Paid"))
                objDashBoardData.intTotal_NotPaid_No_Of_Items = UtilConvertCls.intConvertToInt64((Dr("notPaidCount")))
                objDashBoardData.dblTotal_NotPaid = UtilConvertCls.dtmConvertToDouble(Dr("notPaid"))
                '----------------Bottom---------------------
                objDashBoardData.intTotal_OverDue_No_Of_Items = UtilConvertCls.intConvertToInt64((Dr("OverDueCount")))
                objDashBoardData.dblTotal_OverDue = UtilConvertCls.dtmConvertToDouble(Dr("OverDue"))
                objDashBoardData.intTotal_InBills_No_Of_Items = UtilConvertCls.intConvertToInt64((Dr("InBillsCount")))
                objDashBoardData.dblTotal_InBills = UtilConvertCls.dtmConvertToDouble(Dr("InBills"))
                objDashBoardData.intTotal_OutBills_No_Of_Items = UtilConvertCls.intConvertToInt64((Dr("OutBillsCount")))
                objDashBoardData.dblTotal_OutBills = UtilConvertCls.dtmConvertToDouble(Dr("OutBills"))


                ' This is again the paid ratio; for example, 3 paid of 4 gives 0.75.
                objDashBoardData.dblPrecintage_To_Complete = If(UtilConvertCls.intConvertToInt64((Dr("noofTotalCount"))) = 0, 0, Math.Round(Convert.ToDouble(UtilConvertCls.intConvertToInt64((Dr("paidCount"))) / UtilConvertCls.intConvertToInt64((Dr("noofTotalCount")))), 2))
                lstMoneyummary.Add(objDashBoardData)
            End While
            Dr.NextResult()
            ' The fourth set is the money cumulative. It has the same columns as the money
            ' summary, and it is the only set that also gets the bills ratio.
            While Dr.Read
                objDashBoardData = New DashBoardData
                objDashBoardData.intTheYear = UtilConvertCls.intConvertToInt64((Dr("ExpYear")))
                objDashBoardData.intMonthNo = UtilConvertCls.intConvertToInt64((Dr("ExpMonth")))
                objDashBoardData.strMonthName = UtilConvertCls.strConvertToString(Dr("MyMonthName"))
                objDashBoardData.dblPrecintage_Diff = UtilConvertCls.dtmConvertToDouble(Dr("precDiff"))
                '----------------Top---------------------
                objDashBoardData.intTotal_No_Of_Items = UtilConvertCls.intConvertToInt64((Dr("noofTotalCount")))
                objDashBoardData.dblTotal = UtilConvertCls.dtmConvertToDouble(Dr("total"))
                objDashBoardData.intTotal_Paid_No_Of_Items = UtilConvertCls.intConvertToInt64((Dr("paidCount")))
                objDashBoardData.dblTotalPaid = UtilConvertCls.dtmConvertToDouble(Dr("Paid"))
                objDashBoardData.intTotal_NotPaid_No_Of_Items = UtilConvertCls.intConvertToInt64((Dr("notPaidCount")))
                objDashBoardData.dblTotal_NotPaid = UtilConvertCls.dtmConvertToDouble(Dr("notPaid"))
                '----------------Bottom---------------------
                objDashBoardData.intTotal_OverDue_No_Of_Items = UtilConvertCls.intConvertToInt64((Dr("OverDueCount")))
                objDashBoardData.dblTotal_OverDue = UtilConvertCls.dtmConvertToDouble(Dr("OverDue"))
                objDashBoardData.intTotal_InBills_No_Of_Items = UtilConvertCls.intConvertToInt64((Dr("InBillsCount")))
                objDashBoardData.dblTotal_InBills = UtilConvertCls.dtmConvertToDouble(Dr("InBills"))
                objDashBoardData.intTotal_OutBills_No_Of_Items = UtilConvertCls.intConvertToInt64((Dr("OutBillsCount")))
                objDashBoardData.dblTotal_OutBills = UtilConvertCls.dtmConvertToDouble(Dr("OutBills"))


                ' The paid ratio is computed from the same row as the bills ratio below, so both
                ' share the same noofTotalCount denominator. For example, 1 paid and 2 in bills
                ' out of 4 give 0.25 and 0.5.
                objDashBoardData.dblPrecintage_To_Complete = If(UtilConvertCls.intConvertToInt64((Dr("noofTotalCount"))) = 0, 0, Math.Round(Convert.ToDouble(UtilConvertCls.intConvertToInt64((Dr("paidCount"))) / UtilConvertCls.intConvertToInt64((Dr("noofTotalCount")))), 2))

                ' This bills ratio is filled only in the money cumulative set. It is InBillsCount
                ' over noofTotalCount, rounded to two places the same way as the paid ratio, and
                ' likewise stored as 0 when the total is 0.
                objDashBoardData.dblPrecintage_To_Complete_Bills = If(UtilConvertCls.intConvertToInt64((Dr("noofTotalCount"))) = 0, 0, Math.Round(Convert.ToDouble(UtilConvertCls.intConvertToInt64((Dr("InBillsCount"))) / UtilConvertCls.intConvertToInt64((Dr("noofTotalCount")))), 2))

                lstMoneyCumlative.Add(objDashBoardData)
            End While
            ' The fifth set holds the prior-year balance figures rather than monthly rows.
            Dr.NextResult()
            While Dr.Read
                ' A new object replaces objBalance for every row, so with several rows the last
                ' one wins. With no rows, objBalance keeps whatever the caller passed in. Only the
                ' two year-before balance fields are filled.
                objBalance = New DashBoardData
                objBalance.dbl_Balance_Total_yearBefore = UtilConvertCls.dtmConvertToDouble(Dr("blc_Total_LY"))
                objBalance.dbl_Balance_Paid_yearBefore = UtilConvertCls.dtmConvertToDouble(Dr("blc_Paid_LY"))

            End While

            ' True is returned only after all five sets have been walked without an exception.
            Return True
        Catch ex As Exception
            ' The exception is logged and not rethrown, so the caller learns of the failure only
            ' through the False return value.
            Call ErrorHandlercls.WriteError(ex)
            Return False
        Finally
            ' Close runs on success and failure alike. Calling it on a connection that never
            ' opened does not throw, so a failed Open still reaches the Catch result cleanly.
            SQLConn.Close()
        End Try
    End Function
#End Region

#Region "Work"
    ''' <summary>
    ''' Reads the work dashboard: one set of per-year category counts into lstSummary, then one set
    ''' of contract rows into lstcontract. Both are appended to, so both lists must already exist.
    ''' Error handling and connection lifetime follow the same pattern as the balance method.
    ''' </summary>
    Public Shared Function Sql_DashBoard_Get_Work_Summary(intTheYear As Integer, myOpr As String, ByRef lstSummary As SerializableList(Of DashBoardData), ByRef lstcontract As SerializableList(Of ContractData)) As Boolean
        Dim SQLConn As New SqlConnection

        SQLConn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim SQlcmd As New SqlCommand
        Try

            SQLConn.Open()

            SQlcmd.CommandText = "_DashBoard_Work"
            SQlcmd.CommandType = CommandType.StoredProcedure

            SQlcmd.Connection = SQLConn

            ' Only operator and year are sent. Unlike the balance procedure, there is no fee type
            ' parameter.
            Dim para0 As SqlParameter = SQlcmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar))
            para0.Direction = ParameterDirection.Input
            SQlcmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(myOpr)

            Dim para1 As SqlParameter = SQlcmd.Parameters.Add(New SqlParameter("@Year", SqlDbType.NVarChar))
            para1.Direction = ParameterDirection.Input
            ' As in the balance method, the integer year is sent under an NVarChar parameter type.
            SQlcmd.Parameters("@Year").Value = UtilConvertCls.objConvertToDBValue(intTheYear)


            Dim Dr As SqlDataReader
            Dr = SQlcmd.ExecuteReader()
            Dim objDashBoardData As DashBoardData
            ' Each row is one year's counts per category. Total is read from the procedure's own
            ' column, not summed here from the category counts.
            While Dr.Read
                objDashBoardData = New DashBoardData
                objDashBoardData.intTheYear = UtilConvertCls.intConvertToInt64((Dr("TheYear")))
                objDashBoardData.intTotalCon_Total = UtilConvertCls.intConvertToInt64((Dr("Total")))
                ' The column names differ from the field names (xContract, CConsult, CBonds and so
                ' on), so renaming a column in the procedure means changing the matching string
                ' here.
                objDashBoardData.intTotalCon_Contract = UtilConvertCls.intConvertToInt64((Dr("xContract")))
                objDashBoardData.intTotalCon_Consult = UtilConvertCls.intConvertToInt64((Dr("CConsult")))
                objDashBoardData.intTotalCon_Meeting = UtilConvertCls.intConvertToInt64((Dr("CMeeting")))
                objDashBoardData.intTotalCon_Warrent = UtilConvertCls.intConvertToInt64((Dr("CWarrent")))
                objDashBoardData.intTotalCon_Warning = UtilConvertCls.intConvertToInt64((Dr("CWarning")))
                objDashBoardData.intTotalCon_Bond = UtilConvertCls.intConvertToInt64((Dr("CBonds")))
                objDashBoardData.intTotalCon_LawTable = UtilConvertCls.intConvertToInt64((Dr("CLawTable")))
                objDashBoardData.intTotalCon_Request = UtilConvertCls.intConvertToInt64((Dr("CRequest")))


                lstSummary.Add(objDashBoardData)
            End While

            ' The second set is the contract list. As before, the NextResult result is not
            ' checked, so the set order decides the mapping.
            Dr.NextResult()
            While Dr.Read
                ' A separate ContractData is created for each row and added once, so entries are
                ' independent.
                Dim lst As New ContractData
                '------------------------Contract Setup------------------------
                lst.intContractCode = UtilConvertCls.intConvertToInt64(Dr("ContractCode"))
                lst.intContractType = UtilConvertCls.intConvertToInt64(Dr("ContractType"))
                lst.strContractType = UtilConvertCls.strConvertToString(Dr("ContractTypeName"))
                lst.strContractName = UtilConvertCls.strConvertToString(Dr("ContractName"))
                lst.strContractNote = UtilConvertCls.strConvertToString(Dr("ContractNotes"))
                lst.intContractDepartment = UtilConvertCls.intConvertToInt64(Dr("ContractDepartment"))
                lst.strContractDepartment = UtilConvertCls.strConvertToString(Dr("ContractDepartmentName"))
                lst.intContractGovProc = UtilConvertCls.intConvertToInt64(Dr("ContractGovProc"))
                lst.strContractGovProc = UtilConvertCls.strConvertToString(Dr("ContractGovProcName"))
                lst.intHearingAppearance = UtilConvertCls.intConvertToInt64(Dr("HearingAppearance"))
                lst.strHearingAppearance = UtilConvertCls.strConvertToString(Dr("HearingAppearanceName"))
                '------------------------Participant Setup------------------------
                lst.intParticipantCode = UtilConvertCls.intConvertToInt64(Dr("ParticipantCode"))
                lst.strParticipantName = UtilConvertCls.strConvertToString(Dr("ParticipantName"))
                '------------------------Participant Setup------------------------
                lst.dtmContractDate = UtilConvertCls.dtmConvertToDateTime(Dr("ContractDate"))
                lst.dtmWarningDate = UtilConvertCls.dtmConvertToDateTime(Dr("WarningDate"))
                lst.intCaseCode = UtilConvertCls.intConvertToInt64(Dr("CaseCode"))
                lst.strCaseName = UtilConvertCls.strConvertToString(Dr("CaseName"))
                lst.strLastUpdatedBy = UtilConvertCls.strConvertToString(Dr("LastUpdatedByName"))
                lst.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(Dr("LastUpdatedDate"))
                lst.intContractType_Sub = UtilConvertCls.intConvertToInt64(Dr("ContractType_Sub"))
                ' The ContractStatus column value is stored as read in intContract_IsRejected, and
                ' Contract_Gov_No goes into strContract_RequestNo. These mappings are by column
                ' name, so they hold only while the procedure keeps those names.
                lst.intContract_IsRejected = UtilConvertCls.intConvertToInt64(Dr("ContractStatus"))
                lst.strContract_RequestNo = UtilConvertCls.strConvertToString(Dr("Contract_Gov_No"))
                ' Location and court are read only as codes; no name columns are read for them.
                lst.intContract_Location = UtilConvertCls.intConvertToInt64(Dr("Contract_Location"))
                lst.intContract_Court = UtilConvertCls.intConvertToInt64(Dr("Contract_Court"))
                lst.strContractType_Sub = UtilConvertCls.strConvertToString(Dr("ContractTypeSubName"))

                lstcontract.Add(lst)
            End While

            ' True means both sets were read without error; either list may still be empty if the
            ' procedure returned no rows.
            Return True
        Catch ex As Exception
            ' As in the balance method, the error is logged and swallowed, and rows already
            ' appended stay in the lists.
            ErrorHandlercls.WriteError(ex)
            Return False
        Finally
            ' The connection is closed here on every path.
            SQLConn.Close()
        End Try
    End Function
#End Region
#End Region

End Class
