Imports Common

''' <summary>
''' The parties tab of the case screen: the case's parties (lstPartyData, tracked from Bind so that
''' DAL.CaseService.SaveCase writes only the changes) in a grid. A party is chosen through the
''' participant lookup, given its type (of the case's court type) and side, and added; the Delete
''' button or key removes the party of the current row. Each change raises evParty_PartyDataChanged.
''' </summary>
Public Class ctrCaseParties
    Inherits UserControl

    Public Event evParty_PartyDataChanged()

    Public Property lstPartyData As SerializableList(Of PartyData)
    Public Property intCaseCode As Long?
    Public Property strCFullName As String
    ''' <summary>The court type of the case, set by InitiatePartyControls.</summary>
    Public Property intCourtTypeCode As Long?

    ''' <summary>The participant the lookup handed back last.</summary>
    Private objSelectedParty As ParticipantData

    Private pnlEntry As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 34, .WrapContents = False}
    Private txtPartyName As New ctrTextBox With {.Name = "txtPartyName", .ReadOnly = True, .Width = 180}
    Private WithEvents CtrScreenOpener1 As New ctrScreenOpener With {.Name = "CtrScreenOpener1", .Size = New Size(28, 22)}
    Private cboPartyType As New ctrComboBox With {.Name = "cboPartyType", .LookupType = ctrComboBox.LookupEnum.PartyType, .Width = 150}
    Private cboPartySide As New ctrComboBox With {.Name = "cboPartySide", .LookupType = ctrComboBox.LookupEnum.PartySide, .Width = 110}
    Private WithEvents btnAddParty As New Button With {.Name = "btnAddParty", .Text = "إضافة", .Width = 60}
    Private WithEvents btnDeleteParty As New Button With {.Name = "btnDeleteParty", .Text = "حذف", .Width = 60}

    Private WithEvents dgvParties As New DataGridView With {.Name = "dgvParties", .Dock = DockStyle.Fill, .AutoGenerateColumns = False,
        .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False,
        .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill,
        .BackgroundColor = Color.White}

    Public Sub New()
        RightToLeft = RightToLeft.Yes
        dgvParties.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "strPartyName", .HeaderText = "الطرف", .ReadOnly = True})
        dgvParties.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "strPartyTypeName", .HeaderText = "الصفة", .ReadOnly = True})
        dgvParties.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "strPartySideName", .HeaderText = "الجهة", .ReadOnly = True})
        dgvParties.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "strLawyerName", .HeaderText = "المحامي", .ReadOnly = True})
        pnlEntry.Controls.AddRange(New Control() {New Label With {.Text = "الطرف", .AutoSize = True}, txtPartyName, CtrScreenOpener1,
            New Label With {.Text = "الصفة", .AutoSize = True}, cboPartyType, New Label With {.Text = "الجهة", .AutoSize = True}, cboPartySide,
            btnAddParty, btnDeleteParty})
        Controls.Add(dgvParties)
        Controls.Add(pnlEntry)
        Bind(New SerializableList(Of PartyData))
    End Sub

    ''' <summary>Shows the case's parties and starts tracking changes from them.</summary>
    Public Sub Bind(ByVal lstData As SerializableList(Of PartyData))
        lstPartyData = If(lstData, New SerializableList(Of PartyData))
        lstPartyData.TrackChanges()
        FillExecutionMethod(lstPartyData)
    End Sub

    ''' <summary>Keeps the court type the parties are chosen for and lists its party types and the sides; the parties stay as they are.</summary>
    Public Sub InitiatePartyControls(ByVal intCourtType As Long?, ByVal enmForm As Globals.MajorFourmEnm)
        intCourtTypeCode = intCourtType
        cboPartyType.intCourtType = intCourtType
        cboPartyType.Fill()
        cboPartySide.Fill()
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
        btnDeleteParty_Click(sender, e)
    End Sub

    Private Sub btnDeleteParty_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDeleteParty.Click
        If dgvParties.CurrentRow Is Nothing Then Return
        DeleteExecutedMethod(CType(dgvParties.CurrentRow.DataBoundItem, PartyData))
        FillExecutionMethod(lstPartyData)
        RaiseEvent evParty_PartyDataChanged()
    End Sub

    Private Sub CtrScreenOpener1_btnOpenFrom(ByVal sender As Object, ByVal e As EventArgs) Handles CtrScreenOpener1.btnOpenFrom
        ' The lookup is told the case it chooses for (as ctrUsersLookup tells it its record).
        CtrScreenOpener1.intRelatedCode = If(intCaseCode, 0)
        CtrScreenOpener1.intRelatedCategory = Globals.RelatedCategory.Case
        CtrScreenOpener1.ScreenLookupType = ctrScreenOpener.LookupEnum.Participant
    End Sub

    ''' <summary>The participant chosen in the lookup is the party to add.</summary>
    Private Sub CtrScreenOpener1_ShowDailogClosed(ByVal iLookupEnum As ctrScreenOpener.LookupEnum, ByVal ObjSendBaseData As BaseData, ByVal objlstData As Object) Handles CtrScreenOpener1.ShowDailogClosed
        If TypeOf ObjSendBaseData Is ParticipantData Then
            objSelectedParty = CType(ObjSendBaseData, ParticipantData)
            txtPartyName.Text = objSelectedParty.strFullName
        End If
    End Sub

    ''' <summary>Adds the chosen participant with its type and side; each is required, and a party is on the case once.</summary>
    Private Sub btnAddParty_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAddParty.Click
        If objSelectedParty Is Nothing OrElse cboPartyType.SelectedValue Is Nothing OrElse cboPartyType.SelectedValue = -1 OrElse
           cboPartySide.SelectedValue Is Nothing OrElse cboPartySide.SelectedValue = -1 Then
            MessageShowCls.ShowError(Dalvatra.RequiredField)
            Return
        End If
        If lstPartyData.Exists(Function(p) p.intPartyCode = objSelectedParty.intParticipantCode) Then
            MessageShowCls.ShowError(Dalvatra.Exists)
            Return
        End If
        AddExecutionMethod(New PartyData With {.intPartyCode = objSelectedParty.intParticipantCode, .strPartyName = objSelectedParty.strFullName,
            .intPartyTypeCode = CLng(cboPartyType.SelectedValue), .strPartyTypeName = cboPartyType.SelectedText,
            .intPartySide = CLng(cboPartySide.SelectedValue), .strPartySideName = cboPartySide.SelectedText,
            .intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode, .intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode})
        FillExecutionMethod(lstPartyData)
        objSelectedParty = Nothing
        txtPartyName.Text = ""
        RaiseEvent evParty_PartyDataChanged()
    End Sub
End Class
