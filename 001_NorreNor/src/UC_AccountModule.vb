''' <summary>
''' Account-settings user control: a left click on the settings button pops up a context menu at the
''' cursor, and each menu item or button opens one modal screen. Every handler follows the same
''' order: check a shared flag in Common.GlobalCls, set it to True, create a new form, then call
''' ShowDialog. The flag is checked first, so while it stays True, further clicks for that screen do
''' nothing.
''' </summary>
Public Class UC_AccountModule

#Region "Variables===================================================="
    ''' <summary>
    ''' Each field holds the latest form instance of its kind. It is replaced on every open and is
    ''' not read anywhere else in this control.
    ''' </summary>
    Private ServicesForm As frmServices
    Private TaxForm As frmTaxes
    Private ManualTransForm As frmTrasManual
    Private COAForm As frmChartOfAccount
    Private FinanceYearForm As frmFinanceYear
    Private Gen_LedgerForm As frmSearchGL
#End Region

#Region "Constructor==================================================="

#End Region

#Region "Methods======================================================"

#End Region

#Region "Functions====================================================="

#End Region

#Region "Events======================================================="
    Private Sub GIB_Money_SettingMoney_MouseClick(sender As Object, e As MouseEventArgs) Handles GIB_Money_SettingMoney.MouseClick
        ' Only the left button opens the menu; right and middle clicks are ignored.
        If e.Button = MouseButtons.Left Then
            ' Cursor.Position is in screen coordinates. PointToClient converts it to coordinates
            ' relative to the button, which is what Show(control, point) expects, so the menu
            ' appears where the user clicked.
            GunaCM_Account_Setting.Show(GIB_Money_SettingMoney, GIB_Money_SettingMoney.PointToClient(Cursor.Position))
        End If
    End Sub

    Private Sub tsmServices_Click(sender As Object, e As EventArgs) Handles tsmServices.Click
        ' If IsOpenServices is already True, for example while a dialog is still open, the click
        ' is ignored and no second form is made.
        If Not Common.GlobalCls.IsOpenServices Then
            Common.GlobalCls.IsOpenServices = True
            ServicesForm = New frmServices
            ServicesForm.ShowDialog()
        End If
    End Sub

    Private Sub tsmTax_Click(sender As Object, e As EventArgs) Handles tsmTax.Click
        If Not Common.GlobalCls.IsOpenTax Then
            ' The flag is set before ShowDialog, which blocks until the dialog closes; the screen
            ' clears it when it closes.
            Common.GlobalCls.IsOpenTax = True
            TaxForm = New frmTaxes
            TaxForm.ShowDialog()
        End If
    End Sub

    Private Sub tsmCOA_Click(sender As Object, e As EventArgs) Handles tsmCOA.Click
        If Not Common.GlobalCls.IsOpenCOA Then
            Common.GlobalCls.IsOpenCOA = True
            COAForm = New frmChartOfAccount
            COAForm.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Uses its own flag, IsOpenSearchTrans, so the ledger search screen is guarded independently
    ''' of the other screens.
    ''' </summary>
    Private Sub btnSearch_Trans_Click(sender As Object, e As EventArgs)
        If Not Common.GlobalCls.IsOpenSearchTrans Then
            Common.GlobalCls.IsOpenSearchTrans = True
            Gen_LedgerForm = New frmSearchGL
            Gen_LedgerForm.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' The add button (joined in the designer, as the search button is) makes a manual journal entry.
    ''' </summary>
    Private Sub btnAdd_Invoice_Click(sender As Object, e As EventArgs)
        If Not Common.GlobalCls.IsOpenManualTrans Then
            Common.GlobalCls.IsOpenManualTrans = True
            ManualTransForm = New frmTrasManual
            ManualTransForm.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' The finance-year screen follows the same pattern, guarded by IsOpenFinanceYear.
    ''' </summary>
    Private Sub tsmFinYear_Click(sender As Object, e As EventArgs) Handles tsmFinYear.Click
        If Not Common.GlobalCls.IsOpenFinanceYear Then
            Common.GlobalCls.IsOpenFinanceYear = True
            FinanceYearForm = New frmFinanceYear
            FinanceYearForm.ShowDialog()
        End If
    End Sub

#End Region

End Class
