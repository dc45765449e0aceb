Imports Common
Imports DAL

''' <summary>
''' The cases' payments and expenses (base money, expenses, client money) searched by kind, dates and amounts
''' (CaseCls.Sql_BaseExpMoney_Search), after frmSearchVoucher.
''' </summary>
Public Class frmSearchBasicExpenss

    Private lstTempPaging As New SerializableList(Of CustomBasicExpMoneyData)
    Private intPageNo As Integer
    Private intPageCount As Integer = 1

    Public Sub New()
        InitializeComponent()
        Name = "frmSearchBasicExpenss"
    End Sub

    Private Sub frmSearchBasicExpenss_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenBaseExpSearch = False
    End Sub

    Private Sub frmSearchBasicExpenss_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' MoneyType 1 base, 2 expenses, 3 client money; 0 all of them.
        cboMoneyType.Items.AddRange(New Object() {"الكل", "أساسية", "مصاريف", "الموكل"})
        cboMoneyType.SelectedIndex = 0
        CtrRowCounter1.CountableGrid = dgvExecutionMethod
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Dim objSearch As New CustomBasicExpMoneyData With {.intMoneyType = cboMoneyType.SelectedIndex}
        If dtpFrom.Checked Then objSearch.dtmFromDate = dtpFrom.value
        If dtpTo.Checked Then objSearch.dtmToDate = dtpTo.value
        If txtMinAmount.Text.Trim <> "" Then objSearch.dblMinAmount = Val(txtMinAmount.Text)
        If txtMaxAmount.Text.Trim <> "" Then objSearch.dblMaxAmount = Val(txtMaxAmount.Text)
        lstTempPaging = If(CaseCls.Sql_BaseExpMoney_Search(objSearch), New SerializableList(Of CustomBasicExpMoneyData))
        intPageCount = Math.Max(1, CInt(Math.Ceiling(lstTempPaging.Count / 50.0)))
        CtrRowCounter1.strTotalRowNumber = lstTempPaging.Count
        intPageNo = 0
        FillGridPagingMethod()
    End Sub

    Private Sub FillGridPagingMethod()
        lblPageNo.Text = intPageCount & " / " & (intPageNo + 1)
        dgvExecutionMethod.AutoGenerateColumns = False
        dgvExecutionMethod.DataSource = New SortableBindingList(Of CustomBasicExpMoneyData)(SerializableList(Of CustomBasicExpMoneyData).GetPaging(lstTempPaging, intPageNo, 50))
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
