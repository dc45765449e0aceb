' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmHearing
    Inherits BaseForm

    Public Property intSerial As Long?
    Public Property intYear As Long?
    Public Property intCourtType As Long?
    Public Property intLocation As Long?
    ' 0 = hearing, 1 = procedure.
    Public Property intIsHearing As Integer

    Public Sub New()
        Name = "frmHearing"
    End Sub

    Private Sub frmHearing_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenHearing = False
    End Sub
End Class
