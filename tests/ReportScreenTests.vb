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
''' client's invoices. Modal screens are worked on by a timer once they show, then closed.
''' </summary>
Public Class ReportScreenTests
    Implements IDisposable

    Private Shared failure As Exception

    Public Sub New()
        TestDb.UseTestDatabase()
        GlobalCls.IsOpenSearchCase = False
        failure = Nothing
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each frm In Application.OpenForms.Cast(Of Form)().Where(Function(f) TypeOf f Is MajorDashBoard).ToList()
            frm.Close()
        Next
    End Sub

    ''' <summary>Runs act on the form of type T once it shows, then closes it (a failure is kept for Rethrow).</summary>
    Private Shared Sub WhenShown(Of T As Form)(act As Action(Of T))
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 Dim frm = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
                                 If frm Is Nothing Then Return
                                 tmr.Stop()
                                 Try
                                     act(frm)
                                 Catch ex As Exception
                                     If failure Is Nothing Then failure = ex
                                 End Try
                                 If frm.Visible Then frm.Close()
                             End Sub
        tmr.Start()
    End Sub

    Private Shared Sub Rethrow()
        If failure IsNot Nothing Then Throw New Exception("on the screen", failure)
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
        WhenShown(Of frmSearchCases)(Sub(frm)
                                         Dim tbs = TestDb.Find(Of TabControl)(frm, "tbSearch")
                                         tbs.SelectedTab = TestDb.Find(Of TabPage)(frm, "TabPage2")
                                         TestDb.Find(Of Control)(frm, "txtFirstName").Text = party.strFirstName
                                         TestDb.Find(Of Control)(frm, "txtFamilyName").Text = party.strFamilyName
                                         TestDb.Click(TestDb.Find(Of Control)(frm, "btnSearch"))
                                         act(frm)
                                     End Sub)
        TestDb.Click(TestDb.Find(Of Control)(dash, "btn_Case_Srh_All"))
        Rethrow()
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
                                   WhenShown(Of frmReportManager)(Sub(rpt)
                                                                      Dim viewer = TestDb.Find(Of ReportViewer)(rpt, "rptViewer")
                                                                      Dim source = viewer.LocalReport.DataSources.Single(Function(d) d.Name = "Common_CaseData")
                                                                      shown = CType(source.Value, IEnumerable(Of CaseData)).Select(Function(c) c.intCaseCode.Value).ToList()
                                                                      title = viewer.LocalReport.ReportEmbeddedResource
                                                                      rows = viewer.Controls(0).Controls.OfType(Of DataGridView)().Select(Function(g) g.Rows.Count).ToList()
                                                                  End Sub)
                                   TestDb.Click(TestDb.Find(Of Control)(TestDb.Find(Of Control)(frm, "CtrOpenReport1"), "btnOpen"))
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
            VoucherCls.Sql_InvoicMaster_Trans(New VoucherMasteData With {.strOpr = "Add", .strVoucherNo = no, .intVoucherType = 2,
                .intPartyCode = party.intParticipantCode, .dtmVoucherDate = Date.Today, .dtmVoucherDueDate = Date.Today.AddDays(30), .intCreatedBy = 1, .intLastUpdatedBy = 1})
            VoucherCls.Sql_VoucherDetail_Trans(New VoucherDetailsData With {.strOpr = "Add", .strVoucherNo = no, .intCalculateType = 1, .dblAmount = 150})
        Next
        Dim invoices As List(Of String) = Nothing, lines As List(Of String) = Nothing, caseRows As Integer
        Dim dash = TestDb.OpenMainWindow()
        WhenShown(Of frmClientMoneyReports)(Sub(frm)
                                                Dim lookup = TestDb.Find(Of ctrUsersLookup)(frm, "ctrPartyName")
                                                lookup.objCustomPaticipantData = party
                                                lookup.txtUserFullName.Text = party.strFullName
                                                TestDb.Click(TestDb.Find(Of Control)(frm, "btnSearch"))
                                                caseRows = TestDb.Find(Of DataGridView)(frm, "dgvCases").Rows.Count
                                                WhenShown(Of frmReportManager)(Sub(rpt)
                                                                                   Dim sources = TestDb.Find(Of ReportViewer)(rpt, "rptViewer").LocalReport.DataSources
                                                                                   invoices = CType(sources.Single(Function(d) d.Name = "Common_VoucherMasteData").Value, IEnumerable(Of VoucherMasteData)).Select(Function(v) v.strVoucherNo).ToList()
                                                                                   lines = CType(sources.Single(Function(d) d.Name = "Common_VoucherDetailsData").Value, IEnumerable(Of VoucherDetailsData)).Select(Function(d) d.strVoucherNo).ToList()
                                                                               End Sub)
                                                TestDb.Click(TestDb.Find(Of Control)(TestDb.Find(Of Control)(frm, "CtrOpenReportMoney"), "btnOpen"))
                                            End Sub)
        TestDb.Click(TestDb.Find(Of Control)(dash, "btnClientMoneyReport"))
        Rethrow()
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
            WhenShown(Of frmZoomedLiveChart)(Sub(frm)
                                                 zoomedRows = frm.lstDashboard_Sended
                                                 header = frm.strHeaderName
                                             End Sub)
            TestDb.Click(TestDb.Find(Of Control)(chart, "btnNext"))
            Rethrow()
            Assert.Same(rows, zoomedRows)
            Assert.Equal("الفواتير", header)
        End Using
    End Sub

    <Fact>
    Public Sub TheClientReportsCasesGridOpensItsLargerCopyFromItsCorner()
        Dim cases As List(Of CaseData) = Nothing
        Dim party = ClientWithTwoCases(cases)
        Dim copied As List(Of Long) = Nothing, title As String = Nothing, formTitle As String = Nothing
        Dim dash = TestDb.OpenMainWindow()
        WhenShown(Of frmClientReports)(Sub(frm)
                                           formTitle = frm.Text
                                           Dim lookup = TestDb.Find(Of ctrUsersLookup)(frm, "ctrPartyName")
                                           lookup.objCustomPaticipantData = party
                                           lookup.txtUserFullName.Text = party.strFullName
                                           TestDb.Click(TestDb.Find(Of Control)(frm, "btnSearch"))
                                           WhenShown(Of frmClonedGrid)(Sub(copy)
                                                                           title = copy.Text
                                                                           copied = copy.Controls.OfType(Of DataGridView)().Single().Rows.Cast(Of DataGridViewRow)().Select(Function(r) CType(r.DataBoundItem, CaseData).intCaseCode.Value).ToList()
                                                                       End Sub)
                                           Dim dgv = TestDb.Find(Of DataGridView)(frm, "dgvCases")
                                           ' The corner's click goes to the handler it is joined to (Mono raises no cell click for the corner).
                                           GetType(ctrDataGridView).GetMethod("ctrDataGridView_CellMouseClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(dgv, {dgv, New DataGridViewCellMouseEventArgs(-1, -1, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))})
                                       End Sub)
        TestDb.Click(TestDb.Find(Of Control)(dash, "btnOpenReport"))
        Rethrow()
        Assert.False(GlobalCls.IsOpenClientReport)
        Assert.Equal(formTitle, title)
        Assert.Equal(cases.Select(Function(c) c.intCaseCode.Value).OrderBy(Function(x) x), copied.OrderBy(Function(x) x))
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
        TestDb.Click(TestDb.Find(Of Control)(dash, "lbl_Money_Total"))
        TestDb.Rethrow()
        Using book As New ClosedXML.Excel.XLWorkbook(xlsx)
            Dim sheet = book.Worksheet(1)
            Assert.Equal(2, sheet.LastRowUsed().RowNumber())
            Assert.Contains(no, sheet.Row(2).CellsUsed().Select(Function(c) c.GetString()))
        End Using
    End Sub

End Class
