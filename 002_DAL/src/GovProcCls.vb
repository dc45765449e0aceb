' Wraps the _GovProc_Operations stored procedure for two uses. Sql_GovProc_Trans passes a full
' GovProcData with any strOpr and maps every row of the first result set back into GovProcData.
' Sql_GovProc_Lookup calls the same procedure with only an operation and a department code, and
' reads rows as id/text LookupData pairs. Both methods open a connection per call and close it in
' Finally. Both log any exception through ErrorHandlercls and then return Nothing.
Imports System.Data.SqlClient
Imports Common

Public Class GovProcCls


    ''' <summary>
    ''' The first result set is read for every strOpr. So each operation must return a table with
    ''' the GovProcCode, DepartmentCode, GovProcName, strMessage, LastUpdatedByName and
    ''' LastUpdatedDate columns. A missing table or column throws, and the method then returns
    ''' Nothing.
    ''' </summary>
    Public Shared Function Sql_GovProc_Trans(ByVal objSendGovProcData As GovProcData) As SerializableList(Of GovProcData)


        Dim objConnection As New SqlConnection
        objConnection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim objCommand As New SqlCommand
        Dim MyDataSet As New DataSet
        Dim objSendReturnedGovProcDataList As New SerializableList(Of GovProcData)(New String() {"intCLocationCode", "intActive", "strCLocationName", "strError"})

        Try
            objConnection.Open()
            With objCommand

                .CommandText = "_GovProc_Operations"
                .CommandType = CommandType.StoredProcedure
                .Connection = objConnection


                ' @CreatedBy and @LastUpdatedBy take user codes from the input. The rows read back
                ' carry the updater only as LastUpdatedByName, which is stored in
                ' strLastUpdatedBy.
                .Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlParameter("@DepartmentCode", SqlDbType.Int)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlParameter("@GovProcCode", SqlDbType.Int)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlParameter("@GovProcName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input

                .Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendGovProcData.strOpr)
                .Parameters("@DepartmentCode").Value = UtilConvertCls.objConvertToDBValue(objSendGovProcData.intDepartmentCode)
                .Parameters("@GovProcCode").Value = UtilConvertCls.objConvertToDBValue(objSendGovProcData.intGovProcCode)
                .Parameters("@GovProcName").Value = UtilConvertCls.objConvertToDBValue(objSendGovProcData.strGovProcName)
                .Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendGovProcData.intCreatedBy)
                .Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendGovProcData.intLastUpdatedBy)
                .Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendGovProcData.dtmLastUpdateDate)

                Dim da As New SqlDataAdapter(objCommand)
                da.Fill(MyDataSet)
                For Each row As DataRow In MyDataSet.Tables(0).Rows
                    Dim objSendReturnedGovProcData As New GovProcData
                    objSendReturnedGovProcData.intGovProcCode = UtilConvertCls.intConvertToInt64(row.Item("GovProcCode"))
                    objSendReturnedGovProcData.intDepartmentCode = UtilConvertCls.intConvertToInt64(row.Item("DepartmentCode"))
                    objSendReturnedGovProcData.strGovProcName = UtilConvertCls.strConvertToString(row.Item("GovProcName"))
                    ' strMessage is copied from each row. A message from the procedure therefore
                    ' arrives attached to every returned item, not as a separate status value.
                    objSendReturnedGovProcData.strError = UtilConvertCls.strConvertToString(row.Item("strMessage"))
                    objSendReturnedGovProcData.strLastUpdatedBy = UtilConvertCls.strConvertToString(row.Item("LastUpdatedByName"))
                    objSendReturnedGovProcData.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(row.Item("LastUpdatedDate"))
                    objSendReturnedGovProcDataList.Add(objSendReturnedGovProcData)
                Next
            End With

            ' The list is empty when the procedure returns a result set with no rows. Nothing
            ' comes only from the Catch.
            Return objSendReturnedGovProcDataList


        Catch ex As Exception
            ' The exception is logged and swallowed. Callers see Nothing, not an exception.
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            objConnection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Shares the stored procedure with Sql_GovProc_Trans. strOpr must name an operation whose
    ''' first result set has intLookupId and strLookupText columns. intFirstParam is sent as the
    ''' department code.
    ''' </summary>
    Public Shared Function Sql_GovProc_Lookup(ByVal objSendCourtTypeData As LookupData) As SerializableList(Of LookupData)

        Dim objConnection As New SqlConnection
        objConnection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim objCommand As New SqlCommand
        Dim MyDataSet As New DataSet
        Dim objSendReturnedLookupDataList As New SerializableList(Of LookupData)(New String() {"intLookupId", "strLookupText"})

        Try
            objConnection.Open()
            With objCommand

                .CommandText = "_GovProc_Operations"
                .CommandType = CommandType.StoredProcedure
                .Connection = objConnection


                ' The same seven parameters as in Sql_GovProc_Trans are declared, but only @Opr
                ' and @DepartmentCode carry caller data.
                .Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlParameter("@DepartmentCode", SqlDbType.Int)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlParameter("@GovProcCode", SqlDbType.Int)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlParameter("@GovProcName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Bit)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Bit)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input


                .Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.strOpr)
                .Parameters("@DepartmentCode").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.intFirstParam)
                ' The five remaining parameters are given DBNull on every call, so the procedure
                ' receives no code, name, user or date from this method.
                .Parameters("@GovProcCode").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
                .Parameters("@GovProcName").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
                .Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
                .Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
                .Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)

                Dim da As New SqlDataAdapter(objCommand)
                da.Fill(MyDataSet)
                For Each row As DataRow In MyDataSet.Tables(0).Rows
                    Dim objSendReturnedLookupData As New LookupData
                    objSendReturnedLookupData.intLookupId = UtilConvertCls.intConvertToInt64(row.Item("intLookupId"))
                    objSendReturnedLookupData.strLookupText = UtilConvertCls.strConvertToString(row.Item("strLookupText"))
                    objSendReturnedLookupDataList.Add(objSendReturnedLookupData)
                Next
            End With

            ' An empty list means the lookup operation matched no rows.
            Return objSendReturnedLookupDataList


        Catch ex As Exception
            ' Failure handling matches Sql_GovProc_Trans: the exception is logged and Nothing is
            ' returned.
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            objConnection.Close()
        End Try
    End Function


End Class
