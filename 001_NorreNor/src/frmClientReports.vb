' Lets the user pick a party, load that party's cases and hearings, and send the hearings of the
' checked cases to a report control. The search button runs FillExecutionMethod, which fills the
' two private lists lstCaseDataReport and lstHearReport and binds the cases grid. Clicking a case
' row filters lstHearReport by that case's code into the hearing grid, and clicking its first cell
' flips the check box and copies the state into the case's intSelectedRow flag. The report
' control's btnOpenFrom handler then gathers every hearing of the flagged cases. Any edit to the
' hearing count empties both grids and both lists, so a new search must follow.
Imports System.ComponentModel
Imports Common
Imports Common.Globals
Imports DAL

Public Class frmClientReports
    Public Event btnOpenLookupClosed(ByVal sender As Object, ByVal e As System.EventArgs)
    Private objExecutionMethodData As CLocationData
    Private lstCLocationData As New SerializableList(Of CLocationData)
    ''' <summary>
    ''' Set to ADD or EDIT by the button handlers and reset to Nothing by ClearForm.
    ''' </summary>
    Public objEnumSelectedOperation As LookUpOperationEnm = Nothing
    Public Property blnSucessOperation As Boolean

    ''' <summary>
    ''' EnableDisableFormObjects
    ''' To set the Enabled property of the input fields
    ''' </summary>
    ''' <param name="iblnBool"></param>
    ''' <remarks></remarks>
    Private Sub EnableDisableFormObjects(ByVal iblnBool As Boolean)
        txtNoOfHearing.Enabled = iblnBool
    End Sub

    ''' <summary>
    ''' Needs a selected row in dgvCases, because SelectedRows(0) throws when none is selected. It
    ''' builds a filter such as "[&lt;name&gt;=(15) Asc]" for case code 15, using the property name
    ''' from GetPropertyName. It passes this to lstHearReport.lstDefaultView and binds the result as
    ''' a new list.
    ''' </summary>
    Public Sub BindingData(Optional ByVal intSelectedIndex As Integer = -2)
        Dim lstHear As New SerializableList(Of HearingData)

        lstHear = lstHearReport.lstDefaultView("[" & GetPropertyName(Function(item As HearingData) item.intCaseCode) & "=(" & lstCaseDataReport(dgvCases.SelectedRows(0).Index).intCaseCode.ToString() & ") Asc]")
        dgvHearing.AutoGenerateColumns = False
        dgvHearing.DataSource = New SortableBindingList(Of HearingData)(lstHear)
        dgvHearing.ClearSelection()
    End Sub

    ''' <summary>
    ''' Leaves no case row selected or current. This is why the hearing grid stays unchanged after a
    ''' search until a case is clicked.
    ''' </summary>
    Public Sub ClearForm()
        dgvCases.ClearSelection()
        dgvCases.CurrentCell = Nothing
        objEnumSelectedOperation = Nothing
        SetRequiredColor(False)
    End Sub

    ''' <summary>
    ''' FillExecutionMethod
    ''' loads the cases and hearings of the selected client
    ''' into the grids
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FillExecutionMethod()
        Dim intNoOfHearinng As Integer
        Dim intHearingFrom As Integer
        Try

            ' Writing "0" here raises txtNoOfHearing_TextChanged, which clears both grids and
            ' lists before the reload below.
            If txtNoOfHearing.Text.Equals("") Then
                txtNoOfHearing.Text = "0"
                intNoOfHearinng = 0
            Else
                ' Non-numeric text makes Convert.ToInt32 throw. The Catch below then logs it, and
                ' no search is run.
                intNoOfHearinng = Convert.ToInt32(txtNoOfHearing.Text)
            End If

            ' With no party chosen the method stops before querying, though the text box may
            ' already hold "0".
            If ctrPartyName.txtUserFullName.Text.Trim = "" Then
                Exit Sub
            End If
            lstCaseDataReport = CaseCls.GetCase_ByPartyCode(ctrPartyName.objCustomPaticipantData.intParticipantCode)
            ' intHearingFrom is never assigned, so it is passed as its default of 0.
            lstHearReport = CaseCls.Sql_Hearing_Search_ByPartyCode(ctrPartyName.objCustomPaticipantData.intParticipantCode, intNoOfHearinng, intHearingFrom)
            dgvCases.AutoGenerateColumns = False
            dgvCases.DataSource = New SortableBindingList(Of CaseData)(lstCaseDataReport)
            dgvCases.ClearSelection()
            ' The report button is usable only when the party has at least one case.
            If lstCaseDataReport.Count > 0 Then
                CtrOpenReportSelectedHearing.Enabled = True
            Else
                CtrOpenReportSelectedHearing.Enabled = False
            End If
            ' Also resets the operation enum and the required-field colour.
            ClearForm()
        Catch ex As Exception
            Common.ErrorHandlercls.WriteError(ex)
        End Try

    End Sub

    Private Function blnRefetchExecMethod(ByVal iintExecMethodId As Integer) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' SetRequiredColor
    ''' the one who responsible of required field 
    ''' this function is used when select add or edit button
    ''' to make it's background Color yellow 
    ''' </summary>
    ''' <param name="blnYellow"></param>
    ''' <remarks></remarks>
    Private Sub SetRequiredColor(ByVal blnYellow As Boolean)
        If blnYellow Then
            txtNoOfHearing.BackColor = Color.LightYellow
        Else
            txtNoOfHearing.BackColor = Color.WhiteSmoke
        End If
        ' Repaints the whole form so the colour change shows at once.
        Me.Refresh()
    End Sub

    Private Sub frmClientReports_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Resets the shared GlobalCls.IsOpenClientReport flag when this form closes.
        GlobalCls.IsOpenClientReport = False
    End Sub

    Private Sub frmClientReports_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            blnSucessOperation = False
            EnableDisableFormObjects(True)

            txtNoOfHearing.BackColor = Color.WhiteSmoke
            CtrOpenReportSelectedHearing.Enabled = False
            ' Links each counter control to the grid whose rows it counts.
            CtrCounterHearing.CountableGrid = dgvHearing
            CtrRowCounter1.CountableGrid = dgvCases
            ' Tells the report control which major form it serves.
            CtrOpenReportSelectedHearing.MajorFourmEnmType = Common.Globals.MajorFourmEnm.ClientHearinReport
        Catch ex As Exception
            Common.ErrorHandlercls.WriteError(ex)
        End Try

    End Sub

    Private Sub CtrHelpExitExecutionMethod_btnExitClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If Me.IsMdiChild Then
        End If
        Me.Close()

    End Sub

    Private Sub CtrEditDeleteAdd1_BackgroundImageLayoutChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CtrEditSearchExecutionMethod_btnAddClick(ByVal sender As Object, ByVal e As System.EventArgs)
        SetRequiredColor(True)

        objEnumSelectedOperation = LookUpOperationEnm.ADD
        EnableDisableFormObjects(False)
        ' Clearing the text raises TextChanged, which also empties both grids and lists.
        txtNoOfHearing.Text = ""
        txtNoOfHearing.Focus()
    End Sub

    Private Sub CtrEditSearchExecutionMethod_btnUpdateClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        objEnumSelectedOperation = LookUpOperationEnm.EDIT
        EnableDisableFormObjects(False)
        txtNoOfHearing.Focus()
        SetRequiredColor(True)

    End Sub

    ''' <summary>
    ''' blnCheckIfExecutionMethodExist
    ''' this function checks whether the current item
    ''' already exists in the list
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function blnCheckIfExecutionMethodExist() As Boolean

        ' Returns True at the first lstCLocationData item whose blnEqualsBPK matches
        ' objExecutionMethodData. The loop is bounded by the row count of dgvCases.
        Dim blnExecMethod As Boolean = False
        For iintCounter As Integer = 0 To dgvCases.Rows.Count - 1
            If lstCLocationData(iintCounter).blnEqualsBPK(objExecutionMethodData) Then
                blnExecMethod = True
                Exit For
            End If
        Next iintCounter
        Return blnExecMethod
    End Function

    Private Sub txtExecutionMethod_evValidating(ByVal objSender As ctrTextBox)
        blnCheckIfExecutionMethodExist()
    End Sub

    Private Sub CtrExitHelp1_btnHelpClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Try
            FillExecutionMethod()
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub

    Private Sub dgvCases_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvCases.CellMouseClick
        Try
            ' A RowIndex of -1 means a header cell was clicked, and that is handled by the sorting
            ' branch below.
            If e.RowIndex <> -1 Then
                If dgvCases.SelectedCells.Count > 0 Then
                    ' Shows the hearings of the clicked case, since a cell click also selects its
                    ' row.
                    BindingData()

                    'To check and uncheck the selected row
                    Dim oRow As DataGridViewRow = dgvCases.Rows(e.RowIndex)
                    ' Column 0 is the check box column, so a click there flips its value.
                    If e.ColumnIndex = 0 Then
                        If oRow.Cells(0).Value = False Then
                            oRow.Cells(0).Value = True
                        Else
                            oRow.Cells(0).Value = False
                        End If

                    End If

                    ' The grid row index is used as the position in lstCaseDataReport, so the
                    ' report handler sees the flag on the matching CaseData.
                    If dgvCases.SelectedRows(0).Cells(0).Value = True Then
                        lstCaseDataReport(dgvCases.SelectedRows(0).Index).intSelectedRow = True
                    Else
                        lstCaseDataReport(dgvCases.SelectedRows(0).Index).intSelectedRow = False
                    End If

                End If

            ElseIf (e.RowIndex = -1 AndAlso e.ColumnIndex > -1) Then
                'Sort Grid
                Dim objSortDirection As ListSortDirection = GridUtilCls.objGetInvertColumnOrder(dgvCases, e.ColumnIndex)
                'get current selected row
                Dim objCurrentSelecedData As CaseData = Nothing
                If Not dgvCases.SelectedRows Is Nothing AndAlso dgvCases.SelectedRows.Count <> 0 Then
                    objCurrentSelecedData = dgvCases.SelectedRows(0).DataBoundItem
                End If
                'sort grid
                GridUtilCls.SortGrid(dgvCases, dgvCases.Columns(e.ColumnIndex), objSortDirection)
                'Get new index for selected row and select it after sorting
                'If there is a previous selecte row select it again.
                If Not objCurrentSelecedData Is Nothing AndAlso lstCaseDataReport.IndexOf(objCurrentSelecedData) > -1 Then
                    GridUtilCls.SelectForDisplay(dgvCases, lstCaseDataReport.IndexOf(objCurrentSelecedData), True)
                    'if no previous selected row 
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
                If dgvHearing.SelectedCells.Count > 0 Then
                End If
            ElseIf (e.RowIndex = -1 AndAlso e.ColumnIndex > -1) Then
                'Sort Grid
                Dim objSortDirection As ListSortDirection = GridUtilCls.objGetInvertColumnOrder(dgvHearing, e.ColumnIndex)
                'get current selected row
                Dim objCurrentSelecedData As New HearingData()

                If Not dgvHearing.SelectedRows Is Nothing AndAlso dgvHearing.SelectedRows.Count <> 0 Then
                    objCurrentSelecedData = dgvHearing.SelectedRows(0).DataBoundItem
                End If
                'sort grid
                GridUtilCls.SortGrid(dgvHearing, dgvHearing.Columns(e.ColumnIndex), objSortDirection)
                'Get new index for selected row and select it after sorting
                'If there is a previous selecte row select it again.
                If Not objCurrentSelecedData Is Nothing AndAlso TypeOf dgvHearing.DataSource Is SortableBindingList(Of HearingData) AndAlso CType(dgvHearing.DataSource, SortableBindingList(Of HearingData)).IndexOf(objCurrentSelecedData) > -1 Then
                    GridUtilCls.SelectForDisplay(dgvHearing, CType(dgvHearing.DataSource, SortableBindingList(Of HearingData)).IndexOf(objCurrentSelecedData), True)
                    'if no previous selected row 
                Else
                    dgvHearing.ClearSelection()
                End If
            End If
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Walks the cases in list order and appends every hearing of each flagged case. For example,
    ''' with case 10 flagged and case 11 not, only case 10's hearings are collected. The filter is
    ''' rebuilt and rerun for the bound check and for each index. Unlike BindingData, it carries no
    ''' "Asc".
    ''' </summary>
    Private Sub CtrOpenReportSelectedHearing_btnOpenFrom(ByVal sender As Object, ByVal e As System.EventArgs) Handles CtrOpenReportSelectedHearing.btnOpenFrom
        Dim lstHearing As New SerializableList(Of HearingData)

        Dim objHearnig As HearingData
        For intCurrentindex As Integer = 0 To lstCaseDataReport.Count - 1
            If lstCaseDataReport(intCurrentindex).intSelectedRow Then
                For intCaseHearingIndex As Integer = 0 To lstHearReport.lstDefaultView("[" & GetPropertyName(Function(item As HearingData) item.intCaseCode) & "=(" & lstCaseDataReport(intCurrentindex).intCaseCode.ToString() & ") ]").Count - 1
                    objHearnig = New HearingData
                    objHearnig = lstHearReport.lstDefaultView("[" & GetPropertyName(Function(item As HearingData) item.intCaseCode) & "=(" & lstCaseDataReport(intCurrentindex).intCaseCode.ToString() & ") ]")(intCaseHearingIndex)
                    lstHearing.Add(objHearnig)
                Next
            End If
        Next
        ' Hands the collected hearings, the report file name and the lookup type to the report
        ' control.
        CtrOpenReportSelectedHearing.lstBaseData = lstHearing
        CtrOpenReportSelectedHearing.strReportName = "rptClientHearingByPartyCode.rdlc"
        CtrOpenReportSelectedHearing.ScreenLookupType = ctrOpenReport.LookupEnum.ClientCustomHearing

    End Sub

    Private Sub CtrOpenReportAllHearing_btnOpenFrom(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CtrOpenReportCaseDetail_btnOpenFrom(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub txtNoOfHearing_TextChanged(sender As Object, e As EventArgs) Handles txtNoOfHearing.TextChanged
        ' The data sources are detached before Rows.Clear. The lists are then emptied, so the
        ' report handler and BindingData have no stale cases or hearings to work on.
        dgvCases.DataSource = Nothing
        dgvCases.Rows.Clear()
        lstCaseDataReport.Clear()
        dgvHearing.DataSource = Nothing
        dgvHearing.Rows.Clear()
        lstHearReport.Clear()
    End Sub

    Private Sub chkActive_CheckedChanged(sender As Object, e As EventArgs) Handles chkActive.CheckedChanged
        ' Marks or unmarks every loaded case at once, then rebinds the grid with a new binding
        ' list so it shows the updated flags. The hearing grid is left as it was.
        If chkActive.Checked Then
            For i As Integer = 0 To lstCaseDataReport.Count - 1
                lstCaseDataReport(i).intSelectedRow = True
            Next
        Else
            For i As Integer = 0 To lstCaseDataReport.Count - 1
                lstCaseDataReport(i).intSelectedRow = False
            Next
        End If
        dgvCases.AutoGenerateColumns = False
        dgvCases.DataSource = New SortableBindingList(Of CaseData)(lstCaseDataReport)
        dgvCases.ClearSelection()
    End Sub

    Private lstTempPaging As New SerializableList(Of CLocationData)
    ''' <summary>
    ''' Filled by FillExecutionMethod and read by the row click, the check box toggle, the report
    ''' handler and chkActive. TextChanged empties it.
    ''' </summary>
    Private lstCaseDataReport As New SerializableList(Of CaseData)
    ''' <summary>
    ''' All hearings of the searched party. BindingData and the report handler filter it by case
    ''' code.
    ''' </summary>
    Private lstHearReport As New SerializableList(Of HearingData)
    Private lstPartyReport As New SerializableList(Of ParticipantData)
End Class
