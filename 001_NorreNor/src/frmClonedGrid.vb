' A larger copy of a grid (a ctrDataGridView's corner click opens it): the copy fills the maximised window
' under the source form's title, its clicks and edits are passed back.
Public Class frmClonedGrid
    Inherits Form

    Public Event evCellMouseClick(e As DataGridViewCellMouseEventArgs)
    Public Event evCellMouseUp(e As DataGridViewCellMouseEventArgs)
    Public Event evCellValueChanged(e As DataGridViewCellEventArgs)
    ' The row current in the copy when the window closes.
    Public Property intSelectedIndex As Integer?
    Private WithEvents dgvClone As DataGridView

    Public Sub New()
        Name = "frmClonedGrid"
        WindowState = FormWindowState.Maximized
    End Sub

    Public Sub FillPanel(objClone As Object, objSource As ctrDataGridView)
        dgvClone = TryCast(objClone, DataGridView)
        If dgvClone Is Nothing Then Return
        dgvClone.Dock = DockStyle.Fill
        Text = objSource.FindForm()?.Text
        Controls.Add(dgvClone)
    End Sub

    Private Sub dgvClone_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvClone.CellMouseClick
        RaiseEvent evCellMouseClick(e)
    End Sub

    Private Sub dgvClone_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvClone.CellMouseUp
        RaiseEvent evCellMouseUp(e)
    End Sub

    Private Sub dgvClone_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgvClone.CellValueChanged
        RaiseEvent evCellValueChanged(e)
    End Sub

    Private Sub frmClonedGrid_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If dgvClone IsNot Nothing AndAlso dgvClone.CurrentRow IsNot Nothing Then intSelectedIndex = dgvClone.CurrentRow.Index
    End Sub
End Class
