' Searches log entries through the _Log_Operations stored procedure and maps each row of its first
' result set into LogData. The caller's LogData supplies the operation, a date range, a user code
' from intCreatedBy and a category from intLogCategory. Each result carries page, description,
' link, old and new data, category name and user name. The connection lives for one call, and
' exceptions are logged and turned into Nothing.
Imports System.Data.SqlClient
Imports Common

Public Class LogCls

    Dim dateIsnull As Date = Convert.ToDateTime("01/01/1901")


#Region "Search"
    Public Shared Function Sql_LOG_Search(ByVal objLogData As LogData) As SerializableList(Of LogData)

        Dim objConnection As New SqlConnection
        objConnection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim objCommand As New SqlCommand
        Dim MyDataSet As New DataSet
        Dim objSendReturnedLogDataList As New SerializableList(Of LogData)({"intLogCode"})
        Try
            objConnection.Open()

            With objCommand

                .CommandText = "_Log_Operations"
                .CommandType = CommandType.StoredProcedure
                .Connection = objConnection


                .Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlParameter("@UserCode", SqlDbType.Int)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlParameter("@dateFrom", SqlDbType.DateTime)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlParameter("@dateTo", SqlDbType.DateTime)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlParameter("@CategoryCode", SqlDbType.Int)).Direction = ParameterDirection.Input

                .Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objLogData.strOpr)
                ' dtmFromDate and dtmToDate are passed through unchanged. Any handling of the
                ' range bounds is left to the procedure.
                .Parameters("@dateFrom").Value = UtilConvertCls.objConvertToDBValue(objLogData.dtmFromDate)
                .Parameters("@dateTo").Value = UtilConvertCls.objConvertToDBValue(objLogData.dtmToDate)

                .Parameters("@UserCode").Value = UtilConvertCls.objConvertToDBValue(objLogData.intCreatedBy)
                .Parameters("@CategoryCode").Value = UtilConvertCls.objConvertToDBValue(objLogData.intLogCategory)


                Dim da As New SqlDataAdapter(objCommand)
                da.Fill(MyDataSet)
                For Each row As DataRow In MyDataSet.Tables(0).Rows
                    Dim objSendReturnedLogData As New LogData
                    objSendReturnedLogData.intLogCode = UtilConvertCls.intConvertToInt64(row.Item("ACode"))
                    objSendReturnedLogData.strPageName = UtilConvertCls.strConvertToString(row.Item("APage"))
                    objSendReturnedLogData.strLogDesc = UtilConvertCls.strConvertToString(row.Item("ADesc"))
                    objSendReturnedLogData.strLogLink = UtilConvertCls.strConvertToString(row.Item("ALinkCode"))

                    ' The row's creator and creation date go into intLastUpdatedBy and
                    ' dtmLastUpdatedDate, so code that reads search results must look in those
                    ' fields.
                    objSendReturnedLogData.intLastUpdatedBy = UtilConvertCls.intConvertToInt64(row.Item("ACreatedBy"))
                    objSendReturnedLogData.dtmLastUpdatedDate = UtilConvertCls.dtmConvertToDateTime(row.Item("ACreatedDate"))
                    objSendReturnedLogData.intLogCategory = UtilConvertCls.intConvertToInt64(row.Item("ACategory"))
                    objSendReturnedLogData.strLogCategoryDesc = UtilConvertCls.strConvertToString(row.Item("CategoryName"))

                    objSendReturnedLogData.strUserName = UtilConvertCls.strConvertToString(row.Item("username"))

                    ' ANewData and AOldData are carried as plain strings in whatever form the
                    ' procedure returns them.
                    objSendReturnedLogData.NewData = UtilConvertCls.strConvertToString(row.Item("ANewData"))
                    objSendReturnedLogData.OldData = UtilConvertCls.strConvertToString(row.Item("AOldData"))


                    objSendReturnedLogDataList.Add(objSendReturnedLogData)
                Next
                ' The list is returned from inside the With and Try blocks, and the Finally block
                ' still closes the connection. An empty list means no log rows matched.
                Return objSendReturnedLogDataList
            End With

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            objConnection.Close()
        End Try

    End Function

#End Region

End Class
