' Reads and writes custom fields through three stored procedures. Field definitions per case type
' go through _Custom_Ctype_Operations, values per case go through _Case_Custom_Field_Operations,
' and all values of one case are read through _Case_Get_Custom. The standalone methods fill
' parameters first, open their own connection just before executing, and close it in Finally. The
' value writer also has a form that runs on the caller's command, connection and transaction, so
' several writes can commit or roll back together.
Imports System.Data.SqlClient
Imports Common

Public Class Ctype_CustomFieldCls

    ''' <summary>
    ''' strOpr selects the operation on case-type field definitions, and every definition field is
    ''' sent. Each returned row becomes a new object, including the procedure's strMessage as
    ''' strError and the last updater's name.
    ''' </summary>
    Public Shared Function Sql_Ctype_CustomField_Trans(ByVal objSendCaseType_CustomField_Data As CaseType_CustomField_Data) As SerializableList(Of CaseType_CustomField_Data)
        Dim objReceiveCaseType_CustomField_Data As CaseType_CustomField_Data
        Dim Cnn As New SqlConnection
        Cnn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim Cmd As New SqlCommand
        Dim da As SqlDataAdapter
        Dim ds As New DataSet
        Dim dtb As New SerializableList(Of CaseType_CustomField_Data)("intCourtTypeCode", "intCaseCode")
        Try
            Cmd.CommandText = "_Custom_Ctype_Operations"
            Cmd.CommandType = CommandType.StoredProcedure
            Cmd.Connection = Cnn
            Cmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            Cmd.Parameters.Add(New SqlParameter("@TheCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            Cmd.Parameters.Add(New SqlParameter("@Ctype_Code", SqlDbType.Int)).Direction = ParameterDirection.Input
            Cmd.Parameters.Add(New SqlParameter("@TheName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            Cmd.Parameters.Add(New SqlParameter("@TheType", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            Cmd.Parameters.Add(New SqlParameter("@IsSearchable", SqlDbType.Bit)).Direction = ParameterDirection.Input
            Cmd.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            Cmd.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            Cmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCaseType_CustomField_Data.strOpr)
            Cmd.Parameters("@TheCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseType_CustomField_Data.intTheCode)
            Cmd.Parameters("@Ctype_Code").Value = UtilConvertCls.objConvertToDBValue(objSendCaseType_CustomField_Data.intCaseTypeCode)
            Cmd.Parameters("@TheName").Value = UtilConvertCls.objConvertToDBValue(objSendCaseType_CustomField_Data.strTheName)
            Cmd.Parameters("@TheType").Value = UtilConvertCls.objConvertToDBValue(objSendCaseType_CustomField_Data.intTheType)
            Cmd.Parameters("@IsSearchable").Value = UtilConvertCls.objConvertToDBValue(objSendCaseType_CustomField_Data.IsSearchable)
            Cmd.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendCaseType_CustomField_Data.intLastUpdatedBy)
            Cmd.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendCaseType_CustomField_Data.dtmLastUpdateDate)

            ' Opened after the parameters are built but still inside Try, so an open failure is
            ' logged and returns Nothing rather than throwing.
            Cnn.Open()
            da = New SqlDataAdapter(Cmd)
            ' Cnn is already open, so Fill leaves it open and the Finally block closes it.
            da.Fill(ds)


            Dim MyRow As DataRow
            ' Only the first result table is read. For any operation, each row must contain all
            ' eight columns read below, or the lookup throws and the whole call returns Nothing.
            For Each MyRow In ds.Tables(0).Rows
                objReceiveCaseType_CustomField_Data = New CaseType_CustomField_Data
                objReceiveCaseType_CustomField_Data.intTheCode = UtilConvertCls.intConvertToInt64(MyRow("TheCode"))
                objReceiveCaseType_CustomField_Data.intCaseTypeCode = UtilConvertCls.intConvertToInt64(MyRow("Ctype_Code"))
                objReceiveCaseType_CustomField_Data.IsSearchable = UtilConvertCls.intConvertToInt64(MyRow("IsSearchable"))
                objReceiveCaseType_CustomField_Data.strTheName = UtilConvertCls.strConvertToString(MyRow("TheName"))
                objReceiveCaseType_CustomField_Data.intTheType = UtilConvertCls.intConvertToInt64(MyRow("TheType"))

                objReceiveCaseType_CustomField_Data.strError = UtilConvertCls.strConvertToString(MyRow("strMessage"))
                objReceiveCaseType_CustomField_Data.strLastUpdatedBy = UtilConvertCls.strConvertToString(MyRow("LastUpdatedByName"))
                objReceiveCaseType_CustomField_Data.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(MyRow("LastUpdatedDate"))
                dtb.Add(objReceiveCaseType_CustomField_Data)
            Next

            Return dtb

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            ' Nothing signals failure, while zero returned rows give an empty list. Callers need
            ' to check for both.
            Return Nothing
        Finally
            Cnn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Writes one custom field value for a case on its own connection. It returns no result, and a
    ''' failure is only logged, so the caller cannot tell whether the write happened.
    ''' </summary>
    Public Shared Sub Sql_CustomField_Trans(ByVal objSendCase_CustomField_Data As Case_CustomField_Data)
        Dim Cnn As New SqlConnection
        Cnn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim Cmd As New SqlCommand
        Dim da As SqlDataAdapter
        Dim ds As New DataSet
        Dim dtb As New SerializableList(Of Case_CustomField_Data)("intCourtTypeCode", "intCaseCode")
        Try
            Cmd.CommandText = "_Case_Custom_Field_Operations"
            Cmd.CommandType = CommandType.StoredProcedure
            Cmd.Connection = Cnn
            Cmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            Cmd.Parameters.Add(New SqlParameter("@TheCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            Cmd.Parameters.Add(New SqlParameter("@Ctype_Code", SqlDbType.Int)).Direction = ParameterDirection.Input
            Cmd.Parameters.Add(New SqlParameter("@TheValue", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            Cmd.Parameters.Add(New SqlParameter("@CaseCode", SqlDbType.Int)).Direction = ParameterDirection.Input

            ' strOpr selects the procedure's operation. The value travels as text whatever the
            ' field's type, while the field, case type and case are identified by integer codes.
            Cmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCase_CustomField_Data.strOpr)
            Cmd.Parameters("@TheCode").Value = UtilConvertCls.objConvertToDBValue(objSendCase_CustomField_Data.intTheCode)
            Cmd.Parameters("@Ctype_Code").Value = UtilConvertCls.objConvertToDBValue(objSendCase_CustomField_Data.intCaseTypeCode)
            Cmd.Parameters("@TheValue").Value = UtilConvertCls.objConvertToDBValue(objSendCase_CustomField_Data.strTheValue)
            Cmd.Parameters("@CaseCode").Value = UtilConvertCls.objConvertToDBValue(objSendCase_CustomField_Data.intCaseCode)
            ' Opened only after the parameters are set, and inside Try, so an open failure is
            ' logged like any other error.
            Cnn.Open()
            ' Any result set the procedure returns is discarded.
            Cmd.ExecuteNonQuery()
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        Finally
            Cnn.Close()
        End Try

    End Sub


    ''' <summary>
    ''' Returns every custom value stored for the case in intCaseCode; no other field of the
    ''' argument is read. Each row also carries the field name alongside the field, case-type and
    ''' case codes.
    ''' </summary>
    Public Shared Function Sql_CustomField_Data_Get(ByVal objSendCase_CustomField_Data As Case_CustomField_Data) As SerializableList(Of Case_CustomField_Data)
        Dim objReceiveCase_CustomField_Data As Case_CustomField_Data
        Dim Cnn As New SqlConnection
        Cnn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim Cmd As New SqlCommand
        Dim da As SqlDataAdapter
        Dim ds As New DataSet
        Dim dtb As New SerializableList(Of Case_CustomField_Data)("intCourtTypeCode", "intCaseCode")
        Try
            Cmd.CommandText = "_Case_Get_Custom"
            Cmd.CommandType = CommandType.StoredProcedure
            Cmd.Connection = Cnn

            Cmd.Parameters.Add(New SqlParameter("@CaseCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            Cmd.Parameters("@CaseCode").Value = UtilConvertCls.objConvertToDBValue(objSendCase_CustomField_Data.intCaseCode)

            Cnn.Open()
            da = New SqlDataAdapter(Cmd)
            ' Only the first result table is read, and each row must hold the five columns below,
            ' or the call returns Nothing.
            da.Fill(ds)

            Dim MyRow As DataRow
            For Each MyRow In ds.Tables(0).Rows
                objReceiveCase_CustomField_Data = New Case_CustomField_Data
                objReceiveCase_CustomField_Data.intTheCode = UtilConvertCls.intConvertToInt64(MyRow("TheCode"))
                objReceiveCase_CustomField_Data.intCaseTypeCode = UtilConvertCls.intConvertToInt64(MyRow("Ctype_Code"))
                objReceiveCase_CustomField_Data.strTheValue = UtilConvertCls.strConvertToString(MyRow("TheValue"))
                objReceiveCase_CustomField_Data.intCaseCode = UtilConvertCls.intConvertToInt64(MyRow("CaseCode"))
                objReceiveCase_CustomField_Data.strTheName = UtilConvertCls.strConvertToString(MyRow("TheName"))
                dtb.Add(objReceiveCase_CustomField_Data)
            Next

            Return dtb

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            ' As with the other list method, Nothing means failure, and an empty list means the
            ' case has no stored values.
            Return Nothing
        Finally
            Cnn.Close()
        End Try
    End Function

    ''' <summary>
    ''' This overload does not assign the command's Connection or Transaction, so the caller must
    ''' set both beforehand. It returns 1 on success and 0 on failure. On failure it has already
    ''' rolled back the caller's transaction and closed the caller's connection, so the caller must
    ''' stop rather than commit or run more commands.
    ''' </summary>
    Public Shared Function Sql_CustomField_Trans(ByVal objSendCaseData As Case_CustomField_Data, ByVal SQLCon As SqlConnection, ByVal SQLCmd As SqlCommand, ByVal MyTransaction As SqlTransaction) As Integer

        Try
            ' The command is shared with other steps of the same transaction, so parameters left
            ' by an earlier use are cleared and not sent with this call.
            SQLCmd.Parameters.Clear()
            SQLCmd.CommandText = "_Case_Custom_Field_Operations"
            SQLCmd.CommandType = CommandType.StoredProcedure
            SQLCmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@TheCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@Ctype_Code", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@TheValue", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@CaseCode", SqlDbType.Int)).Direction = ParameterDirection.Input

            SQLCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.strOpr)
            SQLCmd.Parameters("@TheCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intTheCode)
            SQLCmd.Parameters("@Ctype_Code").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intCaseTypeCode)
            SQLCmd.Parameters("@TheValue").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.strTheValue)
            SQLCmd.Parameters("@CaseCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intCaseCode)
            ' Runs inside the caller's transaction, so nothing written here is final until the
            ' caller commits.
            SQLCmd.ExecuteNonQuery()
            ' A 1 means this step succeeded and the transaction is still open for further steps.
            Return 1

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            ' Rollback runs inside Catch. If it throws itself, that exception reaches the caller
            ' instead of the 0 result.
            MyTransaction.Rollback()
            ' This closes the caller's connection too, so after a 0 result none of the shared
            ' objects can continue the work.
            SQLCon.Close()
            Return 0
        End Try

    End Function

End Class
