' Wraps the _CompanyType_Operations stored procedure. One method sends a full company-type record
' and gets back typed rows, and the other sends just an operation code and gets back id/text pairs
' for lookups. Both build the same seven-parameter command, fill a DataSet through a
' SqlDataAdapter and copy each row of the first table into a new object appended to a
' SerializableList. Connections are opened per call from
' GlobalCls.objLicenseAndFearturs.ConnString and closed in Finally. Failures go to
' ErrorHandlercls.WriteError and reach the caller only as a Nothing result.
Imports Common
Imports System.Data.SqlClient

Public Class CCompanyTypeCls

#Region " CCompanyType SQL Server code"


    ''' <summary>
    ''' The procedure decides from strOpr what to do with the record, and this method only forwards
    ''' the fields and maps back the resulting rows. Two returned rows give a two-item list, and
    ''' zero rows give an empty one.
    ''' </summary>
    Public Shared Function Sql_CCompanyType_Trans(ByVal objSendCCompanyTypeData As CCompanyTypeData) As SerializableList(Of CCompanyTypeData)

        Dim cn As New SqlConnection()
        cn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString

        Dim cmCommand As New SqlCommand
        Dim dsCommand As New DataSet


        ' Of the six properties filled per row, only these four names are passed to the list's
        ' constructor.
        Dim returnArray As New SerializableList(Of CCompanyTypeData)("intCCompanyTypeCode", "intActive", "strCCompanyTypeName", "strError")

        Try
            cn.Open()

            cmCommand.CommandText = "_CompanyType_Operations"
            cmCommand.CommandType = CommandType.StoredProcedure

            cmCommand.Connection = cn

            ' Each parameter is declared here before any value is set, because the
            ' Parameters(name) lookups below need it to exist.
            cmCommand.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmCommand.Parameters.Add(New SqlParameter("@CompanyTypeCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmCommand.Parameters.Add(New SqlParameter("@CompanyTypeName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmCommand.Parameters.Add(New SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            cmCommand.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmCommand.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmCommand.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input

            ' Every field goes through objConvertToDBValue before being sent, so all seven values
            ' get the same conversion.
            cmCommand.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCCompanyTypeData.strOpr)
            cmCommand.Parameters("@CompanyTypeCode").Value = UtilConvertCls.objConvertToDBValue(objSendCCompanyTypeData.intCCompanyTypeCode)
            cmCommand.Parameters("@CompanyTypeName").Value = UtilConvertCls.objConvertToDBValue(objSendCCompanyTypeData.strCCompanyTypeName)
            cmCommand.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(objSendCCompanyTypeData.intActive)
            cmCommand.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendCCompanyTypeData.intCreatedBy)
            cmCommand.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendCCompanyTypeData.intLastUpdatedBy)
            cmCommand.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendCCompanyTypeData.dtmLastUpdateDate)

            Dim daCommand As New SqlDataAdapter(cmCommand)
            ' Fill runs the procedure, and because the connection was opened above, it stays open
            ' afterwards until Finally.
            daCommand.Fill(dsCommand)

            ' A procedure call that returns no result set makes Tables(0) throw, which ends in the
            ' Catch, and a row lacking any column read below does the same.
            For Each rowIndex As DataRow In dsCommand.Tables(0).Rows
                Dim objCCompanyTypeData As New CCompanyTypeData

                objCCompanyTypeData.intCCompanyTypeCode = UtilConvertCls.intConvertToInt64(rowIndex("CompanyTypeCode"))
                objCCompanyTypeData.intActive = UtilConvertCls.intConvertToInt64(rowIndex("Active"))
                objCCompanyTypeData.strCCompanyTypeName = UtilConvertCls.strConvertToString(rowIndex("CompanyTypeName"))
                ' The procedure's strMessage column is its only channel for a per-row message, and
                ' it lands in strError.
                objCCompanyTypeData.strError = UtilConvertCls.strConvertToString(rowIndex("strMessage"))

                objCCompanyTypeData.strLastUpdatedBy = UtilConvertCls.strConvertToString(rowIndex("LastUpdatedByName"))
                objCCompanyTypeData.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(rowIndex("LastUpdatedDate"))

                returnArray.Add(objCCompanyTypeData)
            Next

            Return returnArray
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            ' Close is harmless if Open had failed, so this releases whatever was opened on every
            ' path.
            cn.Close()
        End Try

    End Function


    ''' <summary>
    ''' Returns id/text pairs from _CompanyType_Operations for whatever operation strOpr names, and
    ''' no other field of the argument is read.
    ''' </summary>
    Public Shared Function Sql_Ctype_Lookup(ByVal objSendCourtTypeData As LookupData) As SerializableList(Of LookupData)

        Dim cn As New SqlConnection()
        cn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString

        Dim cmCommand As New SqlCommand
        Dim dsCommand As New DataSet

        Dim returnArray As New SerializableList(Of LookupData)("intLookupId", "strLookupText")

        Try
            cn.Open()

            cmCommand.CommandText = "_CompanyType_Operations"
            cmCommand.CommandType = CommandType.StoredProcedure
            cmCommand.Connection = cn

            cmCommand.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmCommand.Parameters.Add(New SqlParameter("@CompanyTypeCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmCommand.Parameters.Add(New SqlParameter("@CompanyTypeName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmCommand.Parameters.Add(New SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            cmCommand.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Bit)).Direction = ParameterDirection.Input
            cmCommand.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Bit)).Direction = ParameterDirection.Input
            cmCommand.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input

            cmCommand.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.strOpr)
            ' With every record parameter given DBNull.Value through objConvertToDBValue, the
            ' procedure receives only the operation code to act on.
            cmCommand.Parameters("@CompanyTypeCode").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            cmCommand.Parameters("@CompanyTypeName").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            cmCommand.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            cmCommand.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            cmCommand.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            cmCommand.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)

            Dim daCommand As New SqlDataAdapter(cmCommand)
            daCommand.Fill(dsCommand)

            For Each rowIndex As DataRow In dsCommand.Tables(0).Rows
                Dim objCourtTypeData As New LookupData

                ' Each row's intLookupId and strLookupText become one LookupData. An empty table
                ' yields an empty list, and any exception in this loop yields Nothing.
                objCourtTypeData.intLookupId = UtilConvertCls.intConvertToInt64(rowIndex("intLookupId"))
                objCourtTypeData.strLookupText = UtilConvertCls.strConvertToString(rowIndex("strLookupText"))

                returnArray.Add(objCourtTypeData)
            Next

            Return returnArray
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            ' Callers cannot tell the cause from the return value, and the details exist only in
            ' what WriteError records.
            Return Nothing
        Finally
            cn.Close()
        End Try

    End Function

#End Region

End Class
