Imports Common.FileSerializer
Imports System.Management
Imports System.Windows.Forms

Public Class LicBizcls

    Dim objmyLicInfo As LicInfo
    Dim objLicChecker As LicInfo
    ''' <summary>
    ''' Saves to App.lic beside the executable, the same path RetrieveLicInfo reads.
    ''' </summary>
    Sub SaveLicInfo(ByVal objlicInfo As LicInfo)
        Dim strFullPath As String
        strFullPath = (Application.StartupPath + "\App.lic")
        Serialize(strFullPath, objlicInfo)
    End Sub

    ''' <summary>
    ''' Any exception, such as a missing file, gives Nothing. A serialization error is already
    ''' handled inside Deserialize, which returns an empty LicInfo instead.
    ''' </summary>
    Function RetrieveLicInfo() As LicInfo
        Try
            Dim strFullPath As String
            strFullPath = Application.StartupPath + "\App.lic"
            objmyLicInfo = New LicInfo
            objmyLicInfo = Deserialize(strFullPath)
            Return objmyLicInfo
        Catch ex As Exception
            Return Nothing
        End Try

    End Function

    'return msg 
    Function CheckLicInformation(ByRef IsAuth As Boolean) As String
        objLicChecker = New LicInfo
        Try

            objLicChecker = Me.RetrieveLicInfo

            If (System.DateTime.Today >= objLicChecker.dtmEff) AndAlso (System.DateTime.Today <= objLicChecker.dtmExp) Then
                If (System.DateTime.Now >= objLicChecker.dtmLastSignIn) Then
                    If objLicChecker.intDaysLeft.Value <= 0 Then
                        IsAuth = False
                        Return "لقد انتهت فترة صلاحية البرنامج, الرجاء شراء رخصة جديدة"
                    ElseIf objLicChecker.intDaysLeft.Value > 7 Then
                        IsAuth = True
                        Return "GoodLogin"
                    Else
                        IsAuth = True
                        ' Create Ad into cache list
                        Dim TipsAds As New TipsAdsData
                        ' When the tip list holds 10 entries, the last one is removed and no tip
                        ' is added this call. Otherwise the new tip gets the code Count+1, for
                        ' example 5 when 4 entries exist.
                        If GlobalCls.LstLogStatusData.Count = 10 Then
                            GlobalCls.LstLogStatusData.RemoveAt(9)
                        Else
                            TipsAds.intTACode = GlobalCls.LstLogStatusData.Count + 1
                            TipsAds.strTAName = ""
                            TipsAds.strTADesc = " لقد تبقى لك " & objLicChecker.intDaysLeft.Value & " ايام لانتهاء فترة صلاحية البرنامج "
                            GlobalCls.LstLogStatusData.Add(TipsAds)
                        End If
                        Return " لقد تبقى لك " & objLicChecker.intDaysLeft.Value & " ايام لانتهاء فترة صلاحية البرنامج "
                    End If
                Else
                    IsAuth = False
                    Return "Date had been changed manually Err(2000), Please return it to " & objLicChecker.dtmLastSignIn.Value
                End If


            ElseIf System.DateTime.Today > objLicChecker.dtmExp Then
                IsAuth = False
                Return "لقد انتهت فترة صلاحية البرنامج, الرجاء شراء رخصة جديدة"
            Else
                IsAuth = False
                Return "Date had been changed manually Err(5000), Please return it to " & objLicChecker.dtmLastSignIn.Value
            End If
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            Return ex.Message
        End Try
    End Function

    Function GetMachinCode() As String
        GetMachinCode = MyMachine.MyMachineInfo.Value
    End Function

End Class
