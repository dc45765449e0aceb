' Sends one favourites request to the _MyFav_Operations stored procedure and turns its first
' result set into a list of FavData. strOpr picks the action. "Select" yields one fully filled
' FavData per row. "CheckIfFav" yields FavData objects with only Is_Fav set. Any other value
' returns an empty list without reading a result set. Failures are logged through ErrorHandlercls
' and returned as Nothing, so callers must tell Nothing apart from an empty list.
Imports System.Data.SqlClient
Imports Common

Public Class Favcls
    Public Shared Async Function Sql_Fav_Trans(objSendFavData As FavData) As Threading.Tasks.Task(Of SerializableList(Of FavData))

        ' Each call opens its own connection from GlobalCls.objLicenseAndFearturs.ConnString. The
        ' Finally block closes it, and that block also runs after the Return inside Try.
        Dim objConnection As New SqlConnection
        objConnection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString
        Dim objCommand As New SqlCommand
        Dim MyDataSet As New DataSet
        Dim objSendReturnedFavDataList As New SerializableList(Of FavData)({"intFavCode"})
        Try
            objConnection.Open()

            With objCommand

                .CommandText = "_MyFav_Operations"
                .CommandType = CommandType.StoredProcedure
                .Connection = objConnection


                ' All six parameters are sent on every call, whatever strOpr is. Their values are
                ' assigned by name below, so the order in which they are added does not matter.
                .Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlParameter("@FavCode", SqlDbType.Int)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlParameter("@UserCode", SqlDbType.Int)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlParameter("@RelatedCode", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlParameter("@RelatedCategory", SqlDbType.Int)).Direction = ParameterDirection.Input
                .Parameters.Add(New SqlParameter("@VoucherType", SqlDbType.Int)).Direction = ParameterDirection.Input

                .Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendFavData.strOpr)
                .Parameters("@FavCode").Value = UtilConvertCls.objConvertToDBValue(objSendFavData.intFavCode)
                .Parameters("@UserCode").Value = UtilConvertCls.objConvertToDBValue(objSendFavData.intUserCode)
                .Parameters("@RelatedCode").Value = UtilConvertCls.objConvertToDBValue(objSendFavData.intRelatedCode)
                .Parameters("@RelatedCategory").Value = UtilConvertCls.objConvertToDBValue(objSendFavData.intRelatedCategory)
                .Parameters("@VoucherType").Value = UtilConvertCls.objConvertToDBValue(objSendFavData.intVoucherType)

                Dim da As New SqlDataAdapter(objCommand)
                ' Only Tables(0) is read below. If Select or CheckIfFav returns no result set,
                ' indexing Tables(0) throws, the Catch runs and the method returns Nothing.
                da.Fill(MyDataSet)


                If objSendFavData.strOpr = "Select" Then
                    For Each row As DataRow In MyDataSet.Tables(0).Rows
                        Dim objSendReturnedFavData As New FavData
                        ' A column named here that is missing from the result set makes row.Item
                        ' throw, which also ends in the Catch.
                        objSendReturnedFavData.intFavCode = UtilConvertCls.intConvertToInt64(row.Item("FavCode"))
                        objSendReturnedFavData.intUserCode = UtilConvertCls.intConvertToInt64(row.Item("UserCode"))
                        objSendReturnedFavData.intRelatedCode = UtilConvertCls.strConvertToString(row.Item("RelatedCode"))
                        objSendReturnedFavData.intRelatedCategory = UtilConvertCls.intConvertToInt64(row.Item("RelatedCategory"))
                        objSendReturnedFavData.strRelatedName = UtilConvertCls.strConvertToString(row.Item("RelatedName"))
                        objSendReturnedFavData.strCategoryName = UtilConvertCls.strConvertToString(row.Item("RelatedDesc"))


                        objSendReturnedFavData.intVoucherType = UtilConvertCls.strConvertToString(row.Item("VoucherTypeCode"))
                        objSendReturnedFavData.strVoucherTypeName = UtilConvertCls.strConvertToString(row.Item("VoucherTypeName_AR"))


                        objSendReturnedFavDataList.Add(objSendReturnedFavData)
                    Next
                ElseIf (objSendFavData.strOpr = "CheckIfFav") Then
                    For Each row As DataRow In MyDataSet.Tables(0).Rows
                        Dim objSendReturnedFavData As New FavData
                        ' Each returned row becomes its own FavData with only Is_Fav set from
                        ' blnFav. All other fields keep their defaults.
                        objSendReturnedFavData.Is_Fav = UtilConvertCls.intConvertToInt64(row.Item("blnFav"))
                        objSendReturnedFavDataList.Add(objSendReturnedFavData)
                    Next
                End If

                Return objSendReturnedFavDataList

            End With

        Catch ex As Exception
            ' The exception is logged and not rethrown.
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            objConnection.Close()
        End Try

    End Function

End Class
