Imports Common
Imports DAL

''' <summary>
''' The works tab of the case screen: the works (contracts) of the case in a grid. Double-clicking a
''' work loads its parties into lstSelectedPartyData and raises evWork_SelectedParty, so the case
''' can take them over.
''' </summary>
Public Class ctrCaseWork
    Inherits UserControl

    Public Event evWork_SelectedParty()

    Public Property lstContractData As SerializableList(Of ContractData)
    ''' <summary>The case rows the screen shows (set by the case screen).</summary>
    Public Property lstCase_Sended As SerializableList(Of CaseData)
    ''' <summary>The parties of the case as they stand.</summary>
    Public Property lstCasePartyData As SerializableList(Of PartyData)
    ''' <summary>The parties of the work picked last.</summary>
    Public Property lstSelectedPartyData As SerializableList(Of PartyData)

    Private WithEvents dgvWork As New DataGridView With {.Dock = DockStyle.Fill, .AutoGenerateColumns = False, .ReadOnly = True,
        .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False,
        .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill,
        .BackgroundColor = Color.White}

    Public Sub New()
        RightToLeft = RightToLeft.Yes
        dgvWork.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "strContractName", .HeaderText = "العمل"})
        dgvWork.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "strContractType", .HeaderText = "النوع"})
        dgvWork.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "dtmContractDate", .HeaderText = "التاريخ"})
        Controls.Add(dgvWork)
        Bind(New SerializableList(Of ContractData))
    End Sub

    Public Sub Bind(ByVal lstData As SerializableList(Of ContractData))
        lstContractData = If(lstData, New SerializableList(Of ContractData))
        dgvWork.DataSource = Nothing
        dgvWork.DataSource = lstContractData
    End Sub

    ''' <summary>Empties the tab for a new case.</summary>
    Public Sub InitiateCaseWork(ByVal enmForm As Globals.MajorFourmEnm)
        lstSelectedPartyData = Nothing
        Bind(New SerializableList(Of ContractData))
    End Sub

    Private Sub dgvWork_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgvWork.CellDoubleClick
        If e.RowIndex < 0 Then Return
        Dim objWork As ContractData = CType(dgvWork.Rows(e.RowIndex).DataBoundItem, ContractData)
        lstSelectedPartyData = ContractCls.GetPartyByContractCode(objWork.intContractCode)
        RaiseEvent evWork_SelectedParty()
    End Sub
End Class
