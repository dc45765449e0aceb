' Calls the _Location_Operations stored procedure and turns its first result table into
' serializable lists of data objects. Both methods follow the same steps: open a connection from
' the global connection string, declare every procedure parameter, fill a DataSet, map each row to
' a new object, and close the connection in Finally. The caller's strOpr picks the operation. The
' transaction method forwards every location field, while the lookup method sends nulls for all
' but the operation. On any exception both log it and return Nothing, so a failed call differs
' from an empty list.
Imports System.Data.SqlClient
Imports Common

Public Class CLocationCls

    ''' <summary>
    ''' Forwards every field of the sent object and maps each returned row to a new CLocationData;
    ''' the sent object is only read. A result with zero rows gives an empty list, not Nothing.
    ''' </summary>
    Public Shared Function Sql_Clocation_Trans(ByVal objSendCLocationData As CLocationData) As SerializableList(Of CLocationData)
        Dim objReceiveCLocationData As CLocationData
        Dim Cnn As New SqlConnection
        ' Read on every call, so a connection string changed at runtime through the global
        ' settings object applies from the next call.
        Cnn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim Cmd As New SqlCommand
        Dim da As SqlDataAdapter
        Dim ds As New DataSet
        Dim dtb As New SerializableList(Of CLocationData)("intCLocationCode", "intActive", "strCLocationName", "strError")
        Try
            ' Opening inside Try means a failed connection is logged and reported as Nothing
            ' instead of being thrown to the caller.
            Cnn.Open()
            Cmd.CommandText = "_Location_Operations"
            Cmd.CommandType = CommandType.StoredProcedure
            Cmd.Connection = Cnn
            ' All seven parameters are declared whatever the operation, and values are assigned by
            ' name below, so the procedure always receives the full set.
            Cmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            Cmd.Parameters.Add(New SqlParameter("@LocationCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            Cmd.Parameters.Add(New SqlParameter("@LocationName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            Cmd.Parameters.Add(New SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            Cmd.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            Cmd.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            Cmd.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            Cmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCLocationData.strOpr)
            Cmd.Parameters("@LocationCode").Value = UtilConvertCls.objConvertToDBValue(objSendCLocationData.intCLocationCode)
            Cmd.Parameters("@LocationName").Value = UtilConvertCls.objConvertToDBValue(objSendCLocationData.strCLocationName)
            Cmd.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(objSendCLocationData.intActive)
            Cmd.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendCLocationData.intCreatedBy)
            Cmd.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendCLocationData.intLastUpdatedBy)
            Cmd.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendCLocationData.dtmLastUpdateDate)
            da = New SqlDataAdapter(Cmd)
            ' Cnn is already open, so Fill leaves it open afterwards and the Finally block closes
            ' it.
            da.Fill(ds)

            Dim MyRow As DataRow
            ' Only the first result table is read. If the procedure returns no result set,
            ' Tables(0) throws and the method returns Nothing.
            For Each MyRow In ds.Tables(0).Rows
                objReceiveCLocationData = New CLocationData
                objReceiveCLocationData.intCLocationCode = UtilConvertCls.intConvertToInt64(MyRow("LocationCode"))
                objReceiveCLocationData.intActive = UtilConvertCls.intConvertToInt64(MyRow("Active"))
                objReceiveCLocationData.strCLocationName = UtilConvertCls.strConvertToString(MyRow("LocationName"))

                ' Each returned row must carry a strMessage column and the other columns read
                ' here. For any operation, one missing column makes the row lookup throw, and the
                ' whole call returns Nothing.
                objReceiveCLocationData.strError = UtilConvertCls.strConvertToString(MyRow("strMessage"))
                objReceiveCLocationData.strLastUpdatedBy = UtilConvertCls.strConvertToString(MyRow("LastUpdatedByName"))
                objReceiveCLocationData.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(MyRow("LastUpdatedDate"))
                dtb.Add(objReceiveCLocationData)
            Next

            Return dtb

        Catch ex As Exception
            ' The exception is logged and swallowed, and any rows already added are discarded. The
            ' caller sees Nothing, never a partial list.
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            Cnn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Asks the same procedure for id and text pairs. Only strOpr comes from the argument, and each
    ''' returned row must carry intLookupId and strLookupText columns.
    ''' </summary>
    Public Shared Function Sql_Ctype_Lookup(ByVal objSendCourtTypeData As LookupData) As SerializableList(Of LookupData)
        Dim objReceiveLookupData As LookupData
        Dim cnn As New SqlConnection
        cnn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim cm As New SqlCommand
        Dim da As SqlDataAdapter
        Dim ds As New DataSet
        Dim dtb As New SerializableList(Of LookupData)("intLookupId", "strLookupText")

        Try
            cnn.Open()
            cm.CommandText = "_Location_Operations"
            cm.CommandType = CommandType.StoredProcedure
            cm.Connection = cnn
            cm.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cm.Parameters.Add(New SqlParameter("@LocationCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            cm.Parameters.Add(New SqlParameter("@LocationName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cm.Parameters.Add(New SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            cm.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Bit)).Direction = ParameterDirection.Input
            cm.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Bit)).Direction = ParameterDirection.Input
            cm.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            cm.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.strOpr)
            ' Every value except the operation is sent as null, so the chosen operation has to
            ' work without location fields.
            cm.Parameters("@LocationCode").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            cm.Parameters("@LocationName").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            cm.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            cm.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            cm.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            cm.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            da = New SqlDataAdapter(cm)
            da.Fill(ds)


            Dim MyRow As DataRow
            ' These column names differ from those the transaction method reads, so the operation
            ' in strOpr decides which shape the first table must have.
            For Each MyRow In ds.Tables(0).Rows
                objReceiveLookupData = New LookupData
                objReceiveLookupData.intLookupId = UtilConvertCls.intConvertToInt64(MyRow("intLookupId"))
                objReceiveLookupData.strLookupText = UtilConvertCls.strConvertToString(MyRow("strLookupText"))
                dtb.Add(objReceiveLookupData)
            Next

            Return dtb

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            cnn.Close()
        End Try
    End Function

End Class
