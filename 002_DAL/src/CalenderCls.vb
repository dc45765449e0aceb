' Reads and writes calendar entries through SQL Server stored procedures, turning each result row
' into a Common.CalenderData object or, for the lookup call, a Common.LookupData object. Every
' public method follows the same shape: it builds a fresh connection from the global connection
' string, fills a DataSet from one stored procedure, copies columns field by field into a
' SerializableList keyed on intTEMCode or lookup fields, and closes the connection in a Finally
' block. Failures are passed to ErrorHandlercls.WriteError and never rethrown, so callers see
' Nothing for list results, 0 for the integer save result, and no signal from the delete. The row
' mappers share GetRelatedCategoryName to fill str_Cat_Related_Name from the RelatedCategoryCode
' column. Some methods also hand back message counts through ByRef arguments, which are only
' written on the success path.
Imports System.Data.SqlClient
Imports Common
Imports Common.Globals

''' <summary>
''' All members are Shared and the class keeps no fields, so each call is independent and opens and
''' closes its own SqlConnection rather than sharing one across calls.
''' </summary>
Public Class CalenderCls

    ''' <summary>
    ''' Maps a related-category code to a fixed Arabic display label, used by every full-row mapper
    ''' in this class to fill str_Cat_Related_Name. There is no As clause, so the declared return
    ''' type is Object even though every branch returns a String.
    ''' </summary>
    Private Shared Function GetRelatedCategoryName(intCategoryCode As Long?)
        ' A missing code gives an empty string rather than Nothing, so callers can bind the result
        ' to text without a null check.
        If intCategoryCode Is Nothing Then
            Return ""
        Else
            ' The nullable Long is compared by value once it is known to be non-null. For example,
            ' a code of 2 returns the second label, while 0, 3 or any negative value all fall to
            ' Case Else and get the general label.
            Select Case intCategoryCode
                Case 1
                    Return "قضايا منشأة"
                Case 2
                    Return " أعمال غيرمرتبطة بقضايا"
                Case Else
                    Return "عام"
            End Select
        End If
    End Function

    ''' <summary>
    ''' Maps a send-to code to a fixed label, following the same null-to-empty-string pattern as
    ''' GetRelatedCategoryName and likewise returning Object because no type is declared.
    ''' </summary>
    Private Shared Function GetSendToDesc(intSendTo As Long?)
        If intSendTo Is Nothing Then
            Return ""
        Else
            ' Only the two exact codes below have their own labels; any other non-null value,
            ' including an ordinary user code, returns the same text as the Case Else of
            ' GetRelatedCategoryName.
            Select Case intSendTo
                Case 9999990
                    Return "إلى الجميع"
                Case 9999999
                    Return "Custom"
                Case Else
                    Return "عام"
            End Select
        End If
    End Function

    ''' <summary>
    ''' Runs the general calendar search, sending the filter fields of objSendCalenderData as
    ''' procedure parameters and returning every row of the first result table as a CalenderData, or
    ''' Nothing if any step throws.
    ''' </summary>
    Public Shared Function Sql_Calender_Search(ByVal objSendCalenderData As Common.CalenderData) As Common.SerializableList(Of CalenderData)

        Dim SqlConnection1 As New SqlConnection
        ' The connection string is read from the global license object on every call, so a change
        ' there takes effect on the next call without any reset in this class.
        SqlConnection1.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim cmd As New SqlCommand
        Dim Ds As New DataSet
        ' The list is built with intTEMCode as its constructor argument, the same argument every
        ' CalenderData list in this class uses.
        Dim ReturnedObjects As New Common.SerializableList(Of Common.CalenderData)("intTEMCode")

        Try
            ' The connection is opened inside the Try so that a failure to connect is logged and
            ' turned into a Nothing result like any other error.
            SqlConnection1.Open()

            cmd.CommandText = "_Calender_Search"
            cmd.CommandType = CommandType.StoredProcedure


            ' Each parameter is first declared with its SQL type and direction, then given its
            ' value by name further down, so a name added here must match exactly in the value
            ' block or the indexer lookup will throw.
            cmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@TEMCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@TEMTypeCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@TEMCategoryCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@TEMStatus", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@TEMDateFrom", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@TEMDateTo", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@SendTo", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@SendFrom", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@SearchMyTask", SqlDbType.NVarChar)).Direction = ParameterDirection.Input

            ' The current time is sent from this process rather than taken inside the database, so
            ' any comparison the procedure makes against now uses the clock of the machine running
            ' this code.
            cmd.Parameters.Add(New SqlParameter("@MySystemDateTime", SqlDbType.DateTime)).Direction = ParameterDirection.Input


            ' Every value goes through objConvertToDBValue before being assigned, which keeps one
            ' conversion rule for nullable filter fields across all the parameters.
            cmd.Parameters("@Opr").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCalenderData.strOpr)
            cmd.Parameters("@TEMCode").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCalenderData.intTEMCode)
            cmd.Parameters("@TEMTypeCode").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCalenderData.intTEMType)
            cmd.Parameters("@TEMCategoryCode").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCalenderData.intTEMCategoryCode)
            cmd.Parameters("@TEMStatus").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCalenderData.intTEMStatus)
            cmd.Parameters("@TEMDateFrom").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCalenderData.dtmDueDateFrom)
            cmd.Parameters("@TEMDateTo").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCalenderData.dtmDueDateTo)
            cmd.Parameters("@SendTo").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCalenderData.intSendTo)
            cmd.Parameters("@SendFrom").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCalenderData.intSendFrom)
            cmd.Parameters("@SearchMyTask").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCalenderData.strSearchMyTasks)

            ' Date.Now is local time, so a search run near midnight on a machine in another time
            ' zone than the database can see a different day.
            cmd.Parameters("@MySystemDateTime").Value = Common.UtilConvertCls.objConvertToDBValue(Date.Now)

            cmd.Connection = SqlConnection1
            Dim da As New SqlDataAdapter(cmd)
            ' Fill leaves the connection open because it was already open before the call; the
            ' Finally block is what closes it.
            da.Fill(Ds)


            ' Only the first result table is read, and an empty table simply yields an empty list
            ' rather than Nothing.
            For Each row As DataRow In Ds.Tables(0).Rows
                Dim ReturnedObj As New Common.CalenderData
                ' Integer columns go through intConvertToInt64 and are stored in Int64-based
                ' fields even though the parameters were sent as SQL Int.
                ReturnedObj.intTEMCode = Common.UtilConvertCls.intConvertToInt64(row.Item("TEMCode"))
                ReturnedObj.intTEMType = Common.UtilConvertCls.intConvertToInt64(row.Item("TEMTypeCode"))
                ReturnedObj.intTEMCategoryCode = Common.UtilConvertCls.intConvertToInt64(row.Item("TEMCategoryCode"))
                ReturnedObj.strTitle = Common.UtilConvertCls.strConvertToString(row.Item("TEMSubject"))
                ReturnedObj.strNote = Common.UtilConvertCls.strConvertToString(row.Item("TEMNote"))

                ReturnedObj.dtmDueDate = Common.UtilConvertCls.dtmConvertToDateTime(row.Item("TEMDate"))
                ReturnedObj.tmStart = Common.UtilConvertCls.dtmConvertToDateTime(row.Item("TEMStart"))
                ReturnedObj.tmEnd = Common.UtilConvertCls.dtmConvertToDateTime(row.Item("TEMEnd"))

                ReturnedObj.intTEMStatus = Common.UtilConvertCls.intConvertToInt64(row.Item("TEMStatus"))
                ' This value is overwritten by the StatusName column a few lines below, so after
                ' the loop strTEMStatus holds StatusName, not TEMStatusDesc.
                ReturnedObj.strTEMStatus = Common.UtilConvertCls.strConvertToString(row.Item("TEMStatusDesc"))

                ReturnedObj.intRMD_Dur_Code = Common.UtilConvertCls.intConvertToInt64(row.Item("ReminderDurationCode"))
                ReturnedObj.intRMD_Dur_Time = Common.UtilConvertCls.intConvertToInt64(row.Item("ReminderDurationTime"))

                ReturnedObj.intSendTo = Common.UtilConvertCls.intConvertToInt64(row.Item("SendTo"))
                ReturnedObj.intAllDay = Common.UtilConvertCls.intConvertToInt64(row.Item("TEMAllDay"))

                ReturnedObj.strTEMTypeDesc = Common.UtilConvertCls.strConvertToString(row.Item("TEMTypeDesc"))
                ReturnedObj.strTEMCategoryDesc = Common.UtilConvertCls.strConvertToString(row.Item("TEMCategoryDesc"))
                ReturnedObj.dtmLastUpdateDate = Common.UtilConvertCls.dtmConvertToDateTime(row.Item("LastUpdatedDate"))
                ReturnedObj.strLastUpdatedBy = Common.UtilConvertCls.strConvertToString(row.Item("LastUpdatedByName"))
                ' Being the later assignment, StatusName is the value that remains in strTEMStatus
                ' for rows returned by this search.
                ReturnedObj.strTEMStatus = Common.UtilConvertCls.strConvertToString(row.Item("StatusName"))
                ReturnedObj.strSendTo = Common.UtilConvertCls.strConvertToString(row.Item("SendToName"))


                ReturnedObj.strSendFrom = Common.UtilConvertCls.strConvertToString(row.Item("SendFromName"))
                ReturnedObj.strmyTimeDesc = Common.UtilConvertCls.strConvertToString(row.Item("myTimeDesc"))


                ReturnedObj.intRelatedCode = UtilConvertCls.intConvertToInt64(row.Item("RelatedCode"))
                ReturnedObj.int_Cat_RelatedCode = UtilConvertCls.intConvertToInt64(row.Item("RelatedCategoryCode"))
                ReturnedObj.str_Related_Name = UtilConvertCls.strConvertToString(row.Item("RelatedName"))
                ' The same column is converted twice, once for the numeric field and once to pick
                ' the label, so a RelatedCategoryCode of 1 gives int_Cat_RelatedCode 1 and the
                ' first label from GetRelatedCategoryName.
                ReturnedObj.str_Cat_Related_Name = GetRelatedCategoryName(UtilConvertCls.intConvertToInt64(row.Item("RelatedCategoryCode")))
                ReturnedObjects.Add(ReturnedObj)

            Next
            ' Returning inside the Try still runs the Finally block, so the connection is closed
            ' before the caller receives the list.
            Return ReturnedObjects

        Catch Ex As Exception
            ' The exception is logged and swallowed; a caller cannot tell a failed search from a
            ' missing result except by testing for Nothing.
            ErrorHandlercls.WriteError(Ex)
            Return Nothing
        Finally
            ' Close runs on both the success and failure paths, and calling it on a connection
            ' that never opened does not throw.
            SqlConnection1.Close()


        End Try

    End Function

    ''' <summary>
    ''' Month view of the calendar: same row mapping as Sql_Calender_Search, but filtered only by
    ''' operation, category, status, recipient, year and month, and without sending the current
    ''' time.
    ''' </summary>
    Public Shared Function Sql_Calender_Search_ByMonth(ByVal objSendCalenderData As Common.CalenderData) As Common.SerializableList(Of CalenderData)

        Dim SqlConnection1 As New SqlConnection
        SqlConnection1.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim cmd As New SqlCommand
        Dim Ds As New DataSet
        Dim ReturnedObjects As New Common.SerializableList(Of Common.CalenderData)("intTEMCode")

        Try
            SqlConnection1.Open()

            cmd.CommandText = "_Calender_Search_By_month"
            cmd.CommandType = CommandType.StoredProcedure

            cmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@TEMCategoryCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@TEMStatus", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@SendTo", SqlDbType.Int)).Direction = ParameterDirection.Input
            ' Year and month travel as separate integers taken from intYear and intMonth; a
            ' Nothing value reaches the procedure through objConvertToDBValue like any other empty
            ' filter.
            cmd.Parameters.Add(New SqlParameter("@Year", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@Month", SqlDbType.Int)).Direction = ParameterDirection.Input

            cmd.Parameters("@Opr").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCalenderData.strOpr)
            cmd.Parameters("@TEMCategoryCode").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCalenderData.intTEMCategoryCode)
            cmd.Parameters("@TEMStatus").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCalenderData.intTEMStatus)
            cmd.Parameters("@SendTo").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCalenderData.intSendTo)
            cmd.Parameters("@Year").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCalenderData.intYear)
            cmd.Parameters("@Month").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCalenderData.intMonth)


            cmd.Connection = SqlConnection1
            Dim da As New SqlDataAdapter(cmd)
            da.Fill(Ds)


            ' Each row of the first table becomes one CalenderData; the column set read here is
            ' the same as in Sql_Calender_Search, so both procedures must return all of these
            ' columns or the row.Item lookup throws and the whole call returns Nothing.
            For Each row As DataRow In Ds.Tables(0).Rows
                Dim ReturnedObj As New Common.CalenderData
                ReturnedObj.intTEMCode = Common.UtilConvertCls.intConvertToInt64(row.Item("TEMCode"))
                ReturnedObj.intTEMType = Common.UtilConvertCls.intConvertToInt64(row.Item("TEMTypeCode"))
                ReturnedObj.intTEMCategoryCode = Common.UtilConvertCls.intConvertToInt64(row.Item("TEMCategoryCode"))
                ReturnedObj.strTitle = Common.UtilConvertCls.strConvertToString(row.Item("TEMSubject"))
                ReturnedObj.strNote = Common.UtilConvertCls.strConvertToString(row.Item("TEMNote"))

                ReturnedObj.dtmDueDate = Common.UtilConvertCls.dtmConvertToDateTime(row.Item("TEMDate"))
                ReturnedObj.tmStart = Common.UtilConvertCls.dtmConvertToDateTime(row.Item("TEMStart"))
                ReturnedObj.tmEnd = Common.UtilConvertCls.dtmConvertToDateTime(row.Item("TEMEnd"))

                ReturnedObj.intTEMStatus = Common.UtilConvertCls.intConvertToInt64(row.Item("TEMStatus"))
                ReturnedObj.strTEMStatus = Common.UtilConvertCls.strConvertToString(row.Item("TEMStatusDesc"))

                ReturnedObj.intRMD_Dur_Code = Common.UtilConvertCls.intConvertToInt64(row.Item("ReminderDurationCode"))
                ReturnedObj.intRMD_Dur_Time = Common.UtilConvertCls.intConvertToInt64(row.Item("ReminderDurationTime"))

                ReturnedObj.intSendTo = Common.UtilConvertCls.intConvertToInt64(row.Item("SendTo"))
                ReturnedObj.intAllDay = Common.UtilConvertCls.intConvertToInt64(row.Item("TEMAllDay"))

                ReturnedObj.strTEMTypeDesc = Common.UtilConvertCls.strConvertToString(row.Item("TEMTypeDesc"))
                ReturnedObj.strTEMCategoryDesc = Common.UtilConvertCls.strConvertToString(row.Item("TEMCategoryDesc"))
                ReturnedObj.dtmLastUpdateDate = Common.UtilConvertCls.dtmConvertToDateTime(row.Item("LastUpdatedDate"))
                ReturnedObj.strLastUpdatedBy = Common.UtilConvertCls.strConvertToString(row.Item("LastUpdatedByName"))
                ' As in Sql_Calender_Search, StatusName replaces the TEMStatusDesc value set
                ' earlier, so the two search methods fill strTEMStatus the same way.
                ReturnedObj.strTEMStatus = Common.UtilConvertCls.strConvertToString(row.Item("StatusName"))
                ReturnedObj.strSendTo = Common.UtilConvertCls.strConvertToString(row.Item("SendToName"))


                ReturnedObj.strSendFrom = Common.UtilConvertCls.strConvertToString(row.Item("SendFromName"))
                ReturnedObj.strmyTimeDesc = Common.UtilConvertCls.strConvertToString(row.Item("myTimeDesc"))


                ReturnedObj.intRelatedCode = UtilConvertCls.intConvertToInt64(row.Item("RelatedCode"))
                ReturnedObj.int_Cat_RelatedCode = UtilConvertCls.intConvertToInt64(row.Item("RelatedCategoryCode"))
                ReturnedObj.str_Related_Name = UtilConvertCls.strConvertToString(row.Item("RelatedName"))
                ReturnedObj.str_Cat_Related_Name = GetRelatedCategoryName(UtilConvertCls.intConvertToInt64(row.Item("RelatedCategoryCode")))
                ReturnedObjects.Add(ReturnedObj)

            Next
            ' An empty month returns an empty list, never Nothing; Nothing only means an exception
            ' occurred.
            Return ReturnedObjects

        Catch Ex As Exception
            ErrorHandlercls.WriteError(Ex)
            ' On failure the caller gets Nothing and the error goes only to the log.
            Return Nothing
        Finally
            SqlConnection1.Close()


        End Try

    End Function

    ''' <summary>
    ''' Loads the reminder entries for one recipient and, besides returning the full list, fills two
    ''' ByRef outputs: a deep-cloned subset list and its count. Both outputs are written only after
    ''' all rows are mapped, so on any exception they keep whatever the caller passed in.
    ''' </summary>
    Public Shared Function Sql_Calender_Search_Reminder(ByVal intSendTo As Integer, ByRef lstNewMessege As Common.SerializableList(Of Common.CalenderData), ByRef intTotalNewMsgs As Long?) As Common.SerializableList(Of CalenderData)


        Dim SqlConnection1 As New SqlConnection
        SqlConnection1.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim cmd As New SqlCommand
        Dim Ds As New DataSet
        Dim ReturnedObjects As New Common.SerializableList(Of Common.CalenderData)("intTEMCode")

        Try
            SqlConnection1.Open()

            cmd.CommandText = "_Calender_Reminder"
            cmd.CommandType = CommandType.StoredProcedure

            cmd.Connection = SqlConnection1

            cmd.Parameters.Add(New SqlParameter("@SendTo", SqlDbType.Int)).Direction = ParameterDirection.Input
            ' The recipient is a plain Integer, so a value is always sent; there is no way to ask
            ' this method for a null recipient.
            cmd.Parameters("@SendTo").Value = Common.UtilConvertCls.objConvertToDBValue(intSendTo)

            cmd.Parameters.Add(New SqlParameter("@MySystemDateTime", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            ' The current local time is sent so the procedure compares due times against this
            ' machine's clock.
            cmd.Parameters("@MySystemDateTime").Value = Common.UtilConvertCls.objConvertToDBValue(Date.Now)


            Dim da As New SqlDataAdapter(cmd)
            da.Fill(Ds)


            ' This mapper reads SendFromName but not SendToName or StatusName, so strSendTo stays
            ' unset and strTEMStatus keeps the TEMStatusDesc value for reminder rows.
            For Each row As DataRow In Ds.Tables(0).Rows
                Dim ReturnedObj As New Common.CalenderData
                ReturnedObj.intTEMCode = Common.UtilConvertCls.intConvertToInt64(row.Item("TEMCode"))
                ReturnedObj.intTEMType = Common.UtilConvertCls.intConvertToInt64(row.Item("TEMTypeCode"))
                ReturnedObj.intTEMCategoryCode = Common.UtilConvertCls.intConvertToInt64(row.Item("TEMCategoryCode"))
                ReturnedObj.strTitle = Common.UtilConvertCls.strConvertToString(row.Item("TEMSubject"))
                ReturnedObj.strNote = Common.UtilConvertCls.strConvertToString(row.Item("TEMNote"))

                ReturnedObj.dtmDueDate = Common.UtilConvertCls.dtmConvertToDateTime(row.Item("TEMDate"))
                ReturnedObj.tmStart = Common.UtilConvertCls.dtmConvertToDateTime(row.Item("TEMStart"))
                ReturnedObj.tmEnd = Common.UtilConvertCls.dtmConvertToDateTime(row.Item("TEMEnd"))

                ' The sender name is read here, before the status fields, unlike in the other
                ' mappers; order does not matter since each assignment writes a different field.
                ReturnedObj.strSendFrom = Common.UtilConvertCls.strConvertToString(row.Item("SendFromName"))

                ReturnedObj.intTEMStatus = Common.UtilConvertCls.intConvertToInt64(row.Item("TEMStatus"))
                ReturnedObj.strTEMStatus = Common.UtilConvertCls.strConvertToString(row.Item("TEMStatusDesc"))

                ReturnedObj.intRMD_Dur_Code = Common.UtilConvertCls.intConvertToInt64(row.Item("ReminderDurationCode"))
                ReturnedObj.intRMD_Dur_Time = Common.UtilConvertCls.intConvertToInt64(row.Item("ReminderDurationTime"))

                ReturnedObj.intSendTo = Common.UtilConvertCls.intConvertToInt64(row.Item("SendTo"))
                ReturnedObj.intAllDay = Common.UtilConvertCls.intConvertToInt64(row.Item("TEMAllDay"))

                ReturnedObj.strTEMTypeDesc = Common.UtilConvertCls.strConvertToString(row.Item("TEMTypeDesc"))
                ReturnedObj.strTEMCategoryDesc = Common.UtilConvertCls.strConvertToString(row.Item("TEMCategoryDesc"))
                ReturnedObj.dtmLastUpdateDate = Common.UtilConvertCls.dtmConvertToDateTime(row.Item("LastUpdatedDate"))
                ReturnedObj.strLastUpdatedBy = Common.UtilConvertCls.strConvertToString(row.Item("LastUpdatedByName"))


                ReturnedObj.strmyTimeDesc = Common.UtilConvertCls.strConvertToString(row.Item("myTimeDesc"))

                ReturnedObj.intRelatedCode = UtilConvertCls.intConvertToInt64(row.Item("RelatedCode"))
                ReturnedObj.int_Cat_RelatedCode = UtilConvertCls.intConvertToInt64(row.Item("RelatedCategoryCode"))
                ReturnedObj.str_Related_Name = UtilConvertCls.strConvertToString(row.Item("RelatedName"))
                ReturnedObj.str_Cat_Related_Name = GetRelatedCategoryName(UtilConvertCls.intConvertToInt64(row.Item("RelatedCategoryCode")))
                ReturnedObjects.Add(ReturnedObj)

            Next


            ' A view is built from the full list using the expression string passed to
            ' lstDefaultView, and objDeepClone copies it, so the caller receives a separate list
            ' from the one returned.
            lstNewMessege = ReturnedObjects.lstDefaultView("[intTEMStatus=(1) Asc]").objDeepClone
            ' If lstDefaultView or the clone yields Nothing the count is set to 0, so
            ' intTotalNewMsgs always has a value after a successful call. For example, a view
            ' holding 3 entries gives intTotalNewMsgs = 3.
            If lstNewMessege IsNot Nothing Then
                intTotalNewMsgs = lstNewMessege.Count
            Else
                intTotalNewMsgs = 0
            End If
            ' The returned list holds every reminder row, including those not in lstNewMessege.
            Return ReturnedObjects

        Catch Ex As Exception
            ErrorHandlercls.WriteError(Ex)
            ' Because the ByRef assignments come after the loop, a failure anywhere earlier leaves
            ' lstNewMessege and intTotalNewMsgs as the caller supplied them.
            Return Nothing
        Finally
            SqlConnection1.Close()


        End Try

    End Function

    ''' <summary>
    ''' Fetches calendar entries for one TEMCode and returns them as a list; the caller receives a
    ''' list, not a single object, and must handle zero or several entries itself.
    ''' </summary>
    Public Shared Function sql_Calender_Get_By_TEMCode(ByVal intCalenderCode As Integer) As Common.SerializableList(Of Common.CalenderData)


        Dim SqlConnection1 As New SqlConnection
        SqlConnection1.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim cmd As New SqlCommand
        Dim Ds As New DataSet
        Dim ReturnedObjects As New Common.SerializableList(Of Common.CalenderData)("intTEMCode")

        Try
            SqlConnection1.Open()

            cmd.CommandText = "_Calender_Get_By_TEMCode"
            cmd.CommandType = CommandType.StoredProcedure

            cmd.Connection = SqlConnection1

            cmd.Parameters.Add(New SqlParameter("@TEMCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            ' The code is a non-nullable Integer, so a value is always sent, including 0.
            cmd.Parameters("@TEMCode").Value = Common.UtilConvertCls.objConvertToDBValue(intCalenderCode)

            Dim da As New SqlDataAdapter(cmd)
            da.Fill(Ds)


            ' This mapper does not read SendToName, SendFromName, StatusName or myTimeDesc, so
            ' those fields stay at their defaults and strTEMStatus holds TEMStatusDesc.
            For Each row As DataRow In Ds.Tables(0).Rows
                Dim ReturnedObj As New Common.CalenderData
                ReturnedObj.intTEMCode = Common.UtilConvertCls.intConvertToInt64(row.Item("TEMCode"))
                ReturnedObj.intTEMType = Common.UtilConvertCls.intConvertToInt64(row.Item("TEMTypeCode"))
                ReturnedObj.intTEMCategoryCode = Common.UtilConvertCls.intConvertToInt64(row.Item("TEMCategoryCode"))
                ReturnedObj.strTitle = Common.UtilConvertCls.strConvertToString(row.Item("TEMSubject"))
                ReturnedObj.strNote = Common.UtilConvertCls.strConvertToString(row.Item("TEMNote"))

                ReturnedObj.dtmDueDate = Common.UtilConvertCls.dtmConvertToDateTime(row.Item("TEMDate"))
                ReturnedObj.tmStart = Common.UtilConvertCls.dtmConvertToDateTime(row.Item("TEMStart"))
                ReturnedObj.tmEnd = Common.UtilConvertCls.dtmConvertToDateTime(row.Item("TEMEnd"))

                ReturnedObj.intTEMStatus = Common.UtilConvertCls.intConvertToInt64(row.Item("TEMStatus"))
                ReturnedObj.strTEMStatus = Common.UtilConvertCls.strConvertToString(row.Item("TEMStatusDesc"))

                ReturnedObj.intRMD_Dur_Code = Common.UtilConvertCls.intConvertToInt64(row.Item("ReminderDurationCode"))
                ReturnedObj.intRMD_Dur_Time = Common.UtilConvertCls.intConvertToInt64(row.Item("ReminderDurationTime"))

                ReturnedObj.intSendTo = Common.UtilConvertCls.intConvertToInt64(row.Item("SendTo"))
                ReturnedObj.intAllDay = Common.UtilConvertCls.intConvertToInt64(row.Item("TEMAllDay"))

                ReturnedObj.strTEMTypeDesc = Common.UtilConvertCls.strConvertToString(row.Item("TEMTypeDesc"))
                ReturnedObj.strTEMCategoryDesc = Common.UtilConvertCls.strConvertToString(row.Item("TEMCategoryDesc"))
                ReturnedObj.dtmLastUpdateDate = Common.UtilConvertCls.dtmConvertToDateTime(row.Item("LastUpdatedDate"))
                ReturnedObj.strLastUpdatedBy = Common.UtilConvertCls.strConvertToString(row.Item("LastUpdatedByName"))

                ReturnedObj.intRelatedCode = UtilConvertCls.intConvertToInt64(row.Item("RelatedCode"))
                ReturnedObj.int_Cat_RelatedCode = UtilConvertCls.intConvertToInt64(row.Item("RelatedCategoryCode"))
                ReturnedObj.str_Related_Name = UtilConvertCls.strConvertToString(row.Item("RelatedName"))
                ReturnedObj.str_Cat_Related_Name = GetRelatedCategoryName(UtilConvertCls.intConvertToInt64(row.Item("RelatedCategoryCode")))
                ReturnedObjects.Add(ReturnedObj)

            Next


            ' An unknown code gives an empty list; Nothing is reserved for failures.
            Return ReturnedObjects

        Catch Ex As Exception
            ErrorHandlercls.WriteError(Ex)
            Return Nothing
        Finally
            SqlConnection1.Close()


        End Try

    End Function

    ''' <summary>
    ''' Saves a calendar entry through one procedure, with the operation string in strOpr deciding
    ''' what the procedure does, and returns the TEMCode from the first row of its result. Any
    ''' failure, including an empty result, is logged and returns 0, because Return Nothing in a
    ''' function declared As Integer yields the default value 0.
    ''' </summary>
    Public Shared Function Sql_Calender_Trans(ByVal objSendCalenderData As Common.CalenderData) As Integer

        Dim SqlConnection1 As New SqlConnection
        SqlConnection1.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim cmd As New SqlCommand
        Dim Ds As New DataSet
        ' The list only collects the TEMCode rows so the first one can be read at the end.
        Dim ReturnedObjects As New Common.SerializableList(Of Common.CalenderData)("intTEMCode")

        Try
            SqlConnection1.Open()

            cmd.CommandText = "_Calender_Operations"
            cmd.CommandType = CommandType.StoredProcedure

            cmd.Connection = SqlConnection1

            cmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            ' TEMCode is sent for every operation; with a Nothing value it reaches the procedure
            ' through objConvertToDBValue like the other empty fields.
            cmd.Parameters.Add(New SqlParameter("@TEMCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@TEMTypeCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@TEMCategoryCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@TEMSubject", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@TEMNote", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@TEMDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@TEMStart", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@TEMEnd", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@TEMStatus", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@TEMAllDay", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@ReminderDurationCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@ReminderDurationTime", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@SendTo", SqlDbType.Int)).Direction = ParameterDirection.Input
            ' CreatedBy is filled from intSendFrom further down, the same field used for
            ' @SendFrom, so creator and sender are always the same value in calls from this
            ' method.
            cmd.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@RelatedCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@RelatedCategoryCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@SendFrom", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@SubRelatedCatCode", SqlDbType.Int)).Direction = ParameterDirection.Input


            cmd.Parameters("@Opr").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCalenderData.strOpr)
            cmd.Parameters("@TEMCode").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCalenderData.intTEMCode)
            cmd.Parameters("@TEMTypeCode").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCalenderData.intTEMType)
            cmd.Parameters("@TEMCategoryCode").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCalenderData.intTEMCategoryCode)
            cmd.Parameters("@TEMSubject").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCalenderData.strTitle)
            cmd.Parameters("@TEMNote").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCalenderData.strNote)
            cmd.Parameters("@TEMDate").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCalenderData.dtmDueDate)
            cmd.Parameters("@TEMStart").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCalenderData.tmStart)
            cmd.Parameters("@TEMEnd").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCalenderData.tmEnd)
            cmd.Parameters("@TEMStatus").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCalenderData.intTEMStatus)
            cmd.Parameters("@TEMAllDay").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCalenderData.intAllDay)
            cmd.Parameters("@ReminderDurationCode").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCalenderData.intRMD_Dur_Code)
            cmd.Parameters("@ReminderDurationTime").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCalenderData.intRMD_Dur_Time)
            cmd.Parameters("@SendTo").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCalenderData.intSendTo)
            ' This reuses intSendFrom; there is no separate creator field read from
            ' objSendCalenderData.
            cmd.Parameters("@CreatedBy").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCalenderData.intSendFrom)
            cmd.Parameters("@LastUpdatedBy").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCalenderData.intLastUpdatedBy)
            cmd.Parameters("@RelatedCode").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCalenderData.intRelatedCode)
            cmd.Parameters("@RelatedCategoryCode").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCalenderData.int_Cat_RelatedCode)
            ' The same intSendFrom value is bound a second time, this time as @SendFrom.
            cmd.Parameters("@SendFrom").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCalenderData.intSendFrom)
            ' The sub-category code comes from intSubCategoryCode, a field none of the read
            ' methods in this class fill, so it must be set by the caller before saving.
            cmd.Parameters("@SubRelatedCatCode").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCalenderData.intSubCategoryCode)


            Dim da As New SqlDataAdapter(cmd)
            ' Fill is used rather than ExecuteNonQuery because the procedure is expected to return
            ' a result table holding the TEMCode.
            da.Fill(Ds)


            ' Only TEMCode is read from each returned row; every other CalenderData field stays at
            ' its default.
            For Each row As DataRow In Ds.Tables(0).Rows
                Dim ReturnedObj As New Common.CalenderData
                ReturnedObj.intTEMCode = Common.UtilConvertCls.intConvertToInt64(row.Item("TEMCode"))


                ReturnedObjects.Add(ReturnedObj)

            Next


            ' Only the first row counts. If the table is empty, indexing 0 throws, and if its
            ' TEMCode has no value, .Value throws; both land in the catch and the method returns
            ' 0. CInt also throws for a code outside the Integer range.
            Return CInt(ReturnedObjects(0).intTEMCode.Value)

        Catch Ex As Exception
            ErrorHandlercls.WriteError(Ex)
            ' Because the function returns Integer, this Nothing becomes 0, so callers should
            ' treat 0 as the failure result.
            Return Nothing
        Finally
            SqlConnection1.Close()


        End Try

    End Function

    ''' <summary>
    ''' Deletes a calendar entry by code through its own procedure, as an overload of
    ''' Sql_Calender_Trans distinguished by taking an Integer instead of a CalenderData.
    ''' </summary>
    Public Shared Sub Sql_Calender_Trans(ByVal TEMCode As Integer)

        Dim SqlConnection1 As New SqlConnection
        SqlConnection1.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim cmd As New SqlCommand
        Dim Ds As New DataSet
        Dim ReturnedObjects As New Common.SerializableList(Of Common.CalenderData)("intTEMCode")

        Try
            SqlConnection1.Open()

            cmd.CommandText = "_Calender_Delete_Item"
            cmd.CommandType = CommandType.StoredProcedure

            cmd.Connection = SqlConnection1

            cmd.Parameters.Add(New SqlParameter("@TEMCode", SqlDbType.Int)).Direction = ParameterDirection.Input

            cmd.Parameters("@TEMCode").Value = Common.UtilConvertCls.objConvertToDBValue(TEMCode)

            ' ExecuteNonQuery is enough here since no result set is read; the number of affected
            ' rows is discarded.
            cmd.ExecuteNonQuery()


        Catch Ex As Exception
            ' Errors are logged and swallowed, and as a Sub this method gives the caller no way to
            ' learn that the delete failed.
            ErrorHandlercls.WriteError(Ex)

        Finally
            SqlConnection1.Close()


        End Try

    End Sub

    ''' <summary>
    ''' Loads a user's calendar entries and a new-message count, with the meaning of the result
    ''' depending on opr. Only the value "All" returns mapped entries; any other value returns an
    ''' empty list and only sets NoOfMsgs. The ByRef NoOfMsgs is a String, so the Long count is
    ''' converted implicitly to text.
    ''' </summary>
    Public Shared Function Sql_Calender_Get_All_By_UserCode(ByVal intMyUserCode As Integer, ByVal opr As String, ByRef NoOfMsgs As String) As Common.SerializableList(Of CalenderData)


        Dim SqlConnection1 As New SqlConnection
        SqlConnection1.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim cmd As New SqlCommand
        Dim Ds As New DataSet
        Dim ReturnedObjects As New Common.SerializableList(Of Common.CalenderData)("intTEMCode")

        Try
            SqlConnection1.Open()

            cmd.CommandText = "_Calender_Get_All_By_UserCode"
            cmd.CommandType = CommandType.StoredProcedure

            cmd.Connection = SqlConnection1

            cmd.Parameters.Add(New SqlParameter("@UserCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters("@UserCode").Value = Common.UtilConvertCls.objConvertToDBValue(intMyUserCode)


            cmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmd.Parameters("@Opr").Value = Common.UtilConvertCls.objConvertToDBValue(opr)

            cmd.Parameters.Add(New SqlParameter("@MySystemDateTime", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            ' The current local time is sent for the procedure's date comparisons.
            cmd.Parameters("@MySystemDateTime").Value = Common.UtilConvertCls.objConvertToDBValue(Date.Now)


            Dim da As New SqlDataAdapter(cmd)
            da.Fill(Ds)


            ' For "All" the procedure is expected to return two tables, entries first and the
            ' count second; for other values only one table with the count.
            If opr = "All" Then
                For Each row As DataRow In Ds.Tables(0).Rows
                    Dim ReturnedObj As New Common.CalenderData
                    ReturnedObj.intTEMCode = Common.UtilConvertCls.intConvertToInt64(row.Item("TEMCode"))
                    ReturnedObj.intTEMType = Common.UtilConvertCls.intConvertToInt64(row.Item("TEMTypeCode"))
                    ReturnedObj.intTEMCategoryCode = Common.UtilConvertCls.intConvertToInt64(row.Item("TEMCategoryCode"))
                    ReturnedObj.strTitle = Common.UtilConvertCls.strConvertToString(row.Item("TEMSubject"))
                    ReturnedObj.strNote = Common.UtilConvertCls.strConvertToString(row.Item("TEMNote"))

                    ReturnedObj.dtmDueDate = Common.UtilConvertCls.dtmConvertToDateTime(row.Item("TEMDate"))
                    ReturnedObj.tmStart = Common.UtilConvertCls.dtmConvertToDateTime(row.Item("TEMStart"))
                    ReturnedObj.tmEnd = Common.UtilConvertCls.dtmConvertToDateTime(row.Item("TEMEnd"))

                    ReturnedObj.intTEMStatus = Common.UtilConvertCls.intConvertToInt64(row.Item("TEMStatus"))
                    ReturnedObj.strTEMStatus = Common.UtilConvertCls.strConvertToString(row.Item("TEMStatusDesc"))

                    ReturnedObj.intRMD_Dur_Code = Common.UtilConvertCls.intConvertToInt64(row.Item("ReminderDurationCode"))
                    ReturnedObj.intRMD_Dur_Time = Common.UtilConvertCls.intConvertToInt64(row.Item("ReminderDurationTime"))

                    ReturnedObj.intSendTo = Common.UtilConvertCls.intConvertToInt64(row.Item("SendTo"))
                    ReturnedObj.strSendTo = Common.UtilConvertCls.strConvertToString(row.Item("SendToName"))

                    ReturnedObj.intSendFrom = Common.UtilConvertCls.intConvertToInt64(row.Item("SendFrom"))
                    ReturnedObj.strSendFrom = Common.UtilConvertCls.strConvertToString(row.Item("SendFromName"))

                    ReturnedObj.intAllDay = Common.UtilConvertCls.intConvertToInt64(row.Item("TEMAllDay"))

                    ReturnedObj.strTEMTypeDesc = Common.UtilConvertCls.strConvertToString(row.Item("TEMTypeDesc"))
                    ReturnedObj.strTEMCategoryDesc = Common.UtilConvertCls.strConvertToString(row.Item("TEMCategoryDesc"))
                    ReturnedObj.dtmLastUpdateDate = Common.UtilConvertCls.dtmConvertToDateTime(row.Item("LastUpdatedDate"))
                    ReturnedObj.strLastUpdatedBy = Common.UtilConvertCls.strConvertToString(row.Item("LastUpdatedByName"))
                    ReturnedObj.intRelatedCode = UtilConvertCls.intConvertToInt64(row.Item("RelatedCode"))
                    ReturnedObj.int_Cat_RelatedCode = UtilConvertCls.intConvertToInt64(row.Item("RelatedCategoryCode"))
                    ReturnedObj.str_Related_Name = UtilConvertCls.strConvertToString(row.Item("RelatedName"))
                    ReturnedObj.str_Cat_Related_Name = GetRelatedCategoryName(UtilConvertCls.intConvertToInt64(row.Item("RelatedCategoryCode")))
                    ReturnedObjects.Add(ReturnedObj)

                Next
                ' The count is read from the second table; if it has several rows the last one
                ' wins, and if it has none NoOfMsgs keeps the caller's value.
                For Each row As DataRow In Ds.Tables(1).Rows
                    ' .Value throws when the converted count has no value, which sends control to
                    ' the catch and returns Nothing instead of a list.
                    NoOfMsgs = UtilConvertCls.intConvertToInt64(row.Item("newMesgs")).Value
                Next

                Return ReturnedObjects
            Else
                ' In this branch the first table holds the count, so no entries are mapped and the
                ' returned list is empty.
                For Each row As DataRow In Ds.Tables(0).Rows
                    NoOfMsgs = UtilConvertCls.intConvertToInt64(row.Item("newMesgs")).Value
                Next

                ' The returned list is always empty here, so callers using a value other than
                ' "All" should rely only on NoOfMsgs.
                Return ReturnedObjects
            End If

        Catch Ex As Exception
            ErrorHandlercls.WriteError(Ex)
            ' On failure NoOfMsgs may already have been written if the error came after the count
            ' loop, otherwise it keeps the caller's value.
            Return Nothing
        Finally
            SqlConnection1.Close()


        End Try

    End Function
    Public Shared Function Sql_Calender_Get_All_By_FormAndCode(ByVal intMyUserCode As Integer, ByRef NoOfMsgs As String) As Common.SerializableList(Of CalenderData)

        Dim SqlConnection As New SqlConnection
        SqlConnection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim cmd As New SqlCommand
        Dim Ds As New DataSet
        Dim ReturnedObjects As New Common.SerializableList(Of Common.CalenderData)("intTEMCode")

        Try
            cmd.CommandText = "_Calender_Get_By_FormandCode"
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Connection = SqlConnection

            ' The method argument is bound to @TheCode; no operation string or current time is
            ' sent.
            cmd.Parameters.Add(New SqlParameter("@TheCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters("@TheCode").Value = Common.UtilConvertCls.objConvertToDBValue(intMyUserCode)

            Dim da As New SqlDataAdapter(cmd)
            ' Unlike the earlier methods, the connection is opened here just before Fill, so
            ' errors while building the command happen before any connection exists; the Finally
            ' Close still runs safely in that case.
            SqlConnection.Open()
            da.Fill(Ds)


            For Each row As DataRow In Ds.Tables(0).Rows
                Dim ReturnedObj As New Common.CalenderData
                ReturnedObj.intTEMCode = Common.UtilConvertCls.intConvertToInt64(row.Item("TEMCode"))
                ReturnedObj.intTEMType = Common.UtilConvertCls.intConvertToInt64(row.Item("TEMTypeCode"))
                ReturnedObj.intTEMCategoryCode = Common.UtilConvertCls.intConvertToInt64(row.Item("TEMCategoryCode"))
                ReturnedObj.strTitle = Common.UtilConvertCls.strConvertToString(row.Item("TEMSubject"))
                ReturnedObj.strNote = Common.UtilConvertCls.strConvertToString(row.Item("TEMNote"))

                ReturnedObj.dtmDueDate = Common.UtilConvertCls.dtmConvertToDateTime(row.Item("TEMDate"))
                ReturnedObj.tmStart = Common.UtilConvertCls.dtmConvertToDateTime(row.Item("TEMStart"))
                ReturnedObj.tmEnd = Common.UtilConvertCls.dtmConvertToDateTime(row.Item("TEMEnd"))

                ReturnedObj.intTEMStatus = Common.UtilConvertCls.intConvertToInt64(row.Item("TEMStatus"))
                ReturnedObj.strTEMStatus = Common.UtilConvertCls.strConvertToString(row.Item("TEMStatusDesc"))

                ReturnedObj.intRMD_Dur_Code = Common.UtilConvertCls.intConvertToInt64(row.Item("ReminderDurationCode"))
                ReturnedObj.intRMD_Dur_Time = Common.UtilConvertCls.intConvertToInt64(row.Item("ReminderDurationTime"))

                ReturnedObj.intSendTo = Common.UtilConvertCls.intConvertToInt64(row.Item("SendTo"))
                ReturnedObj.intAllDay = Common.UtilConvertCls.intConvertToInt64(row.Item("TEMAllDay"))

                ReturnedObj.strTEMTypeDesc = Common.UtilConvertCls.strConvertToString(row.Item("TEMTypeDesc"))
                ReturnedObj.strTEMCategoryDesc = Common.UtilConvertCls.strConvertToString(row.Item("TEMCategoryDesc"))
                ReturnedObj.dtmLastUpdateDate = Common.UtilConvertCls.dtmConvertToDateTime(row.Item("LastUpdatedDate"))
                ReturnedObj.strLastUpdatedBy = Common.UtilConvertCls.strConvertToString(row.Item("LastUpdatedByName"))
                ReturnedObj.strTEMStatus = Common.UtilConvertCls.strConvertToString(row.Item("StatusName"))
                ReturnedObj.strSendTo = Common.UtilConvertCls.strConvertToString(row.Item("SendToName"))

                ReturnedObj.strmyTimeDesc = Common.UtilConvertCls.strConvertToString(row.Item("myTimeDesc"))


                ReturnedObj.intRelatedCode = UtilConvertCls.intConvertToInt64(row.Item("RelatedCode"))
                ReturnedObj.int_Cat_RelatedCode = UtilConvertCls.intConvertToInt64(row.Item("RelatedCategoryCode"))
                ReturnedObj.str_Related_Name = UtilConvertCls.strConvertToString(row.Item("RelatedName"))
                ReturnedObj.str_Cat_Related_Name = GetRelatedCategoryName(UtilConvertCls.intConvertToInt64(row.Item("RelatedCategoryCode")))
                ReturnedObjects.Add(ReturnedObj)

            Next
            ' The count is read from the second table; with several rows the last value wins, with
            ' none NoOfMsgs is left as passed in.
            For Each row As DataRow In Ds.Tables(1).Rows
                NoOfMsgs = UtilConvertCls.intConvertToInt64(row.Item("newMesgs")).Value
            Next

            ' The result list and NoOfMsgs are both set only if both tables are read without
            ' error.
            Return ReturnedObjects

        Catch Ex As Exception
            ErrorHandlercls.WriteError(Ex)
            Return Nothing
        Finally
            SqlConnection.Close()


        End Try

    End Function

    ''' <summary>
    ''' Loads lookup entries for the calendar screens, chosen by the operation string, and returns
    ''' them as LookupData items.
    ''' </summary>
    Public Shared Function Sql_Calender_Lookup(ByVal objSendCourtTypeData As Common.LookupData) As Common.SerializableList(Of LookupData)

        Dim SqlConnection1 As New SqlConnection
        SqlConnection1.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim cmd As New SqlCommand
        Dim Ds As New DataSet
        ' The lookup list is constructed with the id and text field names as arguments, the two
        ' fields filled below.
        Dim ReturnedObjects As New Common.SerializableList(Of Common.LookupData)("intLookupId", "strLookupText")

        Try
            SqlConnection1.Open()

            cmd.CommandText = "_Calender_Lookups_Operations"
            cmd.CommandType = CommandType.StoredProcedure

            cmd.Connection = SqlConnection1

            cmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            ' Only strOpr is read from the argument object; its other fields have no effect on the
            ' query.
            cmd.Parameters("@Opr").Value = Common.UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.strOpr)

            Dim da As New SqlDataAdapter(cmd)
            da.Fill(Ds)


            For Each row As DataRow In Ds.Tables(0).Rows
                Dim ReturnedObj As New Common.LookupData
                ReturnedObj.intLookupId = Common.UtilConvertCls.intConvertToInt64(row.Item("intLookupId"))
                ReturnedObj.strLookupText = Common.UtilConvertCls.strConvertToString(row.Item("strLookupText"))
                ' The extra value is taken from a ReminderDuration column, so every lookup the
                ' procedure returns for any operation must include that column or row.Item throws
                ' and the method returns Nothing.
                ReturnedObj.objLookupExtraValue = Common.UtilConvertCls.strConvertToString(row.Item("ReminderDuration"))
                ReturnedObjects.Add(ReturnedObj)

            Next
            Return ReturnedObjects

        Catch Ex As Exception
            ErrorHandlercls.WriteError(Ex)
            Return Nothing
        Finally
            SqlConnection1.Close()
        End Try

    End Function

    ''' <summary>
    ''' Returns either one set of event counters or full event rows for a related record, depending
    ''' on Opr. With "Summary_Numbers" each row becomes a CalenderData holding only the seven
    ''' counter fields; any other Opr maps full entries like the search methods.
    ''' </summary>
    Public Shared Function sql_Calender_Get_Summary_opr(ByVal Related_Code As Long?, ByVal Category_Code As Common.Globals.RelatedCategory, ByVal Opr As String, ByVal User_Code As Long?) As Common.SerializableList(Of Common.CalenderData)
        Dim SqlConnection As New SqlConnection
        SqlConnection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim cmd As New SqlCommand
        Dim Ds As New DataSet
        Dim ReturnedObjects As New Common.SerializableList(Of Common.CalenderData)("intTEMCode")

        Try
            cmd.CommandText = "_Calender_Get_Summary"
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Connection = SqlConnection

            cmd.Parameters.Add(New SqlParameter("@RelatedCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@RelatedCategoryCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@UserCode", SqlDbType.Int)).Direction = ParameterDirection.Input

            cmd.Parameters("@RelatedCode").Value = Common.UtilConvertCls.objConvertToDBValue(Related_Code)
            ' The category is an enum from Common.Globals passed through objConvertToDBValue like
            ' the other values; its underlying number is what the procedure receives.
            cmd.Parameters("@RelatedCategoryCode").Value = Common.UtilConvertCls.objConvertToDBValue(Category_Code)

            cmd.Parameters("@opr").Value = Common.UtilConvertCls.objConvertToDBValue(Opr)
            cmd.Parameters("@UserCode").Value = Common.UtilConvertCls.objConvertToDBValue(User_Code)

            Dim da As New SqlDataAdapter(cmd)
            ' The connection is opened only after the command is fully built, as in
            ' Sql_Calender_Get_All_By_FormAndCode.
            SqlConnection.Open()
            da.Fill(Ds)

            ' The exact string "Summary_Numbers" selects the counter branch; any other value,
            ' including Nothing, takes the full-row branch.
            If Opr = "Summary_Numbers" Then
                For Each row As DataRow In Ds.Tables(0).Rows
                    Dim ReturnedObj As New Common.CalenderData

                    ' In this branch intTEMCode and all descriptive fields stay unset, so these
                    ' objects carry only the totals, status counts and today/week/month counts.
                    ReturnedObj.intAll_All = UtilConvertCls.intConvertToInt64(row.Item("Events_Totals"))
                    ReturnedObj.intAll_New = UtilConvertCls.intConvertToInt64(row.Item("Events_New"))
                    ReturnedObj.intAll_inProg = UtilConvertCls.intConvertToInt64(row.Item("Events_InProgress"))
                    ReturnedObj.intAll_Complete = UtilConvertCls.intConvertToInt64(row.Item("Events_Completed"))

                    ReturnedObj.intUP_Today = UtilConvertCls.intConvertToInt64(row.Item("Events_Today"))
                    ReturnedObj.intUP_Week = UtilConvertCls.intConvertToInt64(row.Item("Events_Week"))
                    ReturnedObj.intUP_Month = UtilConvertCls.intConvertToInt64(row.Item("Events_Month"))

                    ReturnedObjects.Add(ReturnedObj)
                Next
            Else
                ' The full-row branch reads SendFrom and SendToName like
                ' Sql_Calender_Get_All_By_UserCode but does not read StatusName, so strTEMStatus
                ' keeps TEMStatusDesc.
                For Each row As DataRow In Ds.Tables(0).Rows

                    Dim ReturnedObj As New Common.CalenderData
                    ReturnedObj.intTEMCode = UtilConvertCls.intConvertToInt64(row.Item("TEMCode"))
                    ReturnedObj.intTEMType = UtilConvertCls.intConvertToInt64(row.Item("TEMTypeCode"))
                    ReturnedObj.intTEMCategoryCode = UtilConvertCls.intConvertToInt64(row.Item("TEMCategoryCode"))
                    ReturnedObj.strTitle = UtilConvertCls.strConvertToString(row.Item("TEMSubject"))
                    ReturnedObj.strNote = UtilConvertCls.strConvertToString(row.Item("TEMNote"))

                    ReturnedObj.dtmDueDate = UtilConvertCls.dtmConvertToDateTime(row.Item("TEMDate"))
                    ReturnedObj.tmStart = UtilConvertCls.dtmConvertToDateTime(row.Item("TEMStart"))
                    ReturnedObj.tmEnd = UtilConvertCls.dtmConvertToDateTime(row.Item("TEMEnd"))

                    ReturnedObj.intTEMStatus = UtilConvertCls.intConvertToInt64(row.Item("TEMStatus"))
                    ReturnedObj.strTEMStatus = UtilConvertCls.strConvertToString(row.Item("TEMStatusDesc"))

                    ReturnedObj.intRMD_Dur_Code = UtilConvertCls.intConvertToInt64(row.Item("ReminderDurationCode"))
                    ReturnedObj.intRMD_Dur_Time = UtilConvertCls.intConvertToInt64(row.Item("ReminderDurationTime"))

                    ReturnedObj.intSendTo = UtilConvertCls.intConvertToInt64(row.Item("SendTo"))
                    ReturnedObj.strSendTo = UtilConvertCls.strConvertToString(row.Item("SendToName"))

                    ReturnedObj.intSendFrom = UtilConvertCls.intConvertToInt64(row.Item("SendFrom"))
                    ReturnedObj.strSendFrom = UtilConvertCls.strConvertToString(row.Item("SendFromName"))

                    ReturnedObj.intAllDay = UtilConvertCls.intConvertToInt64(row.Item("TEMAllDay"))

                    ReturnedObj.strTEMTypeDesc = UtilConvertCls.strConvertToString(row.Item("TEMTypeDesc"))
                    ReturnedObj.strTEMCategoryDesc = UtilConvertCls.strConvertToString(row.Item("TEMCategoryDesc"))
                    ReturnedObj.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(row.Item("LastUpdatedDate"))
                    ReturnedObj.strLastUpdatedBy = UtilConvertCls.strConvertToString(row.Item("LastUpdatedByName"))

                    ReturnedObj.intRelatedCode = UtilConvertCls.intConvertToInt64(row.Item("RelatedCode"))
                    ReturnedObj.int_Cat_RelatedCode = UtilConvertCls.intConvertToInt64(row.Item("RelatedCategoryCode"))
                    ReturnedObj.str_Related_Name = UtilConvertCls.strConvertToString(row.Item("RelatedName"))
                    ReturnedObj.str_Cat_Related_Name = GetRelatedCategoryName(UtilConvertCls.intConvertToInt64(row.Item("RelatedCategoryCode")))

                    ' myTimeDesc is read last here; the procedure must supply it for this branch
                    ' or the row lookup throws and the method returns Nothing.
                    ReturnedObj.strmyTimeDesc = Common.UtilConvertCls.strConvertToString(row.Item("myTimeDesc"))
                    ReturnedObjects.Add(ReturnedObj)

                Next

            End If

            ' Both branches return the same list type, so a caller must know which Opr it sent to
            ' tell counter objects from entry objects.
            Return ReturnedObjects

        Catch Ex As Exception
            ' Logs through the fully qualified Common.ErrorHandlercls, the same handler the other
            ' methods reach through the Common import, and returns Nothing.
            Common.ErrorHandlercls.WriteError(Ex)
            Return Nothing
        Finally
            SqlConnection.Close()

        End Try
    End Function

End Class
