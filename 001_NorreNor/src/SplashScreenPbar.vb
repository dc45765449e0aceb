Public NotInheritable Class SplashScreenPbar
    Public registered As Boolean

    Public strExp As String = ""
    Public strDaysLeft As String = ""
    Public strLicenceID As String = ""
    Public strLicenceType As String = ""
    Public strMachineCode As String = ""
    Public strFromDate As String = ""
    Public strToDate As String = ""
    Private Sub SplashScreenPbar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Unregistered forms leave the expiry, ID and machine-code labels at their designer text.
        If registered Then
            lblLicenceType.Text = "Licence Type: " & strLicenceType
            lblTimeLeft.Text = "Registered till: " & strExp & " Days Left: " & strDaysLeft
            lblLicenseID.Text = "Licence ID: " & strLicenceID
            lblMachineCode.Text = "Machine Code:" & strMachineCode
        Else
            lblTimeLeft.Text = "Trial version: " & strDaysLeft & "  يوم "
            lblLicenceType.Text = "Licence Type: Trial"

        End If

        ' Set the title of the form.
        If My.Application.Info.Title <> "" Then
            ApplicationTitle.Text = My.Application.Info.Title
        Else
            ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If

        ' Version.Text serves as a format string, so its designer text needs {0} and {1}; version
        ' 2.5 with "Version {0}.{1}" shows "Version 2.5".
        Version.Text = System.String.Format(Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor)
        Copyright.Text = My.Application.Info.Copyright

        SetInterval()
        Timer1.Start()

    End Sub

    Private Sub SetInterval()
        Dim ints = TimeSpan.FromSeconds(5)
        ' Five seconds becomes an interval of 5000 ms.
        Timer1.Interval = CInt(Math.Round(ints.TotalMilliseconds))

    End Sub

    Private Sub DetailsLayoutPanel_Paint(sender As Object, e As PaintEventArgs) Handles DetailsLayoutPanel.Paint

    End Sub

    Private Sub SplashScreenPbar_Shown(sender As Object, e As EventArgs) Handles Me.Shown
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Stopping first means the form closes after a single tick.
        Timer1.Stop()
        SetInterval()

        Me.Close()
    End Sub
End Class
