Imports System.Management

''' <summary>
''' Keeps license and failed-task data in files in the application's startup folder, and checks the
''' stored license against this machine and the current date. CheckLicInformation reads the license
''' through RetrieveLicInfo and compares it with GetComputerID.
''' </summary>
Public Class clsFeatures
    ''' <summary>
    ''' Holds the FeaturesData most recently deserialized by RetrieveLicInfo or RetrieveFaildInfo.
    ''' </summary>
    Private objmyLicInfo As FeaturesData
    Private objLicChecker As FeaturesData
    Private objmyFaildData As FailedTaskData
    ''' <summary>
    ''' Writes the given failed-task record to FailData.xml in the startup folder through
    ''' FileSerializer.
    ''' </summary>
    Public Sub SaveFaildTasks(ByVal objlicInfo As FailedTaskData)
        Dim strFilePath As String = Application.StartupPath & "\FailData.xml"


        FileSerializer.Serialize_FaildTask(strFilePath, objlicInfo)
    End Sub

    ''' <summary>
    ''' Any exception while reading makes the function return Nothing instead of throwing, so
    ''' callers must check for Nothing.
    ''' </summary>
    Public Function RetrieveFaildInfo() As FailedTaskData
        Try
            Dim strFilePath_2 As String = Application.StartupPath & "\FailData.xml"

            objmyFaildData = New FailedTaskData
            objmyLicInfo = FileSerializer.DeserializeFeatures(strFilePath_2)
            Return objmyFaildData

        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Only Features.lic is written here; the second path is built but not passed to
    ''' FileSerializer.
    ''' </summary>
    Public Sub SaveLicInfo(ByVal objlicInfo As FeaturesData)
        Dim strApppath As String = Application.StartupPath
        Dim strFilePath As String = strApppath & "\Features.lic"
        Dim strFilePath_2 As String = strApppath & "\Features2.lic"


        FileSerializer.SerializeFeatures(strFilePath, objlicInfo)
    End Sub

    ''' <summary>
    ''' Deserializes Features.lic from the startup folder and caches the result in objmyLicInfo. A
    ''' missing or unreadable file gives Nothing rather than an exception.
    ''' </summary>
    Public Function RetrieveLicInfo() As FeaturesData
        Try
            Dim strApppath As String = Application.StartupPath
            Dim strFilePath As String = strApppath & "\Features.lic"
            Dim strFilePath_2 As String = strApppath & "\Features2.lic"

            objmyLicInfo = New FeaturesData
            objmyLicInfo = FileSerializer.DeserializeFeatures(strFilePath)
            Return objmyLicInfo

        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Builds a numeric machine fingerprint. It adds the hash of each processor's ProcessorID and
    ''' then the hash of the computer name into a Long. Addition does not depend on order, so the
    ''' enumeration order of processors does not change the result.
    ''' </summary>
    Public Shared Function GetComputerID() As Long
        Dim strID As Long
        Dim oMOS As New ManagementObjectSearcher("Select * From Win32_Processor")
        Dim oMOC As ManagementObjectCollection = oMOS.Get
        For Each oMO As ManagementObject In oMOC
            strID += oMO("ProcessorID").GetHashCode
        Next
        strID += My.Computer.Name.GetHashCode
        Return strID
    End Function
    ''' <summary>
    ''' Returns a status text and reports through IsAuth whether the app may run. "GoodLogin" means
    ''' more than seven days remain; any other text is a message meant for the user.
    ''' </summary>
    Public Function CheckLicInformation(ByRef IsAuth As Boolean) As String
        objLicChecker = New FeaturesData
        Dim result As String
        Try


            objLicChecker = RetrieveLicInfo()
            ' The machine binding is enforced only when the global FOnlineDB flag is 1; the
            ' fingerprint is compared as text with the stored MachineCode.
            If objLicenseAndFearturs.FOnlineDB = 1 Then
                If CStr(GetComputerID()) <> objLicChecker.MachineCode Then
                    ShowInfo("You had un-licnese Copy, the application will shutdown")
                    IsAuth = False
                    Autherized = False
                End If

            End If


            ' The license is valid only if today falls between dtmStart and dtmEnd inclusive. A
            ' current time earlier than the last recorded access is treated as a clock moved
            ' backwards.
            If Date.Today >= objLicChecker.dtmStart AndAlso Date.Today <= objLicChecker.dtmEnd Then
                If Date.Now >= objLicChecker.dtmlastAccess Then
                    ' RemainDays falls into three cases: zero or less means expired, more than 7
                    ' means a normal login, and 1 to 7 means authorized with a warning. For
                    ' example, with 5 days the user is allowed in and sees the 5-day message.
                    If objLicChecker.RemainDays <= 0 Then
                        IsAuth = False
                        result = "لقد انتهت فترة صلاحية البرنامج, الرجاء شراء رخصة جديدة"
                        Return result
                    ElseIf objLicChecker.RemainDays > 7 Then
                        IsAuth = True
                        result = "GoodLogin"
                        Return result
                    Else
                        IsAuth = True
                        Dim objTips As New TipsAdsData
                        ' The status list is capped at ten entries. When it is full, the item at
                        ' index 9 is removed and no new warning is added. Otherwise the warning is
                        ' appended with code Count+1, so three existing entries give code 4.
                        If LstLogStatusData.Count = 10 Then
                            LstLogStatusData.RemoveAt(9)
                        Else
                            objTips.intTACode = LstLogStatusData.Count + 1
                            objTips.strTAName = ""
                            objTips.strTADesc = " لقد تبقى لك " & objLicChecker.RemainDays & " ايام لانتهاء فترة صلاحية البرنامج "
                            LstLogStatusData.Add(objTips)
                        End If
                        result = " لقد تبقى لك " & objLicChecker.RemainDays & " ايام لانتهاء فترة صلاحية البرنامج "
                        Return result

                    End If
                Else
                    IsAuth = False
                    result = "Date had been changed manually Err(2000), Please return it to " & objLicChecker.dtmlastAccess
                    Return result
                End If
            Else
                ' Outside the window there are two cases: a date past dtmEnd is expiry, and a date
                ' before dtmStart is reported as a manual clock change.
                If Date.Today > objLicChecker.dtmEnd Then
                    IsAuth = False
                    result = "لقد انتهت فترة صلاحية البرنامج, الرجاء شراء رخصة جديدة"
                    Return result
                Else
                    IsAuth = False
                    result = "Date had been changed manually Err(5000), Please return it to " & objLicChecker.dtmlastAccess
                    Return result
                End If
            End If
        Catch ex As Exception
            ' Errors here, including a Nothing result from RetrieveLicInfo, are logged and their
            ' message is returned, and IsAuth keeps the value the caller passed in.
            WriteError(ex)
            Return ex.Message
        End Try
    End Function
End Class

''' <summary>
''' Serializable record of one task run, holding its success flag, folder and optional related code
''' and category; it is persisted by SaveFaildTasks.
''' </summary>
<Serializable()> Public Class FailedTaskData
    Public Sub New()
        ' Assigning Nothing to a Guid sets it to Guid.Empty.
        TaskCode = Nothing
    End Sub
    Private _TaskCode As Guid
    Private _TaskName As String
    Private _Is_Success As Boolean
    Private _FolderPath As String
    ''' <summary>
    ''' Nullable, so "no related item" can be told apart from the value zero.
    ''' </summary>
    Private _RelatedCode As Nullable(Of Long)
    Private _RelatedCategory As Nullable(Of Long)
    Private _enmTaskCollection_Galrenia As Globals.TaskCollection_Galrenia
    Public Property enmTaskCollection_Galrenia() As Globals.TaskCollection_Galrenia
        Get
            Return _enmTaskCollection_Galrenia
        End Get
        Set(value As Globals.TaskCollection_Galrenia)
            _enmTaskCollection_Galrenia = value
        End Set
    End Property

    Public Property FolderPath() As String
        Get
            Return _FolderPath
        End Get
        Set(value As String)
            _FolderPath = value
        End Set
    End Property

    Public Property RelatedCode() As Nullable(Of Long)
        Get
            Return _RelatedCode
        End Get
        Set(value As Nullable(Of Long))
            _RelatedCode = value
        End Set
    End Property

    Public Property RelatedCategory() As Nullable(Of Long)
        Get
            Return _RelatedCategory
        End Get
        Set(value As Nullable(Of Long))
            _RelatedCategory = value
        End Set
    End Property

    Public Property Is_Success() As Boolean
        Get
            Return _Is_Success
        End Get
        Set(value As Boolean)
            _Is_Success = value
        End Set
    End Property

    Public Property TaskCode() As Guid
        Get
            Return _TaskCode
        End Get
        Set(value As Guid)
            _TaskCode = value
        End Set
    End Property
    Public Property TaskName() As String
        Get
            Return _TaskName
        End Get
        Set(value As String)
            _TaskName = value
        End Set
    End Property

End Class
