' Opens the office-related forms from this control's menu items and buttons: office info, rewards,
' punishments, employee salaries, services, expense search, purchase vouchers and bills. Each
' opening handler checks a matching Boolean flag on GlobalCls, sets it to True, creates a fresh
' form and shows it, so no second copy opens while the flag stays set. Rewards, punishments,
' purchases and bills also receive a category or voucher type before they are shown. Reward and
' punishment share one form type, and so do nothing else.
Imports Common
Public Class UC_Office

    ''' <summary>
    ''' Each field holds the most recently created instance of its form; a new instance replaces it
    ''' every time the matching handler opens the form.
    ''' </summary>
    Dim ServicesForm As frmServices
    Public OfficeForm As frmOffice
    ''' <summary>
    ''' Reward and punishment use the same form type and are told apart only by the intCat_Pun_Rew
    ''' value each handler assigns.
    ''' </summary>
    Public OfficeRewardForm As frmPunish_Rewards
    Public OfficePunishForm As frmPunish_Rewards
    Public OfficeEMPSalary As frmEmpSalary
    Public OfficeExpensForm As frmOfficeExpense
    Public OfficeExpensSearchForm As frmOfficeExpensSearch
    Private InvoiceForm_Buy As frmVoucherMaster
    Private ExpenseForm As frmExpense

    Private Sub LoadDashBoard_By_years(ByVal loadyears As Integer, Optional ByVal intMonth As Integer = 1)

    End Sub
    Public Sub Initaite_Office_DashBoard()

    End Sub
    ''' <summary>
    ''' Gives subtoatl as a percent of AllTotal, rounded to two decimals; for example 25 of 80 gives
    ''' 31.25. Because this is Double division, an AllTotal of zero yields Infinity or NaN rather
    ''' than an exception.
    ''' </summary>
    Private Function GetMyPercentage(ByVal subtoatl As Double, ByVal AllTotal As Double) As Double

        Return Math.Round(((subtoatl / AllTotal) * 100), 2)
    End Function
    Public Sub FilldataOffice(ByVal intYear As Integer, ByVal intMonth As Integer)


    End Sub
    Private Sub ResetDashBoardWork()

    End Sub

    Private Sub tsmOfficeInfo_Click(sender As Object, e As EventArgs) Handles tsmOfficeInfo.Click
        ' The flag is checked and then set before the form is created, so a second click while it
        ' is True does nothing.
        If GlobalCls.IsOpenOffice = False Then
            GlobalCls.IsOpenOffice = True
            OfficeForm = New frmOffice
            ' Show is modeless, so this handler returns at once and the form stays open alongside
            ' this control.
            OfficeForm.Show()
        End If
    End Sub

    Private Sub tsmRewards_Click(sender As Object, e As EventArgs) Handles tsmRewards.Click

        If GlobalCls.IsOpenRewards = False Then
            GlobalCls.IsOpenRewards = True
            OfficeRewardForm = New frmPunish_Rewards
            ' The category is assigned before Show, so it is already in place when the form loads.
            OfficeRewardForm.intCat_Pun_Rew = Globals.RewardsPunish.Reward
            OfficeRewardForm.Show()

        End If
    End Sub

    Private Sub tsmPunish_Click(sender As Object, e As EventArgs) Handles tsmPunish.Click
        If GlobalCls.IsOpenPunish = False Then
            GlobalCls.IsOpenPunish = True
            OfficePunishForm = New frmPunish_Rewards
            OfficePunishForm.intCat_Pun_Rew = Globals.RewardsPunish.Punishs
            OfficePunishForm.Show()
        End If

    End Sub

    Private Sub tsmEmpLoan_Click(sender As Object, e As EventArgs) Handles tsmEmpLoan.Click

    End Sub

    Private Sub tsmCustdy_Click(sender As Object, e As EventArgs) Handles tsmCustdy.Click

    End Sub

    Private Sub btnOffice_Add_Office_Costs_Click(sender As Object, e As EventArgs)

        ' Opens the context menu at the current mouse position, converted into the client
        ' coordinates of the control passed as the anchor.
        GunaCM_Add_Inv.Show(GunaCM_Add_Inv, GunaCM_Add_Inv.PointToClient(Cursor.Position))

    End Sub

    Private Sub tsmPayroll_Issue_Click(sender As Object, e As EventArgs) Handles tsmPayroll_Issue.Click

    End Sub

    Private Sub tsmPayrollPayment_Click(sender As Object, e As EventArgs) Handles tsmPayrollPayment.Click

    End Sub

    Private Sub EmpSalaryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EmpSalaryToolStripMenuItem.Click
        If GlobalCls.IsOpenEMPSalary = False Then
            GlobalCls.IsOpenEMPSalary = True
            OfficeEMPSalary = New frmEmpSalary
            ' ShowDialog is modal and blocks this handler until the salary form closes.
            OfficeEMPSalary.ShowDialog()
        End If
    End Sub
    Private Sub ServicesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ServicesToolStripMenuItem.Click
        If GlobalCls.IsOpenServices = False Then
            GlobalCls.IsOpenServices = True
            ServicesForm = New frmServices
            ServicesForm.ShowDialog()
        End If
    End Sub
    Private Sub btnSearch_Office_Costs_Click(sender As Object, e As EventArgs)
        If GlobalCls.IsOpenOfficeExpensSearch = False Then
            GlobalCls.IsOpenOfficeExpensSearch = True
            OfficeExpensSearchForm = New frmOfficeExpensSearch
            OfficeExpensSearchForm.ShowDialog()
        End If
    End Sub
    Private Sub GenerateFlow(ByVal flowchartName As FlowLayoutPanel, ByVal flowLayoutType As Globals.MyFlowLayoutType)

    End Sub
    Private Sub ClearControls_From_Flow(ByVal fwPanel As FlowLayoutPanel)
        If fwPanel IsNot Nothing Then
            ' The controls are copied into a separate list first because removing items from
            ' fwPanel.Controls while enumerating that same collection would break the loop; each
            ' removed control is then disposed. A Nothing panel is ignored.
            Dim controlList As List(Of Control) = fwPanel.Controls.Cast(Of Control)().ToList()
            For Each control As Control In controlList
                fwPanel.Controls.Remove(control)
                control.Dispose()
            Next
        End If
    End Sub

    Private Sub GIB_Office_Setting_Click(sender As Object, e As EventArgs) Handles GIB_Office_Setting.Click
        GunaCM_Office.Show(GIB_Office_Setting, GIB_Office_Setting.PointToClient(Cursor.Position))
    End Sub

    Private Sub tsmSales_Click(sender As Object, e As EventArgs) Handles tsmSales.Click
    End Sub

    Private Sub tsmPurchase_Click(sender As Object, e As EventArgs) Handles tsmPurchase.Click
        If Common.GlobalCls.IsOpenInvoiceMaster_Buy = False Then
            Common.GlobalCls.IsOpenInvoiceMaster_Buy = True
            InvoiceForm_Buy = New frmVoucherMaster
            ' The Buy voucher type is set before the modal dialog opens.
            InvoiceForm_Buy.intInvoiceType = Common.Globals.VoucherTypes.Buy

            InvoiceForm_Buy.ShowDialog()
        End If
    End Sub

    Private Sub tsmBills_Click(sender As Object, e As EventArgs) Handles tsmBills.Click
        If Common.GlobalCls.IsOpenInvoiceMaster_Bill = False Then

            Common.GlobalCls.IsOpenInvoiceMaster_Bill = True
            ExpenseForm = New frmExpense()
            ' Bills use a separate expense form with the Bill voucher type and their own open
            ' flag, independent of the purchase voucher flag.
            ExpenseForm.intInvoiceType = Common.Globals.VoucherTypes.Bill

            ExpenseForm.ShowDialog()
        End If
    End Sub

End Class
