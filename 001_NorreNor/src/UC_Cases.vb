' Shows a case dashboard and opens the case-related dialogs. FilldataCases drives the dashboard:
' it resets the labels, reloads a yearly summary and three detail lists through DashBoardCls,
' writes the totals into three labels, fills three flow panels with one item control per record,
' and binds a win/lose pie and a cases chart. The year combo starts that reload again, and
' LoadFromMasterDash keeps the combo handler from re-entering while a load is running. Each menu
' item and button opens a modal dialog behind its own GlobalCls flag. InitaiteCaseDashBoard
' applies the license features and the user's rights.
Imports System.ComponentModel
Imports Common
Imports DAL
Public Class UC_Cases
    ''' <summary>
    ''' The dialog fields hold only the most recent instance opened by each handler. A new form is
    ''' created on every permitted click.
    ''' </summary>
    Dim SearchCaseForm As frmSearchCases
    Dim DeleteCaseForm As frmDeleteCase
    Dim UnlinkCaseForm As frmCaseUnlink
    Dim CaseForm As frmCase
    Dim ClientReportForm As frmClientReports
    Dim LawyerScheduleForm As frmLawyerSchedule
    Dim HearingForm As frmHearing
    Public ClocationForm As frmCLocations
    Public CTypeForm As frmCType
    Public JudgesForm As frmJudges
    Public frmCClass As frmCClassification
    Public RegBookForm As frmRegBook
    Public AppearanceForm As frmAppearance
    Public CaseTypeForm As frmCaseType
    Dim CaseClass As frmCaseClass
    Public PartyTypeForm As frmPartyType
    Public CaseStatusForm As frmCaseStatus
    Public PTypeDefForm As frmPartyTypeDefinition
    Dim FormCustomCTypeField As frmCustomCType

    'Dashboard
    Dim LoadFromMasterDash As Boolean = False
    ''' <summary>
    ''' Summary rows from the last load. FilldataCases matches rows on intTheYear, and both charts
    ''' are bound to this list.
    ''' </summary>
    Dim lstDashBoard_General As SerializableList(Of DashBoardData_V2)
    Dim lstAllDashBoardData As New SerializableList(Of DashBoard_CaseData)

    ''' <summary>
    ''' The three detail lists are recreated by LoadDashBoard_By_years and read by GenerateFlow.
    ''' They stay Nothing until the first load, so GenerateFlow must not run before that.
    ''' </summary>
    Dim lstCase_last As SerializableList(Of CaseData)
    Dim lstCaseResult As SerializableList(Of CaseResultData)
    Dim lstHearing_UnDraft As SerializableList(Of HearingData)

    ''' <summary>
    ''' Replaces all four lists with fresh ones, then hands the three detail lists to the summary
    ''' query. A year of 0 asks for scope "All" and any other year for "ThisYear". Callers read the
    ''' lists after this returns, so it must run before GenerateFlow.
    ''' </summary>
    Private Sub LoadDashBoard_By_years(loadyears As Integer, Optional intMonth As Integer = 1)
        lstDashBoard_General = New SerializableList(Of DashBoardData_V2)
        lstCase_last = New SerializableList(Of CaseData)
        lstCaseResult = New SerializableList(Of CaseResultData)
        lstHearing_UnDraft = New SerializableList(Of HearingData)
        If loadyears = 0 Then
            lstDashBoard_General = DashBoardCls.Sql_DashBoard_Get_Cases_Summary_V2(0, "All", lstCase_last, lstCaseResult, lstHearing_UnDraft)
        Else
            lstDashBoard_General = DashBoardCls.Sql_DashBoard_Get_Cases_Summary_V2(loadyears, "ThisYear", lstCase_last, lstCaseResult, lstHearing_UnDraft)
        End If
    End Sub
    Public Sub InitaiteCaseDashBoard()
        ' The year combo is filled only when the FDashBoard feature value is 0.
        If GlobalCls.objLicenseAndFearturs.FDashBoard = 0 Then
            cboDashBoard_Case_Yers.Fill()
        End If
        ' FCaseCustom is compared as a nullable, and GetValueOrDefault turns a null comparison
        ' into False. The custom-field menu is disabled and struck through whenever the value is
        ' non-zero or null.
        If Not (GlobalCls.objLicenseAndFearturs.FCaseCustom = 0).GetValueOrDefault() Then
            tsmAddCustomField.Enabled = False
            tsmAddCustomField.Font = New Font(tsmAddCustomField.Font, FontStyle.Strikeout)
        End If
        ManagePrevilige()
    End Sub
    ''' <summary>
    ''' Shows or hides all dashboard widgets together from one flag, so they always switch as a
    ''' group.
    ''' </summary>
    Public Sub ManageFeaturs_ShowDashboard(iblool As Boolean)

        UC_LiveChart_V1_Pie_WinLose.Visible = iblool
        Guna2Panel8.Visible = iblool
        cboDashBoard_Case_Yers.Visible = iblool
        GunaElipsePanel1.Visible = iblool
        GunaElipsePanel2.Visible = iblool
        GunaElipsePanel3.Visible = iblool
        BunifuCards2.Visible = iblool
        BunifuCards3.Visible = iblool
        BunifuCards19.Visible = iblool
    End Sub
    ''' <summary>
    ''' intYear 0 means all years, and a year above 1 means that single year. For 1 or negatives
    ''' neither label branch runs, so the labels keep the zeros set by ResetDashBoardCases. Any
    ''' exception is swallowed, and the dashboard is left as far as the load got.
    ''' </summary>
    Public Sub FilldataCases(intYear As Integer, intMonth As Integer)
        Try
            DoubleBuffered = True
            ResetDashBoardCases()
            LoadDashBoard_By_years(intYear, intMonth)
            ' Set after the load and before the combo text is written, so a selection event raised
            ' by that write exits early in the combo handler.
            LoadFromMasterDash = True
            If intYear > 1 Then
                Me.cboDashBoard_Case_Yers.SelectedText = intYear
            End If
            If lstDashBoard_General IsNot Nothing Then
                Dim i As Integer
                If intYear > 1 Then
                    ' Takes the first row whose year matches. For example, intYear 2023 scans
                    ' until intTheYear = 2023 and stops there. If no row matches, the labels stay
                    ' 0.
                    For i = 0 To lstDashBoard_General.Count - 1
                        If lstDashBoard_General(i).intTheYear = intYear Then
                            lbl_Cases_All.Text = lstDashBoard_General(i).intTotalCases
                            lbl_Cases_Closed.Text = lstDashBoard_General(i).intTotalCaseClosed
                            lbl_Cases_Openned.Text = lstDashBoard_General(i).intTotalCaseOpened
                            Exit For
                        End If
                    Next
                ElseIf intYear = 0 Then
                    ' For all years only row 0 is checked, and only if its intTheYear is 0. An
                    ' empty list throws here, and the catch ends the method before the panels and
                    ' charts are filled.
                    For i = 0 To 0
                        If lstDashBoard_General(i).intTheYear = intYear Then
                            lbl_Cases_All.Text = lstDashBoard_General(i).intTotalCases
                            lbl_Cases_Closed.Text = lstDashBoard_General(i).intTotalCaseClosed
                            lbl_Cases_Openned.Text = lstDashBoard_General(i).intTotalCaseOpened
                            Exit For
                        End If
                    Next
                End If
                ' GenerateFlow clears each panel itself, which also covers FLP_Cases_Last, the one
                ' panel ResetDashBoardCases leaves alone.
                GenerateFlow(FLP_Cases_Last, Globals.MyFlowLayoutType.flowLastCase)
                GenerateFlow(FLP_Cases_results, Globals.MyFlowLayoutType.flowresult)
                GenerateFlow(FLPHearUndraft, Globals.MyFlowLayoutType.flowHearingUndrafted)
                UC_LiveChart_V1_Pie_WinLose.LC_YNameFilter = "Win/Lose"
                UC_LiveChart_V1_Pie_WinLose.LC_SeriesTypeFilter = Globals.SeriesType_V2.win_loss_V2
                UC_LiveChart_V1_Pie_WinLose.BindPie(lstDashBoard_General, "الفوز و الخسارة", 0, 0)
                UC_LiveChart_V1_Cases.LC_SeriesTypeFilter = Globals.SeriesType_V2.Bar
                ' The branch follows the combo's current value, not intYear. A chosen year gives a
                ' cartesian chart by month (intMathNumber). Otherwise a pie by year is drawn. Both
                ' skip the first summary row.
                If cboDashBoard_Case_Yers.SelectedValue >= 1 Then
                    UC_LiveChart_V1_Cases.LC_IgnoreFirstRow = 1
                    UC_LiveChart_V1_Cases.LC_ChartTypeFilter = Globals.MyChartType.Cartisian
                    UC_LiveChart_V1_Cases.LC_YColumnFilter = Globals.YColumnType.intMathNumber
                    UC_LiveChart_V1_Cases.LC_YNameFilter = "Month"
                Else

                    UC_LiveChart_V1_Cases.LC_ChartTypeFilter = Globals.MyChartType.Pie
                    UC_LiveChart_V1_Cases.LC_YNameFilter = "Year"
                    UC_LiveChart_V1_Cases.LC_YColumnFilter = Globals.YColumnType.intTheYear
                    UC_LiveChart_V1_Cases.LC_IsYearlyDataFilter = Globals.YColumnType.intTheYear
                    UC_LiveChart_V1_Cases.LC_IgnoreFirstRow = 1
                End If
                UC_LiveChart_V1_Cases.ShowSwitch = False
                UC_LiveChart_V1_Cases.ShowEnlarge = True
                UC_LiveChart_V1_Cases.Bind(lstDashBoard_General, "القضايا المغلقة و السارية")
            End If
            LoadFromMasterDash = False
            DoubleBuffered = False
        Catch ex As Exception

        Finally
            LoadFromMasterDash = False
            DoubleBuffered = False
        End Try
    End Sub
    ''' <summary>
    ''' Only two flow panels are cleared here. The label texts are set to 0 through implicit
    ''' conversion.
    ''' </summary>
    Private Sub ResetDashBoardCases()
        ClearControls_From_Flow(FLP_Cases_results)
        ClearControls_From_Flow(FLPHearUndraft)
        lbl_Cases_All.Text = 0
        lbl_Cases_Closed.Text = 0
        lbl_Cases_Openned.Text = 0
    End Sub

    Private Sub cboDashBoard_Case_Yers_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboDashBoard_Case_Yers.cboLookUpIndexChanged
        ' Returns while FilldataCases is writing to the combo, and on -1, which stands for no
        ' selection.
        If LoadFromMasterDash Then Exit Sub
        If cboDashBoard_Case_Yers.SelectedValue = -1 Then Exit Sub
        ' A value of 1 or more loads the selected year from the combo's text. Anything else loads
        ' all years. FilldataCases then sets LC_ChartTypeFilter again from the same selection, so
        ' its setting is the one the chart uses.
        If cboDashBoard_Case_Yers.SelectedValue >= 1 Then
            Me.UC_LiveChart_V1_Cases.LC_ChartTypeFilter = Globals.MyChartType.Pie
            FilldataCases(Me.cboDashBoard_Case_Yers.SelectedText, 0)
        Else
            Me.UC_LiveChart_V1_Cases.LC_ChartTypeFilter = Globals.MyChartType.Cartisian
            FilldataCases(0, 0)
        End If
    End Sub


    Private Sub btnAddCase_Click(sender As Object, e As EventArgs)
        ' Each dialog opener follows one pattern. It checks its GlobalCls flag, sets it before
        ' ShowDialog so a repeat click opens nothing, and never clears the flag itself.
        If Not GlobalCls.IsOpenCase Then
            GlobalCls.IsOpenCase = True
            CaseForm = New frmCase With {.enmFormType = frmCase.FormType.Add}
            CaseForm.ShowDialog()
        End If
    End Sub

    Private Sub Guna2Button1_Click(sender As Object, e As EventArgs)
        ' Shares IsOpenSearchCase with the three dashboard search buttons, so only one search
        ' dialog of any kind opens at a time.
        If Not GlobalCls.IsOpenSearchCase Then
            GlobalCls.IsOpenSearchCase = True
            SearchCaseForm = New frmSearchCases
            SearchCaseForm.ShowDialog()
        End If
    End Sub

    Private Sub btnDeleteCase_Click(sender As Object, e As EventArgs) Handles btnDeleteMyCase.Click
        If Not GlobalCls.IsOpenDeleteCase Then
            GlobalCls.IsOpenDeleteCase = True
            DeleteCaseForm = New frmDeleteCase
            DeleteCaseForm.StartPosition = FormStartPosition.CenterScreen
            DeleteCaseForm.ShowDialog()
        End If
    End Sub

    Private Sub btnUnlickCase_Click(sender As Object, e As EventArgs) Handles btnUnlickCase.Click
        If Not GlobalCls.IsOpenUnlinkCase Then
            GlobalCls.IsOpenUnlinkCase = True
            UnlinkCaseForm = New frmCaseUnlink
            UnlinkCaseForm.StartPosition = FormStartPosition.CenterScreen
            UnlinkCaseForm.ShowDialog()
        End If
    End Sub

    Private Sub btnAddHearing_Click(sender As Object, e As EventArgs)
        If Not GlobalCls.IsOpenHearing Then
            GlobalCls.IsOpenHearing = True
            HearingForm = New frmHearing
            HearingForm.ShowDialog()
        End If
    End Sub

    Private Sub btnHearSearch_Click(sender As Object, e As EventArgs)
        If Not GlobalCls.IsOpenLawyerSchedule Then
            GlobalCls.IsOpenLawyerSchedule = True
            LawyerScheduleForm = New frmLawyerSchedule
            LawyerScheduleForm.ShowDialog()
        End If
    End Sub

    Private Sub btnOpenReport_Click(sender As Object, e As EventArgs)
        If Not GlobalCls.IsOpenClientReport Then
            GlobalCls.IsOpenClientReport = True
            ClientReportForm = New frmClientReports
            ClientReportForm.ShowDialog()
        End If
    End Sub

    Private Sub tsmLocations_Click(sender As Object, e As EventArgs) Handles tsmLocations.Click
        If Not GlobalCls.IsOpenClocation Then
            GlobalCls.IsOpenClocation = True
            ClocationForm = New frmCLocations
            ClocationForm.ShowDialog()
        End If

    End Sub

    Private Sub tsmCourtType_Click(sender As Object, e As EventArgs) Handles tsmCourtType.Click
        If Not GlobalCls.IsOpenCType Then
            GlobalCls.IsOpenCType = True
            CTypeForm = New frmCType
            CTypeForm.ShowDialog()
        End If

    End Sub

    Private Sub tsmCourtDegree_Click(sender As Object, e As EventArgs) Handles tsmCourtDegree.Click
        If Not GlobalCls.IsOpenRegBook Then
            GlobalCls.IsOpenRegBook = True
            RegBookForm = New frmRegBook
            RegBookForm.ShowDialog()
        End If
    End Sub

    Private Sub tsmJudges_Click(sender As Object, e As EventArgs) Handles tsmJudges.Click
        If Not GlobalCls.IsOpenJudges Then
            GlobalCls.IsOpenJudges = True
            JudgesForm = New frmJudges
            JudgesForm.ShowDialog()
        End If
    End Sub

    Private Sub tsmJury_Click(sender As Object, e As EventArgs) Handles tsmJury.Click
        If Not GlobalCls.IsOpenAppearance Then
            GlobalCls.IsOpenAppearance = True
            AppearanceForm = New frmAppearance
            AppearanceForm.ShowDialog()
        End If
    End Sub

    Private Sub tsmCaseSubjects_Click(sender As Object, e As EventArgs) Handles tsmCaseSubjects.Click
        If Not GlobalCls.IsOpenCClass Then
            GlobalCls.IsOpenCClass = True
            CaseClass = New frmCaseClass
            CaseClass.ShowDialog()
        End If
    End Sub

    Private Sub tsmPartyCasesType_Click(sender As Object, e As EventArgs) Handles tsmPartyCasesType.Click
        If Not GlobalCls.IsOpenPartyType Then
            GlobalCls.IsOpenPartyType = True
            PartyTypeForm = New frmPartyType
            PartyTypeForm.ShowDialog()
        End If
    End Sub

    Private Sub tsmCaseType_Click(sender As Object, e As EventArgs) Handles tsmCaseType.Click
        If Not GlobalCls.IsOpenCaseType Then
            GlobalCls.IsOpenCaseType = True
            CaseTypeForm = New frmCaseType
            CaseTypeForm.ShowDialog()
        End If
    End Sub

    Private Sub tsmAddCustomField_Click(sender As Object, e As EventArgs) Handles tsmAddCustomField.Click
        If Not GlobalCls.IsOpenCType_CustomField Then
            GlobalCls.IsOpenCType_CustomField = True
            FormCustomCTypeField = New frmCustomCType
            FormCustomCTypeField.ShowDialog()
        End If
    End Sub

    Private Sub tsmCaseStatus_Click(sender As Object, e As EventArgs) Handles tsmCaseStatus.Click
        If Not GlobalCls.IsOpenCaseStatus Then
            GlobalCls.IsOpenCaseStatus = True
            CaseStatusForm = New frmCaseStatus
            CaseStatusForm.ShowDialog()
        End If
    End Sub

    Private Sub tsmPartyTypeDef_Click(sender As Object, e As EventArgs) Handles tsmPartyTypeDef.Click
        If Not GlobalCls.IsOpenPartyTypeDef Then
            GlobalCls.IsOpenPartyTypeDef = True
            PTypeDefForm = New frmPartyTypeDefinition
            PTypeDefForm.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' A combo value above 0 means a specific year is chosen. That year, read from the combo text,
    ''' is passed with the YearOnly mode, and otherwise NoDash sends no year. The Closed and Running
    ''' buttons below follow the same pattern with their own pair of modes.
    ''' </summary>
    Private Sub btn_Case_Srh_All_Click(sender As Object, e As EventArgs) Handles btn_Case_Srh_All.Click
        If Not GlobalCls.IsOpenSearchCase Then
            GlobalCls.IsOpenSearchCase = True
            SearchCaseForm = New frmSearchCases
            If (cboDashBoard_Case_Yers.SelectedValue > 0) Then
                SearchCaseForm.enumSearchFromDash = Globals.SearchFromDashBoard.YearOnly
                SearchCaseForm.intDBYear = cboDashBoard_Case_Yers.SelectedText
            Else
                SearchCaseForm.enumSearchFromDash = Globals.SearchFromDashBoard.NoDash
            End If
            SearchCaseForm.ShowDialog()
        End If

    End Sub

    Private Sub btn_Case_Srh_Closed_Click(sender As Object, e As EventArgs) Handles btn_Case_Srh_Closed.Click
        If Not GlobalCls.IsOpenSearchCase Then
            GlobalCls.IsOpenSearchCase = True
            SearchCaseForm = New frmSearchCases
            If (cboDashBoard_Case_Yers.SelectedValue > 0) Then
                SearchCaseForm.enumSearchFromDash = Globals.SearchFromDashBoard.ClosedAndyear
                SearchCaseForm.intDBYear = cboDashBoard_Case_Yers.SelectedText
            Else
                SearchCaseForm.enumSearchFromDash = Globals.SearchFromDashBoard.ClosedOnly
            End If
            SearchCaseForm.ShowDialog()
        End If

    End Sub

    Private Sub GIB_Cases_Setting_Click(sender As Object, e As EventArgs) Handles GIB_Cases_Setting.Click
        ' The screen cursor position is converted to the button's client coordinates, because the
        ' menu is shown relative to the button.
        GunaCM_Cases.Show(GIB_Cases_Setting, GIB_Cases_Setting.PointToClient(Cursor.Position))
    End Sub

    Private Sub btn_Case_Srh_Running_Click(sender As Object, e As EventArgs) Handles btn_Case_Srh_Running.Click
        If Not GlobalCls.IsOpenSearchCase Then
            GlobalCls.IsOpenSearchCase = True
            SearchCaseForm = New frmSearchCases
            If (cboDashBoard_Case_Yers.SelectedValue > 0) Then
                SearchCaseForm.enumSearchFromDash = Globals.SearchFromDashBoard.OpenandYear
                SearchCaseForm.intDBYear = cboDashBoard_Case_Yers.SelectedText
            Else
                SearchCaseForm.enumSearchFromDash = Globals.SearchFromDashBoard.OpenOnly
            End If
            SearchCaseForm.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds one panel from the list that matches the layout type. Each item control gets its
    ''' record in objDBData before FillControlData and is then added. Layout is suspended during the
    ''' adds so the panel lays out once at ResumeLayout. A type matching no branch leaves the panel
    ''' empty.
    ''' </summary>
    Private Sub GenerateFlow(ByVal flowchartName As FlowLayoutPanel, ByVal flowLayoutType As Globals.MyFlowLayoutType)

        Try
            flowchartName.SuspendLayout()
            ClearControls_From_Flow(flowchartName)
            If flowLayoutType = Globals.MyFlowLayoutType.flowHearingUndrafted Then
                For i = 0 To lstHearing_UnDraft.Count - 1
                    Dim ctThemeItem As New ctrHearingNotDraft
                    ctThemeItem.objDBData = lstHearing_UnDraft(i)
                    ctThemeItem.FillControlData()
                    flowchartName.Controls.Add(ctThemeItem)
                Next
            ElseIf flowLayoutType = Globals.MyFlowLayoutType.flowLastCase Then
                For i = 0 To lstCase_last.Count - 1
                    Dim ctThemeItem As New ctrLastUpdateCases
                    ctThemeItem.objDBData = lstCase_last(i)
                    ctThemeItem.FillControlData()
                    flowchartName.Controls.Add(ctThemeItem)
                Next
            ElseIf flowLayoutType = Globals.MyFlowLayoutType.flowresult Then
                For i = 0 To lstCaseResult.Count - 1
                    Dim ctThemeItem As New ctrLastCaseResults
                    ctThemeItem.objDBData = lstCaseResult(i)
                    ctThemeItem.FillControlData()
                    flowchartName.Controls.Add(ctThemeItem)
                Next
            End If

            flowchartName.ResumeLayout()
        Catch ex As Exception

        End Try

    End Sub
    Private Sub ClearControls_From_Flow(ByVal fwPanel As FlowLayoutPanel)
        If IsNothing(fwPanel) = False Then
            ' The controls are copied to a list first, because removing from Controls while
            ' enumerating it would break the loop. Each one is disposed after removal, since
            ' removing alone does not release it. A null panel is ignored.
            Dim controlsCollection = fwPanel.Controls.Cast(Of Control)().ToList()
            For Each singlecontrol As Control In controlsCollection
                fwPanel.Controls.Remove(singlecontrol)
                singlecontrol.Dispose()
            Next
        End If
    End Sub

    ''For mouse hover function-------------------------------------------------------------------
    Private clickedLabel As Guna.UI.WinForms.GunaLabel
    Private Sub lbl_Cases_Openned_MouseEnter(sender As Object, e As EventArgs) Handles lbl_Cases_Openned.MouseEnter, lbl_Cases_Closed.MouseEnter, lbl_Cases_All.MouseEnter
        ' The sender is stored before the helper is called, so the identity check in mouseEnter
        ' and mouseLeave always matches the label just entered or left.
        clickedLabel = CType(sender, Guna.UI.WinForms.GunaLabel)
        mouseEnter(sender, e)
    End Sub

    Private Sub lbl_Cases_Openned_MouseLeave(sender As Object, e As EventArgs) Handles lbl_Cases_Openned.MouseLeave, lbl_Cases_Closed.MouseLeave, lbl_Cases_All.MouseLeave
        clickedLabel = CType(sender, Guna.UI.WinForms.GunaLabel)
        mouseLeave(sender, e)
    End Sub

    Private Sub mouseEnter(sender As Object, e As EventArgs)
        Dim label = CType(sender, Guna.UI.WinForms.GunaLabel)
        If label Is clickedLabel Then
            ' Hover turns a label DeepPink, and mouseLeave resets it to White.
            label.ForeColor = Color.DeepPink
        End If
    End Sub

    Private Sub mouseLeave(sender As Object, e As EventArgs)
        Dim label = CType(sender, Guna.UI.WinForms.GunaLabel)
        If label Is clickedLabel Then
            label.ForeColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Stores the clicked label and recolors it through setColor.
    ''' </summary>
    Private Sub labelClick(sender As Object, e As EventArgs)

        clickedLabel = CType(sender, Guna.UI.WinForms.GunaLabel)
        setColor()
        clickedLabel = CType(sender, Guna.UI.WinForms.GunaLabel)
    End Sub

    Public Sub setColor()
        ' Turns the label yellow only when it is not white. setColor reads clickedLabel directly
        ' and throws if no label has been stored yet.
        If clickedLabel.ForeColor <> Color.White Then
            clickedLabel.ForeColor = Color.Yellow
        End If
    End Sub
    ''END of For mouse hover function-------------------------------------------------------------------

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
    End Sub

    ''' <summary>
    ''' BackgroundWorker raises ProgressChanged through the synchronization context it was started
    ''' on, so the label can be written here. UserState is converted to text implicitly.
    ''' </summary>
    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        ' Update visual elements here
        Label1.Text = e.UserState
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' The error is checked first, then cancellation, so a failed run never reports "Task
        ' completed!".
        If Not (e.Error Is Nothing) Then
            MessageBox.Show(e.Error.Message)
        ElseIf e.Cancelled Then
            MessageBox.Show("Task cancelled!")
        Else
            MessageBox.Show("Task completed!")
        End If
    End Sub

    ''' <summary>
    ''' Called at the end of InitaiteCaseDashBoard, after the feature checks. It only ever disables
    ''' controls, so rights can never re-enable a control that is already off.
    ''' </summary>
    Private Sub ManagePrevilige()
        Try
            ' Rights come from the first entry only. A 0 flag disables the button, and any other
            ' value leaves the designer state. A null flag counts as 0, and an empty list throws,
            ' so the catch disables all three buttons.
            If (GlobalCls.lstSecurityInfo(0).intSettingAccess.GetValueOrDefault() = 0) Then
                GIB_Cases_Setting.Enabled = False
            End If
            If (GlobalCls.lstSecurityInfo(0).intCaseDelete.GetValueOrDefault() = 0) Then
                btnDeleteMyCase.Enabled = False
            End If
            If (GlobalCls.lstSecurityInfo(0).intCaseUnlink.GetValueOrDefault() = 0) Then
                btnUnlickCase.Enabled = False
            End If
        Catch ex As Exception
            GIB_Cases_Setting.Enabled = False
            btnDeleteMyCase.Enabled = False
            btnUnlickCase.Enabled = False
        End Try
    End Sub
End Class
