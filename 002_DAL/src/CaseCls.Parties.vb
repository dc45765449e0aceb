' Reads and writes a case's parties, appearance judges, hearings and FTP folder records, all
' through SQL Server stored procedures. The two ServiceTrans functions run inside a transaction
' that the caller owns: they reuse the caller's connection, command and transaction, and on
' failure they roll back and close it. Every other function opens its own connection from
' GlobalCls.objLicenseAndFearturs.ConnString and closes it in a Finally block. Read functions map
' the rows of the first result table onto data objects and return Nothing when an error occurs.
' Write functions return 1 on success and 0 after logging an error.
Imports System.Data.SqlClient
Imports Common
Partial Public Class CaseCls

#Region "Party Trans Create, update, Delete "

    ''' <summary>
    ''' Runs one party operation on the caller's SqlCommand. It never sets Connection or
    ''' Transaction, so the caller must attach both before the call and commit afterwards. Success
    ''' returns 1 without committing. On failure it returns 0, and by then the transaction has
    ''' already been rolled back and the connection closed, so the caller must not commit or reuse
    ''' them.
    ''' </summary>
    Public Shared Function Sql_Party_Trans_ServiceTrans(objSendPartyData As PartyData, SQLCon As SqlConnection, SQLCmd As SqlCommand, MyTransaction As SqlTransaction) As Integer

        Try
            ' Clearing first lets one SqlCommand be shared by several calls in the same
            ' transaction, for example a party insert followed by an appearance insert. Without
            ' this, Add would throw on the parameter names the previous call left behind.
            SQLCmd.Parameters.Clear()

            SQLCmd.CommandText = "_Case_Party_Operations"
            SQLCmd.CommandType = CommandType.StoredProcedure

            ' The stored procedure receives strOpr as @Opr and decides which operation to run.
            ' Which values it accepts is defined there, not here.
            SQLCmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@PartyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@PartyTypeCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@PartyAtternoyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@CaseCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@PartySide", SqlDbType.Int)).Direction = ParameterDirection.Input


            ' Each property passes through UtilConvertCls.objConvertToDBValue before it is bound,
            ' so conversion of empty or unset values follows that helper's rules.
            SQLCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendPartyData.strOpr)
            SQLCmd.Parameters("@PartyCode").Value = UtilConvertCls.objConvertToDBValue(objSendPartyData.intPartyCode)
            SQLCmd.Parameters("@PartyTypeCode").Value = UtilConvertCls.objConvertToDBValue(objSendPartyData.intPartyTypeCode)
            ' The lawyer code is sent under the procedure's parameter name @PartyAtternoyCode.
            ' This name must match the procedure exactly, so keep the spelling.
            SQLCmd.Parameters("@PartyAtternoyCode").Value = UtilConvertCls.objConvertToDBValue(objSendPartyData.intLawyerCode)
            SQLCmd.Parameters("@CaseCode").Value = UtilConvertCls.objConvertToDBValue(objSendPartyData.intCaseCode)
            SQLCmd.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendPartyData.intCreatedBy)
            SQLCmd.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendPartyData.intLastUpdatedBy)
            SQLCmd.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendPartyData.dtmLastUpdateDate)
            SQLCmd.Parameters("@PartySide").Value = UtilConvertCls.objConvertToDBValue(objSendPartyData.intPartySide)

            ' No result set is read. Reaching the next line, which returns 1, only means the
            ' procedure did not raise an error, whatever row count it produced.
            SQLCmd.ExecuteNonQuery()
            Return 1

        Catch ex As Exception
            ' The order matters: log first, then roll back, then close. Closing before the
            ' rollback would leave the transaction unusable for an explicit rollback.
            ErrorHandlercls.WriteError(ex)
            MyTransaction.Rollback()
            SQLCon.Close()
            Return 0
        End Try

    End Function


    ''' <summary>
    ''' Builds the party list for one case. A case with three party rows yields three PartyData
    ''' items. A case with no rows yields an empty list, while any exception yields Nothing, so
    ''' callers can tell "no parties" from "failed".
    ''' </summary>
    Public Shared Function GetPartyByCaseID(intCaseCode As Int64?) As SerializableList(Of PartyData)
        Dim SQLCon As New SqlConnection
        SQLCon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim CMD As New SqlCommand
        Dim DS As New DataSet
        ' The string array is handed to the SerializableList constructor, and its effect is
        ' defined by that class.
        Dim _objSerializableList As New SerializableList(Of PartyData)(New String() {"intCourtTypeCode", "intActive", "strCourtTypeName", "strError"})
        Try
            SQLCon.Open()
            CMD.CommandText = "_GetPartyCaseByCaseCode"
            CMD.CommandType = CommandType.StoredProcedure
            CMD.Connection = SQLCon
            CMD.Parameters.Add(New SqlParameter("@CaseCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            CMD.Parameters("@CaseCode").Value = UtilConvertCls.objConvertToDBValue(intCaseCode)
            Dim da As New SqlDataAdapter(CMD)
            da.Fill(DS)
            ' Only the first table of the DataSet is read. Any further result sets from the
            ' procedure are ignored.
            For Each dr As DataRow In DS.Tables(0).Rows
                Dim objData As New PartyData
                objData.intCaseCode = UtilConvertCls.intConvertToInt64(dr("CaseCode"))
                objData.intPartyTypeCode = UtilConvertCls.intConvertToInt64(dr("PartyTypeCode"))
                objData.intPartyCode = UtilConvertCls.intConvertToInt64(dr("PartyCode"))
                objData.intLawyerCode = UtilConvertCls.intConvertToInt64(dr("LawyerCode"))
                objData.strPartyName = UtilConvertCls.strConvertToString(dr("PartyFullName"))
                objData.strPartyTypeName = UtilConvertCls.strConvertToString(dr("PartyTypeName"))
                objData.strLawyerName = UtilConvertCls.strConvertToString(dr("LawyerFullName"))
                objData.intPartySide = UtilConvertCls.intConvertToInt64(dr("PartySide"))

                ' The side name is computed locally from the numeric side code by
                ' GlobalCls.GetPartySide_Name rather than read from a column. It therefore changes
                ' only when that mapping changes, not the database.
                objData.strPartySideName = GlobalCls.GetPartySide_Name(objData.intPartySide)
                _objSerializableList.Add(objData)
            Next
            Return _objSerializableList
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            ' Runs on every path, including the Returns inside Try and Catch, so the connection is
            ' closed whether the function returns a list or Nothing.
            SQLCon.Close()
        End Try

    End Function

#End Region

#Region "Appearance Judge Trans Create, update, Delete "

    ''' <summary>
    ''' Transactional counterpart of Sql_Appearance_Trans, calling the same procedure on the
    ''' caller's command and transaction. It follows the same contract as
    ''' Sql_Party_Trans_ServiceTrans: it returns 1 without committing, and on 0 the transaction has
    ''' already been rolled back and the connection closed.
    ''' </summary>
    Public Shared Function Sql_Appearance_Trans_ServiceTrans(objSendJudgeData As JudgeData, SQLCon As SqlConnection, SQLCmd As SqlCommand, MyTransaction As SqlTransaction) As Integer
        Try
            ' As in the party function, clearing allows the shared command to be reused for each
            ' judge in a loop within one transaction.
            SQLCmd.Parameters.Clear()


            SQLCmd.CommandText = "_CaseAppearanceJudge_Operations"
            SQLCmd.CommandType = CommandType.StoredProcedure

            SQLCmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@AppearanceCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@JudgeChiefCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@CaseCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@JudgeCode", SqlDbType.Int)).Direction = ParameterDirection.Input

            SQLCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendJudgeData.strOpr)
            SQLCmd.Parameters("@AppearanceCode").Value = UtilConvertCls.objConvertToDBValue(objSendJudgeData.intAppearanceCode)
            ' The data object's intJudgeChief property is bound to the @JudgeChiefCode parameter.
            SQLCmd.Parameters("@JudgeChiefCode").Value = UtilConvertCls.objConvertToDBValue(objSendJudgeData.intJudgeChief)
            SQLCmd.Parameters("@CaseCode").Value = UtilConvertCls.objConvertToDBValue(objSendJudgeData.intCaseCode)
            SQLCmd.Parameters("@JudgeCode").Value = UtilConvertCls.objConvertToDBValue(objSendJudgeData.intJudgeCode)

            SQLCmd.ExecuteNonQuery()
            Return 1

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            MyTransaction.Rollback()
            SQLCon.Close()
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Runs the same appearance-judge procedure as the ServiceTrans version, but on its own
    ''' connection with no transaction. Each call therefore commits independently, and a failure
    ''' affects only this one operation.
    ''' </summary>
    Public Shared Function Sql_Appearance_Trans(objSendJudgeData As JudgeData) As Integer

        Dim SQLCon As New SqlConnection
        SQLCon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim CMD As New SqlCommand
        Dim DS As New DataSet
        ' This list is never filled or returned. The function reports only 1 or 0.
        Dim _serializableCaseEventList As New SerializableList(Of JudgeData)(New String() {"intCLocationCode", "intActive", "strCLocationName", "strError"})
        Try
            SQLCon.Open()
            CMD.CommandText = "_CaseAppearanceJudge_Operations"
            CMD.CommandType = CommandType.StoredProcedure
            CMD.Connection = SQLCon

            CMD.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            CMD.Parameters.Add(New SqlParameter("@AppearanceCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            CMD.Parameters.Add(New SqlParameter("@JudgeChiefCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            CMD.Parameters.Add(New SqlParameter("@CaseCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            CMD.Parameters.Add(New SqlParameter("@JudgeCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            CMD.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendJudgeData.strOpr)
            CMD.Parameters("@AppearanceCode").Value = UtilConvertCls.objConvertToDBValue(objSendJudgeData.intAppearanceCode)
            CMD.Parameters("@JudgeChiefCode").Value = UtilConvertCls.objConvertToDBValue(objSendJudgeData.intJudgeChief)
            CMD.Parameters("@CaseCode").Value = UtilConvertCls.objConvertToDBValue(objSendJudgeData.intCaseCode)
            CMD.Parameters("@JudgeCode").Value = UtilConvertCls.objConvertToDBValue(objSendJudgeData.intJudgeCode)
            Dim da As New SqlDataAdapter(CMD)
            ' Fill is used where the transactional version calls ExecuteNonQuery. Whatever the
            ' procedure returns is loaded into DS and then discarded, so reaching Return 1 means
            ' only that no exception occurred.
            da.Fill(DS)
            Return 1
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            ' No rollback is needed here because no transaction was opened. The Finally block
            ' still closes the connection.
            Return 0
        Finally
            SQLCon.Close()
        End Try

    End Function


    ''' <summary>
    ''' Returns the appearance-judge rows for a case as AppearanceJudgesData. It yields an empty
    ''' list when there are no rows and Nothing on error, as GetPartyByCaseID does.
    ''' </summary>
    Public Shared Function GetAppearanceByCaseID(intCaseCode As Int64?) As SerializableList(Of AppearanceJudgesData)
        Dim SQLCon As New SqlConnection
        SQLCon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim CMD As New SqlCommand
        Dim DS As New DataSet
        Dim _objSerializableList As New SerializableList(Of AppearanceJudgesData)(New String() {"intCourtTypeCode", "intActive", "strCourtTypeName", "strError"})
        Try
            SQLCon.Open()
            CMD.CommandText = "_GetAppearanceByCaseCode"
            CMD.CommandType = CommandType.StoredProcedure
            CMD.Connection = SQLCon
            CMD.Parameters.Add(New SqlParameter("@CaseCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            CMD.Parameters("@CaseCode").Value = UtilConvertCls.objConvertToDBValue(intCaseCode)
            Dim da As New SqlDataAdapter(CMD)
            da.Fill(DS)
            For Each dr As DataRow In DS.Tables(0).Rows
                Dim objData As New AppearanceJudgesData
                objData.intCaseCode = UtilConvertCls.intConvertToInt64(dr("CaseCode"))
                objData.intAppearanceCode = UtilConvertCls.intConvertToInt64(dr("AppearanceCode"))
                ' The data column is ChiefCode, while the write path sends the same property as
                ' @JudgeChiefCode. Rename either one only together with its procedure.
                objData.intJudgeChief = UtilConvertCls.intConvertToInt64(dr("ChiefCode"))
                objData.intJudgeCode = UtilConvertCls.intConvertToInt64(dr("JudgeCode"))
                _objSerializableList.Add(objData)
            Next
            Return _objSerializableList
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            SQLCon.Close()
        End Try

    End Function
#End Region

#Region " Hearing Search"


    Public Shared Function Sql_Hearing_Search_ByPartyCode(intPartyCode As Integer, intLastHearing As Integer, intLastOpr As Integer) As SerializableList(Of HearingData)
        Dim SQLCon As New SqlConnection
        SQLCon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim CMD As New SqlCommand
        Dim DS As New DataSet
        Dim _objSerializableList As New SerializableList(Of HearingData)(New String() {"intCAgencyCode", "intActive", "strCAgencyName", "strError"})
        Try
            SQLCon.Open()
            CMD.CommandText = "_Hearing_GetByPartyCode"
            CMD.CommandType = CommandType.StoredProcedure
            CMD.Connection = SQLCon
            CMD.Parameters.Add(New SqlParameter("@PartyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            CMD.Parameters.Add(New SqlParameter("@LastNumberofHear", SqlDbType.Int)).Direction = ParameterDirection.Input
            CMD.Parameters.Add(New SqlParameter("@LastNumberofOpr", SqlDbType.Int)).Direction = ParameterDirection.Input
            CMD.Parameters("@PartyCode").Value = intPartyCode
            CMD.Parameters("@LastNumberofHear").Value = intLastHearing
            CMD.Parameters("@LastNumberofOpr").Value = intLastOpr

            Dim da As New SqlDataAdapter(CMD)
            da.Fill(DS)
            For Each dr As DataRow In DS.Tables(0).Rows
                Dim objData As New HearingData
                objData.intCaseCode = UtilConvertCls.intConvertToInt64(dr("CaseCode"))
                objData.intHearingCode = UtilConvertCls.intConvertToInt64(dr("HearingCode"))
                objData.strHearingReason = UtilConvertCls.strConvertToString(dr("HearingReason"))
                objData.strNote = UtilConvertCls.strConvertToString(dr("HearingNote"))
                ' Date and time come from separate columns, HearingDate and HearingTime, and are
                ' stored in two properties. They are not combined here.
                objData.dtmFromDate = UtilConvertCls.dtmConvertToDateTime(dr("HearingDate"))
                objData.dtmTimeDate = UtilConvertCls.dtmConvertToDateTime(dr("HearingTime"))
                objData.intUserID = UtilConvertCls.intConvertToInt64(dr("HearingRepresenter"))
                objData.strUserName = UtilConvertCls.strConvertToString(dr("HearingRepresenterName"))
                objData.strCaseName = UtilConvertCls.strConvertToString(dr("CaseName"))
                objData.strAppearanceName = UtilConvertCls.strConvertToString(dr("AppearanceName"))
                ' Here the side name is read from the PartySideName column, unlike
                ' GetPartyByCaseID, which derives it through GlobalCls.GetPartySide_Name.
                objData.strPartySide = UtilConvertCls.strConvertToString(dr("PartySideName"))
                objData.strOfficeAttParty = UtilConvertCls.strConvertToString(dr("LawyerFullName"))
                objData.strPartyTypeName = UtilConvertCls.strConvertToString(dr("P_Type_Name"))
                objData.strCaseType = UtilConvertCls.strConvertToString(dr("CaseTypeName"))
                objData.strCaseStatus = UtilConvertCls.strConvertToString(dr("CaseStatusName"))
                objData.strCaseCodeCustom = UtilConvertCls.strConvertToString(dr("CaseCodeCustom"))
                objData.strHearingType = UtilConvertCls.strConvertToString(dr("HearingTypeName"))
                ' This assignment replaces the value set from LawyerFullName a few lines above.
                ' The OfficeAttParty column is what callers receive in strOfficeAttParty.
                objData.strOfficeAttParty = UtilConvertCls.strConvertToString(dr("OfficeAttParty"))
                ' The column name PlainyiffParty must match the procedure's result set exactly.
                ' Correcting the spelling here alone would throw, because DataRow lookup by a
                ' missing column name fails.
                objData.strPlaintiffAttParty = UtilConvertCls.strConvertToString(dr("PlainyiffParty"))
                _objSerializableList.Add(objData)
            Next
            Return _objSerializableList
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            SQLCon.Close()
        End Try

    End Function

    ''' <summary>
    ''' Lists cases linked to a party. The case code is read from the CaseID column, not CaseCode as
    ''' in the other readers. It returns an empty list for no rows and Nothing on error.
    ''' </summary>
    Public Shared Function GetCase_ByPartyCode(intPartyCode As Integer) As SerializableList(Of CaseData)
        Dim SQLCon As New SqlConnection
        SQLCon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim CMD As New SqlCommand
        Dim DS As New DataSet
        Dim _objSerializableList As New SerializableList(Of CaseData)(New String() {"intCourtTypeCode", "intActive", "strCourtTypeName", "strError"})
        Try
            SQLCon.Open()
            CMD.CommandText = "_Case_getByPartyCode"
            CMD.CommandType = CommandType.StoredProcedure
            CMD.Connection = SQLCon
            CMD.Parameters.Add(New SqlParameter("@PartyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            CMD.Parameters("@PartyCode").Value = intPartyCode

            Dim da As New SqlDataAdapter(CMD)
            da.Fill(DS)
            For Each dr As DataRow In DS.Tables(0).Rows
                Dim objData As New CaseData
                ' A column missing from the result set throws inside the loop. The Catch block
                ' then returns Nothing, and rows already mapped are lost.
                objData.intCaseCode = UtilConvertCls.intConvertToInt64(dr("CaseID"))
                objData.strCaseName = UtilConvertCls.strConvertToString(dr("CaseName"))
                objData.strCaseStatusName = UtilConvertCls.strConvertToString(dr("CaseStatusName"))
                objData.strCaseTypeName = UtilConvertCls.strConvertToString(dr("CaseTypeName"))
                objData.dtmCaseDate = UtilConvertCls.dtmConvertToDateTime(dr("Case_Date"))
                objData.strPlaintiffAttParty = UtilConvertCls.strConvertToString(dr("PlainyiffParty"))
                _objSerializableList.Add(objData)
            Next
            Return _objSerializableList
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            SQLCon.Close()
        End Try

    End Function

#End Region


#Region "FTP_Folder"

    ''' <summary>
    ''' Inserts, updates or deletes one FTP folder record on its own connection, with the operation
    ''' chosen by strOpr. It returns 1 once ExecuteNonQuery completes without an exception and 0
    ''' after logging any exception, such as an open failure or a procedure error.
    ''' </summary>
    Public Shared Function Sql_FTP_Folder_Trans(objSendFTP_FolderData As FTP_FolderData) As Integer

        Dim SQLCon As New SqlConnection
        SQLCon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim CMD As New SqlCommand

        Try
            SQLCon.Open()
            CMD.CommandText = "_FTP_Folder_Operations"
            CMD.CommandType = CommandType.StoredProcedure
            CMD.Connection = SQLCon

            CMD.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            ' RelatedCode ties the folder to another record, and FolderCategory distinguishes what
            ' kind of record that is. Both are interpreted by the procedure.
            CMD.Parameters.Add(New SqlParameter("@RelatedCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            CMD.Parameters.Add(New SqlParameter("@FolderCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            CMD.Parameters.Add(New SqlParameter("@FolderName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            CMD.Parameters.Add(New SqlParameter("@FolderPath", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            CMD.Parameters.Add(New SqlParameter("@FolderCategory", SqlDbType.Int)).Direction = ParameterDirection.Input

            CMD.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendFTP_FolderData.strOpr)
            CMD.Parameters("@RelatedCode").Value = UtilConvertCls.objConvertToDBValue(objSendFTP_FolderData.intRelatedCode)
            CMD.Parameters("@FolderCode").Value = UtilConvertCls.objConvertToDBValue(objSendFTP_FolderData.intFolderCode)
            CMD.Parameters("@FolderName").Value = UtilConvertCls.objConvertToDBValue(objSendFTP_FolderData.strFolderName)
            CMD.Parameters("@FolderPath").Value = UtilConvertCls.objConvertToDBValue(objSendFTP_FolderData.strFolderPath)
            CMD.Parameters("@FolderCategory").Value = UtilConvertCls.objConvertToDBValue(objSendFTP_FolderData.intFolderCategory)

            CMD.ExecuteNonQuery()
            Return 1

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return 0
        Finally
            ' Closing in Finally covers both outcomes. This also applies when SQLCon.Open itself
            ' throws, in which case closing a never-opened connection is harmless.
            SQLCon.Close()
        End Try

    End Function

#End Region

End Class
