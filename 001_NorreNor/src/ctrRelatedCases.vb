Imports Common

''' <summary>
''' The related cases tab of the case screen: the cases linked to this one (lstRelatedCaseData) in a grid,
''' in their order in the group; a case's order is edited in place (the case save writes it).
''' </summary>
Public Class ctrRelatedCases
    Inherits UserControl

    Public Property lstRelatedCaseData As SerializableList(Of CaseData)

    Private dgvData As New DataGridView With {.Dock = DockStyle.Fill, .AutoGenerateColumns = False, .Name = "dgvRelatedCases",
        .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False,
        .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill,
        .BackgroundColor = Color.White}

    Public Sub New()
        RightToLeft = RightToLeft.Yes
        dgvData.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "intCaseSerialOrder", .HeaderText = "الترتيب"})
        dgvData.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "strCaseName", .HeaderText = "القضية", .ReadOnly = True})
        dgvData.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "strCaseTypeName", .HeaderText = "النوع", .ReadOnly = True})
        dgvData.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "strCaseStatusName", .HeaderText = "الحالة", .ReadOnly = True})
        Controls.Add(dgvData)
        Bind(New SerializableList(Of CaseData))
    End Sub

    ''' <summary>Shows the list and starts tracking changes from it (the case save writes only the changes).</summary>
    Public Sub Bind(ByVal lstData As SerializableList(Of CaseData))
        lstRelatedCaseData = If(lstData, New SerializableList(Of CaseData))
        lstRelatedCaseData.TrackChanges()
        dgvData.DataSource = Nothing
        dgvData.DataSource = lstRelatedCaseData
    End Sub

    ''' <summary>Empties the tab for a new case.</summary>
    Public Sub InitiateRelatedCases(ByVal enmForm As Globals.MajorFourmEnm)
        Bind(New SerializableList(Of CaseData))
    End Sub
End Class
