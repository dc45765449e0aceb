''' <summary>
''' An empty handler for combo selection changes, so selecting does nothing.
''' </summary>
Public Class U_PartySelector

    Private Sub MultiColumnComboBox1_SelectedValueChanged(sender As Object, e As EventArgs) Handles MultiColumnComboBox1.SelectedValueChanged

    End Sub
End Class
