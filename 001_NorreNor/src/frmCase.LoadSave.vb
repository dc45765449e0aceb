' Builds, loads, saves and closes a case-editing screen. The constructor starts the form in the
' None state with save, reports and tabs disabled. Load can fill the case-number control from
' preset serial, year, court type and location, then fetch the case through btnGetCase_Click.
' Saving validates the input, copies edited fields into the first CaseData, and sends it with the
' child controls' lists to DAL.CaseService.SaveCase. It then refreshes the controls from
' lstCaseData and restarts change tracking on the child lists. IsSaveinProgress is raised around
' that call so the lstCaseData setter skips its favourite lookup.
Imports System.Security.Cryptography
Imports Common.GlobalCls
Imports DAL
Imports System.Data.SqlClient
Imports Syncfusion.Windows.Forms
Imports Syncfusion.Data.Extensions
Imports Common

Partial Public Class frmCase
    Inherits BaseForm

    ''' <summary>
    ''' Starts in a locked state: the form shows nothing editable until a case is fetched or the
    ''' form type changes, and the report buttons stay off until a save succeeds.
    ''' </summary>
    Sub New()
        ' Double buffering is set before InitializeComponent so it is in place when the controls
        ' are first painted.
        Me.DoubleBuffered = True
        InitializeComponent()
        dtpCaseDate.Value = DateTime.Today
        strSetScreenName = " انشاء/تعديل قضية"
        ' The row counter counts the rows of the execution-method grid.
        ctrRowCounterHearing.CountableGrid = dgvExecutionMethod
        btnSave.Enabled = False
        CtrOpenReport1.Enabled = False
        CtrOpenReport2.Enabled = False
        EnableDisableTabs(False)
        ' Assigning through the property also runs setScreenBehaviour, so the None layout is
        ' applied here.
        enmFormType = FormType.None
        UC_ShowMoneySummary1.InitaiteSummary()
    End Sub

    ''' <summary>
    ''' The setter stores the list first. It then updates favourites only when the list has a first
    ''' entry with a case code and no save is running. For example, a list whose first case code is
    ''' 15 sets UC_Fav1.intRelatedCode to 15 and runs the favourite check for that case.
    ''' </summary>
    Private Property lstCaseData As SerializableList(Of CaseData)
        Set(value As SerializableList(Of CaseData))
            Me._lstCaseData = value
            If value IsNot Nothing AndAlso value.Count > 0 Then
                If value(0).intCaseCode.HasValue Then
                    ' While a save is running, any assignment to the list skips the favourite
                    ' lookup.
                    If Not Me.IsSaveinProgress Then
                        UC_Fav1.intRelatedCode = value(0).intCaseCode.Value
                        UC_Fav1.intRelatedCategory = Globals.RelatedCategory.Case
                        UC_Fav1.intVOC_Type = 0
                        ' Reads the first login entry, so it needs at least one logged-in user
                        ' record.
                        UC_Fav1.intUserCode = GlobalCls.lstLoginInfo(0).intUserCode
                        UC_Fav1.Fav_Check_IS_Fav()
                    End If
                End If

            End If
        End Set
        Get
            Return Me._lstCaseData
        End Get
    End Property

    Private Property IsSaveinProgress As Boolean

    Private lstCaseDataChecker As New SerializableList(Of CaseData)

    Public Property IsSaveButtonClicked As Boolean = False

    ''' <summary>
    ''' Every assignment, even of the same value, runs setScreenBehaviour again.
    ''' </summary>
    Public Property enmFormType As FormType
        Get
            Return _enmFormType
        End Get
        Set(value As FormType)
            _enmFormType = value
            setScreenBehaviour(value)
        End Set
    End Property
    Public objEnumSelectedOperation As Globals.LookUpOperationEnm = Globals.LookUpOperationEnm.Add
    Public Property intLocation() As Long?
        Get
            Return _intLocation
        End Get
        Set(ByVal Value As Long?)
            _intLocation = Value
        End Set
    End Property

    Private xCaseName As String = ""
    Public Property intCourtType() As Long?
        Get
            Return _intCourtType
        End Get
        Set(ByVal Value As Long?)
            _intCourtType = Value
        End Set
    End Property

    Private strNoofMsg As String = "0"
    Public Property intSerial() As Long?
        Get
            Return _intSerial
        End Get
        Set(ByVal Value As Long?)
            _intSerial = Value
        End Set
    End Property

    Public Property intYear() As Long?
        Get
            Return _intYear
        End Get
        Set(ByVal Value As Long?)
            _intYear = Value
        End Set
    End Property

    Public Property intCaseCode_Sened() As Long?
        Get
            Return _intCaseCode_Sened
        End Get
        Set(ByVal Value As Long?)
            _intCaseCode_Sened = Value
        End Set
    End Property

    Private Sub frmCase_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Try
            UC_Fav1.InitiateFavourite()
            ' Only the Add form type runs InitiateForm; other types rely on the fetch below.
            If enmFormType = FormType.Add Then
                InitiateForm()
            End If

            ' A fetch needs both serial and year; court type and city are copied even when they
            ' are Nothing.
            If intSerial IsNot Nothing AndAlso intYear IsNot Nothing Then
                ctrCaseNoCreate.txtSerial.Text = intSerial
                ctrCaseNoCreate.txtYear.Text = intYear
                ctrCaseNoCreate.cboCourtType.SelectedValue = intCourtType
                ctrCaseNoCreate.cboCity.SelectedValue = intLocation
                btnGetCase_Click(Nothing, Nothing)
            End If
            ' CBool turns a code of 0 into False, so 0 counts as no code and is reset to Nothing.
            ' If a serial/year preset was also given, btnGetCase_Click runs a second time here.
            If intCaseCode_Sened IsNot Nothing AndAlso CBool(intCaseCode_Sened) Then
                btnGetCase_Click(Nothing, Nothing)
            Else
                intCaseCode_Sened = Nothing
            End If
            CtrOpenReport1.MajorFourmEnmType = Globals.MajorFourmEnm.Case
            CtrOpenReport2.MajorFourmEnmType = Globals.MajorFourmEnm.Case


            ManageLicenseType()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears the global open-case flag and the preset lookup values, so a later Load does not
    ''' fetch from stale values.
    ''' </summary>
    Private Sub frmCase_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenCase = False
        intSerial = Nothing
        intYear = Nothing
        intLocation = Nothing
        intCourtType = Nothing
    End Sub
    Private Sub CtrExitHelp1_btnExitClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The form closes, and the global court type is cleared, only when the user confirms with
        ' Yes.
        If MessageShowCls.ShowDialog(Dalvatra.ConfirmExits, "") = Windows.Forms.DialogResult.Yes Then
            GlobalCls.intCourtType = Nothing
            Me.Close()
        End If
    End Sub

    Private Sub ctrNewCase_evCaseIdRegBookChanged(ByVal strType As String)

    End Sub

    Private Sub chkLink_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Reads the first case entry, so it needs lstCaseData to hold at least one item. Parties
        ' are cleared and rebound only when intIsExit has a value of 0 and a party list exists.
        If lstCaseData(0).intIsExit.HasValue Then
            If lstCaseData(0).intIsExit.Value = 0 AndAlso lstPartyData IsNot Nothing Then
                lstPartyData.Clear()
                CtrCaseParties1.Bind(lstPartyData)
            End If
        End If
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            If ValidateCaseNew() Then
                ' When the control lists fail validation, the empty branch means nothing is saved
                ' and no message is shown here.
                If Not ValidateControlsLists() Then
                Else

                    ' The hearing list is emptied, or created if it is missing, before the save.
                    ' FillCaseHearingMethod runs again after a successful save.
                    If lstCaseHearing IsNot Nothing Then
                        lstCaseHearing.Clear()
                    Else
                        lstCaseHearing = New SerializableList(Of Common.HearingData)
                    End If
                    ' The current user is stamped as last updater on both the working object and
                    ' the first list entry.
                    objCaseData.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode
                    lstCaseData(0).intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode
                    lstCaseData(0).strCaseCodeCustom = ctrCaseNoCreate.txtCaseCodeCustomNO.Text
                    lstCaseData(0).strCaseMoneyRecord = objCaseData.strCaseMoneyRecord
                    lstCaseData(0).strCaseHeaderTitle = CtrTextBox1.Text
                    lstCaseData(0).strCaseValue = txtCaseValue.Text
                    ' The estimated fee is always sent as 0, whatever the screen holds.
                    lstCaseData(0).strCaseEstimatedFee = 0
                    lstCaseData(0).intCaseStatusCode = cboCaseStatus.SelectedValue
                    ' An exclusive case stores the saving user's code; 0 marks it as not
                    ' exclusive.
                    If chkExeclusive.Checked Then
                        lstCaseData(0).intExculsive = GlobalCls.lstLoginInfo(0).intUserCode
                    Else
                        lstCaseData(0).intExculsive = 0
                    End If
                    IsSaveinProgress = True

                    ' One call saves the case with its related cases, classes, parties, notes,
                    ' judges, folders, results and custom fields, all taken from the child
                    ' controls.
                    Dim blnSaved As Boolean = DAL.CaseService.SaveCase(objCaseData, lstCaseData, CtrRelatedCases1.lstRelatedCaseData, CtrCaseClassAssign1.lstAssginedClassData, CtrCaseParties1.lstPartyData, CtrNotes1.lstNoteData, CtrPanelAssign2.lstJudgeAssignedData, UC_FTP_Folders1.lstFTP_FolderData_To_Save, CtrCaseResults1.lstCaseResultData, CtrCustomField1.lstCase_CustomField_Data)
                    IsSaveinProgress = False
                    If blnSaved Then
                        ' If the list is Nothing after the save, a changed-data message is shown,
                        ' tabs are disabled, reports are enabled and the refresh below is skipped.
                        If lstCaseData Is Nothing Then
                            MessageShowCls.ShowSuccess(Dalvatra.DBChanged_Case)
                            EnableDisableTabs(False)
                            CtrOpenReport1.Enabled = True
                            CtrOpenReport2.Enabled = True
                            Me.IsSaveButtonClicked = False
                            Exit Sub
                        End If

                        ' Value throws when the saved case has no date; the Catch below then logs
                        ' the error and the remaining refresh steps do not run.
                        dtpCaseDate.Value = lstCaseData(0).dtmCaseDate.Value


                        cboCaseStatus.SelectedValue = lstCaseData(0).intCaseStatusCode


                        CtrTextBox1.Text = lstCaseData(0).strCaseHeaderTitle
                        txtCaseValue.Text = lstCaseData(0).strCaseValue
                        txtOfficeCode.Text = lstCaseData(0).intOfficeCode
                        txtCaseMoneyRecord.Text = lstCaseData(0).strCaseMoneyRecord

                        ' The group code is copied back to objCaseData only when present;
                        ' otherwise the group box is blanked and objCaseData keeps its old group.
                        If lstCaseData(0).intCaseGroupCode IsNot Nothing Then
                            objCaseData.intCaseGroupCode = lstCaseData(0).intCaseGroupCode
                            txtCaseGroup.Text = lstCaseData(0).intCaseGroupCode
                        Else
                            txtCaseGroup.Text = ""
                        End If

                        ' Related cases are reloaded only when a related list was already loaded
                        ' before the save.
                        If lstCaseData_Related IsNot Nothing Then
                            lstCaseData_Related = DAL.CaseCls.GetRelatedCases(lstCaseData(0))
                        End If


                        FillCaseHearingMethod()
                        EnableDisableTabs(True)
                        MessageShowCls.ShowSuccess(Dalvatra.SaveSucessfully)
                        CtrOpenReport1.Enabled = True
                        CtrOpenReport2.Enabled = True
                        lblUpdatedBy.Text = lstCaseData(0).strLastUpdatedBy & "--" & lstCaseData(0).dtmLastUpdateDate

                        ' The parties control gets the saved case code, and TrackChanges restarts
                        ' tracking on the lists, so the next save sends only changes made from
                        ' here on.
                        CtrCaseParties1.intCaseCode = lstCaseData(0).intCaseCode
                        CtrCaseParties1.lstPartyData.TrackChanges()
                        CtrNotes1.lstNoteData.TrackChanges()
                        CtrCaseResults1.lstCaseResultData.TrackChanges()
                        CtrCaseClassAssign1.Bind(lstCassClassData)
                        CtrCaseClassAssign1.BindingData(lstCassClassData_Assigned)
                        CtrRelatedCases1.lstRelatedCaseData.TrackChanges()
                        UC_FTP_Folders1.intRelatedCode = lstCaseData(0).intCaseCode
                        UC_FTP_Folders1.Bind(UC_FTP_Folders1.lstFTP_FolderData_To_Save)
                        CtrCustomField1.Bind(CtrCustomField1.lstCase_CustomField_Data, lstCust_BuildData)
                        GetAlert_Summary()
                        IsDataLoaded = True
                        cboCaseType.SelectedValue = lstCaseData(0).intCaseTypeCode

                        ReviewData()

                        ' Both the field and MustSave are reset, so no unsaved-changes state
                        ' remains after a successful save.
                        blnMustSave = False
                        MustSave(False)

                    Else
                        ' On a failed save the error message is shown and the must-save state is
                        ' still cleared.
                        MessageShowCls.ShowSuccess(Dalvatra.ErrorMsg)
                        MustSave(False)
                    End If

                End If
            End If
        Catch ex As Exception
            ' Any exception during validation, saving or refresh is only logged and not shown to
            ' the user.
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub

    Private Property FirstTimeCaseSave As Boolean
        Get
            Return _FirstTimeCaseSave
        End Get
        Set(ByVal value As Boolean)
            _FirstTimeCaseSave = value
        End Set

    End Property

    Private Property IsDataLoaded As Boolean
        Get
            Return _dataLoaded
        End Get

        Set(ByVal value As Boolean)
            _dataLoaded = value
        End Set

    End Property

    Private Sub ReviewData()
        If CtrPanelAssign2.lstJudgeAssignedData IsNot Nothing Then
            Dim i As Integer = CtrPanelAssign2.lstJudgeAssignedData.Count
        End If
    End Sub


    Private Sub tbCase_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)

        Select Case enmFormType

            Case FormType.Add

            Case FormType.Update


            Case FormType.View

        End Select
    End Sub
End Class
