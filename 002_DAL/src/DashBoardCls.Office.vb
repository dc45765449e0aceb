' Loads one year of office dashboard figures by running the "_DashBoard_Office" stored procedure
' once and walking its six result sets in a fixed order, filling four caller-supplied lists and
' two ByRef numbers. The loops advance through the reader with NextResult, so their order must
' match the order in which the procedure returns its sets. After the last set, per-month opening
' balances are written into the monthly summary, and then SumCumaltive_Outcome is run on that
' list. Any exception is logged and the function returns False, leaving whatever rows were already
' added in the lists.
Imports System.Data.SqlClient
Imports Common
Imports Common.GlobalCls
Partial Public Class DashBoardCls

    ''' <summary>
    ''' The four lists must already exist; rows are appended with Add, so a list that already holds
    ''' rows keeps them and gets the new ones after. YearDiffer and TheOldBalance keep their
    ''' incoming values when their result sets have no rows.
    ''' </summary>
    Public Shared Function Sql_DashBoard_Get_Office_Summary_V2(ByVal intTheYear As Integer, ByVal myOpr As String, ByVal intFeeType As Integer, ByRef lstMoney_Summary As SerializableList(Of DashBoardData_V2), ByRef lst_Top_Payment As SerializableList(Of VoucherMasterPaymentData), ByRef lst_Top_Inv As SerializableList(Of VoucherMasteData), ByRef lstDB_Top_Cust_Money As SerializableList(Of DashBoardData_V2), ByRef YearDiffer As Double, ByRef TheOldBalance As Double) As Boolean

        Dim myConn As SqlConnection = New SqlConnection
        ' The connection string comes from the shared objLicenseAndFearturs object, so it must be
        ' set up before this is called.
        myConn.ConnectionString = objLicenseAndFearturs.ConnString

        Dim cmd As SqlCommand = New SqlCommand
        Try

            myConn.Open()
            cmd.CommandText = "_DashBoard_Office"
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Connection = myConn

            'Add parameter to store procedure
            Dim PrmOpr As New SqlParameter("@Opr", SqlDbType.NVarChar)
            PrmOpr.Direction = ParameterDirection.Input
            cmd.Parameters.Add(PrmOpr)
            ' Each parameter value passes through objConvertToDBValue before it is sent; the year
            ' and fee type are integers placed into parameters declared as NVarChar.
            cmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(myOpr)

            Dim PrmYear As New SqlParameter("@Year", SqlDbType.NVarChar)
            PrmYear.Direction = ParameterDirection.Input
            cmd.Parameters.Add(PrmYear)
            cmd.Parameters("@Year").Value = UtilConvertCls.objConvertToDBValue(intTheYear)

            Dim PrmVcType As New SqlParameter("@VCType", SqlDbType.NVarChar)
            PrmVcType.Direction = ParameterDirection.Input
            cmd.Parameters.Add(PrmVcType)
            cmd.Parameters("@VCType").Value = UtilConvertCls.objConvertToDBValue(intFeeType)
            Dim MyRecords As SqlDataReader
            Dim MyDashBoardData As DashBoardData_V2
            ' First result set has one row per month of the summary, read into lstMoney_Summary.
            MyRecords = cmd.ExecuteReader()
            While MyRecords.Read

                MyDashBoardData = New DashBoardData_V2
                MyDashBoardData.intTheYear = UtilConvertCls.intConvertToInt64(MyRecords("ExpYear"))
                MyDashBoardData.intMonthNo = UtilConvertCls.intConvertToInt64(MyRecords("ExpMonth"))
                MyDashBoardData.strMonthName = UtilConvertCls.strConvertToString(MyRecords("MyMonthName"))
                MyDashBoardData.dblPrecintage_Diff = UtilConvertCls.dtmConvertToDouble(MyRecords("PrecDiff_out"))
                MyDashBoardData.intTotal_noof = UtilConvertCls.intConvertToInt64(MyRecords("noofTotalCount_out"))
                MyDashBoardData.dblTotal = UtilConvertCls.dtmConvertToDouble(MyRecords("Total_out"))
                MyDashBoardData.dblPaid = UtilConvertCls.dtmConvertToDouble(MyRecords("Paid"))
                MyDashBoardData.dblBalance_old = UtilConvertCls.dtmConvertToDouble(MyRecords("OldBalance_out"))

                ' Both branches read the same three count columns, so myOpr does not change what
                ' is read from this row.
                If myOpr = "ThisYear" Then
                    MyDashBoardData.int_No_Income_Open = UtilConvertCls.intConvertToInt64(MyRecords("noof_Open"))
                    MyDashBoardData.int_No_Income_Partial = UtilConvertCls.intConvertToInt64(MyRecords("noof_Partialy"))
                    MyDashBoardData.int_No_Income_Paid = UtilConvertCls.intConvertToInt64(MyRecords("noof_Paid"))
                Else
                    MyDashBoardData.int_No_Income_Open = UtilConvertCls.intConvertToInt64(MyRecords("noof_Open"))
                    MyDashBoardData.int_No_Income_Partial = UtilConvertCls.intConvertToInt64(MyRecords("noof_Partialy"))
                    MyDashBoardData.int_No_Income_Paid = UtilConvertCls.intConvertToInt64(MyRecords("noof_Paid"))
                End If

                lstMoney_Summary.Add(MyDashBoardData)
            End While
            ' Second result set holds the top payments.
            MyRecords.NextResult()


            ' Only used by the last result set, where it holds the month number of each
            ' old-balance row.
            Dim TheStartMonth As Double
            Dim myVocherMasterPayDue As VoucherMasterPaymentData
            While MyRecords.Read()
                myVocherMasterPayDue = New VoucherMasterPaymentData
                myVocherMasterPayDue.dblAmount = UtilConvertCls.dtmConvertToDouble(MyRecords("Amount"))
                myVocherMasterPayDue.strPartyName = UtilConvertCls.strConvertToString(MyRecords("ClientName"))

                myVocherMasterPayDue.strVoucherNo = UtilConvertCls.strConvertToString(MyRecords("VoucherNo"))
                myVocherMasterPayDue.strPaymentType = UtilConvertCls.strConvertToString(MyRecords("PayTypeName"))
                myVocherMasterPayDue.strPaymentNo = UtilConvertCls.strConvertToString(MyRecords("PaymentNo"))
                myVocherMasterPayDue.dtmPayDate = UtilConvertCls.dtmConvertToDateTime(MyRecords("PayDate"))
                myVocherMasterPayDue.strRelated_Name = UtilConvertCls.strConvertToString(MyRecords("RelatedName"))
                myVocherMasterPayDue.intVoucherType = UtilConvertCls.intConvertToInt64(MyRecords("VType"))
                ' The numeric related category code is turned into its display name here rather
                ' than read as text.
                myVocherMasterPayDue.strRelated_Category = Common.GlobalCls.CreateRelatedCategoryName(UtilConvertCls.intConvertToInt64(MyRecords("RelatedCategoryCode")))
                lst_Top_Payment.Add(myVocherMasterPayDue)
            End While


            ' Third result set holds the top vouchers, read into lst_Top_Inv.
            MyRecords.NextResult()
            Dim VocherMaste As VoucherMasteData
            While MyRecords.Read
                VocherMaste = New VoucherMasteData
                VocherMaste.dblAmountATD = UtilConvertCls.dtmConvertToDouble(MyRecords("VAmountATD"))

                VocherMaste.strPartyName = UtilConvertCls.strConvertToString(MyRecords("PartyName"))
                VocherMaste.strVoucherNo = UtilConvertCls.strConvertToString(MyRecords("VoucherNo"))
                VocherMaste.strVoucherStatus = UtilConvertCls.strConvertToString(MyRecords("VstatusName"))
                VocherMaste.strVoucherType = UtilConvertCls.strConvertToString(MyRecords("VTypeName"))
                VocherMaste.strtRelated_Name = UtilConvertCls.strConvertToString(MyRecords("RelatedName"))
                VocherMaste.strtRelated_Category = Common.GlobalCls.CreateRelatedCategoryName(UtilConvertCls.intConvertToInt64(MyRecords("RelatedCategoryCode")))
                VocherMaste.dtmVoucherDate = UtilConvertCls.dtmConvertToDateTime(MyRecords("VDate"))
                VocherMaste.intVoucherType = UtilConvertCls.intConvertToInt64(MyRecords("VType"))

                lst_Top_Inv.Add(VocherMaste)
            End While

            ' Fourth result set holds per-party Total, Paid and Balance figures.
            MyRecords.NextResult()

            Dim MyDashBoardDataDB As DashBoardData_V2
            While MyRecords.Read
                MyDashBoardDataDB = New DashBoardData_V2
                MyDashBoardDataDB.dblTotal = UtilConvertCls.dtmConvertToDouble(MyRecords("Total"))
                MyDashBoardDataDB.dblPaid = UtilConvertCls.dtmConvertToDouble(MyRecords("Paid"))
                MyDashBoardDataDB.dblBalance = UtilConvertCls.dtmConvertToDouble(MyRecords("Balance"))
                MyDashBoardDataDB.intPartyCode = UtilConvertCls.intConvertToInt64(MyRecords("PartyCode"))
                MyDashBoardDataDB.strPartyName = UtilConvertCls.strConvertToString(MyRecords("PartyName"))
                lstDB_Top_Cust_Money.Add(MyDashBoardDataDB)
            End While

            MyRecords.NextResult()


            ' Fifth result set gives the year difference; if it returned several rows, the last
            ' row's value would win.
            While MyRecords.Read()
                YearDiffer = Common.UtilConvertCls.dtmConvertToDouble(MyRecords("PrecDiff_out"))
            End While
            TheStartMonth = 0
            MyRecords.NextResult()
            ' Sixth result set pairs a month number with an old balance. For example, a row with
            ' VMonth 3 and OldBalance 1500 sets dblBalance_old to 1500 on the summary item whose
            ' intMonthNo is 3, replacing the OldBalance_out value read from the first set.
            ' TheOldBalance ends up holding the last row's value.
            While MyRecords.Read()
                TheOldBalance = Common.UtilConvertCls.dtmConvertToDouble(MyRecords("OldBalance"))
                TheStartMonth = Common.UtilConvertCls.dtmConvertToDouble(MyRecords("VMonth"))
                ' Every summary item is checked, so duplicate month entries would all receive the
                ' same balance.
                For t As Integer = 0 To lstMoney_Summary.Count - 1
                    If lstMoney_Summary.Item(t).intMonthNo = TheStartMonth Then
                        lstMoney_Summary.Item(t).dblBalance_old = TheOldBalance
                    End If
                Next
            End While
            ' Runs after the old-balance overrides so that it works on the replaced values.
            SumCumaltive_Outcome(lstMoney_Summary)
            Return True
        Catch ex As Exception
            ' No rows are removed from the lists on failure; callers should check the return value
            ' before using them.
            Common.ErrorHandlercls.WriteError(ex)
            Return False
        Finally
            ' Runs on both the success and the failure path, so the connection is closed even when
            ' an exception is caught.
            myConn.Close()

        End Try
    End Function

End Class
