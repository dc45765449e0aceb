' Declares the designer half of a WinForms dashboard form. It handles disposal of its component
' container and holds WithEvents fields for the Guna, Bunifu and Syncfusion controls and the user
' controls placed on it. It also keeps state fields for child forms, reminders, counters, calendar
' lists and license details. The license fields sit beside a Unicode P/Invoke into Trial.dll that
' fills a caller-supplied StringBuilder and reports a length through a ByRef argument. The two
' Google menu items await asynchronous GoogleUtli calls from the UI thread.
#Region "Imports"
Imports System.Runtime.InteropServices
Imports System.ServiceModel.Configuration
Imports System.Threading
Imports DAL
Imports Guna.UI.WinForms
Imports Microsoft.Reporting.WinForms
Imports Syncfusion.Grid.Windows
Imports Syncfusion.Pdf.Grid
Imports Syncfusion.WinForms.Edit.Enums
Imports System.Security.Cryptography
Imports System.Text
Imports Syncfusion.WinForms.Controls
Imports Syncfusion.Windows.Forms.Tools
Imports System.Data.OleDb

Imports Syncfusion.Windows.Forms.Schedule
Imports Syncfusion.WinForms.Editors.Enums

#End Region
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GalreniaDashBoard
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Form disposal runs even if disposing the component
        ' container throws.
        Try
            ' disposing is False when the call comes from the finalizer, so the managed container
            ' is released only on an explicit Dispose.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers bind to these controls with Handles clauses, as the Google
    ''' menu handlers below do.
    ''' </summary>
    Friend WithEvents btnFaceBook As Guna.UI2.WinForms.Guna2ImageButton
    Friend WithEvents Guna2PictureBox3 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents MySchdule1 As MySchdule
    Friend WithEvents tbHome As TabPage
    Friend WithEvents UC_Main1 As UC_Main
    Friend WithEvents UC_Cases1 As UC_Cases
    Friend WithEvents UC_Work1 As UC_Work
    Friend WithEvents UC_Party1 As UC_Party
    Friend WithEvents UC_Income1 As UC_Income
    Friend WithEvents GunaCM_Users As Guna.UI.WinForms.GunaContextMenuStrip
    Friend WithEvents tsmUsers As ToolStripMenuItem
    Friend WithEvents tsmPrivilege As ToolStripMenuItem
    Friend WithEvents tsmConnectionSetting As ToolStripMenuItem
    Friend WithEvents tsmLogFile As ToolStripMenuItem
    Friend WithEvents tbClient As TabPage
    Friend WithEvents btn_DB_Client As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents UC_Client1 As UC_Client
    Friend WithEvents btnUP_Work As Bunifu.Framework.UI.BunifuImageButton
    Friend WithEvents btnUP_Accounting As Bunifu.Framework.UI.BunifuImageButton
    Friend WithEvents swh_AllowPopUps As Syncfusion.Windows.Forms.Tools.ToggleButton
    Friend WithEvents btnUP_FIN As Bunifu.Framework.UI.BunifuImageButton
    Friend WithEvents GunaImageButton1 As Guna.UI.WinForms.GunaImageButton
    Friend WithEvents btnUP_ClientDash As Bunifu.Framework.UI.BunifuImageButton
    Friend WithEvents btnUP_Schdule As Bunifu.Framework.UI.BunifuImageButton
    Friend WithEvents Button1 As Button
    Friend WithEvents SfButton1 As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btn_DT_Search As Guna.UI.WinForms.GunaImageButton
    Friend WithEvents btnUp_DocSearch As Bunifu.Framework.UI.BunifuImageButton
    Friend WithEvents SfToolTip1 As Syncfusion.Windows.Forms.SfToolTip
    Friend WithEvents UC_Office_V21 As UC_Office_V2
    Friend WithEvents btnUP_FOUT As Bunifu.Framework.UI.BunifuImageButton
    Friend WithEvents UC_ProfitLoss1 As UC_ProfitLoss
    Friend WithEvents GunaCM_Google As Guna.UI.WinForms.GunaContextMenuStrip
    Friend WithEvents tsmSignIN_google As ToolStripMenuItem
    Friend WithEvents tsmSignOut_Google As ToolStripMenuItem

#Region "Variable"
    ''' <summary>
    ''' These are Public so code outside the form can reach the child forms. Like every reference
    ''' field here, they hold Nothing until assigned.
    ''' </summary>
    Public FormUserSecurity As frmUsersSecurity
    Public UsersForm As frmUsers
    Private myForms As FormCollection

    Private SearchTaskForm As frmSearchTasks

    Private _reminder As ReminderCls


    ''' <summary>
    ''' Both integer counters start at zero by default.
    ''' </summary>
    Private xFakeTimerCount As Integer
    Private xFakeTimerCount_mintus As Integer

    Private xFiveMintcounter As Integer
    ''' <summary>
    ''' The two lists share one declaration and one element type, and each stays Nothing until it is
    ''' assigned separately.
    ''' </summary>
    Private lstCalenderData, lstReminderData As Common.SerializableList(Of Common.CalenderData)

    '>>>>>>>>>>>>>>>>>>>>>>>>>>>>License<<<<<<<<<<<<<<<<<<
    <DllImport("Trial.dll", EntryPoint:="GetPropertyValue", CharSet:=CharSet.Unicode)>
    Private Shared Function GetPropertyValue(ByVal aPropName As String,
                                             ByVal aResult As System.Text.StringBuilder,
                                              ByRef aResultLen As UInt32) As UInt32
    End Function

    ''' <summary>
    ''' The license and login fields are Public, so other code can read or set them directly.
    ''' </summary>
    Public _lstULoginData As Common.SerializableList(Of Common.UserData)

    Public _dtmLicFromDate As Date
    Public _dtmLicToDate As Date
    ''' <summary>
    ''' This is nullable, so Nothing stays distinct from a real count of zero days left.
    ''' </summary>
    Public _intDaysLeft As Long?
    Public _strLicID As String
    Public _strLicType As String
    '>>>>>>>>>>>>>>>>>>>>>>>>>>>>END License<<<<<<<<<<<<<<<<<

    Private strMYMessegeBuilder As String
    ''' <summary>
    ''' The builder is Nothing until created, so any use of it must construct it first.
    ''' </summary>
    Private builder As System.Text.StringBuilder
    Private _StrNewMsges_Total As String
#End Region

    ''' <summary>The Google menu: signing in opens the calendar GoogleUtli keeps; signing out revokes it.</summary>
    Private Async Sub tsmSignIN_google_Click(sender As Object, e As EventArgs) Handles tsmSignIN_google.Click
        ' An Async Sub hands control back to the message loop at the Await, so the form stays
        ' responsive. An exception from the awaited task is rethrown here with no handler.
        Await GoogleUtli.LoginTogoogleAsync()
    End Sub

    ''' <summary>
    ''' This follows the same pattern as sign-in. Nothing here disables either menu item, so
    ''' repeated clicks can start overlapping calls.
    ''' </summary>
    Private Async Sub tsmSignOut_Google_Click(sender As Object, e As EventArgs) Handles tsmSignOut_Google.Click
        Await GoogleUtli.SiginOff_google()
    End Sub
End Class
