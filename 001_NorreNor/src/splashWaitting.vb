''' <summary>
''' Wait screen whose only working member is CloseForm, which callers use to close it; its load and
''' timer handlers are empty.
''' </summary>
Public NotInheritable Class splashWaitting
    Sub New()
        InitializeComponent()
    End Sub
    Public Sub CloseForm()

        Close()
    End Sub
    Private Sub splashWaitting_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub SetInterval()

    End Sub


    Private Sub Timer1_Tick_1(sender As Object, e As EventArgs)
    End Sub
End Class
