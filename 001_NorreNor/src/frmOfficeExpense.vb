''' <summary>
''' Form that starts CtrOfficeExpens1 on load, sets the shared IsOpenOfficeExpens flag to False when
''' closed, and opens the system calculator on request.
''' </summary>
Public Class frmOfficeExpense
    Private Sub frmOfficeExpense_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Common.GlobalCls.IsOpenOfficeExpens = False
    End Sub
    Private Sub frmOfficeExpense_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CtrOfficeExpens1.InitiateExpens()

    End Sub

    Private Sub btnCalc_Click(sender As Object, e As EventArgs) Handles btnCalc.Click
        ' Throws if "calc" cannot be resolved to an executable.
        System.Diagnostics.Process.Start("calc")
    End Sub
End Class
