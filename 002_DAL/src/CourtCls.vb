' Reads locations from the GetAuthors stored procedure over a connection string written in the
' code, not the global one. It maps the C_Code, C_Active and C_name columns of the first result
' table into location objects.
Imports System.Data.SqlClient
Imports Common

Public Class CourtCls

    Public Shared Function Sql_Clocation_Trans() As SerializableList(Of CLocationData)
        Dim objSendCLocationData As CLocationData
        Dim Cnn As New SqlConnection
        Cnn.ConnectionString = "Data Source=Server;User ID=User;Password=Password;"
        Dim cm As New SqlCommand
        Dim da As SqlDataAdapter
        Dim ds As New DataSet
        Dim dtb As New SerializableList(Of CLocationData)
        ' The connection opens before Try, so a failed open throws to the caller without the
        ' Finally block disposing it. With no Catch, later errors also reach the caller, after
        ' disposal.
        Cnn.Open()
        Try

        cm.CommandText = "GetAuthors"
        cm.CommandType = CommandType.StoredProcedure
        cm.Connection = Cnn
        da = New SqlDataAdapter(cm)

        da.Fill(ds)

        Dim MyRow As DataRow
        For Each MyRow In ds.Tables(0).Rows
            objSendCLocationData = New CLocationData
            objSendCLocationData.intCLocationCode = UtilConvertCls.intConvertToInt64(MyRow("C_Code"))
            objSendCLocationData.intActive = UtilConvertCls.intConvertToInt64(MyRow("C_Active"))
            objSendCLocationData.strCLocationName = UtilConvertCls.strConvertToString(MyRow("C_name"))

            dtb.Add(objSendCLocationData)
        Next

        Return dtb
        Finally
            Cnn.Dispose()
        End Try

    End Function

End Class
