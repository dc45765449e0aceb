' Reads one year's dashboard work summary and contract list from a stored procedure, and turns
' per-row figures in a DashBoardData_V2 list into running totals.
' Sql_DashBoard_Get_Work_Summary_V2 opens a connection, runs "_DashBoard_Work" with @Opr and
' @Year, and fills lstSummary from the first result set and lstcontract from the second. The three
' SumCumaltive routines walk the list in index order, carry sums from row to row and write them
' back onto each row. The totals therefore depend on the rows already being in the order the
' caller wants them accumulated.
Imports System.Data
Imports System.Data.SqlClient
Imports Common

Partial Public Class DashBoardCls
	''' <summary>
	''' Rows are appended to the lists the caller passes in, so any entries already there are kept.
	''' A Nothing list makes Add throw, and the Catch turns that into False. After a failure the
	''' lists can be partly filled. The result is True only when both result sets were read without
	''' an exception.
	''' </summary>
	Public Shared Function Sql_DashBoard_Get_Work_Summary_V2(ByVal intTheYear As Integer, ByVal myOpr As String, ByRef lstSummary As SerializableList(Of DashBoardData_V2), ByRef lstcontract As SerializableList(Of ContractData)) As Boolean
		Dim cn As New SqlClient.SqlConnection
		cn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
		Dim cmd As New SqlCommand
		Try
			cn.Open()
			cmd.CommandText = "_DashBoard_Work"
			cmd.CommandType = System.Data.CommandType.StoredProcedure
			cmd.Connection = cn

			cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
			cmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(myOpr)

			cmd.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Year", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
			cmd.Parameters("@Year").Value = UtilConvertCls.objConvertToDBValue(intTheYear)

			Dim drd As SqlDataReader
			' The reader is not closed separately; it ends when the Finally closes the connection.
			drd = cmd.ExecuteReader()
			' The first result set holds the summary rows. Each column is read by name, and a name
			' the procedure does not return makes the indexer throw IndexOutOfRangeException,
			' which is logged and returns False.
			While drd.Read()
				Dim obj As New DashBoardData_V2
				obj.intTheYear = UtilConvertCls.intConvertToInt64(drd("TheYear"))
				obj.intTotalCon_Total = UtilConvertCls.intConvertToInt64(drd("Total")) 'all data together
				obj.intMonthNo = UtilConvertCls.intConvertToInt64(drd("ExpMonth"))
				obj.strMonthName = UtilConvertCls.strConvertToString(drd("MyMonthName"))
				obj.intTotalCon_Contract = UtilConvertCls.intConvertToInt64(drd("xContract"))
				obj.intTotalCon_Consult = UtilConvertCls.intConvertToInt64(drd("CConsult"))
				obj.intTotalCon_Meeting = UtilConvertCls.intConvertToInt64(drd("CMeeting"))
				obj.intTotalCon_Warrent = UtilConvertCls.intConvertToInt64(drd("CWarrent"))
				obj.intTotalCon_Warning = UtilConvertCls.intConvertToInt64(drd("CWarning"))
				obj.intTotalCon_Bond = UtilConvertCls.intConvertToInt64(drd("CBonds"))
				obj.intTotalCon_LawTable = UtilConvertCls.intConvertToInt64(drd("CLawTable"))
				obj.intTotalCon_Request = UtilConvertCls.intConvertToInt64(drd("CRequest"))
				lstSummary.Add(obj)
			End While
			' The return value of NextResult is not checked. If the procedure returns only one
			' result set, the next Read returns False and lstcontract gets no rows.
			drd.NextResult()
			While drd.Read()
				Dim obj As New ContractData
				obj.intContractCode = UtilConvertCls.intConvertToInt64(drd("ContractCode"))
				obj.intContractType = UtilConvertCls.intConvertToInt64(drd("ContractType"))
				obj.strContractType = UtilConvertCls.strConvertToString(drd("ContractTypeName"))
				obj.strContractName = UtilConvertCls.strConvertToString(drd("ContractName"))
				obj.strContractNote = UtilConvertCls.strConvertToString(drd("ContractNotes"))
				obj.intContractDepartment = UtilConvertCls.intConvertToInt64(drd("ContractDepartment"))
				obj.strContractDepartment = UtilConvertCls.strConvertToString(drd("ContractDepartmentName"))
				obj.intContractGovProc = UtilConvertCls.intConvertToInt64(drd("ContractGovProc"))
				obj.strContractGovProc = UtilConvertCls.strConvertToString(drd("ContractGovProcName"))
				obj.intHearingAppearance = UtilConvertCls.intConvertToInt64(drd("HearingAppearance"))
				obj.strHearingAppearance = UtilConvertCls.strConvertToString(drd("HearingAppearanceName"))
				obj.intParticipantCode = UtilConvertCls.intConvertToInt64(drd("ParticipantCode"))
				obj.strParticipantName = UtilConvertCls.strConvertToString(drd("ParticipantName"))


				obj.dtmContractDate = UtilConvertCls.dtmConvertToDateTime(drd("ContractDate"))
				obj.dtmWarningDate = UtilConvertCls.dtmConvertToDateTime(drd("WarningDate"))
				obj.intCaseCode = UtilConvertCls.intConvertToInt64(drd("CaseCode"))
				obj.strCaseName = UtilConvertCls.strConvertToString(drd("CaseName"))
				obj.strLastUpdatedBy = UtilConvertCls.strConvertToString(drd("LastUpdatedByName"))
				obj.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(drd("LastUpdatedDate"))
				obj.intContractType_Sub = UtilConvertCls.intConvertToInt64(drd("ContractType_Sub"))
				' The ContractStatus column is stored in intContract_IsRejected, and
				' Contract_Gov_No on the next line goes into strContract_RequestNo.
				obj.intContract_IsRejected = UtilConvertCls.intConvertToInt64(drd("ContractStatus"))
				obj.strContract_RequestNo = UtilConvertCls.strConvertToString(drd("Contract_Gov_No"))
				obj.intContract_Location = UtilConvertCls.intConvertToInt64(drd("Contract_Location"))
				obj.intContract_Court = UtilConvertCls.intConvertToInt64(drd("Contract_Court"))
				obj.strContractType_Sub = UtilConvertCls.strConvertToString(drd("ContractTypeSubName"))
				
				lstcontract.Add(obj)
			End While

			Return True
		Catch ex As Exception
			' Any exception is logged and reported as False instead of being rethrown, whether it
			' comes from opening the connection, the procedure, a missing column or a conversion.
			ErrorHandlercls.WriteError(ex)
			Return False
		Finally
			' Runs on every path, including after Return True, so the connection is released
			' whether or not the read succeeded.
			cn.Close()
		End Try
	End Function


	Private Shared Sub CountVoucher(ByVal lstdata As SerializableList(Of DashBoardData_V2))

	End Sub


	''' <summary>
	''' Rows whose intTheYear is Nothing are skipped: they neither add to the totals nor receive
	''' them. The empty Catch stops on the first exception, leaving earlier rows updated and later
	''' rows untouched.
	''' </summary>
	Private Shared Sub SumCumaltive_Income(ByVal lstdata As SerializableList(Of DashBoardData_V2))
		Try
			Dim int_TotalDebitorCumaltive As Double = 0
			Dim int_TotalCridetorCumaltive As Double = 0
			Dim int_TotalRight As Double = 0
			Dim int_TotalLeft As Double = 0
			Dim int_Closeaccount As Double = 0
			Dim int_TotalBalance As Double = 0
			Dim countOpen As Integer = 0
			Dim countPartial As Integer = 0
			Dim countComplete As Integer = 0

			For i = 0 To lstdata.Count - 1
				If Not lstdata(i).intTheYear Is Nothing Then
					' The voucher counts accumulate. For example, open counts of 2, 3 and 1 give
					' int_All_Vopen values of 2, 5 and 6.
					countOpen = countOpen + lstdata(i).int_No_Income_Open
					countPartial = countPartial + lstdata(i).int_No_Income_Partial
					countComplete = countComplete + lstdata(i).int_No_Income_Paid

					lstdata(i).int_All_Vopen = countOpen
					lstdata(i).int_All_VPartial = countPartial
					lstdata(i).int_All_VComplete = countComplete

					int_TotalBalance = int_TotalBalance + lstdata(i).dblTotal
					int_TotalDebitorCumaltive = int_TotalDebitorCumaltive + lstdata(i).dblReceived

					' dblBalance is read here before it is overwritten with its absolute value
					' below, while the cumulative total keeps the sign. Balances of -50 and 30
					' give dblBalance 50 and 30, and dblBalance_CUM -50 and -20.
					int_TotalRight = lstdata(i).dblBalance
					int_TotalLeft = lstdata(i).dblBalance_old
					int_Closeaccount = int_Closeaccount + int_TotalLeft
					int_TotalCridetorCumaltive = int_TotalCridetorCumaltive + int_TotalRight

					lstdata(i).dblTotal_CUM = int_TotalBalance
					lstdata(i).dblReceived_CUM = int_TotalDebitorCumaltive
					lstdata(i).dblBalance = Math.Abs(int_TotalRight)
					lstdata(i).dblBalance_CUM = int_TotalCridetorCumaltive
					' dblBalance_old is written back unchanged; only its running sum in
					' dblBalance_old_CUM is new.
					lstdata(i).dblBalance_old = int_TotalLeft
					lstdata(i).dblBalance_old_CUM = int_Closeaccount
				End If
			Next
		Catch ex As Exception

		End Try

	End Sub

	''' <summary>
	''' Works like SumCumaltive_Income, including reading the int_No_Income_* counts, but it sums
	''' dblPaid into dblPaid_CUM. It also derives each row's balance from its total and paid amounts
	''' instead of reading dblBalance.
	''' </summary>
	Private Shared Sub SumCumaltive_Outcome(ByVal lstdata As SerializableList(Of DashBoardData_V2))
		Try
			Dim int_TotalDebitorCumaltive As Double = 0
			Dim int_TotalCridetorCumaltive As Double = 0
			Dim int_TotalRight As Double = 0
			Dim int_TotalLeft As Double = 0
			Dim int_Closeaccount As Double = 0
			Dim int_TotalBalance As Double = 0

			Dim countOpen As Integer = 0
			Dim countPartial As Integer = 0
			Dim countComplete As Integer = 0

			For i = 0 To lstdata.Count - 1
				If Not lstdata(i).intTheYear Is Nothing Then
					countOpen = countOpen + lstdata(i).int_No_Income_Open
					countPartial = countPartial + lstdata(i).int_No_Income_Partial
					countComplete = countComplete + lstdata(i).int_No_Income_Paid

					lstdata(i).int_All_Vopen = countOpen
					lstdata(i).int_All_VPartial = countPartial
					lstdata(i).int_All_VComplete = countComplete

					int_TotalBalance = int_TotalBalance + lstdata(i).dblTotal
					int_TotalDebitorCumaltive = int_TotalDebitorCumaltive + lstdata(i).dblPaid

					' Total 100 and paid 120 give -20. The row's dblBalance becomes 20, while -20
					' is added to dblBalance_CUM.
					int_TotalRight = lstdata(i).dblTotal - lstdata(i).dblPaid
					int_TotalLeft = lstdata(i).dblBalance_old
					int_Closeaccount = int_Closeaccount + int_TotalLeft
					int_TotalCridetorCumaltive = int_TotalCridetorCumaltive + int_TotalRight

					lstdata(i).dblTotal_CUM = int_TotalBalance
					lstdata(i).dblPaid_CUM = int_TotalDebitorCumaltive
					lstdata(i).dblBalance = Math.Abs(int_TotalRight)
					lstdata(i).dblBalance_CUM = int_TotalCridetorCumaltive
					lstdata(i).dblBalance_old = int_TotalLeft
					lstdata(i).dblBalance_old_CUM = int_Closeaccount
				End If
			Next
		Catch ex As Exception

		End Try
	End Sub

	''' <summary>
	''' Uses nullable Doubles. The loop has no intTheYear check beyond skipping Nothing rows, and
	''' its Try wraps the whole loop, so an exception stops accumulation at that row.
	''' </summary>
	Private Shared Sub SumCumaltive_All_noblance_calculation(ByVal lstdata As SerializableList(Of DashBoardData_V2))
		Dim int_TotalDebitorCumaltive As Double? = 0
		Dim int_TotalCridetorCumaltive As Double? = 0
		Dim int_TotalRight As Double? = 0
		Dim int_TotalLeft As Double? = 0
		Dim int_Closeaccount As Double? = 0
		Dim int_NetProfit As Double? = 0
		Dim int_NetProfitCum As Double? = 0
		Dim int_LossCum As Double? = 0
		Dim int_ProfitCum As Double? = 0
		Try
			For i = 0 To lstdata.Count - 1
				If Not lstdata(i).intTheYear Is Nothing Then
					' The per-row net profit is received minus paid; for example, 500 - 700 = -200
					' makes a loss row.
					int_NetProfit = lstdata(i).dblReceived - lstdata(i).dblPaid


					int_NetProfitCum = int_NetProfitCum + int_NetProfit

					' When int_NetProfit comes out as Nothing, neither this test nor the ElseIf is
					' True, so only the Else branch runs. It stores Nothing in dblProfit and
					' leaves the loss and profit totals unchanged.
					If int_NetProfit < 0 Then
						lstdata(i).dblLoss = int_NetProfit
						' This adds to the loss total carried over from earlier rows.
						int_LossCum = int_LossCum + int_NetProfit
						lstdata(i).dblLoss_CUM = int_LossCum

						lstdata(i).dblProfit = 0
						' On a loss row the profit total is carried forward without change, so
						' dblProfit_CUM repeats the previous profit row's value.
						lstdata(i).dblProfit_CUM = int_ProfitCum
					ElseIf int_NetProfit >= 0 Then
						lstdata(i).dblProfit = int_NetProfit
						' A Nothing start is reset to 0 before the running total is stored.
						If lstdata(i).dblProfit_CUM Is Nothing Then
							lstdata(i).dblProfit_CUM = 0
						End If
						int_ProfitCum = int_ProfitCum + int_NetProfit
						lstdata(i).dblProfit_CUM = int_ProfitCum

						lstdata(i).dblLoss = 0
						lstdata(i).dblLoss_CUM = int_LossCum
					Else
						lstdata(i).dblProfit = int_NetProfit
					End If


					int_TotalLeft = int_TotalLeft + lstdata(i).intTotal_noof
					' Each running total belongs to one column, despite the local names. dblTotal
					' feeds dblTotal_CUM, dblReceived feeds dblReceived_CUM, dblTotal_Exp feeds
					' dblTotal_Exp_CUM and dblPaid feeds dblPaid_CUM.
					int_TotalCridetorCumaltive = int_TotalCridetorCumaltive + lstdata(i).dblTotal
					int_TotalDebitorCumaltive = int_TotalDebitorCumaltive + lstdata(i).dblReceived
					int_Closeaccount = int_Closeaccount + lstdata(i).dblTotal_Exp
					int_TotalRight = int_TotalRight + lstdata(i).dblPaid

					lstdata(i).dblTotal_CUM = int_TotalCridetorCumaltive
					lstdata(i).dblReceived_CUM = int_TotalDebitorCumaltive
					lstdata(i).dblTotal_Exp_CUM = int_Closeaccount
					lstdata(i).dblPaid_CUM = int_TotalRight
					' Net profits of 300, -200 and 50 give dblNetProfit_CUM values of 300, 100 and
					' 150. They give dblProfit_CUM values of 300, 300 and 350, and dblLoss_CUM
					' values of 0, -200 and -200.
					lstdata(i).dblNetProfit = int_NetProfit
					lstdata(i).dblNetProfit_CUM = int_NetProfitCum
				End If
			Next

		Catch ex As Exception

		End Try
	End Sub


End Class
