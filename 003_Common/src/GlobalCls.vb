' Keeps application-wide state for a Windows Forms program as Shared members: many "IsOpen"
' Boolean flags, license and login data, user and subscription lists, a registry of opened forms,
' and a short status log. Nearly every value is a Public field paired with a property over that
' same storage, so callers may use either one and see the same data. IsFormOpend and Close_Form
' work together on the opened-form registry. Both first match a form by Name in
' Application.OpenForms and then look for an entry in LstOpenedForms: the first may prompt and
' close the form, the second only drops the entry. CreateDesc appends numbered entries to
' LstLogStatusData. The remaining helpers turn numeric codes into Arabic labels, ask wininet
' whether the machine is connected, and validate an e-mail address with the MailBee validator.
Imports System.Net.NetworkInformation
Imports System.Net.Sockets
Imports System.Runtime.InteropServices
Imports System.Web
Imports System.Web.UI.WebControls
Imports System.Windows.Forms

Public Class GlobalCls
#Region "Global Variable"
    ''' <summary>
    ''' Not initialised, so it stays Nothing until something assigns it through lstUserLoginData.
    ''' Callers must check it before enumerating. _lstLoginInfo differs because it starts as an
    ''' empty list.
    ''' </summary>
    Public Shared _lstUserLoginData As SerializableList(Of UserData)
    ''' <summary>
    ''' Nothing until assigned. The intCourtType property further down reads and writes this same
    ''' field, as intRegBook does for _intRegBook on the next line.
    ''' </summary>
    Public Shared _intCourtType As Long?
    Public Shared _intRegBook As Long?
    ''' <summary>
    ''' Private, so dtmlastTimeActive_idel is the only way to reach it. It stays Nothing until the
    ''' first assignment.
    ''' </summary>
    Private Shared _lastTimeActive As Date?
    Public Shared Property dtmlastTimeActive_idel() As Date?
        Get
            Return _lastTimeActive
        End Get
        Set(ByVal value As Date?)
            _lastTimeActive = value
        End Set
    End Property
    ''' <summary>
    ''' Created empty when the type loads. The field and the LstFaildTaskData property reach the
    ''' same list. Assigning a new list through either one changes what later reads see, while
    ''' references taken earlier still point to the old list.
    ''' </summary>
    Public Shared _LstFaildTaskData As New List(Of FailedTaskData)
    Public Shared Property LstFaildTaskData() As List(Of FailedTaskData)
        Get
            Return _LstFaildTaskData
        End Get
        Set(ByVal Value As List(Of FailedTaskData))
            _LstFaildTaskData = Value
        End Set
    End Property

    ''' <summary>
    ''' Like every IsOpen pair in this class, the public field and its property share one Boolean
    ''' that starts False. Writing either one is the same as writing the other, and nothing in this
    ''' class ever resets it.
    ''' </summary>
    Public Shared _IsOpenTrustAccount As Boolean = False
    Public Shared Property IsOpenTrustAccount() As Boolean
        Get
            Return _IsOpenTrustAccount
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenTrustAccount = Value
        End Set
    End Property

    Public Shared _IsOpenFav As Boolean = False
    Public Shared Property IsOpenFav() As Boolean
        Get
            Return _IsOpenFav
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenFav = Value
        End Set
    End Property

    ''' <summary>
    ''' Starts as a Long? that holds 0 rather than Nothing, so readers get 0 before any size is
    ''' stored. The companion description string below starts as Nothing.
    ''' </summary>
    Public Shared _setting_dblTotalSizeSaved As Long? = 0
    Public Shared Property Setting_dblTotalSizeSaved() As Long?
        Get
            Return _setting_dblTotalSizeSaved

        End Get
        Set(ByVal value As Long?)
            _setting_dblTotalSizeSaved = value
        End Set
    End Property
    Public Shared _setting_dblTotalSizeSaved_Desc As String
    Public Shared Property Setting_dblTotalSizeSaved_Desc() As String
        Get
            Return _setting_dblTotalSizeSaved_Desc

        End Get
        Set(ByVal value As String)
            _setting_dblTotalSizeSaved_Desc = value
        End Set
    End Property

    Public Shared _IsOpenTaskViewer As Boolean = False
    Public Shared Property IsOpenTaskViewer() As Boolean
        Get
            Return _IsOpenTaskViewer
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenTaskViewer = Value
        End Set
    End Property

    Public Shared _IsOpenCType_CustomField As Boolean = False
    Public Shared Property IsOpenCType_CustomField() As Boolean
        Get
            Return _IsOpenCType_CustomField
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenCType_CustomField = Value
        End Set
    End Property
    Public Shared _IsOpenCuts As Boolean = False
    Public Shared Property IsOpenCuts() As Boolean
        Get
            Return _IsOpenCuts
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenCuts = Value
        End Set
    End Property

    Public Shared _IsOpenIncentives As Boolean = False
    Public Shared Property IsOpenIncentives() As Boolean
        Get
            Return _IsOpenIncentives
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenIncentives = Value
        End Set
    End Property

    Public Shared _IsOpenFinanceYear As Boolean = False
    Public Shared Property IsOpenFinanceYear() As Boolean
        Get
            Return _IsOpenFinanceYear
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenFinanceYear = Value
        End Set
    End Property

    Public Shared _IsOpenCOA As Boolean = False
    Public Shared Property IsOpenCOA() As Boolean
        Get
            Return _IsOpenCOA
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenCOA = Value
        End Set
    End Property

    Public Shared _IsOpenTax As Boolean = False
    Public Shared Property IsOpenTax() As Boolean
        Get
            Return _IsOpenTax
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenTax = Value
        End Set
    End Property
    Public Shared _IsOpenPartyFiles As Boolean = False
    Public Shared Property IsOpenPartyFiles() As Boolean
        Get
            Return _IsOpenPartyFiles
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenPartyFiles = Value
        End Set
    End Property
    Public Shared _IsOpenReceives As Boolean = False
    Public Shared Property IsOpenReceives() As Boolean
        Get
            Return _IsOpenReceives
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenReceives = Value
        End Set
    End Property

    Public Shared _IsOpenPayments As Boolean = False
    Public Shared Property IsOpenPayments() As Boolean
        Get
            Return _IsOpenPayments
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenPayments = Value
        End Set
    End Property

    Public Shared _IsOpenServices As Boolean = False
    Public Shared Property IsOpenServices() As Boolean
        Get
            Return _IsOpenServices
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenServices = Value
        End Set
    End Property
    Public Shared _IsOpenStatusProgress As Boolean = False
    Public Shared Property IsOpenStatusProgress() As Boolean
        Get
            Return _IsOpenStatusProgress
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenStatusProgress = Value
        End Set
    End Property
    Public Shared _IsOpenTaskSerch As Boolean = False
    Public Shared Property IsOpenTaskSerch() As Boolean
        Get
            Return _IsOpenTaskSerch
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenTaskSerch = Value
        End Set
    End Property

    Public Shared _IsOpenInbox As Boolean = False
    Public Shared Property IsOpenInbox() As Boolean
        Get
            Return _IsOpenInbox
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenInbox = Value
        End Set
    End Property
    Public Shared _IsOpenLogSerch As Boolean = False
    Public Shared Property IsOpenLogSerch() As Boolean
        Get
            Return _IsOpenLogSerch
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenLogSerch = Value
        End Set
    End Property
    Public Shared _IsOpenPaymentsSearch As Boolean = False
    Public Shared Property IsOpenPaymentsSearch() As Boolean
        Get
            Return _IsOpenPaymentsSearch
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenPaymentsSearch = Value
        End Set
    End Property
    Public Shared _IsOpenInvoiceSearch As Boolean = False
    Public Shared Property IsOpenInvoiceSearch() As Boolean
        Get
            Return _IsOpenInvoiceSearch
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenInvoiceSearch = Value
        End Set
    End Property

    Public Shared _IsOpenReciptVoucher As Boolean = False
    Public Shared Property IsOpenReciptVoucher() As Boolean
        Get
            Return _IsOpenReciptVoucher
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenReciptVoucher = Value
        End Set
    End Property

    Public Shared _IsOpenPaymentVoucher As Boolean = False
    Public Shared Property IsOpenPaymentVoucher() As Boolean
        Get
            Return _IsOpenPaymentVoucher
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenPaymentVoucher = Value
        End Set
    End Property

    Public Shared _IsOpenCCompanyStatus As Boolean = False
    Public Shared Property IsOpenCCompanyStatus() As Boolean
        Get
            Return _IsOpenCCompanyStatus
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenCCompanyStatus = Value
        End Set
    End Property
    Public Shared _IsOpenCCompanyType As Boolean = False
    Public Shared Property IsOpenCCompanyType() As Boolean
        Get
            Return _IsOpenCCompanyType
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenCCompanyType = Value
        End Set
    End Property
    Public Shared _IsOpenCCompanyEstablish As Boolean = False
    Public Shared Property IsOpenCCompanyEstablish() As Boolean
        Get
            Return _IsOpenCCompanyEstablish
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenCCompanyEstablish = Value
        End Set
    End Property
    Public Shared _IsOpenInvoiceDetails As Boolean = False
    Public Shared Property IsOpenInvoiceDetails() As Boolean
        Get
            Return _IsOpenInvoiceDetails
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenInvoiceDetails = Value
        End Set
    End Property
    ''' <summary>
    ''' Declared among the flags, but it is the storage for the dtmDateWhenEnterSystem property
    ''' further down. It stays Nothing until set.
    ''' </summary>
    Public Shared _dtmDateWhenEnterSystem As Date?
    Public Shared _IsOpenInvoiceLokup As Boolean = False
    Public Shared Property IsOpenInvoicelokup() As Boolean
        Get
            Return _IsOpenInvoiceLokup
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenInvoiceLokup = Value
        End Set
    End Property

    Public Shared _IsOpenCCompanySearch As Boolean = False
    Public Shared Property IsOpenCCompanySearch() As Boolean
        Get
            Return _IsOpenCCompanySearch
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenCCompanySearch = Value
        End Set
    End Property
    Public Shared _IsOpenFinLookup As Boolean = False
    Public Shared Property IsOpenFinLookup() As Boolean
        Get
            Return _IsOpenFinLookup
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenFinLookup = Value
        End Set
    End Property
    Public Shared _IsOpenUserSecurity As Boolean = False
    Public Shared Property IsOpenUserSecurity() As Boolean
        Get
            Return _IsOpenUserSecurity
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenUserSecurity = Value
        End Set
    End Property
    Public Shared Property dtmDateWhenEnterSystem() As Date?
        Get
            Return _dtmDateWhenEnterSystem
        End Get
        Set(ByVal value As Date?)
            _dtmDateWhenEnterSystem = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing until assigned. The setter stores whatever it is given, without any check.
    ''' </summary>
    Public Shared _objmyLicInfo As LicInfo
    Public Shared Property objmyLicInfo() As LicInfo
        Get
            Return _objmyLicInfo
        End Get
        Set(ByVal value As LicInfo)
            _objmyLicInfo = value
        End Set
    End Property
    Public Shared _objMyLicense As FeaturesData
    ''' <summary>
    ''' The property name differs from its field: objLicenseAndFearturs reads and writes
    ''' _objMyLicense. It is Nothing until a FeaturesData is assigned.
    ''' </summary>
    Public Shared Property objLicenseAndFearturs() As FeaturesData
        Get
            Return _objMyLicense
        End Get
        Set(ByVal value As FeaturesData)
            _objMyLicense = value
        End Set
    End Property
    ''' <summary>
    ''' Defaults to False until something sets it, as does Autherized below.
    ''' </summary>
    Public Shared _registered As Boolean
    Public Shared Property registered() As Boolean
        Get
            Return _registered
        End Get
        Set(ByVal value As Boolean)
            _registered = value
        End Set
    End Property

    Public Shared _Autherized As Boolean
    Public Shared Property Autherized() As Boolean
        Get
            Return _Autherized
        End Get
        Set(ByVal value As Boolean)
            _Autherized = value
        End Set
    End Property
    Public Shared _IsOpenBaseExpSearch As Boolean = False
    Public Shared Property IsOpenBaseExpSearch() As Boolean
        Get
            Return _IsOpenBaseExpSearch
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenBaseExpSearch = Value
        End Set
    End Property

    ''' <summary>
    ''' Auto-implemented, so unlike the flags around it there is no public backing field to write
    ''' directly. It starts False.
    ''' </summary>
    Public Shared Property IsOpenSubscription As Boolean
    Public Shared _IsOpenInvoiceMaster_INV As Boolean = False
    Public Shared Property IsOpenInvoiceMaster_INV() As Boolean
        Get
            Return _IsOpenInvoiceMaster_INV
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenInvoiceMaster_INV = Value
        End Set
    End Property
    Public Shared _IsOpenInvoiceMaster_Bill As Boolean = False
    Public Shared Property IsOpenInvoiceMaster_Bill() As Boolean
        Get
            Return _IsOpenInvoiceMaster_Bill
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenInvoiceMaster_Bill = Value
        End Set
    End Property
    Public Shared _IsOpenInvoiceMaster_BUY As Boolean = False
    Public Shared Property IsOpenInvoiceMaster_Buy() As Boolean
        Get
            Return _IsOpenInvoiceMaster_BUY
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenInvoiceMaster_BUY = Value
        End Set
    End Property
    Public Shared _IsOpenInvoiceMaster_Notice As Boolean = False
    Public Shared Property IsOpenInvoiceMaster_Notice() As Boolean
        Get
            Return _IsOpenInvoiceMaster_Notice
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenInvoiceMaster_Notice = Value
        End Set
    End Property
    ''' <summary>
    ''' Private. It holds the enum's default value until EnumLicenseType is assigned. _EnumLoginType
    ''' below behaves the same way.
    ''' </summary>
    Private Shared _EnumLicenseType As Globals.LicenseType

    Public Shared Property EnumLicenseType() As Globals.LicenseType
        Get
            Return _EnumLicenseType
        End Get
        Set(ByVal value As Globals.LicenseType)
            _EnumLicenseType = value
        End Set
    End Property
    Private Shared _EnumLoginType As Globals.LoginType
    Public Shared Property EnumLoginType() As Globals.LoginType
        Get
            Return _EnumLoginType
        End Get
        Set(ByVal value As Globals.LoginType)
            _EnumLoginType = value
        End Set
    End Property

    ''' <summary>
    ''' Handler that ValidateEmail attaches to the validator's Verified event. It writes the address
    ''' and the result level to the console. Reason can be Nothing, so its Message is read only
    ''' after that check.
    ''' </summary>
    Private Shared Sub valid_Verified(ByVal sender As Object, ByVal e As MailBee.AddressCheck.VerifiedEventArgs)
        Console.WriteLine("*** Verified ***")
        Console.WriteLine("Email: " & e.Email)
        Console.WriteLine("Result: " & e.Result.ToString())

        If e.Reason IsNot Nothing Then
            Console.WriteLine("Reason: " & e.Reason.Message)
        End If

        Console.WriteLine()
    End Sub


    ''' <summary>
    ''' Returns "OK" for the OK level and "Bad Format" for the SendAttempt level. Any other level
    ''' leaves the Select with no Return, and the empty Catch swallows every exception. In both
    ''' cases the function ends without a value and returns Nothing, so callers have to treat
    ''' Nothing as a third outcome.
    ''' </summary>
    Public Shared Function ValidateEmail(ByVal theEmail As String) As String
        Try



            ' Each call builds its own validator. The handler added below is therefore tied to
            ' this instance only and does not pile up across calls.
            Dim valid As MailBee.AddressCheck.EmailAddressValidator = New MailBee.AddressCheck.EmailAddressValidator("YOUR-MAILBEE-LICENSE-KEY")

            ' Fills the validator's DNS server list from the machine's own settings before Verify
            ' runs.
            valid.DnsServers.Autodetect()

            ' Attached before Verify is called, so it is already in place for any Verified event
            ' that call raises.
            AddHandler valid.Verified, AddressOf valid_Verified

            Dim result As MailBee.AddressCheck.AddressValidationLevel = valid.Verify(theEmail)
            Select Case result
                Case MailBee.AddressCheck.AddressValidationLevel.OK
                    Return "OK"
                Case MailBee.AddressCheck.AddressValidationLevel.SendAttempt
                    Return "Bad Format"
            End Select

        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Returns only the Boolean from wininet's InternetGetConnectedState. The flags written into
    ''' Desc are thrown away, so callers learn whether there is a connection but not what kind it
    ''' is.
    ''' </summary>
    Public Shared Function IsConnectedToInternet() As Boolean
        Dim Desc As Integer
        Return InternetGetConnectedState(Desc, 0)
    End Function
    ''' <summary>
    ''' Starts as an empty list, so lstLoginInfo never yields Nothing unless something explicitly
    ''' assigns Nothing. The subscription and security lists below follow the same pattern.
    ''' </summary>
    Public Shared _lstLoginInfo As New SerializableList(Of UserData)
    Public Shared Property lstLoginInfo() As SerializableList(Of UserData)
        Get
            Return _lstLoginInfo
        End Get
        Set(ByVal Value As SerializableList(Of UserData))
            _lstLoginInfo = Value
        End Set
    End Property
    Public Shared _LstSupscriptionData As New SerializableList(Of Subscription_M_Data)
    Public Shared Property lstSubscription_M_Data() As SerializableList(Of Subscription_M_Data)
        Get
            Return _LstSupscriptionData
        End Get
        Set(ByVal Value As SerializableList(Of Subscription_M_Data))
            _LstSupscriptionData = Value
        End Set
    End Property
    Public Shared _lstSecurityInfo As New SerializableList(Of UserSecurityData)
    Public Shared Property lstSecurityInfo() As SerializableList(Of UserSecurityData)
        Get
            Return _lstSecurityInfo
        End Get
        Set(ByVal Value As SerializableList(Of UserSecurityData))
            _lstSecurityInfo = Value
        End Set
    End Property
    Public Shared _IsOpenOfficeExpens As Boolean = False
    Public Shared Property IsOpenOfficeExpens() As Boolean
        Get
            Return _IsOpenOfficeExpens
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenOfficeExpens = Value
        End Set
    End Property
    Public Shared _IsOpenOfficeExpensSearch As Boolean = False
    Public Shared Property IsOpenOfficeExpensSearch() As Boolean
        Get
            Return _IsOpenOfficeExpensSearch
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenOfficeExpensSearch = Value
        End Set
    End Property
    Public Shared _IsOpenShortCut As Boolean = False
    Public Shared Property IsOpenShortCut() As Boolean
        Get
            Return _IsOpenShortCut
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenShortCut = Value
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Wraps _intCourtType, declared at the top of the class. The setter does no range or null
    ''' check, so Nothing is a valid stored value.
    ''' </summary>
    Public Shared Property intCourtType() As Long?
        Get
            Return _intCourtType
        End Get
        Set(ByVal value As Long?)
            _intCourtType = value
        End Set
    End Property
    ''' <summary>
    ''' Wraps _intRegBook, declared at the top of the class. Like intCourtType, it stores any value,
    ''' including Nothing.
    ''' </summary>
    Public Shared Property intRegBook() As Long?
        Get
            Return _intRegBook
        End Get
        Set(ByVal value As Long?)
            _intRegBook = value
        End Set
    End Property
#Region "Declare"
    ''' <summary>
    ''' Registry read by IsFormOpend and Close_Form. Each entry's strFormName is matched against a
    ''' Form's Name, and strFormScreenName supplies the text of the close prompt. Both methods do
    ''' nothing when this list is Nothing or empty.
    ''' </summary>
    Public Shared _LstOpenedForms As New SerializableList(Of OpenedFormsData)

    Public Shared Property LstOpenedForms() As SerializableList(Of OpenedFormsData)
        Get
            Return _LstOpenedForms
        End Get
        Set(ByVal Value As SerializableList(Of OpenedFormsData))
            _LstOpenedForms = Value
        End Set
    End Property
    Public Shared _LstOfficeInfo As New SerializableList(Of OfficeData)

    Public Shared Property LstOfficeInfo() As SerializableList(Of OfficeData)
        Get
            Return _LstOfficeInfo
        End Get
        Set(ByVal Value As SerializableList(Of OfficeData))
            _LstOfficeInfo = Value
        End Set
    End Property

    Public Shared _LstTipsAdsData As New SerializableList(Of TipsAdsData)

    Public Shared Property LstTipsAdsData() As SerializableList(Of TipsAdsData)
        Get
            Return _LstTipsAdsData
        End Get
        Set(ByVal Value As SerializableList(Of TipsAdsData))
            _LstTipsAdsData = Value
        End Set
    End Property

    ''' <summary>
    ''' Typed as TipsAdsData like the tips and ads lists, but CreateDesc uses it as a short numbered
    ''' status log. CreateDesc reads its Count without a Nothing check, so the list must stay
    ''' assigned.
    ''' </summary>
    Public Shared _LstLogStatusData As New SerializableList(Of TipsAdsData)

    Public Shared Property LstLogStatusData() As SerializableList(Of TipsAdsData)
        Get
            Return _LstLogStatusData
        End Get
        Set(ByVal Value As SerializableList(Of TipsAdsData))
            _LstLogStatusData = Value
        End Set
    End Property
    Public Shared _LstAdsData As New SerializableList(Of TipsAdsData)

    Public Shared Property LstAdsData() As SerializableList(Of TipsAdsData)
        Get
            Return _LstAdsData
        End Get
        Set(ByVal Value As SerializableList(Of TipsAdsData))
            _LstAdsData = Value
        End Set
    End Property

    ''' <summary>
    ''' Suffix placed after a form's screen name and one separating space to build the Yes/No prompt
    ''' in IsFormOpend. Its own leading and trailing spaces are part of the displayed text.
    ''' </summary>
    Public Shared ClosingForm As String = " فعالة, سوف يتم إغلاقها, هل انت متأكد؟ "
#End Region

#Region "Actions"
    ''' <summary>
    ''' Plain shared flag that starts False. Its accessors contain no logic.
    ''' </summary>
    Public Shared _Closed As Boolean = False
    Public Shared Property Closed() As Boolean
        Get
            Return _Closed
        End Get
        Set(ByVal Value As Boolean)
            _Closed = Value
        End Set
    End Property


    Private Enum AddressStatus
        Good
        ProbablyGreylisted
        ProbablyBad
        Bad
    End Enum

    Public Shared _IsOpenSearchTrans As Boolean = False
    Public Shared Property IsOpenSearchTrans() As Boolean
        Get
            Return _IsOpenSearchTrans
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenSearchTrans = Value
        End Set
    End Property


    Public Shared _IsOpenManualTrans As Boolean = False
    Public Shared Property IsOpenManualTrans() As Boolean
        Get
            Return _IsOpenManualTrans
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenManualTrans = Value
        End Set
    End Property


    Public Shared _IsOpenClocation As Boolean = False
    Public Shared Property IsOpenClocation() As Boolean
        Get
            Return _IsOpenClocation
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenClocation = Value
        End Set
    End Property

    Public Shared _IsOpenRate As Boolean = False
    Public Shared Property IsOpenRate() As Boolean
        Get
            Return _IsOpenRate
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenRate = Value
        End Set
    End Property
    Public Shared _IsOpenCaseMoney As Boolean = False
    Public Shared Property IsOpenCaseMoney() As Boolean
        Get
            Return _IsOpenCaseMoney
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenCaseMoney = Value
        End Set
    End Property

    Public Shared _IsOpenGenMoney As Boolean = False
    Public Shared Property IsOpenGenMoney() As Boolean
        Get
            Return _IsOpenGenMoney
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenGenMoney = Value
        End Set
    End Property
    ''' <summary>
    ''' Unlike the other IsOpen flags, this backing field is Private. It can only be reached through
    ''' IsOpenSearchCaseMoney, whose name is spelled differently from the field.
    ''' </summary>
    Private Shared _IsOpenSeqarchCaseMoney As Boolean = False
    Public Shared Property IsOpenSearchCaseMoney() As Boolean
        Get
            Return _IsOpenSeqarchCaseMoney
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenSeqarchCaseMoney = Value
        End Set
    End Property
    Public Shared _IsOpenCType As Boolean = False
    Public Shared Property IsOpenCType() As Boolean
        Get
            Return _IsOpenCType
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenCType = Value
        End Set
    End Property
    Public Shared _IsOpenCClass As Boolean = False
    Public Shared Property IsOpenCClass() As Boolean
        Get
            Return _IsOpenCClass
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenCClass = Value
        End Set
    End Property
    Public Shared _IsOpenJudges As Boolean = False
    Public Shared Property IsOpenJudges() As Boolean
        Get
            Return _IsOpenJudges
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenJudges = Value
        End Set
    End Property
    Public Shared _IsOpenAgency As Boolean = False
    Public Shared Property IsOpenAgency() As Boolean
        Get
            Return _IsOpenAgency
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenAgency = Value
        End Set
    End Property
    Public Shared _IsOpenAppearance As Boolean = False
    Public Shared Property IsOpenAppearance() As Boolean
        Get
            Return _IsOpenAppearance
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenAppearance = Value
        End Set
    End Property
    Public Shared _IsOpenParticipant As Boolean = False
    Public Shared Property IsOpenParticipant() As Boolean
        Get
            Return _IsOpenParticipant
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenParticipant = Value
        End Set
    End Property
    Public Shared _IsOpenHearing As Boolean = False
    Public Shared Property IsOpenHearing() As Boolean
        Get
            Return _IsOpenHearing
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenHearing = Value
        End Set
    End Property
    ''' <summary>
    ''' No property wraps this flag, so code reaches it only as the public field.
    ''' </summary>
    Public Shared _IsOpenSchadule As Boolean = False
    Public Shared _IsOpenAllAlert As Boolean = False
    Public Shared Property IsOpenAllAlert() As Boolean
        Get
            Return _IsOpenAllAlert
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenAllAlert = Value
        End Set
    End Property
    Public Shared _IsOpenEmailForm As Boolean = False
    Public Shared Property IsOpenEmailForm() As Boolean
        Get
            Return _IsOpenEmailForm
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenEmailForm = Value
        End Set
    End Property
    Public Shared _IsOpenEvent As Boolean = False
    Public Shared Property IsOpenEvent() As Boolean
        Get
            Return _IsOpenEvent
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenEvent = Value
        End Set
    End Property
    Public Shared _IsOpenMsg As Boolean = False
    Public Shared Property IsOpenMsg() As Boolean
        Get
            Return _IsOpenMsg
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenMsg = Value
        End Set
    End Property
    Public Shared _IsOpenCaseCourt As Boolean = False
    Public Shared Property IsOpenCaseCourt() As Boolean
        Get
            Return _IsOpenCaseCourt
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenCaseCourt = Value
        End Set
    End Property
    Public Shared _IsOpenSearchParty As Boolean = False
    Public Shared Property IsOpenSearchParty() As Boolean
        Get
            Return _IsOpenSearchParty
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenSearchParty = Value
        End Set
    End Property
    Public Shared _IsOpenSearchCase As Boolean = False
    Public Shared Property IsOpenSearchCase() As Boolean
        Get
            Return _IsOpenSearchCase
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenSearchCase = Value
        End Set
    End Property
    Public Shared _IsOpenSearchCase_Popup As Boolean = False
    Public Shared Property IsOpenSearchCase_Popup() As Boolean
        Get
            Return _IsOpenSearchCase_Popup
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenSearchCase_Popup = Value
        End Set
    End Property
    Public Shared _IsOpenDeleteCase As Boolean = False
    Public Shared Property IsOpenDeleteCase() As Boolean
        Get
            Return _IsOpenDeleteCase
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenDeleteCase = Value
        End Set
    End Property
    Public Shared _IsOpenUnLinkCase As Boolean = False
    ''' <summary>
    ''' Set comes before Get here. The order of accessors inside a VB property has no effect.
    ''' </summary>
    Public Shared Property IsOpenUnlinkCase() As Boolean
        Set(ByVal Value As Boolean)
            _IsOpenUnLinkCase = Value
        End Set
        Get
            Return _IsOpenUnLinkCase
        End Get
    End Property
    Public Shared _IsOpenOffice As Boolean = False
    Public Shared Property IsOpenOffice() As Boolean
        Get
            Return _IsOpenOffice
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenOffice = Value
        End Set
    End Property
    Public Shared _IsOpenEMPSalary As Boolean = False
    Public Shared Property IsOpenEMPSalary() As Boolean
        Get
            Return _IsOpenEMPSalary
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenEMPSalary = Value
        End Set
    End Property
    Public Shared _IsOpenRewards As Boolean = False
    Public Shared Property IsOpenRewards() As Boolean
        Get
            Return _IsOpenRewards
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenRewards = Value
        End Set
    End Property
    Public Shared _IsOpenPunish As Boolean = False
    Public Shared Property IsOpenPunish() As Boolean
        Get
            Return _IsOpenPunish
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenPunish = Value
        End Set
    End Property
    Public Shared _IsOpenEmpLoan As Boolean = False
    Public Shared Property IsOpenEmpLoan() As Boolean
        Get
            Return _IsOpenEmpLoan
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenEmpLoan = Value
        End Set
    End Property
    Public Shared _IsOpenEmpCustdy As Boolean = False
    Public Shared Property IsOpenEmpCustdy() As Boolean
        Get
            Return _IsOpenEmpCustdy
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenEmpCustdy = Value
        End Set
    End Property
    Public Shared _IsOpenSearchHearing As Boolean = False
    Public Shared Property IsOpenSearchHearing() As Boolean
        Get
            Return _IsOpenSearchHearing
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenSearchHearing = Value
        End Set
    End Property
    Public Shared _IsOpenCase As Boolean = False
    Public Shared Property IsOpenCase() As Boolean
        Get
            Return _IsOpenCase
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenCase = Value
        End Set
    End Property

    ''' <summary>
    ''' Property over _lstUserLoginData, which is declared at the top of the class. It returns
    ''' Nothing until a list is assigned.
    ''' </summary>
    Public Shared Property lstUserLoginData() As SerializableList(Of UserData)
        Get
            Return _lstUserLoginData
        End Get
        Set(ByVal value As SerializableList(Of UserData))
            _lstUserLoginData = value
        End Set
    End Property

    Public Shared _IsOpenPartyType As Boolean = False
    Public Shared Property IsOpenPartyType() As Boolean
        Get
            Return _IsOpenPartyType
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenPartyType = Value
        End Set
    End Property
    Public Shared _IsOpenCaseStatus As Boolean = False
    Public Shared Property IsOpenCaseStatus() As Boolean
        Get
            Return _IsOpenCaseStatus
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenCaseStatus = Value
        End Set
    End Property
    Public Shared _IsOpenPartyTypeDef As Boolean = False
    Public Shared Property IsOpenPartyTypeDef() As Boolean
        Get
            Return _IsOpenPartyTypeDef
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenPartyTypeDef = Value
        End Set
    End Property
    Public Shared _IsOpenRegBook As Boolean = False
    Public Shared Property IsOpenRegBook() As Boolean
        Get
            Return _IsOpenRegBook
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenRegBook = Value
        End Set
    End Property
    Public Shared _IsOpenCaseType As Boolean = False
    Public Shared Property IsOpenCaseType() As Boolean
        Get
            Return _IsOpenCaseType
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenCaseType = Value
        End Set
    End Property

    Public Shared _IsOpenCompanyCreate As Boolean = False
    Public Shared Property IsOpenCompanyCreate() As Boolean
        Get
            Return _IsOpenCompanyCreate
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenCompanyCreate = Value
        End Set
    End Property
    Public Shared _IsOpenCompanySearch As Boolean = False
    Public Shared Property IsOpenCompanySearch() As Boolean
        Get
            Return _IsOpenCompanySearch
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenCompanySearch = Value
        End Set
    End Property

    Public Shared _IsOpenDepartments As Boolean = False
    Public Shared Property IsOpenDepartments() As Boolean
        Get
            Return _IsOpenDepartments
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenDepartments = Value
        End Set
    End Property
    Public Shared _IsOpenContracts As Boolean = False
    Public Shared Property IsOpenContracts() As Boolean
        Get
            Return _IsOpenContracts
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenContracts = Value
        End Set
    End Property
    Public Shared _IsOpenGovProcs As Boolean = False
    Public Shared Property IsOpenGovProcs() As Boolean
        Get
            Return _IsOpenGovProcs
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenGovProcs = Value
        End Set
    End Property

    Public Shared _IsOpenWorkSearch As Boolean = False
    Public Shared Property IsOpenWorkSearch() As Boolean
        Get
            Return _IsOpenWorkSearch
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenWorkSearch = Value
        End Set
    End Property
    Public Shared _IsOpenWorkSearch_Popup As Boolean = False
    Public Shared Property IsOpenWorkSearch_Popup() As Boolean
        Get
            Return _IsOpenWorkSearch_Popup
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenWorkSearch_Popup = Value
        End Set
    End Property

    Public Shared _IsOpenUsers As Boolean = False
    Public Shared Property IsOpenUsers() As Boolean
        Get
            Return _IsOpenUsers
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenUsers = Value
        End Set
    End Property
    Public Shared _IsOpenLawyerSchedule As Boolean = False
    Public Shared Property IsOpenLawyerSchedule() As Boolean
        Get
            Return _IsOpenLawyerSchedule
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenLawyerSchedule = Value
        End Set
    End Property
    Public Shared _IsOpenBackUpRestore As Boolean = False
    Public Shared Property IsOpenBackUpRestore() As Boolean
        Get
            Return _IsOpenBackUpRestore
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenBackUpRestore = Value
        End Set
    End Property

    Public Shared _IsOpenClientReport As Boolean = False
    Public Shared Property IsOpenClientReport() As Boolean
        Get
            Return _IsOpenClientReport
        End Get
        Set(ByVal Value As Boolean)
            _IsOpenClientReport = Value
        End Set
    End Property

    ''' <summary>
    ''' Despite its name, this Sub returns nothing. It looks for an open form whose Name equals
    ''' frmName.Name, then for a registry entry with that name, and asks the user whether to close
    ''' the form. Example: "frmCase" is open and registered with screen name S. The prompt is S, a
    ''' space and ClosingForm. Yes closes the form. No moves on to later entries with the same
    ''' strFormName, which can prompt again. The search stops at the first open form whose name
    ''' matches, whether or not anything was closed.
    ''' </summary>
    Public Shared Sub IsFormOpend(ByVal frmName As Form)
        If LstOpenedForms IsNot Nothing AndAlso LstOpenedForms.Count > 0 Then
            ' Iterate through the open child forms.
            For Each form As Form In Application.OpenForms
                ' The comparison is by Name only, so frmName just needs to carry the right Name.
                ' It can be a different instance from the form that is found and closed.
                If (form.Name = frmName.Name) Then
                    For index = 0 To LstOpenedForms.Count - 1
                        ' AndAlso short-circuits, so the dialog appears only for entries whose
                        ' strFormName matches. Unregistered forms are never prompted.
                        If form.Name = LstOpenedForms(index).strFormName AndAlso MessageShowCls.ShowDialog(LstOpenedForms(index).strFormScreenName & " " & ClosingForm, "") = DialogResult.Yes Then
                            ' Closing changes Application.OpenForms. The Return right after it
                            ' ends the For Each before the loop would advance over the modified
                            ' collection.
                            form.Close()
                            Return
                        End If
                    Next
                    ' Reached when a matching open form has no registry entry, or when every
                    ' prompt was answered No. Nothing is closed in either case.
                    Return
                End If
            Next

        End If
        Return

    End Sub

    ''' <summary>
    ''' Removes the registry entry for frmName from LstOpenedForms without closing any form. It acts
    ''' only while a form with that Name is still in Application.OpenForms, so it must be called
    ''' before the form leaves that collection. Only the first matching entry is removed.
    ''' </summary>
    Public Shared Sub Close_Form(ByVal frmName As Form)
        If LstOpenedForms IsNot Nothing AndAlso LstOpenedForms.Count > 0 Then
            ' Iterate through the open child forms.
            For Each form As Form In Application.OpenForms
                If (form.Name = frmName.Name) Then
                    For index = 0 To LstOpenedForms.Count - 1
                        If form.Name = LstOpenedForms(index).strFormName Then
                            ' Removing an entry shifts later ones down, and the loop bound was
                            ' fixed at the old Count - 1 when the loop began. Returning here keeps
                            ' the loop from indexing past the list's new end.
                            LstOpenedForms.Remove(LstOpenedForms(index))
                            Return
                        End If
                    Next
                    Return
                End If
            Next

        End If
        Return

    End Sub
    ''' <summary>
    ''' Adds one entry to LstLogStatusData, with a code based on the current count. The description
    ''' is built only in one case, explained below, and the name is always an empty string.
    ''' </summary>
    Public Shared Sub CreateDesc(ByVal strop As String, ByVal strFormName As String, ByVal strdata As String)

        Dim objTipsAdsData As New TipsAdsData
        ' At exactly ten entries, the one at index 9 is removed and this call adds nothing. Trace:
        ' a call with 10 entries leaves 9, and the next call adds one coded 10, so once full the
        ' list alternates between 9 and 10. A list already longer than ten is not trimmed here.
        If LstLogStatusData.Count = 10 Then
            LstLogStatusData.RemoveAt(9)
            Return
        End If
        ' strTADesc is set only when strop is empty, so strop contributes nothing beyond its
        ' surrounding spaces. With a non-empty strop, the new entry's description is left unset.
        ' Example: strFormName "A" and strdata "B" give "A :  B" followed directly by the Arabic
        ' suffix.
        If strop = "" Then
            objTipsAdsData.strTADesc = strFormName & " : " & strop & " " & strdata & "في قاعدة البيانات  "
        End If

        ' The code is the count before adding, plus one. Example: with 3 entries the new entry
        ' gets 4, so codes follow position as long as entries are added only by this method.
        objTipsAdsData.intTACode = CLng(LstLogStatusData.Count + 1)
        objTipsAdsData.strTAName = ""
        LstLogStatusData.Add(objTipsAdsData)
    End Sub

    ''' <summary>
    ''' Maps a party-side code to one of the three Arabic labels in the comments below, for 1, 2 and
    ''' 3 in that order. Nothing and any other value, including 0 or negatives, return "---".
    ''' </summary>
    Public Shared Function GetPartySide_Name(ByVal intPside As Long?) As String
        If intPside Is Nothing Then
            Return "---"
        Else
            'الموكل
            'الخصم
            'أخرين
            If intPside = 1 Then
                Return "الموكل"
            ElseIf intPside = 2 Then
                Return "الخصم"
            ElseIf intPside = 3 Then
                Return "أخرين"
            Else
                Return "---"
            End If
        End If
    End Function
    ''' <summary>
    ''' Maps a Globals.RelatedCategory value to an Arabic label for Cases, Works and None. Nothing
    ''' and any unrecognised value both return an empty string, not "---", because the initial "---"
    ''' is overwritten on every path. Any exception is caught and also yields "".
    ''' </summary>
    Public Shared Function CreateRelatedCategoryName(ByVal intCategory As Long?) As String
        Try
            Dim strCategoryName As String = "---"
            If intCategory IsNot Nothing Then
                If intCategory = Globals.RelatedCategory.Cases Then
                    strCategoryName = "قضايا"
                    Return strCategoryName
                ElseIf intCategory = Globals.RelatedCategory.Works Then
                    strCategoryName = "أعمال"
                    Return strCategoryName
                ElseIf intCategory = Globals.RelatedCategory.None Then
                    strCategoryName = "لاشيء"
                    Return strCategoryName
                Else
                    strCategoryName = ""
                    Return strCategoryName
                End If
            Else
                strCategoryName = ""
                Return strCategoryName
            End If
        Catch ex As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Windows wininet import used by IsConnectedToInternet. Description is marked Out, so the API
    ''' writes its connection flags into the caller's variable. The only caller passes 0 for
    ''' ReservedValue.
    ''' </summary>
    Private Declare Function InternetGetConnectedState Lib "wininet.dll" (<Out()> ByRef Description As Integer, ByVal ReservedValue As Integer) As Boolean
#End Region

End Class
