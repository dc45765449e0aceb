' Shows one embedded RDLC report in a ReportViewer, chosen and fed entirely through public
' properties that the caller sets before the form is shown. The caller picks a report kind with
' ScreenLookupType, names the layout with ReportName and fills whichever lst properties that kind
' reads. The Load handler then sets a screen title, binds those objects to the report's named
' datasets and points the viewer at the embedded resource. It also passes office details and a
' logo from SetReportParam as report parameters. Data flows one way, from the properties into the
' viewer, once per load, and a kind with no matching Case leaves the viewer unbound.
Imports Common
Imports Microsoft.Reporting.WinForms
Public Class frmReportManager
    ''' <summary>
    ''' Selects which dataset binding the Load handler performs. Only some members have a Case
    ''' there, such as Cases, Hearing, xCompany or Invoices. Others, such as Nationalities, Judges
    ''' or Rates, match nothing and bind no data. Values count up by one from NONE = -1, so
    ''' inserting a member renumbers every later one and changes what any stored or passed integer
    ''' maps to.
    ''' </summary>
    Enum LookupEnum
        NONE = -1
        FTDepartmentNameByFTCourtCode
        FTDepartmentWithTypeByFtCourtCode
        Nationalities
        FTLocations
        CJudges
        CourtsType
        courtTypeALLData
        RegistryBook
        CaseStatus
        PartyType
        Participant
        CaseClass
        Appearance
        Judges
        Users
        UsersRoles
        CaseType
        Alerts
        Cases
        Hearing
        CaseDetail
        HearingSearch
        ClientInfo
        ClientCustomHearing
        CaseBasicAndExpenss
        CustomBasicAndExpenss
        ParticipantType
        UsersAll
        OfficeExpenss
        Departments
        CaseProcedure
        GovProc
        CaseMoneyByParty
        Rates
        CompanyType
        CompanyType2
        CompanyEstablish
        CompanyStatus
        CompanyComm
        CompanyMGT
        NoneCaseProc
        NoneCaseProcSearch
        xCompany
        CompanyManagerTitle
        MoneyAdv
        CompanySearch
        MoneyAdvCases
        MoneyAdvComp
        MoneyAdvSummary
        Invoices
        ReceiptVoucher
        PaymentVoucher
    End Enum

    ''' <summary>
    ''' With the default NONE, Load matches no Case and raises no error, so a caller that forgets to
    ''' set this gets an empty viewer rather than an exception.
    ''' </summary>
    Public Property ScreenLookupType As LookupEnum = LookupEnum.NONE
    ''' <summary>
    ''' The main source, bound under a different dataset name depending on the kind:
    ''' Common_CaseData, Common_HearingData, Common_OfficeExpensData, Common_ParticipantData or
    ''' Common_AlertData. Every list property is typed Object, so nothing at compile time checks
    ''' that its fields match what the report expects.
    ''' </summary>
    Public Property lstBaseData As Object
    ''' <summary>
    ''' This property and those through lstHearingData, plus lstCaseResultData and
    ''' lstCaseCustomeData, are read only by the CaseDetail case, which binds all nine at once.
    ''' </summary>
    Public Property lstWarningData As Object
    Public Property lstNoteData As Object
    Public Property lstRelatedData As Object
    Public Property lstClassData As Object
    Public Property lstPartyData As Object
    Public Property lstHearingData As Object
    ''' <summary>
    ''' lstBasicMoneyData and lstExpensMoneyData are read only by CaseBasicAndExpenss, alongside
    ''' lstBaseData as the case dataset.
    ''' </summary>
    Public Property lstBasicMoneyData As Object
    Public Property lstExpensMoneyData As Object
    ''' <summary>
    ''' Read only by CustomBasicAndExpenss, which binds it instead of lstBaseData.
    ''' </summary>
    Public Property lstCustomBasicExpenssData As Object
    Public Property lstCaseResultData As Object
    ''' <summary>
    ''' lstContractData serves both NoneCaseProc and NoneCaseProcSearch. lstContractMoneyData and
    ''' lstContractPartyData are read only by NoneCaseProc, so a caller can leave them unset for the
    ''' search kind.
    ''' </summary>
    Public Property lstContractData As Object
    Public Property lstContractMoneyData As Object
    Public Property lstContractPartyData As Object
    ''' <summary>
    ''' lstCompanyData feeds both xCompany and CompanySearch. The comm, share, management and
    ''' contact lists below are read only by xCompany.
    ''' </summary>
    Public Property lstCompanyData As Object
    ''' <summary>
    ''' Shared by all four MoneyAdv kinds, which bind it under the same dataset name.
    ''' </summary>
    Public Property lstMoneyData As Object
    Public Property lstCompanyCommData As Object
    Public Property lstCompanyShareData As Object
    Public Property lstCompanyMGTData As Object
    Public Property lstCompanyContactData As Object

    ''' <summary>
    ''' lstInvoicesData is the master source and lstInvoicesDetailData the line source for the
    ''' Invoices kind.
    ''' </summary>
    Public Property lstInvoicesData As Object
    Public Property lstInvoicesDetailData As Object
    ''' <summary>
    ''' Used by both ReceiptVoucher and PaymentVoucher.
    ''' </summary>
    Public Property lstPayReceiveData As Object
    Public Property lstCaseCustomeData As Object


    Private _rptName As String
    ''' <summary>
    ''' Resource name without the namespace prefix. Load prepends "NorreNor.", so a value of
    ''' "X.rdlc" is looked up as the embedded resource "NorreNor.X.rdlc". Any folder path in the
    ''' resource name must be included here.
    ''' </summary>
    Public Property ReportName As String
        Get
            Return _rptName
        End Get
        Set(value As String)
            _rptName = value
        End Set
    End Property

    ''' <summary>
    ''' Runs once when the form opens, so ScreenLookupType, ReportName and the needed lists must be
    ''' set before Show. Changing them afterwards does not rebind the viewer.
    ''' </summary>
    Private Sub frmReportManager_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Enabled before any report is loaded so that image items in the report may point to
        ' sources outside the report definition.
        rptViewer.LocalReport.EnableExternalImages = True
        ' Any exception from loading, binding or parameters is caught below, logged and its
        ' message shown. The form then still opens, showing whatever the viewer holds.
        Try

            ' Every Case repeats the same order: title, clear, add datasets, set resource, set
            ' parameters, refresh, then display mode and zoom. The resource must be set before
            ' SetParameters because LocalReport checks parameter names against the loaded
            ' definition and throws for one the report does not declare. Every RDLC used here must
            ' therefore declare each parameter SetReportParam sends.
            Select Case Me.ScreenLookupType
                Case LookupEnum.Cases

                    ' Single-dataset report: lstBaseData is bound as Common_CaseData.
                    Me.strSetScreenName = "تقرير بحث الدعوى"
                    ' Clearing first leaves only the datasets added below on the LocalReport,
                    ' whatever an earlier binding left there.
                    rptViewer.LocalReport.DataSources.Clear()
                    rptViewer.LocalReport.DataSources.Add(New ReportDataSource("Common_CaseData", lstBaseData))

                    rptViewer.LocalReport.ReportEmbeddedResource = "NorreNor." & ReportName
                    ' Only after the resource is set can the parameters be validated against that
                    ' report's declared parameters.
                    rptViewer.LocalReport.SetParameters(SetReportParam())

                    rptViewer.LocalReport.EnableExternalImages = True
                    ' Refresh processes the report with the data sources and parameters now in
                    ' place.
                    rptViewer.LocalReport.Refresh()
                    ' PrintLayout shows pages as they will print. ZoomMode.Percent then sizes them
                    ' by the viewer's ZoomPercent value instead of fitting to width or page.
                    rptViewer.SetDisplayMode(DisplayMode.PrintLayout)
                    rptViewer.ZoomMode = ZoomMode.Percent
                ' The most data-heavy kind: nine datasets, each from its own property except the
                ' case row itself, which comes from lstBaseData.
                Case LookupEnum.CaseDetail
                    rptViewer.LocalReport.DataSources.Clear()
                    Me.strSetScreenName = "تقرير القضية التفصيلي"
                    ' Datasets are matched to the report by name, not by the order of these Add
                    ' calls. A dataset the report declares but that is not added here makes
                    ' LocalReport fail with a missing data source error.
                    rptViewer.LocalReport.DataSources.Add(New ReportDataSource("Common_CaseData", lstBaseData))
                    rptViewer.LocalReport.DataSources.Add(New ReportDataSource("Common_WarningData", lstWarningData))
                    rptViewer.LocalReport.DataSources.Add(New ReportDataSource("Common_NoteData", lstNoteData))
                    rptViewer.LocalReport.DataSources.Add(New ReportDataSource("Common_RelatedCaseData", lstRelatedData))
                    rptViewer.LocalReport.DataSources.Add(New ReportDataSource("Common_CaseClassData", lstClassData))
                    rptViewer.LocalReport.DataSources.Add(New ReportDataSource("Common_PartyCaseData", lstPartyData))
                    rptViewer.LocalReport.DataSources.Add(New ReportDataSource("Common_HearingData", lstHearingData))
                    rptViewer.LocalReport.DataSources.Add(New ReportDataSource("Common_CaseResultData", lstCaseResultData))
                    rptViewer.LocalReport.DataSources.Add(New ReportDataSource("Common_Case_CustomField_Data", lstCaseCustomeData))
                    rptViewer.LocalReport.ReportEmbeddedResource = "NorreNor." & ReportName
                    rptViewer.LocalReport.SetParameters(SetReportParam())
                    rptViewer.LocalReport.EnableExternalImages = True
                    rptViewer.LocalReport.Refresh()
                    rptViewer.SetDisplayMode(DisplayMode.PrintLayout)
                    rptViewer.ZoomMode = ZoomMode.Percent
                ' Binds exactly as HearingSearch does: lstBaseData as Common_HearingData. The two
                ' differ only in title and in whichever layout ReportName names.
                Case LookupEnum.Hearing
                    Me.strSetScreenName = "تقرير بحث الجلسات"
                    rptViewer.LocalReport.DataSources.Clear()
                    rptViewer.LocalReport.DataSources.Add(New ReportDataSource("Common_HearingData", lstBaseData))
                    rptViewer.LocalReport.ReportEmbeddedResource = "NorreNor." & ReportName
                    rptViewer.LocalReport.SetParameters(SetReportParam())
                    rptViewer.LocalReport.EnableExternalImages = True
                    rptViewer.LocalReport.Refresh()
                    rptViewer.SetDisplayMode(DisplayMode.PrintLayout)
                    rptViewer.ZoomMode = ZoomMode.Percent
                Case LookupEnum.HearingSearch
                    Me.strSetScreenName = "تقرير الجلسات حسب الدعوى"
                    rptViewer.LocalReport.DataSources.Clear()
                    rptViewer.LocalReport.DataSources.Add(New ReportDataSource("Common_HearingData", lstBaseData))
                    rptViewer.LocalReport.ReportEmbeddedResource = "NorreNor." & ReportName
                    rptViewer.LocalReport.SetParameters(SetReportParam())
                    rptViewer.LocalReport.EnableExternalImages = True
                    rptViewer.LocalReport.Refresh()
                    rptViewer.SetDisplayMode(DisplayMode.PrintLayout)
                    rptViewer.ZoomMode = ZoomMode.Percent
                ' Same dataset name, source and title text as HearingSearch. What this kind shows
                ' is therefore set by ReportName alone.
                Case LookupEnum.ClientInfo
                    Me.strSetScreenName = "تقرير الجلسات حسب الدعوى"
                    rptViewer.LocalReport.DataSources.Clear()
                    rptViewer.LocalReport.DataSources.Add(New ReportDataSource("Common_HearingData", lstBaseData))
                    rptViewer.LocalReport.ReportEmbeddedResource = "NorreNor." & ReportName
                    rptViewer.LocalReport.SetParameters(SetReportParam())
                    rptViewer.LocalReport.EnableExternalImages = True
                    rptViewer.LocalReport.Refresh()
                    rptViewer.SetDisplayMode(DisplayMode.PrintLayout)
                    rptViewer.ZoomMode = ZoomMode.Percent
                ' Adds lstBaseData under two dataset names, so Common_HearingData and
                ' Common_ParticipantData receive the very same rows. Both datasets in the report
                ' must be satisfiable from that one object's fields.
                Case LookupEnum.ClientCustomHearing
                    Me.strSetScreenName = "تقرير الجلسات للعميل"
                    rptViewer.LocalReport.DataSources.Clear()
                    rptViewer.LocalReport.DataSources.Add(New ReportDataSource("Common_HearingData", lstBaseData))
                    rptViewer.LocalReport.DataSources.Add(New ReportDataSource("Common_ParticipantData", lstBaseData))
                    rptViewer.LocalReport.ReportEmbeddedResource = "NorreNor." & ReportName
                    rptViewer.LocalReport.SetParameters(SetReportParam())
                    rptViewer.LocalReport.EnableExternalImages = True
                    rptViewer.LocalReport.Refresh()
                    rptViewer.SetDisplayMode(DisplayMode.PrintLayout)
                    rptViewer.ZoomMode = ZoomMode.Percent
                ' Three sources: basic and expense money rows plus the case row from lstBaseData.
                ' Add order is irrelevant because binding is by name.
                Case LookupEnum.CaseBasicAndExpenss
                    Me.strSetScreenName = "تقرير المالية للقضية"
                    rptViewer.LocalReport.DataSources.Clear()
                    rptViewer.LocalReport.DataSources.Add(New ReportDataSource("Common_BasicMoneyData", lstBasicMoneyData))
                    rptViewer.LocalReport.DataSources.Add(New ReportDataSource("Common_ExpensMoneyData", lstExpensMoneyData))
                    rptViewer.LocalReport.DataSources.Add(New ReportDataSource("Common_CaseData", lstBaseData))
                    rptViewer.LocalReport.ReportEmbeddedResource = "NorreNor." & ReportName
                    rptViewer.LocalReport.SetParameters(SetReportParam())
                    rptViewer.LocalReport.EnableExternalImages = True
                    rptViewer.LocalReport.Refresh()
                    rptViewer.SetDisplayMode(DisplayMode.PrintLayout)
                    rptViewer.ZoomMode = ZoomMode.Percent

                ' Takes its rows from lstCustomBasicExpenssData, not lstBaseData. A caller that
                ' fills only lstBaseData gets this dataset bound to Nothing.
                Case LookupEnum.CustomBasicAndExpenss
                    Me.strSetScreenName = "تقرير بحث الدفعات و المصاريف للقضايا"
                    rptViewer.LocalReport.DataSources.Clear()
                    rptViewer.LocalReport.DataSources.Add(New ReportDataSource("Common_CustomBasicExpMoneyData", lstCustomBasicExpenssData))
                    rptViewer.LocalReport.ReportEmbeddedResource = "NorreNor." & ReportName
                    rptViewer.LocalReport.SetParameters(SetReportParam())
                    rptViewer.LocalReport.EnableExternalImages = True
                    rptViewer.LocalReport.Refresh()
                    rptViewer.SetDisplayMode(DisplayMode.PrintLayout)
                    rptViewer.ZoomMode = ZoomMode.Percent

                ' lstBaseData is bound as Common_OfficeExpensData, so the same property carries a
                ' different row shape here than for Cases or Hearing.
                Case LookupEnum.OfficeExpenss
                    Me.strSetScreenName = "تقرير بحث المصاريف للمكتب"
                    rptViewer.LocalReport.DataSources.Clear()
                    rptViewer.LocalReport.DataSources.Add(New ReportDataSource("Common_OfficeExpensData", lstBaseData))
                    rptViewer.LocalReport.ReportEmbeddedResource = "NorreNor." & ReportName
                    rptViewer.LocalReport.SetParameters(SetReportParam())
                    rptViewer.LocalReport.EnableExternalImages = True
                    rptViewer.LocalReport.Refresh()
                    rptViewer.SetDisplayMode(DisplayMode.PrintLayout)
                    rptViewer.ZoomMode = ZoomMode.Percent
                ' lstBaseData is bound as Common_ParticipantData for a single-dataset report.
                Case LookupEnum.Participant
                    Me.strSetScreenName = "تقرير المشاركين"
                    rptViewer.LocalReport.DataSources.Clear()
                    rptViewer.LocalReport.DataSources.Add(New ReportDataSource("Common_ParticipantData", lstBaseData))
                    rptViewer.LocalReport.ReportEmbeddedResource = "NorreNor." & ReportName
                    rptViewer.LocalReport.SetParameters(SetReportParam())
                    rptViewer.LocalReport.EnableExternalImages = True
                    rptViewer.LocalReport.Refresh()
                    rptViewer.SetDisplayMode(DisplayMode.PrintLayout)
                    rptViewer.ZoomMode = ZoomMode.Percent

                ' lstBaseData is bound as Common_AlertData.
                Case LookupEnum.Alerts
                    Me.strSetScreenName = "تقرير التنبيهات"
                    rptViewer.LocalReport.DataSources.Clear()
                    rptViewer.LocalReport.DataSources.Add(New ReportDataSource("Common_AlertData", lstBaseData))
                    rptViewer.LocalReport.ReportEmbeddedResource = "NorreNor." & ReportName
                    rptViewer.LocalReport.SetParameters(SetReportParam())
                    rptViewer.LocalReport.EnableExternalImages = True
                    rptViewer.LocalReport.Refresh()
                    rptViewer.SetDisplayMode(DisplayMode.PrintLayout)
                    rptViewer.ZoomMode = ZoomMode.Percent

                ' Contract report with three datasets: main contract rows, parties and money.
                ' NoneCaseProcSearch below binds only the first.
                Case LookupEnum.NoneCaseProc
                    Me.strSetScreenName = "تقرير أعمال المحاماة"
                    rptViewer.LocalReport.DataSources.Clear()
                    rptViewer.LocalReport.DataSources.Add(New ReportDataSource("Common_ContractData", lstContractData))
                    rptViewer.LocalReport.DataSources.Add(New ReportDataSource("Common_PartyContractData", lstContractPartyData))
                    rptViewer.LocalReport.DataSources.Add(New ReportDataSource("Common_ContractMoneyData", lstContractMoneyData))
                    rptViewer.LocalReport.ReportEmbeddedResource = "NorreNor." & ReportName
                    rptViewer.LocalReport.SetParameters(SetReportParam())
                    rptViewer.LocalReport.EnableExternalImages = True
                    rptViewer.LocalReport.Refresh()
                    rptViewer.SetDisplayMode(DisplayMode.PrintLayout)
                    rptViewer.ZoomMode = ZoomMode.Percent

                ' Only Common_ContractData is bound, so its layout must not declare the party or
                ' money datasets, or processing fails for lack of a source.
                Case LookupEnum.NoneCaseProcSearch
                    Me.strSetScreenName = "تقرير بحث أعمال المحاماة"
                    rptViewer.LocalReport.DataSources.Clear()
                    rptViewer.LocalReport.DataSources.Add(New ReportDataSource("Common_ContractData", lstContractData))
                    rptViewer.LocalReport.ReportEmbeddedResource = "NorreNor." & ReportName
                    rptViewer.LocalReport.SetParameters(SetReportParam())
                    rptViewer.LocalReport.EnableExternalImages = True
                    rptViewer.LocalReport.Refresh()
                    rptViewer.SetDisplayMode(DisplayMode.PrintLayout)
                    rptViewer.ZoomMode = ZoomMode.Percent
                ' Binds lstBaseData under Common_HearingData, the same name the hearing kinds use,
                ' so the procedure layout reads a dataset of that name.
                Case LookupEnum.CaseProcedure
                    Me.strSetScreenName = "تقرير إجراءات القضية"
                    rptViewer.LocalReport.DataSources.Clear()
                    rptViewer.LocalReport.DataSources.Add(New ReportDataSource("Common_HearingData", lstBaseData))
                    rptViewer.LocalReport.ReportEmbeddedResource = "NorreNor." & ReportName
                    rptViewer.LocalReport.SetParameters(SetReportParam())
                    rptViewer.LocalReport.EnableExternalImages = True
                    rptViewer.LocalReport.Refresh()
                    rptViewer.SetDisplayMode(DisplayMode.PrintLayout)
                    rptViewer.ZoomMode = ZoomMode.Percent
                ' Five company datasets, all but the main one read only here. Each dataset name
                ' string must stay letter-for-letter identical to the RDLC; changing one side
                ' alone breaks the binding.
                Case LookupEnum.xCompany

                    Me.strSetScreenName = "تقرير الشركة المفصل"
                    rptViewer.LocalReport.DataSources.Clear()
                    rptViewer.LocalReport.DataSources.Add(New ReportDataSource("Common_ComapanyMainData", lstCompanyData))
                    rptViewer.LocalReport.DataSources.Add(New ReportDataSource("Common_CompanyCommData", lstCompanyCommData))
                    rptViewer.LocalReport.DataSources.Add(New ReportDataSource("Common_CompanyContactData", lstCompanyContactData))
                    rptViewer.LocalReport.DataSources.Add(New ReportDataSource("Common_CompanyMgtData", lstCompanyMGTData))
                    rptViewer.LocalReport.DataSources.Add(New ReportDataSource("Common_CompanyShareData", lstCompanyShareData))
                    rptViewer.LocalReport.ReportEmbeddedResource = "NorreNor." & ReportName
                    rptViewer.LocalReport.SetParameters(SetReportParam())
                    rptViewer.LocalReport.EnableExternalImages = True
                    rptViewer.LocalReport.Refresh()
                    rptViewer.SetDisplayMode(DisplayMode.PrintLayout)
                    rptViewer.ZoomMode = ZoomMode.Percent
                ' Reuses the xCompany main dataset name and source, so one shape of lstCompanyData
                ' serves both layouts.
                Case LookupEnum.CompanySearch
                    Me.strSetScreenName = "تقرير بحث الشركات"
                    rptViewer.LocalReport.DataSources.Clear()
                    rptViewer.LocalReport.DataSources.Add(New ReportDataSource("Common_ComapanyMainData", lstCompanyData))
                    rptViewer.LocalReport.ReportEmbeddedResource = "NorreNor." & ReportName
                    rptViewer.LocalReport.SetParameters(SetReportParam())
                    rptViewer.LocalReport.EnableExternalImages = True
                    rptViewer.LocalReport.Refresh()
                    rptViewer.SetDisplayMode(DisplayMode.PrintLayout)
                    rptViewer.ZoomMode = ZoomMode.Percent
                ' The four MoneyAdv kinds bind identically: lstMoneyData as
                ' Common_CaseFinFeesData. They differ only by title text and by the layout
                ' ReportName selects.
                Case LookupEnum.MoneyAdv
                    Me.strSetScreenName = "تقرير المالي المفصل الشامل "
                    rptViewer.LocalReport.DataSources.Clear()
                    rptViewer.LocalReport.DataSources.Add(New ReportDataSource("Common_CaseFinFeesData", lstMoneyData))
                    rptViewer.LocalReport.ReportEmbeddedResource = "NorreNor." & ReportName
                    rptViewer.LocalReport.SetParameters(SetReportParam())
                    rptViewer.LocalReport.EnableExternalImages = True
                    rptViewer.LocalReport.Refresh()
                    rptViewer.SetDisplayMode(DisplayMode.PrintLayout)
                    rptViewer.ZoomMode = ZoomMode.Percent
                Case LookupEnum.MoneyAdvCases
                    Me.strSetScreenName = "تقرير المالي المفصل للقضايا"
                    rptViewer.LocalReport.DataSources.Clear()
                    rptViewer.LocalReport.DataSources.Add(New ReportDataSource("Common_CaseFinFeesData", lstMoneyData))
                    rptViewer.LocalReport.ReportEmbeddedResource = "NorreNor." & ReportName
                    rptViewer.LocalReport.SetParameters(SetReportParam())
                    rptViewer.LocalReport.EnableExternalImages = True
                    rptViewer.LocalReport.Refresh()
                    rptViewer.SetDisplayMode(DisplayMode.PrintLayout)
                    rptViewer.ZoomMode = ZoomMode.Percent
                Case LookupEnum.MoneyAdvComp
                    Me.strSetScreenName = "تقرير المالي المفصل للافرد و الشركات"
                    rptViewer.LocalReport.DataSources.Clear()
                    rptViewer.LocalReport.DataSources.Add(New ReportDataSource("Common_CaseFinFeesData", lstMoneyData))
                    rptViewer.LocalReport.ReportEmbeddedResource = "NorreNor." & ReportName
                    rptViewer.LocalReport.SetParameters(SetReportParam())
                    rptViewer.LocalReport.EnableExternalImages = True
                    rptViewer.LocalReport.Refresh()
                    rptViewer.SetDisplayMode(DisplayMode.PrintLayout)
                    rptViewer.ZoomMode = ZoomMode.Percent

                ' Title text is identical to MoneyAdvComp, so ReportName is the only thing that
                ' separates these two kinds.
                Case LookupEnum.MoneyAdvSummary
                    Me.strSetScreenName = "تقرير المالي المفصل للافرد و الشركات"
                    rptViewer.LocalReport.DataSources.Clear()
                    rptViewer.LocalReport.DataSources.Add(New ReportDataSource("Common_CaseFinFeesData", lstMoneyData))
                    rptViewer.LocalReport.ReportEmbeddedResource = "NorreNor." & ReportName
                    rptViewer.LocalReport.SetParameters(SetReportParam())
                    rptViewer.LocalReport.EnableExternalImages = True
                    rptViewer.LocalReport.Refresh()
                    rptViewer.SetDisplayMode(DisplayMode.PrintLayout)
                    rptViewer.ZoomMode = ZoomMode.Percent
                ' Two datasets: lines from lstInvoicesDetailData and header from lstInvoicesData,
                ' under the Voucher names the invoice layout declares.
                Case LookupEnum.Invoices
                    Me.strSetScreenName = "فاتورة"
                    rptViewer.LocalReport.DataSources.Clear()
                    rptViewer.LocalReport.DataSources.Add(New ReportDataSource("Common_VoucherDetailsData", lstInvoicesDetailData))
                    rptViewer.LocalReport.DataSources.Add(New ReportDataSource("Common_VoucherMasteData", lstInvoicesData))
                    rptViewer.LocalReport.ReportEmbeddedResource = "NorreNor." & ReportName
                    rptViewer.LocalReport.SetParameters(SetReportParam())
                    rptViewer.LocalReport.EnableExternalImages = True
                    rptViewer.LocalReport.Refresh()
                    rptViewer.SetDisplayMode(DisplayMode.PrintLayout)
                    rptViewer.ZoomMode = ZoomMode.Percent
                ' Unlike the other kinds, the dataset name here carries no Common_ prefix. The
                ' payment layout must declare a dataset named exactly PaymentData.
                Case LookupEnum.ReceiptVoucher
                    Me.strSetScreenName = "سند قبض"
                    rptViewer.LocalReport.DataSources.Clear()
                    rptViewer.LocalReport.DataSources.Add(New ReportDataSource("PaymentData", lstPayReceiveData))
                    rptViewer.LocalReport.ReportEmbeddedResource = "NorreNor." & ReportName
                    rptViewer.LocalReport.SetParameters(SetReportParam())
                    rptViewer.LocalReport.EnableExternalImages = True
                    rptViewer.LocalReport.Refresh()
                    rptViewer.SetDisplayMode(DisplayMode.PrintLayout)
                    rptViewer.ZoomMode = ZoomMode.Percent
                ' Binds the same name and source as ReceiptVoucher, so receipt and payment differ
                ' only in title and layout.
                Case LookupEnum.PaymentVoucher
                    Me.strSetScreenName = "سند صرف"
                    rptViewer.LocalReport.DataSources.Clear()
                    rptViewer.LocalReport.DataSources.Add(New ReportDataSource("PaymentData", lstPayReceiveData))
                    rptViewer.LocalReport.ReportEmbeddedResource = "NorreNor." & ReportName
                    rptViewer.LocalReport.SetParameters(SetReportParam())
                    rptViewer.LocalReport.EnableExternalImages = True
                    rptViewer.LocalReport.Refresh()
                    rptViewer.SetDisplayMode(DisplayMode.PrintLayout)
                    rptViewer.ZoomMode = ZoomMode.Percent
            End Select

        Catch ex As Exception
            ' SetReportParam runs inside this Try, so a failure while reading office info or the
            ' logo ends up here too, and the remaining viewer setup for that Case is skipped.
            ErrorHandlercls.WriteError(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Releases only lstBaseData before closing. Every other list property keeps its reference
    ''' until the form itself is released.
    ''' </summary>
    Private Sub CtrExitHelp1_btnExitClick(sender As Object, e As EventArgs)
        lstBaseData = Nothing
        Me.Close()
    End Sub

    ''' <summary>
    ''' Empty handler on the viewer's Load event; all report setup happens in the form's Load
    ''' handler.
    ''' </summary>
    Private Sub rptViewer_Load(sender As Object, e As EventArgs) Handles rptViewer.Load

    End Sub
    ''' <summary>
    ''' Builds the parameter list every Case passes to SetParameters. With one or more office
    ''' entries the list holds 15 parameters: 14 office fields from entry 0 plus P_ofc_Logo. With
    ''' none it holds only P_ofc_Logo.
    ''' </summary>
    Private Function SetReportParam() As List(Of ReportParameter)

        Dim param As ReportParameter
        Dim paramList As New List(Of ReportParameter)


        ' Only the first entry is used, and any further entries are ignored. When the list is
        ' empty the 14 office parameters are not sent, and a report declaring them without default
        ' values then cannot be processed.
        If GlobalCls.LstOfficeInfo.Count > 0 Then

            ' The same local variable is reused, but each New makes a distinct ReportParameter, so
            ' every list entry is its own object.
            param = New ReportParameter("P_ofc_Name", GlobalCls.LstOfficeInfo(0).strOfficeName)
            paramList.Add(param)

            param = New ReportParameter("P_ofc_NameTwo", GlobalCls.LstOfficeInfo(0).strOfficeNameTwo)
            paramList.Add(param)

            param = New ReportParameter("P_ofc_LawerName", GlobalCls.LstOfficeInfo(0).strLawerName)
            paramList.Add(param)

            param = New ReportParameter("P_ofc_Address", GlobalCls.LstOfficeInfo(0).strAddress)
            paramList.Add(param)

            param = New ReportParameter("P_ofc_No", GlobalCls.LstOfficeInfo(0).strOfficeNo)
            paramList.Add(param)

            param = New ReportParameter("P_ofc_No2", GlobalCls.LstOfficeInfo(0).strOfficeNo2)
            paramList.Add(param)

            param = New ReportParameter("P_ofc_No3", GlobalCls.LstOfficeInfo(0).strOfficeNo3)
            paramList.Add(param)

            param = New ReportParameter("P_ofc_Mobile", GlobalCls.LstOfficeInfo(0).strOfficeMobile)
            paramList.Add(param)

            param = New ReportParameter("P_ofc_Mobile2", GlobalCls.LstOfficeInfo(0).strOfficeMobile2)
            paramList.Add(param)

            param = New ReportParameter("P_ofc_Fax", GlobalCls.LstOfficeInfo(0).strOfficeFax)
            paramList.Add(param)

            param = New ReportParameter("P_ofc_Email", GlobalCls.LstOfficeInfo(0).strEmail)
            paramList.Add(param)

            param = New ReportParameter("P_ofc_WebSite", GlobalCls.LstOfficeInfo(0).strWebSite)
            paramList.Add(param)

            param = New ReportParameter("P_ofc_PBox", GlobalCls.LstOfficeInfo(0).strPBox)
            paramList.Add(param)

            param = New ReportParameter("P_ofc_PBoxCode", GlobalCls.LstOfficeInfo(0).strPBoxCode)
            paramList.Add(param)
        End If

        ' Added whether or not office info exists, so every layout shown by this form must declare
        ' a P_ofc_Logo parameter or SetParameters throws.
        param = New ReportParameter("P_ofc_Logo", Common.UtilCls.GetLogo())
        paramList.Add(param)

        ' SetParameters matches by name, so the order in which parameters were added does not
        ' matter.
        Return paramList

    End Function

    ''' <summary>
    ''' Empty handler on the viewer's RenderingComplete event; nothing runs after a report finishes
    ''' rendering.
    ''' </summary>
    Private Sub rptViewer_RenderingComplete(sender As Object, e As RenderingCompleteEventArgs) Handles rptViewer.RenderingComplete

    End Sub
End Class
