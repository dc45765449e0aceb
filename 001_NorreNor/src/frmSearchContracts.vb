Imports DAL

''' <summary>
''' The works' search: by type, party and dates (and the dashboard's presets: a type over one year or all
''' years, this month's works, a client's works). A double-click opens the work in frmContracts or, as a
''' lookup, hands it back to the caller.
''' </summary>
Partial Public Class frmSearchContracts
    Inherits BaseForm

    Public Property enumSearchFromDash As Common.Globals.SearchFromDashBoard
    Public Property intMyContractType As Long?
    Public Property intMyContractTypeYearly As Long?

    Public lstContractData As SerializableList(Of ContractData)
    Private ContractForm As frmContracts

    Public Sub New()
        InitializeComponent()
        Name = "frmSearchContracts"
    End Sub

    Private Sub frmSearchContracts_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The pop-up (which inherits this screen) clears its own flag.
        If Name = "frmSearchContracts" Then GlobalCls.IsOpenWorkSearch = False
    End Sub

    Private Sub frmSearchContracts_Load(sender As Object, e As EventArgs) Handles Me.Load
        cboContractType.Fill()
        Select Case enumSearchFromDash
            Case Common.Globals.SearchFromDashBoard.MasterDashBoard, Common.Globals.SearchFromDashBoard.MasterDashBoardYearly
                cboContractType.SelectedValue = intMyContractType
                SearchContracts()
            Case Common.Globals.SearchFromDashBoard.SearchFromHomeWork
                dtpFrm.Checked = True
                dtpFrm.value = New Date(Date.Today.Year, Date.Today.Month, 1)
                dtpTo.Checked = True
                dtpTo.value = Date.Today
                SearchContracts()
            Case Common.Globals.SearchFromDashBoard.My_Works_Client
                SearchContracts()
        End Select
    End Sub

    ''' <summary>
    ''' The works of the chosen type, party (or the client the screen was opened for) and dates; a year
    ''' only from the dashboard's yearly counts.
    ''' </summary>
    Private Sub SearchContracts()
        Dim intType As Long? = Nothing
        If cboContractType.SelectedValue > 0 Then intType = cboContractType.SelectedValue
        Dim intParty As Long? = If(ctrPartyName.intParticipantId, intPartyCode)
        Dim dtmFrom As Date? = Nothing
        Dim dtmTo As Date? = Nothing
        If dtpFrm.Checked Then dtmFrom = dtpFrm.value
        If dtpTo.Checked Then dtmTo = dtpTo.value
        Dim intYear As Long? = 0
        If enumSearchFromDash = Common.Globals.SearchFromDashBoard.MasterDashBoard Then intYear = intMyContractTypeYearly
        lstContractData = ContractCls.Sql_Get_Contract(intType, intParty, dtmFrom, dtmTo, "Search", Nothing, intYear)
        If lstContractData Is Nothing Then lstContractData = New SerializableList(Of ContractData)
        dgvExecutionMethod.DataSource = Nothing
        dgvExecutionMethod.DataSource = lstContractData
        lblCount.Text = "No of Records: " & lstContractData.Count
    End Sub

    Private Sub btnGetCase_Click(sender As Object, e As EventArgs) Handles btnGetCase.Click
        SearchContracts()
    End Sub

    ''' <summary>A lookup hands the work back and closes; otherwise the work opens in frmContracts.</summary>
    Private Sub dgvExecutionMethod_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvExecutionMethod.CellMouseDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        Dim objData As ContractData = CType(dgvExecutionMethod.Rows(e.RowIndex).DataBoundItem, ContractData)
        If BlnIsLookUp Then
            objSelectedBaseData = objData
            Close()
        ElseIf Not GlobalCls.IsOpenContracts Then
            GlobalCls.IsOpenContracts = True
            ContractForm = New frmContracts()
            ContractForm.intContractCode = objData.intContractCode
            ContractForm.objEnumSelectedOperation = Common.Globals.LookUpOperationEnm.Update
            ContractForm.ShowDialog()
            SearchContracts()
        End If
    End Sub
End Class
