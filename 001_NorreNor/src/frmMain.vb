Imports DAL

''' <summary>
''' The start form (MyApplication's main form) and the login form the old MDI shell calls Main.
''' Load reads the features and licence (Features.lic) and checks them; an unauthorised copy shows the
''' check's message and closes, which ends the program (ShutDownStyle AfterAllFormsClose). Otherwise the
''' user logs in here, and the main window, MajorDashBoard, opens in its place.
''' </summary>
Public Class frmMain

    Private Const strLoginRequired As String = "الرجاء إدخال اسم المستخدم و كلمة السر"
    Private Const strNotValid As String = "اسم المستخدم أو كلمة السر غير صحيحة"
    Private Const strAlreadyLogged As String = "هذا المستخدم قد دخل إلى البرنامج مسبقا"
    Private Const strMaxReached As String = "لقد وصلت إلى الحد الأعلى لعدد المستخدمين المسموح به في الرخصة"
    Private Const strNotActiveUser As String = "هذا المستخدم غير فعال"
    Private Const strErrorWhileLogin As String = "حدث خطأ أثناء الدخول إلى البرنامج"

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim objFeatures As New clsFeatures
        GlobalCls.objLicenseAndFearturs = objFeatures.RetrieveLicInfo()
        Dim strResult As String = objFeatures.CheckLicInformation(GlobalCls.Autherized)
        If Not GlobalCls.Autherized Then
            MessageShowCls.ShowError(strResult)
            Me.Close()
        ElseIf strResult <> "GoodLogin" Then
            MessageShowCls.ShowInfo(strResult)
        End If
    End Sub

    Private Sub btnLogin_Click(sender As Object, e As EventArgs) Handles btnLogin.Click
        If txtUserName.Text.Trim() = "" OrElse txtPassword.Text = "" Then
            MessageShowCls.ShowWarrning(strLoginRequired)
            Exit Sub
        End If

        Dim lstLogin = UsersCls.Sql_Users_Login(New UserData With {.strUserLogin = txtUserName.Text.Trim(), .strUserPassword = txtPassword.Text,
            .intMaxUsers = GlobalCls.objLicenseAndFearturs.MaxUsersAllowed, .strDataBaseName = GlobalCls.objLicenseAndFearturs.myDataBaseName})
        If lstLogin Is Nothing OrElse lstLogin.Count = 0 Then
            MessageShowCls.ShowError(strErrorWhileLogin)
            Exit Sub
        End If
        Select Case CType(lstLogin(0).intRoleCode, LoginType)
            Case LoginType.NotValid
                MessageShowCls.ShowError(strNotValid)
                Exit Sub
            Case LoginType.AlreadyLogged
                MessageShowCls.ShowError(strAlreadyLogged)
                Exit Sub
            Case LoginType.MaxReached
                MessageShowCls.ShowError(strMaxReached)
                Exit Sub
            Case LoginType.notActiveUser
                MessageShowCls.ShowError(strNotActiveUser)
                Exit Sub
            Case LoginType.ErrorHappenWhilelogin
                MessageShowCls.ShowError(strErrorWhileLogin)
                Exit Sub
        End Select

        GlobalCls.lstLoginInfo = lstLogin
        GlobalCls.lstSecurityInfo = UserSecurityCls.Sql_UsersSecurity_Get_ByGroup(GlobalCls.lstLoginInfo(0).intGroupCode)
        GlobalCls.EnumLoginType = CType(GlobalCls.lstLoginInfo(0).intRoleCode, LoginType)
        GlobalCls.dtmDateWhenEnterSystem = Date.Now()
        GlobalCls.LstOfficeInfo = OfficeCls.Sql_Office_Trans(New OfficeData With {.strOpr = "Select"})

        MajorDashBoard.Show()
        Me.Close()
    End Sub
End Class
