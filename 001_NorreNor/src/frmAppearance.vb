Imports Common
Imports Common.Globals
Imports DAL

''' <summary>
''' Court panels ("الهيئات") of a court type and location (the filters, intCourtID and intLocationID when a case
''' screen opens it): name, active flag and the panel's judges (CtrJudgesAssign1, one of them the chief), saved
''' through JudgesService.SaveAppearance. In lookup mode the panels, their judge links and the court's judges go
''' back in objlstData, objlstDataTwo and objlstDataThree (ctrPanelAssign offers them).
''' </summary>
Public Class frmAppearance
    Inherits frmLookupBase(Of AppearanceData)

    Public Property intCourtID As Long?
    Public Property intLocationID As Long?

    ''' <summary>The active judges of the court and location, and the judges each panel of them has.</summary>
    Private lstJudges As New SerializableList(Of JudgeData)
    Private lstAppearanceJudges As New SerializableList(Of AppearanceJudgesData)

    Public Sub New()
        InitializeComponent()
        Name = "frmAppearance"
    End Sub

    Protected Overrides Sub InitiateScreen()
        cboCourtType.Fill()
        cboLocation.Fill()
        If intCourtID.HasValue Then cboCourtType.SelectedValue = intCourtID.Value
        If intLocationID.HasValue Then cboLocation.SelectedValue = intLocationID.Value
    End Sub

    Protected Overrides Function objSelectData() As AppearanceData
        Dim lstApp As New SerializableList(Of AppearanceData)
        lstJudges = JudgesService.GetJudgesAppearance(CInt(intComboValue(cboCourtType).GetValueOrDefault), CInt(intComboValue(cboLocation).GetValueOrDefault), lstApp, lstAppearanceJudges, New SerializableList(Of JudgeData))
        If BlnIsLookUp Then
            objlstDataTwo = lstAppearanceJudges
            objlstDataThree = lstJudges
        End If
        CtrJudgesAssign1.intCourtID = intComboValue(cboCourtType)
        CtrJudgesAssign1.intLocationID = intComboValue(cboLocation)
        CtrJudgesAssign1.intMaxNumbersOfJudges = If(lstJudges.Count > 0 AndAlso lstJudges(0).intNoOfAppearance.GetValueOrDefault > 0, lstJudges(0).intNoOfAppearance, lstJudges.Count)
        Return New AppearanceData With {.strOpr = "Select", .intAppearanceCourtCode = intComboValue(cboCourtType), .intAppearanceLocationCode = intComboValue(cboLocation)}
    End Function

    ''' <summary>A new panel is added first, so that its judges are filed under its code; the judges are then saved with it.</summary>
    Protected Overrides Function Trans(ByVal objData As AppearanceData) As SerializableList(Of AppearanceData)
        If objData.strOpr = "Select" Then Return AppearanceJudgesCls.Sql_Appearance_Trans(objData)
        Dim strAddMessage As String = Nothing
        If objData.strOpr = "Add" Then
            Dim lstAdded As SerializableList(Of AppearanceData) = AppearanceJudgesCls.Sql_Appearance_Trans(objData)
            If lstAdded Is Nothing OrElse lstAdded(0).strError <> "-100" Then Return lstAdded
            objData.intAppearanceCode = lstAdded(0).intAppearanceCode
            objData.strOpr = "Update"
            strAddMessage = "-100"
        End If
        Dim lstPanelJudges As SerializableList(Of JudgeData) = CtrJudgesAssign1.lstAssginedjudgesData
        If objData.strOpr = "Delete" Then lstPanelJudges = New SerializableList(Of JudgeData) From {New JudgeData}
        For Each objJudge As JudgeData In lstPanelJudges
            objJudge.intCreatedBy = objData.intCreatedBy
            objJudge.intLastUpdatedBy = objData.intLastUpdatedBy
        Next
        Dim strMessage As String = JudgesService.SaveAppearance(lstPanelJudges, objData, objData.strOpr)
        Return New SerializableList(Of AppearanceData) From {New AppearanceData With {.strError = If(strAddMessage, strMessage)}}
    End Function

    Protected Overrides Sub FillDataObject(ByVal objData As AppearanceData, ByVal LookUpOperationEnum As LookUpOperationEnm)
        If LookUpOperationEnum <> LookUpOperationEnm.Add AndAlso LookUpOperationEnum <> LookUpOperationEnm.Search Then objData.intAppearanceCode = objCurrentRow.intAppearanceCode
        objData.intAppearanceCourtCode = intComboValue(cboCourtType)
        objData.intAppearanceLocationCode = intComboValue(cboLocation)
        objData.strAppearanceName = txtName.Text.Trim
        objData.intActive = If(chkActive.chkActive.Checked, 1, 0)
        objData.intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode
        objData.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode
    End Sub

    ''' <summary>The panel's fields, its judges on the right of CtrJudgesAssign1 and the court's other judges on its left.</summary>
    Protected Overrides Sub BindingData(ByVal objData As AppearanceData)
        txtName.Text = objData.strAppearanceName
        chkActive.chkActive.Checked = objData.intActive.GetValueOrDefault = 1
        Dim lstAll As SerializableList(Of JudgeData) = lstJudges.objDeepClone()
        Dim lstAssigned As New SerializableList(Of JudgeData)
        For Each objLink As AppearanceJudgesData In lstAppearanceJudges.Where(Function(a) objData.intAppearanceCode.HasValue AndAlso Object.Equals(a.intAppearanceCode, objData.intAppearanceCode))
            Dim objJudge As JudgeData = lstAll.Find(Function(j) Object.Equals(j.intJudgeCode, objLink.intJudgeCode))
            If objJudge Is Nothing Then Continue For
            objJudge.intJudgeChief = objLink.intJudgeChief
            lstAll.Remove(objJudge)
            lstAssigned.Add(objJudge)
        Next
        CtrJudgesAssign1.Bind(lstAll)
        CtrJudgesAssign1.BindingData(lstAssigned)
    End Sub

    Protected Overrides Function ctrRequiredEmpty() As Control
        If intComboValue(cboCourtType) Is Nothing Then Return cboCourtType
        If intComboValue(cboLocation) Is Nothing Then Return cboLocation
        Return If(txtName.Text.Trim = "", txtName, Nothing)
    End Function

    Protected Overrides Function strRowName(ByVal objData As AppearanceData) As String
        Return objData.strAppearanceName
    End Function

    Protected Overrides Function objNewRow() As AppearanceData
        Return New AppearanceData With {.intActive = 1}
    End Function

    ''' <summary>A panel has judges, one of them its chief.</summary>
    Protected Overrides Function strValidate() As String
        Dim lstPanelJudges As SerializableList(Of JudgeData) = CtrJudgesAssign1.lstAssginedjudgesData
        If lstPanelJudges Is Nothing OrElse lstPanelJudges.Count = 0 Then Return Dalvatra.NoJudgesSelected
        If Not lstPanelJudges.Any(Function(j) j.intJudgeChief.GetValueOrDefault = 1) Then Return Dalvatra.NoChiefJudgesSelected
        Return Nothing
    End Function

    Private Sub cboFilter_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboCourtType.cboLookUpIndexChanged, cboLocation.cboLookUpIndexChanged
        If Visible Then FillExecutionMethod()
    End Sub

    Private Sub frmAppearance_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenAppearance = False
    End Sub
End Class
