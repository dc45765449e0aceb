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
    ''' <summary>True: the boxes are answered Yes (a confirmation is agreed to); False: they are closed.</summary>
    Public AnswerYes As Boolean

    Public Sub AnswerMessageBoxes()
        If answerer IsNot Nothing Then Return
        answerer = New Timer With {.Interval = 200}
        AddHandler answerer.Tick, Sub()
                                      For Each frm In Application.OpenForms.OfType(Of frmMessageBox)().ToList()
                                          ShownMessages.Add(frm.Controls.Find("lblMessage", True)(0).Text)
                                          Console.Error.WriteLine("message box: " & ShownMessages.Last())
                                          If AnswerYes Then frm.DialogResult = DialogResult.Yes Else frm.Close()
                                      Next
                                  End Sub
        answerer.Start()
    End Sub

    Public Sub UseTestDatabase()
        AnswerMessageBoxes()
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
End Module
