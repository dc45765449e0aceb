' Both functions run the stored procedure "_Agency_Operations", and the caller's strOpr value,
' sent as @Opr, selects what the procedure does. Sql_Agency_Trans sends every agency field and
' turns each row of the first result table into an AgencyData. Sql_Agency_Lookup sends only the
' operation, with all other parameters null, and turns each row into an id and text pair. Each
' call opens its own connection from GlobalCls.objLicenseAndFearturs.ConnString and closes it in
' Finally. Any exception is logged and the function returns Nothing, so callers must tell Nothing
' apart from an empty list.
Imports System.Data.SqlClient
Imports Common


Public Class AgencyCls

    ''' <summary>
    ''' Returns one AgencyData per row of the first result set. A message the procedure reports in
    ''' its strMessage column comes back in strError on each row, not as an exception.
    ''' </summary>
    Public Shared Function Sql_Agency_Trans(objSendAgencyData As AgencyData) As SerializableList(Of AgencyData)

        Dim Cmd As SqlCommand
        Dim Con As New SqlConnection
        Con.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString

        Dim Com As New SqlCommand
        Dim da As SqlDataAdapter
        Dim ds As New DataSet
        Dim objReceiveAgencyDataList As New SerializableList(Of AgencyData)("intCAgencyCode", "intActive", "strCAgencyName", "strError")
        Try

            ' If Open throws, the Catch still logs the error and returns Nothing, and Finally
            ' still calls Close on the unopened connection.
            Con.Open()
            Cmd = Com
            Cmd.CommandText = "_Agency_Operations"
            Cmd.CommandType = CommandType.StoredProcedure


            Cmd.Connection = Con
            ' These parameter names must match the procedure's own. No size is set for the
            ' NVarChar parameters, so SqlClient infers it from the assigned value.
            Cmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            Cmd.Parameters.Add(New SqlParameter("@AgencyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            Cmd.Parameters.Add(New SqlParameter("@AgencyName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            Cmd.Parameters.Add(New SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            Cmd.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            Cmd.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            Cmd.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input

            ' Every field is sent whatever the operation is, and the procedure decides from @Opr
            ' which fields it uses. Each value goes through objConvertToDBValue before binding.
            Cmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendAgencyData.strOpr)
            Cmd.Parameters("@AgencyCode").Value = UtilConvertCls.objConvertToDBValue(objSendAgencyData.intAgencyCode)
            Cmd.Parameters("@AgencyName").Value = UtilConvertCls.objConvertToDBValue(objSendAgencyData.strAgencyName)
            Cmd.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(objSendAgencyData.intActive)
            Cmd.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendAgencyData.intCreatedBy)
            Cmd.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendAgencyData.intLastUpdatedBy)
            Cmd.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendAgencyData.dtmLastUpdateDate)

            da = New SqlDataAdapter(Cmd)
            ' Fill executes the procedure. If it returns no result set, Tables(0) throws, and the
            ' call ends in the Catch with Nothing.
            da.Fill(ds)

            For Each dr As DataRow In ds.Tables(0).Rows
                Dim objReceiveAgencyData = New AgencyData()
                ' Each column read below must exist in the result, or dr(...) throws and the whole
                ' call returns Nothing rather than a partial list.
                objReceiveAgencyData.intAgencyCode = UtilConvertCls.intConvertToInt64(dr("AgencyCode"))
                objReceiveAgencyData.intActive = UtilConvertCls.intConvertToInt64(dr("Active"))
                objReceiveAgencyData.strAgencyName = UtilConvertCls.strConvertToString(dr("AgencyName"))
                ' The error text is copied onto every returned row, so callers can read it from
                ' any element.
                objReceiveAgencyData.strError = UtilConvertCls.strConvertToString(dr("strMessage"))
                objReceiveAgencyData.strLastUpdatedBy = UtilConvertCls.strConvertToString(dr("LastUpdatedByName"))
                objReceiveAgencyData.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(dr("LastUpdatedDate"))
                objReceiveAgencyDataList.Add(objReceiveAgencyData)
            Next

            ' A result table with zero rows yields an empty list, not Nothing.
            Sql_Agency_Trans = objReceiveAgencyDataList

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            ' Nothing is the only failure signal returned, and the exception details go only to
            ' ErrorHandlercls.
            Sql_Agency_Trans = Nothing
        Finally
            Con.Close()
        End Try


    End Function

    ''' <summary>
    ''' Only strOpr is read from the argument, so the operation alone decides which lookup rows come
    ''' back.
    ''' </summary>
    Public Shared Function Sql_Agency_Lookup(objSendCourtTypeData As LookupData) As SerializableList(Of LookupData)

        Dim Cmd As SqlCommand
        Dim Con As New SqlConnection
        Con.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString

        Dim Com As New SqlCommand
        Dim da As SqlDataAdapter
        Dim ds As New DataSet
        Dim objReceiveCourtTypeDataList As New SerializableList(Of LookupData)("intLookupId", "strLookupText")
        Dim objReceiveCourtTypeData As LookupData
        Try

            Con.Open()
            Cmd = Com
            Cmd.CommandText = "_Agency_Operations"
            Cmd.CommandType = CommandType.StoredProcedure


            Cmd.Connection = Con
            Cmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            Cmd.Parameters.Add(New SqlParameter("@AgencyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            Cmd.Parameters.Add(New SqlParameter("@AgencyName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            Cmd.Parameters.Add(New SqlParameter("@CourtNoOfAppearance", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            Cmd.Parameters.Add(New SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            Cmd.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Bit)).Direction = ParameterDirection.Input
            Cmd.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Bit)).Direction = ParameterDirection.Input
            Cmd.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input

            Cmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.strOpr)
            ' All parameters except @Opr get DBNull.Value, passed through the same converter as in
            ' Sql_Agency_Trans.
            Cmd.Parameters("@AgencyCode").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            Cmd.Parameters("@AgencyName").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            Cmd.Parameters("@CourtNoOfAppearance").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            Cmd.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            Cmd.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            Cmd.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            Cmd.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)

            da = New SqlDataAdapter(Cmd)
            da.Fill(ds)

            ' Each row must carry intLookupId and strLookupText columns. For example, two returned
            ' rows give a list of two LookupData items in result order.
            For Each dr As DataRow In ds.Tables(0).Rows
                objReceiveCourtTypeData = New LookupData
                objReceiveCourtTypeData.intLookupId = UtilConvertCls.intConvertToInt64(dr("intLookupId"))
                objReceiveCourtTypeData.strLookupText = UtilConvertCls.strConvertToString(dr("strLookupText"))
                objReceiveCourtTypeDataList.Add(objReceiveCourtTypeData)
            Next

            Sql_Agency_Lookup = objReceiveCourtTypeDataList

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Sql_Agency_Lookup = Nothing
        Finally
            ' The connection is closed on both the success path and the failure path, so no
            ' connection stays open after the call returns.
            Con.Close()
        End Try


    End Function

End Class
