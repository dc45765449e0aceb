''' <summary>
''' On first display, the form docks to fill its parent container's client area.
''' </summary>
Public Class frmbackG
    Private Sub frmbackG_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Me.Dock = DockStyle.Fill
    End Sub
End Class
