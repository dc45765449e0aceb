' Ties the application's lifetime events to login and license bookkeeping held in
' Common.GlobalCls. Startup clears the registered and authorized flags. A normal shutdown and an
' unhandled exception both run ShutDownMGT. That method records a LogOff for the first login entry
' through the data layer. For unregistered installs it then revokes authorization when the
' session's entry time fails date checks against the clock and the stored last access. Only a
' session that is still authorized writes the current time back as the license's last access.
Imports System.Globalization
Imports Common

Namespace My
    Partial Friend Class MyApplication
        Private WithEvents tf As Form
        Dim splash As New splashWaitting()

        Protected Overrides Function OnInitialize(ByVal commandLineArgs As System.Collections.ObjectModel.ReadOnlyCollection(Of String)) As Boolean

            ' Set up the minimum time used to display the splash screen
            MinimumSplashScreenDisplayTime = 3000 ' 3 seconds (3000ms)

            ' Returning the base result keeps the framework's startup sequence, including the
            ' splash screen timing set above.
            Return MyBase.OnInitialize(commandLineArgs)
        End Function

        Protected Overrides Sub OnStartupNextInstance(ByVal eventArgs As Microsoft.VisualBasic.ApplicationServices.StartupNextInstanceEventArgs)
            MyBase.OnStartupNextInstance(eventArgs)
        End Sub

        Private Sub tf_Activated(sender As Object, e As EventArgs) Handles tf.Activated

        End Sub

        Private Sub MyApplication_Shutdown(sender As Object, e As EventArgs) Handles Me.Shutdown
            ShutDownMGT()
        End Sub

        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            ' Both flags start False on each launch, so ShutDownMGT treats the session as
            ' unregistered and unauthorized unless they are set during the run.
            Common.GlobalCls.registered = False
            Common.GlobalCls.Autherized = False
        End Sub

        Private Sub MyApplication_UnhandledException(sender As Object, e As ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            ' ShutDownMGT catches its own exceptions, so the original exception is still written
            ' afterwards.
            ShutDownMGT()
            Common.ErrorHandlercls.WriteError(e.Exception)
        End Sub

        Private Sub Application_Idle(sender As Object, e As EventArgs)

        End Sub

        Private Sub tf_Load(sender As Object, e As EventArgs) Handles tf.Load

        End Sub
        Private Sub tf_Shown(sender As Object, e As EventArgs) Handles tf.Shown

        End Sub
        Private Sub ShutDownMGT()
            Try
                ' Only the first login entry is logged off, and a user code of -1 skips the
                ' database call.
                If (Common.GlobalCls.lstLoginInfo IsNot Nothing AndAlso Common.GlobalCls.lstLoginInfo.Count > 0) Then
                    If (Common.GlobalCls.lstLoginInfo(0).intUserCode <> -1) Then
                        Common.GlobalCls.lstLoginInfo(0).strOpr = "LogOff"
                        Common.GlobalCls.lstLoginInfo(0).dtm_LastTimeAccess = Date.Now
                        DAL.UsersCls.Sql_Users_Trans(Common.GlobalCls.lstLoginInfo(0))
                    End If
                End If

                Dim objClsFeatures As New Common.clsFeatures
                If (Not Common.GlobalCls.registered) Then
                    ' With no recorded entry time, authorization is left as it stands.
                    If (Not GlobalCls.dtmDateWhenEnterSystem Is Nothing) Then
                        ' An entry time on an earlier calendar day than today revokes
                        ' authorization outright.
                        If (GlobalCls.dtmDateWhenEnterSystem.Value.Date = Date.Now.Date) Then
                            If (Not Date.Now >= GlobalCls.dtmDateWhenEnterSystem) Then
                                GlobalCls.Autherized = False
                            End If
                            ' An entry time earlier than the saved last access also revokes it;
                            ' registered installs skip these checks entirely.
                            If (GlobalCls.dtmDateWhenEnterSystem < GlobalCls.objLicenseAndFearturs.dtmlastAccess) Then
                                GlobalCls.Autherized = False
                            End If
                        Else
                            GlobalCls.Autherized = False
                        End If
                    End If
                End If


                If (GlobalCls.Autherized) Then
                    If (Not GlobalCls.dtmDateWhenEnterSystem Is Nothing) Then
                        ' An entry time later than now leaves the stored last access unchanged.
                        If (GlobalCls.dtmDateWhenEnterSystem <= Date.Now) Then
                            GlobalCls.objLicenseAndFearturs.dtmlastAccess = Date.Now
                            objClsFeatures.SaveLicInfo(GlobalCls.objLicenseAndFearturs)
                        End If
                    End If
                End If
            Catch ex As Exception
                Common.ErrorHandlercls.WriteError(ex)
            End Try
        End Sub
        Private Sub tf_Closed(sender As Object, e As EventArgs) Handles tf.Closed

        End Sub
        Private Sub CustomeCUlture()

            ' Replaces the thread's culture with en-US using slash-separated, year-first dates and
            ' 12-hour times with an AM/PM designator.
            Dim newCulture As CultureInfo = New CultureInfo("en-US")
            Dim usDTFI As DateTimeFormatInfo = New DateTimeFormatInfo()
            usDTFI.DateSeparator = "/"
            usDTFI.LongDatePattern = "yyyy/MMM/dd"
            usDTFI.ShortDatePattern = "yyyy/MM/dd"
            usDTFI.LongTimePattern = "hh:mm:ss tt"
            usDTFI.ShortTimePattern = "hh:mm tt"
            newCulture.DateTimeFormat = usDTFI
            System.Threading.Thread.CurrentThread.CurrentCulture = newCulture
            System.Threading.Thread.CurrentThread.CurrentUICulture = newCulture

        End Sub

    End Class
End Namespace
