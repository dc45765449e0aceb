' Runs the _Vouchers_Search stored procedure with filter values taken from a VoucherMasteData
' criteria object and shows the results in the dgvExecutionMethod grid, in three variants. Each
' method opens its own connection from GlobalCls.objLicenseAndFearturs.ConnString, adds the same
' ten input parameters, and closes the connection in Finally. The first fills a DataSet and pushes
' each row into the grid through its view's AddNew and CommitNew. The second binds the grid
' straight to the returned DataTable. The third reads rows with a data reader into the form-level
' lstCompanyData, binds that list and returns it; the first and third also share lblCount, and
' every method logs any exception through ErrorHandlercls.WriteError and returns Nothing.
Imports System.Data.SqlClient
Imports Common
Partial Public Class frmSearchVoucher
    Inherits BaseForm

    ''' <summary>
    ''' Searches vouchers and loads each result row into the grid by creating records through the
    ''' grid's view, so the view builds each record. The criteria object passed in is only read
    ''' here, never changed.
    ''' </summary>
    Public Function Sql_InvoicMaster_Search_Form_addtoview(ByVal objSendVoucherMasteData As VoucherMasteData) As SerializableList(Of VoucherMasteData)

        ' A new connection is made on each call and closed in Finally on both success and failure,
        ' so nothing stays open between searches.
        Dim objConnection As New SqlConnection
        objConnection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString

        Dim objCommand As New SqlCommand
        Dim da As SqlDataAdapter
        Dim ds As DataSet = New DataSet

        Try

            ' The procedure name and the ten parameter names and SQL types must match the
            ' procedure on the server; a mismatch makes Fill throw, which ends in the Catch below.
            objCommand.CommandText = "_Vouchers_Search"
            objCommand.CommandType = CommandType.StoredProcedure
            objCommand.Connection = objConnection


            ' Parameters are declared first and given values afterwards by name, so each name in
            ' the later Parameters("...") lookups must match the one added here exactly.
            objCommand.Parameters.Add(New SqlParameter("@ShowOverDue", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@VStatus", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@VType", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@Party_Code", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@DateFrom", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@DateTo", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@RelatedCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@RelatedCategory", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@VYear", SqlDbType.Int)).Direction = ParameterDirection.Input


            ' Each criterion passes through objConvertToDBValue before it reaches SQL Server.
            ' @DateFrom and @DateTo take the due-date range fields of the criteria object, not its
            ' voucher-date fields.
            objCommand.Parameters("@ShowOverDue").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.strIsOverDue)
            objCommand.Parameters("@VStatus").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intVoucherStatus)
            objCommand.Parameters("@VType").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intVoucherType)
            objCommand.Parameters("@Party_Code").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intPartyCode)
            objCommand.Parameters("@DateFrom").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.dtmDueDateFrom)
            objCommand.Parameters("@DateTo").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.dtmDueDateTo)
            objCommand.Parameters("@RelatedCode").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intRelated_Code)
            objCommand.Parameters("@RelatedCategory").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intRelated_Category)

            objCommand.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.strOpr)
            objCommand.Parameters("@VYear").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intYear)

            ' The grid is bound and its view's records are cleared before the database is touched,
            ' so this happens even when the query later fails.
            dgvExecutionMethod.DataSource = lstCompanyData

            dgvExecutionMethod.View.Records.Clear()


            ' Because the connection is opened here, Fill leaves it open afterwards, and the
            ' Finally block closes it.
            objConnection.Open()
            da = New SqlDataAdapter(objCommand)
            da.Fill(ds)


            ' Tables(0) is the first result set; if the procedure returns none, the index throws
            ' and the Catch logs it.
            For Each row As System.Data.DataRow In ds.Tables(0).Rows

                Dim clsVoucherMasteData As New VoucherMasteData
                ' AddNew asks the grid's view for a new record, cast to VoucherMasteData, and
                ' CommitNew completes the add before any field is set, so each record is filled in
                ' after it is already in the view.
                Dim newVoucherMaste As VoucherMasteData = TryCast(dgvExecutionMethod.View.AddNew(), VoucherMasteData)
                dgvExecutionMethod.View.CommitNew()

                ' Every column named below must exist in the result set; a missing one throws and
                ' ends the whole search at the Catch.
                newVoucherMaste.intVoucherStatus = UtilConvertCls.intConvertToInt64(row("VStatus"))
                newVoucherMaste.intPartyCode = UtilConvertCls.intConvertToInt64(row("PartyCode"))
                newVoucherMaste.intVoucherType = UtilConvertCls.intConvertToInt64(row("VType"))
                newVoucherMaste.strVoucherNo = UtilConvertCls.strConvertToString(row("VoucherNo"))
                newVoucherMaste.dtmVoucherDueDate = UtilConvertCls.dtmConvertToDateTime(row("VDueDate"))
                newVoucherMaste.dtmVoucherDate = UtilConvertCls.dtmConvertToDateTime(row("VDate"))
                newVoucherMaste.strPartyName = UtilConvertCls.strConvertToString(row("PartyName"))
                newVoucherMaste.strVoucherStatus = UtilConvertCls.strConvertToString(row("VstatusName"))
                newVoucherMaste.strVoucherType = UtilConvertCls.strConvertToString(row("VTypeName"))
                ' IsPosted becomes a Boolean by comparing it with zero: 1, or any other non-zero
                ' value, gives True, and 0 gives False.
                newVoucherMaste.blnPosted = (UtilConvertCls.intConvertToInt64(row("IsPosted")).Value <> 0)

                newVoucherMaste.dblAmountATD = UtilConvertCls.dblConvertToDouble(row("VAmountATD"))
                newVoucherMaste.dblAmountBTD = UtilConvertCls.dblConvertToDouble(row("VAmountBTD"))
                newVoucherMaste.dblPaid = UtilConvertCls.dblConvertToDouble(row("Paid"))
                ' Balance is computed here, not read from the database: an ATD amount of 1200 with
                ' Paid 450 gives 750. The BTD amount plays no part in it.
                newVoucherMaste.dblBalance = newVoucherMaste.dblAmountATD - newVoucherMaste.dblPaid
                newVoucherMaste.intYear = UtilConvertCls.intConvertToInt64(row("VYear"))
                newVoucherMaste.strMonthName = UtilConvertCls.strConvertToString(row("VMonth"))
                newVoucherMaste.strQuarter = UtilConvertCls.strConvertToString(row("QuarterNo"))
                newVoucherMaste.strReminderDesc = UtilConvertCls.strConvertToString(row("NumberDesc"))

                ' The category column holds a code, and GlobalCls.CreateRelatedCategoryName turns
                ' it into the name stored on the record.
                newVoucherMaste.strtRelated_Category = GlobalCls.CreateRelatedCategoryName(UtilConvertCls.intConvertToInt64(row("RelatedCategoryCode")))
                newVoucherMaste.strtRelated_Name = UtilConvertCls.strConvertToString(row("RelatedName"))

                ' Setting and repainting the label inside the loop shows a running count while
                ' rows load; the count is read from lstCompanyData, the grid's bound source.
                lblCount.Text = "No of Records: " & lstCompanyData.Count.ToString
                lblCount.Refresh()

            Next

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            ' This runs after the Return Nothing in the Catch as well, so the connection is closed
            ' on every path.
            objConnection.Close()
        End Try
    End Function
    ''' <summary>
    ''' Same search and parameters as above, but the grid is bound to the raw DataTable. It
    ''' therefore shows columns and values exactly as returned, with no Balance calculation,
    ''' posted-flag conversion or category-name lookup, and lstCompanyData and lblCount are left
    ''' untouched.
    ''' </summary>
    Public Function Sql_InvoicMaster_Search_Form(ByVal objSendVoucherMasteData As VoucherMasteData) As SerializableList(Of VoucherMasteData)

        Dim objConnection As New SqlConnection
        objConnection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString

        Dim objCommand As New SqlCommand
        Dim da As SqlDataAdapter
        Dim ds As DataSet = New DataSet

        Try

            objCommand.CommandText = "_Vouchers_Search"
            objCommand.CommandType = CommandType.StoredProcedure
            objCommand.Connection = objConnection


            objCommand.Parameters.Add(New SqlParameter("@ShowOverDue", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@VStatus", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@VType", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@Party_Code", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@DateFrom", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@DateTo", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@RelatedCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@RelatedCategory", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@VYear", SqlDbType.Int)).Direction = ParameterDirection.Input


            objCommand.Parameters("@ShowOverDue").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.strIsOverDue)
            objCommand.Parameters("@VStatus").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intVoucherStatus)
            objCommand.Parameters("@VType").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intVoucherType)
            objCommand.Parameters("@Party_Code").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intPartyCode)
            objCommand.Parameters("@DateFrom").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.dtmDueDateFrom)
            objCommand.Parameters("@DateTo").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.dtmDueDateTo)
            objCommand.Parameters("@RelatedCode").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intRelated_Code)
            objCommand.Parameters("@RelatedCategory").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intRelated_Category)

            objCommand.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.strOpr)
            objCommand.Parameters("@VYear").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intYear)


            objConnection.Open()
            da = New SqlDataAdapter(objCommand)
            da.Fill(ds)
            ' Binding to ds.Tables(0) replaces any earlier data source, including lstCompanyData
            ' set by the other two methods.
            dgvExecutionMethod.DataSource = ds.Tables(0)
            dgvExecutionMethod.Refresh()
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            objConnection.Close()
        End Try
    End Function
    ''' <summary>
    ''' Same search again, reading rows one at a time with a data reader into new VoucherMasteData
    ''' objects. They are appended to lstCompanyData, and the grid is then bound to that list, which
    ''' is also the return value.
    ''' </summary>
    Public Function Sql_InvoicMaster_Search_Form_Filllist(ByVal objSendVoucherMasteData As VoucherMasteData) As SerializableList(Of VoucherMasteData)

        Dim objConnection As New SqlConnection
        objConnection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString

        Dim objCommand As New SqlCommand
        Try

            objCommand.CommandText = "_Vouchers_Search"
            objCommand.CommandType = CommandType.StoredProcedure
            objCommand.Connection = objConnection


            objCommand.Parameters.Add(New SqlParameter("@ShowOverDue", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@VStatus", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@VType", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@Party_Code", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@DateFrom", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@DateTo", SqlDbType.DateTime)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@RelatedCode", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@RelatedCategory", SqlDbType.Int)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@Opr", SqlDbType.NVarChar)).Direction = ParameterDirection.Input
            objCommand.Parameters.Add(New SqlParameter("@VYear", SqlDbType.Int)).Direction = ParameterDirection.Input


            objCommand.Parameters("@ShowOverDue").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.strIsOverDue)
            objCommand.Parameters("@VStatus").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intVoucherStatus)
            objCommand.Parameters("@VType").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intVoucherType)
            objCommand.Parameters("@Party_Code").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intPartyCode)
            objCommand.Parameters("@DateFrom").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.dtmDueDateFrom)
            objCommand.Parameters("@DateTo").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.dtmDueDateTo)
            objCommand.Parameters("@RelatedCode").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intRelated_Code)
            objCommand.Parameters("@RelatedCategory").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intRelated_Category)

            objCommand.Parameters("@Opr").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.strOpr)
            objCommand.Parameters("@VYear").Value = UtilConvertCls.objConvertToDBValue(objSendVoucherMasteData.intYear)

            ' The reader needs the connection open for its whole loop; closing the connection in
            ' Finally ends both.
            objConnection.Open()

            Dim objDataReader As SqlDataReader

            objDataReader = objCommand.ExecuteReader()
            ' Read returns False after the last row, so an empty result leaves the loop at once
            ' and the grid is bound to the list as it already stood.
            While objDataReader.Read = True
                Dim clsVoucherMasteData As New VoucherMasteData

                clsVoucherMasteData.intVoucherStatus = UtilConvertCls.intConvertToInt64(objDataReader.Item("VStatus"))
                clsVoucherMasteData.intPartyCode = UtilConvertCls.intConvertToInt64(objDataReader.Item("PartyCode"))
                clsVoucherMasteData.intVoucherType = UtilConvertCls.intConvertToInt64(objDataReader.Item("VType"))
                clsVoucherMasteData.strVoucherNo = UtilConvertCls.strConvertToString(objDataReader.Item("VoucherNo"))
                clsVoucherMasteData.dtmVoucherDueDate = UtilConvertCls.dtmConvertToDateTime(objDataReader.Item("VDueDate"))
                clsVoucherMasteData.dtmVoucherDate = UtilConvertCls.dtmConvertToDateTime(objDataReader.Item("VDate"))
                clsVoucherMasteData.strPartyName = UtilConvertCls.strConvertToString(objDataReader.Item("PartyName"))
                clsVoucherMasteData.strVoucherStatus = UtilConvertCls.strConvertToString(objDataReader.Item("VstatusName"))
                clsVoucherMasteData.strVoucherType = UtilConvertCls.strConvertToString(objDataReader.Item("VTypeName"))
                ' The conversions match the first method: a non-zero IsPosted gives True, and
                ' Balance below is ATD minus Paid, so 980 minus 980 gives 0.
                clsVoucherMasteData.blnPosted = (UtilConvertCls.intConvertToInt64(objDataReader.Item("IsPosted")).Value <> 0)
                clsVoucherMasteData.dblAmountATD = UtilConvertCls.dblConvertToDouble(objDataReader.Item("VAmountATD"))
                clsVoucherMasteData.dblAmountBTD = UtilConvertCls.dblConvertToDouble(objDataReader.Item("VAmountBTD"))
                clsVoucherMasteData.dblPaid = UtilConvertCls.dblConvertToDouble(objDataReader.Item("Paid"))
                clsVoucherMasteData.dblBalance = clsVoucherMasteData.dblAmountATD - clsVoucherMasteData.dblPaid
                clsVoucherMasteData.intYear = UtilConvertCls.intConvertToInt64(objDataReader.Item("VYear"))

                clsVoucherMasteData.strMonthName = UtilConvertCls.strConvertToString(objDataReader.Item("VMonth"))
                clsVoucherMasteData.strQuarter = UtilConvertCls.strConvertToString(objDataReader.Item("QuarterNo"))
                clsVoucherMasteData.strReminderDesc = UtilConvertCls.strConvertToString(objDataReader.Item("NumberDesc"))

                clsVoucherMasteData.strtRelated_Category = GlobalCls.CreateRelatedCategoryName(UtilConvertCls.intConvertToInt64(objDataReader.Item("RelatedCategoryCode")))
                clsVoucherMasteData.strtRelated_Name = UtilConvertCls.strConvertToString(objDataReader.Item("RelatedName"))

                ' Rows are appended to lstCompanyData, which this method does not clear, so the
                ' count shown includes whatever the list already held.
                lstCompanyData.Add(clsVoucherMasteData)
                lblCount.Text = "No of Records: " & lstCompanyData.Count.ToString
                lblCount.Refresh()
            End While
            ' Binding happens once, after all rows are read, so during the loop only the label
            ' shows progress.
            dgvExecutionMethod.DataSource = lstCompanyData
            ' The returned list is the same object the grid is bound to, not a copy.
            Return lstCompanyData

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return Nothing
        Finally
            objConnection.Close()
        End Try
    End Function

End Class
