' Hosts a party-transfer panel with two grids: a parent grid of available parties and a child grid
' of inherited parties. Bind takes deep clones of both incoming lists so Reset and Cancel can
' restore them. Add copies checked parent rows into the child list, stamped with the chosen party
' type. Remove drops checked child rows. Save and Cancel both raise evSaved_SelectedParty, with
' Cancel first restoring the child list from its clone.
Imports System
Imports Syncfusion.WinForms.DataGrid
Imports DAL
Imports Common

Public Class UC_PartyTransfer

    ''' <summary>
    ''' Once GetSelectedRows has run, this refers to the same list object as lstInheritsData, so
    ''' changes made through it change the child list.
    ''' </summary>
    Private lstSelectedRows As SerializableList(Of PartyData)
    Private _lstOrginalChild As SerializableList(Of PartyData)
    Private _lstParnetData As SerializableList(Of PartyData)
    Private _lstInheritsData As SerializableList(Of PartyData)
    Private _courtType As System.Nullable(Of Long)
    Private _strMyParentName As String = ""
    Private _strMyChildName As String = ""

    Public Event evSaved_SelectedParty()

    ''' <summary>
    ''' The setter also writes the value to Label1, so assigning it updates the visible caption.
    ''' </summary>
    Public Property strMyParentName() As String
        Get
            Return _strMyParentName
        End Get
        Set(Value As String)
            _strMyParentName = Value
            Label1.Text = Value

        End Set
    End Property
    ''' <summary>
    ''' The setter also writes the value to Label3.
    ''' </summary>
    Public Property strMyChildName() As String
        Get
            Return _strMyChildName
        End Get
        Set(Value As String)
            _strMyChildName = Value
            Label3.Text = Value

        End Set
    End Property
    ''' <summary>
    ''' Passed to cboPartyType in InitiatePartyTrans, so it must be set before that call to affect
    ''' the combo's contents.
    ''' </summary>
    Public Property ChildcourtType() As System.Nullable(Of Long)
        Get
            Return _courtType
        End Get
        Set(Value As System.Nullable(Of Long))
            _courtType = Value
        End Set
    End Property

    Public Property lstOrginalChild() As SerializableList(Of PartyData)
        Get
            Return _lstOrginalChild
        End Get
        Set(Value As SerializableList(Of PartyData))
            _lstOrginalChild = Value
        End Set
    End Property
    Public Property lstOrginalParentData() As SerializableList(Of PartyData)
        Get
            Return _lstParnetData
        End Get
        Set(Value As SerializableList(Of PartyData))
            _lstParnetData = Value
        End Set
    End Property

    Public Property lstInheritsData() As SerializableList(Of PartyData)
        Get
            Return _lstInheritsData
        End Get
        Set(Value As SerializableList(Of PartyData))
            _lstInheritsData = Value
        End Set
    End Property

    ''' <summary>
    ''' A Nothing argument becomes an empty list, so both grids always get a data source. Any
    ''' exception is caught and discarded, leaving the control as it was at the failing step.
    ''' </summary>
    Public Sub Bind(ByVal lstdataParent As SerializableList(Of PartyData), ByVal lstInhirts As SerializableList(Of PartyData))
        Try
            If lstdataParent Is Nothing Then
                lstdataParent = New SerializableList(Of PartyData)
            End If
            If lstInhirts Is Nothing Then
                lstInhirts = New SerializableList(Of PartyData)
            End If
            ' Only lstSelectedRows keeps the empty list created here. It lets btnRest_Click call
            ' Clear before anything has been added.
            Me.lstOrginalParentData = New SerializableList(Of PartyData)
            Me.lstOrginalChild = New SerializableList(Of PartyData)
            Me.lstInheritsData = New SerializableList(Of PartyData)
            Me.lstSelectedRows = New SerializableList(Of PartyData)

            dgvParent.AutoGenerateColumns = False
            lstOrginalParentData = lstdataParent.objDeepClone()
            lstOrginalChild = lstInhirts.objDeepClone()
            ' lstInheritsData is a separate clone of the incoming list and is the list bound to
            ' dgvChild.
            lstInheritsData = lstInhirts.objDeepClone()
            ' The parent grid is bound to the caller's own list rather than a clone, so checkbox
            ' edits change the caller's objects. lstOrginalParentData stays untouched for reset.
            dgvParent.DataSource = lstdataParent
            dgvChild.DataSource = lstInheritsData
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Sets checkbox border colours on both grids, then loads the party-type combo for the current
    ''' court type. It fills the side combo with four fixed entries at indexes 0 to 3, clearing it
    ''' first so repeat calls don't duplicate them.
    ''' </summary>
    Public Sub InitiatePartyTrans()
        dgvParent.Style.CheckBoxStyle.CheckedBorderColor = Color.DarkViolet
        dgvParent.Style.CheckBoxStyle.UncheckedBorderColor = Color.Red

        dgvChild.Style.CheckBoxStyle.CheckedBorderColor = Color.DarkViolet
        dgvChild.Style.CheckBoxStyle.UncheckedBorderColor = Color.Red
        cboPartyType.intCourtType = ChildcourtType
        cboPartyType.LookupType = ctrComboBox.LookupEnum.PartyType
        cboPartyType.Fill()
        cboPartySide.Items.Clear()
        cboPartySide.Items.Insert(0, "خصم")
        cboPartySide.Items.Insert(1, "موكل")
        cboPartySide.Items.Insert(2, "آخرين")
        cboPartySide.Items.Insert(3, "---")

    End Sub
    ''' <summary>
    ''' Passing True disables both combos and hides the save/cancel bar. Passing False restores
    ''' them.
    ''' </summary>
    Private Sub EnableDisableFormObjects(iblnBool As Boolean)

        cboPartyType.Enabled = Not (iblnBool)
        cboPartySide.Enabled = Not (iblnBool)
        CtrSaveCancle1.Visible = Not (iblnBool)

    End Sub
    ''' <summary>
    ''' Returns the items of lstToCompare whose party code is absent from lstToCompare_With,
    ''' matching by code and not by reference. For example, codes {1,2,3} compared with {2} give
    ''' {1,3}. An empty second list returns every item of the first.
    ''' </summary>
    Private Function CompareBetweenTLIST(ByVal lstToCompare As SerializableList(Of PartyData), ByVal lstToCompare_With As SerializableList(Of PartyData)) As SerializableList(Of PartyData)
        Dim obj As PartyData
        Dim dicData As New Dictionary(Of Integer, Boolean)
        For Each obj In lstToCompare_With
            dicData(CInt(obj.intPartyCode)) = True
        Next
        Dim lstRecords As New SerializableList(Of PartyData)
        For Each obj In lstToCompare
            If Not dicData.ContainsKey(CInt(obj.intPartyCode)) Then
                lstRecords.Add(obj)
            End If
        Next
        Return lstRecords
    End Function
    ''' <summary>
    ''' Both branches alias the child list, so the result is always that same list, modified in
    ''' place.
    ''' </summary>
    Public Function GetSelectedRows(ByVal dg As SfDataGrid, ByVal opr As String) As SerializableList(Of PartyData)
        If opr = "Add" Then
            lstSelectedRows = lstInheritsData
        Else
            lstSelectedRows = lstInheritsData
        End If

        Dim obj As PartyData
        ' Codes already in the child list, so Add skips a party that is already present.
        Dim dicData As New Dictionary(Of Integer, Boolean)
        For Each obj In lstSelectedRows
            dicData(CInt(obj.intPartyCode)) = True
        Next

        Dim lstData As Object = dg.View.Records
        Dim lstPartday As New SerializableList(Of PartyData)
        Dim objnew As PartyData
        For Each record As Syncfusion.Data.RecordEntry In lstData
            Dim partyrecord As PartyData = TryCast(record.Data, PartyData)
            If partyrecord IsNot Nothing Then
                If opr = "Add" Then
                    If partyrecord.intSelectedRow = True Then
                        If Not dicData.ContainsKey(CInt(partyrecord.intPartyCode)) Then
                            ' Adds a clone, so later edits to the child row don't reach the parent
                            ' grid's object. The type fields come from the current cboPartyType
                            ' selection.
                            objnew = CType(partyrecord.objClone, PartyData)
                            objnew.intPartyTypeCode = CType(cboPartyType.SelectedValue, System.Nullable(Of Long))
                            objnew.strPartyTypeName = cboPartyType.SelectedText
                            lstSelectedRows.Add(objnew)
                        End If
                    End If
                Else
                    If partyrecord.intSelectedRow = True Then
                        ' Removal is by object identity. This works because dgvChild's records are
                        ' the objects in lstInheritsData itself.
                        lstSelectedRows.RemoveAll(Function(p) p Is partyrecord)
                    End If
                End If
            End If
        Next
        Return lstSelectedRows
    End Function

    Private Sub btnAddSelected_Click(sender As Object, e As EventArgs) Handles btnAddSelected.Click

        Try
            ' Unbinding first makes the grid rebuild its view from the modified list when it is
            ' bound again.
            Me.dgvChild.DataSource = Nothing
            lstInheritsData = GetSelectedRows(dgvParent, "Add")
            Me.dgvChild.DataSource = lstInheritsData
        Catch ex As Exception
        End Try
    End Sub

    Private Sub sfDataGrid1_CellCheckBoxClick(ByVal sender As Object, ByVal e As Syncfusion.WinForms.DataGrid.Events.CellCheckBoxClickEventArgs) Handles dgvParent.CellCheckBoxClick, dgvChild.CellCheckBoxClick
        ' Clicks on the ClosedStatus column are cancelled, so that checkbox can't be changed by
        ' the user.
        If e.Column.MappingName = "ClosedStatus" Then
            e.Cancel = True
        End If
        ' Row index 0 acts as a select-all: every record in the clicked grid takes the new state.
        ' If the sender isn't an SfDataGrid, the parent grid is used.
        If e.RowIndex = 0 Then
            Dim grid As SfDataGrid = If(TryCast(sender, SfDataGrid), dgvParent)
            For Each record As Syncfusion.Data.RecordEntry In grid.View.Records
                Dim record_ As Common.PartyData = TryCast(record.Data, Common.PartyData)
                record_.intSelectedRow = (e.NewValue = CheckState.Checked)
            Next
        Else
            ' Other rows update only the intSelectedRow flag, which GetSelectedRows reads.
            If e.Column.MappingName = "intSelectedRow" Then
                Dim record_ As Common.PartyData = TryCast(e.Record, Common.PartyData)
                record_.intSelectedRow = (e.NewValue = CheckState.Checked)
            End If
        End If
    End Sub

    Private Sub btnRemoveParty_Click(sender As Object, e As EventArgs) Handles btnRemoveParty.Click
        Try
            ' Rows are removed only if the user answers Yes. The grid is then unbound and rebound
            ' so it shows the shortened list.
            If MessageShowCls.ShowDialog(Dalvatra.DataselectedWillBeDeleted, "") = DialogResult.Yes Then
                Dim lstRowsToBeDeleted As New SerializableList(Of PartyData)
                lstInheritsData = GetSelectedRows(dgvChild, "Delete")
                Me.dgvChild.DataSource = Nothing
                Me.dgvChild.DataSource = lstInheritsData
                dgvChild.Refresh()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CtrSaveCancle1_btnSaveClick(sender As Object, e As EventArgs) Handles CtrSaveCancle1.btnSaveClick
        ' The event carries no data, so handlers read lstInheritsData for the result.
        MessageShowCls.ShowStandard_Messeges(Dalvatra.SaveSucessfully, frmAlertSide.StatusEnum.Success)
        RaiseEvent evSaved_SelectedParty()
    End Sub

    Private Sub CtrSaveCancle1_btnCancelClick(sender As Object, e As EventArgs) Handles CtrSaveCancle1.btnCancelClick
        ' Restores the child list before the event is raised, so listeners see the original
        ' parties. The grid is not rebound here.
        lstInheritsData = lstOrginalChild.objDeepClone
        RaiseEvent evSaved_SelectedParty()
    End Sub

    Private Sub btnRest_Click(sender As Object, e As EventArgs) Handles btnRest.Click
        Try
            dgvChild.DataSource = Nothing
            ' Both grids are rebound to fresh clones, so the stored originals remain reusable for
            ' later resets.
            lstInheritsData = lstOrginalChild.objDeepClone
            dgvChild.DataSource = lstInheritsData
            dgvParent.DataSource = Nothing
            dgvParent.DataSource = lstOrginalParentData.objDeepClone
            lstSelectedRows.Clear()
            MessageShowCls.ShowStandard_Messeges(Dalvatra.SaveSucessfully, frmAlertSide.StatusEnum.Success)
        Catch ex As Exception
        End Try
    End Sub
End Class
