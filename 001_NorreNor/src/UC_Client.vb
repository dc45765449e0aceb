' Shows a dashboard for one party chosen in ctrPartyName, filtered by a year combo and a
' voucher-type combo. Initaite_Client_DashBoard fills both combos, or hides the whole dashboard
' when the feature flag equals 1, and the combos stay disabled until a party is picked. Closing
' the party picker, closing the year drop-down, or changing the voucher type (once blnLoadData is
' true) each call Filldata_Client. Filldata_Client clears the screen, has LoadDashBoard_By_years
' refill the four list fields through DashBoardCls, then drives the labels, two charts, the
' progress bar and the recent-items panel from those lists. Two buttons open modal case and
' contract searches for the same party, guarded by global open flags.
Imports Common
Imports Common.Globals
Imports DAL
Imports Syncfusion.Windows.Forms.Tools
Public Class UC_Client
#Region "Show Data"
    ''' <summary>
    ''' Case figures for the current load; Filldata_Client reads the case total from row 0. This and
    ''' the three lists below are replaced with new instances on every LoadDashBoard_By_years call.
    ''' </summary>
    Private lstDashBoard_Cases As SerializableList(Of DashBoardData_V2)
    Private lstDashBoard_Work As SerializableList(Of DashBoardData_V2)
    ''' <summary>
    ''' Money rows; the totals and the progress bar read the cumulative fields from the last row,
    ''' and the whole list is bound to both charts.
    ''' </summary>
    Private lstDashBoard_Money As SerializableList(Of DashBoardData_V2)
    ''' <summary>
    ''' Rows shown as ctrLastClientUpdated cards by GenerateFlow.
    ''' </summary>
    Private lstDashBoard_LastTen As SerializableList(Of DashBoardData_V2)
    Private SearchCaseForm As frmSearchCases
    Private GovProcSearchForm As frmSearchContracts
    ''' <summary>
    ''' Set to True at the start of each Filldata_Client run and back to False after GenerateFlow.
    ''' </summary>
    Private LoadFromMasterDash As Boolean = False
    ''' <summary>
    ''' intYear is a calendar year, or -1 from the all-years combo entry; any value of 0 or below
    ''' takes the all-years branches. intvType 1 reads the paid columns and 2 the received columns.
    ''' intMonth is passed on to LoadDashBoard_By_years.
    ''' </summary>
    Public Sub Filldata_Client(intYear As Integer, intvType As Long?, intMonth As Integer)
        Try
            If intvType = -1 OrElse IsNothing(intvType) Then Exit Sub

            ' Clearing first means a load that returns no rows leaves zeros and an empty
            ' recent-items panel rather than the previous party's figures.
            ResetDashBoard_Client()
            LoadFromMasterDash = True
            LoadDashBoard_By_years(intYear, intvType, intMonth)
            If lstDashBoard_Cases.Count > 0 Then lbl_Cases_Total.Text = lstDashBoard_Cases(0).intTotalCases
            If lstDashBoard_Work.Count > 0 Then lbl_Work_Total.Text = lstDashBoard_Work(0).intTotalCon_Total
            If lstDashBoard_Money.Count > 0 Then
                ' Index of the last money row; its cumulative fields supply the headline totals.
                ' For example, with 12 rows it is 11.
                Dim lastindex As Object = lstDashBoard_Money.Count - 1
                If cboVoucherType.SelectedValue = 2 Then
                    lbl_Money_Total_Paid.Text = Common.Globals.ConvertMoney_By_Culture(lstDashBoard_Money(lastindex).dblReceived_CUM)
                ElseIf cboVoucherType.SelectedValue = 1 Then
                    lbl_Money_Total_Paid.Text = Common.Globals.ConvertMoney_By_Culture(lstDashBoard_Money(lastindex).dblPaid_CUM)
                End If
                lbl_Money_Total.Text = Common.Globals.ConvertMoney_By_Culture(lstDashBoard_Money(lastindex).dblTotal_CUM)
                lbl_Money_OutBill.Text = Common.Globals.ConvertMoney_By_Culture(lstDashBoard_Money(lastindex).dblBalance_CUM)
                ' Year 0 or below gives a bar chart over all years labelled "All Years"; a real
                ' year gives a line chart over dates bound with that year.
                If intYear <= 0 Then
                    UC_LiveChart_V1_In_Client_Summary.LC_ChartTypeFilter = MyChartType.bar_chart
                    UC_LiveChart_V1_In_Client_Summary.LC_YNameFilter = "My cloumn name"
                    UC_LiveChart_V1_In_Client_Summary.LC_YColumnFilter = YColumnType.IntValue
                    If cboVoucherType.SelectedValue = 2 Then
                        UC_LiveChart_V1_In_Client_Summary.LC_SeriesTypeFilter = SeriesType_V2.MoneyReceived
                    ElseIf cboVoucherType.SelectedValue = 1 Then
                        UC_LiveChart_V1_In_Client_Summary.LC_SeriesTypeFilter = SeriesType_V2.MoneyPaid
                    End If
                    UC_LiveChart_V1_In_Client_Summary.Bind(lstDashBoard_Money, "All Years")
                Else
                    If cboVoucherType.SelectedValue = 2 Then
                        UC_LiveChart_V1_In_Client_Summary.LC_SeriesTypeFilter = SeriesType_V2.MoneyReceived_DRX
                    ElseIf cboVoucherType.SelectedValue = 1 Then
                        UC_LiveChart_V1_In_Client_Summary.LC_SeriesTypeFilter = SeriesType_V2.MoneyPaid_DRX
                    End If
                    UC_LiveChart_V1_In_Client_Summary.LC_ChartTypeFilter = MyChartType.line_chart
                    UC_LiveChart_V1_In_Client_Summary.LC_YColumnFilter = YColumnType.DateColumn
                    UC_LiveChart_V1_In_Client_Summary.LC_YNameFilter = "My cloumn name"
                    UC_LiveChart_V1_In_Client_Summary.Bind(lstDashBoard_Money, intYear)
                End If
                Dim BillsPercentage As Decimal = 0
                If cboVoucherType.SelectedValue = 2 Then
                    ' The covered share of the total is total minus balance. For example, total
                    ' 1000 and balance 250 give 750, and the bar shows 750 / 1000 * 100 = 75.
                    ' Convert.ToInt32 rounds halves to even, so 62.5 shows 62.
                    Dim oldMoneyReceived As Double? = lstDashBoard_Money(lastindex).dblTotal_CUM - (lstDashBoard_Money(lastindex).dblBalance_CUM)
                    BillsPercentage = oldMoneyReceived
                    ' A total of zero would make the quotient infinite or NaN, so the bar shows 0.
                    If lstDashBoard_Money(lastindex).dblTotal_CUM = 0 Then
                        CPBNot_In_Bills.Value = 0
                    Else
                        CPBNot_In_Bills.Value = Convert.ToInt32(BillsPercentage / lstDashBoard_Money(lastindex).dblTotal_CUM * 100)
                    End If
                ElseIf cboVoucherType.SelectedValue = 1 Then
                    ' Same arithmetic as the received branch, applied when expenses are selected.
                    Dim oldValue As Double? = lstDashBoard_Money(lastindex).dblTotal_CUM - (lstDashBoard_Money(lastindex).dblBalance_CUM)
                    BillsPercentage = oldValue
                    If lstDashBoard_Money(lastindex).dblTotal_CUM = 0 Then
                        CPBNot_In_Bills.Value = 0
                    Else
                        CPBNot_In_Bills.Value = Convert.ToInt32(BillsPercentage / lstDashBoard_Money(lastindex).dblTotal_CUM * 100)
                    End If

                End If
                UC_LiveChart_V1_Pie_status.LC_LegendFilter = LiveCharts.LegendLocation.Right
                UC_LiveChart_V1_Pie_status.LC_IgnoreFirstRow = lastindex
                UC_LiveChart_V1_Pie_status.LC_ChartTypeFilter = Common.Globals.MyChartType.pie
                UC_LiveChart_V1_Pie_status.LC_YNameFilter = "Voucher Status"
                UC_LiveChart_V1_Pie_status.LC_SeriesTypeFilter = Common.Globals.SeriesType_V2.CaseStatus
                ' Mirrors the voucher combo into a plain integer for BindPie. It stays 0 if the
                ' combo holds any other value.
                Dim vType As Integer
                If cboVoucherType.SelectedValue = 2 Then
                    vType = 2
                ElseIf cboVoucherType.SelectedValue = 1 Then
                    vType = 1
                End If
                ' Index 0 is the all-years entry and index 1 is 1950. Index 0 passes 0 as the year;
                ' higher indexes pass the selected year.
                If cboDashBoard_Yers.SelectedIndex > 0 Then
                    UC_LiveChart_V1_Pie_status.BindPie(lstDashBoard_Money, "Voucher status statics", cboDashBoard_Yers.SelectedValue, vType)
                Else
                    UC_LiveChart_V1_Pie_status.BindPie(lstDashBoard_Money, "Voucher status statics", 0, vType)
                End If

            Else
                ' With no money rows, both charts are bound to Nothing so they don't keep the
                ' previous party's series. The pie uses voucher type 2 here whatever the combo
                ' shows.
                UC_LiveChart_V1_In_Client_Summary.Bind(Nothing, intYear)
                UC_LiveChart_V1_Pie_status.BindPie(Nothing, "Voucher status statics", 0, 2)

            End If

            ' Runs after both branches, so the recent-items panel is rebuilt even when there is no
            ' money data.
            GenerateFlow(FLP_Cases_Last, MyFlowLayoutType.LastClientUpdatedOrder)

            LoadFromMasterDash = False
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Puts every headline label back to 0 and disposes the old recent-item cards before new data
    ''' is bound.
    ''' </summary>
    Private Sub ResetDashBoard_Client()
        ClearControls_From_Flow(FLP_Cases_Last)
        lbl_Cases_Openned.Text = 0
        lbl_Cases_Total.Text = 0
        lbl_Files_Total.Text = 0
        lbl_Money_OutBill.Text = 0
        lbl_Money_Total.Text = 0
        lbl_Money_Total_Paid.Text = 0
        lbl_Voucher_Total.Text = 0

        lbl_Work_Total.Text = 0
    End Sub
    ''' <summary>
    ''' A positive year asks DashBoardCls for "ThisYear" data and anything else for "All". Both
    ''' calls use the participant id currently held by ctrPartyName. The four lists are created new
    ''' before the call and handed to it, and Filldata_Client then reads from these fields.
    ''' </summary>
    Private Sub LoadDashBoard_By_years(loadyears As Integer, intvType As Long?, Optional intMonth As Integer = 1)
        lstDashBoard_Cases = New SerializableList(Of DashBoardData_V2)
        lstDashBoard_Work = New SerializableList(Of DashBoardData_V2)
        lstDashBoard_Money = New SerializableList(Of DashBoardData_V2)
        lstDashBoard_LastTen = New SerializableList(Of DashBoardData_V2)
        If loadyears > 0 Then
            DashBoardCls.Sql_DashBoard_Get_Client(loadyears, "ThisYear", intvType, lstDashBoard_Cases, lstDashBoard_Work, lstDashBoard_Money, lstDashBoard_LastTen, ctrPartyName.intParticipantId)
        Else
            DashBoardCls.Sql_DashBoard_Get_Client(loadyears, "All", intvType, lstDashBoard_Cases, lstDashBoard_Work, lstDashBoard_Money, lstDashBoard_LastTen, ctrPartyName.intParticipantId)
        End If

    End Sub
    Public Sub Initaite_Client_DashBoard()
        ' A flag value of 1 hides every dashboard panel and returns before the combos get data
        ' sources, so none of the reload handlers has data to work with.
        If GlobalCls.objLicenseAndFearturs.FDashBoard = 1 Then
            Me.GunaElipsePanel12.Visible = False
            Me.GunaElipsePanel13.Visible = False
            Me.GunaElipsePanel2.Visible = False
            Me.GunaElipsePanel6.Visible = False
            Me.BunifuCards4.Visible = False
            Me.UC_LiveChart_V1_Pie_status.Visible = False
            Me.Guna2Panel1.Visible = False
            Me.Guna2Panel2.Visible = False
            Me.Guna2Panel8.Visible = False
            Me.cboDashBoard_Yers.Visible = False
            Me.cboVoucherType.Visible = False
            Me.ctrPartyName.Visible = False
            Me.TableLayoutPanel1.Visible = False
            Exit Sub
        End If
        Try
            ' Both combos stay disabled until ctrPartyName_btnOpenPartyClosed enables them once a
            ' party is chosen.
            cboDashBoard_Yers.Enabled = False
            cboVoucherType.Enabled = False
            Dim lstData_Years As SerializableList(Of LookupData)
            lstData_Years = GetData_Years()
            Dim lstData_VoucherType As SerializableList(Of LookupData)
            lstData_VoucherType = GetData_VoucherType()
            cboVoucherType.DataSource = lstData_VoucherType
            cboVoucherType.AutoCompleteMode = AutoCompleteMode.Suggest
            Me.cboDashBoard_Yers.DataSource = lstData_Years
            Me.cboDashBoard_Yers.AutoCompleteMode = AutoCompleteMode.Suggest
            Me.cboDashBoard_Yers.DisplayMember = "strLookupText"
            Me.cboDashBoard_Yers.ValueMember = "intLookupId"
            Me.cboVoucherType.DisplayMember = "strLookupText"
            Me.cboVoucherType.ValueMember = "intLookupId"
            ' blnLoadData is false while setting the default voucher type (revenue) and true
            ' afterwards. Only then does a voucher-type change reload the data.
            blnLoadData = False
            Me.cboVoucherType.SelectedValue = 2


            blnLoadData = True

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Builds the year lookup: id -1 first for the all-years text, then one entry per year from
    ''' 1950 to the current year, whose id and text are both the year. btnPartyCases_Click compares
    ''' against this first entry's text.
    ''' </summary>
    Private Function GetData_Years() As SerializableList(Of LookupData)
        Dim lstData As New SerializableList(Of LookupData)
        Dim objdata As New LookupData
        objdata.intLookupId = -1
        objdata.strLookupText = "الجميع"
        lstData.Add(objdata)
        For iCount As Integer = 1950 To Date.Now.Year
            objdata = New LookupData
            objdata.intLookupId = iCount
            objdata.strLookupText = iCount
            lstData.Add(objdata)
        Next
        Return lstData
    End Function
    ''' <summary>
    ''' Builds the voucher lookup: id -1 as a placeholder, then 1 and 2. Every reload handler exits
    ''' on -1, and Filldata_Client maps 1 to paid and 2 to received figures.
    ''' </summary>
    Private Function GetData_VoucherType() As SerializableList(Of LookupData)
        Dim lstData As New SerializableList(Of LookupData)
        Dim objdata As New LookupData
        objdata.intLookupId = -1
        objdata.strLookupText = "---"
        lstData.Add(objdata)
        objdata = New LookupData
        objdata.intLookupId = 1
        objdata.strLookupText = "مصاريف"
        lstData.Add(objdata)
        objdata = New LookupData
        objdata.intLookupId = 2
        objdata.strLookupText = "إيرادات"
        lstData.Add(objdata)
        Return lstData
    End Function
    ''' <summary>
    ''' Returns subtotal as a percentage of the total, rounded to two places. For example, 1 of 3
    ''' gives 33.33. A zero total gives Infinity or NaN by Double division.
    ''' </summary>
    Private Function GetMyPercentage(subtoatl As Double, AllTotal As Double) As Double
        Return Math.Round(((subtoatl / AllTotal) * 100), 2)
    End Function
    ''' <summary>
    ''' Adds one ctrLastClientUpdated per lstDashBoard_LastTen row, in list order. Layout is
    ''' suspended so the panel lays out once after all cards are added, not once per card.
    ''' </summary>
    Private Sub GenerateFlow(ByVal flowchartName As FlowLayoutPanel, ByVal flowLayoutType As Globals.MyFlowLayoutType)
        flowchartName.SuspendLayout()
        Dim icount As Integer
        For icount = 0 To lstDashBoard_LastTen.Count - 1 Step 1
            Dim ctr As New ctrLastClientUpdated
            ctr.objDBData = lstDashBoard_LastTen.Item(icount)
            ctr.FillControlData()
            flowchartName.Controls.Add(ctr)
        Next
        flowchartName.ResumeLayout()
    End Sub
    Private Sub ClearControls_From_Flow(ByVal fwPanel As FlowLayoutPanel)
        If (fwPanel IsNot Nothing) Then

            ' The controls are copied to a list first because removing from fwPanel.Controls while
            ' enumerating it would change the collection during the loop. Each control is disposed
            ' because removing it from the panel does not free it.
            Dim Controles As List(Of Control) = fwPanel.Controls _
                                                       .Cast(Of Control).ToList()
            For Each Ctrl As Control In Controles
                fwPanel.Controls.Remove(Ctrl)
                Ctrl.Dispose()
            Next
        End If
    End Sub

#End Region
    ''' <summary>
    ''' Participant id of the chosen party, set when the party picker closes and passed to the pie
    ''' chart as intPartyCode.
    ''' </summary>
    Private _TheClientCode As Long?
    ''' <summary>
    ''' Backing field for blnLoadData; the voucher-type change handler reloads only while it is
    ''' True.
    ''' </summary>
    Private _loadData As Boolean = False

    Public Sub New()


        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Property blnLoadData As Boolean
        Get
            Return _loadData
        End Get
        Set(value As Boolean)
            _loadData = value
        End Set
    End Property
    Public Property TheClientCode As Long?
        Get
            Return _TheClientCode
        End Get
        Set(value As Long?)
            _TheClientCode = value
        End Set
    End Property

    Private Sub ctrPartyName_btnOpenPartyClick() Handles ctrPartyName.btnOpenPartyClick
    End Sub

    ''' <summary>
    ''' An empty name means no party was chosen, so nothing changes.
    ''' </summary>
    Private Sub ctrPartyName_btnOpenPartyClosed() Handles ctrPartyName.btnOpenPartyClosed
        If ctrPartyName.txtUserFullName.Text <> "" Then

            lblTitleLabel.Text = ctrPartyName.txtUserFullName.Text
            Me.lblTitleLabel.Location = New Point(1200, 14)
            ' Stores the picked participant id; LoadDashBoard_By_years reads the id straight from
            ' ctrPartyName.
            Me.TheClientCode = ctrPartyName.intParticipantId

            txtAddress.Text = ctrPartyName.strParticipantAddress
            txtMobile.Text = ctrPartyName.strParticipantMobile
            txtSocialID.Text = ctrPartyName.strNationalID
            txtEmail.Text = ctrPartyName.strParticipantEmail
            Me.cboDashBoard_Yers.Enabled = True
            Me.cboVoucherType.Enabled = True
            ' Defaults the filter to the current year each time a party is picked; that entry
            ' exists because GetData_Years runs up to the current year.
            Me.cboDashBoard_Yers.SelectedValue = DateTime.Now.Year
            UC_LiveChart_V1_Pie_status.intPartyCode = Me.TheClientCode
            UC_LiveChart_V1_Pie_status.strPartyName = Me.ctrPartyName.txtUserFullName.Text
            If Not IsNothing(cboDashBoard_Yers.SelectedValue) Then
                ' The -1 placeholder means no voucher type is chosen, so no load happens.
                If Me.cboVoucherType.SelectedValue = "-1" Then
                    Exit Sub
                Else
                    Dim intval As Integer = cboVoucherType.SelectedValue

                    Filldata_Client(cboDashBoard_Yers.SelectedValue, intval, 0)
                End If
            End If

        End If

    End Sub

    Private Sub ctrPartyName_btnScreenOpenClick(objdata As BaseData) Handles ctrPartyName.btnScreenOpenClick

    End Sub

    Private Sub cboDashBoard_Yers_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboDashBoard_Yers.SelectedValueChanged

    End Sub

    Private Sub cboDashBoard_Yers_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboDashBoard_Yers.SelectedIndexChanged
    End Sub

    Private Sub autoComplete1_AutoCompleteItemBrowsed(sender As Object, args As AutoCompleteItemEventArgs)

    End Sub

    ''' <summary>
    ''' Reloads with the chosen year only after the drop-down closes. The SelectedValueChanged and
    ''' SelectedIndexChanged handlers above are empty, so the reload waits until the drop-down
    ''' closes rather than firing on every move through the list.
    ''' </summary>
    Private Sub cboDashBoard_Yers_DropDownClosed(sender As Object, e As Syncfusion.WinForms.ListView.Events.DropDownClosedEventArgs) Handles cboDashBoard_Yers.DropDownClosed
        If Not IsNothing(cboDashBoard_Yers.SelectedValue) Then
            If Me.cboVoucherType.SelectedValue = "-1" Then
                Exit Sub
            Else
                Dim intval As Integer = cboVoucherType.SelectedValue

                Filldata_Client(cboDashBoard_Yers.SelectedValue, intval, 0)
            End If
        End If
    End Sub

    Private Sub btnPartyWorks_Click(sender As Object, e As EventArgs) Handles btnPartyWorks.Click
        Try


            ' The global flag prevents a second contract search from opening while one is already
            ' open.
            If Not GlobalCls.IsOpenWorkSearch Then
                GlobalCls.IsOpenWorkSearch = True

                GovProcSearchForm = New frmSearchContracts
                ' The search is limited to the chosen party's works through enumSearchFromDash and
                ' intPartyCode.
                GovProcSearchForm.enumSearchFromDash = Globals.SearchFromDashBoard.My_Works_Client
                GovProcSearchForm.intPartyCode = ctrPartyName.intParticipantId
                GovProcSearchForm.ShowDialog()
                GovProcSearchForm.Dispose()
            End If

        Catch ex As Exception
            Exit Sub
        End Try
    End Sub


    Private Sub btnPartyCases_Click(sender As Object, e As EventArgs) Handles btnPartyCases.Click
        Try


            ' The case-search flag is reset here only by the Catch below if opening fails.
            If Not GlobalCls.IsOpenSearchCase Then
                GlobalCls.IsOpenSearchCase = True

                SearchCaseForm = New frmSearchCases
                ' Compares the combo text with the all-years entry text from GetData_Years. Any
                ' other text must be a year for CLng to succeed; otherwise the Catch clears the
                ' open flag.
                If cboDashBoard_Yers.Text = "الجميع" Then
                    SearchCaseForm.enumSearchFromDash = Globals.SearchFromDashBoard.My_Cases_Client_All
                Else
                    SearchCaseForm.enumSearchFromDash = Globals.SearchFromDashBoard.My_Cases_Client_Year
                    SearchCaseForm.intDBYear = CLng(cboDashBoard_Yers.Text)

                End If

                ' Declared As Object, so the property sets below are resolved at run time. Only
                ' the code and full name are copied from ctrPartyName.
                Dim objdata As Object = New ParticipantData
                objdata.intParticipantCode = ctrPartyName.objCustomPaticipantData.intParticipantCode
                objdata.strFullName = ctrPartyName.objCustomPaticipantData.strFullName
                SearchCaseForm.objTheParty = objdata
                SearchCaseForm.ShowDialog()
                SearchCaseForm.Dispose()

            End If
        Catch ex As Exception
            GlobalCls.IsOpenSearchCase = False
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Handles voucher-type changes. The blnLoadData guard keeps the default selection made in
    ''' Initaite_Client_DashBoard from starting a load before any party is chosen.
    ''' </summary>
    Private Sub SfComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboVoucherType.SelectedIndexChanged
        If blnLoadData Then


            If Not IsNothing(cboDashBoard_Yers.SelectedValue) Then
                If Me.cboVoucherType.SelectedValue = "-1" Then
                    Exit Sub
                Else
                    Dim intval As Integer = cboVoucherType.SelectedValue

                    Filldata_Client(cboDashBoard_Yers.SelectedValue, intval, 0)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The label the hover and click handlers compare against.
    ''' </summary>
    Dim clickedLabel As Guna.UI.WinForms.GunaLabel
    ''' <summary>
    ''' Turns the label DodgerBlue only when it is the label held in clickedLabel.
    ''' </summary>
    Private Sub labelMouseEnter(ByVal sender As Object, ByVal e As EventArgs)
        Dim tempLabel As Guna.UI.WinForms.GunaLabel = CType(sender, Guna.UI.WinForms.GunaLabel)

        If tempLabel Is clickedLabel Then
            tempLabel.ForeColor = Color.DodgerBlue
        End If

    End Sub

    Private Sub labelMouseLeave(ByVal sender As Object, ByVal e As EventArgs)
        Dim tempLabel As Guna.UI.WinForms.GunaLabel = CType(sender, Guna.UI.WinForms.GunaLabel)

        If tempLabel Is clickedLabel Then
            tempLabel.ForeColor = Color.White
        End If

    End Sub

    ''' <summary>
    ''' Records the sender and passes it to setColor, which turns it yellow unless it is currently
    ''' white.
    ''' </summary>
    Private Sub labelClick(ByVal sender As Object, ByVal e As EventArgs)
        clickedLabel = sender
        setColor()

        Me.clickedLabel = CType(sender, Guna.UI.WinForms.GunaLabel)

    End Sub

    Public Sub setColor()
        If clickedLabel.ForeColor <> Color.White Then
            clickedLabel.ForeColor = Color.Yellow
        End If
    End Sub

    ''' <summary>
    ''' Both the work and case totals use these handlers. Because clickedLabel is set to the sender
    ''' first, the identity check in labelMouseEnter always passes and the label turns DodgerBlue.
    ''' </summary>
    Private Sub lbl_Cases_Total_MouseEnter(sender As Object, e As EventArgs) Handles lbl_Work_Total.MouseEnter, lbl_Cases_Total.MouseEnter
        clickedLabel = sender
        labelMouseEnter(sender, e)
    End Sub
    ''' <summary>
    ''' Likewise, leaving either label always returns it to white.
    ''' </summary>
    Private Sub lbl_Cases_Total_MouseLeave(sender As Object, e As EventArgs) Handles lbl_Work_Total.MouseLeave, lbl_Cases_Total.MouseLeave
        clickedLabel = sender
        labelMouseLeave(sender, e)
    End Sub
End Class
