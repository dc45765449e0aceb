' Passes hearing data to three SQL Server stored procedures and loads the hearing rows they
' return, with one shared function per procedure. Each function opens its own connection from
' GlobalCls.objLicenseAndFearturs.ConnString, builds a stored-procedure command, binds input
' parameters from a HearingData or plain arguments, fills a DataSet, and copies each row into a
' new HearingData added to a SerializableList. The functions share only that connection string, so
' callers may use them in any order. An exception inside the Try is logged through
' ErrorHandlercls.WriteError and returns Nothing, while a result set with no rows returns an empty
' list, so callers must treat these two outcomes differently.
Imports System.Data.SqlClient
Imports Common

Public Class HearingCls

    ''' <summary>
    ''' Day and month are both 01, so this parse yields January 1, 1901 whether the current culture
    ''' reads the day or the month first.
    ''' </summary>
    Private dateIsnull As Date = Convert.ToDateTime("01/01/1901")

    Public Shared Function Sql_Hearing_Trans(objSendHearingData As HearingData) As SerializableList(Of HearingData)

        Dim cn As New SqlConnection
        Dim cmd As New SqlCommand
        Dim ds As New DataSet
        Dim objHearingDataCollect As New SerializableList(Of HearingData)("intCAgencyCode", "intActive", "strCAgencyName", "strError")

        ' This assignment runs before the Try, so an exception raised here reaches the caller
        ' directly and is not logged. The same holds in the other two functions.
        cn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString

        Try
            cn.Open()

            cmd.CommandText = "_Hearing_Operations"
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Connection = cn


            ' With CommandType.StoredProcedure, SqlClient matches parameters to the procedure by
            ' name. Each name here must therefore match a parameter of _Hearing_Operations
            ' exactly, and each must also match the name used to set its value below. The NVarChar
            ' parameters have no explicit size, so the size is taken from the value supplied.
            Dim prmOpr As New SqlParameter("@Opr", SqlDbType.NVarChar)
            Dim prmCaseCode As New SqlParameter("@CaseCode", SqlDbType.Int)
            Dim prmHearingCode As New SqlParameter("@HearingCode", SqlDbType.Int)
            Dim prmAlertCode As New SqlParameter("@AlertCode", SqlDbType.Int)
            Dim prmHearingReason As New SqlParameter("@HearingReason", SqlDbType.NVarChar)
            Dim prmHearingNote As New SqlParameter("@HearingNote", SqlDbType.NVarChar)
            Dim prmHearingDate As New SqlParameter("@HearingDate", SqlDbType.DateTime)
            Dim prmHearingTime As New SqlParameter("@HearingTime", SqlDbType.DateTime)
            Dim prmHearingRepresenter As New SqlParameter("@HearingRepresenter", SqlDbType.Int)
            Dim prmHearingAppearance As New SqlParameter("@HearingAppearance", SqlDbType.Int)
            Dim prmLastUpdatedBy As New SqlParameter("@LastUpdatedBy", SqlDbType.Int)
            Dim prmIsHearingOpr As New SqlParameter("@IsHearingOpr", SqlDbType.Int)
            Dim prmLastUpdatedDate As New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)
            Dim prmDepartmentCode As New SqlParameter("@DepartmentCode", SqlDbType.Int)
            Dim prmRowOrder As New SqlParameter("@RowOrder", SqlDbType.Int)
            
            ' Input is the ADO.NET default direction, so these lines only make it explicit. An
            ' output parameter would need its direction changed here and its value read after
            ' Fill.
            prmOpr.Direction = Data.ParameterDirection.Input
            prmHearingCode.Direction = Data.ParameterDirection.Input
            prmCaseCode.Direction = Data.ParameterDirection.Input
            prmAlertCode.Direction = Data.ParameterDirection.Input
            prmHearingReason.Direction = Data.ParameterDirection.Input
            prmHearingNote.Direction = Data.ParameterDirection.Input
            prmHearingDate.Direction = Data.ParameterDirection.Input
            prmHearingTime.Direction = Data.ParameterDirection.Input
            prmHearingRepresenter.Direction = Data.ParameterDirection.Input
            prmHearingAppearance.Direction = Data.ParameterDirection.Input
            prmLastUpdatedBy.Direction = Data.ParameterDirection.Input
            prmIsHearingOpr.Direction = Data.ParameterDirection.Input
            prmLastUpdatedDate.Direction = Data.ParameterDirection.Input
            prmDepartmentCode.Direction = Data.ParameterDirection.Input
            prmRowOrder.Direction = Data.ParameterDirection.Input
            

            ' The order of Add does not affect name-based binding. It only fixes the order of the
            ' collection.
            cmd.Parameters.Add(prmOpr)
            cmd.Parameters.Add(prmCaseCode)
            cmd.Parameters.Add(prmHearingCode)
            cmd.Parameters.Add(prmAlertCode)
            cmd.Parameters.Add(prmHearingReason)
            cmd.Parameters.Add(prmHearingNote)
            cmd.Parameters.Add(prmHearingDate)
            cmd.Parameters.Add(prmHearingTime)
            cmd.Parameters.Add(prmHearingRepresenter)
            cmd.Parameters.Add(prmHearingAppearance)
            cmd.Parameters.Add(prmLastUpdatedBy)
            cmd.Parameters.Add(prmIsHearingOpr)
            cmd.Parameters.Add(prmLastUpdatedDate)
            cmd.Parameters.Add(prmDepartmentCode)
            cmd.Parameters.Add(prmRowOrder)
            
            ' Several parameter names differ from the HearingData fields that feed them.
            ' @HearingNote comes from strNote, @HearingRepresenter from intUserID,
            ' @HearingAppearance from intCurrentAppearanceCode and @RowOrder from intRowNumber. A
            ' renamed field has to be changed on this mapping and on the row mapping below.
            cmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendHearingData.strOpr)
            cmd.Parameters("@CaseCode").Value = UtilConvertCls.objConvertToDBValue(objSendHearingData.intCaseCode)
            cmd.Parameters("@HearingCode").Value = UtilConvertCls.objConvertToDBValue(objSendHearingData.intHearingCode)
            cmd.Parameters("@AlertCode").Value = UtilConvertCls.objConvertToDBValue(objSendHearingData.intAlertCode)
            cmd.Parameters("@HearingReason").Value = UtilConvertCls.objConvertToDBValue(objSendHearingData.strHearingReason)
            cmd.Parameters("@HearingNote").Value = UtilConvertCls.objConvertToDBValue(objSendHearingData.strNote)
            ' The hearing date travels in dtmFromDate and the hearing time in dtmTimeDate, both as
            ' separate DateTime parameters. The same fields receive the HearingDate and
            ' HearingTime columns when rows are read back.
            cmd.Parameters("@HearingDate").Value = UtilConvertCls.objConvertToDBValue(objSendHearingData.dtmFromDate)
            cmd.Parameters("@HearingTime").Value = UtilConvertCls.objConvertToDBValue(objSendHearingData.dtmTimeDate)
            cmd.Parameters("@HearingRepresenter").Value = UtilConvertCls.objConvertToDBValue(objSendHearingData.intUserID)
            cmd.Parameters("@HearingAppearance").Value = UtilConvertCls.objConvertToDBValue(objSendHearingData.intCurrentAppearanceCode)
            cmd.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendHearingData.intLastUpdatedBy)
            ' @IsHearingOpr is fed from intHearingType. Its returned column, IsHearingOpr, is read
            ' back into the same field.
            cmd.Parameters("@IsHearingOpr").Value = UtilConvertCls.objConvertToDBValue(objSendHearingData.intHearingType)
            cmd.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendHearingData.dtmLastUpdateDate)
            cmd.Parameters("@DepartmentCode").Value = UtilConvertCls.objConvertToDBValue(objSendHearingData.intDepartmentCode)
            cmd.Parameters("@RowOrder").Value = UtilConvertCls.objConvertToDBValue(objSendHearingData.intRowNumber)
            
            Dim da As New SqlDataAdapter(cmd)

            ' The connection is already open, so Fill leaves it open and the Finally block closes
            ' it. Fill adds one DataTable for each result set the procedure returns, in the order
            ' they are returned.
            da.Fill(ds)

            ' This loop reads only the second result set and ignores the first. For example, if
            ' the procedure returns two result sets and the second has three rows, the list holds
            ' three items. If it returns only one result set, Tables(1) throws
            ' IndexOutOfRangeException, which is logged, and the function returns Nothing.
            For Each dr As DataRow In ds.Tables(1).Rows
                Dim HearingCollectData As New HearingData
                ' Each column is looked up by its exact name. If a column is absent from the
                ' result set, the DataRow indexer throws ArgumentException, which is caught, and
                ' the whole call returns Nothing rather than a partial list.
                HearingCollectData.intCaseCode = UtilConvertCls.intConvertToInt64(dr("CaseCode"))
                HearingCollectData.intHearingCode = UtilConvertCls.intConvertToInt64(dr("HearingCode"))
                HearingCollectData.intAlertCode = UtilConvertCls.intConvertToInt64(dr("AlertCode"))
                HearingCollectData.strHearingReason = UtilConvertCls.strConvertToString(dr("HearingReason"))
                HearingCollectData.strNote = UtilConvertCls.strConvertToString(dr("HearingNote"))
                HearingCollectData.dtmFromDate = UtilConvertCls.dtmConvertToDateTime(dr("HearingDate"))
                HearingCollectData.dtmTimeDate = UtilConvertCls.dtmConvertToDateTime(dr("HearingTime"))
                HearingCollectData.intUserID = UtilConvertCls.intConvertToInt64(dr("HearingRepresenter"))
                HearingCollectData.strUserName = UtilConvertCls.strConvertToString(dr("HearingRepresenterName"))
                HearingCollectData.strOfficeAttParty = UtilConvertCls.strConvertToString(dr("OfficeAttParty"))
                ' The column name PlainyiffParty is spelled exactly as the procedure must return
                ' it. Changing the spelling on only one side breaks the lookup.
                HearingCollectData.strPlaintiffAttParty = UtilConvertCls.strConvertToString(dr("PlainyiffParty"))
                HearingCollectData.intHearingType = UtilConvertCls.intConvertToInt64(dr("IsHearingOpr"))
                HearingCollectData.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(dr("LastUpdatedDate"))
                HearingCollectData.strHearingType = UtilConvertCls.strConvertToString(dr("HearingTypeName"))
                HearingCollectData.intDepartmentCode = UtilConvertCls.intConvertToInt64(dr("DepartmentCode"))
                HearingCollectData.strDepartmentName = UtilConvertCls.strConvertToString(dr("DepartmentName"))
                HearingCollectData.strDepartmentName = UtilConvertCls.strConvertToString(dr("DepartmentName"))
                HearingCollectData.intRowNumber = UtilConvertCls.intConvertToInt64(dr("RowOrder"))
                objHearingDataCollect.Add(HearingCollectData)
            Next

            ' The Finally block still runs after this Return, so the connection is closed before
            ' the caller receives the list.
            Return objHearingDataCollect

        Catch ex As Exception
            ' Any failure from Open through the row mapping ends here. The error is logged and no
            ' partial results are returned.
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally

            ' Runs on success and on failure alike. Calling Close on a connection whose Open
            ' failed does not throw.
            cn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Loads the hearings of one case from _Hearing_GetByCaseCode, filtered by hearing type and an
    ''' optional date range, and maps the first result set into HearingData objects. These rows
    ''' carry more fields than those of Sql_Hearing_Trans, including case name, appearance, custom
    ''' case code and the last updater's name.
    ''' </summary>
    Public Shared Function Sql_Hearing_GetByCaseCode(intCaseCode As Integer, intHearingType As Integer, dtmDateFrom As DateTime?, dtmDateTo As DateTime?) As SerializableList(Of HearingData)

        Dim cn As New SqlConnection
        Dim cmd As New SqlCommand
        Dim ds As New DataSet
        Dim objHearingDataCollect As New SerializableList(Of HearingData)("intCaseCode", "intHearingCode", "strError")

        cn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString

        Try
            cn.Open()

            cmd.CommandText = "_Hearing_GetByCaseCode"
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Connection = cn


            Dim prmCaseCode As New SqlParameter("@CaseCode", SqlDbType.Int)
            Dim prmdateFrom As New SqlParameter("@dateFrom", SqlDbType.DateTime)
            Dim prmdateTo As New SqlParameter("@dateTo", SqlDbType.DateTime)
            Dim prmIsHearingOpr As New SqlParameter("@IsHearingOpr", SqlDbType.Int)


            prmCaseCode.Direction = Data.ParameterDirection.Input
            prmdateFrom.Direction = Data.ParameterDirection.Input
            prmdateTo.Direction = Data.ParameterDirection.Input
            prmIsHearingOpr.Direction = Data.ParameterDirection.Input

            cmd.Parameters.Add(prmCaseCode)
            cmd.Parameters.Add(prmdateFrom)
            cmd.Parameters.Add(prmdateTo)
            cmd.Parameters.Add(prmIsHearingOpr)


            cmd.Parameters("@CaseCode").Value = UtilConvertCls.objConvertToDBValue(intCaseCode)
            ' The range bounds are nullable, so a caller can leave either end open. The DateTime?
            ' values pass through objConvertToDBValue before binding, while intCaseCode and
            ' intHearingType are plain Integers and always carry a value.
            cmd.Parameters("@dateFrom").Value = UtilConvertCls.objConvertToDBValue(dtmDateFrom)
            cmd.Parameters("@dateTo").Value = UtilConvertCls.objConvertToDBValue(dtmDateTo)
            cmd.Parameters("@IsHearingOpr").Value = UtilConvertCls.objConvertToDBValue(intHearingType)

            Dim da As New SqlDataAdapter(cmd)

            da.Fill(ds)

            ' Unlike Sql_Hearing_Trans, this function reads the first result set. Additional
            ' result sets from the procedure are ignored.
            For Each dr As DataRow In ds.Tables(0).Rows
                Dim HearingCollectData As New HearingData
                HearingCollectData.intCaseCode = UtilConvertCls.intConvertToInt64(dr("CaseCode"))

                HearingCollectData.intHearingCode = UtilConvertCls.intConvertToInt64(dr("HearingCode"))
                HearingCollectData.intAlertCode = UtilConvertCls.intConvertToInt64(dr("AlertCode"))
                HearingCollectData.strHearingReason = UtilConvertCls.strConvertToString(dr("HearingReason"))
                HearingCollectData.strNote = UtilConvertCls.strConvertToString(dr("HearingNote"))
                HearingCollectData.dtmFromDate = UtilConvertCls.dtmConvertToDateTime(dr("HearingDate"))
                HearingCollectData.dtmTimeDate = UtilConvertCls.dtmConvertToDateTime(dr("HearingTime"))
                HearingCollectData.intUserID = UtilConvertCls.intConvertToInt64(dr("HearingRepresenter"))
                HearingCollectData.strUserName = UtilConvertCls.strConvertToString(dr("HearingRepresenterName"))
                HearingCollectData.strCaseName = UtilConvertCls.strConvertToString(dr("CaseName"))
                HearingCollectData.strAppearanceName = UtilConvertCls.strConvertToString(dr("AppearanceName"))
                ' HearingAppearanceCode fills intCurrentAppearanceCode, which is the field
                ' Sql_Hearing_Trans sends back as @HearingAppearance.
                HearingCollectData.intCurrentAppearanceCode = UtilConvertCls.intConvertToInt64(dr("HearingAppearanceCode"))
                HearingCollectData.strOfficeAttParty = UtilConvertCls.strConvertToString(dr("OfficeAttParty"))
                HearingCollectData.strPlaintiffAttParty = UtilConvertCls.strConvertToString(dr("PlainyiffParty"))
                ' The UserFullName column goes into strLastUpdatedBy as display text. The numeric
                ' intLastUpdatedBy is not set here.
                HearingCollectData.strLastUpdatedBy = UtilConvertCls.strConvertToString(dr("UserFullName"))
                HearingCollectData.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(dr("LastUpdatedDate"))
                HearingCollectData.intHearingType = UtilConvertCls.intConvertToInt64(dr("IsHearingOpr"))
                HearingCollectData.strHearingType = UtilConvertCls.strConvertToString(dr("HearingTypeName"))
                HearingCollectData.intDepartmentCode = UtilConvertCls.intConvertToInt64(dr("DepartmentCode"))
                HearingCollectData.strDepartmentName = UtilConvertCls.strConvertToString(dr("DepartmentName"))
                HearingCollectData.strCaseCodeCustom = UtilConvertCls.strConvertToString(dr("CaseCodeCustom"))
                HearingCollectData.intRowNumber = UtilConvertCls.intConvertToInt64(dr("RowOrder"))
                objHearingDataCollect.Add(HearingCollectData)
            Next

            Return objHearingDataCollect

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally

            cn.Close()
        End Try

    End Function
    ''' <summary>
    ''' Runs the _Hearing_Search procedure using the filter values carried by a HearingData object,
    ''' and maps the first result set into one HearingData per hearing row. The rows include year
    ''' and month parts, case location and court type, case serial and year, and a description held
    ''' in diffDateDesc.
    ''' </summary>
    Public Shared Function Sql_Hearing_Search(objobjHearingDataSended As HearingData) As SerializableList(Of HearingData)

        Dim cn As New SqlConnection
        Dim cmd As New SqlCommand
        Dim ds As New DataSet
        Dim objHearingDataCollect As New SerializableList(Of HearingData)("intCAgencyCode", "intActive", "strCAgencyName", "strError")

        cn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString

        Try
            cn.Open()

            cmd.CommandText = "_Hearing_Search"
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Connection = cn


            Dim prmUserCode As New SqlParameter("@UserCode", SqlDbType.Int)
            Dim prmdateFrom As New SqlParameter("@dateFrom", SqlDbType.DateTime)
            Dim prmdateTo As New SqlParameter("@dateTo", SqlDbType.DateTime)
            Dim prmHearingType As New SqlParameter("@IsHearingOpr", SqlDbType.Int)
            Dim prmLocation As New SqlParameter("@Case_Location", SqlDbType.Int)
            Dim prmCourtType As New SqlParameter("@Case_Ctype", SqlDbType.Int)
            Dim prmHearingNotice As New SqlParameter("@HearingNotice", SqlDbType.Int)

            prmUserCode.Direction = Data.ParameterDirection.Input
            prmdateFrom.Direction = Data.ParameterDirection.Input
            prmdateTo.Direction = Data.ParameterDirection.Input
            prmHearingType.Direction = Data.ParameterDirection.Input
            prmLocation.Direction = Data.ParameterDirection.Input
            prmCourtType.Direction = Data.ParameterDirection.Input
            prmHearingNotice.Direction = Data.ParameterDirection.Input

            cmd.Parameters.Add(prmUserCode)
            cmd.Parameters.Add(prmdateFrom)
            cmd.Parameters.Add(prmdateTo)
            cmd.Parameters.Add(prmHearingType)
            cmd.Parameters.Add(prmLocation)
            cmd.Parameters.Add(prmCourtType)
            cmd.Parameters.Add(prmHearingNotice)

            ' The filter reuses HearingData fields. intUserID becomes @UserCode, dtmFromDate and
            ' dtmToDate bound the date range, and intHearingNoticeCode becomes @HearingNotice.
            cmd.Parameters("@UserCode").Value = UtilConvertCls.objConvertToDBValue(objobjHearingDataSended.intUserID)
            cmd.Parameters("@dateFrom").Value = UtilConvertCls.objConvertToDBValue(objobjHearingDataSended.dtmFromDate)
            cmd.Parameters("@dateTo").Value = UtilConvertCls.objConvertToDBValue(objobjHearingDataSended.dtmToDate)
            cmd.Parameters("@IsHearingOpr").Value = UtilConvertCls.objConvertToDBValue(objobjHearingDataSended.intHearingType)
            cmd.Parameters("@Case_Location").Value = UtilConvertCls.objConvertToDBValue(objobjHearingDataSended.intLocation)
            cmd.Parameters("@Case_Ctype").Value = UtilConvertCls.objConvertToDBValue(objobjHearingDataSended.intCourtType)
            cmd.Parameters("@HearingNotice").Value = UtilConvertCls.objConvertToDBValue(objobjHearingDataSended.intHearingNoticeCode)

            Dim da As New SqlDataAdapter(cmd)

            da.Fill(ds)

            For Each dr As DataRow In ds.Tables(0).Rows
                Dim HearingCollectData As New HearingData
                ' HYear and HMonth are read as separate integer columns from the procedure's
                ' output, not computed from HearingDate here.
                HearingCollectData.intHearYear = UtilConvertCls.intConvertToInt64(dr("HYear"))
                HearingCollectData.intHearMonth = UtilConvertCls.intConvertToInt64(dr("HMonth"))

                HearingCollectData.intCaseCode = UtilConvertCls.intConvertToInt64(dr("CaseCode"))

                HearingCollectData.intHearingCode = UtilConvertCls.intConvertToInt64(dr("HearingCode"))
                HearingCollectData.intAlertCode = UtilConvertCls.intConvertToInt64(dr("AlertCode"))
                HearingCollectData.strHearingReason = UtilConvertCls.strConvertToString(dr("HearingReason"))
                HearingCollectData.strNote = UtilConvertCls.strConvertToString(dr("HearingNote"))
                ' dtmFromDate served as the start of the search range on input. In each returned
                ' object it holds that row's hearing date instead.
                HearingCollectData.dtmFromDate = UtilConvertCls.dtmConvertToDateTime(dr("HearingDate"))
                HearingCollectData.dtmTimeDate = UtilConvertCls.dtmConvertToDateTime(dr("HearingTime"))
                HearingCollectData.intUserID = UtilConvertCls.intConvertToInt64(dr("HearingRepresenter"))
                HearingCollectData.strUserName = UtilConvertCls.strConvertToString(dr("HearingRepresenterName"))
                HearingCollectData.strCaseName = UtilConvertCls.strConvertToString(dr("CaseName"))
                HearingCollectData.strAppearanceName = UtilConvertCls.strConvertToString(dr("AppearanceName"))
                HearingCollectData.intLocation = UtilConvertCls.intConvertToInt64(dr("Case_Location"))
                ' The Case_Location and Case_Ctype columns come back under the same names used for
                ' the @Case_Location and @Case_Ctype filter parameters. They fill intLocation and
                ' intCourtType, the same fields the filter was read from.
                HearingCollectData.intCourtType = UtilConvertCls.intConvertToInt64(dr("Case_Ctype"))
                HearingCollectData.intSerial = UtilConvertCls.intConvertToInt64(dr("Case_Serial"))
                HearingCollectData.intYear = UtilConvertCls.intConvertToInt64(dr("Case_Year"))
                HearingCollectData.strExculsiveTo = UtilConvertCls.strConvertToString(dr("ExculsiveTo"))
                HearingCollectData.intHearingType = UtilConvertCls.intConvertToInt64(dr("IsHearingOpr"))
                HearingCollectData.strHearingType = UtilConvertCls.strConvertToString(dr("HearingTypeName"))
                HearingCollectData.intDepartmentCode = UtilConvertCls.intConvertToInt64(dr("DepartmentCode"))
                HearingCollectData.strDepartmentName = UtilConvertCls.strConvertToString(dr("DepartmentName"))
                HearingCollectData.strCaseCodeCustom = UtilConvertCls.strConvertToString(dr("CaseCodeCustom"))
                HearingCollectData.strOfficeAttParty = UtilConvertCls.strConvertToString(dr("OfficeAttParty"))
                HearingCollectData.strPlaintiffAttParty = UtilConvertCls.strConvertToString(dr("PlainyiffParty"))
                ' The diffDateDesc column is stored as text in strHearingNoticeDesc. This is
                ' separate from the numeric intHearingNoticeCode that was sent as a filter.
                HearingCollectData.strHearingNoticeDesc = UtilConvertCls.strConvertToString(dr("diffDateDesc"))
                HearingCollectData.intRowNumber = UtilConvertCls.intConvertToInt64(dr("RowOrder"))
                objHearingDataCollect.Add(HearingCollectData)
            Next

            Return objHearingDataCollect

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally

            ' The connection is closed on every exit path, as in the other two functions, so no
            ' connection stays open between calls.
            cn.Close()
        End Try

    End Function
End Class
