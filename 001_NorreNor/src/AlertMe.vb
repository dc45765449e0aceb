''' <summary>
''' Fades an alert in and out: Load places the form at zero opacity near the bottom-left of the
''' working area and starts TimerShow, which adds 0.01 opacity per tick up to 0.99 and then starts
''' TimerHide, which fades the form to zero and closes it.
''' </summary>
Public Class AlertMe
    Private Sub TimerShow_Tick(sender As Object, e As EventArgs) Handles TimerShow.Tick
        If Me.Opacity < 0.99 Then
            Me.Opacity += 0.01
        Else
            TimerShow.[Stop]()
            TimerHide.Start()
        End If
    End Sub

    Private Sub TimerHide_Tick(sender As Object, e As EventArgs) Handles TimerHide.Tick
        If Me.Opacity > 0.0 Then
            Me.Opacity -= 0.01
        Else
            TimerHide.[Stop]()
            Me.Close()
        End If
    End Sub
    Private Sub AlertMe_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TimerShow.Start()
        Dim Gap As Integer = 0
        ' For example, a 100-pixel-high form gets a Gap of 195, so its top is set 195 pixels above
        ' the working area height.
        Gap = Me.Size.Height * 2 - 5
        Me.ShowInTaskbar = False
        Me.Left = 0
        Me.Top = System.Windows.Forms.SystemInformation.WorkingArea.Size.Height - Gap
        Me.Opacity = 0.0
    End Sub
End Class
