Imports System.Windows.Forms
Imports Common
Imports DAL
Imports NorreNor
Imports Xunit

''' <summary>
''' The dashboard pages' charts (UC_LiveChart_V1 cards) show the series of the rows their page loads.
''' </summary>
Public Class ChartScreenTests
    Implements IDisposable

    Private ReadOnly host As New Form With {.Width = 1200, .Height = 800}

    Public Sub New()
        TestDb.UseTestDatabase()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        host.Close()
        host.Dispose()
    End Sub

    ''' <summary>The titles and values of a chart's series, as the chart holds them.</summary>
    Private Shared Function SeriesOf(chart As LiveCharts.WinForms.ChartBase) As List(Of String)
        Return chart.Series.Select(Function(x) x.Title & ":" & String.Join(",", x.Values.Cast(Of Object)())).ToList()
    End Function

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

End Class
