Imports System.Data.SqlClient
Imports Common

''' <summary>
''' A case's status history over the _CaseStatusProgress_Operations procedure.
''' </summary>
Public Class CaseStatusProgressCls

    ''' <summary>
    ''' Runs the operation named by strOpr and returns the rows the procedure sends back, or Nothing
    ''' after logging an error.
    ''' </summary>
    Public Shared Function Sql_StatusProgress_Trans(ByVal objSendData As CaseStatusProgressData) As SerializableList(Of CaseStatusProgressData)
        Dim oConn As New SqlConnection
        oConn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim sqlCmd As New SqlCommand
        Dim dsData As New DataSet
        Dim lstData As New SerializableList(Of CaseStatusProgressData)("intCaseCode", "intCaseStatusCode", "strCaseStatusName", "dtmCaseStatusDate")
        Try
            oConn.Open()
            sqlCmd.CommandText = "_CaseStatusProgress_Operations"
            sqlCmd.CommandType = CommandType.StoredProcedure
            sqlCmd.Connection = oConn
            sqlCmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Value = UtilConvertCls.objConvertToDBValue(objSendData.strOpr)
            sqlCmd.Parameters.Add(New SqlParameter("@CaseCode", SqlDbType.Int)).Value = UtilConvertCls.objConvertToDBValue(objSendData.intCaseCode)
            sqlCmd.Parameters.Add(New SqlParameter("@CaseStatusCode", SqlDbType.Int)).Value = UtilConvertCls.objConvertToDBValue(objSendData.intCaseStatusCode)
            sqlCmd.Parameters.Add(New SqlParameter("@CaseStatusDate", SqlDbType.DateTime)).Value = UtilConvertCls.objConvertToDBValue(objSendData.dtmCaseStatusDate)
            sqlCmd.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Int)).Value = UtilConvertCls.objConvertToDBValue(objSendData.intCreatedBy)
            sqlCmd.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Value = UtilConvertCls.objConvertToDBValue(objSendData.intLastUpdatedBy)

            Dim da As New SqlDataAdapter(sqlCmd)
            da.Fill(dsData)
            If dsData.Tables.Count > 0 Then
                For Each dr As DataRow In dsData.Tables(0).Rows
                    Dim objData As New CaseStatusProgressData
                    objData.intCaseCode = UtilConvertCls.intConvertToInt64(dr("CaseCode"))
                    objData.intCaseStatusCode = UtilConvertCls.intConvertToInt64(dr("CaseStatusCode"))
                    objData.strCaseStatusName = UtilConvertCls.strConvertToString(dr("CaseStatusName"))
                    objData.dtmCaseStatusDate = UtilConvertCls.dtmConvertToDateTime(dr("CaseStatusDate"))
                    lstData.Add(objData)
                Next
            End If
            Return lstData
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            oConn.Close()
        End Try
    End Function
End Class
