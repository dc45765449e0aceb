' Declares half of a designer-marked form class: a Dispose override that frees the component
' container, plus fields its other partial code shares, including lookup and calendar records,
' case lists, nullable codes and a schedule grid with its data provider.
Imports Common
Imports Common.BaseData
Imports Common.Globals
Imports Syncfusion.Windows.Forms.Schedule

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmAllAlerts
    Inherits BaseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose (disposing True), never from the
        ' finalizer, and a Nothing container is skipped.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths, so the base form always gets its own cleanup.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private objLookupData As Common.LookupData
    Private objExecutionMethodData As CalenderData
    Private _objExecutionMethodData_tosend_To_google As CalenderData
    Public objEnumSelectedOperation As Globals.LookUpOperationEnm
    Private _blnSucessOperation As Boolean
    Private objLinkedCaseData As Common.CaseData
    Public lstCaseData As SerializableList(Of Common.CaseData)
    Private _blnAddAlertFromMaster As Globals.LookUpOperationEnm
    Private _lstCalenderData_Sended_From_Master As Common.SerializableList(Of Common.CalenderData)
    Public _objCalenderData As CalenderData
    Private _strMyCategoryDesc As String
    ''' <summary>
    ''' Nullable, so Nothing stays distinct from a code of zero.
    ''' </summary>
    Private _intmyAlertCategory As Long?
    Private _intHearCode As Long?
    Private _intIsopHear As Long?
    Private _intContractCode As Long?
    Private _intContractType As Long?
    Private _intPartyCode As Long?
    Private _strPartyName As String

    Private _lstAlertPartyData As SerializableList(Of AlertPartyData)
    Private _intSelectedRelatedToID As Long?
    Private _intSelectedTEM_From_Sch As Long?
    Private _selectedCategoryEnum As Common.BaseData.CalenderSelectedEnum

    ''' <summary>
    ''' Shadows hides any BaseForm member of this name, so code holding the form as BaseForm reaches
    ''' the base member instead.
    ''' </summary>
    Public Shadows _ScreenType As Globals.LookUpOperationEnm
    Public _ScreenCategory As Common.Globals.RelatedCategory
    Private _schedulegrid As ScheduleControl
    Private _intChangeTheStatusOfTask As Integer
    Private _myDate_Sended As Nullable(Of Date)
    Private _intRelatedCode As Long?
    Private _intRelatedCategoryCode As Long?
    Private _intSubCategoryCode As Long?
    Private _dataProvider As NorreNor.GridScheduleSample.SimpleScheduleDataProvider

End Class
