' A button control that opens a modal lookup or search form for one kind of data and reports the
' result through events. The form opens when ScreenLookupType is set to anything other than NONE.
' The host supplies context first through the nullable properties, such as court type, location,
' case and party codes. setScreenOpenerLogicalName copies that context into a new form, shows it
' with ShowDialog, and for some kinds copies the form's selection back into MyObjData,
' lstBaseData, lstBaseDataTwo and lstBaseDataThree. Shared open flags on GlobalCls stop a second
' copy of a form from being created. Clicking the button only raises btnOpenFrom, and the tooltip
' text is worked out from the lookup type on mouse enter or hover.
Imports System.Data.SqlClient
Imports Common
Imports Common.Globals


Public Class ctrScreenOpener
    Inherits UC_Base
    ''' <summary>
    ''' The values are explicit and run from 0 to 61, with NONE as -1, so reordering the members
    ''' does not change stored numbers. Only 24 of the non-NONE values have a branch in
    ''' setScreenOpenerLogicalName. The others, such as Nationalities or the *New search kinds, open
    ''' nothing but still raise both closing events.
    ''' </summary>
    Public Enum LookupEnum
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
        CaseSearch = 44
        HearSearch = 45
        WOrkSearch = 46
        MoneySearch = 47
        BillSearch = 48
        CompanySearch = 49
        CaseSearchNew = 50
        HearSearchNew = 51
        WOrkSearchNew = 52
        MoneySearchNew = 53
        BillSearchNew = 54
        CompanySearchNew = 55
        StatusProgress = 56
        Services = 57
        Accounts = 58
        PartyRelatedToConCase = 59
        CaseSearchPopup = 60
        WorkSearchPopup = 61
    End Enum

    ''' <summary>
    ''' These fields hold the last instance created for each kind. When a kind's open flag is
    ''' already set, its instance is handed to GlobalCls.IsFormOpend instead of creating another.
    ''' </summary>
    Public MainCourt As frmMain
    Public ClocationForm As frmCLocations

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
    Public SearchContracts As frmSearchContracts
    Public SearchInvoice As frmSearchVoucher
    Public SearchMoney As frmSearchVoucher
    Public SearchCases As frmSearchCases
    Public SearchCases_Popup As frmSearchCases_PopupV2
    Public SearchContract_Popup As frmSearchContracts_Popup
    Public SearchLawyerSchedule As frmLawyerSchedule
    Public SearchCompany As frmSearchCompany
    Public CaseStatusProgress As frmCaseStatusProgresses
    Public ServicesForm As frmServices
    Public COAForm As frmChartOfAccount
    Public RateForm As frmPayments

    ''' <summary>
    ''' This is cached tooltip text. The mouse handlers call ChangeToolTip only while it is empty,
    ''' so once filled it stays even if ScreenLookupType changes later, unless a caller clears it.
    ''' </summary>
    Public strToolTip As String = ""

    ''' <summary>
    ''' Raised by a click on btnOpen; the click itself opens no form.
    ''' </summary>
    Public Event btnOpenFrom(ByVal sender As System.Object, ByVal e As System.EventArgs)
    ''' <summary>
    ''' The first argument is lstBaseDataTwo and objlstDataThree is lstBaseDataThree, both untyped.
    ''' </summary>
    Public Event ShowDailogClosed_List_Two(ByVal objlstDataTwo As Object, objlstDataThree As Object)
    ''' <summary>
    ''' Raised at the end of every setScreenOpenerLogicalName call except the Participant privilege
    ''' exit. It also fires when no branch matched or the form was already open, and then the
    ''' payload is whatever MyObjData and lstBaseData already held.
    ''' </summary>
    Public Event ShowDailogClosed(ByVal iLookupEnum As LookupEnum, ByVal ObjSendBaseData As BaseData, ByVal objlstData As Object)
    Private _objBaseData As BaseData
    ''' <summary>
    ''' The lookup lists are untyped; each holds whatever object the opened form left in its
    ''' objlstData fields.
    ''' </summary>
    Private _lstBaseData As Object
    Private _lstBaseDataTwo As Object
    Private _lstBaseDataThree As Object
    Private _strButtonText As String
    Private _PartyLawerType As Globals.ParticipantType = ParticipantType.None
    Private _ShowRelatedParty As Boolean



    ''' <summary>
    ''' Passed only to the status-progress form, as intCaseCodeSP.
    ''' </summary>
    Property intCaseID As Long?


    ''' <summary>
    ''' Passed only to the participant form. Set it before assigning ScreenLookupType, because that
    ''' assignment opens the form at once.
    ''' </summary>
    Property intPartyCode As Long?


    ''' <summary>
    ''' Any value other than NONE opens the matching form synchronously inside the setter, so the
    ''' assignment returns only after the dialog closes and both events have fired. The setter does
    ''' not compare with the old value: assigning the same kind twice opens it twice. Assigning NONE
    ''' stores the value and opens nothing.
    ''' </summary>
    Public Property ScreenLookupType() As LookupEnum
        Get
            Return _ScreenLookupType
        End Get
        Set(value As LookupEnum)
            _ScreenLookupType = value
            If value <> LookupEnum.NONE Then
                setScreenOpenerLogicalName(value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backed by _ScreenUserType and read only by the Participant branch, which copies it into the
    ''' participant form.
    ''' </summary>
    Public Property ScreenParticipantType() As Globals.ParticipantType
        Get
            Return _ScreenUserType
        End Get
        Set(value As Globals.ParticipantType)
            _ScreenUserType = value
        End Set
    End Property
    ''' <summary>
    ''' The setter also writes the button caption, but the getter returns the stored value, so a
    ''' caption changed directly on btnOpen is not seen here.
    ''' </summary>
    Public Property strButtonText() As String
        Get
            Return _strButtonText
        End Get
        Set(value As String)
            _strButtonText = value
            Me.btnOpen.Text = value
        End Set
    End Property
    Public Property lstBaseData() As Object
        Get
            Return _lstBaseData
        End Get
        Set(value As Object)
            _lstBaseData = value
        End Set
    End Property
    Public Property lstBaseDataTwo() As Object
        Get
            Return _lstBaseDataTwo
        End Get
        Set(value As Object)
            _lstBaseDataTwo = value
        End Set
    End Property

    Public Property lstBaseDataThree() As Object
        Get
            Return _lstBaseDataThree
        End Get
        Set(value As Object)
            _lstBaseDataThree = value
        End Set
    End Property
    ''' <summary>
    ''' The current selected record. The participant, chart-of-accounts and services branches pass
    ''' it in as the form's preselection. The participant and all search/status branches overwrite
    ''' it after the dialog with the form's objSelectedBaseData.
    ''' </summary>
    Public Property MyObjData() As BaseData
        Get
            Return _objBaseData
        End Get
        Set(value As BaseData)
            _objBaseData = value
        End Set
    End Property
    ''' <summary>
    ''' Context filters, copied into forms only when they are created. intRegBook goes to the
    ''' court-type form; intLocation to the appearance and judges forms; intCourtType to the
    ''' case-class, appearance, judges and party-type forms.
    ''' </summary>
    Property intRegBook As Long?
    Property intLocation As Long?
    Property intCourtType As Long?
    ''' <summary>
    ''' Defaults to NONE. The initializer writes the field directly, bypassing the setter, so
    ''' constructing the control opens no form.
    ''' </summary>
    Private _ScreenLookupType As LookupEnum = LookupEnum.NONE
    Private _ScreenUserType As Globals.ParticipantType = ParticipantType.None
    ''' <summary>
    ''' Each branch follows one pattern. If the kind's GlobalCls flag is false, it sets the flag,
    ''' creates a new form in lookup mode (BlnIsLookUp = True), copies context in, shows the form
    ''' modally with this control as owner and copies results back. Otherwise it passes the existing
    ''' form to GlobalCls.IsFormOpend and falls through to the events. The flag is set before
    ''' ShowDialog, and this control never clears it.
    ''' </summary>
    Private Sub setScreenOpenerLogicalName(ByVal iLookupEnum As LookupEnum)
        Select Case iLookupEnum
            ' MyObjData goes in as the preselection but nothing is read back, so the event carries
            ' the same value that was passed in; Services behaves the same way.
            Case LookupEnum.Accounts
                If GlobalCls.IsOpenCOA = False Then
                    GlobalCls.IsOpenCOA = True
                    COAForm = New frmChartOfAccount
                    COAForm.BlnIsLookUp = True

                    COAForm.objSelectedBaseData = MyObjData
                    COAForm.ShowDialog(Me)
                Else : Common.GlobalCls.IsFormOpend(frmChartOfAccount)
                End If
            Case LookupEnum.Services
                If GlobalCls.IsOpenServices = False Then
                    GlobalCls.IsOpenServices = True
                    ServicesForm = New frmServices
                    ServicesForm.BlnIsLookUp = True

                    ServicesForm.objSelectedBaseData = MyObjData
                    ServicesForm.ShowDialog(Me)
                Else : Common.GlobalCls.IsFormOpend(frmServices)
                End If
            Case LookupEnum.Participant
                ' Only the first entry of the security list is read. An intPartyAccess of 0 shows
                ' the no-privileges error and leaves before any form opens or either event is
                ' raised.
                If CType(GlobalCls.lstSecurityInfo, List(Of UserSecurityData))(0).intPartyAccess = 0 Then
                    MessageShowCls.ShowError(Dalvatra.NoPrivileges)
                    Exit Sub
                End If
                If GlobalCls.IsOpenParticipant = False Then
                    GlobalCls.IsOpenParticipant = True
                    ParticipantForm = New frmParticipants
                    ParticipantForm.ScreenParticipantType = ScreenParticipantType
                    ParticipantForm.BlnIsLookUp = True

                    ParticipantForm.objSelectedBaseData = MyObjData
                    ParticipantForm.objlstData = lstBaseData
                    ParticipantForm.intPartyCode = intPartyCode
                    ParticipantForm.intRelatedCode = intRelatedCode
                    ParticipantForm.intRelatedCategory = Me.intRelatedCategory
                    ParticipantForm.ShowRelatedParty = Me.ShowRelatedParty
                    ParticipantForm.ShowDialog(Me)
                    ' Both the selected record and the list are copied back, so the events report
                    ' the participant form's state after it closes.
                    MyObjData = ParticipantForm.objSelectedBaseData
                    lstBaseData = ParticipantForm.objlstData
                Else : Common.GlobalCls.IsFormOpend(ParticipantForm)
                End If
            Case LookupEnum.FTLocations
                If GlobalCls.IsOpenClocation = False Then
                    GlobalCls.IsOpenClocation = True
                    ClocationForm = New frmCLocations
                    ClocationForm.BlnIsLookUp = True
                    ' Like the court type, case status, registry book, case type, alert, party
                    ' type and rate branches, this one copies nothing back, so the events carry
                    ' the previous MyObjData and lstBaseData.
                    ClocationForm.ShowDialog(Me)
                Else : Common.GlobalCls.IsFormOpend(frmCLocations)
                End If
            Case LookupEnum.CourtsType
                If GlobalCls.IsOpenCType = False Then
                    GlobalCls.IsOpenCType = True
                    CTypeForm = New frmCType
                    CTypeForm.intRegBook = Me.intRegBook
                    CTypeForm.BlnIsLookUp = True
                    CTypeForm.ShowDialog(Me)
                Else : Common.GlobalCls.IsFormOpend(CTypeForm)
                End If
            Case LookupEnum.CaseClass
                If GlobalCls.IsOpenCClass = False Then
                    GlobalCls.IsOpenCClass = True
                    CaseClassForm = New frmCaseClass
                    CaseClassForm.BlnIsLookUp = True
                    CaseClassForm.intCourtType = Me.intCourtType
                    CaseClassForm.ShowDialog(Me)
                    ' Only the list is read back here; MyObjData keeps its earlier value.
                    lstBaseData = CaseClassForm.objlstData
                Else : Common.GlobalCls.IsFormOpend(CaseClassForm)
                End If
            Case LookupEnum.Appearance
                If GlobalCls.IsOpenAppearance = False Then
                    GlobalCls.IsOpenAppearance = True
                    AppearanceForm = New frmAppearance
                    AppearanceForm.BlnIsLookUp = True
                    ' The court type is sent as the form's intCourtID, and the same mapping is
                    ' used for the judges form.
                    AppearanceForm.intCourtID = intCourtType
                    AppearanceForm.intLocationID = intLocation
                    AppearanceForm.ShowDialog(Me)
                    lstBaseData = AppearanceForm.objlstData
                    ' This is the only branch that fills lstBaseDataTwo and lstBaseDataThree,
                    ' which feed ShowDailogClosed_List_Two.
                    lstBaseDataTwo = AppearanceForm.objlstDataTwo
                    lstBaseDataThree = AppearanceForm.objlstDataThree
                Else : Common.GlobalCls.IsFormOpend(AppearanceForm)
                End If
            Case LookupEnum.CaseStatus
                If GlobalCls.IsOpenCaseStatus = False Then
                    GlobalCls.IsOpenCaseStatus = True
                    CaseStatusForm = New frmCaseStatus
                    CaseStatusForm.BlnIsLookUp = True
                    CaseStatusForm.ShowDialog(Me)
                Else : Common.GlobalCls.IsFormOpend(CaseStatusForm)
                End If
            Case LookupEnum.RegistryBook
                If GlobalCls.IsOpenRegBook = False Then
                    GlobalCls.IsOpenRegBook = True
                    Regbookform = New frmRegBook
                    Regbookform.BlnIsLookUp = True
                    Regbookform.ShowDialog(Me)
                Else : Common.GlobalCls.IsFormOpend(Regbookform)
                End If
            Case LookupEnum.Judges
                If GlobalCls.IsOpenJudges = False Then
                    GlobalCls.IsOpenJudges = True
                    JudgeForm = New frmJudges
                    JudgeForm.BlnIsLookUp = True
                    JudgeForm.intCourtID = intCourtType
                    JudgeForm.intLocationID = intLocation
                    JudgeForm.ShowDialog(Me)
                    lstBaseData = JudgeForm.objlstData
                Else : Common.GlobalCls.IsFormOpend(JudgeForm)
                End If
            Case LookupEnum.CaseType
                If GlobalCls.IsOpenCaseType = False Then
                    GlobalCls.IsOpenCaseType = True
                    CaseTypeForm = New frmCaseType
                    CaseTypeForm.BlnIsLookUp = True
                    CaseTypeForm.ShowDialog(Me)
                Else : Common.GlobalCls.IsFormOpend(CaseTypeForm)
                End If
            Case LookupEnum.Users
                If GlobalCls.IsOpenParticipant = False Then
                    ' This branch checks and sets IsOpenParticipant, the same guard as the
                    ' Participant lookup.
                    GlobalCls.IsOpenParticipant = True
                    ParticipantForm = New frmParticipants
                    ' Unlike the Participant branch, this passes no participant type, selection or
                    ' codes and reads nothing back.
                    ParticipantForm.BlnIsLookUp = True
                    ParticipantForm.ShowDialog(Me)
                Else : Common.GlobalCls.IsFormOpend(ParticipantForm)
                End If
            Case LookupEnum.Alerts
                If GlobalCls.IsOpenAllAlert = False Then
                    GlobalCls.IsOpenAllAlert = True
                    AlertForm = New frmAllAlerts
                    AlertForm.BlnIsLookUp = True
                    AlertForm.ShowDialog(Me)
                Else : Common.GlobalCls.IsFormOpend(AlertForm)
                End If
            Case LookupEnum.PartyType
                If GlobalCls.IsOpenPartyType = False Then
                    GlobalCls.IsOpenPartyType = True
                    PartyTypeForm = New frmPartyType
                    PartyTypeForm.BlnIsLookUp = True
                    PartyTypeForm.intCourtType = intCourtType
                    PartyTypeForm.ShowDialog(Me)
                Else : Common.GlobalCls.IsFormOpend(PartyTypeForm)
                End If
            Case LookupEnum.Rates
                If GlobalCls.IsOpenRate = False Then
                    GlobalCls.IsOpenRate = True
                    RateForm = New frmPayments
                    RateForm.BlnIsLookUp = True
                    RateForm.ShowDialog(Me)
                Else : Common.GlobalCls.IsFormOpend(RateForm)
                End If
            ' Each search branch from here to CompanySearch reads back only the selected record,
            ' replacing MyObjData.
            Case LookupEnum.WorkSearchPopup
                If GlobalCls.IsOpenWorkSearch_Popup = False Then
                    GlobalCls.IsOpenWorkSearch_Popup = True
                    SearchContract_Popup = New frmSearchContracts_Popup
                    SearchContract_Popup.BlnIsLookUp = True
                    SearchContract_Popup.ShowDialog(Me)
                    MyObjData = SearchContract_Popup.objSelectedBaseData
                Else : Common.GlobalCls.IsFormOpend(frmSearchContracts_Popup)
                End If
            Case LookupEnum.CaseSearchPopup
                If GlobalCls.IsOpenSearchCase_Popup = False Then
                    GlobalCls.IsOpenSearchCase_Popup = True
                    SearchCases_Popup = New frmSearchCases_PopupV2
                    SearchCases_Popup.BlnIsLookUp = True
                    SearchCases_Popup.ShowDialog(Me)
                    MyObjData = SearchCases_Popup.objSelectedBaseData
                Else : Common.GlobalCls.IsFormOpend(frmSearchCases)
                End If
            Case LookupEnum.CaseSearch
                If GlobalCls.IsOpenSearchCase = False Then
                    GlobalCls.IsOpenSearchCase = True
                    SearchCases = New frmSearchCases
                    SearchCases.BlnIsLookUp = True
                    SearchCases.ShowDialog(Me)
                    MyObjData = SearchCases.objSelectedBaseData
                Else : Common.GlobalCls.IsFormOpend(frmSearchCases)
                End If
            Case LookupEnum.HearSearch
                If GlobalCls.IsOpenLawyerSchedule = False Then
                    GlobalCls.IsOpenLawyerSchedule = True
                    SearchLawyerSchedule = New frmLawyerSchedule
                    SearchLawyerSchedule.BlnIsLookUp = True
                    SearchLawyerSchedule.ShowDialog(Me)
                    MyObjData = SearchLawyerSchedule.objSelectedBaseData
                Else : Common.GlobalCls.IsFormOpend(SearchLawyerSchedule)
                End If
            Case LookupEnum.WOrkSearch
                If GlobalCls.IsOpenWorkSearch = False Then
                    GlobalCls.IsOpenWorkSearch = True
                    SearchContracts = New frmSearchContracts
                    SearchContracts.BlnIsLookUp = True
                    SearchContracts.ShowDialog(Me)
                    MyObjData = SearchContracts.objSelectedBaseData
                Else : Common.GlobalCls.IsFormOpend(SearchContracts)
                End If
            ' MoneySearch and BillSearch share the IsOpenInvoiceSearch flag and the same form
            ' class, so while either is open the other cannot be created. They differ only in
            ' which field keeps the instance.
            Case LookupEnum.MoneySearch
                If GlobalCls.IsOpenInvoiceSearch = False Then
                    GlobalCls.IsOpenInvoiceSearch = True
                    SearchMoney = New frmSearchVoucher
                    SearchMoney.BlnIsLookUp = True
                    SearchMoney.ShowDialog(Me)
                    MyObjData = SearchMoney.objSelectedBaseData
                Else : Common.GlobalCls.IsFormOpend(SearchMoney)
                End If
            Case LookupEnum.BillSearch
                If GlobalCls.IsOpenInvoiceSearch = False Then
                    GlobalCls.IsOpenInvoiceSearch = True
                    SearchInvoice = New frmSearchVoucher
                    SearchInvoice.BlnIsLookUp = True
                    SearchInvoice.ShowDialog(Me)
                    MyObjData = SearchInvoice.objSelectedBaseData
                Else : Common.GlobalCls.IsFormOpend(SearchInvoice)
                End If
            Case LookupEnum.CompanySearch
                If GlobalCls.IsOpenCompanySearch = False Then
                    GlobalCls.IsOpenCompanySearch = True
                    SearchCompany = New frmSearchCompany
                    SearchCompany.BlnIsLookUp = True
                    SearchCompany.ShowDialog(Me)
                    MyObjData = SearchCompany.objSelectedBaseData
                Else : Common.GlobalCls.IsFormOpend(SearchCompany)
                End If
            Case LookupEnum.StatusProgress
                If GlobalCls.IsOpenStatusProgress = False Then
                    GlobalCls.IsOpenStatusProgress = True
                    CaseStatusProgress = New frmCaseStatusProgresses
                    CaseStatusProgress.BlnIsLookUp = True
                    ' intCaseID is the only context this form receives, and the chosen record is
                    ' read back afterwards.
                    CaseStatusProgress.intCaseCodeSP = intCaseID
                    CaseStatusProgress.ShowDialog(Me)
                    MyObjData = CaseStatusProgress.objSelectedBaseData
                Else : Common.GlobalCls.IsFormOpend(CaseStatusProgress)
                End If
        End Select

        ' Both events fire after the Select for every kind. Because lstBaseDataTwo and
        ' lstBaseDataThree are set only by the Appearance branch, other kinds pass along whatever
        ' an earlier Appearance lookup or the host left there.
        RaiseEvent ShowDailogClosed(iLookupEnum, MyObjData, lstBaseData)
        RaiseEvent ShowDailogClosed_List_Two(lstBaseDataTwo, objlstDataThree:=lstBaseDataThree)
    End Sub
    ''' <summary>
    ''' Sets strToolTip to a fixed prompt for eleven kinds and returns it. For any other kind,
    ''' including the empty cases below, strToolTip is left unchanged, so the returned text may be
    ''' the prompt of an earlier kind or empty.
    ''' </summary>
    Public Function ChangeToolTip(ByVal iLookupEnum As LookupEnum) As String
        Select Case iLookupEnum
            Case LookupEnum.Participant
                strToolTip = "انقر  لفتح شاشة المشاركين"
            Case LookupEnum.FTLocations
                strToolTip = "انقر  لفتح شاشة مواقع المحاكم"
            Case LookupEnum.CourtsType
                strToolTip = "انقر  لفتح شاشة انواع المحاكم"
            Case LookupEnum.CaseClass
                strToolTip = "انقر  لفتح شاشة الموضوعات"
            Case LookupEnum.Appearance
                strToolTip = "انقر  لفتح شاشة الهيئات"
            Case LookupEnum.CaseStatus
                strToolTip = "انقر  لفتح شاشة حالات القضايا"
            Case LookupEnum.RegistryBook
                strToolTip = "انقر  لفتح شاشة درجات المحاكم"
            Case LookupEnum.Judges
                strToolTip = "انقر  لفتح شاشة القضاة"
            Case LookupEnum.CaseType
                strToolTip = "انقر  لفتح شاشة انواع القضايا"
            Case LookupEnum.Rates
                strToolTip = "انقر  لفتح شاشة النسب"
            Case LookupEnum.PartyType
                strToolTip = "انقر  لفتح شاشة انواع الاطراف"
            ' These cases match but assign nothing, which behaves the same as an unlisted kind.
            Case LookupEnum.CJudges

            Case LookupEnum.courtTypeALLData

            Case LookupEnum.Users

            Case LookupEnum.UsersRoles

            Case LookupEnum.Alerts

        End Select
        Return strToolTip
    End Function
    ''' <summary>
    ''' Within this control a form opens only when ScreenLookupType is assigned, so a click does
    ''' nothing beyond this event unless a handler makes that assignment.
    ''' </summary>
    Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles btnOpen.Click


        RaiseEvent btnOpenFrom(sender, e)


    End Sub
    Private Sub ctrScreenOpener_MouseHover(sender As Object, e As EventArgs) Handles Me.MouseHover

    End Sub

    ''' <summary>
    ''' The prompt is recomputed only while strToolTip is empty. With Judges, the first enter sets
    ''' the judges prompt and later enters reuse it. With a kind that has no prompt, the text stays
    ''' empty and ChangeToolTip runs on every enter. Its return value is ignored because it writes
    ''' strToolTip itself.
    ''' </summary>
    Private Sub btnOpen_MouseEnter(sender As Object, e As EventArgs) Handles btnOpen.MouseEnter
        If strToolTip.Equals("") Then
            ChangeToolTip(Me.ScreenLookupType)
        End If
        TTip.SetToolTip(Me.btnOpen, strToolTip)

    End Sub

    ''' <summary>
    ''' Repeats the mouse-enter logic. Once the cache is filled, this just assigns the same text to
    ''' the button again.
    ''' </summary>
    Private Sub btnOpen_MouseHover(sender As Object, e As EventArgs) Handles btnOpen.MouseHover
        If strToolTip.Equals("") Then
            ChangeToolTip(Me.ScreenLookupType)
        End If
        TTip.SetToolTip(Me.btnOpen, strToolTip)

    End Sub

End Class
