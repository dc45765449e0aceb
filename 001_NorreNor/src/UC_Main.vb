' Fills a home dashboard user control with record counts, storage use, money totals and charts for
' one year and month, and opens search or detail forms from its labels and buttons. FilldataHome
' is the entry point. It zeroes the count labels and defaults the period when the year is 0.
' LoadDashBoard_By_years then rebuilds the three lists from one DAL call. FilldataHome writes the
' general counts and storage text and, only for users with money access, fills progress bars,
' profit or loss, monthly indicators and two charts. Click handlers check and set shared global
' IsOpen flags before opening a form, and hover handlers recolor the label tracked in
' clickedLabel.
Imports TMS.Cloud.WinForms
Imports TMS.Cloud
Imports TMS.Cloud.DAL
Imports Common
Imports Common.Globals
Imports Common.MessageShowCls
Imports Common.ErrorHandlercls
Imports Common.GlobalCls
Imports Syncfusion.WinForms.DataGrid.Enums
Imports DAL
Imports System.Data.SqlClient
Public Class UC_Main


  ''' <summary>
  ''' FilldataHome reads only entry 0 of the general list and the last and (month - 1) entries of
  ''' the money list, and passes the breakdown list whole to the pie chart.
  ''' </summary>
  Private lstDashBoard_General As SerializableList(Of DashBoardData_V2)
  Private lstDashBoard_Money As SerializableList(Of DashBoardData_V2)
  Private lstExpBreakdown As SerializableList(Of DashBoardData_V2)

  ''' <summary>
  ''' Each form field holds the instance its click handler last created; every accepted click makes
  ''' a new one.
  ''' </summary>
  Private CaseForm As frmCase
  Private SearchCaseForm As frmSearchCases
  Private GovProcSearchForm As frmSearchContracts
  Private ParticipantForm As frmParticipants
  Private FormTaskView As frmShowRelatedAlerts
  ''' <summary>
  ''' Set to the label under the mouse by the hover handlers before they call mouseEnter or
  ''' mouseLeave, and by labelClick.
  ''' </summary>
  Private clickedLabel As Guna.UI.WinForms.GunaLabel

  ''' <summary>
  ''' Any exception while loading or filling is caught and logged, so the control can be left partly
  ''' filled.
  ''' </summary>
  Public Sub FilldataHome(intYear As Integer, intMonth As Integer)
    Try
      ResetDashBoardHome()

      ' Only the year is tested, yet the month is replaced too; a call of (0, 5) made in August
      ' becomes the current year and month 8.
      If intYear = 0 Then
        intYear = Now.Year
        intMonth = Now.Month
      End If

      LoadDashBoard_By_years(intYear, intMonth)

      ' With no general row, the counts keep the zeros from ResetDashBoardHome and every other
      ' label keeps its previous text.
      If lstDashBoard_General.Count = 0 Then
        Return
      End If

      lblTotalFav.Text = lstDashBoard_General(0).intTotalFavorite
      lbl_Home_Cost_Year.Text = intYear
      lbl_Home_Cost_Month.Text = intMonth
      lbl_Home_Cases.Text = lstDashBoard_General(0).intHome_Case
      lbl_Home_Work.Text = lstDashBoard_General(0).intHome_Work
      lbl_Home_Clients.Text = lstDashBoard_General(0).intHome_Client
      lbl_Home_Files.Text = lstDashBoard_General(0).intHome_File
      lbl_Home_TaskToday.Text = lstDashBoard_General(0).intHome_TaskToday

      Dim str_Result As String = ""
      Dim str_View As String = " MB"
      ' Unit code 1 selects GB, 2 selects TB and any other value keeps MB. The suffix follows only
      ' the license limit, while the used size is shown as the data layer formatted it.
      If objLicenseAndFearturs.FStorageUnit = 1 Then
        str_View = " GB"
      ElseIf objLicenseAndFearturs.FStorageUnit = 2 Then
        str_View = " TB"
      End If
      ' A blank formatted size is treated as nothing stored: the shared Setting_dblTotalSizeSaved
      ' is zeroed and its description holds only the limit, such as "50 GB", instead of "used /
      ' limit".
      If lstDashBoard_General(0).strtHome_File_Size.Trim = "" Then
        str_Result = "0" & " / " & objLicenseAndFearturs.FTpSizeLimitation.ToString & str_View
        Setting_dblTotalSizeSaved = 0
        Setting_dblTotalSizeSaved_Desc = objLicenseAndFearturs.FTpSizeLimitation.ToString & str_View
      Else
        str_Result = lstDashBoard_General(0).strtHome_File_Size & " / " & objLicenseAndFearturs.FTpSizeLimitation.ToString & str_View
        Setting_dblTotalSizeSaved = lstDashBoard_General(0).lngHome_File_Size
        Setting_dblTotalSizeSaved_Desc = str_Result
      End If
      lblTotalFilesSize.Text = str_Result
      ' Forced left to right so the "used / limit" text keeps its order in a right-to-left layout.
      lblTotalFilesSize.RightToLeft = RightToLeft.No

      ' ManagePrevilige also shows or hides the four money cards, so without money access nothing
      ' below runs and those cards stay hidden.
      If ManagePrevilige() = False Then
        Return
      End If


      Dim lstDashBoard_MoneyTemp As SerializableList(Of DashBoardData_V2) = New SerializableList(Of DashBoardData_V2)()
      Dim lstDashBoard_GeneralTemp As SerializableList(Of DashBoardData_V2) = New SerializableList(Of DashBoardData_V2)()

      ' The last entry of the money list holds the running (CUM) totals for the year. If the list
      ' is empty, the index throws and the Catch below logs it and leaves the cards half filled.
      Expense_Progress.Maximum = lstDashBoard_Money(lstDashBoard_Money.Count - 1).dblTotal_Exp_CUM
      Expense_Progress.Value = lstDashBoard_Money(lstDashBoard_Money.Count - 1).dblPaid_CUM

      Paid_Progress.Maximum = lstDashBoard_Money(lstDashBoard_Money.Count - 1).dblTotal_CUM
      Paid_Progress.Value = lstDashBoard_Money(lstDashBoard_Money.Count - 1).dblReceived_CUM

      GunaProgressBar1.Maximum = lstDashBoard_Money(lstDashBoard_Money.Count - 1).dblTotal_CUM
      GunaProgressBar1.Value = lstDashBoard_Money(lstDashBoard_Money.Count - 1).dblReceived_CUM
      GunaProgressBar1.Refresh()

      ' Profit or loss is cumulative received minus cumulative paid. Received 12,000 and paid
      ' 15,000 gives -3,000, shown in crimson, while zero counts as non-negative and shows in
      ' blue.
      Dim dblPLValue As Decimal = 0
      'Paid Balance Total

      dblPLValue = lstDashBoard_Money(lstDashBoard_Money.Count - 1).dblReceived_CUM - lstDashBoard_Money(lstDashBoard_Money.Count - 1).dblPaid_CUM
      lblExpenseValue.Text = ConvertMoney_By_Culture(lstDashBoard_Money(lstDashBoard_Money.Count - 1).dblPaid_CUM)
      lblReceivedValue.Text = ConvertMoney_By_Culture(lstDashBoard_Money(lstDashBoard_Money.Count - 1).dblReceived_CUM)
      lblPLValue.Text = ConvertMoney_By_Culture(dblPLValue)
      If dblPLValue < 0 Then
        lblPLValue.ForeColor = Color.Crimson
      Else
        lblPLValue.ForeColor = Color.DodgerBlue
      End If

      ' These entries are indexed by the requested month, intMonth. In March that is entry 2, so
      ' the list must hold at least intMonth entries.
      Indicator_Home_Income.LoadIndicater(lstDashBoard_Money(intMonth - 1).dblPrecintage_Diff, enmIsNegativeValueGood.No)
      lblReceivedValue_mon.Text = ConvertMoney_By_Culture(lstDashBoard_Money(intMonth - 1).dblReceived)
      ' Income uses No and outcome uses Yes, so a fall in income reads as bad and a fall in
      ' expense reads as good.
      Indicator_Home_Outcome.LoadIndicater(lstDashBoard_Money(intMonth - 1).dblPrecintage_Diff_Out, enmIsNegativeValueGood.Yes)
      lblPaidValue_mon.Text = ConvertMoney_By_Culture(lstDashBoard_Money(intMonth - 1).dblPaid)


      ' The line chart gets the whole money list, one entry per month, and the pie gets the
      ' breakdown list with the year and the SubJournals_Category breakdown type.
      UC_LiveChart_V11.ShowSwitch = True
      UC_LiveChart_V11.LC_YNameFilter = "My cloumn name"
      UC_LiveChart_V11.LC_SeriesTypeFilter = SeriesType_V2.L_Dashed_D_Light
      UC_LiveChart_V11.Bind(lstDashBoard_Money, "Income and Expense")

      UC_LiveChart_ExpBreakDown.ShowSwitch = False
      UC_LiveChart_ExpBreakDown.LC_LegendFilter = LiveCharts.LegendLocation.Right
      UC_LiveChart_ExpBreakDown.LC_IgnoreFirstRow = 0
      UC_LiveChart_ExpBreakDown.LC_ChartTypeFilter = MyChartType.LWithoutLineChart
      UC_LiveChart_ExpBreakDown.LC_YNameFilter = "Expense Breakdown"
      UC_LiveChart_ExpBreakDown.LC_SeriesTypeFilter = SeriesType_V2.L_DoughnutPartial
      UC_LiveChart_ExpBreakDown.BindPie(lstExpBreakdown, "Exp Breakdown", intYear, (Common.Globals.enmBreakdownType.SubJournals_Category))

    Catch ex As Exception
      Common.ErrorHandlercls.WriteError(ex)
    End Try
  End Sub


  ''' <summary>
  ''' Only the four count labels are zeroed; the favorites, today's tasks, storage and money labels
  ''' keep their text until FilldataHome overwrites them.
  ''' </summary>
  Private Sub ResetDashBoardHome()
    lbl_Home_Cases.Text = 0
    lbl_Home_Work.Text = 0
    lbl_Home_Clients.Text = 0
    lbl_Home_Files.Text = 0
  End Sub

  ''' <summary>
  ''' A later FilldataHome call sets four of these same cards again from money access, so it can
  ''' show cards that this method hid.
  ''' </summary>
  Public Sub ManageFeaturs_ShowDashboard(ByVal iblool As Boolean)
    GunaElipsePanel11.Visible = iblool
    GunaElipsePanel10.Visible = iblool
    GunaElipsePanel12.Visible = iblool
    GunaElipsePanel13.Visible = iblool
    GunaElipsePanel5.Visible = iblool
    GunaElipsePanel4.Visible = iblool
    GunaElipsePanel6.Visible = iblool
    BunifuCards1.Visible = iblool
    BunifuCards5.Visible = iblool
    BunifuCards3.Visible = iblool
    BunifuCards4.Visible = iblool

  End Sub

  ''' <summary>
  ''' The lists are recreated before the call, so a failing call leaves new lists rather than the
  ''' previous period's data. The DAL receives them with the current user's code from
  ''' lstLoginInfo(0) and three zero arguments, and the month is 1 when omitted.
  ''' </summary>
  Private Sub LoadDashBoard_By_years(ByVal loadyears As Integer, Optional intMonth As Integer = 1)
    Try
      lstDashBoard_General = New SerializableList(Of DashBoardData_V2)()
      lstDashBoard_Money = New SerializableList(Of DashBoardData_V2)()
      lstExpBreakdown = New SerializableList(Of DashBoardData_V2)()


      DAL.DashBoardCls.Sql_DashBoard_Get_Home_Summary_V2(loadyears, intMonth, lstDashBoard_General, lstDashBoard_Money, lstLoginInfo(0).intUserCode, 0, 0, 0, lstExpBreakdown)
    Catch ex As Exception
      Common.ErrorHandlercls.WriteError(ex)
    End Try
  End Sub


  ''' <summary>
  ''' Serves both the today-task label and a button, and the global IsOpenTaskViewer flag blocks a
  ''' second viewer while it stays set. The viewer gets the current user's code and the
  ''' "Summary_Today_All" mode before it is shown modally.
  ''' </summary>
  Private Sub lbl_Home_TaskToday_Click(sender As Object, e As EventArgs) Handles lbl_Home_TaskToday.Click, GunaAdvenceButton6.Click
    If IsOpenTaskViewer Then Exit Sub
    IsOpenTaskViewer = True

    Me.Enabled = False
    FormTaskView = New frmShowRelatedAlerts
    FormTaskView.intPartyCode = lstLoginInfo(0).intUserCode
    FormTaskView.str_Search_opr = "Summary_Today_All"

    Me.Enabled = True
    FormTaskView.ShowDialog()
  End Sub


  ''' <summary>
  ''' This handler and btn_Home_Srh_ThisMON_Click open the same case search in home-cases mode,
  ''' guarded by the shared IsOpenSearchCase flag.
  ''' </summary>
  Private Sub lbl_Home_Cases_Click(sender As Object, e As EventArgs) Handles lbl_Home_Cases.Click
    If IsOpenSearchCase Then Exit Sub

    IsOpenSearchCase = True

    SearchCaseForm = New frmSearchCases
    SearchCaseForm.enumSearchFromDash = Globals.SearchFromDashBoard.SearchFromHomeCases
    SearchCaseForm.ShowDialog()
  End Sub
  Private Sub btn_Home_Srh_ThisMON_Click(sender As Object, e As EventArgs) Handles btn_Home_Srh_ThisMON.Click
    If IsOpenSearchCase Then Exit Sub
    IsOpenSearchCase = True
    SearchCaseForm = New frmSearchCases
    SearchCaseForm.enumSearchFromDash = Globals.SearchFromDashBoard.SearchFromHomeCases
    SearchCaseForm.ShowDialog()
  End Sub

  Private Sub btn_Home_Srh_Wrk_ThisMON_Click(sender As Object, e As EventArgs) Handles btn_Home_Srh_Wrk_ThisMON.Click, lbl_Home_Work.Click
    If IsOpenWorkSearch Then Exit Sub
    IsOpenWorkSearch = True


    GovProcSearchForm = New frmSearchContracts
    GovProcSearchForm.enumSearchFromDash = Globals.SearchFromDashBoard.SearchFromHomeWork
    GovProcSearchForm.ShowDialog()
  End Sub

  ''' <summary>
  ''' With zero party access, the handler shows the no-privileges message and returns before
  ''' touching IsOpenParticipant.
  ''' </summary>
  Private Sub lbl_Home_Clients_Click(sender As Object, e As EventArgs) Handles lbl_Home_Clients.Click, GunaAdvenceButton8.Click
    If lstSecurityInfo(0).intPartyAccess = 0 Then
      MessageShowCls.ShowError(Dalvatra.NoPrivileges)
      Return
    End If
    If IsOpenParticipant Then Exit Sub
    IsOpenParticipant = True

    ParticipantForm = New frmParticipants
    ParticipantForm.enumSearchFromDash = Globals.SearchFromDashBoard.SearchFromHomePart
    ParticipantForm.ShowDialog()
  End Sub


  ''' <summary>
  ''' Reads money access from the first security entry. Reading .Value of an empty Nullable throws,
  ''' and FilldataHome's Catch then logs the error.
  ''' </summary>
  Private Function ManagePrevilige() As Boolean
    If lstSecurityInfo(0).intMoneyAccess.Value = 0 Then
      BunifuCards1.Visible = False
      BunifuCards3.Visible = False
      BunifuCards5.Visible = False
      BunifuCards4.Visible = False
      Return False
    End If
    BunifuCards1.Visible = True
    BunifuCards3.Visible = True
    BunifuCards5.Visible = True
    BunifuCards4.Visible = True
    Return True
  End Function


  ''' <summary>
  ''' Unlike the other forms, the favorites form is shown modeless, so IsOpenFav, shared with the
  ''' label handler, is what stops duplicate windows while that flag stays set.
  ''' </summary>
  Private Sub btnShowFav_Click(sender As Object, e As EventArgs) Handles btnShowFav.Click
    If IsOpenFav Then Exit Sub
    IsOpenFav = True
    Dim frm As Object = New frmShowFav
    frm.Show()
  End Sub

  Private Sub lblTotalFav_Click(sender As Object, e As EventArgs) Handles lblTotalFav.Click
    If IsOpenFav Then Exit Sub
    IsOpenFav = True
    Dim frm As Object = New frmShowFav
    frm.Show()
  End Sub



  ''' <summary>
  ''' The hover handlers assign clickedLabel to the sender first, so this identity check matches the
  ''' hovered label, which turns DodgerBlue on enter and White on leave.
  ''' </summary>
  Private Sub mouseEnter(ByVal sender As Object, ByVal e As EventArgs)
    Dim label As Guna.UI.WinForms.GunaLabel = DirectCast(sender, Guna.UI.WinForms.GunaLabel)
    If label Is clickedLabel Then
      label.ForeColor = Color.DodgerBlue
    End If
  End Sub

  Private Sub mouseLeave(ByVal sender As Object, ByVal e As EventArgs)
    Dim label As Guna.UI.WinForms.GunaLabel = DirectCast(sender, Guna.UI.WinForms.GunaLabel)
    If label Is clickedLabel Then
      label.ForeColor = Color.White
    End If
  End Sub

  Private Sub labelClick(ByVal sender As Object, ByVal e As EventArgs)
    clickedLabel = DirectCast(sender, Guna.UI.WinForms.GunaLabel)
    setColor()

    clickedLabel = DirectCast(sender, Guna.UI.WinForms.GunaLabel)
  End Sub

  ''' <summary>
  ''' Leaves a White label unchanged and turns any other color Yellow. clickedLabel must already be
  ''' set, or reading its ForeColor throws.
  ''' </summary>
  Public Sub setColor()
    If clickedLabel.ForeColor = Color.White Then
      Return
    End If
    clickedLabel.ForeColor = Color.Yellow
  End Sub

  ''' <summary>
  ''' Shared by the five home labels, so each of them gets the hover coloring.
  ''' </summary>
  Private Sub lbl_Home_Cases_MouseEnter(sender As Object, e As EventArgs) Handles lbl_Home_Cases.MouseEnter, lbl_Home_Work.MouseEnter, lbl_Home_Clients.MouseEnter, lbl_Home_TaskToday.MouseEnter, lblTotalFav.MouseEnter
    clickedLabel = DirectCast(sender, Guna.UI.WinForms.GunaLabel)
    mouseEnter(sender, e)
  End Sub

  Private Sub lbl_Home_Cases_MouseLeave(sender As Object, e As EventArgs) Handles lbl_Home_Cases.MouseLeave, lbl_Home_Work.MouseLeave, lbl_Home_Clients.MouseLeave, lbl_Home_TaskToday.MouseLeave, lblTotalFav.MouseLeave
    clickedLabel = DirectCast(sender, Guna.UI.WinForms.GunaLabel)
    mouseLeave(sender, e)
  End Sub
End Class
