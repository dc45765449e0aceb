Imports Common

''' <summary>
''' The parties tab of the case screen: the case's parties (lstPartyData, tracked from Bind so that
''' DAL.CaseService.SaveCase writes only the changes) in a grid. The Delete key removes the party
''' of the current row and raises evParty_PartyDataChanged.
''' </summary>
Public Class ctrCaseParties
    Inherits UserControl

    Public Event evParty_PartyDataChanged()

    Public Property lstPartyData As SerializableList(Of PartyData)
    Public Property intCaseCode As Long?
    Public Property strCFullName As String
    ''' <summary>The court type of the case, set by InitiatePartyControls.</summary>
    Public Property intCourtTypeCode As Long?

    Private WithEvents dgvParties As New DataGridView With {.Dock = DockStyle.Fill, .AutoGenerateColumns = False,
        .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False,
        .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill,
        .BackgroundColor = Color.White}

    Public Sub New()
        RightToLeft = RightToLeft.Yes
        dgvParties.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "strPartyName", .HeaderText = "الطرف", .ReadOnly = True})
        dgvParties.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "strPartyTypeName", .HeaderText = "الصفة", .ReadOnly = True})
        dgvParties.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "strPartySideName", .HeaderText = "الجهة", .ReadOnly = True})
        dgvParties.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "strLawyerName", .HeaderText = "المحامي", .ReadOnly = True})
        Controls.Add(dgvParties)
        Bind(New SerializableList(Of PartyData))
    End Sub

    ''' <summary>Shows the case's parties and starts tracking changes from them.</summary>
    Public Sub Bind(ByVal lstData As SerializableList(Of PartyData))
        lstPartyData = If(lstData, New SerializableList(Of PartyData))
        lstPartyData.TrackChanges()
        FillExecutionMethod(lstPartyData)
    End Sub

    ''' <summary>Keeps the court type the parties are chosen for; the parties stay as they are.</summary>
    Public Sub InitiatePartyControls(ByVal intCourtType As Long?, ByVal enmForm As Globals.MajorFourmEnm)
        intCourtTypeCode = intCourtType
    End Sub

    Public Sub AddExecutionMethod(ByVal objParty As PartyData)
        objParty.intCaseCode = intCaseCode
        lstPartyData.Add(objParty)
    End Sub

    ''' <summary>Removes that very party (found by reference, not by key).</summary>
    Public Sub DeleteExecutedMethod(ByVal objParty As PartyData)
        Dim intIndex As Integer = lstPartyData.FindIndex(Function(p) p Is objParty)
        If intIndex >= 0 Then lstPartyData.RemoveAt(intIndex)
    End Sub

    ''' <summary>Shows lstPartyData again after the caller has added or removed parties.</summary>
    Public Sub FillExecutionMethod(ByVal lstData As SerializableList(Of PartyData))
        dgvParties.DataSource = Nothing
        dgvParties.DataSource = New BindingSource(lstPartyData, Nothing)
    End Sub

    Private Sub dgvParties_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles dgvParties.KeyDown
        If e.KeyCode <> Keys.Delete OrElse dgvParties.CurrentRow Is Nothing Then Return
        e.Handled = True
        DeleteExecutedMethod(CType(dgvParties.CurrentRow.DataBoundItem, PartyData))
        FillExecutionMethod(lstPartyData)
        RaiseEvent evParty_PartyDataChanged()
    End Sub
End Class
