Imports Common
Imports DAL
Imports NorreNor
Imports Xunit

''' <summary>
''' The invoice screens as a user drives them: a voucher made from the main window's bills menu (its party from
''' the party lookup, its lines in the line editor, discount and tax), posted with its journal entry and found by
''' the voucher search; the client invoices and the subscriptions saved and read back. The screens open modally,
''' so each test works in them while they are shown (TestDb.WhileOpen).
''' </summary>
Public Class InvoiceScreenTests
    Inherits ScreenTest

    Private Const User As Long = 1

    Private Shared Sub AddLine(frm As frmVoucherMaster, service As Long, quantity As String, price As String)
        Dim lines = TestDb.Member(Of ctrVoucherDetail)(frm, "CtrVoucherDetail1")
        TestDb.Find(Of ctrComboBox)(lines, "cboService").SelectedValue = service
        TestDb.Find(Of TextBox)(lines, "txtQuantity").Text = quantity
        TestDb.Find(Of TextBox)(lines, "txtPrice").Text = price
        TestDb.Click(TestDb.Find(Of Button)(lines, "btnAddLine"))
    End Sub

    ''' <summary>The journal lines (debit, credit) of the voucher's entries.</summary>
    Private Shared Function Journal(voucherNo As String) As List(Of Tuple(Of Decimal, Decimal))
        Dim lst As New List(Of Tuple(Of Decimal, Decimal))
        Using con As New SqlClient.SqlConnection(TestDb.ConnString)
            con.Open()
            Dim cmd As New SqlClient.SqlCommand("SELECT d.Debit, d.Credit FROM TransMaster m JOIN TransDetail d ON d.Trans_Code = m.Trans_Code WHERE m.VPCode = '" &
                                                CLng(voucherNo) & "' ORDER BY d.SerialCode", con)
            Using rd = cmd.ExecuteReader()
                While rd.Read()
                    lst.Add(Tuple.Create(CDec(rd(0)), CDec(rd(1))))
                End While
            End Using
        End Using
        Return lst
    End Function

    <Fact>
    Public Sub ASalesInvoiceOfTwoLinesIsSavedPostedAndFoundFromTheMainWindow()
        Dim dash = TestDb.OpenMainWindow()
        Dim party = TestDb.NewParty()
        Dim service = VoucherCls.Sql_Service_Trans(New ServiceData With {.strOpr = "Add", .intServiceCode = Globals.ServicesCategory.IncomeServices,
            .strServiceName = TestDb.Unique("Advice"), .intCalcutalte_Type = 1, .dblValue = 100, .intActive = 1, .intCreatedBy = User}).Single().intSubCode.Value
        Dim tax = VoucherCls.Sql_Tax_Trans(New TaxData With {.strOpr = "Add", .strTaxName = TestDb.Unique("VAT"), .dblTaxValue = 5,
            .intActive = 1, .intCreatedBy = User, .intLastUpdatedBy = User}).Single().intTaxCode
        Dim no As String = Nothing

        TestDb.FromMenu(Of frmVoucherMaster)(dash, "tsmAdd_INV",
            Sub(frm)
                TestDb.ChooseParty(TestDb.Member(Of ctrUsersLookup)(frm, "ctrPartyName"), party)
                TestDb.Member(Of ctrComboBox)(frm, "cboDiscType").SelectedValue = 2L
                TestDb.Member(Of ctrTextBox)(frm, "txtDiscount").Text = "10"
                TestDb.Member(Of ctrComboBox)(frm, "cboTax").SelectedValue = tax
                TestDb.Click(TestDb.Member(Of Control)(frm, "btnCreateInvoice"))
                no = TestDb.Text(frm, "txtCInvoiceNo")
                AddLine(frm, service, "1", "100")
                AddLine(frm, service, "2", "50")

                Assert.Equal({"200", "20", "9", "189"}, {TestDb.Text(frm, "txtAmountBTD"), TestDb.Text(frm, "txtDiscountAmount"), TestDb.Text(frm, "txtTaxAmount"), TestDb.Text(frm, "txtFinalAmount")})
                Assert.Equal(DAL.TafqeetCls.MoneyTafqeet("189"), TestDb.Member(Of ToolTip)(frm, "TTip").GetToolTip(TestDb.Member(Of Control)(frm, "txtFinalAmount")))
                TestDb.Click(TestDb.Member(Of Control)(frm, "btnPost"))
                Assert.True(TestDb.Member(Of PictureBox)(frm, "picIssued").Visible)
            End Sub)

        Assert.Empty(TestDb.ShownMessages)
        Assert.False(GlobalCls.IsOpenInvoiceMaster_INV)
        Dim saved As New VoucherMasteData With {.strVoucherNo = no}
        VoucherCls.Sql_InvoicMaster_GetDetails(saved, Nothing, Nothing)
        Assert.Equal({CLng(Globals.VoucherTypes.SaleInvoice), party.intParticipantCode.Value}, {saved.intVoucherType.Value, saved.intPartyCode.Value})
        Assert.True(saved.blnPosted)
        ' The entry: the voucher's amount debited, each line's credited.
        Assert.Equal({Tuple.Create(189D, 0D), Tuple.Create(0D, 100D), Tuple.Create(0D, 100D)}, Journal(no))

        ' The money page's total opens the voucher search on the vouchers of the last years; a double-click opens it.
        TestDb.WhileOpen(Of frmSearchVoucher)(
            Sub() TestDb.Click(TestDb.Find(Of Control)(dash, "lbl_Money_Total")),
            Sub(search)
                Dim grid = TestDb.Member(Of Syncfusion.WinForms.DataGrid.SfDataGrid)(search, "dgvExecutionMethod")
                Dim row = grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CType(r.DataBoundItem, VoucherMasteData).strVoucherNo = no)
                Assert.Equal(189.0, CType(row.DataBoundItem, VoucherMasteData).dblAmountATD.Value)
                TestDb.WhileOpen(Of frmVoucherMaster)(
                    Sub() TestDb.DoubleClickRow(grid, row.Index),
                    Sub(frm) Assert.Equal({no, "189"}, {TestDb.Text(frm, "txtCInvoiceNo"), TestDb.Text(frm, "txtFinalAmount")}))
            End Sub)
        Assert.False(GlobalCls.IsOpenInvoiceSearch)
    End Sub

    <Fact>
    Public Sub ADiscountRateOfTwoAndAHalfPercentIsSavedWithItsFraction()
        Dim dash = TestDb.OpenMainWindow()
        Dim party = TestDb.NewParty()
        Dim service = VoucherCls.Sql_Service_Trans(New ServiceData With {.strOpr = "Add", .intServiceCode = Globals.ServicesCategory.IncomeServices,
            .strServiceName = TestDb.Unique("Advice"), .intCalcutalte_Type = 1, .dblValue = 100, .intActive = 1, .intCreatedBy = User}).Single().intSubCode.Value
        Dim no As String = Nothing
        TestDb.FromMenu(Of frmVoucherMaster)(dash, "tsmAdd_INV",
            Sub(frm)
                TestDb.ChooseParty(TestDb.Member(Of ctrUsersLookup)(frm, "ctrPartyName"), party)
                TestDb.Member(Of ctrComboBox)(frm, "cboDiscType").SelectedValue = 2L
                TestDb.Member(Of ctrTextBox)(frm, "txtDiscount").Text = "2.5"
                TestDb.Click(TestDb.Member(Of Control)(frm, "btnCreateInvoice"))
                no = TestDb.Text(frm, "txtCInvoiceNo")
                AddLine(frm, service, "2", "100")
            End Sub)

        ' 2.5 % of the lines' 200.
        Dim saved As New VoucherMasteData With {.strVoucherNo = no}
        VoucherCls.Sql_InvoicMaster_GetDetails(saved, Nothing, Nothing)
        Assert.Equal({2.5, 5, 195}, {saved.dblDiscountRate.Value, saved.dblDiscountAmount.Value, saved.dblAmountATD.Value})
    End Sub

    <Fact>
    Public Sub APurchaseInvoiceAndACollectionNoticeSaveAsTheirTypes()
        Dim dash = TestDb.OpenMainWindow()
        For Each item In {Tuple.Create("tsmAdd_Buy_INV", Globals.VoucherTypes.PurchaseInvoice, "فاتورة شراء"),
                          Tuple.Create("tsmAdd_Collect_INV", Globals.VoucherTypes.InvoiceNote, "إشعار تحصيل")}
            Dim party = TestDb.NewParty()
            Dim no As String = Nothing
            TestDb.FromMenu(Of frmVoucherMaster)(dash, item.Item1,
                Sub(frm)
                    Assert.Equal(item.Item3, TestDb.Text(frm, "lblTitleLabel"))
                    TestDb.ChooseParty(TestDb.Member(Of ctrUsersLookup)(frm, "ctrPartyName"), party)
                    TestDb.Click(TestDb.Member(Of Control)(frm, "btnCreateInvoice"))
                    no = TestDb.Text(frm, "txtCInvoiceNo")
                End Sub)
            Dim saved As New VoucherMasteData With {.strVoucherNo = no}
            VoucherCls.Sql_InvoicMaster_GetDetails(saved, Nothing, Nothing)
            Assert.Equal({CLng(item.Item2), party.intParticipantCode.Value}, {saved.intVoucherType.Value, saved.intPartyCode.Value})
        Next
        Assert.False(GlobalCls.IsOpenInvoiceMaster_Buy OrElse GlobalCls.IsOpenInvoiceMaster_Notice)
    End Sub

    <Fact>
    Public Sub AClientInvoiceIsAddedAndBillsAFeeOfTheClientAsItsLine()
        Dim dash = TestDb.OpenMainWindow()
        Dim party = TestDb.NewParty()
        Dim name = TestDb.Unique("Bill")
        Dim serial = (Guid.NewGuid().GetHashCode() And &H3FFFFFFF) + 1
        Dim caseCode = CaseCls.Insert(New CaseData With {.intLocation = 1, .intCourtType = 1, .intSerial = serial, .intYear = 2026,
            .dtmCaseDate = Date.Today, .intCaseStatusCode = 5, .intCreatedBy = User, .intLastUpdatedBy = User}).Single().intCaseCode
        CaseFinancialCls.Sql_CaseMoneyRecored_Trans(New CaseFinFeesData With {.strOpr = "Add", .strName = TestDb.Unique("Fee"), .dblValue = 300,
            .intPartyCode = party.intParticipantCode, .intCaseID = caseCode, .dtmDueDate = Date.Today, .IsFee = 1, .intCreatedBy = User, .intLastUpdatedBy = User})

        TestDb.WhileOpen(Of frmCInvoiceMaster)(
            Sub() TestDb.Click(TestDb.Find(Of Control)(dash, "GunaAdvenceButton12")),
            Sub(frm)
                TestDb.ChooseParty(TestDb.Member(Of ctrUsersLookup)(frm, "ctrPartyName"), party)
                TestDb.Click(TestDb.Member(Of Control)(frm, "btnGetCase"))
                TestDb.ClickIn(frm, "CtrEditDeleteAdd1", "btnAdd")
                TestDb.Member(Of Control)(frm, "txtInvoiceName").Text = name
                TestDb.ClickIn(frm, "CtrSaveCancle1", "btnSave")
                Dim grid = TestDb.Member(Of DataGridView)(frm, "dgvExecutionMethod")
                Assert.Equal(name, CType(grid.Rows.Cast(Of DataGridViewRow)().Single().DataBoundItem, InvoiceMasteData).strInvoiceName)
                grid.Rows(0).Selected = True
                ' A double-click opens its lines: the client's fee added, "موافق" gives the total back.
                TestDb.WhileOpen(Of frmCInvoiceDetail)(
                    Sub() TestDb.DoubleClickRow(grid, 0),
                    Sub(detail)
                        TestDb.Click(TestDb.Find(Of Control)(detail, "btnAddItem"))
                        Assert.Equal("300", TestDb.Text(detail, "lblTotal"))
                        ' The fee's line shows its case (its number - year first) under "القضية".
                        Dim lines = TestDb.Find(Of DataGridView)(detail, "dgvLines")
                        Dim column = lines.Columns.Cast(Of DataGridViewColumn)().Single(Function(c) c.HeaderText = "القضية")
                        Assert.StartsWith(serial & " - 2026", CStr(lines.Rows.Cast(Of DataGridViewRow)().Single().Cells(column.Index).FormattedValue))
                        TestDb.Click(TestDb.Find(Of Control)(detail, "btnOK"))
                    End Sub)
                Assert.Equal(300.0, CType(grid.Rows(0).DataBoundItem, InvoiceMasteData).dblInvoiceFee.Value)
            End Sub)

        Dim saved = InvoiceMasterCls.Sql_InvoicMaster_Search(New InvoiceMasteData With {.intPartyCode = party.intParticipantCode, .intInvoiceType = 0}).Single()
        Assert.Equal({name, "300"}, {saved.strInvoiceName, CStr(saved.dblInvoiceFee)})
        Assert.Single(InvoiceMasterCls.Sql_InvoicDetail_Trans(New InvoiceDetailsData With {.strOpr = "Select", .strInvoiceNo = saved.strInvoiceNo}))
        Assert.Empty(TestDb.ShownMessages)
    End Sub

    <Fact>
    Public Sub AnInvoiceWithNoPartyIsRefusedWithTheProgramsMessage()
        Dim dash = TestDb.OpenMainWindow()
        Dim before = VoucherCls.Sql_InvoicMaster_Trans(New VoucherMasteData With {.strOpr = "Select", .intVoucherType = Globals.VoucherTypes.SaleInvoice}).Count
        TestDb.FromMenu(Of frmVoucherMaster)(dash, "tsmAdd_INV",
            Sub(frm)
                TestDb.Click(TestDb.Member(Of Control)(frm, "btnCreateInvoice"))
                Assert.Equal("", TestDb.Text(frm, "txtCInvoiceNo"))
            End Sub)
        Assert.Equal("هذا الحقل إلزامي", Assert.Single(TestDb.ShownMessages))
        Assert.Equal(before, VoucherCls.Sql_InvoicMaster_Trans(New VoucherMasteData With {.strOpr = "Select", .intVoucherType = Globals.VoucherTypes.SaleInvoice}).Count)
    End Sub

End Class
