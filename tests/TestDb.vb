Imports System.Reflection
Imports Common
Imports NorreNor

''' <summary>
''' Points the program at the test database: the test's own code sets the features, as the start form would
''' after the licence check. The connection string comes from NORRENOR_CONNSTRING (scripts/db-start.sh prints it).
''' </summary>
Public Module TestDb
    Public ReadOnly Property ConnString As String
        Get
            Dim s = Environment.GetEnvironmentVariable("NORRENOR_CONNSTRING")
            If String.IsNullOrEmpty(s) Then s = "Data Source=127.0.0.1,14330;Initial Catalog=norrenor;User ID=norrenor;Password=norrenor;Encrypt=false"
            Return s
        End Get
    End Property

    ''' <summary>The texts of the program's message boxes, which the tests answer: a modal box would wait forever.</summary>
    Public ReadOnly ShownMessages As New List(Of String)
    ''' <summary>The captions of each box's shown buttons, as "OK" or "Yes|No".</summary>
    Public ReadOnly ShownButtons As New List(Of String)
    <ThreadStatic> Private answerer As Timer

    Public Sub AnswerMessageBoxes()
        If answerer IsNot Nothing Then Return
        answerer = New Timer With {.Interval = 200}
        AddHandler answerer.Tick, Sub()
                                      For Each frm In Application.OpenForms.OfType(Of frmMessageBox)().ToList()
                                          ShownMessages.Add(frm.Controls.Find("lblMessage", True)(0).Text)
                                          Console.Error.WriteLine("message box: " & ShownMessages.Last())
                                          ShownButtons.Add(String.Join("|", {"btnOk", "btnYes", "btnNo"}.Select(Function(n) frm.Controls.Find(n, True)(0)).Where(Function(b) b.Visible).Select(Function(b) b.Text)))
                                          If AnswerYes Then Click(frm.Controls.Find("btnYes", True)(0)) Else frm.Close()
                                      Next
                                  End Sub
        answerer.Start()
    End Sub

    ''' <summary>True: the program's questions are answered Yes (else they are closed unanswered). Each test begins with False.</summary>
    Public Property AnswerYes As Boolean

    Public Sub UseTestDatabase()
        ' The earlier tests' fonts are finalized here, not beside this test's screens (libgdiplus's font code races).
        GC.Collect()
        GC.WaitForPendingFinalizers()
        AnswerMessageBoxes()
        AnswerYes = False
        ShownMessages.Clear()
        ShownButtons.Clear()
        failure = Nothing
        GlobalCls.objLicenseAndFearturs = New FeaturesData With {.ConnString = ConnString, .myDataBaseName = "norrenor", .MaxUsersAllowed = "50"}
    End Sub

    ''' <summary>Closes the forms a test left open but the message boxes (a screen that refuses to close, as frmCase while its
    ''' case lacks parties, is disposed); the program's questions are no longer answered Yes.</summary>
    Public Sub CloseForms()
        AnswerYes = False
        For Each frm In Application.OpenForms.Cast(Of Form)().Where(Function(f) TypeOf f IsNot frmMessageBox).ToList()
            If Not frm.IsDisposed Then frm.Close()
            If Not frm.IsDisposed AndAlso frm.Visible Then frm.Dispose()
        Next
    End Sub

    ''' <summary>A new active party, its first name one no earlier run has used.</summary>
    Public Function NewParty() As ParticipantData
        Return DAL.ParticipantCls.Sql_Party_Trans(New ParticipantData With {.strOpr = "Add", .strFirstName = Unique("Client"), .strFamilyName = "Party",
            .intActive = 1, .intCreatedBy = 1, .intLastUpdatedBy = 1}).Single()
    End Function

    ''' <summary>A name no earlier run has used, so tests can run again on the same database.</summary>
    Public Function Unique(prefix As String) As String
        Return prefix & "_" & Guid.NewGuid().ToString("N").Substring(0, 10)
    End Function
    ''' <summary>Raises a control's or menu item's Click as a user's click does (PerformClick clicks only a button on a shown form).</summary>
    Public Sub Click(ctrl As Object)
        Raise(ctrl, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>Calls a control's non-public method by name (an On* raiser, or a handler) with args, as the user's action would.</summary>
    Public Sub Raise(target As Object, method As String, ParamArray args As Object())
        target.GetType().GetMethods(BindingFlags.Instance Or BindingFlags.NonPublic).First(Function(m) m.Name = method AndAlso m.GetParameters().Length = args.Length).Invoke(target, args)
        Application.DoEvents()
    End Sub

    ''' <summary>A user's click on a grid's row (on its cell of column, else its first shown cell): the cell made current, then CellMouseClick.</summary>
    Public Sub ClickRow(grid As DataGridView, row As Integer, Optional column As String = Nothing)
        Dim cell = If(column Is Nothing, grid.Rows(row).Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible), grid.Rows(row).Cells(column))
        grid.CurrentCell = cell
        grid.Rows(row).Selected = True
        Raise(grid, "OnCellMouseClick", New DataGridViewCellMouseEventArgs(cell.ColumnIndex, row, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)))
    End Sub

    ''' <summary>A user's double-click on a grid's row: its first shown cell made current, then CellDoubleClick and CellMouseDoubleClick (a screen joins one of them).</summary>
    Public Sub DoubleClickRow(grid As DataGridView, row As Integer)
        Dim cell = grid.Rows(row).Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
        grid.CurrentCell = cell
        Raise(grid, "OnCellDoubleClick", New DataGridViewCellEventArgs(cell.ColumnIndex, row))
        If grid.IsDisposed OrElse row >= grid.RowCount Then Return ' the first closed the screen or reloaded the grid
        Raise(grid, "OnCellMouseDoubleClick", New DataGridViewCellMouseEventArgs(cell.ColumnIndex, row, 1, 1, New MouseEventArgs(MouseButtons.Left, 2, 1, 1, 0)))
    End Sub

    ''' <summary>Chooses the party as the party lookup hands it back from the parties' screen.</summary>
    Public Sub ChooseParty(lookup As ctrUsersLookup, party As ParticipantData)
        Raise(lookup, "CtrScreenOpener1_ShowDailogClosed", ctrScreenOpener.LookupEnum.Participant, party, New SerializableList(Of ParticipantData) From {party})
    End Sub

    ''' <summary>Searches the parties' screen as a user does: its search button (unless it is searching already), the type, the
    ''' name parts, then the save button (its caption is then "بحث").</summary>
    Public Sub SearchParties(frm As Form, type As Globals.ParticipantType, first As String, Optional third As String = "")
        If Find(Of Control)(frm, "CtrEditDeleteAdd1").Enabled Then Click(Find(Of Control)(frm, "btnSearch"))
        Find(Of ctrComboBox)(frm, "cboParticipantType").SelectedValue = CLng(type)
        Find(Of Control)(frm, "txtFirstName").Text = first
        Find(Of Control)(frm, "txtThirdname").Text = third
        Click(Find(Of Control)(frm, "btnSave"))
    End Sub

    ''' <summary>Chooses the party through the party lookup box (ctrUsersLookup) as a user does: its screen searched by type
    ''' and first name, the first row double-clicked.</summary>
    Public Sub ChooseParty(lookup As Control, type As Globals.ParticipantType, first As String)
        WhenShown(Of frmParticipants)(Sub(f)
                                          SearchParties(f, type, first)
                                          Dim grid = Find(Of DataGridView)(f, "dgvExecutionMethod")
                                          grid.CurrentCell = grid.Rows(0).Cells(0)
                                          Raise(grid, "OnDoubleClick", EventArgs.Empty)
                                      End Sub)
        ClickModal(Find(Of Control)(lookup, "btnOpen"))
    End Sub

    ''' <summary>The control of that name: a designer member of parent, else any control below it.</summary>
    Private Function Ctl(parent As Control, name As String) As Control
        Return If(Member(Of Control)(parent, name), Find(Of Control)(parent, name))
    End Function

    Public Function Text(parent As Control, name As String) As String
        Return Ctl(parent, name).Text
    End Function

    ''' <summary>Clicks the button in the holder (a CtrEditDeleteAdd or CtrSaveCancle bar) of parent.</summary>
    Public Sub ClickIn(parent As Control, holder As String, button As String)
        Click(Ctl(Ctl(parent, holder), button))
    End Sub

    ''' <summary>The control of that name anywhere on the form or control.</summary>
    Public Function Find(Of T As Control)(parent As Control, name As String) As T
        Return CType(parent.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>A designer member that is no control on the form (a menu item, a component), or a field, by its name; Nothing when there is none.</summary>
    Public Function Member(Of T)(owner As Object, name As String) As T
        Const all = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim p = owner.GetType().GetProperty(name, all)
        If p IsNot Nothing Then Return CType(p.GetValue(owner), T)
        Dim f = If(owner.GetType().GetField("_" & name, all), owner.GetType().GetField(name, all))
        Return If(f Is Nothing, Nothing, CType(f.GetValue(owner), T))
    End Function

    ''' <summary>Logs in through the start form as a user does (behind the licence check: the form is not shown) and returns it.</summary>
    Public Function LogIn(userLogin As String, password As String) As frmMain
        Dim frm As New frmMain
        Find(Of Control)(frm, "txtUserName").Text = userLogin
        Find(Of Control)(frm, "txtPassword").Text = password
        Click(Find(Of Control)(frm, "btnLogin"))
        Return frm
    End Function

    ''' <summary>Logs in (LogIn) and returns the main window it opens.</summary>
    Public Function OpenMainWindow(Optional userLogin As String = "admin", Optional password As String = "123") As MajorDashBoard
        LogIn(userLogin, password)
        Return Application.OpenForms.OfType(Of MajorDashBoard)().LastOrDefault()
    End Function
    Private failure As Exception

    ''' <summary>Runs act on the next T shown (a modal screen waiting for its user), then closes it if act did not;
    ''' a failure there is thrown again by Rethrow.</summary>
    Public Sub WhenShown(Of T As Form)(act As Action(Of T))
        Dim tmr As New Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 Dim frm = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
                                 If frm Is Nothing Then Return
                                 tmr.Dispose()
                                 Try
                                     act(frm)
                                 Catch ex As Exception
                                     If failure Is Nothing Then failure = ex
                                 End Try
                                 If Not frm.IsDisposed AndAlso frm.Visible Then frm.Close()
                                 ' A screen that refuses to close (frmCase asks for what a case lacks) is closed as its window goes.
                                 If Not frm.IsDisposed AndAlso frm.Visible Then frm.Dispose()
                             End Sub
        tmr.Start()
    End Sub

    Public Sub Rethrow()
        Dim ex = failure
        failure = Nothing
        If ex IsNot Nothing Then Throw New Exception("on the screen: " & ex.Message, ex)
    End Sub

    ''' <summary>Clicks ctrl, which opens a modal screen that WhenShown drives, then throws again what failed there.</summary>
    Public Sub ClickModal(ctrl As Control)
        Click(ctrl)
        Rethrow()
    End Sub

    ''' <summary>Runs open (which shows a T modally) and, while that T is shown, work on it; then throws again what failed there.</summary>
    Public Sub WhileOpen(Of T As Form)(open As Action, work As Action(Of T))
        WhenShown(work)
        open()
        Rethrow()
    End Sub

    ''' <summary>Clicks the main window's menu item, which opens a T (not modally), and gives the T.</summary>
    Public Function OpenFromMenu(Of T As Form)(dash As Form, item As String) As T
        Member(Of ToolStripMenuItem)(dash, item).PerformClick()
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    ''' <summary>Clicks the main window's menu item, which opens a T modally, and runs work on it while it is shown.</summary>
    Public Sub FromMenu(Of T As Form)(dash As Form, item As String, work As Action(Of T))
        WhileOpen(Sub() Member(Of ToolStripMenuItem)(dash, item).PerformClick(), work)
    End Sub
End Module

''' <summary>A test of the program's screens: it begins on the test database and closes the forms it left open.</summary>
Public MustInherit Class ScreenTest
    Implements IDisposable

    Public Sub New()
        UseTestDatabase()
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        CloseForms()
    End Sub
End Class
