''' <summary>
''' A user control that exposes its Help button's visibility as a property and forwards clicks on
''' its Exit and Help buttons to the host as the btnExitClick and btnHelpClick events, passing on
''' the original sender and arguments; it also holds a screen help URL string set by the host.
''' </summary>
Public Class CtrExitHelp

    Property btnHelpVisible As Boolean
        Set(value As Boolean)
            btnHelp.Visible = value
        End Set
        Get
            Return btnHelp.Visible
        End Get
    End Property
    Public Property strScreenHelpUrl As String


    Public Event btnHelpClick(ByVal sender As Object, ByVal e As EventArgs)
    Public Event btnExitClick(ByVal sender As Object, ByVal e As EventArgs)

    Public Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        RaiseEvent btnExitClick(sender, e)
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        RaiseEvent btnHelpClick(sender, e)
    End Sub
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

End Class
