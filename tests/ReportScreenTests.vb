Imports System.IO
Imports System.Windows.Forms
Imports Common
Imports DAL
Imports Microsoft.Reporting.WinForms
Imports NorreNor
Imports Xunit

''' <summary>
''' Reports and exports as a user reaches them from the main window: the case search's Excel and PDF exports hold
''' the cases it found, its report button shows them in the report manager, a client's money report shows the
''' client's invoices; the dashboard pages' charts (UC_LiveChart_V1 cards) show the series of the rows their page
''' loads. Modal screens are worked on by a timer once they show, then closed.
''' </summary>
Public Class ReportScreenTests
    Inherits ScreenTest

    Private ReadOnly host As New Form With {.Width = 1200, .Height = 800}

    Public Sub New()
        GlobalCls.IsOpenSearchCase = False
    End Sub

    Public Overrides Sub Dispose()
        MyBase.Dispose()
        host.Dispose()
    End Sub

    ''' <summary>A new client with two cases of its own; gives the client and the cases as the search finds them.</summary>
    Private Shared Function ClientWithTwoCases(ByRef cases As List(Of CaseData)) As ParticipantData
        Dim party = ParticipantCls.Sql_Party_Trans(New ParticipantData With {.strOpr = "Add", .strFirstName = TestDb.Unique("P"),
            .strFamilyName = TestDb.Unique("F"), .intActive = 1, .intCreatedBy = 1, .intLastUpdatedBy = 1}).Single()
        party.strFullName = party.strFirstName & " " & party.strFamilyName
        For i = 1 To 2
            Dim code = CaseCls.Insert(New CaseData With {.intLocation = 1, .intCourtType = 1, .intSerial = (Guid.NewGuid().GetHashCode() And &H3FFFFFFF) + 1,
                .intYear = 2026, .dtmCaseDate = Date.Today, .intCaseStatusCode = 1, .intCreatedBy = 1, .intLastUpdatedBy = 1}).Single().intCaseCode
            CaseCls.Sql_Party_Trans(New PartyData With {.strOpr = "Add", .intCaseCode = code, .intPartyCode = party.intParticipantCode,
                .intPartySide = 1, .intCreatedBy = 1, .intLastUpdatedBy = 1})
        Next
        cases = CaseCls.SearchByCase(New CaseData With {.strOpr = "Search", .intParticipantCode = party.intParticipantCode}).ToList()
        Assert.Equal(2, cases.Count)
        Return party
    End Function

    ''' <summary>Opens the case search from the main window, searches the client's cases and runs act on it.</summary>
    Private Shared Sub OnClientsSearch(party As ParticipantData, act As Action(Of Form))
        Dim dash = TestDb.OpenMainWindow()
        TestDb.WhenShown(Of frmSearchCases)(Sub(frm)
                                         TestDb.Find(Of TabControl)(frm, "tbSearch").SelectedTab = TestDb.Find(Of TabPage)(frm, "TabPage2")
                                         TestDb.Find(Of Control)(frm, "txtFirstName").Text = party.strFirstName
                                         TestDb.Find(Of Control)(frm, "txtFamilyName").Text = party.strFamilyName
                                         TestDb.Click(TestDb.Find(Of Control)(frm, "btnSearch"))
                                         act(frm)
                                     End Sub)
        TestDb.ClickModal(TestDb.Find(Of Control)(dash, "btn_Case_Srh_All"))
    End Sub

    <Fact>
    Public Sub TheCaseSearchsExcelAndPdfExportsHoldTheCasesFound()
        Dim cases As List(Of CaseData) = Nothing
        Dim party = ClientWithTwoCases(cases)
        Dim xlsx = Path.Combine(Path.GetTempPath(), "frmSearchCases.xlsx"), pdf = Path.Combine(Path.GetTempPath(), "frmSearchCases.pdf")
        File.Delete(xlsx)
        File.Delete(pdf)
        OnClientsSearch(party, Sub(frm)
                                   TestDb.Click(TestDb.Find(Of Control)(frm, "GPD_PrintExcel"))
                                   TestDb.Click(TestDb.Find(Of Control)(frm, "GPB_PrintPDF"))
                               End Sub)
        Using book As New ClosedXML.Excel.XLWorkbook(xlsx)
            Dim sheet = book.Worksheet(1)
            Assert.Equal("القضية", sheet.Cell(1, 1).GetString())
            Assert.Equal(3, sheet.LastRowUsed().RowNumber())
            Dim names = {sheet.Cell(2, 1).GetString(), sheet.Cell(3, 1).GetString()}
            Assert.Equal(cases.Select(Function(c) c.strCaseName).OrderBy(Function(s) s), names.OrderBy(Function(s) s))
        End Using
        Using doc = UglyToad.PdfPig.PdfDocument.Open(pdf)
            Dim text = String.Join(" ", doc.GetPages().Select(Function(p) p.Text))
            For Each c In cases
                Assert.Contains(c.strCaseName, text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub TheCaseSearchsReportShowsTheCasesFoundInTheReportManager()
        Dim cases As List(Of CaseData) = Nothing
        Dim party = ClientWithTwoCases(cases)
        Dim shown As List(Of Long) = Nothing, title As String = Nothing, rows As List(Of Integer) = Nothing
        OnClientsSearch(party, Sub(frm)
                                   TestDb.WhenShown(Of frmReportManager)(Sub(rpt)
                                                                      Dim viewer = TestDb.Find(Of ReportViewer)(rpt, "rptViewer")
                                                                      Dim source = viewer.LocalReport.DataSources.Single(Function(d) d.Name = "Common_CaseData")
                                                                      shown = CType(source.Value, IEnumerable(Of CaseData)).Select(Function(c) c.intCaseCode.Value).ToList()
                                                                      title = viewer.LocalReport.ReportEmbeddedResource
                                                                      rows = viewer.Controls(0).Controls.OfType(Of DataGridView)().Select(Function(g) g.Rows.Count).ToList()
                                                                  End Sub)
                                   TestDb.ClickModal(TestDb.Find(Of Control)(TestDb.Find(Of Control)(frm, "CtrOpenReport1"), "btnOpen"))
                               End Sub)
        Assert.Equal("NorreNor.rptSearchCaseResults.rdlc", title)
        Assert.Contains(2, rows)
        Assert.Equal(cases.Select(Function(c) c.intCaseCode.Value).OrderBy(Function(x) x), shown.OrderBy(Function(x) x))
    End Sub

    <Fact>
    Public Sub AClientsMoneyReportShowsTheClientsInvoicesWithTheirLines()
        Dim cases As List(Of CaseData) = Nothing
        Dim party = ClientWithTwoCases(cases)
        Dim numbers = {TestDb.Unique("INV"), TestDb.Unique("INV")}
        For Each no In numbers
            VoucherCls.Sql_InvoicMaster_Trans(New VoucherMasteData With {.strOpr = "Add", .strVoucherNo = no, .intVoucherType = Globals.VoucherTypes.SaleInvoice,
                .intPartyCode = party.intParticipantCode, .dtmVoucherDate = Date.Today, .dtmVoucherDueDate = Date.Today.AddDays(30), .intCreatedBy = 1, .intLastUpdatedBy = 1})
            VoucherCls.Sql_VoucherDetail_Trans(New VoucherDetailsData With {.strOpr = "Add", .strVoucherNo = no, .intCalculateType = 1, .dblAmount = 150})
        Next
        Dim invoices As List(Of String) = Nothing, lines As List(Of String) = Nothing, caseRows As Integer
        Dim dash = TestDb.OpenMainWindow()
        TestDb.WhenShown(Of frmClientMoneyReports)(Sub(frm)
                                                Dim lookup = TestDb.Find(Of ctrUsersLookup)(frm, "ctrPartyName")
                                                lookup.objCustomPaticipantData = party
                                                lookup.txtUserFullName.Text = party.strFullName
                                                TestDb.Click(TestDb.Find(Of Control)(frm, "btnSearch"))
                                                caseRows = TestDb.Find(Of DataGridView)(frm, "dgvCases").Rows.Count
                                                TestDb.WhenShown(Of frmReportManager)(Sub(rpt)
                                                                                   Dim sources = TestDb.Find(Of ReportViewer)(rpt, "rptViewer").LocalReport.DataSources
                                                                                   invoices = CType(sources.Single(Function(d) d.Name = "Common_VoucherMasteData").Value, IEnumerable(Of VoucherMasteData)).Select(Function(v) v.strVoucherNo).ToList()
                                                                                   lines = CType(sources.Single(Function(d) d.Name = "Common_VoucherDetailsData").Value, IEnumerable(Of VoucherDetailsData)).Select(Function(d) d.strVoucherNo).ToList()
                                                                               End Sub)
                                                TestDb.ClickModal(TestDb.Find(Of Control)(TestDb.Find(Of Control)(frm, "CtrOpenReportMoney"), "btnOpen"))
                                            End Sub)
        TestDb.ClickModal(TestDb.Find(Of Control)(dash, "btnClientMoneyReport"))
        Assert.False(GlobalCls.IsOpenClientReport)
        Assert.Equal(2, caseRows)
        Assert.Equal(numbers.OrderBy(Function(n) n), invoices.OrderBy(Function(n) n))
        Assert.Equal(numbers.OrderBy(Function(n) n), lines.OrderBy(Function(n) n))
    End Sub

    ''' <summary>The titles and values of a chart's series, as the chart holds them.</summary>
    Private Shared Function SeriesOf(chart As LiveCharts.WinForms.ChartBase) As List(Of String)
        Return chart.Series.Select(Function(x) x.Title & ":" & String.Join(",", x.Values.Cast(Of Object)())).ToList()
    End Function

    <Fact>
    Public Sub ADashboardChartShowsItsSeriesAndItsEnlargeButtonOpensTheZoomedChart()
        Dim rows As New SerializableList(Of DashBoardData_V2) From {
            New DashBoardData_V2 With {.intTheYear = 0, .dblTotal = 300, .dblReceived = 100, .dblBalance = 200},
            New DashBoardData_V2 With {.intTheYear = 2025, .dblTotal = 120, .dblReceived = 20, .dblBalance = 100},
            New DashBoardData_V2 With {.intTheYear = 2026, .dblTotal = 180, .dblReceived = 80, .dblBalance = 100}}
        Using host As New Form With {.Width = 900, .Height = 500}
            Dim chart As New UC_LiveChart_V1 With {.Dock = DockStyle.Fill, .LC_SeriesTypeFilter = Globals.SeriesType_V2.total_V2,
                .LC_ChartTypeFilter = Globals.MyChartType.LineChart_Smooth, .LC_IgnoreFirstRow = 1, .ShowEnlarge = True}
            host.Controls.Add(chart)
            host.Show()
            chart.Bind(rows, "الفواتير")
            Assert.Equal({"Total:120,180", "Receieve:20,80", "Balance:100,100"}, SeriesOf(TestDb.Find(Of LiveCharts.WinForms.ChartBase)(chart, "CC_Summary")))
            Dim zoomedRows As Object = Nothing, header As String = Nothing
            TestDb.WhenShown(Of frmZoomedLiveChart)(Sub(frm)
                                                 zoomedRows = frm.lstDashboard_Sended
                                                 header = frm.strHeaderName
                                             End Sub)
            TestDb.ClickModal(TestDb.Find(Of Control)(chart, "btnNext"))
            Assert.Same(rows, zoomedRows)
            Assert.Equal("الفواتير", header)
        End Using
    End Sub

    <Fact>
    Public Sub TheCasesPagesChartsShowTheCasesOfTheYearChosen()
        Dim y = New Random().Next(3000, 9000)
        Dim status = Function(closed As Long, win As Long) CaseStatusCls.Sql_CaseStatus_Trans(New CaseStatusData With {.strOpr = "Add",
            .strCaseStatusName = TestDb.Unique("St"), .intCaseClosed = closed, .intCaseWinLose = win, .intCreatedBy = 1, .intLastUpdatedBy = 1}).Single().intCaseStatusCode
        Dim openSt = status(0, 0), wonSt = status(1, 1)
        For Each c In {(New Date(y, 2, 3), openSt), (New Date(y, 2, 10), wonSt), (New Date(y, 5, 1), openSt)}
            CaseCls.Insert(New CaseData With {.intSerial = New Random().Next(100000, 999999), .intYear = y, .dtmCaseDate = c.Item1,
                .intCaseStatusCode = c.Item2, .intCreatedBy = 1, .intLastUpdatedBy = 1})
        Next
        Dim page As New UC_Cases With {.Dock = DockStyle.Fill}
        host.Controls.Add(page)
        host.Show()
        page.InitaiteCaseDashBoard()
        ' The year combo as the page fills it (InitaiteCaseDashBoard fills it where the dashboard feature is on).
        Dim cbo = TestDb.Member(Of ctrComboBox)(page, "cboDashBoard_Case_Yers")
        cbo.Fill()
        Dim years = TestDb.Member(Of ComboBox)(cbo, "cboLookupData")
        years.SelectedIndex = years.FindStringExact(CStr(y))

        Dim chart = TestDb.Find(Of LiveCharts.WinForms.ChartBase)(TestDb.Member(Of UC_LiveChart_V1)(page, "UC_LiveChart_V1_Cases"), "CC_Summary")
        Assert.Equal({"Total:0,2,0,0,1,0,0,0,0,0,0,0", "Closed:0,1,0,0,0,0,0,0,0,0,0,0", "Opened:0,1,0,0,1,0,0,0,0,0,0,0"}, SeriesOf(chart))
        Assert.Equal({"Jan", "Feb"}, chart.AxisX.Single().Labels.Take(2))
        Dim pie = TestDb.Find(Of LiveCharts.WinForms.ChartBase)(TestDb.Member(Of UC_LiveChart_V1)(page, "UC_LiveChart_V1_Pie_WinLose"), "PieChart1")
        Assert.Equal({"Win:1", "Lost:0"}, SeriesOf(pie))
    End Sub

    <Fact>
    Public Sub TheClientReportsCasesGridOpensItsLargerCopyFromItsCorner()
        Dim cases As List(Of CaseData) = Nothing
        Dim party = ClientWithTwoCases(cases)
        Dim copied As List(Of Long) = Nothing, title As String = Nothing, formTitle As String = Nothing
        Dim dash = TestDb.OpenMainWindow()
        TestDb.WhenShown(Of frmClientReports)(Sub(frm)
                                           formTitle = frm.Text
                                           Dim lookup = TestDb.Find(Of ctrUsersLookup)(frm, "ctrPartyName")
                                           lookup.objCustomPaticipantData = party
                                           lookup.txtUserFullName.Text = party.strFullName
                                           TestDb.Click(TestDb.Find(Of Control)(frm, "btnSearch"))
                                           TestDb.WhenShown(Of frmClonedGrid)(Sub(copy)
                                                                           title = copy.Text
                                                                           copied = copy.Controls.OfType(Of DataGridView)().Single().Rows.Cast(Of DataGridViewRow)().Select(Function(r) CType(r.DataBoundItem, CaseData).intCaseCode.Value).ToList()
                                                                       End Sub)
                                           Dim dgv = TestDb.Find(Of DataGridView)(frm, "dgvCases")
                                           ' The corner's click goes to the handler it is joined to (Mono raises no cell click for the corner).
                                           TestDb.Raise(dgv, "ctrDataGridView_CellMouseClick", dgv, New DataGridViewCellMouseEventArgs(-1, -1, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
                                           TestDb.Rethrow()
                                       End Sub)
        TestDb.ClickModal(TestDb.Find(Of Control)(dash, "btnOpenReport"))
        Assert.False(GlobalCls.IsOpenClientReport)
        Assert.Equal(formTitle, title)
        Assert.Equal(cases.Select(Function(c) c.intCaseCode.Value).OrderBy(Function(x) x), copied.OrderBy(Function(x) x))
    End Sub

    <Fact>
    Public Sub TheClientReportsHearingsShowTheirTimeInHoursAndMinutes()
        Dim cases As List(Of CaseData) = Nothing
        Dim party = ClientWithTwoCases(cases)
        HearingCls.Sql_Hearing_Trans(New HearingData With {.strOpr = "Add", .intCaseCode = cases(0).intCaseCode, .strHearingReason = TestDb.Unique("Hear"),
            .dtmFromDate = New Date(2026, 12, 1, 11, 0, 0), .dtmTimeDate = New Date(2026, 12, 1, 11, 0, 0), .intUserID = 1, .intHearingType = 1, .intLastUpdatedBy = 1})
        Dim shown As String = Nothing
        TestDb.WhileOpen(Of frmClientReports)(Sub() TestDb.Click(TestDb.Find(Of Control)(TestDb.OpenMainWindow(), "btnOpenReport")),
            Sub(frm)
                TestDb.ChooseParty(TestDb.Find(Of ctrUsersLookup)(frm, "ctrPartyName"), party)
                TestDb.Find(Of Control)(frm, "txtNoOfHearing").Text = "5"
                TestDb.Click(TestDb.Find(Of Control)(frm, "btnSearch"))
                Dim dgv = TestDb.Find(Of DataGridView)(frm, "dgvCases")
                TestDb.ClickRow(dgv, dgv.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CType(r.DataBoundItem, CaseData).intCaseCode = cases(0).intCaseCode).Index)
                shown = CStr(TestDb.Find(Of DataGridView)(frm, "dgvHearing").Rows(0).Cells("dtmTimeDate").FormattedValue)
            End Sub)
        Assert.Equal("11:00", shown)
    End Sub

    <Fact>
    Public Sub TheClientMoneyReportsHearingsShowTheirTimeInHoursAndMinutes()
        Dim cases As List(Of CaseData) = Nothing
        Dim party = ClientWithTwoCases(cases)
        HearingCls.Sql_Hearing_Trans(New HearingData With {.strOpr = "Add", .intCaseCode = cases(0).intCaseCode, .strHearingReason = TestDb.Unique("Hear"),
            .dtmFromDate = New Date(2026, 12, 20, 11, 0, 0), .dtmTimeDate = New Date(2026, 12, 20, 11, 0, 0), .intUserID = 1, .intHearingType = 1, .intLastUpdatedBy = 1})
        Dim shown As String = Nothing
        TestDb.WhileOpen(Of frmClientMoneyReports)(Sub() TestDb.Click(TestDb.Find(Of Control)(TestDb.OpenMainWindow(), "btnClientMoneyReport")),
            Sub(frm)
                TestDb.ChooseParty(TestDb.Find(Of ctrUsersLookup)(frm, "ctrPartyName"), party)
                TestDb.Find(Of Control)(frm, "txtNoOfHearing").Text = "10"
                TestDb.Click(TestDb.Find(Of Control)(frm, "btnSearch"))
                Dim dgv = TestDb.Find(Of DataGridView)(frm, "dgvCases")
                TestDb.ClickRow(dgv, dgv.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CType(r.DataBoundItem, CaseData).intCaseCode = cases(0).intCaseCode).Index)
                shown = CStr(TestDb.Find(Of DataGridView)(frm, "dgvHearing").Rows(0).Cells("dtmTimeDate").FormattedValue)
            End Sub)
        Assert.Equal("11:00", shown)
    End Sub

    <Fact>
    Public Sub TheVoucherSearchsExcelExportHoldsTheVoucherFound()
        Dim party = ParticipantCls.Sql_Party_Trans(New ParticipantData With {.strOpr = "Add", .strFirstName = TestDb.Unique("P"),
            .strFamilyName = TestDb.Unique("F"), .intActive = 1, .intCreatedBy = 1, .intLastUpdatedBy = 1}).Single()
        Dim no = TestDb.Unique("V")
        Assert.Single(VoucherCls.Sql_InvoicMaster_Trans(New VoucherMasteData With {.strOpr = "Add", .strVoucherNo = no,
            .intVoucherType = Globals.VoucherTypes.SaleInvoice, .dtmVoucherDate = Date.Today, .dblAmountBTD = 75, .dblAmountATD = 75,
            .intPartyCode = party.intParticipantCode, .intCreatedBy = 1, .intLastUpdatedBy = 1}))
        Dim xlsx = Path.Combine(Path.GetTempPath(), "frmSearchVoucher.xlsx")
        File.Delete(xlsx)
        Dim dash = TestDb.OpenMainWindow()
        TestDb.WhenShown(Of frmSearchVoucher)(Sub(frm)
                                                  Dim lookup = TestDb.Find(Of ctrUsersLookup)(frm, "ctrPartyName")
                                                  lookup.intParticipantId = party.intParticipantCode
                                                  lookup.txtUserFullName.Text = party.strFirstName
                                                  TestDb.Click(TestDb.Find(Of Control)(frm, "btnGetCase"))
                                                  TestDb.Click(TestDb.Find(Of Control)(frm, "GPD_PrintExcel"))
                                              End Sub)
        TestDb.ClickModal(TestDb.Find(Of Control)(dash, "lbl_Money_Total"))
        Using book As New ClosedXML.Excel.XLWorkbook(xlsx)
            Dim sheet = book.Worksheet(1)
            Assert.Equal(2, sheet.LastRowUsed().RowNumber())
            Assert.Contains(no, sheet.Row(2).CellsUsed().Select(Function(c) c.GetString()))
        End Using
    End Sub

End Class
