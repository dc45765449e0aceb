' Declares a Windows Forms user control that gathers a grid, pager buttons, date pickers, combo
' boxes, a switch and text boxes for working with OfficeExpensData records. The Dispose override
' releases the designer's component container before the base control cleans up. The constructor
' builds the control tree through InitializeComponent. The selected operation, a success flag, two
' record lists and page counters are declared here with their starting values. A public event is
' also declared for a host form to handle.
Imports System.ComponentModel
Imports Common

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ctrOfficeExpens
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose call, when disposing is
        ' True, and not during finalization; components can be Nothing, so the check avoids a null
        ' reference.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether disposing is True or False, so the control's own resources
        ' are still released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents grpLocation As System.Windows.Forms.GroupBox
    Friend WithEvents dgvExecutionMethod As ctrDataGridView
    Friend WithEvents CtrEditDeleteAdd1 As CtrEditDeleteAdd
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents CtrDateTime1 As ctrDateTime
    Friend WithEvents Label8 As Label
    Friend WithEvents tblOrginalAmount As TableLayoutPanel
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents cboUserID As ctrComboBox
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents txtYear As ctrTextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents grpLocationInfo As Guna.UI2.WinForms.Guna2GroupBox
    Friend WithEvents CtrMyLabel7 As ctrMyLabel
    Friend WithEvents cboBasePaidType As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents pnl_IsPaid As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents CtrMyLabel6 As ctrMyLabel
    Friend WithEvents chkIsPaid As Bunifu.Framework.UI.BunifuCheckbox
    Friend WithEvents dtpDueDate As Guna.UI.WinForms.GunaDateTimePicker
    Friend WithEvents CtrMyLabel5 As ctrMyLabel
    Friend WithEvents CtrSaveCancle1 As ctrSaveCancle
    Friend WithEvents CtrMyLabel1 As ctrMyLabel
    Friend WithEvents CtrMyLabel2 As ctrMyLabel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents CtrMyLabel3 As ctrMyLabel
    Friend WithEvents txtExpFeeName As ctrTextBox
    Friend WithEvents txtExpFeeAmount As ctrTextBox
    Friend WithEvents txtExpNote As ctrTextBox
    Friend WithEvents CtrMyLabel4 As ctrMyLabel
    Friend WithEvents tblPager As TableLayoutPanel
    Friend WithEvents CtrRowCounter1 As ctrRowCounter
    Friend WithEvents btnFirst As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnPre As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents lblPageNo As Label
    Friend WithEvents btnNext As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnLast As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents strExp As DataGridViewTextBoxColumn
    Friend WithEvents dblExpAmount As DataGridViewTextBoxColumn
    Friend WithEvents strExpPaidType As DataGridViewTextBoxColumn
    Friend WithEvents blnIsPaid As DataGridViewCheckBoxColumn
    Friend WithEvents dtmExpDate As DataGridViewTextBoxColumn
    Friend WithEvents dtmExpReceiveDate As DataGridViewTextBoxColumn
    Friend WithEvents btnGetCase As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents cboMonthNo As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents txtOrginal As ctrTextBox
    Friend WithEvents txtExpRemain As ctrTextBox
    Friend WithEvents txtNotpaid As ctrTextBox
    Friend WithEvents txtPaid As ctrTextBox
    Friend WithEvents CtrMyLabel8 As ctrMyLabel
    Friend WithEvents dtpExpPayDate As ctrDateTime
    Friend WithEvents GunaSwitch_Recurring As Guna.UI.WinForms.GunaSwitch
    Friend WithEvents CtrMyLabel9 As ctrMyLabel

#Region "Class Object"
    ''' <summary>
    ''' Starts as Nothing, so it must be assigned before any of its members are read.
    ''' </summary>
    Dim objExecutionMethodData As OfficeExpensData
#End Region

#Region "Property"
    ''' <summary>
    ''' This is a public field, not a property, despite the region name; it starts at
    ''' LookUpOperationEnm.None, so no operation is selected when the control is created.
    ''' </summary>
    Public _objEnumSelectedOperation As Globals.LookUpOperationEnm = Globals.LookUpOperationEnm.None
    ''' <summary>
    ''' Defaults to False until some code sets it.
    ''' </summary>
    Private _blnSucessOperation As Boolean


    ''' <summary>
    ''' Both lists are created empty along with the control, so they can be counted or iterated at
    ''' once without a Nothing check.
    ''' </summary>
    Private lstOfficeExpensData As New SerializableList(Of OfficeExpensData)
    Private lstTempPaging As New SerializableList(Of OfficeExpensData)
    ''' <summary>
    ''' These are nullable Longs, so they stay Nothing, not zero, until assigned; arithmetic or
    ''' comparison with Nothing yields Nothing rather than a number or True/False.
    ''' </summary>
    Private _intPageNo As Long?
    Private _intPageCount As Long?
#End Region

#Region "Event"
    ''' <summary>
    ''' Hosts subscribe with AddHandler or a WithEvents field; handlers must match the
    ''' evExpMoneySaveClickEventHandler delegate.
    ''' </summary>
    Public Event evExpMoneySaveClick As evExpMoneySaveClickEventHandler
#End Region

    ''' <summary>
    ''' InitializeComponent must run before any WithEvents control field is used, because those
    ''' fields hold no instances of their own until it runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
