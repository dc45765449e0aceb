' Reads and writes hourly rate records through the stored procedure _Rate_Operations.
' Sql_Rate_Trans sends every field of a RateData, including its strOpr value, then maps each row
' of the first returned table back into RateData objects with a per-row message. Sql_Rate_Lookup
' calls the same procedure with only @Opr set and the other parameters null, and turns the rows
' into LookupData id and text pairs with the rate per hour as an extra value. Both fill a DataSet
' through SqlDataAdapter on a fresh connection and return Nothing after logging any exception.
Imports System.Data.SqlClient
Imports Common


Public Class RateCls



    ''' <summary>
    ''' Returns the rows of the first result table as RateData, or an empty list when that table has
    ''' no rows. If the procedure returns no table at all, Tables(0) throws and the method returns
    ''' Nothing.
    ''' </summary>
    Public Shared Function Sql_Rate_Trans(ByVal objSendRateData As RateData) As SerializableList(Of RateData)

        Dim conn As New SqlConnection


        conn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString


        Dim cmd As New SqlCommand







        Dim dsPack2 As New DataSet




        ' The list is built with the names of four RateData properties.
        Dim lstPack As New SerializableList(Of RateData)(New String() {"intRateCode", "intActive", "strRateName", "strError"})


        Try

            ' Because the connection is already open, SqlDataAdapter.Fill leaves it open, so the
            ' Close in Finally is what releases it.
            conn.Open()
            cmd.CommandText = "_Rate_Operations"
            cmd.CommandType = CommandType.StoredProcedure

            cmd.Connection = conn


            cmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@RateCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@RateName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@RatePerHour", SqlDbType.Decimal)).Direction = ParameterDirection.Input

            cmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendRateData.strOpr)
            cmd.Parameters("@RateCode").Value = UtilConvertCls.objConvertToDBValue(objSendRateData.intRateCode)
            cmd.Parameters("@RateName").Value = UtilConvertCls.objConvertToDBValue(objSendRateData.strRateName)
            cmd.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(objSendRateData.intActive)
            cmd.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendRateData.intCreatedBy)
            cmd.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendRateData.intLastUpdatedBy)
            ' dtmLastUpdateDate is sent as @LastUpdatedDate; the object and procedure names
            ' differ.
            cmd.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendRateData.dtmLastUpdateDate)
            cmd.Parameters("@RatePerHour").Value = UtilConvertCls.objConvertToDBValue(objSendRateData.dblRatePerHour)
            Dim da2 As New SqlDataAdapter(cmd)
            ' Fill loads every result set as a separate table, but only Tables(0) is read below.
            da2.Fill(dsPack2)
            For Each dr As DataRow In dsPack2.Tables(0).Rows
                Dim obj As New RateData
                obj.intRateCode = UtilConvertCls.intConvertToInt64(dr("RateCode"))
                obj.intActive = UtilConvertCls.intConvertToInt64(dr("Active"))
                obj.strRateName = UtilConvertCls.strConvertToString(dr("RateName"))
                obj.dblRatePerHour = UtilConvertCls.strConvertToString(dr("RatePerHour"))

                ' The procedure's strMessage column becomes strError on each returned row.
                obj.strError = UtilConvertCls.strConvertToString(dr("strMessage"))
                ' The returned record carries the updater's name in strLastUpdatedBy, while the
                ' request sends the numeric intLastUpdatedBy.
                obj.strLastUpdatedBy = UtilConvertCls.strConvertToString(dr("LastUpdatedByName"))
                obj.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(dr("LastUpdatedDate"))


                lstPack.Add(obj)
            Next
            Return lstPack


        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            conn.Close()
        End Try
    End Function
#Region "Lookup"
    ''' <summary>
    ''' Builds a lookup list from _Rate_Operations using only the strOpr of the given LookupData.
    ''' Any exception is logged and gives Nothing.
    ''' </summary>
    Public Shared Function Sql_Rate_Lookup(ByVal objSendCourtTypeData As LookupData) As SerializableList(Of LookupData)

        Dim conn As New SqlConnection


        conn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString


        Dim cmd As New SqlCommand







        Dim dsPack2 As New DataSet




        Dim lstPack As New SerializableList(Of LookupData)(New String() {"intLookupId", "strLookupText"})


        Try

            conn.Open()
            cmd.CommandText = "_Rate_Operations"
            cmd.CommandType = CommandType.StoredProcedure

            cmd.Connection = conn


            ' All eight parameters are declared to match Sql_Rate_Trans, so any change to the
            ' procedure's parameter list must be made in both methods.
            cmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@RateCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@RateName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@RatePerHour", SqlDbType.Decimal)).Direction = ParameterDirection.Input

            cmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.strOpr)
            ' Every parameter except @Opr is set to DBNull, passed through objConvertToDBValue
            ' like the others.
            cmd.Parameters("@RateCode").Value = UtilConvertCls.objConvertToDBValue(System.DBNull.Value)
            cmd.Parameters("@RateName").Value = UtilConvertCls.objConvertToDBValue(System.DBNull.Value)
            cmd.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(System.DBNull.Value)
            cmd.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(System.DBNull.Value)
            cmd.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(System.DBNull.Value)
            cmd.Parameters("@RatePerHour").Value = UtilConvertCls.objConvertToDBValue(System.DBNull.Value)
            cmd.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(System.DBNull.Value)

            Dim da2 As New SqlDataAdapter(cmd)
            da2.Fill(dsPack2)
            For Each dr As DataRow In dsPack2.Tables(0).Rows
                Dim obj As New LookupData
                ' The result must contain columns named intLookupId, strLookupText and
                ' RatePerHour; if one is missing, the indexer throws and the method returns
                ' Nothing.
                obj.intLookupId = UtilConvertCls.intConvertToInt64(dr("intLookupId"))
                obj.strLookupText = UtilConvertCls.strConvertToString(dr("strLookupText"))
                ' The rate per hour travels in objLookupExtraValue after passing through
                ' UtilConvertCls.dtmConvertToDouble.
                obj.objLookupExtraValue = UtilConvertCls.dtmConvertToDouble(dr("RatePerHour"))


                lstPack.Add(obj)
            Next
            Return lstPack


        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            ' Close runs on both success and failure, because Fill did not close the connection it
            ' found open.
            conn.Close()
        End Try
    End Function
#End Region
End Class
