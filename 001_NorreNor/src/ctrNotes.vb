Imports Common

''' <summary>
''' The notes tab of the case screen: the case's notes (lstNoteData) in a grid.
''' </summary>
Public Class ctrNotes
    Inherits UserControl

    Public Property lstNoteData As SerializableList(Of NoteData)

    Private dgvData As New DataGridView With {.Dock = DockStyle.Fill, .AutoGenerateColumns = False, .ReadOnly = True,
        .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False,
        .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill,
        .BackgroundColor = Color.White}

    Public Sub New()
        RightToLeft = RightToLeft.Yes
        dgvData.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "strNoteType", .HeaderText = "النوع"})
        dgvData.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "strNote", .HeaderText = "الملاحظة"})
        Controls.Add(dgvData)
        Bind(New SerializableList(Of NoteData))
    End Sub

    ''' <summary>Shows the list and starts tracking changes from it (the case save writes only the changes).</summary>
    Public Sub Bind(ByVal lstData As SerializableList(Of NoteData))
        lstNoteData = If(lstData, New SerializableList(Of NoteData))
        lstNoteData.TrackChanges()
        dgvData.DataSource = Nothing
        dgvData.DataSource = lstNoteData
    End Sub

    ''' <summary>Empties the tab for a new case.</summary>
    Public Sub InitiateNote(ByVal enmForm As Globals.MajorFourmEnm)
        Bind(New SerializableList(Of NoteData))
    End Sub
End Class
