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
    <ThreadStatic> Private answerer As Timer

    Public Sub AnswerMessageBoxes()
        If answerer IsNot Nothing Then Return
        answerer = New Timer With {.Interval = 200}
        AddHandler answerer.Tick, Sub()
                                      For Each frm In Application.OpenForms.OfType(Of frmMessageBox)().ToList()
                                          ShownMessages.Add(frm.Controls.Find("lblMessage", True)(0).Text)
                                          Console.Error.WriteLine("message box: " & ShownMessages.Last())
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
        failure = Nothing
        GlobalCls.objLicenseAndFearturs = New FeaturesData With {.ConnString = ConnString, .myDataBaseName = "norrenor", .MaxUsersAllowed = "50"}
    End Sub

    ''' <summary>A name no earlier run has used, so tests can run again on the same database.</summary>
    Public Function Unique(prefix As String) As String
        Return prefix & "_" & Guid.NewGuid().ToString("N").Substring(0, 10)
    End Function
    ''' <summary>Raises a control's Click as a user's click does (PerformClick clicks only a button on a shown form).</summary>
    Public Sub Click(ctrl As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(ctrl, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ''' <summary>The control of that name anywhere on the form or control.</summary>
    Public Function Find(Of T As Control)(parent As Control, name As String) As T
        Return CType(parent.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>A designer member that is no control on the form (a menu item, a component) by its name.</summary>
    Public Function Member(Of T)(owner As Object, name As String) As T
        Const all = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim p = owner.GetType().GetProperty(name, all)
        Return CType(If(p IsNot Nothing, p.GetValue(owner), owner.GetType().GetField("_" & name, all).GetValue(owner)), T)
    End Function

    ''' <summary>Logs in through the start form as a user does (behind the licence check) and returns the main window it opens.</summary>
    Public Function OpenMainWindow(Optional userLogin As String = "admin", Optional password As String = "123") As MajorDashBoard
        Dim frm As New frmMain
        frm.Controls.Find("txtUserName", True)(0).Text = userLogin
        frm.Controls.Find("txtPassword", True)(0).Text = password
        Click(frm.Controls.Find("btnLogin", True)(0))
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
End Module
