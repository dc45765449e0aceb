' Holds disposal and field declarations for a participant form built on BaseForm: its controls and
' grid columns, plus lists of ParticipantData, lookup flags and paging state.
Imports Common
Imports Common.Globals
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmParticipants
    Inherits BaseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit Dispose and only if it was created; when
        ' disposing is False, managed components are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs on every path, even when the container is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers bind to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents chkActive As ctrChkBox
    Friend WithEvents pnlMybnt As Panel
    Friend WithEvents btnAddTrans As Guna.UI.WinForms.GunaButton
    Friend WithEvents txtMobOne As ctrTextBox
    Friend WithEvents strFullName As DataGridViewTextBoxColumn
    Friend WithEvents strParticipantType As DataGridViewTextBoxColumn
    Friend WithEvents dtmLastUpdateDate As DataGridViewTextBoxColumn
    Friend WithEvents strLastUpdatedBy As DataGridViewTextBoxColumn
    Friend WithEvents PFiles As DataGridViewButtonColumn
    Friend WithEvents txtAssociativeNo As ctrTextBox

#Region " PrivateMemebers "

    Private PartyFileForm As frmPartyFiles
    Private objExecutionMethodData As ParticipantData
    Private lstParticipantData As SerializableList(Of ParticipantData)
    Private lstTempParticipantData As SerializableList(Of ParticipantData)

    Private lstPartySelected As SerializableList(Of ParticipantData)
    Public _objEnumSelectedOperation As LookUpOperationEnm
    Private _blnSucessOperation As Boolean
    Private _BlnIsLookUp As Boolean
    Private _ScreenUserType As ParticipantType
    ''' <summary>
    ''' Unlike the other lists, this one is created with the form, so it starts empty rather than
    ''' Nothing.
    ''' </summary>
    Private lstTempPaging As New SerializableList(Of ParticipantData)
    Private _PartyLawerType As ParticipantType
    Private _SearchFromDashBoard As SearchFromDashBoard

    ''' <summary>
    ''' Nullable, so an unset page number (Nothing) is distinct from any set value such as 0.
    ''' </summary>
    Private _intPageNo As Nullable(Of Long)
#End Region
End Class
