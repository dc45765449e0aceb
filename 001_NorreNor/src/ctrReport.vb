' Hosts a report viewer and acts as a launcher for lookup screens. Assigning ScreenLookupType runs
' setScreenOpenerLogicalName at once. That method either opens the matching lookup form modally
' or, when a flag in Common.GlobalCls shows the screen is already open, offers to close it. Some
' branches copy the dialog's results back into lstBaseData, lstBaseDataTwo or MyObjData. The two
' closing events then pass those results to the host. LookupEnum.Cases opens no form and binds
' lstBaseData to the report viewer instead.
Imports Microsoft.Reporting.WinForms

Public Class ctrReport

    ''' <summary>
    ''' Raised only from btnOpen_Click, with the original sender and event arguments passed through
    ''' unchanged.
    ''' </summary>
    Public Event btnOpenFrom(sender As Object, e As EventArgs)
    ''' <summary>
    ''' Carries lstBaseDataTwo. Only the Appearance branch fills that property, so after other
    ''' lookups it still holds whatever was there before.
    ''' </summary>
    Public Event ShowDailogClosed_List_Two(objlstDataTwo As Object)
    ''' <summary>
    ''' Raised after every dispatch that does not exit early. This includes enum values with no
    ''' branch, so the arguments may be exactly what they were before the call.
    ''' </summary>
    Public Event ShowDailogClosed(iLookupEnum As LookupEnum, ObjSendBaseData As Common.BaseData, objlstData As Object)

    ''' <summary>
    ''' Only Participant, FTLocations, CourtsType, CaseClass, Appearance, CaseStatus, RegistryBook,
    ''' Judges, CaseType, Users, Alerts, PartyType and Cases have a branch. Any other value, NONE
    ''' included, goes straight to the two events.
    ''' </summary>
    Enum LookupEnum
        NONE = -1
        FTDepartmentNameByFTCourtCode = 0
        FTDepartmentWithTypeByFtCourtCode = 1
        Nationalities = 2
        FTLocations = 3
        CJudges = 4
        CourtsType = 5
        courtTypeALLData = 6
        RegistryBook = 7
        CaseStatus = 8
        PartyType = 9
        Participant = 10
        CaseClass = 11
        Appearance = 12
        Judges = 13
        Users = 14
        UsersRoles = 15
        CaseType = 16
        Alerts = 17
        Cases = 18
        Hearing = 19
        CaseDetail = 20
        HearingSearch = 21
        ClientInfo = 22
        ClientCustomHearing = 23
        CaseBasicAndExpenss = 24
        CustomBasicAndExpenss = 25
        ParticipantType = 26
        UsersAll = 27
        OfficeExpenss = 28
        Departments = 29
        CaseProcedure = 30
        GovProc = 31
        CaseMoneyByParty = 32
        Rates = 33
        CompanyType = 34
        CompanyType2 = 35
        CompanyEstablish = 36
        CompanyStatus = 37
        CompanyComm = 38
        CompanyMGT = 39
        NoneCaseProc = 40
        NoneCaseProcSearch = 41
        xCompany = 42
        CompanyManagerTitle = 43
        Invoice = 44
        InvoiceBond = 45
        InvoiceCollect = 46
    End Enum
    Public MainCourt As frmMain

    ''' <summary>
    ''' Each form field is replaced by a new instance when its branch opens the screen. It keeps
    ''' pointing at that instance after the modal dialog closes, so its properties can still be read
    ''' afterwards.
    ''' </summary>
    Public ClocationForm As frmSearchContracts
    Public AlertForm As frmAllAlerts
    Public CTypeForm As frmCType
    Public JudgesForm As frmJudges
    Public frmCClass As frmCClassification
    Public CaseClassForm As frmCaseClass
    Public AgencyForm As frmRegBook
    Public AppearanceForm As frmAppearance
    Public ParticipantForm As frmParticipants
    Public CaseStatusForm As frmCaseStatus
    Public Regbookform As frmRegBook
    Public JudgeForm As frmJudges
    Public CaseTypeForm As frmCaseType
    Public UsersForm As frmUsers
    Public PartyTypeForm As frmPartyType

    ''' <summary>
    ''' Defaults to NONE, so a new control reports NONE until a lookup has been requested.
    ''' </summary>
    Private _ScreenLookupType As LookupEnum = LookupEnum.NONE
    Private _strButtonText As String

    ''' <summary>
    ''' Every assignment, even of the same value, runs a full dispatch before the setter returns: a
    ''' possible modal dialog and both events. The inputs intRegBook, intLocation, intCourtType,
    ''' MyObjData and lstBaseData must be set before this property, because they are read during
    ''' that dispatch.
    ''' </summary>
    Property ScreenLookupType() As LookupEnum
        Get
            Return _ScreenLookupType
        End Get
        Set(ByVal value As LookupEnum)
            _ScreenLookupType = value
            ' The field is stored first because setScreenOpenerLogicalName switches on
            ' ScreenLookupType, not on its parameter. Swapping these two lines would make it
            ' dispatch on the previous value.
            setScreenOpenerLogicalName(value)
        End Set
    End Property

    ''' <summary>
    ''' Used both ways. Participant passes it into the form, and several branches overwrite it with
    ''' the form's objlstData after the dialog closes. For Cases it is the report's data source.
    ''' </summary>
    Property lstBaseData As Object
    Property lstBaseDataTwo As Object
    Private _objBaseData As Common.BaseData
    ''' <summary>
    ''' The selected record. Only the Participant branch sends it to a form and reads it back. Every
    ''' other branch passes it to ShowDailogClosed unchanged.
    ''' </summary>
    Property MyObjData() As Common.BaseData
        Get
            Return _objBaseData
        End Get
        Set(ByVal value As Common.BaseData)
            _objBaseData = value
        End Set
    End Property
    ''' <summary>
    ''' Nullable filters handed to some lookup forms. intRegBook becomes frmCaseClass.intCourtType.
    ''' intCourtType and intLocation become intCourtID and intLocationID on frmAppearance and
    ''' frmJudges.
    ''' </summary>
    Property intRegBook As Long?
    Property intLocation As Long?
    Property intCourtType As Long?
    ''' <summary>
    ''' Each branch follows one pattern. If the screen's global flag is False, it sets the flag,
    ''' creates the form, sets BlnIsLookUp to True, applies any filters and shows the form modally
    ''' with this control as owner. Otherwise it asks whether to close the open instance of that
    ''' screen.
    ''' </summary>
    Private Sub setScreenOpenerLogicalName(ByVal iLookupEnum As LookupEnum)
        Select Case ScreenLookupType
            Case LookupEnum.Participant
                ' Reads entry 0 of lstSecurityInfo, so that list needs at least one element here.
                ' Exit Sub skips the events at the end, so the host gets no ShowDailogClosed when
                ' access is refused.
                If Common.GlobalCls.lstSecurityInfo(0).intPartyAccess = False Then
                    MessageShowCls.ShowError(Dalvatra.NoPrivileges)
                    Exit Sub
                Else
                    If Common.GlobalCls.IsOpenParticipant = False Then
                        Common.GlobalCls.IsOpenParticipant = True
                        ParticipantForm = New frmParticipants
                        ParticipantForm.BlnIsLookUp = True
                        ParticipantForm.objSelectedBaseData = Me.MyObjData
                        ParticipantForm.objlstData = Me.lstBaseData
                        ' ShowDialog blocks until the participant form closes. That is why the
                        ' next two lines read back the values the user left on the form.
                        ParticipantForm.ShowDialog(Me)
                        Me.MyObjData = ParticipantForm.objSelectedBaseData
                        Me.lstBaseData = ParticipantForm.objlstData
                    Else
                        ' ToList takes a snapshot because closing a form removes it from
                        ' Application.OpenForms. Changing that collection while enumerating it
                        ' directly would throw.
                        For Each CForm As Form In Application.OpenForms.Cast(Of Form).ToList()
                            If CForm.Name = "frmParticipants" Then
                                ' The prompt joins a screen-specific caption with
                                ' Dalvatra.ClosingForm. Only a Yes answer closes the form; after
                                ' either answer the events below still fire with the unchanged
                                ' data.
                                If MessageShowCls.ShowDialog(" شاشة المشاركين" & Dalvatra.ClosingForm, "") = DialogResult.Yes Then
                                    CForm.Close()
                                End If
                            End If
                        Next
                    End If
                End If

            ' Nothing is copied back from this form, so lstBaseData and MyObjData reach the events
            ' unchanged.
            Case LookupEnum.FTLocations
                If Common.GlobalCls.IsOpenClocation = False Then
                    Common.GlobalCls.IsOpenClocation = True
                    ClocationForm = New frmSearchContracts
                    ClocationForm.BlnIsLookUp = True
                    ClocationForm.ShowDialog(Me)
                Else
                    For Each CForm As Form In Application.OpenForms.Cast(Of Form).ToList()
                        ' Open forms are matched by their Name property against a literal. Only a
                        ' form whose Name equals this text exactly is offered for closing.
                        If CForm.Name = "frmClocations" Then
                            If MessageShowCls.ShowDialog(" شاشة مواقع المحاكم" & Dalvatra.ClosingForm, "") = DialogResult.Yes Then
                                CForm.Close()
                            End If
                        End If
                    Next
                End If

            Case LookupEnum.CourtsType
                If Common.GlobalCls.IsOpenCType = False Then
                    Common.GlobalCls.IsOpenCType = True
                    CTypeForm = New frmCType
                    CTypeForm.BlnIsLookUp = True
                    CTypeForm.ShowDialog(Me)
                Else
                    For Each CForm As Form In Application.OpenForms.Cast(Of Form).ToList()
                        If CForm.Name = "frmCType" Then
                            If MessageShowCls.ShowDialog(" شاشة أنواع المحاكم" & Dalvatra.ClosingForm, "") = DialogResult.Yes Then
                                CForm.Close()
                            End If
                        End If
                    Next
                End If


            ' Hands intRegBook to the form as its intCourtType filter. After the dialog it
            ' replaces lstBaseData with the form's objlstData.
            Case LookupEnum.CaseClass

                If Common.GlobalCls.IsOpenCClass = False Then
                    Common.GlobalCls.IsOpenCClass = True
                    Me.CaseClassForm = New frmCaseClass
                    Me.CaseClassForm.BlnIsLookUp = True
                    Me.CaseClassForm.intCourtType = Me.intRegBook
                    Me.CaseClassForm.ShowDialog(Me)
                    Me.lstBaseData = Me.CaseClassForm.objlstData
                Else
                    For Each CForm As Form In Application.OpenForms.Cast(Of Form).ToList()
                        If CForm.Name = "frmCaseClass" Then
                            If MessageShowCls.ShowDialog(" شاشة التصنيفات" & Dalvatra.ClosingForm, "") = DialogResult.Yes Then
                                CForm.Close()
                            End If
                        End If
                    Next
                End If
            ' Appearance is the only branch that yields two result lists, filling lstBaseData and
            ' lstBaseDataTwo from the form's objlstData and objlstDataTwo.
            Case LookupEnum.Appearance
                If Common.GlobalCls.IsOpenAppearance = False Then
                    Common.GlobalCls.IsOpenAppearance = True
                    Me.AppearanceForm = New frmAppearance
                    Me.AppearanceForm.BlnIsLookUp = True
                    Me.AppearanceForm.intCourtID = Me.intCourtType
                    Me.AppearanceForm.intLocationID = Me.intLocation
                    Me.AppearanceForm.ShowDialog(Me)
                    Me.lstBaseData = Me.AppearanceForm.objlstData
                    Me.lstBaseDataTwo = Me.AppearanceForm.objlstDataTwo
                Else
                    For Each AForm As Form In Application.OpenForms.Cast(Of Form).ToList()
                        If AForm.Name = "frmAppearance" Then
                            If MessageShowCls.ShowDialog(" شاشة الهيئات" & Dalvatra.ClosingForm, "") = DialogResult.Yes Then
                                AForm.Close()
                            End If
                        End If
                    Next
                End If
            Case LookupEnum.CaseStatus
                If Common.GlobalCls.IsOpenCaseStatus = False Then
                    Common.GlobalCls.IsOpenCaseStatus = True
                    Me.CaseStatusForm = New frmCaseStatus
                    Me.CaseStatusForm.BlnIsLookUp = True
                    Me.CaseStatusForm.ShowDialog(Me)
                Else
                    For Each CForm As Form In Application.OpenForms.Cast(Of Form).ToList()
                        If CForm.Name = "frmCaseStatus" Then
                            If MessageShowCls.ShowDialog(" شاشة حالة القضية" & Dalvatra.ClosingForm, "") = DialogResult.Yes Then
                                CForm.Close()
                            End If
                        End If
                    Next
                End If
            Case LookupEnum.RegistryBook
                If Common.GlobalCls.IsOpenRegBook = False Then
                    Common.GlobalCls.IsOpenRegBook = True
                    Me.Regbookform = New frmRegBook
                    Me.Regbookform.BlnIsLookUp = True
                    Me.Regbookform.ShowDialog(Me)
                Else
                    For Each CForm As Form In Application.OpenForms.Cast(Of Form).ToList()
                        If CForm.Name = "frmRegBook" Then
                            If MessageShowCls.ShowDialog(" شاشة درجة المحاكم" & Dalvatra.ClosingForm, "") = DialogResult.Yes Then
                                CForm.Close()
                            End If
                        End If
                    Next
                End If
            ' Worked example: intCourtType = 3, intLocation = 7 and IsOpenJudges False. Assigning
            ' Judges sets the flag and opens frmJudges with intCourtID 3 and intLocationID 7. When
            ' the form closes, lstBaseData takes its objlstData and ShowDailogClosed(Judges,
            ' MyObjData, lstBaseData) fires. While IsOpenJudges stays True, a repeat only offers
            ' to close an open frmJudges.
            Case LookupEnum.Judges
                If Common.GlobalCls.IsOpenJudges = False Then
                    Common.GlobalCls.IsOpenJudges = True
                    Me.JudgeForm = New frmJudges
                    Me.JudgeForm.BlnIsLookUp = True
                    Me.JudgeForm.intCourtID = Me.intCourtType
                    Me.JudgeForm.intLocationID = Me.intLocation
                    Me.JudgeForm.ShowDialog(Me)
                    Me.lstBaseData = Me.JudgeForm.objlstData
                Else
                    For Each CForm As Form In Application.OpenForms.Cast(Of Form).ToList()
                        If CForm.Name = "frmJudges" Then
                            If MessageShowCls.ShowDialog(" شاشة القضاة" & Dalvatra.ClosingForm, "") = DialogResult.Yes Then
                                CForm.Close()
                            End If
                        End If
                    Next
                End If

            Case LookupEnum.CaseType
                If Common.GlobalCls.IsOpenCaseType = False Then
                    Common.GlobalCls.IsOpenCaseType = True
                    Me.CaseTypeForm = New frmCaseType
                    Me.CaseTypeForm.BlnIsLookUp = True
                    Me.CaseTypeForm.ShowDialog(Me)
                Else
                    For Each CForm As Form In Application.OpenForms.Cast(Of Form).ToList()
                        If CForm.Name = "frmCaseType" Then
                            If MessageShowCls.ShowDialog(" شاشة نوع القضية" & Dalvatra.ClosingForm, "") = DialogResult.Yes Then
                                CForm.Close()
                            End If
                        End If
                    Next
                End If


            Case LookupEnum.Users
                If Common.GlobalCls.IsOpenUsers = False Then
                    Common.GlobalCls.IsOpenUsers = True
                    Me.UsersForm = New frmUsers
                    Me.UsersForm.BlnIsLookUp = True
                    Me.UsersForm.ShowDialog(Me)
                Else
                    For Each CForm As Form In Application.OpenForms.Cast(Of Form).ToList()
                        If CForm.Name = "frmUsers" Then
                            If MessageShowCls.ShowDialog(" شاشة المستخدمين" & Dalvatra.ClosingForm, "") = DialogResult.Yes Then
                                CForm.Close()
                            End If
                        End If
                    Next
                End If

            Case LookupEnum.Alerts
                If Common.GlobalCls.IsOpenAllAlert = False Then
                    Common.GlobalCls.IsOpenAllAlert = True
                    Me.AlertForm = New frmAllAlerts
                    Me.AlertForm.BlnIsLookUp = True
                    Me.AlertForm.ShowDialog(Me)
                Else
                    For Each CForm As Form In Application.OpenForms.Cast(Of Form).ToList()
                        If CForm.Name = "frmAllAlerts" Then
                            If MessageShowCls.ShowDialog(" شاشة التنبيه" & Dalvatra.ClosingForm, "") = DialogResult.Yes Then
                                CForm.Close()
                            End If
                        End If
                    Next
                End If


            Case LookupEnum.PartyType
                If Common.GlobalCls.IsOpenPartyType = False Then
                    Common.GlobalCls.IsOpenPartyType = True
                    PartyTypeForm = New frmPartyType
                    PartyTypeForm.BlnIsLookUp = True
                    PartyTypeForm.ShowDialog(Me)
                Else
                    For Each CForm As Form In Application.OpenForms.Cast(Of Form).ToList()
                        If CForm.Name = "frmPartyType" Then
                            If MessageShowCls.ShowDialog(" شاشة أنواع الأطراف" & Dalvatra.ClosingForm, "") = DialogResult.Yes Then
                                CForm.Close()
                            End If
                        End If
                    Next
                End If
            ' Opens no form. Clearing first leaves the report with exactly the one data source
            ' added next.
            Case LookupEnum.Cases
                Me.rptViewer.LocalReport.DataSources.Clear()
                ' LocalReport.DataSources holds ReportDataSource objects. Because lstBaseData is
                ' typed As Object, the call binds late, so it must hold a ReportDataSource when
                ' this line runs.
                Me.rptViewer.LocalReport.DataSources.Add(Me.lstBaseData)
                Me.rptViewer.RefreshReport()
        End Select
        ' MyObjData and lstBaseData are read here, after any copy-back, so handlers see the
        ' dialog's results. ShowDailogClosed always fires before ShowDailogClosed_List_Two.
        RaiseEvent ShowDailogClosed(iLookupEnum, MyObjData, Me.lstBaseData)
        RaiseEvent ShowDailogClosed_List_Two(Me.lstBaseDataTwo)
    End Sub

    ''' <summary>
    ''' Forwards the click to the host as btnOpenFrom and does nothing else.
    ''' </summary>
    Private Sub btnOpen_Click(sender As Object, e As EventArgs)
        RaiseEvent btnOpenFrom(sender, e)
    End Sub
End Class
