Imports Common

''' <summary>
''' The notes tab of the case screen: the case's notes (lstNoteData) in a grid, edited in place; a note
''' (its type and text) is added from the fields above the grid, the current one removed with Delete.
''' </summary>
Public Class ctrNotes
    Inherits UserControl

    Public Property lstNoteData As SerializableList(Of NoteData)

    Private pnlEntry As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 34, .WrapContents = False}
    Private txtNoteType As New ctrTextBox With {.Name = "txtNoteType", .Width = 120}
    Private txtNote As New ctrTextBox With {.Name = "txtNote", .Width = 320}
    Private WithEvents btnAddNote As New Button With {.Name = "btnAddNote", .Text = "إضافة", .Width = 60}
    Private WithEvents btnDeleteNote As New Button With {.Name = "btnDeleteNote", .Text = "حذف", .Width = 60}

    Private dgvData As New DataGridView With {.Dock = DockStyle.Fill, .AutoGenerateColumns = False,
        .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False,
        .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill,
        .BackgroundColor = Color.White}

    Public Sub New()
        RightToLeft = RightToLeft.Yes
        dgvData.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "strNoteType", .HeaderText = "النوع"})
        dgvData.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "strNote", .HeaderText = "الملاحظة"})
        pnlEntry.Controls.AddRange(New Control() {New Label With {.Text = "النوع", .AutoSize = True}, txtNoteType,
            New Label With {.Text = "الملاحظة", .AutoSize = True}, txtNote, btnAddNote, btnDeleteNote})
        Controls.Add(dgvData)
        Controls.Add(pnlEntry)
        Bind(New SerializableList(Of NoteData))
    End Sub

    ''' <summary>Adds the note typed above the grid; its text is required.</summary>
    Private Sub btnAddNote_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAddNote.Click
        If txtNote.Text.Trim = "" Then
            MessageShowCls.ShowError(Dalvatra.RequiredField)
            Return
        End If
        lstNoteData.Add(New NoteData With {.strNoteType = txtNoteType.Text, .strNote = txtNote.Text, .intActive = 1,
            .intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode, .intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode})
        ShowRows()
        txtNoteType.Text = ""
        txtNote.Text = ""
    End Sub

    Private Sub btnDeleteNote_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDeleteNote.Click
        If dgvData.CurrentRow Is Nothing Then Return
        Dim objNote As NoteData = CType(dgvData.CurrentRow.DataBoundItem, NoteData)
        lstNoteData.RemoveAt(lstNoteData.FindIndex(Function(n) n Is objNote))
        ShowRows()
    End Sub

    Private Sub ShowRows()
        dgvData.DataSource = Nothing
        dgvData.DataSource = New BindingSource(lstNoteData, Nothing)
    End Sub

    ''' <summary>Shows the list and starts tracking changes from it (the case save writes only the changes).</summary>
    Public Sub Bind(ByVal lstData As SerializableList(Of NoteData))
        lstNoteData = If(lstData, New SerializableList(Of NoteData))
        lstNoteData.TrackChanges()
        ShowRows()
    End Sub

    ''' <summary>Empties the tab for a new case.</summary>
    Public Sub InitiateNote(ByVal enmForm As Globals.MajorFourmEnm)
        Bind(New SerializableList(Of NoteData))
    End Sub
End Class
