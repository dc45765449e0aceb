' Reads and writes case records through SQL Server stored procedures. Each shared method opens its
' own connection from GlobalCls.objLicenseAndFearturs.ConnString, except the transactional
' variant, which works on a connection, command and transaction supplied by its caller. The search
' methods bind name fields from a CaseData as procedure parameters, fill a DataSet, and map every
' row of its first table into a new CaseData. The class lookups map rows into CaseClassData the
' same way, with UtilConvertCls converting values in both directions. On any exception the error
' goes to ErrorHandlercls.WriteError and the list methods return Nothing instead of throwing, so
' callers can tell failure (Nothing) from no matches (an empty list).
Imports Common
Imports System.Data.SqlClient


Partial Public Class CaseCls
#Region "Case Search"
    Public Shared Function SearchByParty(ByVal objSendCaseData As CaseData) As SerializableList(Of CaseData)
        Dim objConnection As New SqlConnection


        ' The connection string is read from shared global state on every call, so a change to it
        ' affects the next call, not one already running.
        objConnection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim objCommand As New SqlCommand
        Dim objDataSet As New DataSet
        ' The list is created before the Try, so on success it is returned filled, and it is empty
        ' when the procedure matches no row.
        Dim objSerializableList As New SerializableList(Of CaseData)("intCourtTypeCode", "intActive", "strCourtTypeName", "strError")

        Try
            ' If Open fails, the Catch logs and returns Nothing, and the Close in Finally does
            ' nothing on a connection that never opened.
            objConnection.Open()

            objCommand.CommandText = "_Case_Search_ByParty"

            objCommand.CommandType = CommandType.StoredProcedure
            objCommand.Connection = objConnection

            ' The NVarChar parameters are declared without a size, so SqlClient infers each size
            ' from the value assigned below.
            objCommand.Parameters.Add(New SqlParameter("@P_Fname", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@P_Sname", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@p_Tname", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@P_FamilyName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@TelNo", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@IsLawyerDefOff", SqlDbType.Int)).Direction = ParameterDirection.Input

            ' Values are bound by name after all parameters exist, so these names must match the
            ' ones given to Add or the indexer throws and the call returns Nothing.
            objCommand.Parameters("@P_Fname").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.strFirstName)
            objCommand.Parameters("@P_Sname").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.strSecondName)
            objCommand.Parameters("@p_Tname").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.strThirdName)
            objCommand.Parameters("@P_FamilyName").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.strFamilyName)
            objCommand.Parameters("@TelNo").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.strTel)
            objCommand.Parameters("@IsLawyerDefOff").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intSrhPartytype)

            Dim objDataAdapterB As New SqlDataAdapter(objCommand)
            ' Fill loads every result set the procedure returns, but only the first table is read.
            ' If the procedure returns no result set, Tables(0) throws and the method returns
            ' Nothing.
            objDataAdapterB.Fill(objDataSet)
            For Each R As DataRow In objDataSet.Tables(0).Rows
                Dim objCase As New Common.CaseData
                ' Each row becomes a new CaseData. The column names must match the procedure's
                ' result exactly, because a missing column makes R(...) throw and the whole search
                ' returns Nothing rather than a partial list.
                objCase.intCaseSerialOrder = UtilConvertCls.intConvertToInt64(R("Case_SerialOrder"))
                objCase.intCaseGroupCode = UtilConvertCls.intConvertToInt64(R("CaseGroup"))
                objCase.intCaseCode = UtilConvertCls.intConvertToInt64(R("CaseID"))
                objCase.intOfficeCode = UtilConvertCls.intConvertToInt64(R("CaseOfficeCode"))
                objCase.intLocation = UtilConvertCls.intConvertToInt64(R("Case_Location"))
                objCase.intCourtType = UtilConvertCls.intConvertToInt64(R("Case_Ctype"))

                objCase.intSerial = UtilConvertCls.intConvertToInt64(R("Case_Serial"))
                objCase.intYear = UtilConvertCls.intConvertToInt64(R("Case_Year"))
                ' Whatever UtilConvertCls does with a DBNull column decides the date or number
                ' stored on the CaseData.
                objCase.dtmCaseDate = UtilConvertCls.dtmConvertToDateTime(R("Case_Date"))
                objCase.intCaseStatusCode = UtilConvertCls.intConvertToInt64(R("CaseStatus"))

                objCase.strLastUpdatedBy = UtilConvertCls.strConvertToString(R("LastUpdatedByName"))
                objCase.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(R("LastUpdatedDate"))
                objCase.strCaseName = UtilConvertCls.strConvertToString(R("CaseName"))
                objCase.strCaseStatusName = UtilConvertCls.strConvertToString(R("CaseStatusName"))
                objCase.strCaseTypeName = UtilConvertCls.strConvertToString(R("CaseTypeName"))
                ' strAppearanceCode is filled from CaseAppearanceName, and strPlaintiffAttParty
                ' from a column spelled PlainyiffParty. These lookup keys must stay spelled
                ' exactly as the result set names them.
                objCase.strAppearanceCode = UtilConvertCls.strConvertToString(R("CaseAppearanceName"))
                objCase.strExculsiveTo = UtilConvertCls.strConvertToString(R("ExculsiveTo"))
                objCase.strCaseCodeCustom = UtilConvertCls.strConvertToString(R("CaseCodeCustom"))
                objCase.strOfficeAttParty = UtilConvertCls.strConvertToString(R("OfficeAttParty"))
                objCase.strPlaintiffAttParty = UtilConvertCls.strConvertToString(R("PlainyiffParty"))
                objCase.strCaseHeaderTitle = UtilConvertCls.strConvertToString(R("CaseDesc"))
                objCase.strCaseEstimatedFee = UtilConvertCls.strConvertToString(R("CaseAgreedFees"))
                objCase.strCaseValue = UtilConvertCls.strConvertToString(R("CaseValue"))
                objSerializableList.Add(objCase)

            Next
            ' Returning inside Try still runs Finally, so the connection is closed before the
            ' caller receives the list.
            Return objSerializableList

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)

            ' Nothing is the only failure signal, because the exception itself is not rethrown.
            Return Nothing
        Finally
            objConnection.Close()
        End Try

    End Function

    ''' <summary>
    ''' Follows the same flow as SearchByParty but calls _Case_Search_ByJudge with only the four
    ''' name parts, so telephone and intSrhPartytype are not sent. The row mapping matches
    ''' SearchByParty except that LastUpdatedByName is not read, so strLastUpdatedBy keeps the value
    ''' a new CaseData starts with.
    ''' </summary>
    Public Shared Function SearchByJudge(ByVal objSendCaseData As CaseData) As SerializableList(Of CaseData)
        Dim objConnection As New SqlConnection


        objConnection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim objCommand As New SqlCommand
        Dim objDataSet As New DataSet
        Dim objSerializableList As New SerializableList(Of CaseData)("intCourtTypeCode", "intActive", "strCourtTypeName", "strError")

        Try
            objConnection.Open()

            objCommand.CommandText = "_Case_Search_ByJudge"

            objCommand.CommandType = CommandType.StoredProcedure
            objCommand.Connection = objConnection

            objCommand.Parameters.Add(New SqlParameter("@P_Fname", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@P_Sname", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@p_Tname", SqlDbType.NVarChar)).Direction = ParameterDirection.Input

            objCommand.Parameters.Add(New SqlParameter("@P_FamilyName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input

            objCommand.Parameters("@P_Fname").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.strFirstName)
            objCommand.Parameters("@P_Sname").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.strSecondName)
            objCommand.Parameters("@p_Tname").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.strThirdName)

            objCommand.Parameters("@P_FamilyName").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.strFamilyName)
            Dim objDataAdapterB As New SqlDataAdapter(objCommand)
            objDataAdapterB.Fill(objDataSet)
            ' One CaseData is added per row, in the order the procedure returns the rows.
            For Each R As DataRow In objDataSet.Tables(0).Rows
                Dim objCase As New Common.CaseData
                objCase.intCaseSerialOrder = UtilConvertCls.intConvertToInt64(R("Case_SerialOrder"))
                objCase.intCaseGroupCode = UtilConvertCls.intConvertToInt64(R("CaseGroup"))
                objCase.intCaseCode = UtilConvertCls.intConvertToInt64(R("CaseID"))
                objCase.intOfficeCode = UtilConvertCls.intConvertToInt64(R("CaseOfficeCode"))
                objCase.intLocation = UtilConvertCls.intConvertToInt64(R("Case_Location"))
                objCase.intCourtType = UtilConvertCls.intConvertToInt64(R("Case_Ctype"))

                objCase.intSerial = UtilConvertCls.intConvertToInt64(R("Case_Serial"))
                objCase.intYear = UtilConvertCls.intConvertToInt64(R("Case_Year"))
                objCase.dtmCaseDate = UtilConvertCls.dtmConvertToDateTime(R("Case_Date"))
                objCase.intCaseStatusCode = UtilConvertCls.intConvertToInt64(R("CaseStatus"))

                objCase.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(R("LastUpdatedDate"))
                objCase.strCaseName = UtilConvertCls.strConvertToString(R("CaseName"))
                objCase.strCaseStatusName = UtilConvertCls.strConvertToString(R("CaseStatusName"))
                objCase.strCaseTypeName = UtilConvertCls.strConvertToString(R("CaseTypeName"))
                objCase.strAppearanceCode = UtilConvertCls.strConvertToString(R("CaseAppearanceName"))
                objCase.strExculsiveTo = UtilConvertCls.strConvertToString(R("ExculsiveTo"))
                objCase.strCaseCodeCustom = UtilConvertCls.strConvertToString(R("CaseCodeCustom"))
                objCase.strOfficeAttParty = UtilConvertCls.strConvertToString(R("OfficeAttParty"))
                objCase.strPlaintiffAttParty = UtilConvertCls.strConvertToString(R("PlainyiffParty"))
                objCase.strCaseHeaderTitle = UtilConvertCls.strConvertToString(R("CaseDesc"))
                objCase.strCaseEstimatedFee = UtilConvertCls.strConvertToString(R("CaseAgreedFees"))
                objCase.strCaseValue = UtilConvertCls.strConvertToString(R("CaseValue"))
                objSerializableList.Add(objCase)

            Next
            Return objSerializableList

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)

            Return Nothing
        Finally
            objConnection.Close()
        End Try

    End Function
#End Region

#Region "CaseClass"
    Public Shared Function GetClassesByRegBook(ByVal objSendCaseData As CaseData) As SerializableList(Of CaseClassData)
        Dim objConnection As New SqlConnection


        objConnection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim objCommand As New SqlCommand
        Dim objDataSet As New DataSet
        Dim objSerializableList As New SerializableList(Of CaseClassData)("intCourtTypeCode", "intActive", "strCourtTypeName", "strError")

        Try
            objConnection.Open()

            objCommand.CommandText = "_Case_GetClassesByRegBook"

            objCommand.CommandType = CommandType.StoredProcedure
            objCommand.Connection = objConnection

            objCommand.Parameters.Add(New SqlParameter("@Case_RegBook", SqlDbType.Int)).Direction = ParameterDirection.Input

            ' For example, a CaseData whose intCourtType is 3 asks for the classes of register
            ' book 3.
            objCommand.Parameters("@Case_RegBook").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intCourtType)
            Dim objDataAdapterB As New SqlDataAdapter(objCommand)
            objDataAdapterB.Fill(objDataSet)
            For Each R As DataRow In objDataSet.Tables(0).Rows
                Dim objCaseClass As New Common.CaseClassData
                objCaseClass.intCaseClassCode = UtilConvertCls.intConvertToInt64(R("CaseClassCode"))
                objCaseClass.strCaseClassName = UtilConvertCls.strConvertToString(R("CaseClassName"))
                ' strOrginalCaseClassName is loaded from the same CaseClassName column as
                ' strCaseClassName, so both hold equal text when the list is returned.
                objCaseClass.strOrginalCaseClassName = UtilConvertCls.strConvertToString(R("CaseClassName"))
                objSerializableList.Add(objCaseClass)

            Next
            Return objSerializableList

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)

            Return Nothing
        Finally
            objConnection.Close()
        End Try

    End Function
    Public Shared Function GetClassesByCaseID(ByVal objSendCaseData As CaseData) As SerializableList(Of CaseClassData)
        Dim objConnection As New SqlConnection


        objConnection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim objCommand As New SqlCommand
        Dim objDataSet As New DataSet
        Dim objSerializableList As New SerializableList(Of CaseClassData)("intCourtTypeCode", "intActive", "strCourtTypeName", "strError")

        Try
            objConnection.Open()

            objCommand.CommandText = "_Case_GetClassesByCaseID"

            objCommand.CommandType = CommandType.StoredProcedure
            objCommand.Connection = objConnection

            objCommand.Parameters.Add(New SqlParameter("@CaseID", SqlDbType.Int)).Direction = ParameterDirection.Input

            objCommand.Parameters("@CaseID").Value = UtilConvertCls.objConvertToDBValue(objSendCaseData.intCaseCode)
            Dim objDataAdapterB As New SqlDataAdapter(objCommand)
            objDataAdapterB.Fill(objDataSet)
            For Each R As DataRow In objDataSet.Tables(0).Rows
                Dim objCaseClass As New Common.CaseClassData
                objCaseClass.intCaseClassCode = UtilConvertCls.intConvertToInt64(R("CaseClassCode"))
                objCaseClass.intMainClass = UtilConvertCls.intConvertToInt64(R("CaseClassMainCode"))
                objCaseClass.strCaseClassName = UtilConvertCls.strConvertToString(R("CaseClassName"))
                objCaseClass.strOrginalCaseClassName = UtilConvertCls.strConvertToString(R("CaseClassName"))
                objSerializableList.Add(objCaseClass)

            Next
            Return objSerializableList

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)

            Return Nothing
        Finally
            objConnection.Close()
        End Try

    End Function
    ''' <summary>
    ''' Runs one case-class operation chosen by strOpr, passing the class code, case code and main
    ''' class from objSendCaseClassData. It uses its own connection and runs outside any caller's
    ''' transaction. It returns no result and only logs a failure, so a caller cannot tell whether
    ''' the operation ran.
    ''' </summary>
    Public Shared Sub Sql_CaseClass_Trans(ByVal objSendCaseClassData As CaseClassData)

        Dim objConnection As New SqlConnection

        objConnection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim objCommand As New SqlCommand
        Dim objDataSet As New DataSet
        Dim objSerializableList As New SerializableList(Of CaseClassData)("intCCaseClassCode", "intActive", "strCstrCaseClassName", "strError")

        Try
            objConnection.Open()

            objCommand.CommandText = "_Case_CaseClass_Operations"
            objCommand.CommandType = CommandType.StoredProcedure
            objCommand.Connection = objConnection

            objCommand.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@CaseClassCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@CaseCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@MainClassCode", SqlDbType.Int)).Direction = ParameterDirection.Input

            objCommand.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCaseClassData.strOpr)
            objCommand.Parameters("@CaseClassCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseClassData.intCaseClassCode)
            objCommand.Parameters("@CaseCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseClassData.intCaseCode)
            objCommand.Parameters("@MainClassCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseClassData.intMainClass)

            Dim objDataAdapterB As New SqlDataAdapter(objCommand)
            ' The procedure runs through an adapter Fill, so any rows it returns are loaded into
            ' objDataSet and dropped when the method ends.
            objDataAdapterB.Fill(objDataSet)

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        Finally
            objConnection.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Runs the same _Case_CaseClass_Operations call as Sql_CaseClass_Trans but on the caller's
    ''' SQLCmd, which must already be tied to SQLCon and MyTransaction because neither is set here.
    ''' It returns 1 after success and leaves the connection open and the transaction uncommitted
    ''' for the caller. It returns 0 after logging, rolling back MyTransaction and closing SQLCon,
    ''' so after 0 the caller must not commit, roll back again or issue more commands on that
    ''' connection.
    ''' </summary>
    Public Shared Function Sql_CaseClass_Trans_ServiceTrasn(ByVal objSendCaseClassData As CaseClassData, ByVal SQLCon As _
                           SqlConnection, ByVal SQLCmd As SqlCommand, ByVal MyTransaction As SqlTransaction) As Int32
        Dim objSerializableList As New SerializableList(Of CaseClassData)("intCCaseClassCode", "intActive", "strCstrCaseClassName", "strError")
        Try

            SQLCmd.CommandText = "_Case_CaseClass_Operations"
            SQLCmd.CommandType = CommandType.StoredProcedure

            ' The command is shared across calls in one transaction, so earlier parameters are
            ' cleared before these four are added. Without this, a previous call's parameters
            ' would still be on the command.
            SQLCmd.Parameters.Clear()
            SQLCmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@CaseClassCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@CaseCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@MainClassCode", SqlDbType.Int)).Direction = ParameterDirection.Input

            SQLCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCaseClassData.strOpr)
            SQLCmd.Parameters("@CaseClassCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseClassData.intCaseClassCode)
            SQLCmd.Parameters("@CaseCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseClassData.intCaseCode)
            SQLCmd.Parameters("@MainClassCode").Value = UtilConvertCls.objConvertToDBValue(objSendCaseClassData.intMainClass)
            ' The affected row count from ExecuteNonQuery is not checked, so a return of 1 means
            ' no exception occurred, not that a row changed.
            SQLCmd.ExecuteNonQuery()
            Return 1

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            ' The rollback undoes every command run so far on MyTransaction, including work done
            ' by other calls before this one.
            MyTransaction.Rollback()
            SQLCon.Close()
            Return 0
        End Try
    End Function
#End Region

End Class
