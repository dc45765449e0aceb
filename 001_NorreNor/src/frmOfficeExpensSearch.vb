Imports Common
Imports DAL

''' <summary>
''' The office expenses searched by year, month, payer and paid or not (OfficeCls.Sql_OfficeExpens_SearchADV),
''' or their sums by month (strOpr "grpByMonth"), after frmSearchVoucher; the total of the rows found below.
''' </summary>
Public Class frmOfficeExpensSearch

    Private lstTempPaging As New SerializableList(Of OfficeExpensData)
    Private intPageNo As Integer
    Private intPageCount As Integer = 1

    Public Sub New()
        InitializeComponent()
        Name = "frmOfficeExpensSearch"
    End Sub

    Private Sub frmOfficeExpensSearch_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenOfficeExpensSearch = False
    End Sub

    Private Sub frmOfficeExpensSearch_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Month 0 and paid -1 (the first rows) are all of them: the procedure leaves those filters out.
        cboMonth.Items.Add("الكل")
        For intMonth = 1 To 12
            cboMonth.Items.Add(CStr(intMonth))
        Next
        cboMonth.SelectedIndex = 0
        cboPaid.Items.AddRange(New Object() {"الكل", "غير مدفوعة", "مدفوعة"})
        cboPaid.SelectedIndex = 0
        txtYear.Text = CStr(Date.Today.Year)
        cboPaidBy.Fill()
        CtrRowCounter1.CountableGrid = dgvExecutionMethod
        btnSearch_Click(btnSearch, EventArgs.Empty)
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Dim objSearch As New OfficeExpensData With {.strOpr = If(chkByMonth.Checked, "grpByMonth", "Search"), .intExpYear = CLng(Val(txtYear.Text)),
            .intExpMonth = cboMonth.SelectedIndex, .blnIsPaid = cboPaid.SelectedIndex - 1}
        If cboPaidBy.SelectedValue IsNot Nothing AndAlso cboPaidBy.SelectedValue > 0 Then objSearch.intPaidBy = cboPaidBy.SelectedValue
        If chkByMonth.Checked Then
            lstTempPaging = OfficeCls.Sql_OfficeExpens_SearchADV_grpByMonth(objSearch)
        Else
            lstTempPaging = OfficeCls.Sql_OfficeExpens_SearchADV(objSearch)
        End If
        If lstTempPaging Is Nothing Then lstTempPaging = New SerializableList(Of OfficeExpensData)
        lblTotal.Text = Globals.ConvertMoney_By_Culture(lstTempPaging.Sum(Function(x) If(x.dblExpAmount, 0)))
        intPageCount = Math.Max(1, CInt(Math.Ceiling(lstTempPaging.Count / 50.0)))
        CtrRowCounter1.strTotalRowNumber = lstTempPaging.Count
        intPageNo = 0
        FillGridPagingMethod()
    End Sub

    Private Sub FillGridPagingMethod()
        lblPageNo.Text = intPageCount & " / " & (intPageNo + 1)
        dgvExecutionMethod.AutoGenerateColumns = False
        dgvExecutionMethod.DataSource = New SortableBindingList(Of OfficeExpensData)(SerializableList(Of OfficeExpensData).GetPaging(lstTempPaging, intPageNo, 50))
        dgvExecutionMethod.ClearSelection()
    End Sub

    Private Sub btnPager_Click(sender As Object, e As EventArgs) Handles btnFirst.Click, btnPre.Click, btnNext.Click, btnLast.Click
        If sender Is btnFirst Then intPageNo = 0
        If sender Is btnPre AndAlso intPageNo > 0 Then intPageNo -= 1
        If sender Is btnNext AndAlso intPageNo < intPageCount - 1 Then intPageNo += 1
        If sender Is btnLast Then intPageNo = intPageCount - 1
        FillGridPagingMethod()
    End Sub
End Class
