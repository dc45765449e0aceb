Imports Common

''' <summary>
''' The parties of a work (contract) in a grid, for the works screens; the grid shows lstPartyData
''' whenever it is set. A party is chosen through its lookup with its type and side and added; the
''' Delete key removes the party of the current row. Both raise evParty_PartyDataChanged.
''' </summary>
Public Class ctrNoneCaseParties
    Inherits UserControl

    Public Event evParty_PartyDataChanged()

    Private _lstPartyData As SerializableList(Of PartyData)

    Public Property lstOrginalPartyData As SerializableList(Of PartyData)
    Public Property blnSucessOperation As Boolean
    Public Property intContractCode As Long?
    Public Property intCourttype As Long?
    Public Property strCFullName As String

    Private WithEvents dgvParties As New DataGridView With {.Dock = DockStyle.Fill, .AutoGenerateColumns = False, .ReadOnly = True,
        .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False,
        .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill,
        .BackgroundColor = Color.White}
    Friend ctrParty As New ctrUsersLookup With {.Name = "ctrParty", .Lookup = ctrUsersLookup.LookupEnum.Participant, .Width = 260, .Dock = DockStyle.Right}
    Friend cboPartyType As New ctrComboBox With {.Name = "cboPartyType", .LookupType = ctrComboBox.LookupEnum.PartyDefinition, .Width = 180, .Dock = DockStyle.Right}
    Friend cboPartySide As New ctrComboBox With {.Name = "cboPartySide", .LookupType = ctrComboBox.LookupEnum.PartySide, .Width = 120, .Dock = DockStyle.Right}
    Friend WithEvents btnAdd As New Button With {.Name = "btnAdd", .Text = "إضافة", .Width = 70, .Dock = DockStyle.Right}

    Public Sub New()
        RightToLeft = RightToLeft.Yes
        dgvParties.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "strPartyName", .HeaderText = "الطرف"})
        dgvParties.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "strPartyTypeName", .HeaderText = "الصفة"})
        dgvParties.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "strPartySideName", .HeaderText = "الجهة"})
        dgvParties.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "strLawyerName", .HeaderText = "المحامي"})
        Controls.Add(dgvParties)
        Dim pnlAdd As New Panel With {.Dock = DockStyle.Top, .Height = 36}
        pnlAdd.Controls.AddRange(New Control() {btnAdd, cboPartySide, cboPartyType, ctrParty})
        Controls.Add(pnlAdd)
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

    ''' <summary>Fills the type and side lists.</summary>
    Public Sub InitiatePartyControls()
        cboPartyType.Fill()
        cboPartySide.Fill()
    End Sub

    ''' <summary>Shows the work's parties and starts tracking changes from them.</summary>
    Public Sub Bind(ByVal lstData As SerializableList(Of PartyData))
        lstPartyData = If(lstData, New SerializableList(Of PartyData))
        lstPartyData.TrackChanges()
        lstOrginalPartyData = lstPartyData.objDeepClone()
    End Sub

    ''' <summary>Adds the chosen party with its type (the templates sort the parties by it) and side.</summary>
    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        If Not ctrParty.intParticipantId.HasValue OrElse Not cboPartyType.SelectedValue > 0 Then
            MessageShowCls.ShowInfo(Dalvatra.RequiredField)
            Exit Sub
        End If
        Dim objParty As New PartyData With {.intPartyCode = ctrParty.intParticipantId, .strPartyName = ctrParty.txtUserFullName.Text,
            .strAddress = ctrParty.strParticipantAddress, .strMainTel = ctrParty.strParticipantMobile,
            .strSocial_Party = ctrParty.strNationalID, .intContractCode = intContractCode,
            .intPartyTypeCode = cboPartyType.SelectedValue, .strPartyTypeName = cboPartyType.SelectedText,
            .intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode}
        If cboPartySide.SelectedValue > 0 Then
            objParty.intPartySide = cboPartySide.SelectedValue
            objParty.strPartySideName = cboPartySide.SelectedText
        End If
        lstPartyData.Add(objParty)
        lstPartyData = lstPartyData
        RaiseEvent evParty_PartyDataChanged()
    End Sub

    Private Sub dgvParties_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles dgvParties.KeyDown
        If e.KeyCode <> Keys.Delete OrElse dgvParties.CurrentRow Is Nothing Then Return
        e.Handled = True
        Dim objParty As PartyData = CType(dgvParties.CurrentRow.DataBoundItem, PartyData)
        ' Parties never match by key, so the row's party is found by reference.
        lstPartyData.RemoveAt(lstPartyData.FindIndex(Function(p) p Is objParty))
        lstPartyData = lstPartyData
        RaiseEvent evParty_PartyDataChanged()
    End Sub
End Class
