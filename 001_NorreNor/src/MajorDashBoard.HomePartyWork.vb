' Fills the dashboard's home, party and work sections of the main form, and exposes reminder,
' message-count and license values as plain properties over backing fields. Each section works in
' the same order: it resets its labels, indicators and chart to zero, has LoadDashBoard_By_years
' fill the shared list lstDashBoard_General (and, for home, the cumulative lists), then copies
' counts, money strings and percentages from one row of that list. The home section takes a year
' and month directly. The party and work sections are driven by their year lookups. The home fill
' also refreshes the global stored-file size settings from a second summary query.
Imports Common
Imports Common.Globals
Imports DAL

Partial Public Class MajorDashBoard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Pass-through to _reminder with no checks, so the setter stores whatever it is given,
    ''' including Nothing.
    ''' </summary>
    Public Property Claneder_Reminder() As ReminderCls
        Get
            Return _reminder
        End Get
        Set(value As ReminderCls)
            _reminder = value
        End Set
    End Property

    Public Property StrNewMsges_Total As String
        Get
            Return _StrNewMsges_Total
        End Get
        Set(value As String)
            _StrNewMsges_Total = value
        End Set
    End Property

    ''' <summary>
    ''' The license properties only store values, and intDaysLeft is not derived from the from and
    ''' to dates here, so whoever sets the dates must also set the day count.
    ''' </summary>
    Public Property strLicID As String
        Get
            Return _strLicID
        End Get
        Set(value As String)
            _strLicID = value
        End Set
    End Property
    Public Property strLicType As String
        Get
            Return _strLicType
        End Get
        Set(value As String)
            _strLicType = value
        End Set
    End Property

    ''' <summary>
    ''' Nullable so that Nothing can mark a license date that has not been set.
    ''' </summary>
    Public Property dtmLicFromDate As DateTime?
        Get
            Return _dtmLicFromDate
        End Get
        Set(value As DateTime?)
            _dtmLicFromDate = value
        End Set
    End Property
    Public Property intDaysLeft As Long?
        Get
            Return _intDaysLeft
        End Get
        Set(value As Long?)
            _intDaysLeft = value
        End Set
    End Property
    Public Property dtmLicToDate As DateTime?
        Get
            Return _dtmLicToDate
        End Get
        Set(value As DateTime?)
            _dtmLicToDate = value
        End Set
    End Property

    ''' <summary>
    ''' Wired to the picture box's click despite the handler's name, and it hands the address to
    ''' Process.Start to open it.
    ''' </summary>
    Private Sub btnYouTube_Click(sender As Object, e As EventArgs) Handles Guna2PictureBox3.Click
        Process.Start("https://www.youtube.com/channel/EXAMPLE_CHANNEL_ID")
    End Sub

    Private Sub btnFaceBook_Click(sender As Object, e As EventArgs) Handles btnFaceBook.Click
        Process.Start("https://www.facebook.com/ExamplePage")
    End Sub
    ''' <summary>
    ''' Returns the share of AllTotal as a percentage rounded to two places, for example 3 of 8
    ''' gives 37.5 and 1 of 3 gives 33.33. A zero total returns 0, because Double division would
    ''' otherwise yield NaN or Infinity rather than throw.
    ''' </summary>
    Private Function GetMyPercentage(subtoatl As Double, AllTotal As Double) As Double
        If AllTotal = 0 Then Return 0
        Return Math.Round((subtoatl / AllTotal) * 100, 2)
    End Function
    ''' <summary>
    ''' A year of 0 means "now", and in that case the passed month is replaced as well, so (0, 5)
    ''' shows the current year and month rather than month 5.
    ''' </summary>
    Private Sub FilldataHome(intYear As Integer, intMonth As Integer)
        ' Any exception is swallowed, so a failure partway through leaves some labels filled and
        ' the rest at the zeros set by the reset.
        Try
            ' The reset runs first so that an empty or failed load shows zeros instead of the
            ' previous period's figures.
            ResetDashBoardHome()
            If intYear = 0 Then
                intYear = Date.Now.Year
                intMonth = Date.Now.Month
            End If
            ' Fills lstDashBoard_General and the cumulative lists used by the chart below, for the
            ' Home request and the given month.
            LoadDashBoard_By_years(intYear, RequestDashBoard_Data.Home, intMonth)
            'COST BOX
            If lstDashBoard_General.Count = 0 Then Exit Sub
            ' Reached only when the load returned at least one row; all home figures come from row
            ' 0.
            Me.lbl_Home_Cost_Year.Text = intYear
            Me.lbl_Home_Cost_Month.Text = intMonth

            lbl_Home_Cases.Text = lstDashBoard_General(0).intHome_Case
            lbl_Home_Work.Text = lstDashBoard_General(0).intHome_Work
            lbl_Home_Clients.Text = lstDashBoard_General(0).intHome_Client
            lbl_Home_Files.Text = lstDashBoard_General(0).intHome_File
            ' The files' stored total, as the home page's twin UC_Main keeps it for the files tabs' storage limit (UC_FTP_Folders).
            Dim lstFilesSize As New SerializableList(Of DashBoardData_V2)
            ' Queries the same year and month for the logged-in user (first login row). Only the
            ' first list is read afterwards, and the other lists passed in are discarded new
            ' instances.
            DAL.DashBoardCls.Sql_DashBoard_Get_Home_Summary_V2(intYear, intMonth, lstFilesSize, New SerializableList(Of DashBoardData_V2), GlobalCls.lstLoginInfo(0).intUserCode, 0, 0, 0, New SerializableList(Of DashBoardData_V2))
            ' When the query returns no rows, the global size settings keep their earlier values.
            If lstFilesSize.Count > 0 Then
                GlobalCls.Setting_dblTotalSizeSaved = lstFilesSize(0).lngHome_File_Size
                GlobalCls.Setting_dblTotalSizeSaved_Desc = lstFilesSize(0).strtHome_File_Size
            End If

            ' Money amounts are formatted for the current culture before display, while the counts
            ' above are assigned as numbers.
            Me.lbl_Home_Cost_NotPaid.Text = Globals.ConvertMoney_By_Culture(lstDashBoard_General(0).dbl_Cost_NotPaid)
            Me.lbl_Home_Cost_Paid.Text = Globals.ConvertMoney_By_Culture(lstDashBoard_General(0).dbl_Cost_Paid)
            Me.lbl_Home_Cost_OverDue.Text = Globals.ConvertMoney_By_Culture(lstDashBoard_General(0).dbl_Cost_OverDue)
            Me.lbl_Home_INV_NotPaid.Text = Globals.ConvertMoney_By_Culture(lstDashBoard_General(0).dblTotal_NotPaid)
            Me.lbl_Home_INV_Paid.Text = Globals.ConvertMoney_By_Culture(lstDashBoard_General(0).dblTotalPaid)
            Me.lbl_Home_INV_OverDue.Text = Globals.ConvertMoney_By_Culture(lstDashBoard_General(0).dblTotal_OverDue)
            Me.lbl_Home_INV_InBills.Text = Globals.ConvertMoney_By_Culture(lstDashBoard_General(0).dblTotal_InBills)
            Me.lbl_Home_INV_OutBills.Text = Globals.ConvertMoney_By_Culture(lstDashBoard_General(0).dblTotal_OutBills)
            ' The cost indicator is the only one passed enmIsNegativeValueGood.Not_Good, while
            ' income and balance pass Good.
            Indicator_Home_Cost.LoadIndicater(lstDashBoard_General(0).dbl_Cost_Prec, enmIsNegativeValueGood.Not_Good, enmIsYealyData.Yes, enmIsPlannedData.Yes)
            Indicator_Home_Income.LoadIndicater(lstDashBoard_General(0).dblPrecintage_Diff, enmIsNegativeValueGood.Good, enmIsYealyData.Yes, enmIsPlannedData.Yes)
            Me.lbl_Home_Balance.Text = Globals.ConvertMoney_By_Culture(lstDashBoard_General(0).dbl_Balance)
            Indicator_Home_Balance.LoadIndicater(lstDashBoard_General(0).dbl_Balance_Prec, enmIsNegativeValueGood.Good, enmIsYealyData.Yes, enmIsPlannedData.Yes)

            ' Charts the cumulative outgoing and incoming series together, taken from the two
            ' cumulative lists filled by the load.
            generateChart(0, "Money", MyChartType.Line, CC_Home_Summary, LegendLocation.Up, SeriesType.Cummulative_Outcome_Income, lstDashBoard_General_Cum, Nothing, 0, 1, lstDashBoard_General_Cum_IN)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Assigning 0 to Text relies on implicit conversion to "0". The indicators are reset with the
    ''' same flags that the fill uses.
    ''' </summary>
    Private Sub ResetDashBoardHome()
        lbl_Home_Cases.Text = 0
        lbl_Home_Work.Text = 0
        lbl_Home_Clients.Text = 0
        lbl_Home_Files.Text = 0
        Me.lbl_Home_Cost_NotPaid.Text = 0
        Me.lbl_Home_Cost_Paid.Text = 0
        Me.lbl_Home_Cost_OverDue.Text = 0
        Me.lbl_Home_INV_NotPaid.Text = 0
        Me.lbl_Home_INV_Paid.Text = 0
        Me.lbl_Home_INV_OverDue.Text = 0
        Me.lbl_Home_INV_InBills.Text = 0
        Me.lbl_Home_INV_OutBills.Text = 0
        Me.lbl_Home_Balance.Text = 0
        Indicator_Home_Cost.LoadIndicater(0, enmIsNegativeValueGood.Not_Good, enmIsYealyData.Yes, enmIsPlannedData.Yes)
        Indicator_Home_Income.LoadIndicater(0, enmIsNegativeValueGood.Good, enmIsYealyData.Yes, enmIsPlannedData.Yes)
        Indicator_Home_Balance.LoadIndicater(0, enmIsNegativeValueGood.Good, enmIsYealyData.Yes, enmIsPlannedData.Yes)
        ResetChart(CC_Home_Summary)
    End Sub

    ''' <summary>
    ''' -1 means no year is selected, so nothing is loaded. The month is fixed at 1 because party
    ''' data is requested by year.
    ''' </summary>
    Private Sub cboDashBoard_Party_Yers_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboDashBoard_Party_Yers.cboLookUpIndexChanged
        If cboDashBoard_Party_Yers.SelectedValue <> -1 Then
            LoadDashBoard_By_years(cboDashBoard_Party_Yers.SelectedValue, RequestDashBoard_Data.Party, 1)
            FilldataParty()
        End If

    End Sub

    ''' <summary>
    ''' A selected value of 0 reads row 0 and draws a line chart, and any other year reads row 1 and
    ''' draws a bar chart. The list must therefore hold that row, and this method has no count check
    ''' or Try.
    ''' </summary>
    Private Sub FilldataParty()
        ResetDashBoardParty()
        Dim index As Integer = 0
        ' Runs after the reset has cleared FLP_Party_Last, so the flow shows only the new items.
        GenerateFlow(FLP_Party_Last, MyFlowLayoutType.Party_last)

        If cboDashBoard_Party_Yers.SelectedValue = 0 Then
            index = 0
            generateChart(2, "Count", MyChartType.Line, CC_Summary_Party, LegendLocation.Bottom, SeriesType.Party, lstDashBoard_General, Nothing, 1, 0, Nothing)
        Else
            index = 1
            generateChart(2, "Count", MyChartType.Bar, CC_Summary_Party, LegendLocation.Bottom, SeriesType.Party, lstDashBoard_General, Nothing, 1, 0, Nothing)
        End If
        lbl_Party_All.Text = lstDashBoard_General(index).intTotal_P_All
        lbl_Party_Client.Text = lstDashBoard_General(index).intTotal_P_Client
        lbl_Party_Comapny.Text = lstDashBoard_General(index).intTotal_P_Company
        lbl_Party_ofc_emp.Text = lstDashBoard_General(index).intTotal_P_OfcEmp
        lbl_Party_Others.Text = lstDashBoard_General(index).intTotal_P_Other
        lbl_Party_Ofc_Lawyer.Text = lstDashBoard_General(index).intTotal_P_ofcLaywer
        lbl_Party_Ag_Lawyer.Text = lstDashBoard_General(index).intTotal_P_AgLawyer

        ' Each bar shows a party type's share of intTotal_P_All, for example 12 clients out of 40
        ' gives 30. Company has a label but no bar.
        CPB_P_Client.Value = GetMyPercentage(lstDashBoard_General(index).intTotal_P_Client, lstDashBoard_General(index).intTotal_P_All)
        CPB_P_emp.Value = GetMyPercentage(lstDashBoard_General(index).intTotal_P_OfcEmp, lstDashBoard_General(index).intTotal_P_All)
        CPB_P_ofc_lawyer.Value = GetMyPercentage(lstDashBoard_General(index).intTotal_P_ofcLaywer, lstDashBoard_General(index).intTotal_P_All)
        CPB_P_Ag_lawyer.Value = GetMyPercentage(lstDashBoard_General(index).intTotal_P_AgLawyer, lstDashBoard_General(index).intTotal_P_All)
        CPB_P_Others.Value = GetMyPercentage(lstDashBoard_General(index).intTotal_P_Other, lstDashBoard_General(index).intTotal_P_All)

    End Sub
    ''' <summary>
    ''' Clears the flow panel and chart before each fill so that new items and series are not
    ''' stacked on old ones.
    ''' </summary>
    Private Sub ResetDashBoardParty()
        ClearControls_From_Flow(FLP_Party_Last)
        ResetChart(CC_Summary_Party)
        lbl_Party_All.Text = 0
        lbl_Party_Client.Text = 0
        lbl_Party_Comapny.Text = 0
        lbl_Party_ofc_emp.Text = 0
        lbl_Party_Others.Text = 0
        lbl_Party_Ofc_Lawyer.Text = 0
        lbl_Party_Ag_Lawyer.Text = 0
        CPB_P_Client.Value = 0
        CPB_P_emp.Value = 0
        CPB_P_ofc_lawyer.Value = 0
        CPB_P_Ag_lawyer.Value = 0
        CPB_P_Others.Value = 0

    End Sub

    ''' <summary>
    ''' Same pattern as the party lookup: skips -1 and loads the year with month fixed at 1.
    ''' </summary>
    Private Sub cboDashBoard_Work_Yers_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboDashBoard_Work_Yers.cboLookUpIndexChanged
        If cboDashBoard_Work_Yers.SelectedValue <> -1 Then
            LoadDashBoard_By_years(cboDashBoard_Work_Yers.SelectedValue, RequestDashBoard_Data.Work, 1)
            FilldataWork()
        End If
    End Sub

    Private Sub FilldataWork()
        ResetDashBoardWork()
        Dim index As Integer = 0
        GenerateFlow(FLP_Work_Last, MyFlowLayoutType.Work_Last)
        ' Besides the chart type, the series differs: num_of_Work_by_Type for a value of 0 and
        ' Work_by_Type otherwise, with rows 0 and 1 read as in the party section.
        If cboDashBoard_Work_Yers.SelectedValue = 0 Then
            generateChart(2, "Count", MyChartType.Line, CC_Work_Summary, LegendLocation.Bottom, SeriesType.num_of_Work_by_Type, lstDashBoard_General, Nothing, 1, 0, Nothing)
            index = 0
        Else
            generateChart(2, "Count", MyChartType.Bar, CC_Work_Summary, LegendLocation.Bottom, SeriesType.Work_by_Type, lstDashBoard_General, Nothing, 1, 0, Nothing)
            index = 1
        End If
        lbl_W_Total.Text = lstDashBoard_General(index).intTotalCon_Total
        lbl_W_Contract.Text = lstDashBoard_General(index).intTotalCon_Contract
        lbl_W_Consult.Text = lstDashBoard_General(index).intTotalCon_Consult
        lbl_W_Warning.Text = lstDashBoard_General(index).intTotalCon_Warning
        lbl_W_Warrent.Text = lstDashBoard_General(index).intTotalCon_Warrent
        lbl_W_LawTable.Text = lstDashBoard_General(index).intTotalCon_LawTable
        lbl_W_Bond.Text = lstDashBoard_General(index).intTotalCon_Bond
        lbl_W_Meeting.Text = lstDashBoard_General(index).intTotalCon_Meeting
        lbl_W_Request.Text = lstDashBoard_General(index).intTotalCon_Request

        ' Every work-type bar is a share of intTotalCon_Total, so a zero total sets all bars to 0
        ' through GetMyPercentage.
        CPB_W_Consult.Value = GetMyPercentage(lstDashBoard_General(index).intTotalCon_Consult, lstDashBoard_General(index).intTotalCon_Total)
        CPB_W_Contract.Value = GetMyPercentage(lstDashBoard_General(index).intTotalCon_Contract, lstDashBoard_General(index).intTotalCon_Total)
        CPB_W_Warning.Value = GetMyPercentage(lstDashBoard_General(index).intTotalCon_Warning, lstDashBoard_General(index).intTotalCon_Total)
        CPB_W_Warrent.Value = GetMyPercentage(lstDashBoard_General(index).intTotalCon_Warrent, lstDashBoard_General(index).intTotalCon_Total)
        CPB_W_LawTable.Value = GetMyPercentage(lstDashBoard_General(index).intTotalCon_LawTable, lstDashBoard_General(index).intTotalCon_Total)
        CPB_W_Meeting.Value = GetMyPercentage(lstDashBoard_General(index).intTotalCon_Meeting, lstDashBoard_General(index).intTotalCon_Total)
        CPB_W_Request.Value = GetMyPercentage(lstDashBoard_General(index).intTotalCon_Request, lstDashBoard_General(index).intTotalCon_Total)
        CPB_W_Bond.Value = GetMyPercentage(lstDashBoard_General(index).intTotalCon_Bond, lstDashBoard_General(index).intTotalCon_Total)

    End Sub

End Class
