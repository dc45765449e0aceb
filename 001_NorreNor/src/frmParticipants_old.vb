' Partial declaration of a form derived from NorreNor.BaseForm that disposes its designer
' components and declares its controls and its private state for participant lists, lookup
' operations and paging.
Imports System.ServiceModel
Imports Common
Imports DAL
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmParticipants_old
    Inherits NorreNor.BaseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposal happens only on an explicit Dispose call and only if the designer created a
        ' container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs unconditionally, so the base form still cleans up even when no components
        ' exist.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these are WithEvents, Handles clauses bind to whatever control is currently
    ''' assigned.
    ''' </summary>
    Friend WithEvents grpInfo As Guna.UI2.WinForms.Guna2GroupBox
    Friend WithEvents tcParticipantInfo As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents txtSocialNo As ctrTextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents chkTel As ctrChkBox
    Friend WithEvents lblTell As Label
    Friend WithEvents chkActive As ctrChkBox
    Friend WithEvents pnlMybnt As Panel
    Friend WithEvents btnAddTrans As Guna.UI.WinForms.GunaButton
    Friend WithEvents txtMobOne As ctrTextBox
    Friend WithEvents Label1 As Label

    Private objExecutionMethodData As ParticipantData
    Private lstParticipantData As SerializableList(Of ParticipantData)
    Private lstTempParticipantData As SerializableList(Of ParticipantData)
    Private lstPartySelected As SerializableList(Of ParticipantData)
    ''' <summary>
    ''' Unlike the other fields, this one is Public, so code outside the form can set it directly.
    ''' </summary>
    Public _objEnumSelectedOperation As Globals.LookUpOperationEnm
    Private _blnSucessOperation As Boolean
    Private _BlnIsLookUp As Boolean
    Private _ScreenUserType As Globals.ParticipantType
    Private lstTempPaging As SerializableList(Of ParticipantData)
    Private _PartyLawerType As Globals.ParticipantType
    Private _SearchFromDashBoard As Globals.SearchFromDashBoard
    ''' <summary>
    ''' A Nothing value here stays distinct from zero, meaning no value has been set.
    ''' </summary>
    Private _intMyPartyType As Nullable(Of Long)
    Private _intMyPartyTypeYear As Nullable(Of Long)
    Private _ShowRelatedParty As Boolean
    Private _intRelatedCode As Nullable(Of Long)
    Private _intRelatedCategory As Nullable(Of Long)
    Private _intPageNo As Nullable(Of Long)
    Private _intPageCount As Nullable(Of Long)
End Class
