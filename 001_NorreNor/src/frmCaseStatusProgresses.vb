Imports Common
Imports DAL

''' <summary>
''' The status history of case intCaseCodeSP (CaseStatusProgressCls): the statuses it was given and
''' when. A status is added at a date, or a row deleted; as a lookup (the case screen's status button)
''' Select hands the chosen row back in objSelectedBaseData.
''' </summary>
Public Class frmCaseStatusProgresses
    Inherits BaseForm

    Public Property intCaseCodeSP As Long?

    Private lstStatusData As New SerializableList(Of CaseStatusProgressData)

    Public Sub New()
        InitializeComponent()
        Name = "frmCaseStatusProgresses"
    End Sub

    Private Sub frmCaseStatusProgresses_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenStatusProgress = False
    End Sub

    Private Sub frmCaseStatusProgresses_Load(sender As Object, e As EventArgs) Handles Me.Load
        cboCaseStatus.Fill()
        dtpStatusDate.Value = Date.Today
        CtrEditDeleteAdd1.btnSelectVisible = BlnIsLookUp
        objSelectedBaseData = Nothing
        ' Without a case there is no history to keep.
        CtrEditDeleteAdd1.Enabled = intCaseCodeSP.HasValue
        If intCaseCodeSP.HasValue Then FillExecutionMethod(StatusTrans("Select", Nothing, Nothing))
    End Sub

    Private Function StatusTrans(ByVal strOpr As String, ByVal intStatus As Long?, ByVal dtmDate As Date?) As SerializableList(Of CaseStatusProgressData)
        Return CaseStatusProgressCls.Sql_StatusProgress_Trans(New CaseStatusProgressData With {.strOpr = strOpr, .intCaseCode = intCaseCodeSP,
            .intCaseStatusCode = intStatus, .dtmCaseStatusDate = dtmDate,
            .intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode, .intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode})
    End Function

    Private Sub FillExecutionMethod(ByVal lstData As SerializableList(Of CaseStatusProgressData))
        lstStatusData = If(lstData, New SerializableList(Of CaseStatusProgressData))
        dgvExecutionMethod.AutoGenerateColumns = False
        dgvExecutionMethod.DataSource = New SortableBindingList(Of CaseStatusProgressData)(lstStatusData)
        dgvExecutionMethod.ClearSelection()
    End Sub

    Private Function objSelectedStatus() As CaseStatusProgressData
        If dgvExecutionMethod.CurrentRow Is Nothing OrElse Not dgvExecutionMethod.CurrentRow.Selected Then Return Nothing
        Return CType(dgvExecutionMethod.CurrentRow.DataBoundItem, CaseStatusProgressData)
    End Function

    ''' <summary>The status chosen is added to the history at the date chosen (the status is required).</summary>
    Private Sub CtrEditDeleteAdd1_btnAddClick(sender As Object, e As EventArgs) Handles CtrEditDeleteAdd1.btnAddClick
        If cboCaseStatus.SelectedValue Is Nothing OrElse cboCaseStatus.SelectedValue = -1 Then
            MessageShowCls.ShowError(Dalvatra.RequiredField)
            Return
        End If
        Dim lstData = StatusTrans("Add", CLng(cboCaseStatus.SelectedValue), dtpStatusDate.Value.Date.Add(Date.Now.TimeOfDay))
        If lstData Is Nothing Then
            MessageShowCls.ShowError(Dalvatra.ErrorMsg)
            Return
        End If
        FillExecutionMethod(lstData)
        ' The newest row (the one added) is the one a Select hands back.
        If dgvExecutionMethod.Rows.Count > 0 Then
            dgvExecutionMethod.CurrentCell = dgvExecutionMethod.Rows(0).Cells(0)
            dgvExecutionMethod.Rows(0).Selected = True
        End If
    End Sub

    Private Sub CtrEditDeleteAdd1_btnDeleteClick(sender As Object, e As EventArgs) Handles CtrEditDeleteAdd1.btnDeleteClick
        Dim objData = objSelectedStatus()
        If objData Is Nothing Then Return
        If MessageShowCls.ShowDialog(Dalvatra.ConfirmDelete, "") <> DialogResult.Yes Then Return
        FillExecutionMethod(StatusTrans("Delete", objData.intCaseStatusCode, objData.dtmCaseStatusDate))
    End Sub

    Private Sub CtrEditDeleteAdd1_btnSelectClick(sender As Object, e As EventArgs) Handles CtrEditDeleteAdd1.btnSelectClick
        Dim objData = objSelectedStatus()
        If objData Is Nothing Then Return
        objSelectedBaseData = objData
        Close()
    End Sub

    Private Sub dgvExecutionMethod_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvExecutionMethod.CellMouseDoubleClick
        If BlnIsLookUp AndAlso e.RowIndex >= 0 Then CtrEditDeleteAdd1_btnSelectClick(sender, e)
    End Sub

    Private Sub CtrExitHelp1_btnExitClick(sender As Object, e As EventArgs) Handles CtrExitHelp1.btnExitClick
        Close()
    End Sub
End Class
