Imports Common

''' <summary>
''' The custom fields tab of the case screen: one row per field the case type defines
''' (lst_Custom_Build_Data), its value editable. Edits go into lstCase_CustomField_Data, which is
''' tracked from Bind so that the case save writes only the changes.
''' </summary>
Public Class ctrCustomField
    Inherits UserControl

    Public Property intCaseCode As Long?
    Public Property intCaseTypeCode As Long?
    Public Property blnSucessOperation As Boolean
    Public Property lstCase_CustomField_Data As SerializableList(Of Case_CustomField_Data)
    Public Property lstOrginalCase_CustomField_Data As SerializableList(Of Case_CustomField_Data)
    Public Property lst_Custom_Build_Data As SerializableList(Of CaseType_CustomField_Data)

    Private lblCaseType As New Label With {.Dock = DockStyle.Top, .Height = 22, .Text = "---"}
    Private WithEvents dgvFields As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False,
        .AllowUserToDeleteRows = False, .RowHeadersVisible = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill,
        .BackgroundColor = Color.White}

    Public Sub New()
        RightToLeft = RightToLeft.Yes
        dgvFields.Columns.Add(New DataGridViewTextBoxColumn With {.HeaderText = "الحقل", .ReadOnly = True})
        dgvFields.Columns.Add(New DataGridViewTextBoxColumn With {.HeaderText = "القيمة"})
        Controls.Add(dgvFields)
        Controls.Add(lblCaseType)
        Bind(Nothing, Nothing)
    End Sub

    ''' <summary>The name of the case type the fields belong to.</summary>
    Public Property strCustomField_CTYPE_Name As String
        Get
            Return lblCaseType.Text
        End Get
        Set(ByVal value As String)
            lblCaseType.Text = value
        End Set
    End Property

    ''' <summary>Shows the case's values (lstValues) of the fields its type defines (lstFields).</summary>
    Public Sub Bind(ByVal lstValues As SerializableList(Of Case_CustomField_Data), ByVal lstFields As SerializableList(Of CaseType_CustomField_Data))
        blnSucessOperation = False
        lstCase_CustomField_Data = If(lstValues, New SerializableList(Of Case_CustomField_Data))
        lstCase_CustomField_Data.TrackChanges()
        lstOrginalCase_CustomField_Data = lstCase_CustomField_Data.objDeepClone()
        lst_Custom_Build_Data = If(lstFields, New SerializableList(Of CaseType_CustomField_Data))
        dgvFields.Rows.Clear()
        For Each objField As CaseType_CustomField_Data In lst_Custom_Build_Data
            Dim objValue As Case_CustomField_Data = FindValue(objField)
            Dim intRow As Integer = dgvFields.Rows.Add(objField.strTheName, If(objValue Is Nothing, "", objValue.strTheValue))
            dgvFields.Rows(intRow).Tag = objField
        Next
    End Sub

    ''' <summary>Empties the tab for a new case.</summary>
    Public Sub InitiateCustomFields(ByVal enmForm As Globals.MajorFourmEnm)
        intCaseCode = Nothing
        intCaseTypeCode = Nothing
        strCustomField_CTYPE_Name = "---"
        Bind(Nothing, Nothing)
    End Sub

    Private Function FindValue(ByVal objField As CaseType_CustomField_Data) As Case_CustomField_Data
        Return lstCase_CustomField_Data.Find(Function(v) Object.Equals(v.intTheCode, objField.intTheCode))
    End Function

    Private Sub dgvFields_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgvFields.CellValueChanged
        If e.RowIndex < 0 OrElse e.ColumnIndex <> 1 Then Return
        Dim objField As CaseType_CustomField_Data = CType(dgvFields.Rows(e.RowIndex).Tag, CaseType_CustomField_Data)
        If objField Is Nothing Then Return
        Dim objValue As Case_CustomField_Data = FindValue(objField)
        If objValue Is Nothing Then
            objValue = New Case_CustomField_Data With {.intTheCode = objField.intTheCode, .strTheName = objField.strTheName,
                                                      .intCaseTypeCode = intCaseTypeCode, .intCaseCode = intCaseCode}
            lstCase_CustomField_Data.Add(objValue)
        End If
        objValue.strTheValue = Convert.ToString(dgvFields.Rows(e.RowIndex).Cells(1).Value)
        blnSucessOperation = True
    End Sub
End Class
