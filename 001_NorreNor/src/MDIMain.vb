' Declares the members of the program's main form and holds no behaviour itself; other parts of
' this partial class assign and use them. The members are menu items bound WithEvents, public
' references to child forms and dialogs, lookup lists, a pair of DateTime fields, and P/Invoke
' entry points into Trial.dll. Several references share a form type, but they are separate fields,
' so each can be assigned independently.
Imports System.ComponentModel
Imports Common
Imports DAL
Imports MarqueControl.Controls
Imports MarqueControl.Entity
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class MDIMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container for the form's designer components, as the DesignerGenerated attribute on the
    ''' class indicates.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets handlers elsewhere in this partial class attach to these menu items through
    ''' Handles clauses, and assigning a new object to one of these fields moves those handlers to
    ''' the new object.
    ''' </summary>
    Friend WithEvents tsmCompanySearch As ToolStripMenuItem
    Friend WithEvents tsmMoney As ToolStripMenuItem
    Friend WithEvents tsmCaseMoney As ToolStripMenuItem
    Friend WithEvents tsmGenMoney As ToolStripMenuItem
    Friend WithEvents NotifyIconHearingNotice As NotifyIcon
    Friend WithEvents tsmGalrenia As ToolStripMenuItem
    Friend WithEvents tsmSearchMoneyAdv As ToolStripMenuItem
    Friend WithEvents tsmInvoiceMaster As ToolStripMenuItem
    Friend WithEvents tsmReciptVoc As ToolStripMenuItem
    Friend WithEvents tsmPayVoc As ToolStripMenuItem
    Friend WithEvents tsmInvoiceSearch As ToolStripMenuItem
    Friend WithEvents tsmCompanyType As ToolStripMenuItem
    Friend WithEvents tsmCompanyEstablish As ToolStripMenuItem
    Friend WithEvents tsmCOmpanyStatus As ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SelectAllToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents tsmClose As ToolStripMenuItem
    Friend WithEvents ToolStripTextBox1 As ToolStripTextBox
    Friend WithEvents tsmEvent As ToolStripMenuItem
    Friend WithEvents tsmMsg As ToolStripMenuItem

    ''' <summary>
    ''' Holds 0, the Integer default, until other code sets it.
    ''' </summary>
    Private _angle As Integer

    Public frmBackImage As frmbackG
    Public BarForm As frmPBar
    Public MainCourt As frmMain
    Public ClocationForm As frmCLocations
    Public CompanyStatusForm As frmCompanyStatus
    Public CTypeForm As frmCType
    Public JudgesForm As frmJudges
    Public frmCClass As frmCClassification
    Public RegBookForm As frmRegBook
    Public AppearanceForm As frmAppearance
    Public ParticipantForm As frmParticipants
    Private CaseClass As frmCaseClass
    Public CaseForm As frmCase
    Public PartyTypeForm As frmPartyType
    Public CaseStatusForm As frmCaseStatus
    Public HearingForm As frmHearing
    Public notiferForm As Notifier
    Public AlertMeForm As AlertMe
    Public AlertAllForm As frmAllAlerts
    ''' <summary>
    ''' EventForm and MsgForm share AlertAllForm's type but are distinct fields, so each can point
    ''' at its own window.
    ''' </summary>
    Public EventForm As frmAllAlerts
    Public MsgForm As frmAllAlerts
    Public SearchCaseForm As frmSearchCases
    Public CaseTypeForm As frmCaseType
    Public LawyerScheduleForm As frmLawyerSchedule
    Public UsersForm As frmUsers
    Public OfficeForm As frmOffice
    Public DeleteCaseForm As frmDeleteCase
    Public UnlinkCaseForm As frmCaseUnlink
    Public ClientReportForm As frmClientReports
    Public lstLookupData As SerializableList(Of LookupData)
    Public lstCourtsTypeData As SerializableList(Of CourtTypeData)
    Public BackupForm As SQLBackup
    Public BaseExpSearch As frmSearchBasicExpenss
    Public OfficeExpensForm As frmOfficeExpense
    Public OfficeExpensSearchForm As frmOfficeExpensSearch

    ''' <summary>
    ''' frmLogin, LoginForm and MainCourt are all typed frmMain; each is Nothing until assigned.
    ''' </summary>
    Public frmLogin As frmMain
    Public DepartmentForm As frmDepartments
    Public ContractsForm As frmContracts
    Public GovProcForm As frmGovProc
    Public GovProcSearchForm As frmSearchContracts

    Public FormUserSecurity As frmUsersSecurity
    Public FormRate As frmPayments
    Public FormCompany As frmCompany
    Public CaseMoneyForm As frmCaseFin
    ''' <summary>
    ''' This one declaration creates three independent frmVoucherMaster fields, and each starts as
    ''' Nothing.
    ''' </summary>
    Public InvoiceForm, ReciptVoucherForm, PaymentVoucherForm As frmVoucherMaster
    Public GenMoneyForm As frmGenFin
    Public CompanySearchForm As frmSearchCompany
    Public SearchMoneyAdvForm As frmSearchMoneyAdv
    Public SearchInvoice As frmSearchVoucher
    ''' <summary>
    ''' Has the same type as CompanyStatusForm, but is a separate field.
    ''' </summary>
    Public CompanyStatus As frmCompanyStatus
    Public CompanyType As frmCompanyType
    Public CompanyEstablish As frmCompanyEstablish
    Public splWaitting As splashWaitting
    Public LoginForm As frmMain
    Public ShortCutForm As frmLeftMenu

    ''' <summary>
    ''' An unassigned DateTime field holds DateTime.MinValue, so any comparison made before
    ''' assignment sees the earliest possible date.
    ''' </summary>
    Public _dtmLicFromDate As DateTime
    Public _dtmLicToDate As DateTime
    Public LeftMenuForm As frmLeftMenu
    ''' <summary>
    ''' Dim at class level makes this field Private.
    ''' </summary>
    Dim objHearN As HearingData

    ''' <summary>
    ''' Ansi marshals the key string as single-byte characters and passes the window handle as
    ''' IntPtr. The alias binds this .NET name to the ReadSettingsStr export, and the UInt32 result
    ''' comes back unchanged.
    ''' </summary>
    Private Declare Ansi Function InitTrial Lib "Trial.dll" Alias "ReadSettingsStr" (ByVal aKeyCode As String, ByVal aHWnd As IntPtr) As UInt32
    ''' <summary>
    ''' Uses the same Ansi marshalling, bound to the DisplayRegistrationStr export.
    ''' </summary>
    Private Declare Ansi Function DisplayRegistration Lib "Trial.dll" Alias "DisplayRegistrationStr" (ByVal aKeyCode As String, ByVal aHWnd As IntPtr) As UInt32
    ''' <summary>
    ''' Unicode marshals aPropName as wide characters. The StringBuilder serves as an output buffer
    ''' and needs enough capacity before the call, and aResultLen is passed ByRef so the native side
    ''' can read the buffer size and write a length back.
    ''' </summary>
    Private Declare Unicode Function GetPropertyValue Lib "Trial.dll" (ByVal aPropName As String,
        ByVal aResult As System.Text.StringBuilder, ByRef aResultLen As UInt32) As UInt32

End Class
