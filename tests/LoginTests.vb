Imports Common
Imports DAL
Imports Xunit

''' <summary>
''' Logging in and out through UsersCls as the start does and as MyApplication.ShutDownMGT logs off.
''' </summary>
Public Class LoginTests

    Private Shared Function Login(userLogin As String, password As String, Optional maxUsers As Long? = Nothing) As UserData
        Dim lst = UsersCls.Sql_Users_Login(New UserData With {.strUserLogin = userLogin, .strUserPassword = password, .intMaxUsers = maxUsers})
        Assert.NotNull(lst)
        Return Assert.Single(lst)
    End Function

    Private Shared Function AddUser(login As String, password As String, active As Long) As String
        Dim lst = UsersCls.Sql_Users_Trans(New UserData With {.strOpr = "Add", .strUserLogin = login, .strUserName = login,
            .strUserPassword = password, .intActive = active, .intRoleCode = Globals.LoginType.NormalUser, .intGroupCode = 1,
            .intCreatedBy = 1, .intLastUpdatedBy = 1})
        Assert.NotNull(lst)
        Return lst(0).strError
    End Function

    <Fact>
    Public Sub AddedUserLogsInAndItsLoginNameCannotBeTakenAgain()
        TestDb.UseTestDatabase()
        Dim name = TestDb.Unique("user")
        Assert.Equal("-100", AddUser(name, "pw1", 1))
        Assert.Equal("-1000", AddUser(name, "other", 1))

        Dim user = Login(name, "pw1")
        Assert.Equal(CLng(Globals.LoginType.NormalUser), user.intRoleCode.Value)
        Assert.Equal(name, user.strUserName)
        Assert.Contains(UsersCls.Sql_Users_GetAll(), Function(u) u.strUserLogin = name)
        Assert.Contains(UsersCls.Sql_Users_Lookup(New LookupData With {.strOpr = "lookup"}), Function(l) l.strUserName = name)
    End Sub

    <Fact>
    Public Sub InactiveUserCannotLogIn()
        TestDb.UseTestDatabase()
        Dim name = TestDb.Unique("idle")
        Assert.Equal("-100", AddUser(name, "pw", 0))
        Assert.Equal(CLng(Globals.LoginType.notActiveUser), Login(name, "pw").intRoleCode.Value)
        Assert.DoesNotContain(UsersCls.Sql_Users_Lookup(New LookupData With {.strOpr = "lookup"}), Function(l) l.strUserName = name)
    End Sub

    <Fact>
    Public Sub MaxUsersReachedWhileOthersAreLoggedIn()
        TestDb.UseTestDatabase()
        Login("admin", "123")
        Dim name = TestDb.Unique("late")
        AddUser(name, "pw", 1)
        Assert.Equal(CLng(Globals.LoginType.MaxReached), Login(name, "pw", 1).intRoleCode.Value)
        Assert.Equal(CLng(Globals.LoginType.NormalUser), Login(name, "pw", 1000).intRoleCode.Value)
    End Sub

    <Fact>
    Public Sub LogOffIsRecorded()
        TestDb.UseTestDatabase()
        Dim name = TestDb.Unique("leaver")
        AddUser(name, "pw", 1)
        Dim user = Login(name, "pw")
        user.strOpr = "LogOff"
        user.dtm_LastTimeAccess = Date.Now
        Assert.Equal("-200", UsersCls.Sql_Users_Trans(user)(0).strError)

        Dim log = LogCls.Sql_LOG_Search(New LogData With {.strOpr = "Search", .intCreatedBy = user.intUserCode,
                                                          .dtmFromDate = Date.Today, .dtmToDate = Date.Today})
        Assert.Equal({"LogOff", "LogIn"}, log.Select(Function(l) l.strPageName).ToArray())
    End Sub
End Class
