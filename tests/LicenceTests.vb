Imports System.IO
Imports System.Windows.Forms
Imports Common
Imports Xunit

''' <summary>
''' The licence check at start-up: clsFeatures.CheckLicInformation reads Features.lic from the program's folder
''' (written here through the program's own SaveLicInfo) and answers with a message and IsAuth.
''' </summary>
Public Class LicenceTests
    Implements IDisposable

    Private ReadOnly objFeatures As New clsFeatures
    ''' <summary>Where SaveLicInfo and RetrieveLicInfo put the file: the program's startup folder.</summary>
    Private ReadOnly strLicFile As String = Application.StartupPath & "\Features.lic"

    Public Sub New()
        TestDb.UseTestDatabase()
        File.Delete(strLicFile)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        File.Delete(strLicFile)
    End Sub

    Private Shared Function Licence(remainDays As Double, Optional startDays As Integer = -30, Optional endDays As Integer = 100,
                                    Optional lastAccess As Date? = Nothing) As FeaturesData
        Return New FeaturesData With {.dtmStart = Date.Today.AddDays(startDays), .dtmEnd = Date.Today.AddDays(endDays),
            .dtmlastAccess = If(lastAccess, Date.Now.AddHours(-1)), .RemainDays = remainDays, .TotalDays = 365}
    End Function

    Private Function Check(lic As FeaturesData, ByRef isAuth As Boolean) As String
        objFeatures.SaveLicInfo(lic)
        Return objFeatures.CheckLicInformation(isAuth)
    End Function

    <Fact>
    Public Sub LicenceEndingWithinAWeekLetsTheUserInAndWarns()
        GlobalCls.LstLogStatusData = New SerializableList(Of TipsAdsData)
        Dim isAuth As Boolean = False
        Dim result = Check(Licence(5), isAuth)

        Assert.True(isAuth)
        Assert.Equal(" لقد تبقى لك 5 ايام لانتهاء فترة صلاحية البرنامج ", result)
        ' The same warning goes into the ticker.
        Assert.Equal(result, Assert.Single(GlobalCls.LstLogStatusData).strTADesc)

        Assert.Equal(" لقد تبقى لك 7 ايام لانتهاء فترة صلاحية البرنامج ", Check(Licence(7), isAuth))
        Assert.Equal("GoodLogin", Check(Licence(8), isAuth))
    End Sub

    <Fact>
    Public Sub ExpiredLicenceKeepsTheUserOut()
        Const expired As String = "لقد انتهت فترة صلاحية البرنامج, الرجاء شراء رخصة جديدة"
        Dim isAuth As Boolean = True
        ' No days left inside the licence period.
        Assert.Equal(expired, Check(Licence(0), isAuth))
        Assert.False(isAuth)

        ' The end date has passed, whatever the days left say.
        isAuth = True
        Assert.Equal(expired, Check(Licence(30, startDays:=-60, endDays:=-1), isAuth))
        Assert.False(isAuth)
    End Sub

    <Fact>
    Public Sub ClockSetBackKeepsTheUserOut()
        Dim isAuth As Boolean = True
        ' The clock reads earlier than the last time the program was used.
        Dim lastAccess As Date = Date.Now.AddDays(2)
        Dim result = Check(Licence(100, lastAccess:=lastAccess), isAuth)
        Assert.False(isAuth)
        Assert.Equal("Date had been changed manually Err(2000), Please return it to " & lastAccess, result)

        ' The clock reads before the licence began.
        isAuth = True
        result = Check(Licence(100, startDays:=5, endDays:=100), isAuth)
        Assert.False(isAuth)
        Assert.StartsWith("Date had been changed manually Err(5000)", result)
    End Sub
End Class
