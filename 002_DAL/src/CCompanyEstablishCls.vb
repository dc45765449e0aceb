' Runs the _CompanyEstablish_Operations stored procedure on SQL Server and turns its first result
' set into a list of typed objects. Sql_CCompanyEstablish_Trans sends every field of the given
' record, with strOpr choosing the operation, and maps each returned row to a
' CCompanyEstablishData. Sql_Ctype_Lookup sends only strOpr and maps rows to id/text LookupData
' pairs. Each call opens its own connection from GlobalCls.objLicenseAndFearturs.ConnString and
' closes it in Finally, so calls share no connection state. Any exception is logged and gives
' Nothing, while a successful call with no rows gives an empty list.
Imports Common
Imports System.Data.SqlClient

Public Class CCompanyEstablishCls

#Region " CCompanyEstablish SQL Server code"


    ''' <summary>
    ''' Sends one record to the procedure and returns whatever rows it sends back, each with its
    ''' message in strError. Callers must check for Nothing, which signals a logged failure rather
    ''' than zero rows.
    ''' </summary>
    Public Shared Function Sql_CCompanyEstablish_Trans(ByVal objSendCCompanyEstablishData As CCompanyEstablishData) As SerializableList(Of CCompanyEstablishData)

        Dim cn As New SqlConnection()
        cn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString

        Dim cmCommand As New SqlCommand
        Dim dsCommand As New DataSet


        ' The list is built with four names, each a property set in the loop below;
        ' strLastUpdatedBy and dtmLastUpdateDate are also set per row but are not named here.
        Dim returnArray As New SerializableList(Of CCompanyEstablishData)("intCCompanyEstablishCode", "intActive", "strCCompanyEstablishName", "strError")

        Try
            cn.Open()

            cmCommand.CommandText = "_CompanyEstablish_Operations"
            cmCommand.CommandType = CommandType.StoredProcedure

            cmCommand.Connection = cn

            ' Parameters are added first and filled by name afterwards, and assigning to a name
            ' that was never added would throw. The NVarChar parameters have no size, so their
            ' size follows the value assigned.
            cmCommand.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmCommand.Parameters.Add(New SqlParameter("@CompanyEstablishCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmCommand.Parameters.Add(New SqlParameter("@CompanyEstablishName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmCommand.Parameters.Add(New SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            cmCommand.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmCommand.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmCommand.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input

            cmCommand.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCCompanyEstablishData.strOpr)
            cmCommand.Parameters("@CompanyEstablishCode").Value = UtilConvertCls.objConvertToDBValue(objSendCCompanyEstablishData.intCCompanyEstablishCode)
            cmCommand.Parameters("@CompanyEstablishName").Value = UtilConvertCls.objConvertToDBValue(objSendCCompanyEstablishData.strCCompanyEstablishName)
            cmCommand.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(objSendCCompanyEstablishData.intActive)
            cmCommand.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendCCompanyEstablishData.intCreatedBy)
            cmCommand.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendCCompanyEstablishData.intLastUpdatedBy)
            cmCommand.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendCCompanyEstablishData.dtmLastUpdateDate)

            ' The connection is already open, so Fill leaves it open and only the Finally block
            ' closes it.
            Dim daCommand As New SqlDataAdapter(cmCommand)
            daCommand.Fill(dsCommand)

            ' Only the first result table is read, and if the procedure returns no result set,
            ' Tables(0) throws and the method returns Nothing. Each row becomes one object, and
            ' every column named below must be present or the indexer throws.
            For Each rowIndex As DataRow In dsCommand.Tables(0).Rows
                Dim objCCompanyEstablishData As New CCompanyEstablishData
                objCCompanyEstablishData.intCCompanyEstablishCode = UtilConvertCls.intConvertToInt64(rowIndex("CompanyEstablishCode"))
                objCCompanyEstablishData.intActive = UtilConvertCls.intConvertToInt64(rowIndex("Active"))
                objCCompanyEstablishData.strCCompanyEstablishName = UtilConvertCls.strConvertToString(rowIndex("CompanyEstablishName"))
                ' The procedure's strMessage column is copied into strError for the caller.
                objCCompanyEstablishData.strError = UtilConvertCls.strConvertToString(rowIndex("strMessage"))

                objCCompanyEstablishData.strLastUpdatedBy = UtilConvertCls.strConvertToString(rowIndex("LastUpdatedByName"))
                objCCompanyEstablishData.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(rowIndex("LastUpdatedDate"))

                returnArray.Add(objCCompanyEstablishData)
            Next

            Return returnArray
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            ' Runs on success and failure alike, even when Open itself failed, since Close on an
            ' unopened connection does nothing.
            cn.Close()
        End Try

    End Function


    ''' <summary>
    ''' Asks the same procedure for lookup pairs. Only strOpr is read from the argument, so the
    ''' operation code alone decides which rows come back, each mapped to intLookupId and
    ''' strLookupText.
    ''' </summary>
    Public Shared Function Sql_Ctype_Lookup(ByVal objSendCourtTypeData As LookupData) As SerializableList(Of LookupData)

        Dim cn As New SqlConnection()
        cn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString

        Dim cmCommand As New SqlCommand
        Dim dsCommand As New DataSet

        Dim returnArray As New SerializableList(Of LookupData)("intLookupId", "strLookupText")

        Try
            cn.Open()

            cmCommand.CommandText = "_CompanyEstablish_Operations"
            cmCommand.CommandType = CommandType.StoredProcedure
            cmCommand.Connection = cn

            cmCommand.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmCommand.Parameters.Add(New SqlParameter("@CompanyEstablishCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmCommand.Parameters.Add(New SqlParameter("@CompanyEstablishName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmCommand.Parameters.Add(New SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            cmCommand.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Bit)).Direction = ParameterDirection.Input
            cmCommand.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Bit)).Direction = ParameterDirection.Input
            cmCommand.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input

            cmCommand.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.strOpr)
            ' Every parameter but @Opr gets DBNull.Value through objConvertToDBValue, so the
            ' procedure sees no record fields and can branch only on the operation code.
            cmCommand.Parameters("@CompanyEstablishCode").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            cmCommand.Parameters("@CompanyEstablishName").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            cmCommand.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            cmCommand.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            cmCommand.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            cmCommand.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)

            Dim daCommand As New SqlDataAdapter(cmCommand)
            daCommand.Fill(dsCommand)

            ' As in the method above, a missing first table or a missing intLookupId or
            ' strLookupText column throws and yields Nothing, and an empty table yields an empty
            ' list.
            For Each rowIndex As DataRow In dsCommand.Tables(0).Rows
                Dim objCourtTypeData As New LookupData

                objCourtTypeData.intLookupId = UtilConvertCls.intConvertToInt64(rowIndex("intLookupId"))
                objCourtTypeData.strLookupText = UtilConvertCls.strConvertToString(rowIndex("strLookupText"))

                returnArray.Add(objCourtTypeData)
            Next

            Return returnArray
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            cn.Close()
        End Try

    End Function


#End Region

End Class
