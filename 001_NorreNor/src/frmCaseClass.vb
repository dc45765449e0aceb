' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmCaseClass
    Inherits BaseForm

    Public Property intCourtType As Long?

    Public Sub New()
        Name = "frmCaseClass"
    End Sub

    Private Sub frmCaseClass_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenCClass = False
    End Sub
End Class
