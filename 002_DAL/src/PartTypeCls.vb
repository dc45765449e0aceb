' Runs party-type stored procedures against the connection string held in
' GlobalCls.objLicenseAndFearturs and maps the first result set into typed lists. Each of the
' three shared functions follows the same path: build a SqlCommand with eight input parameters,
' copy values from the request object, fill a DataSet through a SqlDataAdapter, then turn each row
' of Tables(0) into a new data object. The @Opr string chooses what the procedure does. Two
' functions call _PartyType_Operations and one calls _PartyTypeDefinition_Operations. Any
' exception is logged through ErrorHandlercls and turns into a Nothing result, and the connection
' is closed in Finally on every path.
Imports Common
Imports System.Data.SqlClient
Imports System.Data
Imports System.Data.SqlDbType

''' <summary>
''' Has no instance state, so the functions can be called in any order; each one opens and closes
''' its own connection per call.
''' </summary>
Public Class PartTypeCls
    ''' <summary>
    ''' Sends the whole PartyTypeData request to _PartyType_Operations, with court type as the extra
    ''' key, and returns one PartyTypeData per result row. An empty list means the procedure
    ''' returned no rows, while Nothing means the call failed.
    ''' </summary>
    Public Shared Function Sql_PartyType_Trans(ByVal objSendPartyTypeData As PartyTypeData) As SerializableList(Of PartyTypeData)
        Dim objConnection As New SqlConnection
        ' The connection string is read on every call, so a change to the global settings takes
        ' effect on the next call.
        objConnection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString

        Dim objCommand As New SqlCommand
        Dim objDataSet As New DataSet
        Dim objOutPutList As New SerializableList(Of PartyTypeData)(New String() {"intCP_Type_Code", "intActive", "strCP_Type_Name", "strError"})
        Try
            objConnection.Open()
            ' The connection is already open before the command is built. Fill therefore leaves it
            ' open, and the Finally block is what closes it.
            objCommand.CommandText = "_PartyType_Operations"
            objCommand.CommandType = CommandType.StoredProcedure
            objCommand.Connection = objConnection
            ' Every parameter is declared before any value is assigned, because the assignments
            ' below look parameters up by name and fail on a name that was not added. NVarChar
            ' parameters get no explicit size, so SqlClient infers the size from each value.
            objCommand.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@P_Type_Code", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@P_Type_Name", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@CourtType", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input


            ' All eight parameters are set on every call whatever @Opr holds, so the procedure
            ' always receives the full parameter list. Each one is filled from the matching field
            ' of the request object.
            objCommand.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendPartyTypeData.strOpr)
            objCommand.Parameters("@P_Type_Code").Value = UtilConvertCls.objConvertToDBValue(objSendPartyTypeData.intP_Type_Code)
            objCommand.Parameters("@P_Type_Name").Value = UtilConvertCls.objConvertToDBValue(objSendPartyTypeData.strP_Type_Name)
            objCommand.Parameters("@CourtType").Value = UtilConvertCls.objConvertToDBValue(objSendPartyTypeData.intCourtTypeCode)
            objCommand.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(objSendPartyTypeData.intActive)
            objCommand.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendPartyTypeData.intCreatedBy)
            objCommand.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendPartyTypeData.intLastUpdatedBy)
            objCommand.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendPartyTypeData.dtmLastUpdateDate)
            Dim objAdapter As New SqlDataAdapter(objCommand)
            ' Fill creates one DataTable per result set. If the procedure returns no result set,
            ' Tables(0) throws, and the call returns Nothing through the Catch block.
            objAdapter.Fill(objDataSet)
            For Each objRow As DataRow In objDataSet.Tables(0).Rows
                Dim objPartyTyResultData As New PartyTypeData
                ' Every listed column must be present in the result set, or the row indexer throws
                ' and the whole call returns Nothing. Integer columns are converted with
                ' intConvertToInt64, and strMessage is copied into strError on each row.
                objPartyTyResultData.intP_Type_Code = UtilConvertCls.intConvertToInt64(objRow("P_Type_Code"))
                objPartyTyResultData.intActive = UtilConvertCls.intConvertToInt64(objRow("Active"))
                objPartyTyResultData.strP_Type_Name = UtilConvertCls.strConvertToString(objRow("P_Type_Name"))
                objPartyTyResultData.intCourtTypeCode = UtilConvertCls.intConvertToInt64(objRow("CourtType"))
                objPartyTyResultData.strError = UtilConvertCls.strConvertToString(objRow("strMessage"))
                objPartyTyResultData.strLastUpdatedBy = UtilConvertCls.strConvertToString(objRow("LastUpdatedByName"))
                objPartyTyResultData.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(objRow("LastUpdatedDate"))
                objOutPutList.Add(objPartyTyResultData)
            Next
            ' Rows are added in the order the procedure returns them.
            Return objOutPutList
        Catch ex As Exception
            ' Failures are reported to the caller only as Nothing; the exception detail goes to
            ' ErrorHandlercls alone.
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            ' Close also runs when the failure happened before or during Open, and closing an
            ' unopened connection does not throw.
            objConnection.Close()
        End Try
    End Function
    Public Shared Function Sql_PartyType_Definition_Trans(ByVal objSendPartyTypeData As PartyTypeData) As SerializableList(Of PartyTypeData)
        Dim objConnection As New SqlConnection
        objConnection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString

        Dim objCommand As New SqlCommand
        Dim objDataSet As New DataSet
        Dim objOutPutList As New SerializableList(Of PartyTypeData)(New String() {"intCP_Type_Code", "intActive", "strCP_Type_Name", "strError"})
        Try

            ' Unlike the other two functions, the connection stays closed while the command is
            ' prepared and is opened just before Fill.
            objCommand.CommandText = "_PartyTypeDefinition_Operations"
            objCommand.CommandType = CommandType.StoredProcedure
            objCommand.Connection = objConnection
            objCommand.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@P_Type_Code", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@P_Type_Name", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@SideCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input


            objCommand.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendPartyTypeData.strOpr)
            objCommand.Parameters("@P_Type_Code").Value = UtilConvertCls.objConvertToDBValue(objSendPartyTypeData.intP_Type_Code)
            objCommand.Parameters("@P_Type_Name").Value = UtilConvertCls.objConvertToDBValue(objSendPartyTypeData.strP_Type_Name)
            ' intSideCode takes the slot that intCourtTypeCode fills in Sql_PartyType_Trans, and
            ' the result rows are read back into the same field.
            objCommand.Parameters("@SideCode").Value = UtilConvertCls.objConvertToDBValue(objSendPartyTypeData.intSideCode)
            objCommand.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(objSendPartyTypeData.intActive)
            objCommand.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendPartyTypeData.intCreatedBy)
            objCommand.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendPartyTypeData.intLastUpdatedBy)
            objCommand.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendPartyTypeData.dtmLastUpdateDate)
            ' With the connection opened here, an exception thrown while the parameters are being
            ' built never opens it, and Finally closes it either way.
            objConnection.Open()
            Dim objAdapter As New SqlDataAdapter(objCommand)
            objAdapter.Fill(objDataSet)
            For Each objRow As DataRow In objDataSet.Tables(0).Rows
                Dim objPartyTyResultData As New PartyTypeData
                objPartyTyResultData.intP_Type_Code = UtilConvertCls.intConvertToInt64(objRow("P_Type_Code"))
                objPartyTyResultData.intActive = UtilConvertCls.intConvertToInt64(objRow("Active"))
                objPartyTyResultData.strP_Type_Name = UtilConvertCls.strConvertToString(objRow("P_Type_Name"))
                ' The result set must contain a SideCode column rather than CourtType, so the row
                ' mapping is tied to this procedure's output.
                objPartyTyResultData.intSideCode = UtilConvertCls.intConvertToInt64(objRow("SideCode"))
                objPartyTyResultData.strError = UtilConvertCls.strConvertToString(objRow("strMessage"))
                objPartyTyResultData.strLastUpdatedBy = UtilConvertCls.strConvertToString(objRow("LastUpdatedByName"))
                objPartyTyResultData.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(objRow("LastUpdatedDate"))
                objOutPutList.Add(objPartyTyResultData)
            Next
            Return objOutPutList
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            objConnection.Close()
        End Try
    End Function
    Public Shared Function Sql_PartyType_Lookup(ByVal objSendCourtTypeData As LookupData) As SerializableList(Of LookupData)
        Dim objConnection As New SqlConnection
        objConnection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString

        Dim objCommand As New SqlCommand
        Dim objDataSet As New DataSet
        ' The list is built for LookupData and given only the two lookup field names.
        Dim objOutPutList As New SerializableList(Of LookupData)(New String() {"intLookupId", "strLookupText"})
        Try
            objConnection.Open()
            objCommand.CommandText = "_PartyType_Operations"
            objCommand.CommandType = CommandType.StoredProcedure
            objCommand.Connection = objConnection
            objCommand.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@P_Type_Code", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@P_Type_Name", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@CourtType", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Bit)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Bit)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input


            objCommand.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.strOpr)
            ' DBNull.Value is used rather than leaving the value unset, because a SqlParameter
            ' whose Value is Nothing is not sent at all. The procedure would then see the
            ' parameter as missing instead of NULL.
            objCommand.Parameters("@P_Type_Code").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            objCommand.Parameters("@P_Type_Name").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            ' intFirstParam is the only filter the lookup applies. For example, a value of 3 here
            ' sends @CourtType = 3, and @Opr chooses the lookup branch.
            objCommand.Parameters("@CourtType").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.intFirstParam)
            objCommand.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            objCommand.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            objCommand.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            objCommand.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            Dim objAdapter As New SqlDataAdapter(objCommand)
            objAdapter.Fill(objDataSet)
            ' Each row yields one LookupData holding just intLookupId and strLookupText. The
            ' procedure must return columns with exactly those names, or the call returns Nothing.
            For Each objRow As DataRow In objDataSet.Tables(0).Rows
                Dim objPartyTyResultData As New LookupData
                objPartyTyResultData.intLookupId = UtilConvertCls.intConvertToInt64(objRow("intLookupId"))
                objPartyTyResultData.strLookupText = UtilConvertCls.strConvertToString(objRow("strLookupText"))
                objOutPutList.Add(objPartyTyResultData)
            Next
            Return objOutPutList
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            objConnection.Close()
        End Try
    End Function
End Class
