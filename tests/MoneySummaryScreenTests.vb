Imports Common
Imports DAL
Imports NorreNor
Imports Xunit

''' <summary>
''' The main window's money page shows a summary tile (CtrMoneySummary) a month of the year chosen, as UC_Income's
''' money summary does: the sales invoices of the month, their count and total. The invoice goes into a year no other
''' test writes (2400..2899).
''' </summary>
Public Class MoneySummaryScreenTests
    Inherits ScreenTest

    <Fact>
    Public Sub TheMoneyPagesYearShowsTheSalesInvoicesOfEachMonthInItsSummaryTiles()
        Dim y = New Random().Next(2400, 2900)
        Assert.Single(VoucherCls.Sql_InvoicMaster_Trans(New VoucherMasteData With {.strOpr = "Add", .strVoucherNo = TestDb.Unique("MS"),
            .intVoucherType = Globals.VoucherTypes.SaleInvoice, .dtmVoucherDate = New Date(y, 5, 10), .dblAmountBTD = 123,
            .dblAmountATD = 123, .intCreatedBy = 1, .intLastUpdatedBy = 1}))
        Dim dash = TestDb.OpenMainWindow()

        ' The year chosen, the money page button loads it (the year combo alone reloads only with a fee type chosen).
        TestDb.Member(Of ctrComboBox)(dash, "cboDashBoard_Money_Yers").SelectedValue = CLng(y)
        TestDb.Click(TestDb.Member(Of Control)(dash, "btn_DB_Money"))

        Dim tiles = TestDb.Member(Of FlowLayoutPanel)(dash, "FLP_Money_Summary").Controls.OfType(Of CtrMoneySummary)().ToList()
        Assert.Equal(12, tiles.Count)
        Dim may = tiles(4)
        Assert.Equal({CStr(y), "1", CStr(Globals.ConvertMoney_By_Culture(123))},
                     {"lblYear", "lblCount", "lblValue"}.Select(Function(n) TestDb.Member(Of Control)(may, n).Text))
        Assert.Equal("0", TestDb.Member(Of Control)(tiles(3), "lblCount").Text)
        Assert.Contains(CStr(y), TestDb.Member(Of Control)(dash, "lblMoney_Header_Summary").Text)
    End Sub

    <Fact>
    Public Sub TheMoneyPagesAllYearsTileShowsTheCountAndTotalOfEveryYear()
        Assert.Single(VoucherCls.Sql_InvoicMaster_Trans(New VoucherMasteData With {.strOpr = "Add", .strVoucherNo = TestDb.Unique("MS"),
            .intVoucherType = Globals.VoucherTypes.SaleInvoice, .dtmVoucherDate = Date.Today, .dblAmountBTD = 45,
            .dblAmountATD = 45, .intCreatedBy = 1, .intLastUpdatedBy = 1}))
        Dim rows As New SerializableList(Of DashBoardData_V2)
        DashBoardCls.Sql_DashBoard_Get_Income_Summary_V2(0, "All", 2, rows, New SerializableList(Of VoucherMasterPaymentData),
            New SerializableList(Of VoucherMasteData), New SerializableList(Of DashBoardData_V2), 0, 0)
        Dim dash = TestDb.OpenMainWindow()

        ' The first tile is the totals row, which has no year.
        Dim total = TestDb.Member(Of FlowLayoutPanel)(dash, "FLP_Money_Summary").Controls.OfType(Of CtrMoneySummary)().First()
        Assert.Equal({"", CStr(rows(0).intTotal_noof), CStr(Globals.ConvertMoney_By_Culture(rows(0).dblTotal.Value))},
                     {"lblYear", "lblCount", "lblValue"}.Select(Function(n) TestDb.Member(Of Control)(total, n).Text))
    End Sub

End Class
