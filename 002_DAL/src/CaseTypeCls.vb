' Runs three stored procedures for case types: one that applies an operation to a case type and
' reports messages, one that returns lookup pairs, and one that lists every case type. Each shared
' function opens its own connection from the global connection string, fills a DataSet from the
' procedure, maps the first result table into new data objects, and closes the connection in
' Finally. Any failure inside the Try is logged through ErrorHandlercls.WriteError and turned into
' a Nothing result, so callers must check for Nothing before using the list.
Imports System.Data
Imports System.Data.SqlClient
Imports Common

Public Class CaseTypeCls

    ''' <summary>
    ''' Sends the operation together with the case type fields, and reads the answer only as
    ''' messages. Each row becomes a CaseTypeData with only strError set, so a single message row
    ''' yields a one-item list whose code, name and active fields keep their defaults.
    ''' </summary>
    Public Shared Function Sql_CaseType_Trans(ByVal objSendCaseTypeData As CaseTypeData) As SerializableList(Of CaseTypeData)
        Dim sqlConncetion As New SqlConnection

        sqlConncetion.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString

        Dim sqlCmd As New SqlCommand
        Dim sqlAdapter As SqlDataAdapter
        Dim ds As New DataSet
        Dim DataList As New SerializableList(Of CaseTypeData)({"intCaseTypeCode", "intActive", "strCaseTypeName", "strError"})

        Try
            sqlConncetion.Open()

            sqlCmd.CommandText = "_CaseType_Operations"
            sqlCmd.CommandType = CommandType.StoredProcedure
            sqlCmd.Connection = sqlConncetion

            sqlCmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            sqlCmd.Parameters.Add(New SqlParameter("@CaseTypeCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            sqlCmd.Parameters.Add(New SqlParameter("@CaseTypeName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            sqlCmd.Parameters.Add(New SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            sqlCmd.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            sqlCmd.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            sqlCmd.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input


            sqlCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCaseTypeData.strOpr)
            sqlCmd.Parameters("@CaseTypeCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseTypeData.intCaseTypeCode)
            sqlCmd.Parameters("@CaseTypeName").Value = UtilConvertCls.objConvertToDBValue(objSendCaseTypeData.strCaseTypeName)
            sqlCmd.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(objSendCaseTypeData.intActive)
            sqlCmd.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendCaseTypeData.intCreatedBy)
            sqlCmd.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendCaseTypeData.intLastUpdatedBy)
            sqlCmd.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendCaseTypeData.dtmLastUpdateDate)

            sqlAdapter = New SqlDataAdapter(sqlCmd)
            sqlAdapter.Fill(ds)

            ' A result with no first table throws inside the Try and returns Nothing. A first
            ' table with no rows returns an empty list, so the two outcomes can be told apart.
            For Each row As DataRow In ds.Tables(0).Rows
                Dim objCaseTypeData As New CaseTypeData
                objCaseTypeData.strError = UtilConvertCls.strConvertToString(row.Item("strMessage"))

                DataList.Add(objCaseTypeData)
            Next

            Return DataList
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            sqlConncetion.Close()
        End Try
    End Function

    ''' <summary>
    ''' Only strOpr is sent, and the other fields of the LookupData argument are ignored. Each row
    ''' yields an id, its text, and the CustomNamesList column stored as a string in
    ''' objLookupExtraValue.
    ''' </summary>
    Public Shared Function Sql_CaseType_Lookup(ByVal objSendCourtTypeData As LookupData) As SerializableList(Of LookupData)
        Dim sqlConncetion As New SqlConnection

        sqlConncetion.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString

        Dim sqlCmd As New SqlCommand
        Dim sqlAdapter As SqlDataAdapter
        Dim ds As New DataSet
        Dim DataList As New SerializableList(Of LookupData)({"intLookupId", "strLookupText"})

        Try
            ' Adding the parameter before the connection opens and before the command text is set
            ' has no effect on the result, because parameters belong to the command and are only
            ' sent when Fill executes it.
            sqlCmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            sqlCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.strOpr)
            sqlConncetion.Open()

            sqlCmd.CommandText = "_CaseType_Lookup"
            sqlCmd.CommandType = CommandType.StoredProcedure
            sqlCmd.Connection = sqlConncetion

            sqlAdapter = New SqlDataAdapter(sqlCmd)
            sqlAdapter.Fill(ds)

            For Each row As DataRow In ds.Tables(0).Rows
                Dim objLookupData As New LookupData()
                objLookupData.intLookupId = UtilConvertCls.intConvertToInt64(row.Item("intLookupId"))
                objLookupData.strLookupText = UtilConvertCls.strConvertToString(row.Item("strLookupText"))
                objLookupData.objLookupExtraValue = UtilConvertCls.strConvertToString(row.Item("CustomNamesList"))
                DataList.Add(objLookupData)
            Next

            Return DataList
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            sqlConncetion.Close()
        End Try
    End Function


    ''' <summary>
    ''' Takes no input and maps every row of the first table. LastUpdatedByName goes into
    ''' strLastUpdatedBy, so the list carries the updater's name rather than a user code, and
    ''' intLastUpdatedBy stays unset.
    ''' </summary>
    Public Shared Function Sql_CaseType_GetAll() As SerializableList(Of CaseTypeData)
        Dim sqlConncetion As New SqlConnection

        sqlConncetion.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString

        Dim sqlCmd As New SqlCommand
        Dim sqlAdapter As SqlDataAdapter
        Dim ds As New DataSet
        Dim DataList As New SerializableList(Of CaseTypeData)({"intCaseTypeCode", "intActive", "strCaseTypeName", "strError"})

        Try
            sqlConncetion.Open()

            sqlCmd.CommandText = "_CaseType_GetAll"
            sqlCmd.CommandType = CommandType.StoredProcedure
            sqlCmd.Connection = sqlConncetion

            sqlAdapter = New SqlDataAdapter(sqlCmd)
            sqlAdapter.Fill(ds)

            For Each row As DataRow In ds.Tables(0).Rows
                Dim objCaseTypeData As New CaseTypeData
                objCaseTypeData.intCaseTypeCode = UtilConvertCls.intConvertToInt64(row.Item("CaseTypeCode"))
                objCaseTypeData.intActive = UtilConvertCls.intConvertToInt64(row.Item("Active"))
                objCaseTypeData.strCaseTypeName = UtilConvertCls.strConvertToString(row.Item("CaseTypeName"))
                objCaseTypeData.strLastUpdatedBy = UtilConvertCls.strConvertToString(row.Item("LastUpdatedByName"))
                ' If a column is missing from the result, such as LastUpdatedDate, Item throws on
                ' the first row, and the whole call returns Nothing rather than a partial list.
                objCaseTypeData.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(row.Item("LastUpdatedDate"))
                DataList.Add(objCaseTypeData)
            Next

            Return DataList
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            sqlConncetion.Close()
        End Try
    End Function

End Class
