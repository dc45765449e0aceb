Imports Common

''' <summary>
''' The results tab of the case screen: the case's results (lstCaseResultData) in a grid.
''' </summary>
Public Class ctrCaseResults
    Inherits UserControl

    Public Property lstCaseResultData As SerializableList(Of CaseResultData)

    Private dgvData As New DataGridView With {.Dock = DockStyle.Fill, .AutoGenerateColumns = False, .ReadOnly = True,
        .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False,
        .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill,
        .BackgroundColor = Color.White}

    Public Sub New()
        RightToLeft = RightToLeft.Yes
        dgvData.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "dtmCaseResultDate", .HeaderText = "التاريخ"})
        dgvData.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "strCaseResultType", .HeaderText = "النتيجة"})
        dgvData.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "strCaseResultNote", .HeaderText = "الملاحظات"})
        Controls.Add(dgvData)
        Bind(New SerializableList(Of CaseResultData))
    End Sub

    ''' <summary>Shows the list and starts tracking changes from it (the case save writes only the changes).</summary>
    Public Sub Bind(ByVal lstData As SerializableList(Of CaseResultData))
        lstCaseResultData = If(lstData, New SerializableList(Of CaseResultData))
        lstCaseResultData.TrackChanges()
        dgvData.DataSource = Nothing
        dgvData.DataSource = lstCaseResultData
    End Sub

    ''' <summary>Empties the tab for a new case.</summary>
    Public Sub InitiateNote(ByVal enmForm As Globals.MajorFourmEnm)
        Bind(New SerializableList(Of CaseResultData))
    End Sub
End Class
