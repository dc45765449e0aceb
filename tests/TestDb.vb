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

    Public Sub UseTestDatabase()
        GlobalCls.objLicenseAndFearturs = New FeaturesData With {.ConnString = ConnString, .myDataBaseName = "norrenor", .MaxUsersAllowed = "50"}
    End Sub

    ''' <summary>A name no earlier run has used, so tests can run again on the same database.</summary>
    Public Function Unique(prefix As String) As String
        Return prefix & "_" & Guid.NewGuid().ToString("N").Substring(0, 10)
    End Function
End Module
