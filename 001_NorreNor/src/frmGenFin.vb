' Holds the declaration half of a form built on BaseForm: the controls it hosts, a public event,
' and the state used to pick out one case, contract and party. The constructor builds the controls
' through InitializeComponent. Nullable Long properties name the case and contract. A string
' property wraps a Boolean flag, and two lists plus an operation value hold the form's working
' data.
Imports Common
Imports DAL
Imports Microsoft.Reporting.WinForms
Imports Syncfusion.DataSource
Imports Syncfusion.Drawing
Imports LiveCharts.SeriesAlgorithms
Imports LiveCharts.Defaults
Imports BunifuAnimatorNS
Imports System.Data.SqlClient

Partial Public Class frmGenFin
    Inherits BaseForm

    ''' <summary>
    ''' WithEvents lets handlers attach to these controls through Handles clauses, and Friend lets
    ''' other code in the same assembly reach them.
    ''' </summary>
    Friend WithEvents pnlHead_Info As Panel
    Friend WithEvents lblParty As Label
    Friend WithEvents ctrPartyName As ctrUsersLookup
    Friend WithEvents label10 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txtTotalNotPaid As ctrTextBox
    Friend WithEvents txtTotalPaid As ctrTextBox
    Friend WithEvents txtTotalExp As ctrTextBox
    Friend WithEvents txtTotalFees As ctrTextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txtTotalAll As ctrTextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents txtSelectedData As ctrTextBox
    Friend WithEvents lblAgreedCode As Label
    Friend WithEvents CtrCaseFiles1 As ctrCaseFiles
    Friend WithEvents lblPartyMoneyRecored As Label
    Friend WithEvents CtrOpenReport1 As ctrOpenReport
    Friend WithEvents Label14 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents txtTotalCollect_Not_Recived As ctrTextBox
    Friend WithEvents txtTotalCollect_Recived As ctrTextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtTotalCollect As ctrTextBox
    Friend WithEvents lblContractTypeCode As Label
    Friend WithEvents lblContractCOde As Label
    Friend WithEvents lblCaseID As Label
    Friend WithEvents txtMoneyRelatedTo As ctrTextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents txtTotalCashRec_Remain As ctrTextBox
    Friend WithEvents txtTotalCashRecPaid As ctrTextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents txtTotalCashRec As ctrTextBox
    Friend WithEvents Panel7 As Panel
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Panel8 As Panel
    Friend WithEvents GunaElipsePanel1 As Guna.UI.WinForms.GunaElipsePanel
    Friend WithEvents tcFeeExp As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents CtrCaseFEE1 As ctrCaseFEE
    Friend WithEvents CtrCaseEXP1 As ctrCaseEXP
    Friend WithEvents CtrCaseCashRec1 As ctrCaseCashRec
    Friend WithEvents CtrCaseCollect1 As ctrCaseCollect
    Friend WithEvents btnOpen As Guna.UI.WinForms.GunaTileButton
    Friend WithEvents pnlGetNew As Panel
    Friend WithEvents btnGetCase As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents Panel1 As Panel

    ''' <summary>
    ''' Subscribers attach with AddHandler or a WithEvents field, and the handler signature comes
    ''' from the btnOpenLookupClosedEventHandler delegate.
    ''' </summary>
    Public Event btnOpenLookupClosed As btnOpenLookupClosedEventHandler

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' These are Long? so Nothing can mean "not set", which is distinct from zero.
    ''' </summary>
    Public Property intclocation As Long?
    Public Property intcCourtTypeCode As Long?
    Public Property intcYear As Long?
    Public Property intcSerial As Long?
    Public Property intCaseCode As Long?
    Public Property intContractCode As Long?
    Public Property intContractTypeCode As Long?

    Private _bln_Is_Case_Fin As Boolean
    ''' <summary>
    ''' The Boolean is exposed as a string, so CStr gives "True" or "False". CBool reads those words
    ''' in any letter case and reads numeric text as well: "0" becomes False and "5" becomes True.
    ''' Any other text throws InvalidCastException.
    ''' </summary>
    Public Property bln_Is_Case_Fin As String
        Get
            Return CStr(_bln_Is_Case_Fin)
        End Get
        Set(value As String)
            _bln_Is_Case_Fin = CBool(value)
        End Set
    End Property

    Public Property strCaseMoneyCode As String

    Public Property strPartyMoneyCode As String

    Public Property intPartyCode_sended As Long?

    Public Property blnSucessOperation As Boolean
    ''' <summary>
    ''' Both lists start empty and hold the same element type, CaseFinFeesData.
    ''' </summary>
    Dim lstCaseFinFeesData As New SerializableList(Of CaseFinFeesData)
    Dim lstCaseAgreeAmount As New SerializableList(Of CaseFinFeesData)
    ''' <summary>
    ''' The selected operation starts at None and stays there until code on the form sets it.
    ''' </summary>
    Dim objEnumSelectedOperation As Globals.LookUpOperationEnm = Globals.LookUpOperationEnm.None

End Class
