Imports Common
Imports Common.Globals
Imports DAL

''' <summary>
''' The general-ledger search ("بحث القيود"): the journal entries (VoucherCls.Sql_TRAN_Master_Trans "Select") of a
''' date range whose description or voucher number holds the text typed, with their amount; a double click shows
''' an entry's lines in frmTrasManual, and the new-entry button opens it for a manual entry.
''' </summary>
Public Class frmSearchGL
    Inherits BaseForm

    Private ManualTransForm As frmTrasManual

    Public Sub New()
        InitializeComponent()
        Name = "frmSearchGL"
    End Sub

    Private Sub frmSearchGL_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dtpFrom.Value = New Date(Date.Today.Year, 1, 1)
        dtpTo.Value = Date.Today
        FillExecutionMethod()
    End Sub

    Private Sub FillExecutionMethod()
        ' An entry's unset date reads as Date.MinValue, which SqlClient refuses: the Select sends today's.
        Dim lst As SerializableList(Of TransMasterData) = VoucherCls.Sql_TRAN_Master_Trans(New TransMasterData With {.strOpr = "Select", .dtmTransDate = Date.Today})
        If lst Is Nothing Then lst = New SerializableList(Of TransMasterData)
        Dim strText As String = txtDesc.Text.Trim
        Dim lstFound As New SerializableList(Of TransMasterData)
        lstFound.AddRange(lst.Where(Function(t) t.dtmTransDate.HasValue AndAlso t.dtmTransDate.Value.Date >= dtpFrom.Value.Date AndAlso t.dtmTransDate.Value.Date <= dtpTo.Value.Date _
                                        AndAlso (strText = "" OrElse If(t.strTransDesc, "").Contains(strText) OrElse If(t.strVPCode, "") = strText)))
        dgvExecutionMethod.AutoGenerateColumns = False
        dgvExecutionMethod.DataSource = New SortableBindingList(Of TransMasterData)(lstFound)
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        FillExecutionMethod()
    End Sub

    ''' <summary>Opens the manual entry (a new one, or the entry of intTransCode), then searches again.</summary>
    Private Sub OpenEntry(ByVal intTransCode As Long?)
        If GlobalCls.IsOpenManualTrans Then Exit Sub
        GlobalCls.IsOpenManualTrans = True
        ManualTransForm = New frmTrasManual With {.intTransCode = intTransCode}
        ManualTransForm.ShowDialog()
        FillExecutionMethod()
    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        OpenEntry(Nothing)
    End Sub

    Private Sub dgvExecutionMethod_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvExecutionMethod.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        OpenEntry(CType(dgvExecutionMethod.Rows(e.RowIndex).DataBoundItem, TransMasterData).intTransCode)
    End Sub

    Private Sub frmSearchGL_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenSearchTrans = False
    End Sub
End Class
