' Data access for judges, following the same pattern as the court type functions. Each shared
' function opens its own SqlConnection from the global connection string and calls the stored
' procedure _Judge_Operations with an @Opr value chosen by the caller. It then converts the first
' result table into a SerializableList. Sql_Judge_Trans passes a full JudgeData and returns
' JudgeData rows with names, court, location and the procedure's message. Sql_Judge_Lookup passes
' two generic numbers from a LookupData and returns id and text pairs. Errors are logged and
' reported to the caller as Nothing, and the connection is closed on every path.
Imports System.Data.SqlClient

Imports Common

Public Class JudgeCls

    ''' <summary>
    ''' Copies every JudgeData field into its matching procedure parameter, runs the operation named
    ''' by strOpr, and builds a new JudgeData from each returned row. The returned objects carry
    ''' strFullName, which is never sent, so it comes only from the procedure's FullName column. An
    ''' empty result table gives an empty list, and any failure gives Nothing.
    ''' </summary>
    Public Shared Function Sql_Judge_Trans(objSendJudgeData As Common.JudgeData) As SerializableList(Of JudgeData)
        Dim objSQLConnection As New SqlConnection

        'Set Connection String and Open the Connection 

        'Validations are done in the Stored Procedures.  


        objSQLConnection.connectionstring = GlobalCls.objLicenseAndFearturs.ConnString

        Dim objCommand As New sqlClient.SqlCommand
        Dim objResDataSet As New DataSet

        ' As in CTypeCls, the string array names JudgeData members and is only passed to the list
        ' constructor here.
        Dim objCol As SerializableList(Of JudgeData) = New SerializableList(Of JudgeData)(New String() {"intJudgeCode", "intActive", "strJUdgeName", "strError"})

        Try
            ' Opening inside the Try sends connection failures down the same
            ' log-and-return-Nothing path as query failures.
            objSQLConnection.Open()

            objCommand.CommandText = "_Judge_Operations"
            objCommand.CommandType = CommandType.StoredProcedure
            objCommand.Connection = objSQLConnection

            objCommand.Parameters.Add(New SqlClient.SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input

            ' The judge's name is split into four parts, each sent separately, while JudgeCourt
            ' and JudgeLocation are numeric values sent as Int.
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@JudgeCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@JudgeLocation", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@JudgeFirstName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@JudgeSecondName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@JudgeThirdName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@JudgeFamilyName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@JudgeCourt", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input

            ' strOpr selects which operation the shared procedure performs; the other values are
            ' whatever the caller filled in, passed through objConvertToDBValue.
            objCommand.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendJudgeData.strOpr)
            objCommand.Parameters("@JudgeCode").Value = UtilConvertCls.objConvertToDBValue(objSendJudgeData.intJudgeCode)
            objCommand.Parameters("@JudgeLocation").Value = UtilConvertCls.objConvertToDBValue(objSendJudgeData.intJudgeLocation)
            objCommand.Parameters("@JudgeFirstName").Value = UtilConvertCls.objConvertToDBValue(objSendJudgeData.strFirstName)
            objCommand.Parameters("@JudgeSecondName").Value = UtilConvertCls.objConvertToDBValue(objSendJudgeData.strSecondName)
            objCommand.Parameters("@JudgeThirdName").Value = UtilConvertCls.objConvertToDBValue(objSendJudgeData.strThirdName)
            objCommand.Parameters("@JudgeFamilyName").Value = UtilConvertCls.objConvertToDBValue(objSendJudgeData.strFamilyName)

            objCommand.Parameters("@JudgeCourt").Value = UtilConvertCls.objConvertToDBValue(objSendJudgeData.intJudgeCourt)

            objCommand.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(objSendJudgeData.intActive)

            objCommand.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendJudgeData.intCreatedBy)
            objCommand.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendJudgeData.intLastUpdatedBy)
            objCommand.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendJudgeData.dtmLastUpdateDate)

            ' Fill runs the procedure on the already opened connection and puts each result set
            ' into its own table.
            Dim objDataAdapter As New SqlClient.SqlDataAdapter(objCommand)

            objDataAdapter.Fill(objResDataSet)

            ' Only Tables(0) is used; a call that returns no result set makes this throw, and the
            ' function returns Nothing.
            For Each objDataRow As DataRow In objResDataSet.Tables(0).Rows

                ' A new object is made for each row, so the returned list shares no instances with
                ' the caller's input.
                Dim objReCTypeData As New JudgeData

                ' Every column read below must exist in the result set under this name; a missing
                ' one fails the whole call rather than skipping the row.
                objReCTypeData.intJudgeCode = UtilConvertCls.intConvertToInt64(objDataRow.Item("JudgeCode"))
                objReCTypeData.intActive = UtilConvertCls.intConvertToInt64(objDataRow.Item("Active"))
                ' FullName is read here although no full-name parameter is sent, so its format is
                ' set by the procedure.
                objReCTypeData.strFullName = UtilConvertCls.strConvertToString(objDataRow.Item("FullName"))
                objReCTypeData.strFirstName = UtilConvertCls.strConvertToString(objDataRow.Item("JudgeFirstName"))
                objReCTypeData.strSecondName = UtilConvertCls.strConvertToString(objDataRow.Item("JudgeSecondName"))
                objReCTypeData.strThirdName = UtilConvertCls.strConvertToString(objDataRow.Item("JudgeThirdName"))
                objReCTypeData.strFamilyName = UtilConvertCls.strConvertToString(objDataRow.Item("JudgeFamilyName"))
                objReCTypeData.intJudgeCourt = UtilConvertCls.intConvertToInt64(objDataRow.Item("JudgeCourt"))
                objReCTypeData.intJudgeLocation = UtilConvertCls.intConvertToInt64(objDataRow.Item("JudgeLocation"))
                ' The procedure's per-row message arrives in strMessage and is passed to callers
                ' as strError.
                objReCTypeData.strError = UtilConvertCls.strConvertToString(objDataRow.Item("strMessage"))

                objReCTypeData.strLastUpdatedBy = UtilConvertCls.strConvertToString(objDataRow.Item("LastUpdatedByName"))
                objReCTypeData.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(objDataRow.Item("LastUpdatedDate"))

                objCol.Add(objReCTypeData)
            Next
            Return objCol


        Catch excpError As Exception
            ' The exception is logged and not rethrown.
            Call ErrorHandlercls.WriteError(excpError)
            Return Nothing
        Finally
            ' Closing in Finally covers the success return, the Catch return and a failed Open
            ' alike.
            objSQLConnection.Close()
        End Try

    End Function

    Public Shared Function Sql_Judge_Lookup(objSendCourtTypeData As Common.LookupData) As SerializableList(Of LookupData)
        Dim objSQLConnection As New SqlConnection

        'Set Connection String and Open the Connection 

        'Validations are done in the Stored Procedures.  


        objSQLConnection.connectionstring = GlobalCls.objLicenseAndFearturs.ConnString

        Dim objCommand As New sqlClient.SqlCommand
        Dim objResDataSet As New DataSet

        ' The list gets the same intLookupId and strLookupText names used for the court type
        ' lookup.
        Dim objCol As SerializableList(Of LookupData) = New SerializableList(Of LookupData)(New String() {"intLookupId", "strLookupText"})

        Try
            objSQLConnection.Open()

            objCommand.CommandText = "_Judge_Operations"
            objCommand.CommandType = CommandType.StoredProcedure
            objCommand.Connection = objSQLConnection

            objCommand.Parameters.Add(New SqlClient.SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input


            ' Unlike Sql_Judge_Trans, no @JudgeLocation parameter is declared for the lookup.
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@JudgeCode", SqlDbType.Int)).Direction = ParameterDirection.Input

            objCommand.Parameters.Add(New SqlClient.SqlParameter("@JudgeFirstName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@JudgeSecondName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@JudgeThirdName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@JudgeFamilyName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input

            objCommand.Parameters.Add(New SqlClient.SqlParameter("@JudgeCourt", SqlDbType.Int)).Direction = ParameterDirection.Input

            objCommand.Parameters.Add(New SqlClient.SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@CreatedBy", SqlDbType.Bit)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@LastUpdatedBy", SqlDbType.Bit)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlClient.SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input

            objCommand.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.strOpr)
            ' The generic LookupData numbers are mapped by position: the first goes to the judge
            ' code and the second to the court.
            objCommand.Parameters("@JudgeCode").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.intFirstParam)
            objCommand.Parameters("@judgeCourt").Value = UtilConvertCls.objConvertToDBValue(objSendCourtTypeData.intSecondParam)



            ' The audit parameters carry no caller data for a lookup and are sent as DBNull.
            objCommand.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)

            objCommand.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            objCommand.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)
            objCommand.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(DBNull.Value)

            Dim objDataAdapter As New SqlClient.SqlDataAdapter(objCommand)

            objDataAdapter.Fill(objResDataSet)

            ' Rows are read through intLookupId and strLookupText columns instead of the judge
            ' columns used in Sql_Judge_Trans, so the selected operation must return those names.
            For Each objDataRow As DataRow In objResDataSet.Tables(0).Rows

                Dim objReCTypeData As New LookupData

                objReCTypeData.intLookupId = UtilConvertCls.intConvertToInt64(objDataRow.Item("intLookupId"))
                objReCTypeData.strLookupText = UtilConvertCls.strConvertToString(objDataRow.Item("strLookupText"))
                objCol.Add(objReCTypeData)
            Next
            ' An empty table returns an empty list, which is distinct from the Nothing returned on
            ' error.
            Return objCol


        Catch excpError As Exception
            ' Same log-and-return-Nothing handling as the other functions.
            Call ErrorHandlercls.WriteError(excpError)
            Return Nothing
        Finally
            ' The connection is closed on every exit path.
            objSQLConnection.Close()
        End Try

    End Function

End Class
