' Drives a party dashboard that shows counts, percentages, participant cards and a yearly chart
' for one selected year or for all years, and opens the related search and edit dialogs.
' LoadDashBoard_By_years fills two lists through DAL. FilldataParty reads those lists and writes
' them into the labels, progress bars, the FLP_Party_Last flow panel and UC_LiveChart_V11. The
' year combo calls FilldataParty again when the user changes it, and the LoadFromMasterDash flag
' stops that handler from firing while FilldataParty itself sets the combo. The count labels open
' frmParticipants filtered by a party type code and, when a year is selected, by that year, after
' a privilege check and a global open flag check.
Imports Bunifu.Framework.UI
Imports Bunifu.Framework.Lib
Imports System.Drawing.Drawing2D
Imports System.Windows
Imports System.Windows.Media.Animation
Imports Syncfusion.Windows.Forms.Tools
Imports Syncfusion.WinForms.Controls
Imports Common

Public Class UC_Party
    ''' <summary>
    ''' Shared by every label click and by the search and create buttons; each click that passes its
    ''' checks replaces it with a new dialog instance.
    ''' </summary>
    Dim ParticipantForm As frmParticipants
    Dim FormCompany As frmCompany
    Dim CompanySearchForm As frmSearchCompany
    Dim CompanyType As frmCompanyType
    Dim CompanyEstablish As frmCompanyEstablish
    ''' <summary>
    ''' The only dialog field exposed publicly; it holds the last status dialog created by
    ''' tsmCompanyStatus_Click.
    ''' </summary>
    Public CompanyStatus As frmCompanyStatus

    ''' <summary>
    ''' Summary rows keyed by intTheYear. FilldataParty takes its label and bar values from the
    ''' first row whose year matches, and the chart receives the whole list.
    ''' </summary>
    Dim lstDashBoard_General As SerializableList(Of DashBoardData_V2)
    ''' <summary>
    ''' Participant rows; GenerateFlow turns each row into one ctrPartyLast card.
    ''' </summary>
    Dim lstDashBoard_Participant As SerializableList(Of ParticipantData)

    ''' <summary>
    ''' True while FilldataParty runs, so the combo change it may cause does not start a second
    ''' reload. It is reset on both the success path and the error path.
    ''' </summary>
    Private LoadFromMasterDash As Boolean = False


    ''' <summary>
    ''' Replaces both lists with new empty ones before DAL fills them, so no rows from an earlier
    ''' load survive. A year of 0 asks for "All" with year 0; any other value asks for "ThisYear"
    ''' with that year.
    ''' </summary>
    Private Sub LoadDashBoard_By_years(ByVal loadyears As Integer, Optional ByVal intMonth As Integer = 1)

        lstDashBoard_General = New SerializableList(Of DashBoardData_V2)
        lstDashBoard_Participant = New SerializableList(Of ParticipantData)

        If loadyears = 0 Then
            DAL.DashBoardCls.Sql_DashBoard_Get_Party_Summary_V2(0, "All", lstDashBoard_General, lstDashBoard_Participant)
        Else
            DAL.DashBoardCls.Sql_DashBoard_Get_Party_Summary_V2(loadyears, "ThisYear", lstDashBoard_General, lstDashBoard_Participant)
        End If
    End Sub
    ''' <summary>
    ''' Applies license flags. When FDashBoard is 1, the year combo and its cards are hidden and the
    ''' combo is never filled. btnUP_company is hidden first and shown again only when FCompany is
    ''' 1.
    ''' </summary>
    Public Sub Initaite_Party_DashBoard()
        btnUP_company.Visible = False


        If GlobalCls.objLicenseAndFearturs.FDashBoard = 1 Then
            BunifuCards8.Visible = False
            BunifuCards18.Visible = False
            GunaElipsePanel9.Visible = False
            cboDashBoard_Party_Yers.Visible = False
        Else
            cboDashBoard_Party_Yers.Fill()
        End If


        If GlobalCls.objLicenseAndFearturs.FCompany = 1 Then
            BunifuCards6.Visible = False
            btnUP_company.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' The order matters: reset the controls, load the lists, then raise the guard flag before
    ''' touching the combo. Labels and bars change only if a summary row's intTheYear equals intYear
    ''' exactly; with no such row they keep the zeros set by ResetDashBoardParty.
    ''' </summary>
    Public Sub FilldataParty(ByVal intYear As Integer, ByVal intMonth As Integer)
        Try
            ResetDashBoardParty()
            LoadDashBoard_By_years(intYear, intMonth)
            LoadFromMasterDash = True


            ' Only a real year is pushed into the combo, so 0 (all years) leaves it as it is. If
            ' this raises cboLookUpIndexChanged, the handler returns at once because
            ' LoadFromMasterDash is True.
            If intYear > 1 Then
                cboDashBoard_Party_Yers.SelectedText = intYear
            End If

            ' Must run after LoadDashBoard_By_years, because GenerateFlow builds its cards from
            ' lstDashBoard_Participant.
            GenerateFlow(FLP_Party_Last, Globals.MyFlowLayoutType.LastHearing)
            If lstDashBoard_General IsNot Nothing Then
                ' The first row matching the year wins and Exit For ends the scan, so any later
                ' rows with the same year are ignored.
                For i = 0 To lstDashBoard_General.Count - 1
                    If lstDashBoard_General(i).intTheYear = intYear Then
                        lbl_Party_All.Text = lstDashBoard_General(i).intTotal_P_All
                        lbl_Party_Client.Text = lstDashBoard_General(i).intTotal_P_Client
                        lbl_Party_Comapny.Text = lstDashBoard_General(i).intTotal_P_Company
                        lbl_Party_ofc_emp.Text = lstDashBoard_General(i).intTotal_P_OfcEmp

                        lbl_Party_Others.Text = lstDashBoard_General(i).intTotal_P_Other
                        lbl_Party_Ofc_Lawyer.Text = lstDashBoard_General(i).intTotal_P_ofcLaywer
                        lbl_Party_Ag_Lawyer.Text = lstDashBoard_General(i).intTotal_P_AgLawyer
                        lbl_Party_Supplier.Text = lstDashBoard_General(i).intTotal_P_Supplier
                        lbl_Party_Experts.Text = lstDashBoard_General(i).intTotal_P_Expert

                        'Participent


                        CPB_P_Client.Value = GetMyPercentage(lstDashBoard_General(i).intTotal_P_Client, lstDashBoard_General(i).intTotal_P_All)
                        ' Each bar shows its category as a share of intTotal_P_All; for example,
                        ' 30 of 120 gives 25, and a total of 0 gives 0.
                        CPB_P_emp.Value = GetMyPercentage(lstDashBoard_General(i).intTotal_P_OfcEmp, lstDashBoard_General(i).intTotal_P_All)
                        CPB_P_ofc_lawyer.Value = GetMyPercentage(lstDashBoard_General(i).intTotal_P_ofcLaywer, lstDashBoard_General(i).intTotal_P_All)
                        CPB_P_Ag_lawyer.Value = GetMyPercentage(lstDashBoard_General(i).intTotal_P_AgLawyer, lstDashBoard_General(i).intTotal_P_All)
                        CPB_P_Others.Value = GetMyPercentage(lstDashBoard_General(i).intTotal_P_Other, lstDashBoard_General(i).intTotal_P_All)
                        CPB_P_Supplier.Value = GetMyPercentage(lstDashBoard_General(i).intTotal_P_Supplier, lstDashBoard_General(i).intTotal_P_All)
                        CPB_P_Experts.Value = GetMyPercentage(lstDashBoard_General(i).intTotal_P_Expert, lstDashBoard_General(i).intTotal_P_All)

                        Exit For

                    End If
                Next
            End If

            ' The chart is set to a column chart. Both branches below apply the same year axis
            ' settings and LC_IgnoreFirstRow = 1, so the result does not depend on the combo
            ' value.
            UC_LiveChart_V11.LC_SeriesTypeFilter = Globals.SeriesType_V2.ColumSeries
            UC_LiveChart_V11.LC_ChartTypeFilter = Globals.MyChartType.ColumnChart

            If cboDashBoard_Party_Yers.SelectedValue >= 1 Then


                UC_LiveChart_V11.LC_YNameFilter = "Year"
                UC_LiveChart_V11.LC_YColumnFilter = Globals.YColumnType.Year
                UC_LiveChart_V11.LC_IsYearlyDataFilter = Globals.YColumnType.Year
                UC_LiveChart_V11.LC_IgnoreFirstRow = 1

            Else
                UC_LiveChart_V11.LC_YNameFilter = "Year"
                UC_LiveChart_V11.LC_YColumnFilter = Globals.YColumnType.Year
                UC_LiveChart_V11.LC_IsYearlyDataFilter = Globals.YColumnType.Year
                UC_LiveChart_V11.LC_IgnoreFirstRow = 1
            End If
            UC_LiveChart_V11.ShowSwitch = False
            ' Binds the whole summary list, not only the matched row, with the given caption
            ' string.
            UC_LiveChart_V11.Bind(lstDashBoard_General, "الشركات و العملاء")

            ' Cleared only after binding, so later changes made by the user in the combo reload
            ' the dashboard again.
            LoadFromMasterDash = False
        Catch ex As Exception
            ' Cleared here as well so that one failed load does not stop the combo from ever
            ' reloading. Controls may be left partly filled when the error message appears.
            LoadFromMasterDash = False
            MessageShowCls.ShowError(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Sets every count and bar to zero and disposes the flow cards. A year without a matching
    ''' summary row then shows zeros instead of the values from the previous load.
    ''' </summary>
    Private Sub ResetDashBoardParty()
        ClearControls_From_Flow(FLP_Party_Last)
        lbl_Party_All.Text = 0
        lbl_Party_Client.Text = 0
        lbl_Party_Comapny.Text = 0
        lbl_Party_ofc_emp.Text = 0
        lbl_Party_Others.Text = 0
        lbl_Party_Ofc_Lawyer.Text = 0
        lbl_Party_Ag_Lawyer.Text = 0
        lbl_Party_Supplier.Text = 0
        lbl_Party_Experts.Text = 0
        CPB_P_Client.Value = 0
        CPB_P_emp.Value = 0
        CPB_P_ofc_lawyer.Value = 0
        CPB_P_Ag_lawyer.Value = 0
        CPB_P_Others.Value = 0
        CPB_P_Supplier.Value = 0
        CPB_P_Experts.Value = 0

    End Sub
    ''' <summary>
    ''' Divides as Double and rounds to two decimals; for example, 1 of 3 gives 33.33. A zero total
    ''' returns 0 instead of the NaN or Infinity that Double division would produce.
    ''' </summary>
    Private Function GetMyPercentage(ByVal subtoatl As Double, ByVal AllTotal As Double) As Double
        If AllTotal = 0 Then Return 0
        Return Math.Round(subtoatl / AllTotal * 100, 2)
    End Function
    ''' <summary>
    ''' Ignores changes made during FilldataParty and the value -1. A value of 1 or more reloads
    ''' with the combo's SelectedText converted to the year; any other value reloads all years with
    ''' year 0.
    ''' </summary>
    Private Sub cboDashBoard_Party_Yers_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboDashBoard_Party_Yers.cboLookUpIndexChanged
        If LoadFromMasterDash = True Then Exit Sub
        If cboDashBoard_Party_Yers.SelectedValue = -1 Then Exit Sub
        If cboDashBoard_Party_Yers.SelectedValue >= 1 Then
            FilldataParty(cboDashBoard_Party_Yers.SelectedText, 0)

        Else
            UC_LiveChart_V11.LC_ChartTypeFilter = Globals.MyChartType.ColumnChart
            FilldataParty(0, 0)
        End If

    End Sub


    ''' <summary>
    ''' The privilege check reads only the first lstSecurityInfo entry, and 0 there blocks the
    ''' action. The global flag is set before the modal dialog opens, so a click while it is True
    ''' does nothing.
    ''' </summary>
    Private Sub btn_Party_Create_Click(sender As Object, e As EventArgs)
        If GlobalCls.lstSecurityInfo(0).intPartyAccess = 0 Then
            MessageShowCls.ShowError(Dalvatra.NoPrivileges)
            Exit Sub
        End If
        If GlobalCls.IsOpenParticipant = False Then
            GlobalCls.IsOpenParticipant = True
            ParticipantForm = New frmParticipants
            ParticipantForm.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Uses the same single-open pattern with IsOpenCompanyCreate but has no privilege check.
    ''' </summary>
    Private Sub btn_Company_Create_Click(sender As Object, e As EventArgs)
        If GlobalCls.IsOpenCompanyCreate = False Then
            GlobalCls.IsOpenCompanyCreate = True
            FormCompany = New frmCompany
            FormCompany.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Handles btn_Party_Search_Comp despite its name and opens the company search dialog behind
    ''' its own open flag.
    ''' </summary>
    Private Sub btn_Company_Search_Click(sender As Object, e As EventArgs) Handles btn_Party_Search_Comp.Click
        If GlobalCls.IsOpenCompanySearch = False Then
            GlobalCls.IsOpenCompanySearch = True
            CompanySearchForm = New frmSearchCompany
            CompanySearchForm.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' The client label opens the participant list with party type code 6. The other labels follow
    ''' the same pattern with codes 1 (others), 2 (Ofc lawyer), 3 (Ag lawyer), 4 (office employee),
    ''' 7 (supplier) and 8 (experts).
    ''' </summary>
    Private Sub lbl_Party_Client_Click(sender As Object, e As EventArgs) Handles lbl_Party_Client.Click
        If GlobalCls.lstSecurityInfo(0).intPartyAccess = 0 Then
            MessageShowCls.ShowError(Dalvatra.NoPrivileges)
            Exit Sub
        End If
        If GlobalCls.IsOpenParticipant = False Then
            GlobalCls.IsOpenParticipant = True
            ParticipantForm = New frmParticipants
            ' First set from the combo value; it is overwritten with the combo text when the value
            ' is above 0.
            ParticipantForm.intMyPartyTypeYear = DirectCast(cboDashBoard_Party_Yers.SelectedValue, Long?)
            ParticipantForm.intMyPartyType = 6
            ' A selected year (value above 0) opens a search by year with that year's text.
            ' Otherwise the dialog opens in PartyALL mode and no year is set.
            If cboDashBoard_Party_Yers.SelectedValue > 0 Then
                ParticipantForm.enumSearchFromDash = Globals.SearchFromDashBoard.PartyByYear
                ParticipantForm.intMyPartyTypeYear = cboDashBoard_Party_Yers.SelectedText
            Else
                ParticipantForm.enumSearchFromDash = Globals.SearchFromDashBoard.PartyALL
            End If
            ParticipantForm.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Party type code 1; the privilege check, open flag and year branch are the same as for the
    ''' client label.
    ''' </summary>
    Private Sub lbl_Party_Others_Click(sender As Object, e As EventArgs) Handles lbl_Party_Others.Click


        If GlobalCls.lstSecurityInfo(0).intPartyAccess = 0 Then
            MessageShowCls.ShowError(Dalvatra.NoPrivileges)
            Exit Sub
        End If
        If GlobalCls.IsOpenParticipant = False Then
            GlobalCls.IsOpenParticipant = True
            ParticipantForm = New frmParticipants
            ParticipantForm.intMyPartyType = 1
            If cboDashBoard_Party_Yers.SelectedValue > 0 Then
                ParticipantForm.enumSearchFromDash = Globals.SearchFromDashBoard.PartyByYear
                ParticipantForm.intMyPartyTypeYear = cboDashBoard_Party_Yers.SelectedText
            Else
                ParticipantForm.enumSearchFromDash = Globals.SearchFromDashBoard.PartyALL
            End If
            ParticipantForm.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Party type code 2, following the same pattern.
    ''' </summary>
    Private Sub lbl_Party_Ofc_Lawyer_Click(sender As Object, e As EventArgs) Handles lbl_Party_Ofc_Lawyer.Click
        If GlobalCls.lstSecurityInfo(0).intPartyAccess = 0 Then
            MessageShowCls.ShowError(Dalvatra.NoPrivileges)
            Exit Sub
        End If
        If GlobalCls.IsOpenParticipant = False Then
            GlobalCls.IsOpenParticipant = True
            ParticipantForm = New frmParticipants
            ParticipantForm.intMyPartyType = 2

            If cboDashBoard_Party_Yers.SelectedValue > 0 Then
                ParticipantForm.enumSearchFromDash = Globals.SearchFromDashBoard.PartyByYear
                ParticipantForm.intMyPartyTypeYear = cboDashBoard_Party_Yers.SelectedText
            Else
                ParticipantForm.enumSearchFromDash = Globals.SearchFromDashBoard.PartyALL
            End If
            ParticipantForm.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Party type code 3, following the same pattern.
    ''' </summary>
    Private Sub lbl_Party_Ag_Lawyer_Click(sender As Object, e As EventArgs) Handles lbl_Party_Ag_Lawyer.Click
        If GlobalCls.lstSecurityInfo(0).intPartyAccess = 0 Then
            MessageShowCls.ShowError(Dalvatra.NoPrivileges)
            Exit Sub
        End If
        If GlobalCls.IsOpenParticipant = False Then
            GlobalCls.IsOpenParticipant = True
            ParticipantForm = New frmParticipants
            ParticipantForm.intMyPartyType = 3
            If cboDashBoard_Party_Yers.SelectedValue > 0 Then
                ParticipantForm.enumSearchFromDash = Globals.SearchFromDashBoard.PartyByYear
                ParticipantForm.intMyPartyTypeYear = cboDashBoard_Party_Yers.SelectedText
            Else
                ParticipantForm.enumSearchFromDash = Globals.SearchFromDashBoard.PartyALL
            End If
            ParticipantForm.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Opens the participant list in PartyTotal mode without a party type or year, so the combo
    ''' selection has no effect here.
    ''' </summary>
    Private Sub btn_Party_Search_Click(sender As Object, e As EventArgs) Handles btn_Party_Search.Click
        If GlobalCls.lstSecurityInfo(0).intPartyAccess = 0 Then
            MessageShowCls.ShowError(Dalvatra.NoPrivileges)
            Exit Sub
        End If
        If GlobalCls.IsOpenParticipant = False Then
            GlobalCls.IsOpenParticipant = True
            ParticipantForm = New frmParticipants
            ParticipantForm.enumSearchFromDash = Globals.SearchFromDashBoard.PartyTotal

            ParticipantForm.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Party type code 4, following the same pattern.
    ''' </summary>
    Private Sub lbl_Party_ofc_emp_Click(sender As Object, e As EventArgs) Handles lbl_Party_ofc_emp.Click
        If GlobalCls.lstSecurityInfo(0).intPartyAccess = 0 Then
            MessageShowCls.ShowError(Dalvatra.NoPrivileges)
            Exit Sub
        End If
        If GlobalCls.IsOpenParticipant = False Then
            GlobalCls.IsOpenParticipant = True
            ParticipantForm = New frmParticipants
            ParticipantForm.intMyPartyType = 4
            If cboDashBoard_Party_Yers.SelectedValue > 0 Then
                ParticipantForm.enumSearchFromDash = Globals.SearchFromDashBoard.PartyByYear
                ParticipantForm.intMyPartyTypeYear = cboDashBoard_Party_Yers.SelectedText
            Else
                ParticipantForm.enumSearchFromDash = Globals.SearchFromDashBoard.PartyALL
            End If
            ParticipantForm.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Party type code 8, following the same pattern.
    ''' </summary>
    Private Sub lbl_Party_Experts_Click(sender As Object, e As EventArgs) Handles lbl_Party_Experts.Click
        If GlobalCls.lstSecurityInfo(0).intPartyAccess = 0 Then
            MessageShowCls.ShowError(Dalvatra.NoPrivileges)
            Exit Sub
        End If
        If GlobalCls.IsOpenParticipant = False Then
            GlobalCls.IsOpenParticipant = True
            ParticipantForm = New frmParticipants
            ParticipantForm.intMyPartyType = 8
            If cboDashBoard_Party_Yers.SelectedValue > 0 Then
                ParticipantForm.enumSearchFromDash = Globals.SearchFromDashBoard.PartyByYear
                ParticipantForm.intMyPartyTypeYear = cboDashBoard_Party_Yers.SelectedText
            Else
                ParticipantForm.enumSearchFromDash = Globals.SearchFromDashBoard.PartyALL

            End If
            ParticipantForm.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Party type code 7, following the same pattern.
    ''' </summary>
    Private Sub lbl_Party_Supplier_Click(sender As Object, e As EventArgs) Handles lbl_Party_Supplier.Click
        If GlobalCls.lstSecurityInfo(0).intPartyAccess = 0 Then
            MessageShowCls.ShowError(Dalvatra.NoPrivileges)
            Exit Sub
        End If
        If GlobalCls.IsOpenParticipant = False Then
            GlobalCls.IsOpenParticipant = True
            ParticipantForm = New frmParticipants
            ParticipantForm.intMyPartyType = 7
            If cboDashBoard_Party_Yers.SelectedValue > 0 Then
                ParticipantForm.enumSearchFromDash = Globals.SearchFromDashBoard.PartyByYear
                ParticipantForm.intMyPartyTypeYear = cboDashBoard_Party_Yers.SelectedText
            Else
                ParticipantForm.enumSearchFromDash = Globals.SearchFromDashBoard.PartyALL

            End If
            ParticipantForm.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Each of the three company lookup dialogs below has its own global open flag and no privilege
    ''' check.
    ''' </summary>
    Private Sub tsmCompanySe_Click(sender As Object, e As EventArgs) Handles tsmCompanySe.Click
        If GlobalCls.IsOpenCCompanyType = False Then
            GlobalCls.IsOpenCCompanyType = True
            CompanyType = New frmCompanyType
            CompanyType.ShowDialog()
        End If
    End Sub
    Private Sub tsmCompanyEstablish_Click(sender As Object, e As EventArgs) Handles tsmCompanyEstablish.Click
        If GlobalCls.IsOpenCCompanyEstablish = False Then
            GlobalCls.IsOpenCCompanyEstablish = True
            CompanyEstablish = New frmCompanyEstablish
            CompanyEstablish.ShowDialog()
        End If
    End Sub
    Private Sub tsmCompanyStatus_Click(sender As Object, e As EventArgs) Handles tsmCompanyStatus.Click
        If GlobalCls.IsOpenCCompanyStatus = False Then
            GlobalCls.IsOpenCCompanyStatus = True
            CompanyStatus = New frmCompanyStatus
            CompanyStatus.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Layout is suspended while the cards are added, so the panel arranges them once at
    ''' ResumeLayout and not after each Add. Cards are built only for the LastHearing layout type;
    ''' any other type just leaves the panel empty.
    ''' </summary>
    Private Sub GenerateFlow(ByVal flowchartName As System.Windows.Forms.FlowLayoutPanel, ByVal flowLayoutType As Globals.MyFlowLayoutType)
        flowchartName.SuspendLayout()
        ClearControls_From_Flow(flowchartName)

        If flowLayoutType = Globals.MyFlowLayoutType.LastHearing Then
            For i = 0 To lstDashBoard_Participant.Count - 1
                Dim ctrlPartyLst As New ctrPartyLast
                ' objDBData must be set before FillControlData, which fills the card from it.
                ctrlPartyLst.objDBData = lstDashBoard_Participant(i)
                ctrlPartyLst.FillControlData()
                flowchartName.Controls.Add(ctrlPartyLst)

            Next
        End If

        flowchartName.ResumeLayout()
    End Sub
    ''' <summary>
    ''' Copies the controls to a list first, because removing items from Controls while looping over
    ''' that same collection would disturb the loop. Each removed control is disposed, and a Nothing
    ''' panel is skipped.
    ''' </summary>
    Private Sub ClearControls_From_Flow(ByVal fwPanel As FlowLayoutPanel)
        If fwPanel IsNot Nothing Then
            Dim lstControls As List(Of System.Windows.Forms.Control) = fwPanel.Controls.Cast(Of System.Windows.Forms.Control)().ToList()
            For Each cntrl In lstControls
                fwPanel.Controls.Remove(cntrl)
                cntrl.Dispose()
            Next
        End If
    End Sub

    Private Sub GunaElipsePanel9_Paint(sender As Object, e As PaintEventArgs) Handles GunaElipsePanel9.Paint

    End Sub
#Region "Mouse Events"
    ''' <summary>
    ''' Set to the sender by both hover handlers just before mouseEnter or mouseLeave runs, so the
    ''' identity check in those methods holds when they are called from there.
    ''' </summary>
    Dim clickedLabel As Guna.UI.WinForms.GunaLabel
    ''' <summary>
    ''' One handler serves all seven count labels: hovering turns the text IndianRed and leaving
    ''' turns it White.
    ''' </summary>
    Private Sub lbl_Party_ofc_emp_MouseEnter(sender As Object, e As EventArgs) Handles lbl_Party_ofc_emp.MouseEnter, lbl_Party_Supplier.MouseEnter, lbl_Party_Others.MouseEnter, lbl_Party_Ofc_Lawyer.MouseEnter, lbl_Party_Ag_Lawyer.MouseEnter, lbl_Party_Experts.MouseEnter, lbl_Party_Client.MouseEnter
        clickedLabel = DirectCast(sender, Guna.UI.WinForms.GunaLabel)
        mouseEnter(sender, e)
    End Sub

    Private Sub lbl_Party_ofc_emp_MouseLeave(sender As Object, e As EventArgs) Handles lbl_Party_ofc_emp.MouseLeave, lbl_Party_Supplier.MouseLeave, lbl_Party_Others.MouseLeave, lbl_Party_Ofc_Lawyer.MouseLeave, lbl_Party_Ag_Lawyer.MouseLeave, lbl_Party_Experts.MouseLeave, lbl_Party_Client.MouseLeave
        clickedLabel = DirectCast(sender, Guna.UI.WinForms.GunaLabel)
        mouseLeave(sender, e)
    End Sub

    Private Sub mouseEnter(sender As Object, e As EventArgs)
        Dim lbl As Guna.UI.WinForms.GunaLabel = DirectCast(sender, Guna.UI.WinForms.GunaLabel)
        If lbl Is clickedLabel Then
            lbl.ForeColor = Color.IndianRed
        End If


    End Sub

    Private Sub mouseLeave(sender As Object, e As EventArgs)
        Dim lbl As Guna.UI.WinForms.GunaLabel = DirectCast(sender, Guna.UI.WinForms.GunaLabel)
        If lbl Is clickedLabel Then
            lbl.ForeColor = Color.White

        End If
    End Sub
    ''' <summary>
    ''' Sets the label that setColor recolors; clickedLabel must not be Nothing when setColor runs.
    ''' </summary>
    Private Sub labelClick(sender As Object, e As EventArgs)
        clickedLabel = DirectCast(sender, Guna.UI.WinForms.GunaLabel)
        setColor()
        clickedLabel = DirectCast(sender, Guna.UI.WinForms.GunaLabel)

    End Sub

    ''' <summary>
    ''' Turns the label Yellow only when its current color is not White; a label that is already
    ''' White keeps that color.
    ''' </summary>
    Sub setColor()
        If clickedLabel.ForeColor <> Color.White Then
            clickedLabel.ForeColor = Color.Yellow
        End If

    End Sub

#End Region
End Class
