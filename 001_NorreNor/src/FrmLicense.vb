Imports Common
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmLicense
    Inherits NorreNor.BaseForm

    ''' <summary>
    ''' Every control field below is Nothing until this call creates it, so nothing may touch a
    ''' control before this line.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposal runs only on an explicit Dispose call, not from the finalizer, because the
        ' components it holds may already be finalized by then. The container stays Nothing when
        ' the designer added no component that needs one.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This must run on every path, including when components is Nothing, so the base form
        ' still releases its window handle and controls.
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

    ''' <summary>
    ''' Field initializers run after the base constructor and before InitializeComponent in New, so
    ''' this instance exists before any control is created.
    ''' </summary>
    Dim xlicbiz As New Common.clsFeatures
    Dim objFeaturesData As Common.FeaturesData

    ''' <summary>
    ''' Each new form instance starts with this flag False.
    ''' </summary>
    Dim FullLoaded As Boolean = False
End Class
