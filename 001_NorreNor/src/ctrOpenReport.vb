' A user control with a single button that opens the report manager dialog in lookup mode and
' hands it every data list the host form has stored in its properties. Clicking the button only
' raises btnOpenFrom. The dialog opens when the host assigns ScreenLookupType a value other than
' NONE: the setter builds a new frmReportManager, copies the lists and the report name into it,
' and shows it modally. After the dialog closes, or at once when NONE is set, the control raises
' ShowDailogClosed and then ShowDailogClosed_List_Two. The host must therefore fill the list
' properties and strReportName before setting ScreenLookupType. Button visibility follows the form
' kind in MajorFourmEnmType and the current user's report permissions.
Option Explicit On
Public Class ctrOpenReport

    ''' <summary>
    ''' Raised on every button click with the click's own sender and arguments. The control does not
    ''' open the dialog itself; the host decides whether to, usually by setting ScreenLookupType.
    ''' </summary>
    Event btnOpenFrom(ByVal sender As Object, ByVal e As EventArgs)
    ''' <summary>
    ''' Raised straight after ShowDailogClosed and carries lstBaseDataTwo. Nothing here writes that
    ''' list, so it holds whatever the host stored.
    ''' </summary>
    Event ShowDailogClosed_List_Two(ByVal objlstDataTwo As Object)
    ''' <summary>
    ''' Raised after every ScreenLookupType assignment, including NONE. It passes the lookup kind
    ''' together with this control's MyObjData and lstBaseData.
    ''' </summary>
    Event ShowDailogClosed(ByVal iLookupEnum As LookupEnum, ByVal ObjSendBaseData As Common.BaseData, ByVal objlstData As Object)

    ''' <summary>
    ''' Like the other list properties, this one only holds data until the dialog is built. Its
    ''' value is read once in setScreenOpenerLogicalName, so it has to be set before
    ''' ScreenLookupType.
    ''' </summary>
    Public Property lstInvoicesDetailData As Object
        Get
            Return _lstInvoicesDetailData
        End Get
        Set(ByVal value As Object)
            _lstInvoicesDetailData = value
        End Set
    End Property
    Public Property lstPayReceiveData As Object
        Get
            Return _lstPayReceiveData
        End Get
        Set(ByVal value As Object)
            _lstPayReceiveData = value
        End Set
    End Property
    Public Property lstInvoicesData As Object
        Get
            Return _lstInvoicesData
        End Get
        Set(ByVal value As Object)
            _lstInvoicesData = value
        End Set
    End Property

    Public Property lstMoneyData As Object
        Get
            Return _lstMoneyData
        End Get
        Set(ByVal value As Object)
            _lstMoneyData = value
        End Set
    End Property
    Public Property lstCompanyContactData As Object
        Get
            Return _lstCompanyContactData
        End Get
        Set(ByVal value As Object)
            _lstCompanyContactData = value
        End Set
    End Property
    Public Property lstCompanyMGTData As Object
        Get
            Return _lstCompanyMGTData
        End Get
        Set(ByVal value As Object)
            _lstCompanyMGTData = value
        End Set
    End Property
    Public Property lstCompanyShareData As Object
        Get
            Return _lstCompanyShareData
        End Get
        Set(ByVal value As Object)
            _lstCompanyShareData = value
        End Set
    End Property
    Public Property lstCompanyCommData As Object
        Get
            Return _lstCompanyCommData
        End Get
        Set(ByVal value As Object)
            _lstCompanyCommData = value
        End Set
    End Property
    Public Property lstCompanyData As Object
        Get
            Return _lstCompanyData
        End Get
        Set(ByVal value As Object)
            _lstCompanyData = value
        End Set
    End Property

    Public MainCourt As frmMain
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
    ''' Holds the dialog from the most recent open. The dialog stays in this field after it closes
    ''' and is disposed only when the next open replaces it, so the host can still read it when
    ''' ShowDailogClosed fires.
    ''' </summary>
    Public ReporForm As frmReportManager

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
        MoneyAdv = 44
        CompanySearch = 45
        MoneyAdvCases = 46
        MoneyAdvComp = 47
        MoneyAdvSummary = 48
        Invoices = 49
        ReceiptVoucher = 50
        PaymentVoucher = 51
  
    End Enum

#Region "Properties"

    ''' <summary>
    ''' Starts as NONE, so the dialog only appears once the host assigns a real lookup kind.
    ''' </summary>
    Private _ScreenLookupType As LookupEnum = LookupEnum.NONE
    ''' <summary>
    ''' Assigning a form kind immediately reapplies the permission check to the button.
    ''' </summary>
    Property MajorFourmEnmType As Common.Globals.MajorFourmEnm
        Get
            Return _MajorformTyp
        End Get
        Set(ByVal value As Common.Globals.MajorFourmEnm)
            _MajorformTyp = value
            ManagePrevilige()
        End Set
    End Property
    ''' <summary>
    ''' Setting this property is what opens the dialog, and the setter blocks until the dialog is
    ''' closed. The setter does not compare with the old value, so assigning the same kind twice
    ''' opens the dialog twice.
    ''' </summary>
    Property ScreenLookupType() As LookupEnum
        Get
            Return _ScreenLookupType

        End Get
        Set(ByVal value As LookupEnum)
            _ScreenLookupType = value
            setScreenOpenerLogicalName(value)

        End Set

    End Property

    Private _strButtonText As String
    Private _strReportName As String

    ''' <summary>
    ''' The setter copies the text straight onto the button as well as storing it.
    ''' </summary>
    Property strButtonText() As String
        Get
            Return _strButtonText
        End Get
        Set(ByVal value As String)
            _strButtonText = value
            btnOpen.Text = value
        End Set
    End Property
    ''' <summary>
    ''' Read only when the dialog is built, where it becomes the dialog's ReportName.
    ''' </summary>
    Property strReportName() As String
        Get
            Return _strReportName
        End Get
        Set(ByVal value As String)
            _strReportName = value

        End Set
    End Property

    Private _objBaseData As Common.BaseData
    Private _lstBaseData As Object
    Private _lstBaseDataTwo As Object
    Private _intCourtType As Nullable(Of Long)
    Private _intLocation As Nullable(Of Long)
    Private _intRegBook As Nullable(Of Long)

    Private _lstWarningData As Object
    Private _lstNoteData As Object
    Private _lstRelatedData As Object
    Private _lstClassData As Object
    Private _lstCaseCustomeData As Object

    Private _lstPartyData As Object
    Private _lstHearingData As Object
    Private _lstParticipantData As Object
    Private _lstBasicMoneyData As Object
    Private _lstExpensMoneyData As Object
    Private _lstCustomBasicAndExpensData As Object
    Private _lstCaseResultData As Object

    Private _lstContractData As Object
    Private _lstContractMoneyData As Object
    Private _lstContractPartyData As Object

    Property lstBaseData As Object
        Get
            Return _lstBaseData
        End Get
        Set(ByVal value As Object)
            _lstBaseData = value
        End Set
    End Property
    Property lstCustomBasicAndExpensData As Object
        Get
            Return _lstCustomBasicAndExpensData
        End Get
        Set(ByVal value As Object)
            _lstCustomBasicAndExpensData = value
        End Set
    End Property

    Property lstContractData As Object
        Get
            Return _lstContractData
        End Get
        Set(ByVal value As Object)
            _lstContractData = value
        End Set
    End Property
    Property lstContractMoneyData As Object
        Get
            Return _lstContractMoneyData
        End Get
        Set(ByVal value As Object)
            _lstContractMoneyData = value
        End Set
    End Property

    Property lstContractPartyData As Object
        Get
            Return _lstContractPartyData
        End Get
        Set(ByVal value As Object)
            _lstContractPartyData = value
        End Set
    End Property
    Property lstBaseDataTwo As Object
        Get
            Return _lstBaseDataTwo
        End Get
        Set(ByVal value As Object)
            _lstBaseDataTwo = value
        End Set
    End Property
    Property lstParticipantData As Object
        Get
            Return _lstParticipantData
        End Get
        Set(ByVal value As Object)
            _lstParticipantData = value
        End Set
    End Property

    Property lstHearingData As Object
        Get
            Return _lstHearingData
        End Get
        Set(ByVal value As Object)
            _lstHearingData = value
        End Set
    End Property
    Property lstCaseResultData As Object
        Get
            Return _lstCaseResultData
        End Get
        Set(ByVal value As Object)
            _lstCaseResultData = value
        End Set
    End Property
    Property lstRelatedData As Object
        Get
            Return _lstRelatedData
        End Get
        Set(ByVal value As Object)
            _lstRelatedData = value
        End Set
    End Property
    Property lstCaseCustomeData As Object
        Get
            Return _lstCaseCustomeData
        End Get
        Set(ByVal value As Object)
            _lstCaseCustomeData = value
        End Set
    End Property

    Property lstClassData As Object
        Get
            Return _lstClassData
        End Get
        Set(ByVal value As Object)
            _lstClassData = value
        End Set
    End Property

    Property lstWarningData As Object
        Get
            Return _lstWarningData
        End Get
        Set(ByVal value As Object)
            _lstWarningData = value
        End Set
    End Property
    Property lstNoteData As Object
        Get
            Return _lstNoteData
        End Get
        Set(ByVal value As Object)
            _lstNoteData = value
        End Set
    End Property


    Property lstPartyData As Object
        Get
            Return _lstPartyData
        End Get
        Set(ByVal value As Object)
            _lstPartyData = value
        End Set
    End Property

    Property lstExpensMoneyData As Object
        Get
            Return _lstExpensMoneyData
        End Get
        Set(ByVal value As Object)
            _lstExpensMoneyData = value
        End Set
    End Property

    Property lstBasicMoneyData As Object
        Get
            Return _lstBasicMoneyData
        End Get
        Set(ByVal value As Object)
            _lstBasicMoneyData = value
        End Set
    End Property

    ''' <summary>
    ''' Not passed to the dialog; it is only handed back to the host through ShowDailogClosed.
    ''' </summary>
    Property MyObjData() As Common.BaseData
        Get
            Return _objBaseData
        End Get
        Set(ByVal value As Common.BaseData)
            _objBaseData = value
        End Set
    End Property

    Property intRegBook() As Nullable(Of Long)
        Get
            Return _intRegBook
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intRegBook = value
        End Set
    End Property
    Property intLocation() As Nullable(Of Long)
        Get
            Return _intLocation
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intLocation = value
        End Set
    End Property
    Property intCourtType() As Nullable(Of Long)
        Get
            Return _intCourtType
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intCourtType = value
        End Set
    End Property

#End Region

#Region "Methods"
    ''' <summary>
    ''' The default ConsultationFCTRL is not one of the kinds ManagePrevilige checks, so the button
    ''' keeps its designer visibility until another kind is set.
    ''' </summary>
    Private _MajorformTyp As Common.Globals.MajorFourmEnm = Common.Globals.MajorFourmEnm.ConsultationFCTRL
    Private _lstCompanyData As Object
    Private _lstCompanyCommData As Object
    Private _lstCompanyShareData As Object
    Private _lstCompanyMGTData As Object
    Private _lstCompanyContactData As Object
    Private _lstMoneyData As Object
    Private _lstInvoicesData As Object
    Private _lstInvoicesDetailData As Object
    Private _lstPayReceiveData As Object
    Private _rptName As String

    ''' <summary>
    ''' Called only from the ScreenLookupType setter. For any kind other than NONE it builds and
    ''' shows the dialog. In every case it then raises the two closing events, in order.
    ''' </summary>
    Private Sub setScreenOpenerLogicalName(ByVal iLookupEnum As LookupEnum)
        If iLookupEnum <> LookupEnum.NONE Then

            ' A new dialog is built on every open, and it replaces whatever ReporForm held before,
            ' which is released first.
            If ReporForm IsNot Nothing Then
                ReporForm.Dispose()
            End If
            ReporForm = New frmReportManager
            ' Each list is assigned from this control's current property value at this moment. A
            ' property the host never set arrives as Nothing.
            ReporForm.lstBaseData = lstBaseData
            ReporForm.lstClassData = lstClassData
            ReporForm.lstWarningData = lstWarningData
            ReporForm.lstNoteData = lstNoteData
            ReporForm.lstRelatedData = lstRelatedData
            ReporForm.lstPartyData = lstPartyData
            ReporForm.lstHearingData = lstHearingData
            ReporForm.lstBasicMoneyData = lstBasicMoneyData
            ReporForm.lstExpensMoneyData = lstExpensMoneyData
            ReporForm.lstCaseResultData = lstCaseResultData
            ' The names differ across the two classes: this control's lstCustomBasicAndExpensData
            ' feeds the dialog's lstCustomBasicExpenssData.
            ReporForm.lstCustomBasicExpenssData = lstCustomBasicAndExpensData
            ReporForm.lstContractPartyData = lstContractPartyData
            ReporForm.lstContractData = lstContractData
            ReporForm.lstContractMoneyData = lstContractMoneyData
            ReporForm.lstCaseCustomeData = lstCaseCustomeData
            ReporForm.lstCompanyData = lstCompanyData
            ReporForm.lstCompanyCommData = lstCompanyCommData
            ReporForm.lstCompanyContactData = lstCompanyContactData
            ReporForm.lstCompanyMGTData = lstCompanyMGTData
            ReporForm.lstCompanyShareData = lstCompanyShareData
            ReporForm.lstMoneyData = lstMoneyData
            ReporForm.lstInvoicesData = lstInvoicesData
            ReporForm.lstInvoicesDetailData = lstInvoicesDetailData
            ReporForm.lstPayReceiveData = lstPayReceiveData
            ReporForm.ReportName = strReportName
            ReporForm.BlnIsLookUp = True
            ' The conversion is by numeric value only. A kind with no matching member in the
            ' dialog's enum still passes through as a bare number.
            ReporForm.ScreenLookupType = CType(iLookupEnum, frmReportManager.LookupEnum)
            ' Shown modally with this control as owner. Execution stops here until the dialog
            ' closes, so the events below reach the host only afterwards.
            ReporForm.ShowDialog(Me)
        End If

        ' Also reached when the kind is NONE, in which case no dialog was shown and the host
        ' receives the data unchanged. The lstBaseData sent is this control's own property, not
        ' anything read back from the dialog.
        RaiseEvent ShowDailogClosed(iLookupEnum, MyObjData, lstBaseData)
        RaiseEvent ShowDailogClosed_List_Two(lstBaseDataTwo)
    End Sub

#End Region

    ''' <summary>
    ''' Only forwards the click to the host; the dialog opens when the host responds.
    ''' </summary>
    Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles btnOpen.Click
        RaiseEvent btnOpenFrom(sender, e)
    End Sub

    ''' <summary>
    ''' Applies the permission check once the control loads. Setting MajorFourmEnmType applies it
    ''' again later.
    ''' </summary>
    Private Sub ctrOpenReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ManagePrevilige()

    End Sub

    ''' <summary>
    ''' Reads the first entry of Common.GlobalCls.lstSecurityInfo, so that list must hold at least
    ''' one entry. The flag for the current form kind must also have a value, because .Value on an
    ''' empty Nullable throws InvalidOperationException. A flag of 0 hides the button. For example,
    ''' MoneyFCTRL with intMoneyReport = 0 hides it, while intMoneyReport = 1 leaves it as it is.
    ''' Any other form kind skips all three checks. This method only ever sets Visible to False and
    ''' never shows the button again.
    ''' </summary>
    Private Sub ManagePrevilige()

        If MajorFourmEnmType = Common.Globals.MajorFourmEnm.CaseFCTRL Then
            If Common.GlobalCls.lstSecurityInfo(0).intCaseReport.Value = 0 Then
                btnOpen.Visible = False
            End If
        ElseIf MajorFourmEnmType = Common.Globals.MajorFourmEnm.WorkFCTRL Then
            If Common.GlobalCls.lstSecurityInfo(0).intWorkReport.Value = 0 Then
                btnOpen.Visible = False
            End If
        ElseIf MajorFourmEnmType = Common.Globals.MajorFourmEnm.MoneyFCTRL Then
            If Common.GlobalCls.lstSecurityInfo(0).intMoneyReport.Value = 0 Then
                btnOpen.Visible = False
            End If
        End If

    End Sub

End Class
