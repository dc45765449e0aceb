''' <summary>
''' Makes the loading picture visible each time this waiting form loads.
''' </summary>
Public Class frmCustomWaiting
    Private Sub frmCustomWaiting_Load(sender As Object, e As EventArgs) Handles Me.Load

        picLoadingImage.Visible = True


    End Sub
End Class
