Imports Common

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
                                          frm.Close()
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
End Module
