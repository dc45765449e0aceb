Imports Common
Imports DAL

''' <summary>
''' The activity log searched by dates, user and operation (LogCls.Sql_LOG_Search), after frmSearchVoucher.
''' </summary>
Public Class frmLogSearch

    Private lstTempPaging As New SerializableList(Of LogData)
    Private intPageNo As Integer
    Private intPageCount As Integer = 1

    Public Sub New()
        InitializeComponent()
        Name = "frmLogSearch"
    End Sub

    Private Sub frmLogSearch_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The log's categories (LogCategory) 1 to 5 in order; the first row is all of them.
        cboCategory.Items.AddRange(New Object() {"الكل", "إضافة", "تعديل", "حذف", "دخول", "خروج"})
        cboCategory.SelectedIndex = 0
        dtpFrom.value = Date.Today
        dtpTo.value = Date.Today
        cboUser.Fill()
        CtrRowCounter1.CountableGrid = dgvExecutionMethod
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Dim objSearch As New LogData With {.strOpr = "Search", .dtmFromDate = dtpFrom.value, .dtmToDate = dtpTo.value}
        If cboUser.SelectedValue IsNot Nothing AndAlso cboUser.SelectedValue > 0 Then objSearch.intCreatedBy = cboUser.SelectedValue
        If cboCategory.SelectedIndex > 0 Then objSearch.intLogCategory = cboCategory.SelectedIndex
        lstTempPaging = If(LogCls.Sql_LOG_Search(objSearch), New SerializableList(Of LogData))
        intPageCount = Math.Max(1, CInt(Math.Ceiling(lstTempPaging.Count / 50.0)))
        CtrRowCounter1.strTotalRowNumber = lstTempPaging.Count
        intPageNo = 0
        FillGridPagingMethod()
    End Sub

    Private Sub FillGridPagingMethod()
        lblPageNo.Text = intPageCount & " / " & (intPageNo + 1)
        dgvExecutionMethod.AutoGenerateColumns = False
        dgvExecutionMethod.DataSource = New SortableBindingList(Of LogData)(SerializableList(Of LogData).GetPaging(lstTempPaging, intPageNo, 50))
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
