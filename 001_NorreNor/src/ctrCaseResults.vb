Imports Common

''' <summary>
''' The results tab of the case screen: the case's results (lstCaseResultData) in a grid, edited in
''' place; a result (its kind, date and notes) is added from the fields above the grid, the current one
''' removed with the delete button.
''' </summary>
Public Class ctrCaseResults
    Inherits UserControl

    Public Property lstCaseResultData As SerializableList(Of CaseResultData)

    Private pnlEntry As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 34, .WrapContents = False}
    Private txtResultType As New ctrTextBox With {.Name = "txtResultType", .Width = 150}
    Private dtpResultDate As New DateTimePicker With {.Name = "dtpResultDate", .Format = DateTimePickerFormat.Short, .Width = 110}
    Private txtResultNote As New ctrTextBox With {.Name = "txtResultNote", .Width = 260}
    Private WithEvents btnAddResult As New Button With {.Name = "btnAddResult", .Text = "إضافة", .Width = 60}
    Private WithEvents btnDeleteResult As New Button With {.Name = "btnDeleteResult", .Text = "حذف", .Width = 60}

    Private dgvData As New DataGridView With {.Name = "dgvResults", .Dock = DockStyle.Fill, .AutoGenerateColumns = False,
        .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False,
        .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill,
        .BackgroundColor = Color.White}

    Public Sub New()
        RightToLeft = RightToLeft.Yes
        dgvData.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "dtmCaseResultDate", .HeaderText = "التاريخ"})
        dgvData.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "strCaseResultType", .HeaderText = "النتيجة"})
        dgvData.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "strCaseResultNote", .HeaderText = "الملاحظات"})
        pnlEntry.Controls.AddRange(New Control() {New Label With {.Text = "النتيجة", .AutoSize = True}, txtResultType, dtpResultDate,
            New Label With {.Text = "الملاحظات", .AutoSize = True}, txtResultNote, btnAddResult, btnDeleteResult})
        Controls.Add(dgvData)
        Controls.Add(pnlEntry)
        Bind(New SerializableList(Of CaseResultData))
    End Sub

    ''' <summary>Shows the list and starts tracking changes from it (the case save writes only the changes).</summary>
    Public Sub Bind(ByVal lstData As SerializableList(Of CaseResultData))
        lstCaseResultData = If(lstData, New SerializableList(Of CaseResultData))
        lstCaseResultData.TrackChanges()
        ShowRows()
    End Sub

    ''' <summary>Empties the tab for a new case.</summary>
    Public Sub InitiateNote(ByVal enmForm As Globals.MajorFourmEnm)
        Bind(New SerializableList(Of CaseResultData))
    End Sub

    Private Sub ShowRows()
        dgvData.DataSource = Nothing
        dgvData.DataSource = New BindingSource(lstCaseResultData, Nothing)
    End Sub

    ''' <summary>Adds the result entered above the grid; its kind is required.</summary>
    Private Sub btnAddResult_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAddResult.Click
        If txtResultType.Text.Trim = "" Then
            MessageShowCls.ShowError(Dalvatra.RequiredField)
            Return
        End If
        lstCaseResultData.Add(New CaseResultData With {.strCaseResultType = txtResultType.Text, .dtmCaseResultDate = dtpResultDate.Value.Date,
            .strCaseResultNote = txtResultNote.Text, .intActive = 1,
            .intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode, .intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode})
        ShowRows()
        txtResultType.Text = ""
        txtResultNote.Text = ""
    End Sub

    Private Sub btnDeleteResult_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDeleteResult.Click
        If dgvData.CurrentRow Is Nothing Then Return
        Dim objResult As CaseResultData = CType(dgvData.CurrentRow.DataBoundItem, CaseResultData)
        lstCaseResultData.RemoveAt(lstCaseResultData.FindIndex(Function(r) r Is objResult))
        ShowRows()
    End Sub
End Class
