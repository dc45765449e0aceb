' Shows a profit-and-loss dashboard. FilldataHome loads money and general rows for one year or for
' all years through LoadDashBoard_By_years, writes the last row's cumulative totals into the
' labels, and feeds the three percentages to the up/down indicators. If ManagePrevilige allows
' money access, it also binds the income/expense, profit/loss and expense-breakdown charts. The
' flag LoadFromMasterDash is raised for the whole of FilldataHome, so the year combo's change
' handler ignores changes made while a load is running.
Imports Common.Globals
Imports LiveCharts
Imports LiveCharts.Wpf
Imports DAL
Imports Common
Public Class UC_ProfitLoss

#Region "Members"

    ''' <summary>
    ''' Rows for the expense-breakdown pie, replaced by a new list on every load.
    ''' </summary>
    Private lstDashBoard_General As SerializableList(Of DashBoardData_V2)
    ''' <summary>
    ''' Money rows; the last row carries the cumulative received, paid and net totals shown in the
    ''' labels.
    ''' </summary>
    Private lstDashBoard_Money As SerializableList(Of DashBoardData_V2)
    ''' <summary>
    ''' The three percentages are reset to 0 before each query and passed into it, then read by the
    ''' indicators.
    ''' </summary>
    Private _dblPrec_IN As Double?
    Private _dblPrec_OUT As Double?
    Private _dblPrec_Net As Double?
    Private _loadData As Boolean
    ''' <summary>
    ''' True only while FilldataHome runs, including after a failure there, because both the early
    ''' return and the Catch reset it.
    ''' </summary>
    Private LoadFromMasterDash As Boolean = False

#End Region

#Region "Public Properties"

    ''' <summary>
    ''' Cleared while the year combo is filled and set again afterwards; if Fill throws, the empty
    ''' Catch leaves it False.
    ''' </summary>
    Public Property blnLoadData() As Boolean
        Get
            Return _loadData
        End Get
        Set(ByVal value As Boolean)
            _loadData = value
        End Set
    End Property

    Public Property dblPrec_OUT As Double?
        Get
            Return _dblPrec_OUT
        End Get
        Set(value As Double?)
            _dblPrec_OUT = value
        End Set
    End Property

    Public Property dblPrec_IN As Double?
        Get
            Return _dblPrec_IN
        End Get
        Set(value As Double?)
            _dblPrec_IN = value
        End Set
    End Property

    Public Property dblPrec_Net As Double?
        Get
            Return _dblPrec_Net
        End Get
        Set(value As Double?)
            _dblPrec_Net = value
        End Set
    End Property


#End Region

#Region "General"
    Public Sub Initaite_Client_DashBoard()
        ' A feature value of 1 hides the money card and year combo instead of filling the combo.
        If GlobalCls.objLicenseAndFearturs.FDashBoard = 1 Then
            BunifuCards4.Visible = False
            cboDashBoard_Money_Yers.Visible = False
        Else
            Try

                blnLoadData = False
                cboDashBoard_Money_Yers.Fill()


                blnLoadData = True
            Catch ex As Exception

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Builds a first entry with id -1, then one entry per year from 1980 to the current year, with
    ''' the year as both id and text, so it holds current year − 1980 + 2 entries.
    ''' </summary>
    Private Function GetData_Years() As SerializableList(Of LookupData)
        Dim lstCurr_dt As New SerializableList(Of LookupData)
        Dim objCurrent_dr As LookupData

        objCurrent_dr = New LookupData
        objCurrent_dr.intLookupId = -1
        objCurrent_dr.strLookupText = "الجميع"
        lstCurr_dt.Add(objCurrent_dr)


        Dim intEnd As Integer = DateTime.Now.Year
        For i As Integer = 1980 To intEnd
            objCurrent_dr = New LookupData
            objCurrent_dr.intLookupId = i
            objCurrent_dr.strLookupText = i
            lstCurr_dt.Add(objCurrent_dr)
        Next


        Return lstCurr_dt
    End Function

    Public Sub FilldataHome(intYear As Integer, intMonth As Integer)

        Try
            LoadFromMasterDash = True

            Dim netVal As Decimal = 0

            ' ResetDashBoardHome has an empty body, so nothing is cleared before the new load.
            ResetDashBoardHome()


            ' TO BIND Date To Draw it In SpeedoMeters 
            If intYear > 1 Then
                ' Only years above 1 are pushed into the combo, so for intYear 0 the combo keeps
                ' its previous selection.
                cboDashBoard_Money_Yers.SelectedText = intYear
            End If

            LoadDashBoard_By_years(intYear, intMonth)
            ' With no money rows, the labels, indicators and charts are left untouched by this
            ' call.
            If lstDashBoard_Money.Count = 0 Then
                LoadFromMasterDash = False
                Return
            End If
            ' Index of the last row, e.g. 12 rows gives index 11.
            Dim rows = lstDashBoard_Money.Count - 1


            lblIncome.Text = ConvertMoney_By_Culture(lstDashBoard_Money(rows).dblReceived_CUM)
            lblOut.Text = ConvertMoney_By_Culture(lstDashBoard_Money(rows).dblPaid_CUM)

            lblNet.Text = ConvertMoney_By_Culture(lstDashBoard_Money(rows).dblNetProfit_CUM)

            ' 2-1) can have multi year
            IndicatorUpDown1.LoadIndicater(dblPrec_IN, enmIsNegativeValueGood.No, enmIsYealyData.Yes, enmIsPlannedData.No)
            ' Only the outgoing indicator is given enmIsNegativeValueGood.Yes; income and net get
            ' No.
            IndicatorUpDown2.LoadIndicater(dblPrec_OUT, enmIsNegativeValueGood.Yes, enmIsYealyData.Yes, enmIsPlannedData.No)
            IndicatorUpDown3.LoadIndicater(dblPrec_Net, enmIsNegativeValueGood.No, enmIsYealyData.Yes, enmIsPlannedData.No)


            ' ManagePrevilige also sets card visibility, so a user without money access gets
            ' labels filled but no charts or net colour.
            If ManagePrevilige() = True Then

                ' Zero or negative years take the all-years layout: a pie of Col_1, with the
                ' profit/loss chart skipping its first row.
                If intYear <= 0 Then

                    Dim chkDiffValueSummation As Double?
                    ' In the all-years branch, netVal is taken from the last row, as lblNet is.
                    ' It only sets lblNet's colour. For example, received 500 and paid 800 gives
                    ' -300, which shows Crimson.
                    chkDiffValueSummation = lstDashBoard_Money(rows).dblReceived_CUM - lstDashBoard_Money(rows).dblPaid_CUM

                    netVal = chkDiffValueSummation


                    UC_LiveChart_In_Out.ShowSwitch = True
                    UC_LiveChart_In_Out.LC_IgnoreFirstRow = 0
                    UC_LiveChart_In_Out.LC_IsMoneyFilter = 1
                    UC_LiveChart_In_Out.LC_ChartTypeFilter = MyChartType.Default_Pie


                    UC_LiveChart_In_Out.LC_YColumnFilter = YColumnType.Col_1
                    UC_LiveChart_In_Out.LC_YNameFilter = "My cloumn name"
                    UC_LiveChart_In_Out.LC_SeriesTypeFilter = SeriesType_V2.ChartCardPie


                    UC_LiveChart_In_Out.Bind(lstDashBoard_Money, "Income and Expense")

                    'if the paid =0 then hide  Profit loss chart
                    If lstDashBoard_Money(rows).dblPaid_CUM = 0 AndAlso lstDashBoard_Money(rows).dblPaid_CUM = 0 Then
                        ' Jumping here leaves the profit/loss chart unbound in this call, while
                        ' the expense breakdown and net colour still run.
                        GoTo ShowProfitLoss

                    End If
                    UC_LiveChart_ProfitLoss.ShowSwitch = False
                    UC_LiveChart_ProfitLoss.ShowEnlarge = True
                    UC_LiveChart_ProfitLoss.LC_IgnoreFirstRow = 1
                    UC_LiveChart_ProfitLoss.LC_IsMoneyFilter = 1
                    UC_LiveChart_ProfitLoss.LC_ChartTypeFilter = MyChartType.Area_Series
                    UC_LiveChart_ProfitLoss.LC_YColumnFilter = YColumnType.Col_1
                    UC_LiveChart_ProfitLoss.LC_YNameFilter = "My cloumn name"
                    UC_LiveChart_ProfitLoss.LC_SeriesTypeFilter = SeriesType_V2.ChartCardLine_NoSegmentation

                    UC_LiveChart_ProfitLoss.Bind(lstDashBoard_Money, "Profit and Loss /\ Net Income")

                Else
                    Dim chkDiffValueSummation As Double?

                    ' Same difference as the all-years branch, but this year's charts use Col_2
                    ' and a summation column layout with no first row skipped.
                    chkDiffValueSummation = lstDashBoard_Money(rows).dblReceived_CUM - lstDashBoard_Money(rows).dblPaid_CUM

                    netVal = chkDiffValueSummation
                    UC_LiveChart_In_Out.ShowSwitch = True

                    UC_LiveChart_In_Out.LC_IgnoreFirstRow = 0
                    UC_LiveChart_In_Out.LC_IsMoneyFilter = 1
                    UC_LiveChart_In_Out.LC_ChartTypeFilter = MyChartType.SummationColumn
                    UC_LiveChart_In_Out.LC_YColumnFilter = YColumnType.Col_2
                    UC_LiveChart_In_Out.LC_YNameFilter = "My cloumn name"
                    UC_LiveChart_In_Out.LC_SeriesTypeFilter = SeriesType_V2.ChartCardPie


                    UC_LiveChart_In_Out.Bind(lstDashBoard_Money, "Income and Expense")


                    'if the paid =0 then hide  Profit loss chart
                    If lstDashBoard_Money(rows).dblPaid_CUM = 0 AndAlso lstDashBoard_Money(rows).dblPaid_CUM = 0 Then
                        GoTo ShowProfitLoss

                    End If
                    UC_LiveChart_ProfitLoss.ShowSwitch = False
                    UC_LiveChart_ProfitLoss.ShowEnlarge = True
                    UC_LiveChart_ProfitLoss.LC_IgnoreFirstRow = 0
                    UC_LiveChart_ProfitLoss.LC_IsMoneyFilter = 1
                    UC_LiveChart_ProfitLoss.LC_ChartTypeFilter = MyChartType.Area_Series
                    UC_LiveChart_ProfitLoss.LC_YColumnFilter = YColumnType.Col_2
                    UC_LiveChart_ProfitLoss.LC_YNameFilter = "My cloumn name"
                    UC_LiveChart_ProfitLoss.LC_SeriesTypeFilter = SeriesType_V2.ChartCardLine_NoSegmentation

                    UC_LiveChart_ProfitLoss.Bind(lstDashBoard_Money, "Profit and Loss /\ Net Income")


                End If
ShowProfitLoss:
                UC_LiveChart_ExpBreakDown.ShowSwitch = False

                UC_LiveChart_ExpBreakDown.LC_LegendFilter = LiveCharts.LegendLocation.Right
                UC_LiveChart_ExpBreakDown.LC_IgnoreFirstRow = 0
                UC_LiveChart_ExpBreakDown.LC_ChartTypeFilter = MyChartType.Default_PieChart
                UC_LiveChart_ExpBreakDown.LC_YNameFilter = "Expense Breakdown"
                UC_LiveChart_ExpBreakDown.LC_SeriesTypeFilter = SeriesType_V2.ChartCardPieChart

                ' The pie's year comes from the combo, not from intYear; it is passed only when
                ' the selected value is positive, otherwise 0.
                If cboDashBoard_Money_Yers.SelectedValue > 0 Then
                    UC_LiveChart_ExpBreakDown.BindPie(lstDashBoard_General, "Exp Breakdown", cboDashBoard_Money_Yers.SelectedText, 1)
                Else
                    UC_LiveChart_ExpBreakDown.BindPie(lstDashBoard_General, "Exp Breakdown", 0, 1)

                End If

                ' Zero counts as non-negative, so a net of exactly 0 shows DodgerBlue.
                If netVal < 0 Then

                    lblNet.ForeColor = Color.Crimson
                Else

                    lblNet.ForeColor = Color.DodgerBlue

                End If

            End If
            LoadFromMasterDash = False

        Catch ex As Exception

            ' Any exception ends the load with whatever labels and charts were already updated,
            ' and re-enables the combo handler.
            LoadFromMasterDash = False

        End Try

    End Sub

    Private Sub ResetDashBoardHome()

    End Sub

    ''' <summary>
    ''' Sets the same three cards that ManagePrevilige toggles, so a later FilldataHome can override
    ''' this.
    ''' </summary>
    Public Sub ManageFeaturs_ShowDashboard(iblool As Boolean)
        BunifuCards1.Visible = iblool
        BunifuCards2.Visible = iblool
        BunifuCards4.Visible = iblool

    End Sub
    ''' <summary>
    ''' Both lists are recreated before the query, so if the query adds no rows before failing, the
    ''' swallowed exception leaves them empty and FilldataHome returns at its Count check.
    ''' </summary>
    Private Sub LoadDashBoard_By_years(loadyears As Integer, Optional intMonth As Integer = 1)
        Try
            lstDashBoard_General = New SerializableList(Of DashBoardData_V2)
            lstDashBoard_Money = New SerializableList(Of DashBoardData_V2)

            dblPrec_OUT = 0
            dblPrec_IN = 0
            dblPrec_Net = 0


            ' Only exactly 0 selects "All"; every other value, negatives included, selects
            ' "ThisYear".
            If loadyears = 0 Then
                DashBoardCls.Sql_DashBoard_Get_ProfitLoss(loadyears, "All",
                                                     lstDashBoard_Money, dblPrec_IN,
                                                      dblPrec_OUT, dblPrec_Net,
                                                    lstDashBoard_General)


            Else

                DashBoardCls.Sql_DashBoard_Get_ProfitLoss(loadyears, "ThisYear",
                                                  lstDashBoard_Money, dblPrec_IN,
                                                   dblPrec_OUT, dblPrec_Net,
                                                lstDashBoard_General)
            End If


        Catch ex As Exception

        End Try
    End Sub

    Private Function ManagePrevilige() As Boolean
        ' Reads only the first security entry; a money-access value of 0 hides cards 1, 2 and 4,
        ' and any other value shows them.
        If GlobalCls.lstSecurityInfo(0).intMoneyAccess.Value = 0 Then
            BunifuCards1.Visible = False
            BunifuCards2.Visible = False

            BunifuCards4.Visible = False

            Return False
        Else
            BunifuCards1.Visible = True
            BunifuCards2.Visible = True
            BunifuCards4.Visible = True
            Return True
        End If
    End Function


    Private Sub cboDashBoard_Money_Yers_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboDashBoard_Money_Yers.cboLookUpIndexChanged
        ' Stops a change made by FilldataHome itself, such as the SelectedText assignment, from
        ' starting a second load.
        If LoadFromMasterDash = True Then Exit Sub
        ' Id -1 does nothing; a positive id reloads that year from the combo text, and any other
        ' non -1 value, such as 0, reloads all years.
        If cboDashBoard_Money_Yers.SelectedValue <> -1 Then
            If cboDashBoard_Money_Yers.SelectedValue > 0 Then
                FilldataHome(cboDashBoard_Money_Yers.SelectedText, 0)
            ElseIf Not cboDashBoard_Money_Yers.SelectedValue = -1 Then
                FilldataHome(0, 0)
            End If

        End If

    End Sub

#End Region

End Class
