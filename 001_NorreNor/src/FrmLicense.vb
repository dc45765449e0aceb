' Lets the licence and its feature settings be viewed and edited in one form. Load copies the
' licence object held by GlobalCls into text boxes, date pickers and toggles, and State turns each
' feature flag into a toggle state. Save copies the screen back with Flag and hands the object to
' clsFeatures.SaveLicInfo. Change handlers act only after Shown sets FullLoaded, so Load's own
' assignments are not taken as edits. The document search and online FTP flags are written to the
' object as their toggles change, not at save.
Imports Common
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmLicense
    Inherits NorreNor.BaseForm

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are disposed only when called with disposing True; the finalizer path
        ' skips them.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PB_IsRegister As PictureBox
    Friend WithEvents btnRigsterDoc As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents txtSavedMachineID As ctrTextBox
    Friend WithEvents txtMachineID As ctrTextBox
    Friend WithEvents GunaLabel34 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel33 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents txtVersion As ctrTextBox
    Friend WithEvents GunaLabel35 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel36 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents txtMaxUsers As Guna.UI.WinForms.GunaLineTextBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents btnDeleteReg As Guna.UI2.WinForms.Guna2Button

    Dim xlicbiz As New Common.clsFeatures
    Dim objFeaturesData As Common.FeaturesData

    ''' <summary>
    ''' Stays False through Load, whose assignments to the pickers and toggles raise their change
    ''' events; those handlers exit early until Shown sets it.
    ''' </summary>
    Dim FullLoaded As Boolean = False

    ''' <summary>
    ''' Shows the features and licence in force: codes, users, FTP size, version, machine ids, the licence period
    ''' with its days, and each feature's toggle (on when its flag is 0).
    ''' </summary>
    Private Sub FrmLicense_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Every later read and write in this form goes through this object, and Save passes
            ' this same reference to SaveLicInfo.
            objFeaturesData = GlobalCls.objLicenseAndFearturs
            txtOfficeCode.Text = objFeaturesData.OfficeCode
            txtClientCode.Text = objFeaturesData.SubscriptionCode
            txtMaxUsers.Text = objFeaturesData.MaxUsersAllowed.ToString()
            txtServerSizeLimit.Text = objFeaturesData.FTpSizeLimitation.ToString()
            txtVersion.Text = objFeaturesData.VersionNo
            txtSavedMachineID.Text = objFeaturesData.MachineCode
            txtTotalDays.Text = CStr(objFeaturesData.TotalDays)
            txtDaysRemain.Text = CStr(objFeaturesData.RemainDays)
            tog_OnlineDB.ToggleState = State(objFeaturesData.FOnlineDB)
            tog_Work.ToggleState = State(objFeaturesData.FWork)
            tog_CaseCustom.ToggleState = State(objFeaturesData.FCaseCustom)
            tog_Dashboard.ToggleState = State(objFeaturesData.FDashBoard)
            tog_Company.ToggleState = State(objFeaturesData.FCompany)
            tog_Income.ToggleState = State(objFeaturesData.FIN)
            tog_Outcome.ToggleState = State(objFeaturesData.FOUT)
            tog_Collect.ToggleState = State(objFeaturesData.FCollect)
            tog_FileSystem.ToggleState = State(objFeaturesData.FFolderSystem)
            tog_DocSearch.ToggleState = State(objFeaturesData.FDocSearch)
            tog_OnlineFTP.ToggleState = State(objFeaturesData.FOnlineFTP)
            dtpStart.Value = objFeaturesData.dtmStart
            dtpEnd.Value = objFeaturesData.dtmEnd
            Try
                ' Shown beside the saved id for comparison; only txtSavedMachineID is written back
                ' on save.
                txtMachineID.Text = CStr(Common.clsFeatures.GetComputerID())
            Catch ex As NotImplementedException
                ' Mono has no WMI (Win32_Processor): this machine's id stays empty.
            End Try
        Catch ex As Exception
            ' A failure part way leaves the remaining controls at their designer values; the error
            ' is logged and the form still opens.
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub

    ''' <summary>A feature's toggle: on when its flag is 0, off when it is 1 or not set.</summary>
    Private Shared Function State(flag As Long?) As Syncfusion.Windows.Forms.Tools.ToggleButtonState
        ' A missing flag defaults to 1, so only an explicit 0 turns a toggle on: Nothing gives
        ' Inactive, 0 gives Active, and 1 or any other value gives Inactive.
        Return If(flag.GetValueOrDefault(1) = 0, Syncfusion.Windows.Forms.Tools.ToggleButtonState.Active, Syncfusion.Windows.Forms.Tools.ToggleButtonState.Inactive)
    End Function

    Private Shared Function Flag(tog As Syncfusion.Windows.Forms.Tools.ToggleButton) As Long
        ' Inverse of State for the two toggle states: Active writes 0 and Inactive writes 1.
        Return If(tog.ToggleState = Syncfusion.Windows.Forms.Tools.ToggleButtonState.Active, 0, 1)
    End Function

    ''' <summary>From here on the change handlers act: the changes Load made are not the user's.</summary>
    Private Sub FrmLicense_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        FullLoaded = True
    End Sub

    ''' <summary>The licence's total and remaining days follow its start and end dates.</summary>
    Private Sub dtpStart_ValueChanged(sender As Object, e As Syncfusion.WinForms.Input.Events.DateTimeValueChangedEventArgs) Handles dtpStart.ValueChanged, dtpEnd.ValueChanged
        If Not FullLoaded Then Exit Sub
        ' TimeSpan.TotalDays can be fractional if the pickers carry times; an end exactly ten days
        ' after the start gives 10.
        txtTotalDays.Text = CStr((dtpEnd.Value - dtpStart.Value).TotalDays)
        ' Counted from today's midnight, so the value turns negative once the end date has passed.
        txtDaysRemain.Text = CStr((dtpEnd.Value - Date.Now.Date).TotalDays)
    End Sub

    ''' <summary>Switching document search on asks first whether to register it; No leaves it off.</summary>
    Private Sub tog_DocSearch_ToggleStateChanged(sender As Object, e As Syncfusion.Windows.Forms.Tools.ToggleStateChangedEventArgs) Handles tog_DocSearch.ToggleStateChanged
        If Not FullLoaded Then Exit Sub
        If e.ToggleState = Syncfusion.Windows.Forms.Tools.ToggleButtonState.Active AndAlso MessageShowCls.ShowDialog(Dalvatra.Confirm_DocSearch_Rigster, "") <> DialogResult.Yes Then
            ' Setting the toggle back raises this handler again with Inactive, and that second
            ' call stores flag 1 through the line below.
            tog_DocSearch.ToggleState = Syncfusion.Windows.Forms.Tools.ToggleButtonState.Inactive
            Exit Sub
        End If
        ' Reached when switching off or after a Yes, storing 0 for on and 1 for off.
        objFeaturesData.FDocSearch = Flag(tog_DocSearch)
    End Sub

    Private Sub tog_OnlineFTP_ToggleStateChanged(sender As Object, e As Syncfusion.Windows.Forms.Tools.ToggleStateChangedEventArgs) Handles tog_OnlineFTP.ToggleStateChanged
        If Not FullLoaded Then Exit Sub
        ' No confirmation here; the flag follows the toggle at once.
        objFeaturesData.FOnlineFTP = Flag(tog_OnlineFTP)
    End Sub

    ''' <summary>Copies the screen back into the features in force and writes them (Features.lic).</summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            objFeaturesData.OfficeCode = txtOfficeCode.Text
            objFeaturesData.SubscriptionCode = txtClientCode.Text
            objFeaturesData.MaxUsersAllowed = UtilConvertCls.intConvertToInt64(txtMaxUsers.Text)
            objFeaturesData.FTpSizeLimitation = UtilConvertCls.intConvertToInt64(txtServerSizeLimit.Text)
            objFeaturesData.VersionNo = txtVersion.Text
            objFeaturesData.MachineCode = txtSavedMachineID.Text
            objFeaturesData.dtmStart = dtpStart.Value
            objFeaturesData.dtmEnd = dtpEnd.Value
            ' CDbl throws on text that is not a number, jumping to the catch before SaveLicInfo
            ' runs, so nothing is written.
            objFeaturesData.TotalDays = CDbl(txtTotalDays.Text)
            objFeaturesData.RemainDays = CDbl(txtDaysRemain.Text)
            ' FDocSearch and FOnlineFTP are not copied here because their toggle handlers have
            ' already stored them.
            objFeaturesData.FOnlineDB = Flag(tog_OnlineDB)
            objFeaturesData.FWork = Flag(tog_Work)
            objFeaturesData.FCaseCustom = Flag(tog_CaseCustom)
            objFeaturesData.FDashBoard = Flag(tog_Dashboard)
            objFeaturesData.FCompany = Flag(tog_Company)
            objFeaturesData.FIN = Flag(tog_Income)
            objFeaturesData.FOUT = Flag(tog_Outcome)
            objFeaturesData.FCollect = Flag(tog_Collect)
            objFeaturesData.FFolderSystem = Flag(tog_FileSystem)
            ' The success message shows only if this call returns without throwing.
            xlicbiz.SaveLicInfo(objFeaturesData)
            MessageShowCls.ShowSuccess(Dalvatra.SaveSucessfully)
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub

    ''' <summary>The icon beside the version shows the version details.</summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        ' Modal, so this form waits until the details window closes.
        Dim frm As New frmVersionDetail
        frm.ShowDialog()
    End Sub

    ''' <summary>The registration's reset (ResetReg).</summary>
    Private Sub btnDeleteReg_Click(sender As Object, e As EventArgs) Handles btnDeleteReg.Click
        ' Modal as well; nothing on this form is reloaded after the reset window closes.
        Dim frm As New ResetReg
        frm.ShowDialog()
    End Sub
End Class
