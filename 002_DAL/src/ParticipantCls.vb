' Wraps the participant stored procedures: each public method builds a stored-procedure command,
' fills a DataSet and turns each row of its first result table into a ParticipantData or
' LookupData object in a SerializableList. Sql_CaseClass_Trans_ServiceTrasn runs on a connection,
' command and transaction the caller supplies and rolls that transaction back on failure. The
' other public methods open their own connection from GlobalCls.objLicenseAndFearturs.ConnString
' and close it in Finally. The public methods are Shared and keep no state between calls. On any
' exception every public method logs through ErrorHandlercls.WriteError and returns Nothing.
Imports System.Data.SqlClient
Imports Common
Imports System.Threading.Tasks

''' <summary>
''' Declares no fields, so nothing is shared between calls except the connection string read from
''' GlobalCls on each call.
''' </summary>
Public Class ParticipantCls
#Region "Sql_CaseClass_Trans_ServiceTrasn"

    ''' <summary>
    ''' Runs _Party_Operations as one step of a larger unit of work the caller controls.
    ''' Preconditions: SQLCon is open, MyTransaction was begun on SQLCon, and SQLCmd.Transaction
    ''' already refers to MyTransaction, because SqlClient refuses to run a command on a connection
    ''' with a pending local transaction unless the command is enlisted in it. This method neither
    ''' opens nor commits anything on success, so the caller decides when to commit.
    ''' </summary>
    Public Shared Function Sql_CaseClass_Trans_ServiceTrasn(ByVal objSendParticipantData As ParticipantData, ByVal SQLCon As SqlClient.SqlConnection, ByVal SQLCmd As SqlCommand, ByVal MyTransaction As SqlClient.SqlTransaction) As SerializableList(Of ParticipantData)

        Dim SDA As SqlDataAdapter
        ' Receives every result set the procedure returns, but only Tables(0) is read below.
        Dim DS As New DataSet

        ' Built before the Try but handed back only on the success path.
        Dim LstParticipantData As New SerializableList(Of ParticipantData)

        Try


            ' The caller's command may already carry parameters from an earlier procedure call, so
            ' they are cleared before this call adds its own set.
            SQLCmd.Parameters.Clear()
            'with all progressing code
            SQLCmd.CommandText = "_Party_Operations"
            ' With StoredProcedure the CommandText is the procedure name, and each parameter below
            ' is bound by name to a parameter the procedure declares, so every name must match the
            ' procedure's declaration.
            SQLCmd.CommandType = CommandType.StoredProcedure
            ' Reassigned to the connection the caller passed; it must be the same connection
            ' MyTransaction belongs to, or execution fails and the catch below rolls back.
            SQLCmd.Connection = SQLCon
            'Input parameter for StoredProcedure
            SQLCmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            ' Declared Int (32-bit) on the way in, while the ParticipantCode column coming back is
            ' read with the Int64 converter.
            SQLCmd.Parameters.Add(New SqlParameter("@ParticipantCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            ' The four name parts go as separate NVarChar parameters. None of the NVarChar
            ' parameters sets a Size, so SqlClient takes each length from the value assigned.
            SQLCmd.Parameters.Add(New SqlParameter("@P_Fname", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@P_Sname", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@p_Tname", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@P_FamilyName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            ' @P_IsLawyer, @Active and @P_IsOfficeLawyer are Bit, yet they are fed from properties
            ' read and written as integers (intIsLawyer, intActive, intIsOfficeLawyer).
            SQLCmd.Parameters.Add(New SqlParameter("@P_IsLawyer", SqlDbType.Bit)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@P_WebSite", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@P_Mail", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@P_PBox", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@P_Address", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@P_Note", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            ' Of these three audit values only LastUpdatedDate comes back under its own name. The
            ' creator is never read back, and the updater comes back as a name, not a code.
            SQLCmd.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            ' Nine phone parameters in three groups of three (A_M, A_H, A_OfC), each filled from
            ' the matching strMob, strHome and strOfc property. The name casing differs inside the
            ' office group (@A_OfC1 against @A_OFC2 and @A_OFC3) and must stay as written to match
            ' the procedure.
            SQLCmd.Parameters.Add(New SqlParameter("@A_M1", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@A_M2", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@A_M3", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@A_H1", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@A_H2", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@A_H3", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@A_OfC1", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@A_OFC2", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@A_OFC3", SqlDbType.NVarChar)).Direction = ParameterDirection.Input

            ' A second group of seven, bringing the total to 32 parameters sent on every call
            ' whatever @Opr holds. Any column added to the procedure must get a declaration here,
            ' a value assignment below, and the same change in Sql_Party_Trans.
            SQLCmd.Parameters.Add(New SqlParameter("@P_Fax", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@P_PBoxCode", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@P_IsOfficeLawyer", SqlDbType.Bit)).Direction = ParameterDirection.Input
            ' @P_ParticipantType carries the numeric type; its display text arrives separately in
            ' the P_ParticipantTypeName column.
            SQLCmd.Parameters.Add(New SqlParameter("@P_ParticipantType", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@P_Money_Record", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@P_Social_No", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@P_AssociativeNo", SqlDbType.NVarChar)).Direction = ParameterDirection.Input

            ' Every value passes through the same UtilConvertCls.objConvertToDBValue call,
            ' whatever the property type, so that converter alone decides what is sent for an
            ' empty property.
            SQLCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strOpr)
            ' The same intParticipantCode field that the result rows fill, so a ParticipantData
            ' returned earlier can be sent back unchanged for a later operation.
            SQLCmd.Parameters("@ParticipantCode").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.intParticipantCode)
            SQLCmd.Parameters("@P_Fname").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strFirstName)
            SQLCmd.Parameters("@P_Sname").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strSecondName)
            SQLCmd.Parameters("@p_Tname").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strThirdName)
            SQLCmd.Parameters("@P_FamilyName").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strFamilyName)
            ' An integer property assigned to a Bit parameter.
            SQLCmd.Parameters("@P_IsLawyer").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.intIsLawyer)
            SQLCmd.Parameters("@P_WebSite").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strWebSite)
            SQLCmd.Parameters("@P_Mail").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strMail)
            SQLCmd.Parameters("@P_PBox").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strPBox)
            SQLCmd.Parameters("@P_Address").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strAddress)
            SQLCmd.Parameters("@P_Note").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strNote)
            SQLCmd.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.intActive)
            ' intCreatedBy is only ever sent. No result column fills it, so objects built below
            ' leave it at its default.
            SQLCmd.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.intCreatedBy)
            SQLCmd.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.intLastUpdatedBy)
            ' The outgoing date comes from dtmLastUpdateDate, the same property the
            ' LastUpdatedDate column fills on the way back.
            SQLCmd.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.dtmLastUpdateDate)
            SQLCmd.Parameters("@A_M1").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strMobOne)
            SQLCmd.Parameters("@A_M2").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strMobTwo)
            SQLCmd.Parameters("@A_M3").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strMobThird)
            SQLCmd.Parameters("@A_H1").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strHomeOne)
            SQLCmd.Parameters("@A_H2").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strHomeTwo)
            SQLCmd.Parameters("@A_H3").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strHomeThird)
            SQLCmd.Parameters("@A_OfC1").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strOfcOne)
            SQLCmd.Parameters("@A_OFC2").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strOfcTwo)
            SQLCmd.Parameters("@A_OFC3").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strOfcThird)

            ' Assignments for the second parameter group follow the same one-to-one property
            ' mapping as the declarations above.
            SQLCmd.Parameters("@P_Fax").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strFax)
            SQLCmd.Parameters("@P_PBoxCode").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strPBoxCode)
            SQLCmd.Parameters("@P_IsOfficeLawyer").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.intIsOfficeLawyer)
            SQLCmd.Parameters("@P_ParticipantType").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.intParticipantType)
            SQLCmd.Parameters("@P_Money_Record").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strMoneyRecord)
            ' strSocial_NO is sent here as @P_Social_No and is also a criterion in
            ' Sql_PartySearch_Trans.
            SQLCmd.Parameters("@P_Social_No").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strSocial_NO)
            SQLCmd.Parameters("@P_AssociativeNo").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strAssociativeNo)

            ' The adapter runs the command as given, so it uses the command's connection and
            ' transaction. Because SQLCon is already open, Fill leaves it open and MyTransaction
            ' stays usable for the caller's next step.
            SDA = New SqlDataAdapter(SQLCmd)
            ' If the procedure returns no result set at all, DS.Tables stays empty and Tables(0)
            ' below throws, which takes the rollback path. A result set with zero rows instead
            ' yields an empty list.
            SDA.Fill(DS)

            'Lst from datatable
            For Each objRow As DataRow In DS.Tables(0).Rows

                ' One new object per row, added in the order the procedure returns rows. For
                ' example, three rows give a three-element list whose first element comes from the
                ' first row.
                Dim ObjParticipantData As New ParticipantData
                ' Item throws ArgumentException when a named column is absent, so every column
                ' read in this loop must be in the procedure's first result set, for every @Opr
                ' value, or the whole call fails and rolls back.
                ObjParticipantData.intParticipantCode = UtilConvertCls.intConvertToInt64(objRow.Item("ParticipantCode"))
                ObjParticipantData.strFirstName = UtilConvertCls.strConvertToString(objRow.Item("P_Fname"))
                ObjParticipantData.strSecondName = UtilConvertCls.strConvertToString(objRow.Item("P_Sname"))
                ObjParticipantData.strThirdName = UtilConvertCls.strConvertToString(objRow.Item("p_Tname"))
                ObjParticipantData.strFamilyName = UtilConvertCls.strConvertToString(objRow.Item("P_FamilyName"))
                ' Bit columns are read through the Int64 converter into the integer flag
                ' properties, the reverse of the Bit parameters above.
                ObjParticipantData.intIsLawyer = UtilConvertCls.intConvertToInt64(objRow.Item("P_IsLawyer"))
                ObjParticipantData.strWebSite = UtilConvertCls.strConvertToString(objRow.Item("P_WebSite"))
                ObjParticipantData.strMail = UtilConvertCls.strConvertToString(objRow.Item("P_Mail"))
                ObjParticipantData.strPBox = UtilConvertCls.strConvertToString(objRow.Item("P_PBox"))
                ObjParticipantData.strAddress = UtilConvertCls.strConvertToString(objRow.Item("P_Address"))
                ObjParticipantData.strNote = UtilConvertCls.strConvertToString(objRow.Item("P_Note"))
                ' Active is read like the other flags; strings use strConvertToString and the date
                ' uses dtmConvertToDateTime, so database nulls are handled only as those
                ' converters define.
                ObjParticipantData.intActive = UtilConvertCls.intConvertToInt64(objRow.Item("Active"))
                ' Fills strLastUpdatedBy, a name column, rather than intLastUpdatedBy, the code
                ' that was sent, so the updater code is not round-tripped.
                ObjParticipantData.strLastUpdatedBy = UtilConvertCls.strConvertToString(objRow.Item("LastUpdatedByName"))
                ObjParticipantData.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(objRow.Item("LastUpdatedDate"))
                ObjParticipantData.strMobOne = UtilConvertCls.strConvertToString(objRow.Item("A_M1"))
                ObjParticipantData.strMobTwo = UtilConvertCls.strConvertToString(objRow.Item("A_M2"))
                ObjParticipantData.strMobThird = UtilConvertCls.strConvertToString(objRow.Item("A_M3"))
                ObjParticipantData.strHomeOne = UtilConvertCls.strConvertToString(objRow.Item("A_H1"))
                ObjParticipantData.strHomeTwo = UtilConvertCls.strConvertToString(objRow.Item("A_H2"))
                ObjParticipantData.strHomeThird = UtilConvertCls.strConvertToString(objRow.Item("A_H3"))
                ObjParticipantData.strOfcOne = UtilConvertCls.strConvertToString(objRow.Item("A_OfC1"))
                ObjParticipantData.strOfcTwo = UtilConvertCls.strConvertToString(objRow.Item("A_OFC2"))
                ObjParticipantData.strOfcThird = UtilConvertCls.strConvertToString(objRow.Item("A_OFC3"))

                ' FullName, P_ParticipantTypeName and UserCode exist only in the result. They have
                ' no matching input parameter and fill strFullName, strParticipantType and
                ' intUserCode.
                ObjParticipantData.strFullName = UtilConvertCls.strConvertToString(objRow.Item("FullName"))
                ObjParticipantData.strFax = UtilConvertCls.strConvertToString(objRow.Item("P_Fax"))
                ObjParticipantData.strPBoxCode = UtilConvertCls.strConvertToString(objRow.Item("P_PBoxCode"))
                ObjParticipantData.intIsOfficeLawyer = UtilConvertCls.intConvertToInt64(objRow.Item("P_IsOfficeLawyer"))
                ObjParticipantData.intParticipantType = UtilConvertCls.intConvertToInt64(objRow.Item("P_ParticipantType"))
                ' The type text that pairs with the intParticipantType code read on the previous
                ' line.
                ObjParticipantData.strParticipantType = UtilConvertCls.strConvertToString(objRow.Item("P_ParticipantTypeName"))
                ObjParticipantData.strMoneyRecord = UtilConvertCls.strConvertToString(objRow.Item("P_Money_Record"))
                ObjParticipantData.strSocial_NO = UtilConvertCls.strConvertToString(objRow.Item("P_Social_No"))
                ' UserCode is required in every row even though nothing sent supplies it.
                ObjParticipantData.intUserCode = UtilConvertCls.intConvertToInt64(objRow.Item("UserCode"))
                ObjParticipantData.strAssociativeNo = UtilConvertCls.strConvertToString(objRow.Item("P_AssociativeNo"))

                ' Added only after all columns are read, so a row that fails part-way never
                ' reaches the list.
                LstParticipantData.Add(ObjParticipantData)

            Next

            ' No commit happens here. The caller must commit MyTransaction, and any later step
            ' that fails rolls back this one as well.
            Return LstParticipantData

        Catch ex As Exception

            ' Logging comes first, so the error is recorded even if the rollback or close below
            ' raises its own exception.
            Call ErrorHandlercls.WriteError(ex)
            ' Rolls back everything done on MyTransaction, including work from earlier calls the
            ' caller made in the same transaction, not just this procedure call.
            MyTransaction.Rollback()
            ' After this the caller's connection is closed and its transaction finished. The
            ' caller must not commit or reuse them.
            SQLCon.Close()
            ' Nothing, not an empty list, marks failure, as in the other methods. Callers must
            ' check for it before iterating.
            Return Nothing

        End Try

    End Function

#End Region

#Region "Sql_Party_Trans"


    ''' <summary>
    ''' Sends the same 32 parameters to _Party_Operations and maps rows exactly as
    ''' Sql_CaseClass_Trans_ServiceTrasn does, but on a connection of its own with no transaction,
    ''' so a failure here affects nothing outside this call. Changes to the parameter list or column
    ''' mapping must be made in both methods.
    ''' </summary>
    Public Shared Function Sql_Party_Trans(ByVal objSendParticipantData As ParticipantData) As SerializableList(Of ParticipantData)

        Dim SQLCon As New SqlClient.SqlConnection
        ' The connection string is read on every call from GlobalCls.objLicenseAndFearturs, so a
        ' change there applies to the next call.
        SQLCon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        ' A fresh command with an empty parameter collection, so no Clear is needed as in the
        ' transactional variant.
        Dim SQLCmd As New SqlClient.SqlCommand
        Dim SDA As SqlClient.SqlDataAdapter
        Dim DS As New DataSet

        Dim LstParticipantData As New SerializableList(Of ParticipantData)

        Try

            ' Opened inside the Try, so an unreachable server is logged and turned into a Nothing
            ' result like any other failure.
            SQLCon.Open()

            'with all progressing code
            SQLCmd.CommandText = "_Party_Operations"
            SQLCmd.CommandType = CommandType.StoredProcedure
            ' Bound to the connection opened above. No Transaction is assigned, so each statement
            ' the procedure runs commits under the server's own rules.
            SQLCmd.Connection = SQLCon
            'Input parameter for StoredProcedure
            SQLCmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            ' Same Int declaration as in the transactional variant, fed from intParticipantCode on
            ' the line assigning its value.
            SQLCmd.Parameters.Add(New SqlParameter("@ParticipantCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@P_Fname", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@P_Sname", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@p_Tname", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@P_FamilyName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@P_IsLawyer", SqlDbType.Bit)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@P_WebSite", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@P_Mail", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@P_PBox", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@P_Address", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@P_Note", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@Active", SqlDbType.Bit)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@CreatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@LastUpdatedBy", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@LastUpdatedDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@A_M1", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@A_M2", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@A_M3", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@A_H1", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@A_H2", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@A_H3", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@A_OfC1", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@A_OFC2", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@A_OFC3", SqlDbType.NVarChar)).Direction = ParameterDirection.Input

            SQLCmd.Parameters.Add(New SqlParameter("@P_Fax", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@P_PBoxCode", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@P_IsOfficeLawyer", SqlDbType.Bit)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@P_ParticipantType", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@P_Money_Record", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@P_Social_No", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@P_AssociativeNo", SqlDbType.NVarChar)).Direction = ParameterDirection.Input

            ' Value assignments mirror the transactional variant one for one; @Opr again travels
            ' with all other 31 values.
            SQLCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strOpr)
            SQLCmd.Parameters("@ParticipantCode").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.intParticipantCode)
            SQLCmd.Parameters("@P_Fname").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strFirstName)
            SQLCmd.Parameters("@P_Sname").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strSecondName)
            SQLCmd.Parameters("@p_Tname").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strThirdName)
            SQLCmd.Parameters("@P_FamilyName").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strFamilyName)
            SQLCmd.Parameters("@P_IsLawyer").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.intIsLawyer)
            SQLCmd.Parameters("@P_WebSite").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strWebSite)
            SQLCmd.Parameters("@P_Mail").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strMail)
            SQLCmd.Parameters("@P_PBox").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strPBox)
            SQLCmd.Parameters("@P_Address").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strAddress)
            SQLCmd.Parameters("@P_Note").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strNote)
            SQLCmd.Parameters("@Active").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.intActive)
            SQLCmd.Parameters("@CreatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.intCreatedBy)
            SQLCmd.Parameters("@LastUpdatedBy").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.intLastUpdatedBy)
            SQLCmd.Parameters("@LastUpdatedDate").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.dtmLastUpdateDate)
            SQLCmd.Parameters("@A_M1").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strMobOne)
            SQLCmd.Parameters("@A_M2").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strMobTwo)
            SQLCmd.Parameters("@A_M3").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strMobThird)
            SQLCmd.Parameters("@A_H1").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strHomeOne)
            SQLCmd.Parameters("@A_H2").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strHomeTwo)
            SQLCmd.Parameters("@A_H3").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strHomeThird)
            SQLCmd.Parameters("@A_OfC1").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strOfcOne)
            SQLCmd.Parameters("@A_OFC2").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strOfcTwo)
            SQLCmd.Parameters("@A_OFC3").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strOfcThird)

            SQLCmd.Parameters("@P_Fax").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strFax)
            SQLCmd.Parameters("@P_PBoxCode").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strPBoxCode)
            SQLCmd.Parameters("@P_IsOfficeLawyer").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.intIsOfficeLawyer)
            SQLCmd.Parameters("@P_ParticipantType").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.intParticipantType)
            SQLCmd.Parameters("@P_Money_Record").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strMoneyRecord)
            SQLCmd.Parameters("@P_Social_No").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strSocial_NO)
            SQLCmd.Parameters("@P_AssociativeNo").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strAssociativeNo)

            ' The connection is already open, so Fill uses it as is and the Finally below does the
            ' closing.
            SDA = New SqlClient.SqlDataAdapter(SQLCmd)
            ' With no result set at all, Tables(0) throws and the call ends in the catch; a result
            ' set with no rows gives an empty list.
            SDA.Fill(DS)

            'Lst from datatable
            For Each objRow As DataRow In DS.Tables(0).Rows

                Dim ObjParticipantData As New ParticipantData
                ' Same column contract as the transactional variant: each named column must be
                ' present in every row or Item throws and the call fails.
                ObjParticipantData.intParticipantCode = UtilConvertCls.intConvertToInt64(objRow.Item("ParticipantCode"))
                ObjParticipantData.strFirstName = UtilConvertCls.strConvertToString(objRow.Item("P_Fname"))
                ObjParticipantData.strSecondName = UtilConvertCls.strConvertToString(objRow.Item("P_Sname"))
                ObjParticipantData.strThirdName = UtilConvertCls.strConvertToString(objRow.Item("p_Tname"))
                ObjParticipantData.strFamilyName = UtilConvertCls.strConvertToString(objRow.Item("P_FamilyName"))
                ObjParticipantData.intIsLawyer = UtilConvertCls.intConvertToInt64(objRow.Item("P_IsLawyer"))
                ObjParticipantData.strWebSite = UtilConvertCls.strConvertToString(objRow.Item("P_WebSite"))
                ObjParticipantData.strMail = UtilConvertCls.strConvertToString(objRow.Item("P_Mail"))
                ObjParticipantData.strPBox = UtilConvertCls.strConvertToString(objRow.Item("P_PBox"))
                ObjParticipantData.strAddress = UtilConvertCls.strConvertToString(objRow.Item("P_Address"))
                ObjParticipantData.strNote = UtilConvertCls.strConvertToString(objRow.Item("P_Note"))
                ObjParticipantData.intActive = UtilConvertCls.intConvertToInt64(objRow.Item("Active"))
                ' As before, the updater arrives as LastUpdatedByName, a name string.
                ObjParticipantData.strLastUpdatedBy = UtilConvertCls.strConvertToString(objRow.Item("LastUpdatedByName"))
                ObjParticipantData.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(objRow.Item("LastUpdatedDate"))
                ObjParticipantData.strMobOne = UtilConvertCls.strConvertToString(objRow.Item("A_M1"))
                ObjParticipantData.strMobTwo = UtilConvertCls.strConvertToString(objRow.Item("A_M2"))
                ObjParticipantData.strMobThird = UtilConvertCls.strConvertToString(objRow.Item("A_M3"))
                ObjParticipantData.strHomeOne = UtilConvertCls.strConvertToString(objRow.Item("A_H1"))
                ObjParticipantData.strHomeTwo = UtilConvertCls.strConvertToString(objRow.Item("A_H2"))
                ObjParticipantData.strHomeThird = UtilConvertCls.strConvertToString(objRow.Item("A_H3"))
                ObjParticipantData.strOfcOne = UtilConvertCls.strConvertToString(objRow.Item("A_OfC1"))
                ObjParticipantData.strOfcTwo = UtilConvertCls.strConvertToString(objRow.Item("A_OFC2"))
                ObjParticipantData.strOfcThird = UtilConvertCls.strConvertToString(objRow.Item("A_OFC3"))

                ' FullName, P_ParticipantTypeName and UserCode again come only from the result
                ' set.
                ObjParticipantData.strFullName = UtilConvertCls.strConvertToString(objRow.Item("FullName"))
                ObjParticipantData.strFax = UtilConvertCls.strConvertToString(objRow.Item("P_Fax"))
                ObjParticipantData.strPBoxCode = UtilConvertCls.strConvertToString(objRow.Item("P_PBoxCode"))
                ObjParticipantData.intIsOfficeLawyer = UtilConvertCls.intConvertToInt64(objRow.Item("P_IsOfficeLawyer"))
                ObjParticipantData.intParticipantType = UtilConvertCls.intConvertToInt64(objRow.Item("P_ParticipantType"))
                ObjParticipantData.strParticipantType = UtilConvertCls.strConvertToString(objRow.Item("P_ParticipantTypeName"))
                ObjParticipantData.strMoneyRecord = UtilConvertCls.strConvertToString(objRow.Item("P_Money_Record"))
                ObjParticipantData.strSocial_NO = UtilConvertCls.strConvertToString(objRow.Item("P_Social_No"))
                ObjParticipantData.intUserCode = UtilConvertCls.intConvertToInt64(objRow.Item("UserCode"))
                ObjParticipantData.strAssociativeNo = UtilConvertCls.strConvertToString(objRow.Item("P_AssociativeNo"))

                ' Row order from the procedure is kept in the list.
                LstParticipantData.Add(ObjParticipantData)

            Next

            ' Finally still runs before the list reaches the caller, so the connection is closed
            ' when the caller receives it.
            Return LstParticipantData

        Catch ex As Exception

            ' There is no transaction to roll back here; the error is only logged.
            Call ErrorHandlercls.WriteError(ex)
            Return Nothing

        Finally
            ' Runs on both paths. Close on a connection that never opened does nothing, so a
            ' failed Open is also covered.
            SQLCon.Close()
        End Try

    End Function

#End Region

#Region "Sql_PartySearch_Trans"


    ''' <summary>
    ''' Runs _Party_Search with 11 criteria and maps each row to ParticipantData as the operations
    ''' methods do, plus the IsExists column. It uses its own connection with no transaction.
    ''' </summary>
    Public Shared Function Sql_PartySearch_Trans(ByVal objSendParticipantData As ParticipantData) As SerializableList(Of ParticipantData)

        Dim SQLCon As New SqlClient.SqlConnection
        SQLCon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim SQLCmd As New SqlClient.SqlCommand
        Dim SDA As SqlClient.SqlDataAdapter
        Dim DS As New DataSet

        ' Unlike Sql_Party_Trans, the list is constructed with the property name
        ' intParticipantCode, the same argument Sql_Party_QuickSearch passes.
        Dim LstParticipantData As New SerializableList(Of ParticipantData)(New String() {"intParticipantCode"})

        Try

            SQLCon.Open()

            'with all progressing code
            SQLCmd.CommandText = "_Party_Search"
            SQLCmd.CommandType = CommandType.StoredProcedure
            SQLCmd.Connection = SQLCon
            'Input parameter for StoredProcedure

            SQLCmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            ' The search procedure names the code parameter @P_PartyCode, though it is still fed
            ' from intParticipantCode.
            SQLCmd.Parameters.Add(New SqlParameter("@P_PartyCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@P_Fname", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@P_Sname", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@p_Tname", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@P_FamilyName", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            ' @TelNo, @IsLawyerDefOff, @Year and @RelatedCode exist only for searching and are fed
            ' from strSrhTel, intSrhPartytype, intYear and intRelatedCode. @IsLawyerDefOff is Int
            ' here, not Bit as the lawyer flags are in _Party_Operations.
            SQLCmd.Parameters.Add(New SqlParameter("@TelNo", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@IsLawyerDefOff", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@Year", SqlDbType.Int)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@P_Social_No", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            SQLCmd.Parameters.Add(New SqlParameter("@RelatedCode", SqlDbType.Int)).Direction = ParameterDirection.Input

            ' All 11 parameters are sent on every search; how an empty criterion is treated
            ' depends on objConvertToDBValue and on the procedure.
            SQLCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strOpr)
            SQLCmd.Parameters("@P_PartyCode").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.intParticipantCode)
            SQLCmd.Parameters("@P_Fname").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strFirstName)
            SQLCmd.Parameters("@P_Sname").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strSecondName)
            SQLCmd.Parameters("@p_Tname").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strThirdName)
            SQLCmd.Parameters("@P_FamilyName").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strFamilyName)

            ' Search-only properties feed the extra criteria; the four name parts above reuse the
            ' same properties as the record fields.
            SQLCmd.Parameters("@TelNo").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strSrhTel)
            SQLCmd.Parameters("@IsLawyerDefOff").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.intSrhPartytype)
            SQLCmd.Parameters("@Year").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.intYear)
            SQLCmd.Parameters("@P_Social_No").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strSocial_NO)
            SQLCmd.Parameters("@RelatedCode").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.intRelatedCode)

            ' Fill opens nothing itself because the connection is already open.
            SDA = New SqlClient.SqlDataAdapter(SQLCmd)
            SDA.Fill(DS)

            'Lst from datatable
            For Each objRow As DataRow In DS.Tables(0).Rows

                Dim ObjParticipantData As New ParticipantData
                ' Reads the same columns as the operations methods, so _Party_Search must return
                ' all of them in every row.
                ObjParticipantData.intParticipantCode = UtilConvertCls.intConvertToInt64(objRow.Item("ParticipantCode"))
                ObjParticipantData.strFirstName = UtilConvertCls.strConvertToString(objRow.Item("P_Fname"))
                ObjParticipantData.strSecondName = UtilConvertCls.strConvertToString(objRow.Item("P_Sname"))
                ObjParticipantData.strThirdName = UtilConvertCls.strConvertToString(objRow.Item("p_Tname"))
                ObjParticipantData.strFamilyName = UtilConvertCls.strConvertToString(objRow.Item("P_FamilyName"))
                ObjParticipantData.intIsLawyer = UtilConvertCls.intConvertToInt64(objRow.Item("P_IsLawyer"))
                ObjParticipantData.strWebSite = UtilConvertCls.strConvertToString(objRow.Item("P_WebSite"))
                ObjParticipantData.strMail = UtilConvertCls.strConvertToString(objRow.Item("P_Mail"))
                ObjParticipantData.strPBox = UtilConvertCls.strConvertToString(objRow.Item("P_PBox"))
                ObjParticipantData.strAddress = UtilConvertCls.strConvertToString(objRow.Item("P_Address"))
                ObjParticipantData.strNote = UtilConvertCls.strConvertToString(objRow.Item("P_Note"))
                ObjParticipantData.intActive = UtilConvertCls.intConvertToInt64(objRow.Item("Active"))
                ObjParticipantData.strLastUpdatedBy = UtilConvertCls.strConvertToString(objRow.Item("LastUpdatedByName"))
                ObjParticipantData.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(objRow.Item("LastUpdatedDate"))
                ObjParticipantData.strMobOne = UtilConvertCls.strConvertToString(objRow.Item("A_M1"))
                ObjParticipantData.strMobTwo = UtilConvertCls.strConvertToString(objRow.Item("A_M2"))
                ObjParticipantData.strMobThird = UtilConvertCls.strConvertToString(objRow.Item("A_M3"))
                ObjParticipantData.strHomeOne = UtilConvertCls.strConvertToString(objRow.Item("A_H1"))
                ObjParticipantData.strHomeTwo = UtilConvertCls.strConvertToString(objRow.Item("A_H2"))
                ObjParticipantData.strHomeThird = UtilConvertCls.strConvertToString(objRow.Item("A_H3"))
                ObjParticipantData.strOfcOne = UtilConvertCls.strConvertToString(objRow.Item("A_OfC1"))
                ObjParticipantData.strOfcTwo = UtilConvertCls.strConvertToString(objRow.Item("A_OFC2"))
                ObjParticipantData.strOfcThird = UtilConvertCls.strConvertToString(objRow.Item("A_OFC3"))

                ObjParticipantData.strFullName = UtilConvertCls.strConvertToString(objRow.Item("FullName"))
                ObjParticipantData.strFax = UtilConvertCls.strConvertToString(objRow.Item("P_Fax"))
                ObjParticipantData.strPBoxCode = UtilConvertCls.strConvertToString(objRow.Item("P_PBoxCode"))
                ObjParticipantData.intIsOfficeLawyer = UtilConvertCls.intConvertToInt64(objRow.Item("P_IsOfficeLawyer"))
                ' IsExists is read only by the search methods. A search result set missing it
                ' makes Item throw and the whole search fails.
                ObjParticipantData.IsExists = UtilConvertCls.intConvertToInt64(objRow.Item("IsExists"))
                ObjParticipantData.intParticipantType = UtilConvertCls.intConvertToInt64(objRow.Item("P_ParticipantType"))
                ObjParticipantData.strParticipantType = UtilConvertCls.strConvertToString(objRow.Item("P_ParticipantTypeName"))
                ObjParticipantData.strMoneyRecord = UtilConvertCls.strConvertToString(objRow.Item("P_Money_Record"))
                ObjParticipantData.strSocial_NO = UtilConvertCls.strConvertToString(objRow.Item("P_Social_No"))
                ObjParticipantData.intUserCode = UtilConvertCls.intConvertToInt64(objRow.Item("UserCode"))
                ' The last column read; everything above must also be present for the row to be
                ' added.
                ObjParticipantData.strAssociativeNo = UtilConvertCls.strConvertToString(objRow.Item("P_AssociativeNo"))

                LstParticipantData.Add(ObjParticipantData)

            Next

            ' Holds one entry per returned row; zero matching rows give an empty list, not
            ' Nothing.
            Return LstParticipantData

        Catch ex As Exception

            ' Logged before the Finally closes the connection.
            Call ErrorHandlercls.WriteError(ex)
            Return Nothing

        Finally
            ' Closes the connection whether the search succeeded, threw during Fill, or failed to
            ' open.
            SQLCon.Close()
        End Try

    End Function

#End Region

    Private Sub SPlitMystring()
        Dim str As String = "1 2 3"
        Dim arr() As String = str.Split(" "c)
        For Each ss In arr
        Next
    End Sub

#Region "Sql_ParticipantType_Lookup"

    ''' <summary>
    ''' Runs _ParticipantType_Lookup with no parameters, so the result depends only on the
    ''' procedure. It returns the id and text pairs as LookupData.
    ''' </summary>
    Public Shared Function Sql_ParticipantType_Lookup(ByVal objSendCourtTypeData As LookupData) As SerializableList(Of LookupData)

        Dim SQLCon As New SqlClient.SqlConnection
        SQLCon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim SQLCmd As New SqlClient.SqlCommand
        Dim SDA As SqlClient.SqlDataAdapter
        Dim DS As New DataSet
        ' Constructed with both LookupData property names, intLookupId and strLookupText.
        Dim LstLookupData As New SerializableList(Of LookupData)(New String() {"intLookupId", "strLookupText"})

        Try

            SQLCon.Open()

            'with all progressing code
            SQLCmd.CommandText = "_ParticipantType_Lookup"
            ' No parameters are added, so the procedure must need none, or execution fails and the
            ' call ends in the catch.
            SQLCmd.CommandType = CommandType.StoredProcedure
            SQLCmd.Connection = SQLCon

            SDA = New SqlClient.SqlDataAdapter(SQLCmd)
            SDA.Fill(DS)

            'Lst from datatable
            For Each objRow As DataRow In DS.Tables(0).Rows

                Dim objLookupData As New LookupData

                ' The result columns carry the same names as the LookupData properties they fill,
                ' so each column maps one to one.
                objLookupData.intLookupId = UtilConvertCls.intConvertToInt64(objRow.Item("intLookupId"))
                objLookupData.strLookupText = UtilConvertCls.strConvertToString(objRow.Item("strLookupText"))

                LstLookupData.Add(objLookupData)
            Next

            ' Entries follow the row order the procedure returns.
            Return LstLookupData

        Catch ex As Exception

            Call ErrorHandlercls.WriteError(ex)
            ' Any failure, including a missing intLookupId or strLookupText column, is logged
            ' here.
            Return Nothing

        Finally
            ' Closes on every path, as in the other self-contained methods.
            SQLCon.Close()
        End Try

    End Function

#End Region

#Region "Sql_Party_QuickSearch"

    ''' <summary>
    ''' Declared Async, but its only Await is on an already-completed task. Open, Fill and the row
    ''' mapping therefore all run synchronously on the calling thread, and the returned task is
    ''' already complete when the caller gets it.
    ''' </summary>
    Public Shared Async Function Sql_Party_QuickSearch(ByVal objSendParticipantData As ParticipantData) As Task(Of SerializableList(Of ParticipantData))

        Dim SQLCon As New SqlClient.SqlConnection
        SQLCon.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim SQLCmd As New SqlClient.SqlCommand
        Dim SDA As SqlClient.SqlDataAdapter
        Dim DS As New DataSet

        ' Built with the same intParticipantCode argument as Sql_PartySearch_Trans.
        Dim LstParticipantData As New SerializableList(Of ParticipantData)(New String() {"intParticipantCode"})

        Try

            ' A blocking Open, unlike OpenAsync, so a slow server holds the calling thread until
            ' the connection opens or fails.
            SQLCon.Open()

            'with all progressing code
            SQLCmd.CommandText = "_Party_QuickSearch"
            SQLCmd.CommandType = CommandType.StoredProcedure
            SQLCmd.Connection = SQLCon
            'Input parameter for StoredProcedure

            SQLCmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            ' Only @Opr and @P_Fname are sent, so _Party_QuickSearch must not require any other
            ' parameter, although the rows it returns must carry the full column set read below.
            SQLCmd.Parameters.Add(New SqlParameter("@P_Fname", SqlDbType.NVarChar)).Direction = ParameterDirection.Input

            SQLCmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strOpr)
            ' The text to match goes in strFirstName; no other ParticipantData property affects
            ' the quick search.
            SQLCmd.Parameters("@P_Fname").Value = UtilConvertCls.objConvertToDBValue(objSendParticipantData.strFirstName)

            SDA = New SqlClient.SqlDataAdapter(SQLCmd)
            ' A synchronous Fill; the rows are in memory before any task is returned.
            SDA.Fill(DS)

            'Lst from datatable
            For Each objRow As DataRow In DS.Tables(0).Rows

                Dim ObjParticipantData As New ParticipantData
                ' Same column contract as Sql_PartySearch_Trans, including IsExists, so the two
                ' search procedures must keep identical result columns.
                ObjParticipantData.intParticipantCode = UtilConvertCls.intConvertToInt64(objRow.Item("ParticipantCode"))
                ObjParticipantData.strFirstName = UtilConvertCls.strConvertToString(objRow.Item("P_Fname"))
                ObjParticipantData.strSecondName = UtilConvertCls.strConvertToString(objRow.Item("P_Sname"))
                ObjParticipantData.strThirdName = UtilConvertCls.strConvertToString(objRow.Item("p_Tname"))
                ObjParticipantData.strFamilyName = UtilConvertCls.strConvertToString(objRow.Item("P_FamilyName"))
                ObjParticipantData.intIsLawyer = UtilConvertCls.intConvertToInt64(objRow.Item("P_IsLawyer"))
                ObjParticipantData.strWebSite = UtilConvertCls.strConvertToString(objRow.Item("P_WebSite"))
                ObjParticipantData.strMail = UtilConvertCls.strConvertToString(objRow.Item("P_Mail"))
                ObjParticipantData.strPBox = UtilConvertCls.strConvertToString(objRow.Item("P_PBox"))
                ObjParticipantData.strAddress = UtilConvertCls.strConvertToString(objRow.Item("P_Address"))
                ObjParticipantData.strNote = UtilConvertCls.strConvertToString(objRow.Item("P_Note"))
                ObjParticipantData.intActive = UtilConvertCls.intConvertToInt64(objRow.Item("Active"))
                ObjParticipantData.strLastUpdatedBy = UtilConvertCls.strConvertToString(objRow.Item("LastUpdatedByName"))
                ObjParticipantData.dtmLastUpdateDate = UtilConvertCls.dtmConvertToDateTime(objRow.Item("LastUpdatedDate"))
                ObjParticipantData.strMobOne = UtilConvertCls.strConvertToString(objRow.Item("A_M1"))
                ObjParticipantData.strMobTwo = UtilConvertCls.strConvertToString(objRow.Item("A_M2"))
                ObjParticipantData.strMobThird = UtilConvertCls.strConvertToString(objRow.Item("A_M3"))
                ObjParticipantData.strHomeOne = UtilConvertCls.strConvertToString(objRow.Item("A_H1"))
                ObjParticipantData.strHomeTwo = UtilConvertCls.strConvertToString(objRow.Item("A_H2"))
                ObjParticipantData.strHomeThird = UtilConvertCls.strConvertToString(objRow.Item("A_H3"))
                ObjParticipantData.strOfcOne = UtilConvertCls.strConvertToString(objRow.Item("A_OfC1"))
                ObjParticipantData.strOfcTwo = UtilConvertCls.strConvertToString(objRow.Item("A_OFC2"))
                ObjParticipantData.strOfcThird = UtilConvertCls.strConvertToString(objRow.Item("A_OFC3"))

                ObjParticipantData.strFullName = UtilConvertCls.strConvertToString(objRow.Item("FullName"))
                ObjParticipantData.strFax = UtilConvertCls.strConvertToString(objRow.Item("P_Fax"))
                ObjParticipantData.strPBoxCode = UtilConvertCls.strConvertToString(objRow.Item("P_PBoxCode"))
                ObjParticipantData.intIsOfficeLawyer = UtilConvertCls.intConvertToInt64(objRow.Item("P_IsOfficeLawyer"))
                ' As in the full search, a row without IsExists fails the whole call.
                ObjParticipantData.IsExists = UtilConvertCls.intConvertToInt64(objRow.Item("IsExists"))
                ObjParticipantData.intParticipantType = UtilConvertCls.intConvertToInt64(objRow.Item("P_ParticipantType"))
                ObjParticipantData.strParticipantType = UtilConvertCls.strConvertToString(objRow.Item("P_ParticipantTypeName"))
                ObjParticipantData.strMoneyRecord = UtilConvertCls.strConvertToString(objRow.Item("P_Money_Record"))
                ObjParticipantData.strSocial_NO = UtilConvertCls.strConvertToString(objRow.Item("P_Social_No"))
                ObjParticipantData.intUserCode = UtilConvertCls.intConvertToInt64(objRow.Item("UserCode"))
                ObjParticipantData.strAssociativeNo = UtilConvertCls.strConvertToString(objRow.Item("P_AssociativeNo"))

                ' Preserves row order, as the other methods do.
                LstParticipantData.Add(ObjParticipantData)

            Next

            ' Task.FromResult wraps the finished list in a completed task, and Await unwraps it at
            ' once, so the method's task completes with this list.
            Return Await Task.FromResult(LstParticipantData)

        Catch ex As Exception

            Call ErrorHandlercls.WriteError(ex)
            ' An awaiting caller receives Nothing as the task's result, not a faulted task, so
            ' exceptions never surface through Await.
            Return Nothing

        Finally
            ' Because nothing is really awaited, this runs before the caller receives the task, so
            ' the connection is already closed by then.
            SQLCon.Close()
        End Try

    End Function

#End Region

End Class
