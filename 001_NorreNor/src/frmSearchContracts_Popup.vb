''' <summary>
''' The works' search as a pick-only pop-up (ctrScreenOpener's WorkSearchPopup): the chosen work goes back
''' in objSelectedBaseData.
''' </summary>
Public Class frmSearchContracts_Popup
    Inherits frmSearchContracts

    Public Sub New()
        Name = "frmSearchContracts_Popup"
        BlnIsLookUp = True
    End Sub

    Private Sub frmSearchContracts_Popup_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenWorkSearch_Popup = False
    End Sub
End Class
