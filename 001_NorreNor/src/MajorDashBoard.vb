
' Holds the state of the main dashboard window: designer-declared controls, fields typed to the
' application's other forms, lists of dashboard query results, licence details and a text buffer
' for messages. Apart from one imported native function that reads a named property into a
' caller-supplied buffer, every member here is a field. Several form types get more than one
' field, so one dashboard can hold separate, independently configured instances of the same form.
Imports System.ServiceModel
Imports DAL
Imports System.Net.Mail
Imports System.ComponentModel
Imports System.Configuration.ConfigurationSettings
Imports System.Text
Imports System.Runtime.InteropServices


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MajorDashBoard
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls; assigning a new control to the field
    ''' moves the handlers to that instance.
    ''' </summary>
    Friend WithEvents tsmPunish As ToolStripMenuItem
    Friend WithEvents tsmEmpLoan As ToolStripMenuItem
    Friend WithEvents tsmCustdy As ToolStripMenuItem
    Friend WithEvents tsmPayroll_Issue As ToolStripMenuItem
    Friend WithEvents tsmPayrollPayment As ToolStripMenuItem
    Friend WithEvents EmpSalaryToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ServicesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BunifuButton1 As Bunifu.UI.WinForms.BunifuButton.BunifuButton
    Friend WithEvents tsmAddCustomField As ToolStripMenuItem
    Friend WithEvents GunaLabel40 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents PieChart_Cases As LiveCharts.WinForms.PieChart
    Friend WithEvents cboDashBoard_Case_Yers As ctrComboBox

    ''' <summary>
    ''' A class-level Dim is Private in Visual Basic, so only this form can reach ServicesForm.
    ''' </summary>
    Dim ServicesForm As frmServices
    Private myForms As FormCollection

    Public CaseForm As frmCase
    Public SearchCaseForm As frmSearchCases '  Setting: Cases  :Search-Cases
    Public FormUserSecurity As frmUsersSecurity
    Public UsersForm As frmUsers

    'Case Settings
    Public ClocationForm As frmCLocations
    Public CTypeForm As frmCType
    Public JudgesForm As frmJudges
    Public frmCClass As frmCClassification
    Public RegBookForm As frmRegBook
    Public AppearanceForm As frmAppearance
    Public HearingForm As frmHearing

    Public CaseTypeForm As frmCaseType

    Private CaseClass As frmCaseClass

    Public PartyTypeForm As frmPartyType
    Public CaseStatusForm As frmCaseStatus

    'Setting Office
    Public notiferForm As Notifier
    Public AlertMeForm As AlertMe

    'Setting_Notification_Forms
    Public LawyerScheduleForm As frmLawyerSchedule

    Public OfficeForm As frmOffice
    ''' <summary>
    ''' Reward and punish both use frmPunish_Rewards, and the two fields keep each instance's state
    ''' apart.
    ''' </summary>
    Public OfficeRewardForm As frmPunish_Rewards
    Public OfficePunishForm As frmPunish_Rewards
    Public OfficeEMPSalary As frmEmpSalary

    Public DeleteCaseForm As frmDeleteCase
    Public UnlinkCaseForm As frmCaseUnlink


    Public BackupForm As SQLBackup


    'Setting_Office-Expens
    Public BaseExpSearch As frmSearchBasicExpenss
    Public OfficeExpensForm As frmOfficeExpense
    Public OfficeExpensSearchForm As frmOfficeExpensSearch

    Public DepartmentForm As frmDepartments

    'Work 
    Public ContractsForm As frmContracts
    Public GovProcForm As frmGovProc
    Public GovProcSearchForm As frmSearchContracts
    ''' <summary>
    ''' FormRate, PaymentForm and ReceiveForm share the frmPayments type, so up to three instances
    ''' can be held at once.
    ''' </summary>
    Public FormRate As frmPayments

    'settings-Companies
    Public CompanyStatusForm As frmCompanyStatus
    Public ParticipantForm As frmParticipants

    'Settings-Companies
    Public FormCompany As frmCompany


    'Money
    Public CaseMoneyForm As frmCaseFin
    ''' <summary>
    ''' InvoiceForm, InvoiceForm_Buy and InvoiceForm_Notice are three frmVoucherMaster fields, one
    ''' per voucher use.
    ''' </summary>
    Public InvoiceForm As frmVoucherMaster '  Setting: Money  :Add-Invoice
    Public InvoiceForm_Buy As frmVoucherMaster
    Public InvoiceForm_Notice As frmVoucherMaster
    Public PaymentForm As frmPayments
    Public ReceiveForm As frmPayments
    Public GenMoneyForm As frmGenFin

    Public SearchMoneyAdvForm As frmSearchMoneyAdv
    Public SearchInvoice As frmSearchVoucher

    '-- settings-Companies
    Public CompanySearchForm As frmSearchCompany
    Public CompanyStatus As frmCompanyStatus
    Public CompanyType As frmCompanyType
    Public CompanyEstablish As frmCompanyEstablish


    Public splWaitting As splashWaitting  'dash board form
    Public SplashNotifiy As frmShowSplash

    Public ClientReportForm As frmClientReports
    Public BarForm As frmPBar
    Private SearchTaskForm As frmSearchTasks
    Private SearchLogForm As frmLogSearch

    Private _reminder As ReminderCls
    Private FormCustomCTypeField As frmCustomCType
    ''' <summary>
    ''' The dashboard lists start as Nothing until something assigns them, so code that reads them
    ''' before loading must handle Nothing.
    ''' </summary>
    Private lstAllDashBoardData As SerializableList(Of DashBoard_CaseData)
    Private lstCase_last As SerializableList(Of CaseData)

    Private lstCaseResult As SerializableList(Of CaseResultData)
    Private lstHearing_UnDraft As SerializableList(Of HearingData)

    Private lstDashBoard_Participant As SerializableList(Of ParticipantData)
    Private lstDashBoard_Contract As SerializableList(Of ContractData)

    Private lstDashBoard_Office As SerializableList(Of OfficeExpensData)
    Private lstDashBoard_Money As SerializableList(Of CaseFinFeesData)
    Private lstDashBoard_Invoice As SerializableList(Of InvoiceMasteData)

    Private lstDB_Top_Cust_Money As SerializableList(Of DashBoardData)

    Private lstDashBoard_General As SerializableList(Of DashBoardData)
    Private lstDashBoard_General_Cum As SerializableList(Of DashBoardData)

    Private lstDashBoard_General_IN As SerializableList(Of DashBoardData)
    Private lstDashBoard_General_Cum_IN As SerializableList(Of DashBoardData)
    Private lstDashBoard_General_Last_Ten As SerializableList(Of DashBoardData)
    ''' <summary>
    ''' A single DashBoardData record rather than a list, unlike the fields around it.
    ''' </summary>
    Private objDashBoard_for_lastTear_Balance As DashBoardData

    Dim xFakeTimerCount As Integer
    Dim xFakeTimerCount_mintus As Integer
    Private lstCalenderData As SerializableList(Of CalenderData)

    Private lstReminderData As SerializableList(Of CalenderData)

    Public _lstULoginData As SerializableList(Of UserData)
    Public _dtmLicFromDate As DateTime
    Public _dtmLicToDate As DateTime
    ''' <summary>
    ''' Being Nullable(Of Long), Nothing here is distinct from zero days left.
    ''' </summary>
    Public _intDaysLeft As Nullable(Of Long)
    Public _strLicID As String
    Public _strLicType As String

    Private strMYMessegeBuilder As String
    ''' <summary>
    ''' A StringBuilder appends in place, avoiding a new string for every added piece of text.
    ''' </summary>
    Private builder As StringBuilder
    Private _StrNewMsges_Total As String

    Private _chrtEnum As MyChartType

    ''' <summary>
    ''' Shared because a DllImport declaration binds to a native export, not to an instance.
    ''' CharSet.Unicode marshals aPropName as UTF-16 text and passes aResult as a writable UTF-16
    ''' buffer whose size is the StringBuilder's capacity. aResultLen is ByRef, so the native side
    ''' receives a pointer and can both read and change the length.
    ''' </summary>
    <DllImport("Trial.dll", EntryPoint:="GetPropertyValue", CharSet:=CharSet.Unicode)> _
    Private Shared Function GetPropertyValue(ByVal aPropName As String, ByVal aResult As StringBuilder, ByRef aResultLen As UInteger) As UInteger
    End Function
End Class
