Imports Common

''' <summary>
''' The parties of a work (contract) in a grid, for the works screens; the grid shows lstPartyData
''' whenever it is set.
''' </summary>
Public Class ctrNoneCaseParties
    Inherits UserControl

    Private _lstPartyData As SerializableList(Of PartyData)

    Public Property lstOrginalPartyData As SerializableList(Of PartyData)
    Public Property blnSucessOperation As Boolean
    Public Property intContractCode As Long?
    Public Property intCourttype As Long?
    Public Property strCFullName As String

    Private dgvParties As New DataGridView With {.Dock = DockStyle.Fill, .AutoGenerateColumns = False, .ReadOnly = True,
        .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False,
        .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill,
        .BackgroundColor = Color.White}

    Public Sub New()
        RightToLeft = RightToLeft.Yes
        dgvParties.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "strPartyName", .HeaderText = "الطرف"})
        dgvParties.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "strPartyTypeName", .HeaderText = "الصفة"})
        dgvParties.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "strLawyerName", .HeaderText = "المحامي"})
        Controls.Add(dgvParties)
        lstPartyData = New SerializableList(Of PartyData)
    End Sub

    Public Property lstPartyData As SerializableList(Of PartyData)
        Get
            Return _lstPartyData
        End Get
        Set(ByVal value As SerializableList(Of PartyData))
            _lstPartyData = value
            dgvParties.DataSource = Nothing
            dgvParties.DataSource = _lstPartyData
        End Set
    End Property
End Class
