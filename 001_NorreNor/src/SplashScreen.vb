Imports System.Reflection
Imports System.Windows.Forms

Public NotInheritable Class SplashScreen

    Private Sub SplashScreen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Actualizamos el título de la aplicación y la versión
        If My.Application.Info.Title <> "" Then
            ApplicationTitle.Text = My.Application.Info.Title
        Else
            ' An empty Title falls back to the assembly name without its extension.
            ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        ' Version.Text is the designer template, so version 2.5 shows "Version 2.05"; formatting
        ' it a second time would find no placeholders.
        Version.Text = System.String.Format(Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor)

        ' Asignamos las propiedades de los controles usando la información del ensamblado
        Copyright.Text = My.Application.Info.Copyright

        ' Iniciamos el contador del temporizador para la pantalla de Inicio
        SetInterval() ' Se separa para poder deshabilitar con facilidad el temporizador
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        'Parar
        Timer1.Stop()
        SetInterval()
        Close()
    End Sub

    Private Sub SetInterval()
        Dim tsWait As TimeSpan

        'Esperar el tiempo especifico antes de cerrar la pantalla
        tsWait = TimeSpan.FromSeconds(5)   'Se espera 5 Segundos
        ' Five seconds gives an Interval of 5000 milliseconds.
        Timer1.Interval = CInt(Math.Round(tsWait.TotalMilliseconds))
    End Sub
End Class
