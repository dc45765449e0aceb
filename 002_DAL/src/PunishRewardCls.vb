Imports System.Data.SqlClient
Imports Common


''' <summary>
''' Data access for employee penalties and rewards.
''' </summary>
Public Class PunishRewardCls



    Public Shared Function Sql_Trans(ByVal objSendCLocationData As PunishRewardData) As SerializableList(Of PunishRewardData)

        Dim conn As New SqlConnection


        conn.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString


        Dim cmd As New SqlCommand





        Dim dsPack2 As New DataSet
        ' A result set with zero rows leaves this list empty, so success returns an empty list
        ' rather than Nothing.
        Dim lstPack As New SerializableList(Of PunishRewardData)
        Try

            ' Fill would open and close a closed connection by itself, but opening it here means
            ' any connection failure lands in the Catch.
            conn.Open()
            cmd.CommandText = "_HR_Punish_Rewards_Operations"
            cmd.CommandType = CommandType.StoredProcedure

            cmd.Connection = conn


            ' No sizes are given for the NVarChar parameters, so SqlClient sizes each one from the
            ' value it is sent.
            cmd.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@TheCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@Reason", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@IsPosted", SqlDbType.Bit)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@Cat_Pun_Rew", SqlDbType.Int)).Direction = ParameterDirection.Input
            ' Amount is sent as Float (a double), while hourly rates in RateCls go as Decimal.
            cmd.Parameters.Add(New SqlParameter("@Amount", SqlDbType.Float)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@IssueDate", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            cmd.Parameters.Add(New SqlParameter("@PartyCode", SqlDbType.Int)).Direction = ParameterDirection.Input

            cmd.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendCLocationData.strOpr)
            cmd.Parameters("@TheCode").Value = UtilConvertCls.objConvertToDBValue(objSendCLocationData.intTheCode)
            cmd.Parameters("@Reason").Value = UtilConvertCls.objConvertToDBValue(objSendCLocationData.strTheReason)
            cmd.Parameters("@IsPosted").Value = UtilConvertCls.objConvertToDBValue(objSendCLocationData.intIsPosted)
            cmd.Parameters("@Cat_Pun_Rew").Value = UtilConvertCls.objConvertToDBValue(objSendCLocationData.intCat_Pun_Rew)
            cmd.Parameters("@Amount").Value = UtilConvertCls.objConvertToDBValue(objSendCLocationData.dblAmount)
            cmd.Parameters("@IssueDate").Value = UtilConvertCls.objConvertToDBValue(objSendCLocationData.dtmIssueDate)
            cmd.Parameters("@PartyCode").Value = UtilConvertCls.objConvertToDBValue(objSendCLocationData.intParty_Code)

            ' The adapter runs cmd as its SelectCommand and puts each result set into its own
            ' table in dsPack2.
            Dim da2 As New SqlDataAdapter(cmd)
            ' If the procedure returns no result set, Tables(0) below throws and the caller gets
            ' Nothing.
            da2.Fill(dsPack2)
            ' Only the first table is read, and any further result sets are ignored. A missing
            ' column in a row throws and is handled by the Catch.
            For Each dr As DataRow In dsPack2.Tables(0).Rows
                Dim obj As New PunishRewardData
                obj.intTheCode = UtilConvertCls.intConvertToInt64(dr("TheCode"))
                obj.intIsPosted = UtilConvertCls.intConvertToInt64(dr("IsPosted"))
                obj.strTheReason = UtilConvertCls.strConvertToString(dr("Reason"))
                ' Errors reported by the procedure come back per row in strMessage, not as
                ' exceptions.
                obj.strError = UtilConvertCls.strConvertToString(dr("strMessage"))
                obj.dblAmount = UtilConvertCls.dblConvertToDouble(dr("Amount"))
                obj.intCat_Pun_Rew = UtilConvertCls.intConvertToInt64(dr("Cat_Pun_Rew"))
                obj.strCat_Pun_Rew_Name = UtilConvertCls.strConvertToString(dr("Cat_Pun_Rew_Name"))
                obj.dtmIssueDate = UtilConvertCls.dtmConvertToDateTime(dr("IssueDate"))
                obj.intParty_Code = UtilConvertCls.intConvertToInt64(dr("PartyCode"))

                lstPack.Add(obj)
            Next
            Return lstPack


        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            ' Nothing marks a failure, while an empty list means the call worked and returned no
            ' rows.
            Return Nothing
        Finally
            conn.Close()
        End Try
    End Function

End Class
