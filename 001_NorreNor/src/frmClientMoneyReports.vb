' Lets a user look up one party's cases and hearings and hand either the hearings of chosen cases
' or that party's invoices to report-opening controls. Searching calls FillExecutionMethod, which
' loads every case and hearing for the party code into lstCaseDataReport and lstHearReport and
' binds the cases grid. Clicking a case row filters lstHearReport by that case's code into the
' hearings grid and copies the row's tick into the matching item's intSelectedRow flag. The
' select-all box sets the same flags, and the hearings report later reads only those flags. Both
' lists are matched to grid rows by position, through the selected row's index.
Imports DAL
Imports Common
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Linq

''' <summary>
''' Screen that lists a client's cases and hearings and prints the hearings of the ticked cases,
''' or the client's invoices. Search fills both lists, and changing the hearing limit empties them again.
''' </summary>
Public Class frmClientMoneyReports
    Public Event btnOpenLookupClosed(ByVal sender As System.Object, ByVal e As System.EventArgs)

    ''' <summary>
    ''' Set to AddMode or EditMode by the add and update handlers, and put back to NONE by
    ''' ClearForm.
    ''' </summary>
    Public objEnumSelectedOperation As Globals.LookUpOperationEnm = Globals.LookUpOperationEnm.NONE
    Dim _blnSucessOperation As Boolean
    Private lstTempPaging As New SerializableList(Of CLocationData)
    ''' <summary>
    ''' Cases of the searched party; each item's intSelectedRow flag records whether its case is
    ''' ticked for the hearings report.
    ''' </summary>
    Dim lstCaseDataReport As New SerializableList(Of CaseData)
    ''' <summary>
    ''' Every hearing of the searched party, up to the hearing limit; per-case views are filtered
    ''' from it by case code.
    ''' </summary>
    Dim lstHearReport As New SerializableList(Of HearingData)
    Dim lstPartyReport As New SerializableList(Of ParticipantData)
    Dim lstBaseMoneydata As SerializableList(Of BasicMoneyData)
    Dim lstExpensMoneyData As SerializableList(Of ExpensMoneyData)
    Dim lstClientMoneyData As SerializableList(Of ClientMoneyData)
    Public Property blnSucessOperation() As Boolean
        Get
            Return _blnSucessOperation
        End Get
        Set(ByVal _blnSucessOperation As Boolean)
            Me._blnSucessOperation = _blnSucessOperation
        End Set
    End Property

    ''' <summary>
    ''' Enable/disable Form object
    ''' </summary>
    ''' <param name="iblnBool"></param>
    ''' <remarks></remarks>
    Private Sub EnableDisableFormObjects(ByVal iblnBool As Boolean)
        CtrExitHelp1.btnExit.Enabled = iblnBool
        txtNoOfHearing.Enabled = iblnBool
    End Sub
    ''' <summary>
    ''' Fills the hearings grid with the hearings of the first selected case, so at least one row of
    ''' dgvCases must be selected. The row index picks the item from lstCaseDataReport, and its case
    ''' code builds the filter string passed to lstDefaultView. Selection in the hearings grid is
    ''' cleared afterwards.
    ''' </summary>
    Public Sub BindingData(Optional ByVal intSelectedIndex As Integer = -2)
        Dim lstHearInCase As SerializableList(Of HearingData) = New SerializableList(Of HearingData)
        Dim CaseCode As Long? = lstCaseDataReport(dgvCases.SelectedRows(0).Index).intCaseCode

        lstHearInCase = lstHearReport.lstDefaultView("[intCaseCode=(" & lstCaseDataReport(dgvCases.SelectedRows(0).Index).intCaseCode.ToString & ") Asc]")

        dgvHearing.AutoGenerateColumns = False
        dgvHearing.DataSource = New SortableBindingList(Of HearingData)(lstHearInCase)

        dgvHearing.ClearSelection()

    End Sub
    ''' <summary>
    ''' CurrentCell is set to Nothing as well as clearing the selection, so no case row stays
    ''' highlighted after a search.
    ''' </summary>
    Public Sub ClearForm()
        dgvCases.ClearSelection()
        dgvCases.CurrentCell = Nothing
        objEnumSelectedOperation = Globals.LookUpOperationEnm.NONE
        SetRequiredColor(False)
    End Sub
    ''' <summary>
    ''' Loads the party's cases and hearings and enables the report buttons. A non-numeric limit
    ''' makes Convert.ToInt32 throw, so the catch logs it and nothing is loaded.
    ''' </summary>
    Private Sub FillExecutionMethod()
        Try


            Dim intNoOfHearing As Integer
            If txtNoOfHearing.Text.Equals("") Then
                ' Writing "0" raises txtNoOfHearing_TextChanged, which clears the grids and lists;
                ' this happens before the new lists are loaded below, so the fresh results are not
                ' wiped. A blank box therefore searches with a limit of 0.
                txtNoOfHearing.Text = "0"
                intNoOfHearing = 0
            Else
                intNoOfHearing = Convert.ToInt32(txtNoOfHearing.Text)
            End If
            ' With no party name chosen the search stops here, leaving the grids as they were.
            If (ctrPartyName.txtUserFullName.Text.Trim = "") Then
                Exit Sub
            End If

            lstCaseDataReport = DAL.CaseCls.GetCase_ByPartyCode(ctrPartyName.objCustomPaticipantData.intParticipantCode)

            lstHearReport = DAL.CaseCls.Sql_Hearing_Search_ByPartyCode _
                        (ctrPartyName.objCustomPaticipantData.intParticipantCode, intNoOfHearing, 0)
            dgvCases.AutoGenerateColumns = False
            dgvCases.DataSource = New SortableBindingList(Of CaseData)(lstCaseDataReport)

            dgvCases.ClearSelection()

            ' The invoice report needs only a party, so it is enabled even when no cases are
            ' found; the hearings report is enabled only if at least one case came back.
            CtrOpenReportMoney.Enabled = True
            If lstCaseDataReport.Count > 0 Then
                CtrOpenReportSelectedHearing.Enabled = True

            Else
                CtrOpenReportSelectedHearing.Enabled = False

            End If
            ClearForm()

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub
    Private Function blnRefetchExecMethod(ByVal iintExecMethodId As Integer) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Make search controls yellow if boolean field is true
    ''' </summary>
    ''' <param name="blnYellow">Boolean variable to indicate either mark the control as yellow or not</param>
    ''' <remarks></remarks>
    Private Sub SetRequiredColor(ByVal blnYellow As Boolean)
        If (blnYellow = True) Then
            txtNoOfHearing.BackColor = Color.LightYellow
        Else
            txtNoOfHearing.BackColor = Color.WhiteSmoke
        End If
        ' Refresh repaints the form at once so the colour change shows before any later work.
        Me.Refresh()
    End Sub

    Private Sub frmClientMoneyReports_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Resets the shared flag on GlobalCls so code that reads it sees this screen as closed.
        GlobalCls.IsOpenClientReport = False
    End Sub
    Private Sub frmClientMoneyReports_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            blnSucessOperation = False
            ' Report buttons start disabled and are enabled only by a search; the row counters are
            ' attached to both grids here.
            EnableDisableFormObjects(True)
            txtNoOfHearing.BackColor = Color.WhiteSmoke
            CtrOpenReportSelectedHearing.Enabled = False
            CtrOpenReportMoney.Enabled = False
            CtrCounterHearing.CountableGrid = dgvHearing
            CtrRowCounter1.CountableGrid = dgvCases
        Catch ex As Exception

            ErrorHandlercls.WriteError(ex)

        End Try
    End Sub

    Private Sub CtrHelpExitExecutionMethod_btnExitClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtrExitHelp1.btnExitClick
        If Me.IsMdiChild = True Then
            Me.Close()
        Else
            Me.Close()
        End If
    End Sub
    Private Sub CtrEditDeleteAdd1_BackgroundImageLayoutChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' Puts the form into AddMode: the limit box turns yellow and is emptied, and Exit is disabled.
    ''' </summary>
    Private Sub CtrEditSearchExecutionMethod_btnAddClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        SetRequiredColor(True)
        objEnumSelectedOperation = Globals.LookUpOperationEnm.AddMode


        EnableDisableFormObjects(False)
        txtNoOfHearing.Text = ""
        txtNoOfHearing.Focus()
    End Sub
    Private Sub CtrEditSearchExecutionMethod_btnUpdateClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        objEnumSelectedOperation = Globals.LookUpOperationEnm.EditMode


        EnableDisableFormObjects(False)
        txtNoOfHearing.Focus()

        SetRequiredColor(True)
    End Sub


    Private Function blnCheckIfExecutionMethodExist() As Boolean
        Return False
    End Function
    Private Sub txtExecutionMethod_evValidating(ByVal objSender As ctrTextBox)
        blnCheckIfExecutionMethodExist()
    End Sub

    Private Sub CtrExitHelp1_btnHelpClick(sender As Object, e As EventArgs) Handles CtrExitHelp1.btnHelpClick
        Dim HelpForm As New frmHelpFiles
        HelpForm.ShowDialog()
    End Sub
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Try

            FillExecutionMethod()
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)

        End Try
    End Sub

    Private Sub dgvCases_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvCases.CellMouseClick
        Try
            ' A row index of -1 means the header was clicked, which sorts instead of selecting.
            If e.RowIndex <> -1 Then
                If Not dgvCases.SelectedCells.Count <= 0 Then
                    BindingData()
                    'to view selected case Hearing data 

                    Dim doccumentrow As DataGridViewRow = dgvCases.Rows(e.RowIndex)

                    ' A click on column 0 flips that row's tick. For example, an unticked third
                    ' row clicked in column 0 becomes True, and the code below then sets
                    ' lstCaseDataReport(2).intSelectedRow to True.
                    If e.ColumnIndex = 0 Then
                        If doccumentrow.Cells(0).Value = False Then
                            doccumentrow.Cells(0).Value = True
                        Else
                            doccumentrow.Cells(0).Value = False
                        End If
                    End If

                    ' The flag is copied from the first selected row, not from e.RowIndex, and is
                    ' written to the list item at that row's index.
                    If dgvCases.SelectedRows(0).Cells(0).Value = True Then

                        lstCaseDataReport(dgvCases.SelectedRows(0).Index).intSelectedRow = True
                    Else
                        lstCaseDataReport(dgvCases.SelectedRows(0).Index).intSelectedRow = False

                    End If
                End If

            ElseIf e.RowIndex = -1 AndAlso e.ColumnIndex > -1 Then

                ' The new direction is the inverse of the column's current order, so repeated
                ' header clicks alternate between ascending and descending.
                Dim _SortingOrder As System.ComponentModel.ListSortDirection = GridUtilCls.objGetInvertColumnOrder(dgvCases, e.ColumnIndex)

                ' The selected case is remembered before sorting so it can be selected again by
                ' its index in lstCaseDataReport once the rows have moved; if it is not found, the
                ' selection is cleared.
                Dim _caseData As CaseData = Nothing
                If dgvCases.SelectedRows IsNot Nothing AndAlso dgvCases.SelectedRows.Count <> 0 Then
                    _caseData = CType(dgvCases.SelectedRows.Item(0).DataBoundItem, CaseData)
                End If


                GridUtilCls.SortGrid(dgvCases, dgvCases.Columns(e.ColumnIndex), _SortingOrder)

                If _caseData IsNot Nothing AndAlso lstCaseDataReport.IndexOf(_caseData) > -1 Then
                    GridUtilCls.SelectForDisplay(dgvCases, lstCaseDataReport.IndexOf(_caseData), True)
                Else
                    dgvCases.ClearSelection()
                End If
            End If
        Catch ex As Exception

            ErrorHandlercls.WriteError(ex)

        End Try
    End Sub

    Private Sub dgvHearing_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvHearing.CellMouseClick
        Try
            If e.RowIndex <> -1 Then
                If Not dgvCases.SelectedCells.Count <= 0 Then
                End If

            ElseIf e.RowIndex = -1 AndAlso e.ColumnIndex > -1 Then

                ' Sorting the hearings grid keeps the case selection: the selected case is
                ' captured from dgvCases and selected there again after the sort.
                Dim _SortingOrder As System.ComponentModel.ListSortDirection = GridUtilCls.objGetInvertColumnOrder(dgvHearing, e.ColumnIndex)

                Dim _caseData As CaseData = Nothing
                If dgvCases.SelectedRows IsNot Nothing AndAlso dgvCases.SelectedRows.Count <> 0 Then
                    _caseData = CType(dgvCases.SelectedRows.Item(0).DataBoundItem, CaseData)
                End If


                GridUtilCls.SortGrid(dgvHearing, dgvHearing.Columns(e.ColumnIndex), _SortingOrder)

                If _caseData IsNot Nothing AndAlso lstCaseDataReport.IndexOf(_caseData) > -1 Then
                    GridUtilCls.SelectForDisplay(dgvCases, lstCaseDataReport.IndexOf(_caseData), True)
                Else
                    dgvCases.ClearSelection()
                End If
            End If
        Catch ex As Exception

            ErrorHandlercls.WriteError(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Builds the hearings report data from every case whose intSelectedRow flag is set, in list
    ''' order, using the same case-code filter as BindingData. For example, with cases 0 and 2
    ''' ticked, all hearings of case 0 come first and then those of case 2. Cases that are not
    ''' ticked add nothing.
    ''' </summary>
    Private Sub CtrOpenReportSelectedHearing_btnOpenFrom(sender As Object, e As EventArgs) Handles CtrOpenReportSelectedHearing.btnOpenFrom
        Dim lstSelectCaseAlHearings As SerializableList(Of HearingData) = New SerializableList(Of HearingData)
        Dim aHearing As HearingData
        For k As Integer = 0 To lstCaseDataReport.Count - 1
            If lstCaseDataReport(k).intSelectedRow = True Then
                For i As Integer = 0 To lstHearReport.lstDefaultView("[intCaseCode=(" & lstCaseDataReport(k).intCaseCode.ToString & ") Asc]").Count - 1
                    aHearing = New HearingData
                    aHearing = lstHearReport.lstDefaultView("[intCaseCode=(" & lstCaseDataReport(k).intCaseCode.ToString & ") Asc]")(i)
                    lstSelectCaseAlHearings.Add(aHearing)
                Next
            End If
        Next
        'Pass lstSelectCaseAlHearings to lstBaseData
        CtrOpenReportSelectedHearing.lstBaseData = lstSelectCaseAlHearings
        ' Report file and lookup type are set together with the data for the open-report control
        ' to use.
        CtrOpenReportSelectedHearing.strReportName = "rptClientHearingByPartyCode.rdlc"
        CtrOpenReportSelectedHearing.ScreenLookupType = ctrOpenReport.LookupEnum.ClientCustomHearing

    End Sub

    ''' <summary>
    ''' The searched client's invoices (every kind, deleted ones left out) with their lines, as the
    ''' invoice report shows them.
    ''' </summary>
    Private Sub CtrOpenReportMoney_btnOpenFrom(sender As Object, e As EventArgs) Handles CtrOpenReportMoney.btnOpenFrom
        ' Fetches the party's invoices, then each invoice's lines by voucher number, and appends
        ' all lines into one list. For example, invoices with 3 and 1 lines give 4 detail rows, in
        ' invoice order. A failure is logged and leaves the control's data unchanged.
        Try
            Dim lstInvoices As SerializableList(Of VoucherMasteData) = VoucherCls.Sql_InvoicMaster_Search_Form(New VoucherMasteData With {.intPartyCode = ctrPartyName.objCustomPaticipantData.intParticipantCode})
            Dim lstInvoiceLines As New SerializableList(Of VoucherDetailsData)
            For Each objInvoice As VoucherMasteData In lstInvoices
                lstInvoiceLines.AddRange(VoucherCls.Sql_VoucherDetail_Trans(New VoucherDetailsData With {.strVoucherNo = objInvoice.strVoucherNo}))
            Next
            ' Both lists, the report file and the lookup type are handed over together; the report
            ' pairs lines with invoices through the detail rows.
            CtrOpenReportMoney.lstInvoicesData = lstInvoices
            CtrOpenReportMoney.lstInvoicesDetailData = lstInvoiceLines
            CtrOpenReportMoney.strReportName = "rptInvoicePrint.rdlc"
            CtrOpenReportMoney.ScreenLookupType = ctrOpenReport.LookupEnum.Invoices
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub

    Private Sub CtrOpenReportAllHearing_btnOpenFrom(sender As Object, e As EventArgs)

    End Sub

    Private Sub CtrOpenReportCaseDetail_btnOpenFrom(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Clear Grids Is just is changed form Cases And Hearings
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtNoOfHearing_TextChanged(sender As Object, e As EventArgs) Handles txtNoOfHearing.TextChanged
        ''Clear Grid dgvCases
        dgvCases.DataSource = Nothing
        ' Any edit to the limit, including the "0" written by a blank search, drops the loaded
        ' cases and hearings, so the user must search again for the new limit to apply.
        lstCaseDataReport.Clear()
        ''Clear Grid dgvHearing
        dgvHearing.DataSource = Nothing
        lstHearReport.Clear()
    End Sub

    ''' <summary>
    ''' Sets or clears intSelectedRow on every loaded case, which ticks or unticks all of them for
    ''' the hearings report. It does nothing to the flags when no search has been run.
    ''' </summary>
    Private Sub chkActive_CheckedChanged(sender As Object, e As EventArgs) Handles chkActive.CheckedChanged
        If chkActive.Checked Then
            For i As Integer = 0 To lstCaseDataReport.Count - 1
                lstCaseDataReport.Item(i).intSelectedRow = True

            Next
        Else
            For i As Integer = 0 To lstCaseDataReport.Count - 1
                lstCaseDataReport.Item(i).intSelectedRow = False

            Next
        End If

        ' The grid is rebound to the list after the flags change, and its selection is cleared.
        dgvCases.AutoGenerateColumns = False
        dgvCases.DataSource = New SortableBindingList(Of CaseData)(lstCaseDataReport)
        dgvCases.ClearSelection()
    End Sub
End Class
