' Drives a work dashboard user control: it pulls yearly or all-time summary rows and a list of
' recent contracts from the data layer, then writes per-category counts into labels, percentages
' into circular progress bars, recent items into a flow panel and the summary rows into a chart.
' FilldataWork is the single refresh path; it clears the display, reloads both lists through
' LoadDashBoard_By_years, rebuilds the flow panel and then binds the chart. The year combo and the
' master dashboard both reach it, and the shared LoadFromMasterDash flag keeps the combo's change
' handler from starting a second refresh while one is running. Clicking a category count opens the
' contract search dialog, pre-filtered by a contract type code and the selected year. Global
' IsOpen flags in GlobalCls allow only one instance of each child form to be opened from here.
Imports Common
Imports Common.Globals
Public Class UC_Work
    ''' <summary>
    ''' Each form field holds the most recently created instance; a new one is made on every
    ''' permitted open.
    ''' </summary>
    Dim DepartmentForm As frmDepartments
    Dim ContractsForm As frmContracts
    Dim GovProcForm As frmGovProc
    Dim GovProcSearchForm As frmSearchContracts
    ''' <summary>
    ''' Filled by LoadDashBoard_By_years and read by GenerateFlow, which builds one ctrWorkLast per
    ''' entry.
    ''' </summary>
    Private lstDashBoard_Contract As SerializableList(Of ContractData)
    ''' <summary>
    ''' Summary rows used both for the label and progress bar values and as the chart's data source.
    ''' </summary>
    Private lstDashBoard_General As SerializableList(Of DashBoardData_V2)
    Private lstDashBoard_Money As SerializableList(Of DashBoardData_V2)
    Private lstAllDashBoardData As New SerializableList(Of DashBoard_CaseData)

    Private lstCase_last As SerializableList(Of CaseData)
    Private lstCaseResult As SerializableList(Of CaseResultData)

    Private lstHearing_UnDraft As SerializableList(Of HearingData)

    ''' <summary>
    ''' True only while FilldataWork runs, so that setting the combo's text there does not re-enter
    ''' the refresh through cboDashBoard_Work_Yers_cboLookUpIndexChanged.
    ''' </summary>
    Dim LoadFromMasterDash As Boolean = False

    ''' <summary>
    ''' Both lists are replaced with new empty ones before the call, so rows from an earlier load
    ''' never mix with the new result. A year of 0 requests the all-time summary ("All"), and any
    ''' other value requests that year ("ThisYear").
    ''' </summary>
    Private Sub LoadDashBoard_By_years(loadyears As Integer, Optional intMonth As Integer = 1)
        lstDashBoard_General = New SerializableList(Of DashBoardData_V2)
        lstDashBoard_Contract = New SerializableList(Of ContractData)
        If loadyears = 0 Then
            DAL.DashBoardCls.Sql_DashBoard_Get_Work_Summary_V2(0, "All", lstDashBoard_General, lstDashBoard_Contract)
        Else
            DAL.DashBoardCls.Sql_DashBoard_Get_Work_Summary_V2(loadyears, "ThisYear", lstDashBoard_General, lstDashBoard_Contract)
        End If

    End Sub

    ''' <summary>
    ''' Applies the license feature flags to the dashboard. FDashBoard = 1 hides the summary cards
    ''' and the year combo; otherwise the combo is filled. FWork = 1 disables adding, year selection
    ''' and settings, and shows btnUP_Work instead.
    ''' </summary>
    Public Sub Initaite_WORK_DashBoard()
        If GlobalCls.objLicenseAndFearturs.FDashBoard = 1 Then
            BunifuCards7.Visible = False
            BunifuCards17.Visible = False
            cboDashBoard_Work_Yers.Visible = False
            GunaElipsePanel7.Visible = False
        Else
            cboDashBoard_Work_Yers.Fill()
        End If
        UC_LiveChart_V11.ShowSwitch = False
        btnUP_Work.Visible = False
        If GlobalCls.objLicenseAndFearturs.FWork = 1 Then
            btn_Works_Work_Add.Enabled = False
            cboDashBoard_Work_Yers.Enabled = False
            btnUP_Work.Visible = True
            GIB_Work_Setting.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Returns subtoatl as a share of AllTotal, rounded to two decimals; for example 1 of 3 gives
    ''' 33.333... and becomes 33.33, and 25 of 200 gives 12.5. A subtotal of zero returns 0 without
    ''' dividing, which also covers a year with no records where both values are 0.
    ''' </summary>
    Private Function GetMyPercentage(subtoatl As Double, AllTotal As Double) As Double
        Dim mypercent As Double
        If subtoatl = 0 Then
            mypercent = 0
        Else
            mypercent = (subtoatl / AllTotal) * 100
        End If
        Return Math.Round(mypercent, 2)
    End Function
    ''' <summary>
    ''' Refreshes the whole work dashboard for one year, or for all years when intYear is 0. The
    ''' order matters: the reset clears stale values, the load must run before GenerateFlow and the
    ''' label loop because both read the new lists, and the flag is raised before the combo's text
    ''' is changed.
    ''' </summary>
    Public Sub FilldataWork(intYear As Integer, intMonth As Integer)
        ResetDashBoardWork()
        LoadDashBoard_By_years(intYear, intMonth)
        GenerateFlow(Me.FLP_Work_Last, Common.Globals.MyFlowLayoutType.WorkLast)
        LoadFromMasterDash = True
        ' Only a real year is written back to the combo; 0 (all years) leaves the current
        ' selection as it is.
        If intYear > 1 Then
            cboDashBoard_Work_Yers.SelectedText = intYear
        End If

        ' Only the first row whose intTheYear equals intYear is shown. If no row matches, the
        ' zeros written by ResetDashBoardWork stay in place. When intYear is 0, only a row with
        ' intTheYear 0 matches.
        If lstDashBoard_General IsNot Nothing Then
            For i As Integer = 0 To lstDashBoard_General.Count - 1
                If lstDashBoard_General(i).intTheYear = intYear Then
                    lbl_W_Total.Text = lstDashBoard_General(i).intTotalCon_Total
                    lbl_W_Contract.Text = lstDashBoard_General(i).intTotalCon_Contract
                    lbl_W_Consult.Text = lstDashBoard_General(i).intTotalCon_Consult
                    lbl_W_Warning.Text = lstDashBoard_General(i).intTotalCon_Warning
                    lbl_W_Warrent.Text = lstDashBoard_General(i).intTotalCon_Warrent
                    lbl_W_LawTable.Text = lstDashBoard_General(i).intTotalCon_LawTable
                    lbl_W_Bond.Text = lstDashBoard_General(i).intTotalCon_Bond
                    lbl_W_Meeting.Text = lstDashBoard_General(i).intTotalCon_Meeting
                    lbl_W_Request.Text = lstDashBoard_General(i).intTotalCon_Request
                    ' Each progress bar shows its category's share of intTotalCon_Total, e.g. 40
                    ' consultations out of 160 in total sets the consult bar to 25.
                    CPB_W_Consult.Value = GetMyPercentage(lstDashBoard_General(i).intTotalCon_Consult, lstDashBoard_General(i).intTotalCon_Total)
                    CPB_W_Contract.Value = GetMyPercentage(lstDashBoard_General(i).intTotalCon_Contract, lstDashBoard_General(i).intTotalCon_Total)
                    CPB_W_Warning.Value = GetMyPercentage(lstDashBoard_General(i).intTotalCon_Warning, lstDashBoard_General(i).intTotalCon_Total)
                    CPB_W_Warrent.Value = GetMyPercentage(lstDashBoard_General(i).intTotalCon_Warrent, lstDashBoard_General(i).intTotalCon_Total)
                    CPB_W_LawTable.Value = GetMyPercentage(lstDashBoard_General(i).intTotalCon_LawTable, lstDashBoard_General(i).intTotalCon_Total)
                    CPB_W_Meeting.Value = GetMyPercentage(lstDashBoard_General(i).intTotalCon_Meeting, lstDashBoard_General(i).intTotalCon_Total)
                    CPB_W_Request.Value = GetMyPercentage(lstDashBoard_General(i).intTotalCon_Request, lstDashBoard_General(i).intTotalCon_Total)
                    CPB_W_Bond.Value = GetMyPercentage(lstDashBoard_General(i).intTotalCon_Bond, lstDashBoard_General(i).intTotalCon_Total)
                    Exit For
                End If
            Next
        End If

        UC_LiveChart_V11.LC_SeriesTypeFilter = SeriesType_V2.Liqud

        ' The chart layout follows the combo, not intYear. A selected year (value 1 or more) draws
        ' a column chart by month; otherwise a line chart by year is drawn. Both layouts set
        ' LC_IgnoreFirstRow to 1.
        If cboDashBoard_Work_Yers.SelectedValue >= 1 Then
            UC_LiveChart_V11.LC_ChartTypeFilter = MyChartType.ColumnChart
            UC_LiveChart_V11.LC_YNameFilter = "Month"
            UC_LiveChart_V11.LC_YColumnFilter = YColumnType.IntMonth

            UC_LiveChart_V11.LC_IsYearlyDataFilter = YColumnType.IntMonth
            UC_LiveChart_V11.LC_IgnoreFirstRow = 1

        Else
            UC_LiveChart_V11.LC_ChartTypeFilter = MyChartType.LineChart
            UC_LiveChart_V11.LC_YNameFilter = "Year"

            UC_LiveChart_V11.LC_YColumnFilter = YColumnType.IntYear

            UC_LiveChart_V11.LC_IsYearlyDataFilter = YColumnType.IntYear
            UC_LiveChart_V11.LC_IgnoreFirstRow = 1

        End If

        ' Binds the same summary list that fed the labels, so chart and counts come from one load.
        UC_LiveChart_V11.Bind(lstDashBoard_General, "بيان توضيحي")

        ' Lowered only after binding, so any combo event raised during the refresh is ignored.
        LoadFromMasterDash = False
    End Sub
    ''' <summary>
    ''' Returns every count label and progress bar to zero and disposes the recent-items controls,
    ''' so a failed or empty load shows zeros rather than the previous year's figures.
    ''' </summary>
    Private Sub ResetDashBoardWork()
        ClearControls_From_Flow(FLP_Work_Last)
        lbl_W_Total.Text = 0
        lbl_W_Contract.Text = 0
        lbl_W_Consult.Text = 0
        lbl_W_Warning.Text = 0
        lbl_W_Warrent.Text = 0
        lbl_W_LawTable.Text = 0
        lbl_W_Bond.Text = 0
        lbl_W_Meeting.Text = 0
        lbl_W_Request.Text = 0
        CPB_W_Consult.Value = 0
        CPB_W_Contract.Value = 0
        CPB_W_Warning.Value = 0
        CPB_W_Warrent.Value = 0
        CPB_W_LawTable.Value = 0
        CPB_W_Meeting.Value = 0
        CPB_W_Request.Value = 0
        CPB_W_Bond.Value = 0

    End Sub
    ''' <summary>
    ''' Ignored while FilldataWork is running. A value of -1 means nothing is selected and nothing
    ''' is reloaded. A value of 1 or more reloads the year taken from the combo's text, and any
    ''' other value reloads the all-time summary.
    ''' </summary>
    Private Sub cboDashBoard_Work_Yers_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboDashBoard_Work_Yers.cboLookUpIndexChanged
        If LoadFromMasterDash = True Then Return
        If cboDashBoard_Work_Yers.SelectedValue <> -1 Then
            If cboDashBoard_Work_Yers.SelectedValue = -1 Then Return
            If cboDashBoard_Work_Yers.SelectedValue >= 1 Then
                UC_LiveChart_V11.LC_ChartTypeFilter = MyChartType.LineChart
                FilldataWork(cboDashBoard_Work_Yers.SelectedText, 0)
            Else
                UC_LiveChart_V11.LC_ChartTypeFilter = MyChartType.ColumnChart
                FilldataWork(0, 0)
            End If
        End If

    End Sub

    ''' <summary>
    ''' The GlobalCls flag is set before the form is shown and is not cleared anywhere in this
    ''' class, so a further click does nothing while the flag stays True.
    ''' </summary>
    Private Sub tsmDepartments_Click(sender As Object, e As EventArgs) Handles tsmDepartments.Click
        If GlobalCls.IsOpenDepartments = False Then
            GlobalCls.IsOpenDepartments = True
            DepartmentForm = New frmDepartments
            DepartmentForm.Show()
        End If

    End Sub

    Private Sub tsmDepartment_Work_Click(sender As Object, e As EventArgs) Handles tsmDepartment_Work.Click
        If GlobalCls.IsOpenGovProcs = False Then
            GlobalCls.IsOpenGovProcs = True
            GovProcForm = New frmGovProc
            GovProcForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Opens the contracts form in Add mode; the same single-instance flag rule applies as for the
    ''' other child forms.
    ''' </summary>
    Private Sub btn_Works_Work_Add_Click(sender As Object, e As EventArgs) Handles btn_Works_Work_Add.Click
        If GlobalCls.IsOpenContracts = False Then
            GlobalCls.IsOpenContracts = True
            ContractsForm = New frmContracts
            ContractsForm.objEnumSelectedOperation = Common.Globals.LookUpOperationEnm.Add
            ContractsForm.Show()
        End If
    End Sub

    Private Sub btn_Works_Work_Search_Click(sender As Object, e As EventArgs)
        If GlobalCls.IsOpenWorkSearch = False Then
            GlobalCls.IsOpenWorkSearch = True
            GovProcSearchForm = New frmSearchContracts
            GovProcSearchForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Each count label opens the search dialog filtered by its own contract type code, here 1; the
    ''' other labels use 2 to 8. With a year selected (value above 0), the dialog gets
    ''' MasterDashBoard mode and the year from the combo's text; otherwise it gets
    ''' MasterDashBoardYearly with no year. ShowDialog blocks until the dialog closes, and the
    ''' instance is then disposed.
    ''' </summary>
    Private Sub lbl_W_Contract_Click(sender As Object, e As EventArgs) Handles lbl_W_Contract.Click
        If GlobalCls.IsOpenWorkSearch = False Then
            GlobalCls.IsOpenWorkSearch = True
            GovProcSearchForm = New frmSearchContracts
            If cboDashBoard_Work_Yers.SelectedValue > 0 Then
                GovProcSearchForm.enumSearchFromDash = Globals.SearchFromDashBoard.MasterDashBoard
                GovProcSearchForm.intMyContractTypeYearly = cboDashBoard_Work_Yers.SelectedText
            Else
                GovProcSearchForm.enumSearchFromDash = Globals.SearchFromDashBoard.MasterDashBoardYearly
            End If

            GovProcSearchForm.intMyContractType = 1
            GovProcSearchForm.ShowDialog()
            GovProcSearchForm.Dispose()
        End If
    End Sub

    Private Sub lbl_W_Warrent_Click(sender As Object, e As EventArgs) Handles lbl_W_Warrent.Click
        If GlobalCls.IsOpenWorkSearch = False Then
            GlobalCls.IsOpenWorkSearch = True
            GovProcSearchForm = New frmSearchContracts
            If cboDashBoard_Work_Yers.SelectedValue > 0 Then
                GovProcSearchForm.enumSearchFromDash = Globals.SearchFromDashBoard.MasterDashBoard
                GovProcSearchForm.intMyContractTypeYearly = cboDashBoard_Work_Yers.SelectedText
            Else
                GovProcSearchForm.enumSearchFromDash = Globals.SearchFromDashBoard.MasterDashBoardYearly
            End If
            GovProcSearchForm.intMyContractType = 4
            GovProcSearchForm.ShowDialog()
            GovProcSearchForm.Dispose()
        End If
    End Sub

    Private Sub lbl_W_Warning_Click(sender As Object, e As EventArgs) Handles lbl_W_Warning.Click
        If GlobalCls.IsOpenWorkSearch = False Then
            GlobalCls.IsOpenWorkSearch = True
            GovProcSearchForm = New frmSearchContracts
            If cboDashBoard_Work_Yers.SelectedValue > 0 Then
                GovProcSearchForm.enumSearchFromDash = Globals.SearchFromDashBoard.MasterDashBoard
                GovProcSearchForm.intMyContractTypeYearly = cboDashBoard_Work_Yers.SelectedText
            Else
                GovProcSearchForm.enumSearchFromDash = Globals.SearchFromDashBoard.MasterDashBoardYearly
            End If
            GovProcSearchForm.intMyContractType = 5
            GovProcSearchForm.ShowDialog()
            GovProcSearchForm.Dispose()
        End If
    End Sub

    Private Sub lbl_W_Bond_Click(sender As Object, e As EventArgs) Handles lbl_W_Bond.Click
        If GlobalCls.IsOpenWorkSearch = False Then
            GlobalCls.IsOpenWorkSearch = True
            GovProcSearchForm = New frmSearchContracts
            If cboDashBoard_Work_Yers.SelectedValue > 0 Then
                GovProcSearchForm.enumSearchFromDash = Globals.SearchFromDashBoard.MasterDashBoard
                GovProcSearchForm.intMyContractTypeYearly = cboDashBoard_Work_Yers.SelectedText
            Else
                GovProcSearchForm.enumSearchFromDash = Globals.SearchFromDashBoard.MasterDashBoardYearly
            End If
            GovProcSearchForm.intMyContractType = 6
            GovProcSearchForm.ShowDialog()
            GovProcSearchForm.Dispose()
        End If
    End Sub

    Private Sub lbl_W_Meeting_Click(sender As Object, e As EventArgs) Handles lbl_W_Meeting.Click
        If GlobalCls.IsOpenWorkSearch = False Then
            GlobalCls.IsOpenWorkSearch = True
            GovProcSearchForm = New frmSearchContracts
            If cboDashBoard_Work_Yers.SelectedValue > 0 Then
                GovProcSearchForm.enumSearchFromDash = Globals.SearchFromDashBoard.MasterDashBoard
                GovProcSearchForm.intMyContractTypeYearly = cboDashBoard_Work_Yers.SelectedText
            Else
                GovProcSearchForm.enumSearchFromDash = Globals.SearchFromDashBoard.MasterDashBoardYearly
            End If
            GovProcSearchForm.intMyContractType = 3
            GovProcSearchForm.ShowDialog()
            GovProcSearchForm.Dispose()
        End If
    End Sub

    Private Sub lbl_W_Consult_Click(sender As Object, e As EventArgs) Handles lbl_W_Consult.Click
        If GlobalCls.IsOpenWorkSearch = False Then
            GlobalCls.IsOpenWorkSearch = True
            GovProcSearchForm = New frmSearchContracts
            If cboDashBoard_Work_Yers.SelectedValue > 0 Then
                GovProcSearchForm.enumSearchFromDash = Globals.SearchFromDashBoard.MasterDashBoard
                GovProcSearchForm.intMyContractTypeYearly = cboDashBoard_Work_Yers.SelectedText
            Else
                GovProcSearchForm.enumSearchFromDash = Globals.SearchFromDashBoard.MasterDashBoardYearly
            End If
            GovProcSearchForm.intMyContractType = 2
            GovProcSearchForm.ShowDialog()
            GovProcSearchForm.Dispose()
        End If
    End Sub

    Private Sub lbl_W_Request_Click(sender As Object, e As EventArgs) Handles lbl_W_Request.Click
        If GlobalCls.IsOpenWorkSearch = False Then
            GlobalCls.IsOpenWorkSearch = True
            GovProcSearchForm = New frmSearchContracts
            If cboDashBoard_Work_Yers.SelectedValue > 0 Then
                GovProcSearchForm.enumSearchFromDash = Globals.SearchFromDashBoard.MasterDashBoard
                GovProcSearchForm.intMyContractTypeYearly = cboDashBoard_Work_Yers.SelectedText
            Else
                GovProcSearchForm.enumSearchFromDash = Globals.SearchFromDashBoard.MasterDashBoardYearly
            End If
            GovProcSearchForm.intMyContractType = 8
            GovProcSearchForm.ShowDialog()
            GovProcSearchForm.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' The mode set first is overwritten by the If below in both branches, so the combo alone
    ''' decides the final mode.
    ''' </summary>
    Private Sub lbl_W_LawTable_Click(sender As Object, e As EventArgs) Handles lbl_W_LawTable.Click
        If GlobalCls.IsOpenWorkSearch = False Then
            GlobalCls.IsOpenWorkSearch = True
            GovProcSearchForm = New frmSearchContracts
            GovProcSearchForm.enumSearchFromDash = Common.Globals.SearchFromDashBoard.MasterDashBoardYearly
            If cboDashBoard_Work_Yers.SelectedValue > 0 Then
                GovProcSearchForm.enumSearchFromDash = Globals.SearchFromDashBoard.MasterDashBoard
                GovProcSearchForm.intMyContractTypeYearly = cboDashBoard_Work_Yers.SelectedText
            Else
                GovProcSearchForm.enumSearchFromDash = Globals.SearchFromDashBoard.MasterDashBoardYearly
            End If
            GovProcSearchForm.intMyContractType = 7
            GovProcSearchForm.ShowDialog()
            GovProcSearchForm.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Opens the search dialog with no dashboard filter (SearchFromDashBoard.None), modally and
    ''' under the same IsOpenWorkSearch flag as the label clicks.
    ''' </summary>
    Private Sub btn_Works_Work_Search_open_Click(sender As Object, e As EventArgs) Handles btn_Works_Work_Search_open.Click
        If GlobalCls.IsOpenWorkSearch = False Then
            GlobalCls.IsOpenWorkSearch = True
            GovProcSearchForm = New frmSearchContracts
            GovProcSearchForm.enumSearchFromDash = Common.Globals.SearchFromDashBoard.None
            GovProcSearchForm.ShowDialog()
        End If
    End Sub

#Region "Enter Y."
    ''' <summary>
    ''' The label most recently entered, left or passed to labelClick; the hover and colour helpers
    ''' compare against it.
    ''' </summary>
    Dim clickedLabel As Guna.UI.WinForms.GunaLabel
    ''' <summary>
    ''' Shared by all eight count labels. The sender is stored as clickedLabel before
    ''' LabelHoverEnter runs, so that helper's identity check passes and the label turns cyan.
    ''' </summary>
    Private Sub lbl_W_LawTable_MouseEnter(sender As Object, e As EventArgs) Handles lbl_W_LawTable.MouseEnter, lbl_W_Consult.MouseEnter, lbl_W_Bond.MouseEnter, lbl_W_Request.MouseEnter, lbl_W_Warrent.MouseEnter, lbl_W_Meeting.MouseEnter, lbl_W_Contract.MouseEnter, lbl_W_Warning.MouseEnter
        clickedLabel = sender
        LabelHoverEnter(sender, e)
    End Sub
    ''' <summary>
    ''' Mirrors the enter handler: the sender becomes clickedLabel first, so LabelHoverLeave resets
    ''' that label to white.
    ''' </summary>
    Private Sub lbl_W_LawTable_MouseLeave(sender As Object, e As EventArgs) Handles lbl_W_LawTable.MouseLeave, lbl_W_Consult.MouseLeave, lbl_W_Bond.MouseLeave, lbl_W_Request.MouseLeave, lbl_W_Warrent.MouseLeave, lbl_W_Meeting.MouseLeave, lbl_W_Contract.MouseLeave, lbl_W_Warning.MouseLeave
        clickedLabel = sender
        LabelHoverLeave(sender, e)
    End Sub
    Private Sub LabelHoverEnter(sender As Object, e As EventArgs)
        Dim hoverLabel As Guna.UI.WinForms.GunaLabel = sender
        If hoverLabel Is clickedLabel Then
            hoverLabel.ForeColor = Color.Cyan
        End If
    End Sub

    Private Sub LabelHoverLeave(sender As Object, e As EventArgs)
        Dim hoverLabel As Guna.UI.WinForms.GunaLabel = sender
        If hoverLabel Is clickedLabel Then
            hoverLabel.ForeColor = Color.White
        End If
    End Sub

    Private Sub labelClick(sender As Object, e As EventArgs)
        clickedLabel = sender
        setColor()
        clickedLabel = sender
    End Sub
    ''' <summary>
    ''' Leaves a white label unchanged; any other colour on clickedLabel is replaced with yellow.
    ''' </summary>
    Public Sub setColor()
        If clickedLabel.ForeColor = Color.White Then
            Exit Sub
        End If
        clickedLabel.ForeColor = Color.Yellow
    End Sub
#End Region

    ''' <summary>
    ''' Rebuilds a flow panel from the contract list loaded last. Layout is suspended while the old
    ''' controls are removed and new ones added, so the panel arranges itself once at ResumeLayout
    ''' rather than after every change. Only MyFlowLayoutType.WorkLast adds controls; any other type
    ''' just leaves the panel empty.
    ''' </summary>
    Private Sub GenerateFlow(flowchartName As FlowLayoutPanel, flowLayoutType As Common.Globals.MyFlowLayoutType)
        flowchartName.SuspendLayout()
        ClearControls_From_Flow(flowchartName)


        If flowLayoutType = MyFlowLayoutType.WorkLast Then
            For i As Integer = 0 To lstDashBoard_Contract.Count - 1
                Dim MyctrCaseLast As New ctrWorkLast With {
                    .objDBData = lstDashBoard_Contract(i)
                }
                ' Each control is filled from its objDBData before it is added to the panel.
                MyctrCaseLast.FillControlData()
                flowchartName.Controls.Add(MyctrCaseLast)
            Next

        End If
        flowchartName.ResumeLayout()

    End Sub
    ''' <summary>
    ''' Removes and disposes every child of the panel; a Nothing panel is skipped. The children are
    ''' copied into a List first because removing items from a ControlCollection while enumerating
    ''' it directly would change the collection mid-loop. Removing a control from a collection does
    ''' not dispose it in WinForms, so each one is disposed here to free its resources.
    ''' </summary>
    Private Sub ClearControls_From_Flow(fwPanel As FlowLayoutPanel)
        If fwPanel Is Nothing Then Exit Sub
        Dim controlsList As List(Of Control) = (From ctl As Control In fwPanel.Controls Select ctl).ToList()
        For Each ctrl As Control In controlsList
            fwPanel.Controls.Remove(ctrl)
            ctrl.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Applies the FWork license restriction when the control loads, using the same settings as
    ''' Initaite_WORK_DashBoard, so the restriction holds even before that method is called.
    ''' </summary>
    Private Sub UC_Work_Load(sender As Object, e As EventArgs) Handles Me.Load
        btnUP_Work.Visible = False
        If GlobalCls.objLicenseAndFearturs.FWork = 1 Then
            btn_Works_Work_Add.Enabled = False
            cboDashBoard_Work_Yers.Enabled = False
            btnUP_Work.Visible = True
        End If
    End Sub
End Class
