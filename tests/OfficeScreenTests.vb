Imports System.Windows.Forms
Imports Common
Imports DAL
Imports NorreNor
Imports Xunit

''' <summary>
''' The office page and its menus, the users and their groups, from the main window: office expenses, the office's
''' information, rewards, salaries and loans, users, permission groups, the log and the favourites.
''' </summary>
Public Class OfficeScreenTests
    Implements IDisposable

    Public Sub New()
        TestDb.UseTestDatabase()
        TestDb.ShownMessages.Clear()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each frm In Application.OpenForms.Cast(Of Form)().Where(Function(f) Not TypeOf f Is frmMessageBox).ToList()
            frm.Close()
        Next
        TestDb.UseTestDatabase()
    End Sub

    ''' <summary>Clicks a modal screen's opener and, while the screen is shown, does what a user does on it, then closes it.</summary>
    Private Shared Sub OnDialog(Of T As Form)(opener As Action, work As Action(Of T))
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 Dim frm = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
                                 If frm Is Nothing Then Return
                                 tmr.Stop()
                                 Try
                                     work(frm)
                                 Finally
                                     frm.Close()
                                 End Try
                             End Sub
        tmr.Start()
        opener()
        tmr.Dispose()
    End Sub

    Private Shared Function Text(parent As Control, name As String) As String
        Return TestDb.Find(Of Control)(parent, name).Text
    End Function

    Private Shared Sub SetText(parent As Control, name As String, value As String)
        TestDb.Find(Of Control)(parent, name).Text = value
    End Sub

    Private Shared Function OfficeTotal() As Double
        Dim rows = New SerializableList(Of DashBoardData)()
        DashBoardCls.Sql_DashBoard_Get_Office_Summary(0, "All", rows, New SerializableList(Of DashBoardData)(), New SerializableList(Of OfficeExpensData)())
        Return If(rows.Count = 0, 0, rows(0).dblTotal.Value)
    End Function

    <Fact>
    Public Sub AnOfficeExpenseAddedFromTheMainWindowShowsInItsMonthAndTheOfficeTotalGrows()
        Dim dash = TestDb.OpenMainWindow()
        Dim before = OfficeTotal()
        Dim name = TestDb.Unique("Rent")
        Dim rows As Integer, monthTotal As String = Nothing
        OnDialog(Of frmOfficeExpense)(Sub() TestDb.Member(Of ToolStripMenuItem)(dash, "tsmOfficeExpens").PerformClick(),
            Sub(frm)
                Dim ctr = TestDb.Find(Of ctrOfficeExpens)(frm, "CtrOfficeExpens1")
                SetText(ctr, "txtYear", CStr(Date.Today.Year))
                TestDb.Find(Of ComboBox)(ctr, "cboMonthNo").SelectedItem = CStr(Date.Today.Month)
                TestDb.Click(TestDb.Find(Of Control)(ctr, "btnGetCase"))
                TestDb.Click(TestDb.Find(Of Control)(TestDb.Find(Of Control)(ctr, "CtrEditDeleteAdd1"), "btnAdd"))
                SetText(ctr, "txtExpFeeName", name)
                SetText(ctr, "txtExpFeeAmount", "125")
                TestDb.Click(TestDb.Find(Of Control)(TestDb.Find(Of Control)(ctr, "CtrSaveCancle1"), "btnSave"))
                Dim grid = TestDb.Find(Of DataGridView)(ctr, "dgvExecutionMethod")
                rows = grid.Rows.Cast(Of DataGridViewRow)().Count(Function(r) CStr(r.Cells("strExp").Value) = name)
                monthTotal = Text(ctr, "txtOrginal")
            End Sub)

        Assert.Equal(1, rows)
        Dim month = OfficeCls.Sql_OfficeExpens_Search(New OfficeExpensData With {.intExpYear = Date.Today.Year, .intExpMonth = Date.Today.Month})
        Assert.Equal(CStr(month.Sum(Function(x) x.dblExpAmount.Value)), monthTotal)
        Assert.False(GlobalCls.IsOpenOfficeExpens)
        Assert.Equal(Globals.ConvertMoney_By_Culture(before + 125), Text(dash, "lblOffice_Total"))
    End Sub
End Class
