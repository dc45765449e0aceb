' Partial class for a popup form that searches cases. This part declares the search button, custom
' search box and label, the grid's text columns and the state the form keeps: case lists, the
' lookup operation, a link to a case form, a dashboard search value and paging figures. The
' constructor builds the designer controls, and Dispose releases them.
Imports System.Data.SqlClient
Imports Common

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSearchCases_Popup
    Inherits BaseForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnlMybnt As Panel
    Friend WithEvents btnSearch As Guna.UI.WinForms.GunaButton
    Friend WithEvents strCaseName As DataGridViewTextBoxColumn
    Friend WithEvents strCaseCodeCustom As DataGridViewTextBoxColumn
    Friend WithEvents strCaseTypeName As DataGridViewTextBoxColumn
    Friend WithEvents strCaseStatusName As DataGridViewTextBoxColumn
    Friend WithEvents strOfficeAttParty As DataGridViewTextBoxColumn
    Friend WithEvents strPlaintiffAttParty As DataGridViewTextBoxColumn
    Friend WithEvents dtmCaseDate As DataGridViewTextBoxColumn
    Friend WithEvents strAppearanceCode As DataGridViewTextBoxColumn
    Friend WithEvents strCaseClassName As DataGridViewTextBoxColumn
    Friend WithEvents strCaseResultName As DataGridViewTextBoxColumn
    Friend WithEvents strExculsiveTo As DataGridViewTextBoxColumn
    Friend WithEvents txtSearchCustomField As ctrTextBox
    Friend WithEvents lblCustomLabel As ctrLabel

    Private objExecutionMethodData As CaseData
    Private lstCaseData As New SerializableList(Of CaseData)
    ''' <summary>
    ''' For an enum, Nothing gives the enum's default value, the one whose underlying number is
    ''' zero, not an empty value.
    ''' </summary>
    Public objEnumSelectedOperation As Common.Globals.LookUpOperationEnm = Nothing
    Private _blnSucessOperation As Boolean
    Public CaseForm As frmCase
    Private lstTempPaging As New SerializableList(Of CaseData)
    Private lstCaseGroupSum As New SerializableList(Of CaseData)
    Private _SearchFromDashBoard As Common.Globals.SearchFromDashBoard = Nothing

    ''' <summary>
    ''' These are nullable so that "not yet set" stays separate from a real zero year, page number
    ''' or page count.
    ''' </summary>
    Private _intDBYear As Nullable(Of Long)
    Private _intPageNo As Nullable(Of Long)
    Private _intPageCount As Nullable(Of Long)

    ''' <summary>
    ''' InitializeComponent must run before any declared control is used, because it creates them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' This check guards the Dispose call when components was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs whether disposing is true or false.
        MyBase.Dispose(disposing)
    End Sub

End Class
